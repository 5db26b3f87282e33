' Dialog that takes a free-text suggestion and saves it under the user name held in PublicInfo. It
' then thanks the user and returns a Yes result. Its quit and exit buttons close it without
' saving.
Imports _lanteFen
Imports _tortaRel
Imports System.Windows.Forms


Public Class frmFeedBack
    Inherits _lanteFen.FormCss

    Dim PI As New PublicInfo
    Dim strop As New StrOp

    Private Sub frmFeedBack_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub b_submit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_submit.Click
        Try
            Dim str_Content As String = m_Suggest.Text
            strop.UrlFilter(str_Content)
            Dim dafeed As New DA_FeedBack
            dafeed.Save(str_Content, PublicInfo.UserName)
            MsgBox("感谢您给我们提出宝贵的建议！", , "56云提示")
            ' Setting DialogResult closes a form shown modally, so the caller can tell the
            ' suggestion was saved.
            Me.DialogResult = DialogResult.Yes
        Catch ex As Exception
            ' A failure while filtering or saving is reported here and leaves the form open, so
            ' the text is kept for another try.
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub b_quit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_quit.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub b_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_exit.Click
        Me.Close()
        Me.Dispose()
    End Sub

End Class
