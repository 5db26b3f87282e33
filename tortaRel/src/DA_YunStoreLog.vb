' Data access to [braririx].dbo.YunStoreLog: the log of store actions (visit, install, trial).
Public Class DA_YunStoreLog
    Public Sub Insert(ByVal viewStr As String, ByVal valueStr As String)
        Dim db As New DBOPYun
        Try
            db.Update("insert into [braririx].dbo.YunStoreLog (" & viewStr & ") values (" & valueStr & ")")
        Catch ex As Exception
        Finally
            db.close()
            db.Dispose()
        End Try
    End Sub
End Class
