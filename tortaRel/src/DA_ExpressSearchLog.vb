Imports DBOP
Public Class DA_ExpressSearchLog
    Public Sub Insert(ByVal viewStr As String, ByVal valueStr As String)
        Dim strInsert As String
        ' Column and value lists are concatenated as given, so valueStr must hold literals in the
        ' same order as viewStr's columns.
        strInsert = "insert into [braririx].dbo.ExpressSearchLog (" & viewStr & ") values (" & valueStr & ")"
        Dim db As New DBOPYun
        Try
            db.Update(strInsert)
        Catch ex As Exception

        Finally
            ' Closing and disposing in Finally frees the connection on either path.
            db.close()
            db.Dispose()
        End Try
    End Sub
End Class
