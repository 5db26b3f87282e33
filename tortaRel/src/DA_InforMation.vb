Imports System.Data.SqlClient
Imports System.Data.DataTable
Imports DBOP247
Imports DBOP56135
Public Class DA_InforMation
    ''' <summary>
    ''' Selects viewstr from SearchEngineDB.dbo.infosearchtab. selectstr is appended after "where
    ''' 1=1", so it must be empty or start with " and", and orderstr follows it with no space
    ''' between. For example, " and id=5" and " order by id" give "... where 1=1  and id=5 order by
    ''' id".
    ''' </summary>
    Public Function ViewInfo(ByVal viewstr As String, ByVal selectstr As String, ByVal orderstr As String) As DataTable

        Dim dbop As New DBOP247
        Dim sqlstr As String
        sqlstr = "select " + viewstr + " from SearchEngineDB.dbo.infosearchtab  where 1=1 " + selectstr + orderstr
        Dim dt As New DataTable
        Try
            dt = dbop.search(sqlstr).Tables(0)
        Catch ex As Exception
            ' Throw rethrows the original exception to the caller, and the Finally block still
            ' closes and disposes the connection object.
            Throw
        Finally
            ' The function name is the return variable, but its value reaches the caller only on a
            ' normal exit, since a rethrown exception returns nothing.
            ViewInfo = dt
            dbop.close()
            dbop.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Same pattern as ViewInfo, but on the Information table through DBOP56135 and with no order
    ''' clause.
    ''' </summary>
    Public Function info(ByVal viewstr As String, ByVal selectstr As String) As DataTable
        Dim sqlstr As String = "select " + viewstr + " from Information where 1=1 " + selectstr
        Dim dbop As New DBOP56135
        Dim dt As New DataTable
        Try
            dt = dbop.search(sqlstr).Tables(0)
        Catch ex As Exception
            Throw
        Finally
            info = dt
            dbop.close()
            dbop.Dispose()
        End Try
    End Function


    Public Function infoBBS(ByVal viewstr As String, ByVal selectstr As String) As DataTable
        Dim sqlstr As String = "select " + viewstr + " from communitymsg where 1=1 " + selectstr
        Dim dbop As New DBOP56135
        Dim dt As New DataTable
        Try
            dt = dbop.search(sqlstr).Tables(0)
        Catch ex As Exception
            Throw
        Finally
            infoBBS = dt
            dbop.close()
            dbop.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' selectstr is the bare condition placed after "where", such as "id=5", so it must not be
    ''' empty.
    ''' </summary>
    Public Sub Update(ByVal updatestr As String, ByVal selectstr As String)

        Dim dbop As New DBOP56135
        Dim Sqlstr As String = "update Information set " + updatestr + " where " + selectstr
        Try
            dbop.Update(Sqlstr)
        Catch ex As Exception
            Throw
        Finally
            dbop.close()
            dbop.Dispose()
        End Try
    End Sub

    Public Sub UpdateBBS(ByVal updatestr As String, ByVal selectstr As String)
        Dim dbop As New DBOP56135
        Dim Sqlstr As String = "update communitymsg set " + updatestr + " where " + selectstr
        Try
            dbop.Update(Sqlstr)
        Catch ex As Exception
            Throw
        Finally
            dbop.close()
            dbop.Dispose()
        End Try
    End Sub
End Class
