' Wraps one lazily opened SQL Server connection, configured from the "DBOP247" connection string,
' and runs plain SQL text or stored procedures through it, returning results as DataSets or a
' success flag. Every query and procedure method gets its connection from getConn, and after
' filling its adapter it disposes that same shared connection. The conn field keeps pointing at
' the disposed object, so the next getConn call finds it Closed, sets the connection string again
' and reopens it. close and Dispose release the connection explicitly, and any exception inside
' them is swallowed.
Option Strict Off
Option Explicit On
Imports System.Data.SqlClient
Public Class DBOP247
    Implements System.IDisposable
    ''' <summary>
    ''' Shared by every method through getConn. It is Nothing until the first call and again after
    ''' close or Dispose.
    ''' </summary>
    Dim conn As SqlConnection
    ''' <summary>
    ''' Only the Dispose(Boolean) overload touches this adapter, releasing its select command and
    ''' that command's connection when they are set.
    ''' </summary>
    Private dsCommand As New SqlDataAdapter
    '===============================================================
    '                 销 毁 对 象 的 函 数
    '================================================================
    '使用于只使用一次对象的函数
    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        ' The empty Catch below means any exception raised while closing or disposing is
        ' discarded, so this method never throws to its caller.
        Try
            If Not conn Is Nothing Then
                conn.Close()
                conn.Dispose()
                If conn.State = ConnectionState.Open Then
                    conn.Close()
                    conn.Dispose()
                End If
                conn = Nothing
            End If
            ' Runs after conn is released, so both the shared connection and the field adapter are
            ' cleaned up in one call.
            Dispose(True)
            GC.SuppressFinalize(True)
        Catch ex As Exception
        End Try
    End Sub

    '// 在调用组件的类析构函数用
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)

        ' With False nothing is released. Only the explicit path, which passes True, disposes
        ' managed objects.
        If disposing = False Then
            Exit Sub
        End If

        If Not (Me.dsCommand Is Nothing) Then
            If Not (Me.dsCommand.SelectCommand Is Nothing) Then
                'SelectCommand
                If Not Me.dsCommand.SelectCommand.Connection Is Nothing Then
                    Me.dsCommand.SelectCommand.Connection.Dispose()
                End If
                Me.dsCommand.SelectCommand.Dispose()
            End If
            Me.dsCommand.Dispose()
            Me.dsCommand = Nothing
        End If
    End Sub
    '=======================================================================
    '    建  立  和  系  统  新  联  接
    '========================================================================
    '连接库函数
    Public Function getConn() As SqlConnection
        ' Any failure is passed on to the caller instead of returning a connection.
        Try
            ' The connection object is created once and reused, so repeated calls hand back the
            ' same SqlConnection.
            If conn Is Nothing Then
                conn = New SqlConnection
            End If
            ' The connection string is assigned only while the connection is Closed. An already
            ' open connection is returned as it is, and after another method disposes it the
            ' string is read again here before reopening.
            If conn.State = ConnectionState.Closed Then
                conn.ConnectionString = Configuration.ConfigurationManager.ConnectionStrings("DBOP247").ConnectionString
                conn.Open()
            End If
            Return conn
        Catch ex As Exception
            Throw
        End Try
    End Function

    '==========================================================================
    '                执行无返回SQL语句函数
    '==========================================================================
    Public Function Update(ByVal sql As String) As Boolean
        ' The SQL text runs exactly as given, with no parameters. If ExecuteNonQuery throws, the
        ' exception reaches the caller and no value is returned. Otherwise the result is True.
        Dim sqlcomm As SqlCommand = New SqlCommand(sql, getConn)
        sqlcomm.ExecuteNonQuery()
        Update = True
        sqlcomm.Dispose()
    End Function
    '==========================================================
    '       断开数据库
    '==========================================================
    Public Function close() As Boolean
        Try
            If Not conn Is Nothing Then
                ' Disposal happens straight after Close, so the state check that follows is
                ' expected to see a closed connection. Setting conn to Nothing makes the next
                ' getConn build a new SqlConnection.
                conn.Close()
                conn.Dispose()
                If conn.State = ConnectionState.Open Then
                    conn.Close()
                    conn.Dispose()
                End If
                conn = Nothing
            End If
        Catch ex As Exception
        End Try
    End Function
    '==========================================================================
    '                       返回数据集
    '==========================================================================
    Public Function search(ByVal sql As String) As DataSet
        Dim dsList As New DataSet
        ' Each search opens the shared connection through getConn and fills one table, named
        ' "ds1", in a new DataSet.
        Dim sqlcomm As SqlCommand = New SqlCommand(sql, getConn)
        Dim dscm As SqlDataAdapter = New SqlDataAdapter(sqlcomm)
        With dscm
            Try
                .SelectCommand = sqlcomm
                .Fill(dsList, "ds1")
            Finally
                ' Disposing the command's connection here closes the shared conn field too, since
                ' getConn returned that object. Later calls reopen it through getConn.
                If Not .SelectCommand Is Nothing Then
                    If Not .SelectCommand.Connection Is Nothing Then
                        .SelectCommand.Connection.Dispose()
                    End If
                    .SelectCommand.Dispose()
                End If
                .Dispose()
            End Try
        End With
        Return dsList
    End Function
    ''' <summary>
    ''' ByRef, and sqlcmd is assigned the caller's own command, so the caller's object is switched
    ''' to StoredProcedure, bound to the shared connection and disposed after the fill. The result
    ''' table is named "outData".
    ''' </summary>
    Public Function exeProc(ByRef command As SqlCommand) As DataSet
        Dim ds As New DataSet
        Dim dscm As New SqlDataAdapter
        Dim sqlcmd As New SqlCommand
        sqlcmd = command
        sqlcmd.CommandType = CommandType.StoredProcedure
        sqlcmd.Connection = getConn()
        With dscm
            Try
                .SelectCommand = sqlcmd
                .Fill(ds, "outData")
            Finally
                If Not .SelectCommand Is Nothing Then
                    If Not .SelectCommand.Connection Is Nothing Then
                        .SelectCommand.Connection.Dispose()
                    End If
                    .SelectCommand.Dispose()
                End If
                .Dispose()
            End Try
        End With
        Return ds
    End Function

    Public Function exePro(ByVal Proname As String, ByVal Num As Integer, Optional ByVal S0 As String = Nothing, Optional ByVal S1 As String = Nothing, Optional ByVal S2 As String = Nothing, Optional ByVal S3 As String = Nothing, Optional ByVal S4 As String = Nothing, Optional ByVal S5 As String = Nothing, Optional ByVal S6 As String = Nothing, Optional ByVal S7 As String = Nothing, Optional ByVal S8 As String = Nothing, Optional ByVal S9 As String = Nothing, Optional ByVal S10 As String = Nothing) As DataSet
        ' Num is the count of leading S arguments to send, from 0 to 11. Outside that range the
        ' function exits before touching the database and returns Nothing.
        If Num < 0 Or Num > 11 Then
            Exit Function
        End If
        Dim ds As New DataSet
        Dim dscm As New SqlDataAdapter
        Dim cmd As New SqlCommand
        Dim m_aryStringVal As New Collections.ArrayList
        Dim i As Integer
        Dim strN As String
        ' The optional values are gathered in order so that list index i matches parameter Si.
        ' Arguments the caller left out stay Nothing.
        m_aryStringVal.Add(S0)
        m_aryStringVal.Add(S1)
        m_aryStringVal.Add(S2)
        m_aryStringVal.Add(S3)
        m_aryStringVal.Add(S4)
        m_aryStringVal.Add(S5)
        m_aryStringVal.Add(S6)
        m_aryStringVal.Add(S7)
        m_aryStringVal.Add(S8)
        m_aryStringVal.Add(S9)
        m_aryStringVal.Add(S10)

        With cmd
            .CommandType = CommandType.StoredProcedure
            .CommandText = Proname
            .Connection = getConn()
            If Num > 0 Then
                ' Parameters are named by position. For example, Num = 3 adds @P0 = S0, @P1 = S1
                ' and @P2 = S2 and ignores S3 through S10, so the stored procedure must declare
                ' parameters with those names.
                For i = 0 To Num - 1
                    strN = "@P" + i.ToString
                    .Parameters.Add(New SqlParameter(strN, m_aryStringVal(i)))
                Next
            End If
        End With



        With dscm
            Try
                .SelectCommand = cmd
                .Fill(ds, "ds1")
            Catch ex As Exception
                ' The caller receives a plain Exception that carries only the original message,
                ' not the original exception type.
                Throw New Exception(ex.Message)
            Finally
                If Not .SelectCommand Is Nothing Then
                    If Not .SelectCommand.Connection Is Nothing Then
                        .SelectCommand.Connection.Dispose()
                    End If
                    .SelectCommand.Dispose()
                End If
                .Dispose()
            End Try
        End With

        exePro = ds
    End Function

    Public Function exeProUpdate(ByVal Proname As String, ByVal Num As Integer, Optional ByVal S0 As String = Nothing, Optional ByVal S1 As String = Nothing, Optional ByVal S2 As String = Nothing, Optional ByVal S3 As String = Nothing, Optional ByVal S4 As String = Nothing, Optional ByVal S5 As String = Nothing, Optional ByVal S6 As String = Nothing, Optional ByVal S7 As String = Nothing, Optional ByVal S8 As String = Nothing, Optional ByVal S9 As String = Nothing, Optional ByVal S10 As String = Nothing, Optional ByVal S11 As String = Nothing, Optional ByVal S12 As String = Nothing, Optional ByVal S13 As String = Nothing, Optional ByVal S14 As String = Nothing, Optional ByVal S15 As String = Nothing, Optional ByVal S16 As String = Nothing, Optional ByVal S17 As String = Nothing, Optional ByVal S18 As String = Nothing, Optional ByVal S19 As String = Nothing, Optional ByVal S20 As String = Nothing) As Boolean
        ' Same scheme as exePro but with up to 21 values, S0 through S20. An out-of-range Num
        ' exits early and returns False.
        If Num < 0 Or Num > 21 Then
            Exit Function
        End If
        Dim ds As New DataSet
        Dim dscm As New SqlDataAdapter
        Dim cmd As New SqlCommand
        Dim m_aryStringVal As New Collections.ArrayList
        Dim i As Integer
        Dim strN As String
        m_aryStringVal.Add(S0)
        m_aryStringVal.Add(S1)
        m_aryStringVal.Add(S2)
        m_aryStringVal.Add(S3)
        m_aryStringVal.Add(S4)
        m_aryStringVal.Add(S5)
        m_aryStringVal.Add(S6)
        m_aryStringVal.Add(S7)
        m_aryStringVal.Add(S8)
        m_aryStringVal.Add(S9)
        m_aryStringVal.Add(S10)
        m_aryStringVal.Add(S11)
        m_aryStringVal.Add(S12)
        m_aryStringVal.Add(S13)
        m_aryStringVal.Add(S14)
        m_aryStringVal.Add(S15)
        m_aryStringVal.Add(S16)
        m_aryStringVal.Add(S17)
        m_aryStringVal.Add(S18)
        m_aryStringVal.Add(S19)
        m_aryStringVal.Add(S20)

        With cmd
            .CommandType = CommandType.StoredProcedure
            .CommandText = Proname
            .Connection = getConn()
            If Num > 0 Then
                For i = 0 To Num - 1
                    strN = "@P" + i.ToString
                    .Parameters.Add(New SqlParameter(strN, m_aryStringVal(i)))
                Next
            End If
        End With

        With dscm
            Try
                .SelectCommand = cmd
                ' The procedure is run through Fill even though any rows it returns are dropped.
                ' Only success matters here, and a failure surfaces as the rethrown Exception
                ' below.
                .Fill(ds, "ds1")
            Catch ex As Exception
                Throw New Exception(ex.Message)
            Finally
                If Not .SelectCommand Is Nothing Then
                    If Not .SelectCommand.Connection Is Nothing Then
                        .SelectCommand.Connection.Dispose()
                    End If
                    .SelectCommand.Dispose()
                End If
                .Dispose()
            End Try
        End With

        ' Reached only when Fill completed without an exception.
        exeProUpdate = True
    End Function
End Class
