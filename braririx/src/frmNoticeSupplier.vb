' A form that sends an invitation notice to a supplier, either as a text message or as an email,
' depending on sendtype. Load sets the label and fills the message body from a template fetched
' for that sendtype. The save button validates the address and enforces a wait between sends using
' the shared YunInptTime timestamp. It then either submits a text request through BF_SMSLog or
' calls SendMail. Outcomes are logged through DA_NoticeSupplier.SaveLog with channel 0 (text) or 1
' (email) and status "1" or "2".
Imports _56BusinessFacade
Imports _lanteFen
Imports _tortaRel

Public Class frmNoticeSupplier

    Inherits FormCss

    Private proc As New DA_Proc
    Private stringOp As New StrOp
    Private PI As PublicInfo
    ''' <summary>
    ''' 0 selects text messages; the caller must set it before the form loads, because Load turns
    ''' any other value into 1 (email).
    ''' </summary>
    Public sendtype As Integer = 0

    Private Sub frmNoticeSupplier_Load(ByVal sender As System.Object, _
            ByVal e As System.EventArgs) Handles Me.Load

        If PublicInfo.UserName = "" Then
            Me.Close()
        End If
        If sendtype = 0 Then
            l_send.Text = "手机号码："
        Else
            ' Normalising here means the template query and every later branch only ever see 0 or
            ' 1.
            sendtype = 1
            l_send.Text = "邮箱地址："
        End If
        Dim dt As DataTable = proc.Get_TrackSMSSpread(sendtype)
        If dt.Rows.Count > 0 Then
            ' Only the first row's context column is used, with its %手机% placeholder replaced by
            ' the current user name.
            t_content.Text = CStr(dt.Rows(0).Item("context")).Replace("%手机%", PublicInfo.UserName)
        Else
            t_content.Text = ""
        End If
    End Sub

    Private Sub b_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_save.Click
        Dim result As Short
        Dim smslog As BF_SMSLog

        If PublicInfo.UserName = "" Then
            Exit Sub
        End If

        If IsValid() = False Then Exit Sub

        ' The throttle blocks unless at least 301 seconds have passed since the last attempt: with
        ' a last send at 10:00:00, a try at 10:05:00 gives 300 and is refused, while one at
        ' 10:05:01 gives 301 and proceeds.
        If PublicInfo.YunInptTime <> "" Then
            If DateDiff(DateInterval.Second, CDate(PublicInfo.YunInptTime), Now) < 301 Then
                MsgBox("您发送的频率过快，请休息一会儿再发！", , "远航提示")
                Exit Sub
            End If
        End If
        If sendtype = 0 Then
            Dim da As New DA_NoticeSupplier
            smslog = New BF_SMSLog
            result = smslog.AddNoticeSupplier(PublicInfo.UserName, t_send.Text)
            ' The timestamp is stored before the result is examined, so failed requests also start
            ' the waiting period.
            PublicInfo.YunInptTime = CStr(Now())
            ' Code 1 logs success and falls through to the confirmation message, code 4 logs
            ' status "2", and codes 2, 3 and any other value only show a message without logging.
            Select Case result
                Case 1
                    da.SaveLog(0, t_send.Text, "1", PublicInfo.UserName, PublicInfo.UserNo, PublicInfo.IpAddress, PublicInfo.Mac)
                Case 2
                    MsgBox("发送失败，未能成功生成发送短信！", , "远航提示")
                    Exit Sub
                Case 3
                    MsgBox("发送失败，账户信息异常， 请联系客服电话 021-55550100！", , "远航提示")
                    Exit Sub
                Case 4
                    MsgBox("发送失败，账户余额不足！", , "远航提示")
                    da.SaveLog(0, t_send.Text, "2", PublicInfo.UserName, PublicInfo.UserNo, PublicInfo.IpAddress, PublicInfo.Mac)
                    Exit Sub
                Case Else
                    MsgBox("发送失败，未能成功生成发送短信！", , "远航提示")
                    Exit Sub
            End Select
            MsgBox("通知短信将在10分钟内发送到客户手机！" & vbCrLf & " 如果未收到通知短信，请联系远航平台021-55550100", MsgBoxStyle.SystemModal, "远航提示")
        Else
            SendMail(t_send.Text)
        End If

    End Sub

    Private Function IsValid() As Boolean
        If t_send.Text.Trim = "" Then
            If sendtype = 0 Then
                MsgBox("手机号码不能为空！", , "远航提示")
            Else
                MsgBox("邮箱地址不能为空！", , "远航提示")
            End If
            t_send.Focus()
            Return False
        End If
        If sendtype = 0 Then
            ' The mode argument of StrOp.Vaild is 1 for the phone check and 2 for the email check.
            If Not StrOp.Vaild(t_send.Text, 1, "手机号码") Then Return False
        Else
            If Not StrOp.Vaild(t_send.Text, 2, "邮箱地址") Then Return False
        End If
        Return True
    End Function

    Private Sub b_quit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_quit.Click
        Me.DialogResult = Windows.Forms.DialogResult.No
    End Sub

    Public Sub SendMail(ByVal mailaddress As String)
        Dim msg As New jmail.Message
        With msg
            .Charset = "gb2312"
            .Silent = False
            .Priority = 1
            ' The mail account is the program's config (appSettings), not the code.
            .MailServerUserName = System.Configuration.ConfigurationManager.AppSettings("MailServerUserName")
            .MailServerPassWord = System.Configuration.ConfigurationManager.AppSettings("MailServerPassWord")
            .FromName = "远航平台"
            .From = "notice@mail.example"
        End With
        Dim da As New DA_NoticeSupplier
        Dim RegexStr As String = "^\w+([-+.]\w+)*@\w+([-.]\w+)*\.\w+([-.]\w+)*$"
        If System.Text.RegularExpressions.Regex.IsMatch(mailaddress, RegexStr) Then
            With msg
                .Subject = "远航跟踪服务平台邀请您"
                .HTMLBody = t_content.Text
                .Recipients.Clear()
                .AddRecipient(mailaddress, vbNullString, vbNullString)
                Try
                    PublicInfo.YunInptTime = CStr(Now())
                    ' A False return and an exception are handled the same way: a failure message
                    ' and a log entry with status "2".
                    If .Send("smtp.mail.example", False) = True Then
                        MsgBox("发送成功！", , "远航提示")
                        da.SaveLog(1, mailaddress, "1", PublicInfo.UserName, PublicInfo.UserNo, PublicInfo.IpAddress, PublicInfo.Mac)
                    Else
                        MsgBox("发送失败！", , "远航提示")
                        da.SaveLog(1, mailaddress, "2", PublicInfo.UserName, PublicInfo.UserNo, PublicInfo.IpAddress, PublicInfo.Mac)
                    End If
                Catch ex As Exception
                    MsgBox("发送失败！", , "远航提示")
                    da.SaveLog(1, mailaddress, "2", PublicInfo.UserName, PublicInfo.UserNo, PublicInfo.IpAddress, PublicInfo.Mac)
                End Try
            End With
        End If
    End Sub
 
End Class
