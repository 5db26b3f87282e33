Imports System.Data.SqlClient

Public Class DBOPYun
    Inherits DBOPBase
    ''' <summary>
    ''' Returns Nothing if opening throws.
    ''' </summary>
    Public Overrides Function getConn() As SqlConnection
        Try
            If conn Is Nothing Then conn = New SqlConnection
            ' ConnectionString can only be set while closed, so it is assigned just before Open.
            If conn.State = ConnectionState.Closed Then
                conn.ConnectionString = "server=db.example,5635;connect timeout=20; uid=YOUR_DB_USER;pwd=YOUR_DB_PASSWORD;database=YOUR_DATABASE;pooling=true;Min pool size=50;Max pool size=200;connection lifeTime=20;"
                conn.Open()
            End If
            Return conn
        Catch ex As Exception

        End Try
    End Function
End Class
