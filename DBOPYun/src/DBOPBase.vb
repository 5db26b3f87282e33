Imports System.Data.SqlClient

''' <summary>
''' The data-access base that DBOPYun inherits: the same method set as DBOP247 and DBOP56135, with the
''' connection made by the subclass's getConn.
''' </summary>
Public Class DBOPBase
    Implements IDisposable
    Protected conn As SqlConnection

    Public Overridable Function getConn() As SqlConnection
        Return conn
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        close()
        GC.SuppressFinalize(Me)
    End Sub

    Public Function close() As Boolean
        Try
            If conn IsNot Nothing Then
                conn.Close()
                conn.Dispose()
                conn = Nothing
            End If
            close = True
        Catch ex As Exception
        End Try
    End Function

    Public Function Update(ByVal sql As String) As Boolean
        ' Errors reach the caller; True means the statement ran.
        Using sqlcomm As New SqlCommand(sql, getConn)
            sqlcomm.ExecuteNonQuery()
        End Using
        Return True
    End Function

    Public Function search(ByVal sql As String) As DataSet
        Dim dsList As New DataSet
        Using dscm As New SqlDataAdapter(New SqlCommand(sql, getConn))
            dscm.Fill(dsList, "ds1")
        End Using
        Return dsList
    End Function

    Public Function exeProc(ByRef command As SqlCommand) As DataSet
        Dim ds As New DataSet
        command.CommandType = CommandType.StoredProcedure
        command.Connection = getConn()
        Using dscm As New SqlDataAdapter(command)
            dscm.Fill(ds, "outData")
        End Using
        Return ds
    End Function

    ''' <summary>Runs procedure Proname with the first Num of S0..S10 as @P0..@P(Num-1); Nothing when Num is out of 0 to 11.</summary>
    Public Function exePro(ByVal Proname As String, ByVal Num As Integer, Optional ByVal S0 As String = Nothing, Optional ByVal S1 As String = Nothing, Optional ByVal S2 As String = Nothing, Optional ByVal S3 As String = Nothing, Optional ByVal S4 As String = Nothing, Optional ByVal S5 As String = Nothing, Optional ByVal S6 As String = Nothing, Optional ByVal S7 As String = Nothing, Optional ByVal S8 As String = Nothing, Optional ByVal S9 As String = Nothing, Optional ByVal S10 As String = Nothing) As DataSet
        If Num < 0 Or Num > 11 Then Return Nothing
        Return RunPositional(Proname, Num, New String() {S0, S1, S2, S3, S4, S5, S6, S7, S8, S9, S10})
    End Function

    ''' <summary>As exePro with up to 21 values; True once the procedure has run, False when Num is out of 0 to 21.</summary>
    Public Function exeProUpdate(ByVal Proname As String, ByVal Num As Integer, Optional ByVal S0 As String = Nothing, Optional ByVal S1 As String = Nothing, Optional ByVal S2 As String = Nothing, Optional ByVal S3 As String = Nothing, Optional ByVal S4 As String = Nothing, Optional ByVal S5 As String = Nothing, Optional ByVal S6 As String = Nothing, Optional ByVal S7 As String = Nothing, Optional ByVal S8 As String = Nothing, Optional ByVal S9 As String = Nothing, Optional ByVal S10 As String = Nothing, Optional ByVal S11 As String = Nothing, Optional ByVal S12 As String = Nothing, Optional ByVal S13 As String = Nothing, Optional ByVal S14 As String = Nothing, Optional ByVal S15 As String = Nothing, Optional ByVal S16 As String = Nothing, Optional ByVal S17 As String = Nothing, Optional ByVal S18 As String = Nothing, Optional ByVal S19 As String = Nothing, Optional ByVal S20 As String = Nothing) As Boolean
        If Num < 0 Or Num > 21 Then Return False
        RunPositional(Proname, Num, New String() {S0, S1, S2, S3, S4, S5, S6, S7, S8, S9, S10, S11, S12, S13, S14, S15, S16, S17, S18, S19, S20})
        Return True
    End Function

    Private Function RunPositional(ByVal Proname As String, ByVal Num As Integer, ByVal values As String()) As DataSet
        Dim ds As New DataSet
        Dim cmd As New SqlCommand(Proname, getConn)
        cmd.CommandType = CommandType.StoredProcedure
        For i As Integer = 0 To Num - 1
            cmd.Parameters.Add(New SqlParameter("@P" & i.ToString, values(i)))
        Next
        Using dscm As New SqlDataAdapter(cmd)
            Try
                dscm.Fill(ds, "ds1")
            Catch ex As Exception
                ' Callers get a plain Exception with the database's message, as from DBOP247 and DBOP56135.
                Throw New Exception(ex.Message)
            End Try
        End Using
        Return ds
    End Function
End Class
