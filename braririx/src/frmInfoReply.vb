' Shows the replies to one record in an embedded browser and lets a logged-in user add a reply. On
' load, GetReplyInfo turns the rows from db_pro into HTML fragments. SaveYunNewsInfo wraps them in
' a full styled page and writes it to inforeply.html in the startup folder. BindReply then points
' web_YunInfo at that file. After a reply is added successfully, the same sequence runs again to
' refresh the view. Pressing the mouse on the form body drags the window.
Imports _tortaRel
Imports _lanteFen

Public Class frmInfoReply
    Inherits _lanteFen.FormCss

    Private PI As New PublicInfo
    ''' <summary>
    ''' Data access object that supplies the reply rows for the form's ID.
    ''' </summary>
    Private db_pro As New DA_Proc

    Public Declare Function SendMessage Lib "user32" Alias "SendMessageA" (ByVal hwnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
    Private Declare Sub ReleaseCapture Lib "User32" ()
    ''' <summary>
    ''' Posting WM_NCLBUTTONDOWN with HTCAPTION makes Windows treat a click on the form body as a
    ''' press on the title bar, so the window follows the mouse.
    ''' </summary>
    Private Const WM_NCLBUTTONDOWN = &HA1
    Private Const HTCAPTION = 2

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub frmInfoReply_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        BindReply()
    End Sub
    ''' <summary>
    ''' The file must be written before Navigate runs, because the browser loads the page from disk
    ''' rather than from the string. This is called on load and again after a reply is saved.
    ''' </summary>
    Function BindReply()
        Dim replyhtml As String = GetReplyInfo()
        ' The same file is overwritten on every call, so the browser always shows the latest
        ' build.
        SaveYunNewsInfo(Application.StartupPath & "\inforeply.html", replyhtml)
        Try
            web_YunInfo.Navigate(Application.StartupPath & "\inforeply.html")
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Function
    ''' <summary>
    ''' content is inserted verbatim inside the detail_bg div, so callers must encode any user text
    ''' first. Failures are reported in a message box and swallowed, which can leave an older file
    ''' in place.
    ''' </summary>
    Public Sub SaveYunNewsInfo(ByVal filename As String, ByVal content As String)
        Try
            Dim strContent As String = ""
            strContent &= "<!DOCTYPE html PUBLIC ""-//W3C//DTD XHTML 1.0 Transitional//EN"" ""http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd"">"
            strContent &= "<html xmlns=""http://www.w3.org/1999/xhtml"">"
            strContent &= "<head><meta http-equiv=""x-ua-compatible"" content=""ie=7"" />"
            strContent &= "<meta http-equiv=""Content-Type"" content=""text/html; charset=utf-8"" />"
            strContent &= "<style>"
            strContent &= "*{ margin:0; padding:0;}"
            strContent &= "body,div,p,img{margin:0 auto;padding:0;border:0;}"
            strContent &= "body{ font:12px/1.5 ""宋体"",""Lucida Grande"",Helvetica,Tahoma,Arial,sans-serif; color:#1f3a87; text-align:center;}"
            strContent &= "img{list-style:none;list-style-type:none; border:none; text-align:center;}"
            strContent &= ".detail_bg{ float:left; width:674px;}"
            strContent &= ".reply{ float:left; width:634px; margin-left:20px; margin-top:10px; display:inline; padding-bottom:40px; overflow:hidden;}"
            strContent &= ".reply .title{ float:left; width:626px; height:28px; padding-left:8px; font-weight:bold; color:#555555; line-height:28px; border-bottom:1px solid #c2d5e3; text-align:left; overflow:hidden;}"
            strContent &= ".reply .title a{ padding:0 8px 0 8px; font-weight:bold; color:#f00;}"
            strContent &= ".reply .e_info{ float:left; width:634px; margin-top:10px; overflow:hidden;}"
            strContent &= ".reply .e_top{ float:left; width:634px; height:30px; text-align:left; overflow:hidden;}"
            strContent &= ".reply .user{ float:left; width:400px; padding-left:8px; color:#08d; font-weight:bold; font-size:12px; overflow:hidden;}"
            strContent &= ".reply .time{ float:right; width:180px; color:#999; line-height:22px; text-align:right; overflow:hidden;}"
            strContent &= ".reply .word{ float:left; width:626px; padding-left:8px; color:#333; font-size:14px; line-height:22px; text-align:left; overflow:hidden;}"
            strContent &= ".reply .line_d{ float:left; width:634px; height:1px; margin-top:8px; border-top:1px dotted #c2d5e3; overflow:hidden;}"
            strContent &= ".noinfo{ float:left; width:634px; height:30px; line-height:30px; margin-top:30px; text-align:center; color:#f00; font-size:16px;}"
            strContent &= ".guide{ float:left; width:634px; height:30px; line-height:30px; text-align:center; color:#444; font-size:13px;}"
            strContent &= ".guide a{ padding:0 5px 0 5px; font-weight:bold;}"
            strContent &= "</style></head>"
            strContent &= "<body>"
            strContent &= "<div class=""detail_bg"">"
            strContent &= content
            strContent &= "</div>"
            strContent &= "</body></html>"

            ' False overwrites rather than appends. UTF8 matches the charset declared in the
            ' page's meta tag.
            Dim writer As New System.IO.StreamWriter(filename, False, System.Text.Encoding.UTF8)
            Try
                writer.Write(strContent)
            Catch ex As Exception

            End Try
            ' Close runs even when Write fails, because the inner Catch discards the error.
            writer.Close()

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Returns a header plus one block per row, or a placeholder when there are no rows. On any
    ''' exception it shows a message box and returns whatever HTML was built so far, which may be an
    ''' empty string.
    ''' </summary>
    Public Function GetReplyInfo() As String
        Dim ReplyHtml As String = ""
        Try
            Dim dt_YunInfo As DataTable
            dt_YunInfo = New DataTable
            dt_YunInfo = db_pro.Get_YunRecInfo(ID)
            If dt_YunInfo.Rows.Count > 0 Then
                ' The header shows the row count; three rows produce a header reading 共3条回复信息.
                ReplyHtml = "<div class=""reply""><div class=""title"">共<a>" & CStr(dt_YunInfo.Rows.Count) & "</a>条回复信息：</div>"
                For i As Integer = 0 To dt_YunInfo.Rows.Count - 1
                    With dt_YunInfo.Rows(i)
                        ReplyHtml &= "<div class=""e_info"">"

                        ReplyHtml &= "<div class=""e_top"">"
                        ' The replier name and the content are HTML-encoded, so markup in them
                        ' shows as text. Convert.ToString turns a DBNull name into an empty
                        ' string.
                        ReplyHtml += "<div class=""user"">" & System.Net.WebUtility.HtmlEncode(Convert.ToString(.Item("replyman"))) & "</div>"
                        ' inpttime goes in through its default string conversion without encoding.
                        ReplyHtml += "<div class=""time"">" & .Item("inpttime") & "</div>"
                        ReplyHtml &= "</div>"
                        ' Only leading spaces are removed; for example, "  hi " becomes "hi ".
                        ReplyHtml &= "<div class=""word"">" & System.Net.WebUtility.HtmlEncode(CStr(.Item("contents")).TrimStart(" ")) & "</div>"
                        ReplyHtml &= "<div class=""line_d""></div>"

                        ReplyHtml &= "</div>"
                    End With
                Next
                ReplyHtml &= "</div>"
            Else
                ' An empty result shows a no-replies notice and a prompt to use the reply button.
                ReplyHtml = "<div class=""noinfo"">暂无对本条云信息的回复内容！</div><div class=""guide"">您觉得本条云信息如何，马上点击<a>[我要回复]</a>发表您的看法吧</div>"
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
        Return ReplyHtml
    End Function
    ''' <summary>
    ''' The quit and exit buttons behave the same way: close the form, then dispose it.
    ''' </summary>
    Private Sub b_quit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_quit.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub b_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_exit.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub b_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_save.Click
        ' An empty UserName means nobody is logged in. Continuing requires the login dialog to
        ' return Yes; any other result cancels the reply.
        If PublicInfo.UserName = "" Then
            MsgBox("登录后才可回复此云信息！", MsgBoxStyle.OkOnly, "系统提示")
            Dim f As New frmLogin2
            If f.ShowDialog <> DialogResult.Yes Then
                Exit Sub
            End If
        End If
        Dim F2 As New frmAddReply
        ' Passes this form's ID so the new reply belongs to the same record.
        F2.ID = Me.ID
        ' The page is rebuilt only when the reply form confirms with Yes.
        If F2.ShowDialog = DialogResult.Yes Then
            BindReply()
        End If
    End Sub


    Private Sub frmInfoReply_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown
        ' The mouse capture is released first so the system can take over the drag started by the
        ' message below.
        ReleaseCapture()
        SendMessage(Me.Handle.ToInt64(), WM_NCLBUTTONDOWN, HTCAPTION, 0)
    End Sub
End Class
