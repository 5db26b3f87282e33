Imports System.Data.SqlClient
Imports DBOPYun.DBOPYun
Imports System.Data.DataTable
Public Class DA_InfoStationRel

    Public Function Info(ByVal viewstr As String, ByVal selectstr As String, ByVal orderstr As String) As DataTable
        Dim dbop As New DBOPYun
        Dim dt As New DataTable
        ' Only rows with isdel=0 are read. selectstr and orderstr are appended with no separator
        ' between them, so each must carry its own leading space.
        Dim sqlstr As String = " select " + viewstr + " from [braririx].dbo.InfoStationRel where isdel=0 " + selectstr + orderstr

        Try
            dt = dbop.search(sqlstr).Tables(0)
        Catch ex As Exception
            ' The exception is rethrown, but the Finally still closes and disposes dbop before it
            ' reaches the caller.
            Throw
        Finally
            Info = dt
            dbop.close()
            dbop.Dispose()
        End Try
    End Function

End Class
