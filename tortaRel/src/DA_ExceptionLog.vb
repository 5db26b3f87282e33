Imports DBOP
Public Class DA_ExceptionLog
    Public Sub insert(ByVal viewStr As String, ByVal valueStr As String)
        Dim strInsert As String
        ' viewStr is the column list and valueStr the matching values, both inserted unchanged, so
        ' callers supply ready-quoted SQL literals.
        strInsert = " insert into [braririx].dbo.ExceptionLog (" & viewStr & ") values (" & valueStr & ")"
        Dim db As New DBOPYun
        Try
            db.Update(strInsert)
        Catch ex As Exception

        Finally
            ' Runs in Finally, so the connection is released after success or exception.
            db.close()
            db.Dispose()
        End Try
    End Sub
End Class
