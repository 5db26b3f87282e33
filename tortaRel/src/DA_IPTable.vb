Imports DBOP56135
Imports System.Data.SqlClient
Imports System.Data.DataTable

Public Class DA_IPTable
    Public Function Info(ByVal viewstr As String, ByVal selectstr As String, ByVal orderstr As String) As DataTable
        Dim dbop As New DBOP56135

        Dim dt As New DataTable
        ' The fragments are joined with no separator, so selectstr must bring its own leading "
        ' and ...". "where 1=1" keeps the query valid when selectstr is empty.
        Dim sqlStr As String = " select " + viewstr + " from IPTABLE where 1=1 " + selectstr + orderstr
        Try
            dt = dbop.search(sqlStr).Tables(0)
        Catch ex As Exception

        Finally
            ' The Catch discards errors, so a failed query returns the empty table created above.
            Info = dt
            dbop.close()
            dbop.Dispose()
        End Try
    End Function
End Class
