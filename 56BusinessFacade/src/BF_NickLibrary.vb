''' <summary>
''' Returns one nick chosen at random by ordering on newid(), or an empty string when no row exists.
''' </summary>
Public Class BF_NickLibrary
    Private nickLibrary As New _tortaRel.DA_NickLibrary
    Public Function getRandomNick() As String
        Dim dt As DataTable = nickLibrary.search("top 1 nick", "", " order by newid()")
        If dt.Rows.Count > 0 Then
            Return dt.Rows(0)(0)
        Else
            Return ""
        End If
    End Function
End Class
