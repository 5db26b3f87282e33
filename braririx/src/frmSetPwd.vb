Imports _lanteFen
Imports _tortaRel
Public Class frmSetPwd
    Inherits _lanteFen.FormCss
    Dim da As New DA_UserInfo
    Dim StrOp As New StrOp
    ''' <summary>
    ''' Phone number matched against the mob column to find the member; the caller may set it before
    ''' showing the form, and an empty value is replaced on load.
    ''' </summary>
    Public mob As String

    Private Sub frmSetPwd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Opened from the menus (修改密码) without a number, it changes the logged-in member's password.
        If mob = "" Then mob = PublicInfo.UserName
    End Sub
    ''' <summary>
    ''' Runs the checks in order and stops at the first failure, moving focus to the box at fault;
    ''' returns True only when every check passes.
    ''' </summary>
    Private Function IsValid() As Boolean
        ' The trim means a password of only spaces is rejected, but the untrimmed text is what
        ' gets checked and saved afterwards.
        If t_pwd.Text.Trim = "" Then
            t_pwd.Focus()
            MsgBox("密码不能为空！", , "56云提示")
            Return False
        End If

        If Not StrOp.Vaild(t_pwd.Text, 6, "密码") Then Return False

        '验证确认密码
        If t_accpwd.Text <> t_pwd.Text Then
            ' The comparison is exact, so a difference in case or spacing fails confirmation.
            t_accpwd.Focus()
            MsgBox("确认密码不正确！", , "56云提示")
            Return False
        End If

        Return True
    End Function

    '确定
    Private Sub b_reg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_reg.Click
        If Not IsValid() Then Exit Sub
        ' Quotes are doubled so that a ' in the number stays part of the string literal.
        Dim dt As DataTable = da.Info("userno", " and mob='" + Replace(mob, "'", "''") + "'", "")
        Dim userno As String
        If dt.Rows.Count > 0 Then
            ' Only the first matching row's userno is used when several rows share the number.
            userno = dt.Rows(0)(0)
        Else
            ' Without a matching member nothing is written and the dialog stays open.
            MsgBox("设置密码失败！如仍未解决，请联系56135客服，免费热线021-55501234！", , "56云提示")
            Exit Sub
        End If
        ' Only rows with isdel=0 are changed, and isEditPwd=1 is set in the same statement as the
        ' password.
        da.Update("pwd='" + Replace(t_pwd.Text, "'", "''") + "',isEditPwd=1", " isdel=0 and userno='" + Replace(userno, "'", "''") + "'")

        '更新56135密码
        da.Update56135Pwd(userno, t_pwd.Text)

        MsgBox("设置密码成功！您当前密码为 " + t_pwd.Text + " ，请妥善保管好您的密码。", , "56云提示")
        ' Setting DialogResult closes a modal dialog and tells the caller the password was
        ' changed, while No is returned on cancel.
        Me.DialogResult = Windows.Forms.DialogResult.Yes

    End Sub

    '取消
    Private Sub b_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_cancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.No


    End Sub
End Class
