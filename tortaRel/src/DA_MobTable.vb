Imports DBOP56135
Imports System.Data.SqlClient
Imports System.Data.DataTable
Public Class DA_MobTable
    Public Function Search(ByVal viewstr As String, ByVal selectstr As String, ByVal orderstr As String) As DataTable
        Dim dbop As New DBOP56135


        ' selectstr must be empty or begin with " and", and orderstr must supply its own leading
        ' space.
        Dim sqlStr As String = "select " + viewstr + " from MobileAddress where 1=1 " + selectstr + orderstr
        Dim dt As New DataTable
        Try
            dt = dbop.search(sqlStr).Tables(0)
        Catch ex As Exception
            Throw
        Finally
            ' This is assigned in Finally, but on an exception the rethrow wins and no table
            ' reaches the caller.
            Search = dt
            dbop.close()
            dbop.Dispose()
        End Try
    End Function
End Class
