''' <summary>
''' Modal dialog for entering a query password: the save button rejects an empty or whitespace-only
''' entry with a message box and keeps the dialog open, otherwise it returns DialogResult.Yes, while
''' quit returns No.
''' </summary>
Public Class frmTrackSearPwd
    Inherits _lanteFen.FormCss


    Public type As Integer


    Private Sub frmTrackSearPwd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub


    Private Sub b_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_save.Click
        If t_pwd.Text.Trim = "" Then
            MsgBox("查询密码不能为空", MsgBoxStyle.OkOnly, "速达提示")
            Return
        End If
        Me.DialogResult = Windows.Forms.DialogResult.Yes

    End Sub

    Private Sub b_quit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_quit.Click
        Me.DialogResult = Windows.Forms.DialogResult.No
    End Sub
End Class
