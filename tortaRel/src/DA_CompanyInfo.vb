Imports DBOP
''' <summary>
''' Reads and updates companyinfo rows with SQL text assembled from caller fragments. Each call uses
''' its own DBOPYun, which is closed and disposed in Finally.
''' </summary>
Public Class DA_CompanyInfo
    Public Function Info(ByVal viewstr As String, ByVal selectstr As String, ByVal orderstr As String) As DataTable
        Dim db As New DBOPYun
        Dim dt As New DataTable
        Dim strSearch As String
        strSearch = " select " & viewstr & " from [braririx].dbo.companyinfo where isdel=0 " & selectstr & orderstr
        Try
            dt = db.search(strSearch).Tables(0)
        Catch ex As Exception
            ' Query failures reach the caller. Update, by contrast, reports a failure only as
            ' False.
            Throw

        Finally
            Info = dt
            db.close()
            db.Dispose()
        End Try
    End Function
    Public Function Update(ByVal updatestr As String, ByVal selectstr As String) As Boolean
        Dim db As New DBOPYun
        Dim strUpdate As String
        strUpdate = "update [braririx].dbo.companyinfo set " & updatestr & " where " & selectstr
        Dim ret As Boolean
        ret = False
        Try
            ret = db.Update(strUpdate)
        Catch ex As Exception
        Finally
            db.close()
            db.Dispose()
        End Try
        Update = ret
    End Function
End Class
