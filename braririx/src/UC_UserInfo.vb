' Shows either a login/register panel or the signed-in user's summary, reading every value from
' the shared PublicInfo fields. InitInfo builds the display on load, and again whenever the
' account, login, photo or company dialog closes with Yes. Timer1 keeps the balance current and
' blinks the message label while IsMsg is set. Clicking the photo or the label shows the system
' message, and for states 1 and 2 clears the pending flag.
Imports _lanteFen
Imports _tortaRel

Public Class UC_UserInfo
    Dim PI As New PublicInfo
    ''' <summary>
    ''' True only while PublicInfo.SysMsgState is between 1 and 3 as read by InitInfo, and it gates
    ''' both the blinking in Timer1_Tick and the photo click.
    ''' </summary>
    Private IsMsg As Boolean = False
#Region "函数"
    Private Sub UC_UserInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.BackColor = System.Drawing.Color.FromArgb(49, 119, 170)
        InitInfo()
    End Sub
    Private Sub InitInfo()
        ' An empty UserName counts as not logged in, so the method clears the message flag and
        ' returns before reading any other user field.
        If PublicInfo.UserName = "" Then '未登陆
            p_NotLogin.Visible = True
            p_Login.Visible = False
            IsMsg = False
            l_Message.Visible = False
            Exit Sub
        End If
        p_NotLogin.Visible = False
        p_Login.Visible = True

        With PI
            p_Photo.BackgroundImage = il_Photo.Images(PublicInfo.Photo)  '初始头像
            l_Mob.Text = PublicInfo.UserName  '初始手机号码
            l_RegTime.Text = "[注册于" & PublicInfo.RegTime.ToString("yyyy-MM-dd") & "]"  '初始注册时间
            ' The two-decimal format turns a balance of 12.5 into "￥12.50", and Timer1_Tick
            ' repeats the same formatting.
            l_Account.Text = "￥" & PublicInfo.Account.ToString("0.00")
            ' A state of 3 sets the flag, but ShowMsg has no branch for it, so the label keeps
            ' blinking after the message is read.
            If PublicInfo.SysMsgState >= 1 And PublicInfo.SysMsgState <= 3 Then
                IsMsg = True
                l_Message.Visible = True
            Else
                IsMsg = False
                l_Message.Visible = False
            End If

            ' Without a company name, the header row sits at Y 24 and the account row at 46/48.
            ' With one, the header moves up to 16 so the company line fits at 36, and the account
            ' row drops to 54/56.
            If PublicInfo.CompanyName = "" Then '未设置公司名称
                l_Company.Visible = False
                l_Welcome.Location = New Point(l_Welcome.Location.X, 24)
                l_Mob.Location = New Point(l_Mob.Location.X, 24)
                l_RegTime.Location = New Point(l_RegTime.Location.X, 24)
                l_ImgAccount.Location = New Point(l_ImgAccount.Location.X, 46)
                l_Accountt.Location = New Point(l_Accountt.Location.X, 48)
                l_Account.Location = New Point(l_Account.Location.X, 48)
                l_PayAccount.Location = New Point(l_PayAccount.Location.X, 48)
                l_EditInfo.Location = New Point(l_EditInfo.Location.X, 48)
            Else
                l_Company.Text = PublicInfo.CompanyName
                l_Company.Visible = True
                l_Welcome.Location = New Point(l_Welcome.Location.X, 16)
                l_Mob.Location = New Point(l_Mob.Location.X, 16)
                l_RegTime.Location = New Point(l_RegTime.Location.X, 16)
                l_Company.Location = New Point(l_Company.Location.X, 36)
                l_ImgAccount.Location = New Point(l_ImgAccount.Location.X, 54)
                l_Accountt.Location = New Point(l_Accountt.Location.X, 56)
                l_Account.Location = New Point(l_Account.Location.X, 56)
                l_PayAccount.Location = New Point(l_PayAccount.Location.X, 56)
                l_EditInfo.Location = New Point(l_EditInfo.Location.X, 56)
            End If
        End With
    End Sub
    '显示系统消息
    Private Sub ShowMsg()
        ' The message is shown first, so every state, including 3, displays it. Only the branches
        ' below change state.
        MsgBox(PublicInfo.SysMsgContext, MsgBoxStyle.Information, "系统消息")  '弹出消息
        Select Case PublicInfo.SysMsgState
            ' Doubling single quotes keeps UserNo inside the quoted literal of the condition
            ' string passed to Update.
            Case 1 '如果是默认消息，只在第一次出现，即弹出后，设置为0
                IsMsg = False
                l_Message.Visible = False
                PublicInfo.SysMsgState = 0
                Dim daUser As New DA_UserInfo
                daUser.Update("SysMsgState=0", "IsDel=0 and UserNo='" & Replace(PublicInfo.UserNo, "'", "''") & "'")
            ' State 2 is cleared only in memory, with no update through DA_UserInfo.
            Case 2
                IsMsg = False
                l_Message.Visible = False
                PublicInfo.SysMsgState = 0
        End Select
    End Sub
#End Region

    Private Sub p_Photo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles p_Photo.Click
        ' Clicking the photo does nothing unless a message is pending.
        If IsMsg Then ShowMsg()
    End Sub

    Private Sub l_Mob_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_Mob.Click '账号管理
        Using frm As New frmAccount()
            ' Only a Yes result rebuilds the display, so cancelled edits leave the current view
            ' untouched.
            If frm.ShowDialog() = Windows.Forms.DialogResult.Yes Then InitInfo()
        End Using
    End Sub

    Private Sub l_Pay_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles l_PayAccount.LinkClicked '账户充值
        MsgBox("网上充值功能即将开放，敬请期待！", MsgBoxStyle.Information, "温馨提示")
    End Sub

    Private Sub l_EditInfo_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles l_EditInfo.LinkClicked '修改资料
        Using FRM As New frmCompanyInfo
            If FRM.ShowDialog() = Windows.Forms.DialogResult.Yes Then InitInfo()
        End Using
    End Sub

    Private Sub l_Message_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_Message.Click
        ShowMsg()
    End Sub

    Private Sub l_Login_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles l_Login.LinkClicked
        Using frm As New frmLogin2()
            If frm.ShowDialog() = Windows.Forms.DialogResult.Yes Then InitInfo()
        End Using
    End Sub

    Private Sub l_Reg_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles l_Reg.LinkClicked
        Using frm As New frmRegister()
            ' The registration result is ignored and the panel is not refreshed, so the user still
            ' has to log in through l_Login.
            frm.ShowDialog()
        End Using
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The balance is re-read on each tick, so changes made elsewhere to PublicInfo.Account
        ' show up without a full InitInfo.
        l_Account.Text = "￥" & PublicInfo.Account.ToString("0.00")
        ' Flipping visibility on every tick makes the label blink, at a rate set by Timer1's
        ' interval.
        If IsMsg Then
            If l_Message.Visible = True Then
                l_Message.Visible = False
            Else
                l_Message.Visible = True
            End If
        End If
    End Sub

    Private Sub l_SetPhoto_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles l_SetPhoto.LinkClicked
        Using frm As New frmSetPhoto
            If frm.ShowDialog() = Windows.Forms.DialogResult.Yes Then InitInfo()
        End Using
    End Sub

    Private Sub p_Login_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles p_Login.Paint

    End Sub
End Class
