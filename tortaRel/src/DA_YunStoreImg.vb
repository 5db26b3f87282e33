' Data access to [braririx].dbo.YunStoreImg: the pictures of a store product.
Public Class DA_YunStoreImg
    ''' <summary>
    ''' Reads non-deleted product pictures, with the filter and order text appended after isdel=0.
    ''' Any query error returns an empty DataTable with no columns.
    ''' </summary>
    Public Function Info(ByVal viewstr As String, ByVal selectstr As String, ByVal orderstr As String) As DataTable
        Dim db As New DBOPYun
        Dim dt As New DataTable
        Try
            dt = db.search(" select " & viewstr & " from [braririx].dbo.YunStoreImg where isdel=0 " & selectstr & orderstr).Tables(0)
        Catch ex As Exception
        Finally
            Info = dt
            db.close()
            db.Dispose()
        End Try
    End Function
End Class
