Imports _tortaRel

Public Class BF_UrlLink
    Dim urlLink As New DA_UrlLink
    Public Function getUrl(ByVal id As String) As String
        Try
            getUrl = ""
            ' Returns the url of the first row with this id, or an empty string when no row
            ' matches or an error is shown in a message box.
            Dim dt As DataTable = urlLink.Info("url", " and id='" & Replace(id, "'", "''") & "'", "")
            If dt.Rows.Count > 0 Then
                getUrl = dt.Rows(0)(0)
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Function
End Class
