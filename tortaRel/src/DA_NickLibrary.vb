Imports System.Data.SqlClient
Imports DBOP247
Public Class DA_NickLibrary
    Public Function search(ByVal viewStr As String, ByVal selectStr As String, ByVal orderStr As String) As DataTable
        Dim dbop As New DBOP247
        Dim dt As New DataTable

        ' A space is inserted before orderStr, so only selectStr needs its own leading space. Rows
        ' are limited to isdel=0.
        Dim sqlStr As String = "select " + viewStr + " from NickLibrary where isdel=0 " + selectStr + " " + orderStr
        Try
            dt = dbop.search(sqlStr).Tables(0)
        Catch ex As Exception
            ' The exception is rethrown after the Finally closes and disposes dbop.
            Throw
        Finally
            search = dt
            dbop.close()
            dbop.Dispose()
        End Try
    End Function
End Class
