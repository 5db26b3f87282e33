Imports System.Data.SqlClient
Public Class DA_Information
    ''' <summary>
    ''' Builds "select &lt;viewStr&gt; from ... where isdel=0 &lt;selectStr&gt; &lt;orderStr&gt;"
    ''' with the texts pasted in as given, so selectStr must be empty or start with " and ...", and
    ''' orderStr must be empty or an "order by" clause. Returns the first table that DBOPYun.search
    ''' fills.
    ''' </summary>
    Function search(ByVal viewStr As String, ByVal selectStr As String, ByVal orderStr As String) As DataTable
        Dim SQLStr As String = "select " & viewStr & " from [211].ENC.dbo.Information where isdel=0 " & selectStr & " " & orderStr
        Dim DO56 = New DBOPYun
        Try
            Return DO56.search(SQLStr).Tables(0)
        Finally
            DO56.close()
            DO56.Dispose()
        End Try
    End Function

    Sub update(ByVal valueStr As String, ByVal whereStr As String)
        ' whereStr follows "isdel=0", so it must start with "and"; an empty whereStr updates every
        ' undeleted row.
        Dim SQLStr As String = "update [211].ENC.dbo.Information set " & valueStr & " where isdel=0 " & whereStr
        Dim DO56 = New DBOPYun
        Try
            DO56.Update(SQLStr)
        Finally
            DO56.close()
            DO56.Dispose()
        End Try
    End Sub
    Sub insert(ByVal viewStr As String, ByVal valueStr As String)
        ' viewStr and valueStr must list columns and values in the same order, with the values
        ' already quoted as SQL literals.
        Dim SQLStr As String = "insert into [211].ENC.dbo.Information (" & viewStr & ") values (" & valueStr & ")"
        Dim DO56 = New DBOPYun
        Try
            DO56.Update(SQLStr)
        Finally
            DO56.close()
            DO56.Dispose()
        End Try
    End Sub
End Class
