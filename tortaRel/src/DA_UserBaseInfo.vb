' Data access to [braririx].dbo.UserBaseInfo: the per-user settings.
Public Class DA_UserBaseInfo
    ''' <summary>
    ''' selectstr goes after "where isdel=0", so it starts with " and". A failed query returns the
    ''' empty table created before the Try.
    ''' </summary>
    Public Function Info(ByVal viewstr As String, ByVal selectstr As String, ByVal orderstr As String) As DataTable
        Dim db As New DBOPYun
        Dim dt As New DataTable
        Try
            dt = db.search(" select " & viewstr & " from [braririx].dbo.UserBaseInfo where isdel=0 " & selectstr & orderstr).Tables(0)
        Catch ex As Exception
        Finally
            Info = dt
            db.close()
            db.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' selectstr is the whole condition after "where". Errors are swallowed, so callers cannot tell
    ''' whether any row changed.
    ''' </summary>
    Public Sub Update(ByVal updatestr As String, ByVal selectstr As String)
        Dim db As New DBOPYun
        Try
            db.Update("update [braririx].dbo.UserBaseInfo set " & updatestr & " where " & selectstr)
        Catch ex As Exception
        Finally
            db.close()
            db.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' viewStr lists the columns and valueStr the matching SQL literals in the same order, e.g.
    ''' "a,b" and "'x','y'".
    ''' </summary>
    Public Sub Insert(ByVal viewStr As String, ByVal valueStr As String)
        Dim db As New DBOPYun
        Try
            db.Update("insert into [braririx].dbo.UserBaseInfo (" & viewStr & ") values (" & valueStr & ")")
        Catch ex As Exception
        Finally
            db.close()
            db.Dispose()
        End Try
    End Sub
End Class
