Imports _lanteFen
Imports _56BusinessFacade

Public Class frmLogin2
    Inherits _lanteFen.FormCss

    Dim PI As PublicInfo
    Dim strop As StrOp
    ''' <summary>
    ''' da runs every account query and log write in Login, and bf copies the matched login row into
    ''' the shared PublicInfo values that the later steps of Login read back.
    ''' </summary>
    Dim da As New _tortaRel.DA_UserInfo()
    Dim bf As New _56BusinessFacade.BF_Login()
    Dim code As New _56BusinessFacade.BF_Code()
    Dim macBF As New _56BusinessFacade.MacAddress()
    ''' <summary>
    ''' Set to 1 by locklogin, which Load calls, and passed to SaveUsername; it is still 0 only if
    ''' Load throws before reaching locklogin.
    ''' </summary>
    Dim loginType As Int16 = 0
    Dim i As Int32

    ''' <summary>
    ''' SendMessage and ReleaseCapture together let a mouse press anywhere on the form drag it, as
    ''' frmLogin2_MouseDown shows.
    ''' </summary>
    Public Declare Ansi Function SendMessage Lib "user32" Alias "SendMessageA" (ByVal hwnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer

    Private Declare Ansi Sub ReleaseCapture Lib "User32" ()

    ''' <summary>
    ''' Posting WM_NCLBUTTONDOWN with HTCAPTION makes Windows treat the press as a press on the
    ''' title bar, so the normal window-move loop starts.
    ''' </summary>
    Const WM_NCLBUTTONDOWN As Int32 = &HA1
    Const HTCAPTION As Int32 = 2

    Private Sub frmLogin2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The remembered name is kept as pipe-separated text, and only a value that splits
            ' into exactly two parts is restored, e.g. "a|b" fills the box with "a"; anything else
            ' leaves the placeholders showing.
            Dim RecentUser As String = code.ReadUsername()
            Dim AryUser() As String = RecentUser.Split("|"c)
            Dim RecentPwd As String = code.ReadPassword()
            If AryUser.Length = 2 Then
                t_UserName.Text = AryUser(0)
                If AryUser(0).Length > 0 Then t_UserName.ForeColor = Color.Black
                ' A saved password is restored only together with a restored name, and ticking the
                ' remember box means the next Login saves it again instead of clearing it.
                If RecentPwd.Length > 0 Then
                    t_Pwd.PasswordChar = "*"c
                    t_Pwd.ForeColor = Color.Black
                    t_Pwd.Text = RecentPwd
                    c_RemUser.Checked = True
                End If
            End If
            locklogin()
            l_version2.Text = " - V" & _lanteFen.PublicInfo.CurVersion
        Catch ex As Exception
            ' Only this exact server-unreachable message gets the connectivity hint; every other
            ' startup failure gets the generic environment message.
            If ex.Message = "SQL Server 不存在或访问被拒绝。" Then
                MsgBox("使用56云平台需要连接互联网，请检查网络是否正确连接，或尝试下载新版本。", MsgBoxStyle.Information, "56云提示")
            Else
                MsgBox("对不起，您的56云平台客户端或计算机运行环境存在问题，请联系56135物流服务平台(客户服务热线：4001234567)")
            End If
        End Try
    End Sub

    Private Sub l_lock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_lock.Click '登录框位置定位
        locklogin()
    End Sub

    Private Sub t_UserName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_UserName.GotFocus
        ' The grey prompt text doubles as the empty state, so it is cleared on focus and Login
        ' rejects it the same as a blank entry.
        If t_UserName.Text.Trim = "请输入手机号" Then
            t_UserName.Text = ""
            t_UserName.ForeColor = Color.Black
        End If

        l_UserName.ImageIndex = 0
    End Sub

    Private Sub t_UserName_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_UserName.LostFocus
        If t_UserName.Text.Trim = "" Then
            t_UserName.Text = "请输入手机号"
            t_UserName.ForeColor = Color.Gray
        Else
            t_UserName.ForeColor = Color.Black
        End If

        l_UserName.ImageIndex = 1
    End Sub

    Private Sub t_Pwd_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_Pwd.GotFocus
        ' When empty, the password box shows its prompt unmasked, so masking and colour are
        ' switched back on as soon as it gets focus.
        If t_Pwd.Text.Trim = "请输入密码" Then t_Pwd.Text = ""
        t_Pwd.PasswordChar = "*"c
        t_Pwd.ForeColor = Color.Black

        l_Pwd.ImageIndex = 0
    End Sub

    Private Sub t_Pwd_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_Pwd.LostFocus
        If t_Pwd.Text.Trim = "" Then
            ' Setting PasswordChar to Nothing removes masking so the prompt is readable rather
            ' than shown as stars.
            t_Pwd.PasswordChar = Nothing
            t_Pwd.Text = "请输入密码"
            t_Pwd.ForeColor = Color.Gray
        Else
            t_Pwd.PasswordChar = "*"c
            t_Pwd.ForeColor = Color.Black
        End If

        l_Pwd.ImageIndex = 1
    End Sub

    ''' <summary>
    ''' Sets member login mode and shows Panel2 at a fixed spot; it returns no value, so callers
    ''' only use its side effects.
    ''' </summary>
    Public Function locklogin()
        loginType = 1 '会员登录
        l_lock.ImageIndex = 0
        l_lock.Font = New Font("新宋体", 14, FontStyle.Bold, GraphicsUnit.Pixel)
        l_lock.ForeColor = Color.Black

        Panel2.Visible = True
        Panel2.Location = New Point(8, 112)
    End Function

    Private Sub b_Confirm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_Confirm.Click
        Login()
    End Sub

    Public Function Login()
        ' Blank input and the unchanged prompt text both count as missing, and focus moves to the
        ' offending box.
        If t_UserName.Text.Trim = "" OrElse t_UserName.Text = "请输入手机号" Then
            MsgBox("请以手机号码做为用户名，用户名不能为空！", MsgBoxStyle.OkOnly, "56云提示")
            t_UserName.Focus() : Exit Function
        End If

        If t_Pwd.Text.Trim = "" OrElse t_Pwd.Text = "请输入密码" Then
            MsgBox("会员登录，密码不能为空！", MsgBoxStyle.OkOnly, "56云提示")
            t_Pwd.Focus() : Exit Function
        End If

        Dim UserName As String = t_UserName.Text
        Dim Pwd As String = t_Pwd.Text
        ' Set before the credential check, so it is 1 even when the login below fails.
        PublicInfo.IsUsed = 1 '登录进入

        Try
            ' Defaults to 1, meaning no forced reset; only the isEditPwd column of a matched row
            ' can change it.
            Dim IsEditPwd As Integer = 1  ' 1：密码是新版密码算法 ； 0：密码是旧版密码算法
            Dim CurIp As String
            Dim dat As New _tortaRel.DA_Proc()
            Dim ds As New DataSet()
            ' First attempt: the main store with the password lowercased.
            ds = da.Login(UserName, Pwd.ToLower)

            If ds.Tables.Item(0).Rows.Count > 0 Then
                bf.ReadLoginData(ds.Tables.Item(0))
                IsEditPwd = ds.Tables.Item(0).Rows(0)("isEditPwd")
                dat.Save_WebInfoLog("42", _lanteFen.PublicInfo.UserName, _lanteFen.PublicInfo.UserNo, "", _lanteFen.PublicInfo.Name, "", "", _lanteFen.PublicInfo.UserName)
            Else
                ' Fallback path: if the name is unknown to the second account store, a name-only
                ' query on the main store decides between "account missing" and "wrong password".
                Dim dtUser56135 As DataTable = da.Login56135(UserName)
                If dtUser56135.Rows.Count = 0 Then
                    Dim dt As DataTable = da.Login(UserName).Tables(0)
                    If dt.Rows.Count = 0 Then
                        MsgBox("账号不存在！", MsgBoxStyle.OkOnly, "56云提示")
                    Else
                        MsgBox("密码错误！", MsgBoxStyle.OkOnly, "56云提示")
                    End If
                    Exit Function
                Else
                    Dim rowUser56135 As DataRow = dtUser56135.Rows(0)
                    ' The password is checked against the second store as typed, not lowercased;
                    ' on success YunLogin56135 registers the account with this machine's IP and
                    ' MAC, and the main login is retried.
                    If da.Login56135(UserName, Pwd).Rows.Count > 0 Then
                        If da.YunLogin56135(rowUser56135("memberno"), rowUser56135("username"), rowUser56135("mob"), Pwd, rowUser56135("name"), rowUser56135("tel"), rowUser56135("qq"), _lanteFen.PublicInfo.IpAddress, _lanteFen.PublicInfo.Mac) Then
                            ds = da.Login(UserName, Pwd.ToLower)
                            If ds.Tables.Item(0).Rows.Count > 0 Then
                                bf.ReadLoginData(ds.Tables.Item(0))
                                IsEditPwd = ds.Tables.Item(0).Rows(0)("isEditPwd")
                                dat.Save_WebInfoLog("42", _lanteFen.PublicInfo.UserName, _lanteFen.PublicInfo.UserNo, "", _lanteFen.PublicInfo.Name, "登录56云平台", "", _lanteFen.PublicInfo.UserName)
                            Else
                                MsgBox("账号异常，请联系56135客服或拨打客服热线 021-55501234！", MsgBoxStyle.OkOnly, "56云提示")
                                Exit Function
                            End If
                        Else
                            MsgBox("其他异常，请联系56135客服或拨打客服热线 021-55501234！", MsgBoxStyle.OkOnly, "56云提示")
                            Exit Function
                        End If
                    Else
                        MsgBox("密码不正确！", MsgBoxStyle.OkOnly, "56云提示")
                        Exit Function
                    End If
                    rowUser56135 = Nothing
                End If
            End If

            ' Saves the name that ReadLoginData placed in PublicInfo, not the typed text.
            code.SaveUsername(_lanteFen.PublicInfo.UserName, loginType)
            If c_RemUser.Checked Then
                ' Clearing the saved password when the box is unticked stops Load from restoring
                ' an old one later.
                code.SavePassword(t_Pwd.Text)
            Else
                code.SavePassword("")
            End If

            ' Accounts still on the old password scheme are sent to frmSetPwd, but login continues
            ' whatever that dialog returns.
            If IsEditPwd = 0 Then
                MsgBox("为了您的账户信息安全、登录更方便，请您重新设置您的密码！", MsgBoxStyle.Information, "56云提示")
                Dim frm As New frmSetPwd()
                frm.mob = _lanteFen.PublicInfo.UserName
                frm.ShowDialog()
            End If

            Dim mycollection As Integer
            Dim myadd As Integer
            ' The two counts come back through ByRef arguments and are cached in PublicInfo for
            ' the rest of the program.
            da.ReadMyInfo(_lanteFen.PublicInfo.UserNo, mycollection, myadd)
            _lanteFen.PublicInfo.myCollect = mycollection
            _lanteFen.PublicInfo.myAdd = myadd

            ' The machine name has apostrophes swapped for a full-width quote, then is
            ' URL-filtered and capped, so the logged value is at most 203 characters (200 plus
            ' "...").
            Dim env As String = System.Environment.MachineName.Replace("'", "‘")
            Dim pos As Short
            env = _lanteFen.StrOp.UrlFilter(env)
            If Len(env) > 200 Then env = Strings.Left(env, 200) & "..."
            da.EnterLog(_lanteFen.PublicInfo.UserNo, _lanteFen.PublicInfo.UserName, _lanteFen.PublicInfo.SpreadMan, _lanteFen.PublicInfo.IpAddress, _lanteFen.PublicInfo.CurVersion, _lanteFen.PublicInfo.Version, _lanteFen.PublicInfo.Mac, env)
            ' Yes tells the caller the login succeeded and closes the modal form; every failure
            ' path exits without setting it, so the form stays open.
            Me.DialogResult = DialogResult.Yes
        Catch ex As Exception
            ' Any exception during login, including from the data layer, is reported as a network
            ' problem.
            MsgBox("使用56云平台需要连接互联网，请检查网络是否正确连接，或尝试下载新版本。", MsgBoxStyle.Information, "56云提示")
        End Try
    End Function

    Private Sub l_register2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles l_register2.Click
        Dim frm As New frmRegister
        ' After a successful registration the new mobile number is prefilled and member mode is
        ' shown again.
        If frm.ShowDialog() = DialogResult.Yes Then
            t_UserName.Text = frm.t_mob.Text
            locklogin()
        End If
    End Sub

    Private Sub b_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_exit.Click
        Me.Close()
        Me.Dispose()

    End Sub


    Private Sub l_forgetpwd_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles l_forgetpwd.LinkClicked
        Dim frm As New frmFindPwd
        frm.ShowDialog()
    End Sub

    Private Sub frmLogin2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown
        ' Capture is released first so the form's own mouse capture does not swallow the simulated
        ' title-bar press.
        ReleaseCapture()
        SendMessage(Me.Handle.ToInt64, WM_NCLBUTTONDOWN, HTCAPTION, 0)
    End Sub

End Class
