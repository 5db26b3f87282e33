Imports DBOPYun.DBOPYun
Imports System.Data.SqlClient

Public Class DA_NoticeSupplier
    ''' <summary>
    ''' No return type or return value is given, so the function returns Nothing whatever the
    ''' outcome.
    ''' </summary>
    Public Function SaveLog(ByVal sendtype As String, ByVal sendobj As String, ByVal sendstate As String, ByVal sendman As String, ByVal userno As String, ByVal IpAddress As String, ByVal mac As String)
        Dim dbop As New DBOPYun
        ' The seven arguments reach SaveNoticeSupplierLog by position in this order. Each has its
        ' single quotes doubled so it stays inside its literal.
        Dim sqlStr As String = " exec [braririx].dbo.SaveNoticeSupplierLog '" & Replace(sendtype, "'", "''") & "','" & Replace(sendobj, "'", "''") & "','" & Replace(sendstate, "'", "''") & "','" & Replace(sendman, "'", "''") & "','" & Replace(userno, "'", "''") & "','" & Replace(IpAddress, "'", "''") & "','" & Replace(mac, "'", "''") & "'"
        Try
            ' Any exception from the call is discarded.
            dbop.Update(sqlStr)
        Catch ex As Exception

        Finally
            dbop.close()
            dbop.Dispose()
        End Try
    End Function

End Class
