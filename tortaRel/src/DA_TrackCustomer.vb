' Data access to [braririx].dbo.CompanyCustomer: the track customers (a company's customers, the rows DA_Customer reads).
Public Class DA_TrackCustomer
    Public Sub Update(ByVal updatestr As String, ByVal selectstr As String)
        Dim db As New DBOPYun
        Try
            db.Update("update [braririx].dbo.CompanyCustomer set " & updatestr & " where " & selectstr)
        Catch ex As Exception
        Finally
            db.close()
            db.Dispose()
        End Try
    End Sub
End Class
