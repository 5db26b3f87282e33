Public Class BF_NickLibrary
    Private nickLibrary As New _tortaRel.DA_NickLibrary
    Public Function getRandomNick() As String
        Dim dr As DataTable = nickLibrary.search("top 1 nick", "", " order by newid()")
        If dr.Rows.Count > 0 Then
            Return dr.Rows(0)(0)
        Else
            Return ""
        End If
    End Function
End Class
