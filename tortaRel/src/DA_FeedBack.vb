Imports DBOP
Public Class DA_FeedBack
    Public Function Save(ByVal suggest As String, ByVal inptman As String) As Boolean
        Dim db As DBOPYun
        Dim strInsert As String
        ' Single quotes are doubled in both inputs so each stays one string literal, e.g. O'Neil
        ' becomes 'O''Neil'.
        strInsert = " insert into [braririx].dbo.Feedback(Suggest,InptMan)values ('" & Replace(suggest, "'", "''") & "','" & Replace(inptman, "'", "''") & "')"
        Dim ok As Boolean = False
        db = New DBOPYun
        Try
            ok = db.Update(strInsert)
        Catch ex As Exception
        Finally
            db.close()
            db.Dispose()
        End Try
        ' ok starts False, so an exception from Update yields False.
        Save = ok
    End Function
End Class
