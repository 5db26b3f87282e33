Imports DBOP56135.Data.SqlClient
Imports DBOPYun.Data.SqlClient
Imports DBOPBase.Data.SqlClient
Imports System.Data

Public Class BaseDB
    ''' <summary>
    ''' The query already ends in "where 1=1", so selectstr must begin with AND, e.g. " and id=5"; a
    ''' space is inserted before orderstr, so orderstr needs none of its own.
    ''' </summary>
    Public Function View_Company(ByVal viewstr As String, ByVal selectstr As String, ByVal orderstr As String) As DataTable
        Dim selectSql As String
        Dim opBase As New DBOPYun
        Dim dtBase As New DataTable

        selectSql = "select " & viewstr & " from  [braririx].dbo.Company_View where 1=1 " & selectstr & " " & orderstr

        Try
            dtBase = opBase.search(selectSql).Tables(0)
        Catch ex As Exception
            Throw
        Finally
            ' On success the caller receives the first table from search; on failure the exception
            ' is rethrown and this value is not seen.
            View_Company = dtBase
            opBase.close()
            opBase.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Same shape as View_Company, but the fixed isdel=0 filter limits rows to those whose isdel is
    ''' 0 before selectstr is applied.
    ''' </summary>
    Public Function Info_TrackType(ByVal viewstr As String, ByVal selectstr As String, ByVal orderstr As String) As DataTable
        Dim selectSql As String
        Dim opBase As New DBOPYun
        Dim dtBase As New DataTable

        selectSql = "select " & viewstr & " from  [braririx].dbo.tracktype where isdel=0 " & selectstr & " " & orderstr

        Try
            dtBase = opBase.search(selectSql).Tables(0)
        Catch ex As Exception
            Throw
        Finally
            Info_TrackType = dtBase
            opBase.close()
            opBase.Dispose()
        End Try
    End Function

End Class
