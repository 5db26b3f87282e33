' Hands out one reusable SQL Server connection, creating it on first use and reopening it from
' configuration whenever it is closed.
Imports System.Data.SqlClient

Public Class DBOPYun
    Inherits DBOPBase
    Public Overrides Function getConn() As SqlConnection
        Try
            If conn Is Nothing Then conn = New SqlConnection
            If conn.State = ConnectionState.Closed Then
                ' Set only while closed, because changing the connection string on an open
                ' connection throws.
                conn.ConnectionString = Configuration.ConfigurationManager.ConnectionStrings("DBOPYun").ConnectionString
                conn.Open()
            End If
            Return conn
        Catch ex As Exception

        End Try
    End Function
End Class
