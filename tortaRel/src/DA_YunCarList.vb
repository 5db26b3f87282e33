' Data access to [braririx].dbo.YunStoreCart: the store's shopping cart.
Public Class DA_YunCarList
    ''' <summary>
    ''' Reads non-deleted cart rows, and a failure yields an empty table.
    ''' </summary>
    Public Function Info(ByVal viewstr As String, ByVal selectstr As String, ByVal orderstr As String) As DataTable
        Dim db As New DBOPYun
        Dim dt As New DataTable
        Try
            dt = db.search(" select " & viewstr & " from [braririx].dbo.YunStoreCart where isdel=0 " & selectstr & orderstr).Tables(0)
        Catch ex As Exception
        Finally
            Info = dt
            db.close()
            db.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' Updates cart rows matching the bare condition selectstr. Exceptions are swallowed, and the
    ''' connection is still closed in Finally.
    ''' </summary>
    Public Sub update(ByVal updatestr As String, ByVal selectstr As String)
        Dim db As New DBOPYun
        Try
            db.Update("update [braririx].dbo.YunStoreCart set " & updatestr & " where " & selectstr)
        Catch ex As Exception
        Finally
            db.close()
            db.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' This overload runs the complete statement sql as given, so it can touch any table or use its
    ''' own where clause.
    ''' </summary>
    Public Sub update(ByVal sql As String)
        Dim db As New DBOPYun
        Try
            db.Update(sql)
        Catch ex As Exception
        Finally
            db.close()
            db.Dispose()
        End Try
    End Sub
End Class
