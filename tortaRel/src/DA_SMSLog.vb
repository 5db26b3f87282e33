' Data access to [braririx].dbo.SMSLog: the queue of SMS messages to send.
Public Class DA_SMSLog
    Public Sub Insert(ByVal viewStr As String, ByVal valueStr As String)
        Dim db As New DBOPYun
        Try
            db.Update("insert into [braririx].dbo.SMSLog (" & viewStr & ") values (" & valueStr & ")")
        Catch ex As Exception
        Finally
            db.close()
            db.Dispose()
        End Try
    End Sub
End Class
