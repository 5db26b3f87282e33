Imports System.Data.SqlClient
Imports System.Data.DataTable
Imports DBOPYun.DBOPYun
Public Class DA_PageDot


    Public Sub updateDot(ByVal formName As String)
        Dim dbop As New DBOPYun
        Try
            ' The number passed, 2 here, equals the count of values that follow it: formName and
            ' "1".
            dbop.exeProUpdate("[braririx].dbo.PageDot", 2, formName, "1") '1-访问，
        Catch ex As Exception

        Finally
            dbop.close()
            dbop.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' This overload adds type and calls PageDotNew instead. Exceptions from either overload are
    ''' discarded.
    ''' </summary>
    Public Sub updateDot(ByVal formName As String, ByVal type As String)
        Dim dbop As New DBOPYun
        Try
            ' The count rises to 3 to match the three values that follow.
            dbop.exeProUpdate("[braririx].dbo.PageDotNew", 3, formName, "1", type) '1-访问，
        Catch ex As Exception

        Finally
            dbop.close()
            dbop.Dispose()
        End Try
    End Sub

End Class
