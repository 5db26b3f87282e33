' Draws Chinese captions on the navigation buttons in their Paint handlers, and opens a new
' frmAboutYunTrack from each help link. Every caption uses btnFont and brNick at y = 48, so the
' buttons share one text style. Each link sets htype to its own number, shows the form modally,
' then disposes it.
Imports _lanteFen
Imports _tortaRel

Partial Public Class frmYunTrackAdm
    Inherits FormCss

    '定义汉子字体

    Private Sub EditOrderTrack_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles EditOrderTrack.ButtonClick
        ' Clicking the editor's button hands off to ViewOrderTrack.
        ViewOrderTrack()
    End Sub

    Private Sub B_OrderAdm_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles B_OrderAdm.Paint
        ' Longer captions start further left: this four-character one at x = 20, the six-character
        ' ones at x = 10.
        e.Graphics.DrawString("订单管理", Me.btnFont, Me.brNick, 20, 48)
    End Sub

    Private Sub B_CustomerAdm_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles B_CustomerAdm.Paint
        e.Graphics.DrawString("客户关系管理", Me.btnFont, Me.brNick, 10, 48)
    End Sub

    Private Sub B_TrackTypeAdm_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles B_TrackTypeAdm.Paint
        e.Graphics.DrawString("跟踪类型管理", Me.btnFont, Me.brNick, 10, 48)
    End Sub

    Private Sub B_CompanyInfo_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles B_CompanyInfo.Paint
        e.Graphics.DrawString("关于云跟踪", Me.btnFont, Me.brNick, 17, 48)
    End Sub

    Private Sub B_exitsys_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles B_exitsys.Paint
        ' The spaces widen the two-character caption.
        e.Graphics.DrawString("退    出", Me.btnFont, Me.brNick, 20, 48)
    End Sub

    Private Sub lnk_help4_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnk_help4.LinkClicked
        Dim frmHelp As New frmAboutYunTrack
        ' The three links differ only in this value: 4 here, 5 and 6 below.
        frmHelp.htype = 4
        frmHelp.ShowDialog()
        ' ShowDialog returns only after the dialog closes, and a modal form is not disposed on
        ' close, so it is released here.
        frmHelp.Dispose()
    End Sub
    Private Sub lnk_help5_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnk_help5.LinkClicked
        Dim frmHelp As New frmAboutYunTrack
        frmHelp.htype = 5
        frmHelp.ShowDialog()
        frmHelp.Dispose()
    End Sub

    Private Sub lnk_help6_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnk_help6.LinkClicked
        Dim frmHelp As New frmAboutYunTrack
        frmHelp.htype = 6
        frmHelp.ShowDialog()
        frmHelp.Dispose()
    End Sub

End Class
