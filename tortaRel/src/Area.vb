Imports DBOP56135.Data.SqlClient
Imports System.Data

Public Class Area
    ''' <summary>
    ''' Builds the query by plain concatenation: selectStr must carry its own WHERE keyword and
    ''' orderStr a leading space, e.g. "*", "where id=1", " order by id" gives "select * FROM Area
    ''' where id=1 order by id".
    ''' </summary>
    Public Function search(ByVal viewStr As String, ByVal selectStr As String, ByVal orderStr As String) As DataTable

        Dim sqlString As String
        Dim opBase As DBOP56135

        sqlString = "select " & viewStr & " FROM Area " & selectStr & orderStr

        opBase = New DBOP56135
        Dim dtBase As New DataTable
        Try
            dtBase = opBase.search(sqlString).Tables(0)

        Catch ex As Exception
            Throw
        Finally
            ' Setting the result in Finally hands back the first table on success; when the query
            ' fails the rethrow propagates instead.
            search = dtBase
            ' Each call creates, closes and disposes its own DBOP56135, so no connection is shared
            ' between calls.
            opBase.close()
            opBase.Dispose()
        End Try
    End Function
    '查询数据库连接
    Public Function searchDB(ByVal viewStr As String, ByVal selectStr As String, ByVal orderStr As String) As DataTable
        Dim sqlString As String
        Dim opBase As DBOP56135

        ' Same pattern as search but against AreaDB; empty selectStr and orderStr return every
        ' row.
        sqlString = "select " & viewStr & " FROM AreaDB " & selectStr & orderStr

        opBase = New DBOP56135
        Dim dtBase As New DataTable
        Try
            dtBase = opBase.search(sqlString).Tables(0)

        Catch ex As Exception
            Throw
        Finally
            searchDB = dtBase
            opBase.close()
            opBase.Dispose()
        End Try
    End Function

    Public Function updateDB(ByVal valueStr As String, ByVal whereStr As String)
        Dim updateSql As String
        Dim opBase As DBOP56135

        ' whereStr is required, since "where " with nothing after it is not a valid statement.
        updateSql = "update AreaDB set " & valueStr & " where " & whereStr

        opBase = New DBOP56135
        Try
            opBase.Update(updateSql)
        Catch ex As Exception
            Throw
        Finally
            opBase.close()
            opBase.Dispose()
        End Try
    End Function


End Class
