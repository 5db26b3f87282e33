' Wraps SQL Server access around one shared SqlConnection field that getConn opens lazily from the
' configured "DBOP56135" connection string. Update runs raw SQL text, search fills a DataSet from
' a query, and exeProc, exePro and exeProUpdate run stored procedures. Each of the three procedure
' methods and search hands getConn's connection to a command, then disposes that command and
' connection once Fill finishes. The next getConn call finds the connection Closed, sets the
' connection string again and reopens it. close and Dispose close the shared connection and set it
' to Nothing.
Imports System.Data.SqlClient

Public Class DBOP56135
	Implements IDisposable
	''' <summary>
	''' Shared connection, created and opened on demand by getConn; every query method runs on it.
	''' </summary>
	Private conn As SqlClient.SqlConnection
	Private da As SqlClient.SqlDataAdapter
	Private loadCommand As SqlCommand
	Private dtsource As New DataTable

	''' <summary>
	''' Closes and releases the shared connection, then lets Dispose(True) release the adapter
	''' field. Any exception is swallowed, so callers never see a failure here.
	''' </summary>
	Public Overloads Sub Dispose() Implements IDisposable.Dispose
		Try
			If conn IsNot Nothing Then
				conn.Close()
				conn.Dispose()

				If conn.State = ConnectionState.Open Then
					conn.Close()
					conn.Dispose()
				End If
				conn = Nothing
			End If

			Dispose(True)
			GC.SuppressFinalize(True)

		Catch ex As Exception

		Finally
			If conn IsNot Nothing Then
				conn.Close()
				conn.Dispose()
				conn = Nothing
			End If
		End Try
	End Sub


	''' <summary>
	''' Does nothing when disposing is False; otherwise disposes the adapter's select command and
	''' connection before the adapter itself.
	''' </summary>
	Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
		Try
			If Not disposing Then Return

			If da IsNot Nothing Then
				If da.SelectCommand IsNot Nothing Then
					If da.SelectCommand.Connection IsNot Nothing Then da.SelectCommand.Connection.Dispose()
					da.SelectCommand.Dispose()
				End If

				da.Dispose()
				da = Nothing
			End If
		Catch ex As Exception

		Finally
			If conn IsNot Nothing Then
				conn.Close()
				conn.Dispose()
				conn = Nothing
			End If
		End Try
	End Sub

	''' <summary>
	''' Returns True once the connection is released; on an exception it returns False, but the
	''' Finally block still clears conn.
	''' </summary>
	Function close() As Boolean
		Try
			If conn IsNot Nothing Then
				conn.Close()
				conn.Dispose()

				If conn.State = ConnectionState.Open Then
					conn.Close()
					conn.Dispose()
				End If
				conn = Nothing
			End If
			close = True
		Catch ex As Exception

		Finally
			If conn IsNot Nothing Then
				conn.Close()
				conn.Dispose()
				conn = Nothing
			End If
		End Try
	End Function

	Function getConn() As SqlClient.SqlConnection
		Try
			If conn Is Nothing Then conn = New SqlClient.SqlConnection

			' A connection that is new or was disposed by an earlier Fill reports Closed, so the
			' connection string is set again before opening.
			If conn.State = ConnectionState.Closed Then
				conn.ConnectionString = Configuration.ConfigurationManager.ConnectionStrings("DBOP56135").ConnectionString
				conn.Open()
			End If

			Return conn
		Catch ex As Exception
			Throw
		End Try
	End Function

	'update table
	Public Function Update(ByVal sql As String) As Boolean
		Dim sqlcom As New SqlClient.SqlCommand
		Try
			sqlcom = New SqlClient.SqlCommand(sql, getConn)
			sqlcom.ExecuteNonQuery()
			sqlcom.Dispose()
			Update = True
		Catch ex As Exception

		Finally
			If sqlcom IsNot Nothing Then sqlcom.Dispose()
		End Try

	End Function


	'Search data
	Public Function search(ByVal sql As String) As DataSet
		Dim myDA As SqlClient.SqlDataAdapter
		Dim myDs As New DataSet
		Dim myCom As New SqlClient.SqlCommand(sql, getConn)
		myDA = New SqlClient.SqlDataAdapter(myCom)

		With myDA
			Try
				.SelectCommand = myCom
				' Results land in a table named "ds1"; the Finally block then disposes the shared
				' connection along with the command.
				.Fill(myDs, "ds1")
			Finally
				If .SelectCommand IsNot Nothing Then
					If .SelectCommand.Connection IsNot Nothing Then .SelectCommand.Connection.Dispose()
					.SelectCommand.Dispose()
				End If
				.Dispose()
			End Try
		End With

		Return myDs

	End Function

	'execute store procedure 
	Public Function exeProc(ByRef command As SqlClient.SqlCommand) As DataSet
		Dim myDA As SqlClient.SqlDataAdapter
		Dim myDC As SqlClient.SqlCommand
		Dim myDs As New DataSet

		myDA = New SqlClient.SqlDataAdapter

		myDC = New SqlClient.SqlCommand
		myDC = command

		myDC.CommandType = CommandType.StoredProcedure
		myDC.Connection = Me.getConn

		With myDA
			Try
				.SelectCommand = myDC
				.Fill(myDs, "outData")
			Finally
				If .SelectCommand IsNot Nothing Then
					If .SelectCommand.Connection IsNot Nothing Then .SelectCommand.Connection.Dispose()
					.SelectCommand.Dispose()
				End If
				.Dispose()
			End Try
		End With

		Return myDs

	End Function

	Public Function exePro(ByVal Proname As String, ByVal Num As Integer, Optional ByVal S0 As String = Nothing, Optional ByVal S1 As String = Nothing, Optional ByVal S2 As String = Nothing, _
	Optional ByVal S3 As String = Nothing, Optional ByVal S4 As String = Nothing, Optional ByVal S5 As String = Nothing, Optional ByVal S6 As String = Nothing, Optional ByVal S7 As String = Nothing, Optional ByVal S8 As String = Nothing, Optional ByVal S9 As String = Nothing, _
	Optional ByVal S10 As String = Nothing) As DataSet

		' With Num outside 0 to 11 the function returns Nothing without touching the database.
		If Num < 0 Or Num > 11 Then Exit Function

		Dim tmyDa As New SqlClient.SqlDataAdapter
		Dim myDc As New SqlClient.SqlCommand
		Dim tmyData As New DataSet
		Dim SPparam As String
		Dim i As Integer
		Dim arrlist As New ArrayList

		arrlist.Add(S0)
		arrlist.Add(S1)
		arrlist.Add(S2)
		arrlist.Add(S3)
		arrlist.Add(S4)
		arrlist.Add(S5)
		arrlist.Add(S6)
		arrlist.Add(S7)
		arrlist.Add(S8)
		arrlist.Add(S9)
		arrlist.Add(S10)

		With myDc
			.CommandType = CommandType.StoredProcedure
			.CommandText = Proname
			.Connection = Me.getConn

			If Num > 0 Then

				' Parameters are positional, so Num = 3 binds @P0 = S0, @P1 = S1 and @P2 = S2;
				' later S values are ignored.
				For i = 0 To Num - 1

					SPparam = "@P" + i.ToString
					.Parameters.Add(New SqlClient.SqlParameter(SPparam, arrlist(i)))

				Next

			End If
		End With


		With tmyDa
			Try
				.SelectCommand = myDc
				.Fill(tmyData, "ds1")

			Catch ex As Exception
				' Callers get a plain Exception that carries only the original message.
				Throw New Exception(ex.Message())
			Finally
				If .SelectCommand IsNot Nothing Then
					If .SelectCommand.Connection IsNot Nothing Then .SelectCommand.Connection.Dispose()
					.SelectCommand.Dispose()
				End If
				.Dispose()
			End Try
		End With

		Return tmyData

	End Function

	'execute update/ECHO store procedure
	Public Function exeProUpdate(ByVal Proname As String, ByVal Num As Integer, Optional ByVal S0 As String = Nothing, _
	Optional ByVal S1 As String = Nothing, Optional ByVal S2 As String = Nothing, _
	Optional ByVal S3 As String = Nothing, Optional ByVal S4 As String = Nothing, _
	Optional ByVal S5 As String = Nothing, Optional ByVal S6 As String = Nothing, _
	Optional ByVal S7 As String = Nothing, Optional ByVal S8 As String = Nothing, _
	Optional ByVal S9 As String = Nothing, Optional ByVal S10 As String = Nothing, _
	Optional ByVal S11 As String = Nothing, Optional ByVal S12 As String = Nothing, _
	Optional ByVal S13 As String = Nothing, Optional ByVal S14 As String = Nothing, _
	Optional ByVal S15 As String = Nothing, Optional ByVal S16 As String = Nothing, _
	Optional ByVal S17 As String = Nothing, Optional ByVal S18 As String = Nothing, _
	Optional ByVal S19 As String = Nothing, Optional ByVal S20 As String = Nothing) As Boolean

		' Num may reach 21 here, matching S0 through S20; out of range, the result is False.
		If Num < 0 Or Num > 21 Then Exit Function

		Dim tmyDa As New SqlClient.SqlDataAdapter
		Dim myDc As New SqlClient.SqlCommand
		Dim tmyData As New DataSet
		Dim SPparam As String
		Dim i As Integer
		Dim arrlist As New ArrayList

		arrlist.Add(S0)
		arrlist.Add(S1)
		arrlist.Add(S2)
		arrlist.Add(S3)
		arrlist.Add(S4)
		arrlist.Add(S5)
		arrlist.Add(S6)
		arrlist.Add(S7)
		arrlist.Add(S8)
		arrlist.Add(S9)
		arrlist.Add(S10)
		arrlist.Add(S11)
		arrlist.Add(S12)
		arrlist.Add(S13)
		arrlist.Add(S14)
		arrlist.Add(S15)
		arrlist.Add(S16)
		arrlist.Add(S17)
		arrlist.Add(S18)
		arrlist.Add(S19)
		arrlist.Add(S20)

		With myDc
			.CommandType = CommandType.StoredProcedure
			.CommandText = Proname
			.Connection = Me.getConn

			If Num > 0 Then

				For i = 0 To Num - 1

					SPparam = "@P" + i.ToString
					.Parameters.Add(New SqlClient.SqlParameter(SPparam, arrlist(i)))

				Next

			End If
		End With


		With tmyDa
			Try
				.SelectCommand = myDc
				' The filled DataSet is discarded; only success matters, so any procedure error is
				' rethrown rather than returned as False.
				.Fill(tmyData, "ds1")

			Catch ex As Exception
				Throw New Exception(ex.Message())
			Finally
				If .SelectCommand IsNot Nothing Then
					If .SelectCommand.Connection IsNot Nothing Then .SelectCommand.Connection.Dispose()
					.SelectCommand.Dispose()
				End If
				.Dispose()
			End Try
		End With

		Return True

	End Function
End Class
