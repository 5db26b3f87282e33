' Drives a password-recovery dialog for a mobile number. The send button asks the SMS service for
' a code and starts a resend countdown. The confirm button checks the number and code through the
' procedure wrapper, then hands the number to frmSetPwd. leftTime is shared: b_send_Click resets
' it to 30 on a successful send, and Timer1_Tick counts it down.
Imports _lanteFen
Imports _tortaRel
Imports _braririx.yunmessage1

Public Class frmFindPwd
    Inherits _lanteFen.FormCss

    Private StrOp As New StrOp
    Private da As New DA_UserInfo
    Private PI As New PublicInfo
    Private yunmsg As New yunmessage1.Message
    Private proc As New DA_Proc

    ''' <summary>
    ''' Countdown for the resend lock. After a reset to 30, b_send stays disabled for 30 timer
    ''' ticks.
    ''' </summary>
    Private leftTime As Integer = 30

    Private Sub frmFindPwd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub b_reg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_reg.Click
        ' IsValid shows its own message and sets focus, so the handler only has to stop on False.
        If IsValid() = False Then Exit Sub

        Try

            ' Result 0 asks the user to request a code first, 1 reports a wrong code and 3 an
            ' unregistered number. Every other value, 2 included, falls to Case Else and opens the
            ' reset dialog.
            Select Case proc.Get_FindPwd(t_mob.Text, t_code.Text)

                Case 0
                    MsgBox("请点击【发送验证码到手机】按钮，获取手机验证码！" & vbCrLf & "手机验证码有效期为20分钟。", MsgBoxStyle.OkOnly, "56云提示")
                    Exit Sub
                Case 1
                    MsgBox("您输入的手机验证码有误，请确认！", MsgBoxStyle.OkOnly, "56云提示")
                    t_code.Focus()
                    Exit Sub
                Case 3
                    MsgBox("您当前的手机号码还未注册！", MsgBoxStyle.OkOnly, "56云提示")
                    t_code.Focus()
                    Exit Sub
                Case Else
                    MsgBox("请重新设置您的密码！", MsgBoxStyle.OkOnly, "56云提示")

                    ' The number is passed with GetText and the dialog is modal. This form closes
                    ' only after frmSetPwd returns.
                    Dim f As New frmSetPwd
                    f.mob = t_mob.GetText
                    f.ShowDialog()
                    f.Dispose()
                    Me.Close()
                    Me.Dispose()
            End Select
        Catch ex As Exception
            ' A failure is logged together with the entered number, and no message is shown to the
            ' user.
            proc.SaveExceptionLog("1", ex.Message, "找回密码失败", "", t_mob.Text)
        End Try

    End Sub

    ''' <summary>
    ''' The checks run in order: number empty, number format, code empty. The first failure stops
    ''' the checks.
    ''' </summary>
    Private Function IsValid() As Boolean
        If t_mob.Text.Trim = "" Then
            t_mob.Focus()
            MsgBox("手机号码不能为空！", MsgBoxStyle.OkOnly, "56云提示")
            Return False
        End If

        If StrOp.Vaild(t_mob.Text, 1, "手机号码") = False Then Return False

        If t_code.Text.Trim = "" Then
            t_code.Focus()
            MsgBox("手机验证码不能为空！", MsgBoxStyle.OkOnly, "56云提示")
            Return False
        End If

        Return True
    End Function

    Private Sub b_send_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_send.Click

        If t_mob.Text = "" Then
            MsgBox("请先输入您的手机号！", MsgBoxStyle.OkOnly, "56云提示")
            t_mob.Focus()
            Exit Sub
        End If

        If StrOp.Vaild(t_mob.Text, 1, "手机号码") = False Then
            t_mob.Focus()
            Exit Sub
        End If


        Try

            ' Only result 5 starts the countdown. Results 0–4, 6 and 7 show a message and put
            ' focus back on the number box; any other value shows nothing.
            Select Case yunmsg.SendPwdCode(t_mob.Text, "YOUR_SMS_SERVICE_KEY")
                Case 0
                    MsgBox("对不起，您输入的手机号尚未注册！" & vbCrLf & "请确认您的手机号是否输入正确！", MsgBoxStyle.OkOnly, "56云提示")
                    t_mob.Focus()
                    Exit Sub
                Case 1
                    MsgBox("对不起，您在2分钟内曾发送过短信验证码！" & vbCrLf & "如果2分钟后仍未收到短信，再尝试重新发送！", MsgBoxStyle.OkOnly, "56云提示")
                    t_mob.Focus()
                    Exit Sub
                Case 2, 3
                    MsgBox("对不起，生成短信验证码失败，请稍后重试！" & vbCrLf & "如仍未解决，请联系56135客服，免费热线400-000-0000！", MsgBoxStyle.OkOnly, "56云提示")
                    t_mob.Focus()
                    Exit Sub
                Case 4
                    MsgBox("对不起，短信发送失败，请确认您的网络是否存在异常！" & vbCrLf & "如仍未解决，请联系56135客服，免费热线400-000-0000！", MsgBoxStyle.OkOnly, "56云提示")
                    t_mob.Focus()
                    Exit Sub
                Case 5
                    ' The button is locked and the timer started before the confirmation box
                    ' appears, so the countdown runs while the box is open.
                    leftTime = 30
                    b_send.Enabled = False
                    Timer1.Start()
                    MsgBox("短信已成功发送，请注意查收！", MsgBoxStyle.OkOnly, "56云提示")
                Case 6
                    MsgBox("对不起，短信发送中发生不可预知的错误，请稍后重试！" & vbCrLf & "如仍未解决，请联系56135客服，免费热线400-000-0000！", MsgBoxStyle.OkOnly, "56云提示")
                    t_mob.Focus()
                    Exit Sub
                Case 7
                    MsgBox("对不起，今日您发送的短信已超过发送限制次数！" & vbCrLf & "如仍需操作，请联系56135客服，免费热线400-000-0000！", MsgBoxStyle.OkOnly, "56云提示")
                    t_mob.Focus()
                    Exit Sub
            End Select
        Catch ex As Exception
            ' If the send call throws, a generic retry message is shown and b_send stays enabled.
            MsgBox("发送失败，请重新尝试！", MsgBoxStyle.OkOnly, "56云提示")
        End Try
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Starting from 30, ticks lower leftTime to 29 … 1 and show each value. The tick that
        ' finds 1 restores the caption and stops the timer.
        If leftTime = 1 Then
            b_send.Text = "发送验证码到手机"
            b_send.Enabled = True
            Timer1.Stop()
        Else
            leftTime = leftTime - 1
            b_send.Text = leftTime & " 秒后可重新发送"
            b_send.Enabled = False
        End If
    End Sub


    Private Sub b_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_cancel.Click
        Me.Close()
        Me.Dispose()
    End Sub
End Class
