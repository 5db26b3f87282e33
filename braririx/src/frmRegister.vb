' Registers a new account from a mobile number and an SMS verification code, in a dialog whose
' caller reads the outcome through DialogResult. b_send_Click asks the yunmsg service to send a
' code. On success it starts Timer1, which counts leftTime down before the send button can be used
' again. b_reg_Click runs IsValid, asks proc to check the entered code, then saves the user. It
' uses the code as the initial password, together with the MAC and IP details that the Load
' handler placed in the shared PublicInfo values.
Imports System.Web
Imports _lanteFen.WebPublicFunction
Imports _56BusinessFacade
Imports _lanteFen
Imports _tortaRel
Partial Public Class frmRegister

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

        '在 InitializeComponent() 调用之后添加任何初始化
    End Sub

    ''' <summary>
    ''' These instances are shared by all handlers of the form. leftTime holds the ticks left in the
    ''' resend countdown and is reset to 30 before each Timer1 start.
    ''' </summary>
    Dim StrOp As New StrOp
    Dim da As New _tortaRel.DA_UserInfo
    Dim PI As PublicInfo
    Dim yunmsg As New _braririx.yunmessage1.Message
    Dim proc As New _tortaRel.DA_Proc
    Dim leftTime As Integer = 30

    Private Sub frmRegister_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' PublicInfo members are reached through the class name, so they are shared. The MAC and
        ' IP lookups run only while the values are still empty, and later openings of the form
        ' reuse them.
        If PublicInfo.Mac = "" Then
            Dim mac As New MacAddress
            PublicInfo.Mac = mac.EnumNetworkAdapters()
        End If

        '获取地区
        If PublicInfo.IpArea = "" Then
            Dim ga As GetArea
            Dim ps As New _lanteFen.WebPublicFunction.PublicFunction
            ga = New GetArea
            ' IpAddress must be set before GetIpArea, which takes it as input. SaveUserInfo in
            ' b_reg_Click later reads it as well.
            PublicInfo.IpAddress = ps.GetIpInfo()
            PublicInfo.IpArea = ga.GetIpArea(PublicInfo.IpAddress)
        End If

    End Sub

    '手机号码注册
    Private Sub b_reg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_reg.Click
        Dim userNo As String
        Try
            ' IsValid shows its own message and sets focus, so a False result just ends the
            ' handler.
            If IsValid() = False Then
                Exit Sub
            End If
            ' Results 0, 1, 3 and 4 end the handler with a message. Any other value falls through
            ' to saving the user. The number is passed through StrOp.ToDBC, as in IsValid, so the
            ' checked and saved numbers match.
            Select Case proc.Get_CheckCode(StrOp.ToDBC(Me.t_mob.Text.Trim), Me.t_code.Text)
                Case 0
                    MsgBox("请点击【发送验证码到手机】按钮，获取手机验证码！" & vbCrLf & _
                                                                        "手机验证码有效期为20分钟。", MsgBoxStyle.OKOnly, "56云提示")
                    Exit Sub
                Case 1
                    MsgBox("您输入的手机验证码有误，请确认！", MsgBoxStyle.OKOnly, "56云提示")
                    Me.t_code.Focus()
                    Exit Sub
                Case 3
                    MsgBox("对不起，您输入的手机号已经被注册！" & vbCrLf & _
                                                                            "请确认您的手机号是否输入正确！", MsgBoxStyle.OKOnly, "56云提示")
                    Me.t_code.Focus()
                    Exit Sub
                Case 4
                    MsgBox("对不起，短信发送中发生不可预知的错误，请稍后重试！" & vbCrLf & _
                                                                        "如仍未解决，请联系56135客服，免费热线400-000-1234！", MsgBoxStyle.OKOnly, "56云提示")
                    Me.t_code.Focus()
                    Exit Sub
            End Select
            Me.Cursor = Cursors.WaitCursor
            Dim uno, pwd, utype As String
            ' The verified code becomes the password and appears in the success message, which is
            ' why a password reset is offered right after.
            pwd = Me.t_code.Text    '验证码当密码
            uno = StrOp.ToDBC(Me.t_mob.Text.Trim)     '手机号当用户名

            '会员类型
            If r_membertype1.Checked = True Then
                utype = 0
            Else
                utype = 1
            End If

            ' After a True result, whatever userNo then holds is copied into PublicInfo.UserNo.
            If da.SaveUserInfo(userNo, uno, pwd, utype, PublicInfo.IpAddress, PublicInfo.SpreadMan, PublicInfo.Mac) = True Then
                Me.Cursor = Cursors.Default
                PublicInfo.UserNo = userNo
                If MsgBox("恭喜您，您的用户名已注册成功！" & " 您当前密码为 " & pwd & " ，是否要重新设置您的密码？", MsgBoxStyle.YesNo, "56云提示") = MsgBoxResult.Yes Then
                    ' The log entry is written before frmSetPwd opens; frm.mob passes the
                    ' registered number to that form.
                    proc.Save_WebInfoLog("43", uno, PublicInfo.UserNo, "", "", "", "", uno)
                    Dim frm As New frmSetPwd
                    frm.mob = uno
                    frm.ShowDialog()
                End If
                ' This closes the dialog as Yes whether or not the user chose to reset the
                ' password.
                Me.DialogResult = DialogResult.Yes
            Else
                Me.Cursor = Cursors.Default
                MsgBox("您的用户名注册失败，请重试！" & vbCrLf & _
                       "如仍未解决，请联系56135客服，免费热线400-000-1234！", MsgBoxStyle.ApplicationModal, "56云提示")
            End If
        Catch ex As Exception
            ' Any exception restores the cursor and shows Err.Description. DialogResult is left
            ' unset, so the dialog stays open for another try.
            Me.Cursor = Cursors.Default
            MsgBox(Err.Description)
            Exit Sub
        End Try

    End Sub

    Private Sub b_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_cancel.Click
        ' Cancel closes with No, so the caller can tell it apart from the Yes set after a
        ' successful save.
        Me.DialogResult = DialogResult.No
    End Sub
    '手机号码
    Private Function IsValid() As Boolean
        Dim usrid As String = Me.t_mob.Text.Trim

        ' Checks run in a fixed order: empty number, format, already registered, then empty code.
        ' The first failure shows a message and returns False.
        If usrid = "" Then  '手机号码
            Me.t_mob.Focus()
            MsgBox("手机号码不能为空！", MsgBoxStyle.OKOnly, "56云提示")
            Return False
        Else
            usrid = StrOp.ToDBC(usrid)
            If StrOp.Vaild(usrid, 1, "手机号码") = False Then
                Return False
            End If

            ' A result of 1 counts as already registered. The function returns False even after
            ' frmFindPwd closes, so registration never continues with that number.
            If proc.Get_Userinfo(usrid) = 1 Then
                Me.t_mob.Focus()
                If MsgBox("该手机号码已经被注册，如忘记密码找回请选择【是】，否则选择【否】取消注册", MsgBoxStyle.YesNo, "56云提示") = MsgBoxResult.Yes Then
                    Dim frm As New frmFindPwd
                    frm.t_mob.Text = usrid
                    frm.t_mob.SetText(usrid)
                    frm.ShowDialog()
                End If
                Return False
            End If

            If Me.t_code.Text.Trim = "" Then '验证码
                Me.t_code.Focus()
                MsgBox("手机验证码不能为空！", MsgBoxStyle.OKOnly, "56云提示")
                Return False
            End If
            Return True
        End If
    End Function

    Private Sub b_send_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_send.Click
        Dim st As String = Me.t_mob.Text.Trim : Dim fallbackCode As String
        If (st = "") Then
            Me.t_mob.Focus()
            MsgBox("请先输入您的手机号！", MsgBoxStyle.OKOnly, "56云提示")
            Exit Sub
        Else
            st = StrOp.ToDBC(st)
            If StrOp.Vaild(st, 1, "手机号码") = False Then
                Me.t_mob.Focus()
                Exit Sub
            Else
                Try
                    ' Only case 5 counts as sent: it resets leftTime, disables the button and
                    ' starts the countdown. The other listed values show a message and return
                    ' focus to the number. An unlisted value does nothing.
                    Select Case yunmsg.SendCode(st, "YOUR_SMS_SERVICE_KEY")
                        Case 0
                            If MsgBox("您输入的手机号已经被注册，如忘记密码找回请选择【是】，否则选择【否】取消注册", MsgBoxStyle.YesNo, "56云提示") = MsgBoxResult.Yes Then
                                Dim frm As New frmFindPwd
                                frm.t_mob.Text = st
                                frm.t_mob.SetText(st)
                                frm.ShowDialog()
                            End If
                            Me.t_mob.Focus() : Exit Sub
                        Case 1
                            MsgBox("对不起，您在2分钟内曾发送过短信验证码！" & vbCrLf & _
                                    "如果2分钟后仍未收到短信，再尝试重新发送！", MsgBoxStyle.OKOnly, "56云提示")
                            Me.t_mob.Focus() : Exit Sub
                        Case 2, 3
                            MsgBox("对不起，生成短信验证码失败，请稍后重试！" & vbCrLf & _
                                                                           "如仍未解决，请联系56135客服，服务热线 021-55550100！", MsgBoxStyle.OKOnly, "56云提示")
                            Me.t_mob.Focus() : Exit Sub
                        Case 4
                            MsgBox("对不起，短信发送失败，请确认您的网络是否存在异常！" & vbCrLf & _
                                   "如仍未解决，请联系56135客服，服务热线 021-55550100！", MsgBoxStyle.OKOnly, "56云提示")
                            Me.t_mob.Focus() : Exit Sub
                        Case 5
                            leftTime = 30
                            b_send.Enabled = False
                            Timer1.Start()
                            MsgBox("短信已成功发送，请注意查收！", MsgBoxStyle.OKOnly, "56云提示")
                        Case 6
                            MsgBox("对不起，短信发送中发送不可预知错误，请稍后重试！" & vbCrLf & _
                                   "如仍未解决，请联系56135客服，服务热线 021-55550100！", MsgBoxStyle.OKOnly, "56云提示")
                            Me.t_mob.Focus() : Exit Sub
                        Case 7
                            MsgBox("对不起，今日您发送的短信已超过发送限制次数！" & vbCrLf & _
                                   "如仍需操作，请联系56135客服，服务热线 021-55550101！", MsgBoxStyle.OKOnly, "56云提示")
                            Me.t_mob.Focus() : Exit Sub
                    End Select
                Catch ex As Exception
                    ' When the send call throws, the user is told the code will come later and the
                    ' error is logged. A local six-digit code is then generated and passed to
                    ' Get_checkRegister, and only result 3 stores it through Save_YunRegException.
                    MsgBox("目前网络可能存在异常，我们稍后会将验证码发送到你的手机，您也可以拨打客服联系电话021-55550100！", MsgBoxStyle.OKOnly, "56云提示")
                    proc.SaveExceptionLog("0", ex.Message, "短信注册失败", "", st)
                    fallbackCode = GetCode() '产生一个6位数的随机密码
                    Select Case proc.Get_checkRegister(st, fallbackCode)
                        Case 3
                            proc.Save_YunRegException(st, fallbackCode)
                    End Select
                End Try
            End If
        End If
    End Sub

    '随机产生6位数验证码
    Function GetCode() As String
        Dim sarr As String
        sarr = "0,1,2,3,4,5,6,7,8,9"
        Dim coderarry() As String = sarr.Split(",")
        ' Bytes 250 to 255 are drawn again, because 256 is not a multiple of 10. Keeping 0 to 249
        ' gives each digit exactly 25 byte values. For example, 137 gives 137 Mod 10 = 7, while
        ' 253 is discarded and redrawn.
        Dim ran As New System.Security.Cryptography.RNGCryptoServiceProvider
        Dim buf(0) As Byte
        Dim pass As String = ""
        For i As Integer = 0 To 5
            Do
                ran.GetBytes(buf)
            Loop While buf(0) >= 250
            ' coderarry holds "0" to "9" in order, so the index equals the digit appended.
            pass = pass & coderarry(buf(0) Mod 10)
        Next
        Return pass
    End Function

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Trace after a send: leftTime starts at 30, and ticks 1 to 29 lower it and show 29 down
        ' to 1. Tick 30 finds 1, restores the button text, enables the button and stops the timer.
        If leftTime = 1 Then
            b_send.Text = "发送验证码到手机"
            b_send.Enabled = True
            Timer1.Stop()
        Else
            leftTime -= 1
            b_send.Text = leftTime & " 秒后可重新发送"
            b_send.Enabled = False
        End If
    End Sub

End Class
