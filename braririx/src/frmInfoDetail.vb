Imports _lanteFen
Imports _56BusinessFacade
Imports _tortaRel
Public Class frmInfoDetail
    Inherits _lanteFen.FormCss

    ''' <summary>
    ''' proc returns the DataSets that InitializeData reads. pi holds the login name and info type
    ''' that the add and reply buttons check.
    ''' </summary>
    Dim proc As New _tortaRel.DA_Proc
    Dim pi As New _lanteFen.PublicInfo
    Dim PC As New _lanteFen.PublicClass
    ''' <summary>
    ''' Holds the infono of a loaded news record. It is reset to empty when the record is a forum
    ''' post.
    ''' </summary>
    Dim yuninfono As String = ""
    ''' <summary>
    ''' Chooses the data source in InitializeData: "NewsInfo" reads a news record, and any other
    ''' value is handled as a forum post. The caller sets it before the form loads.
    ''' </summary>
    Public Tname As String 'NewsInfo
    Dim code As New BF_Code

    Declare Function SendMessage Lib "user32" Alias "SendMessageA" _
    (ByVal hwnd As Integer, _
    ByVal wMsg As Integer, _
    ByVal wParam As Integer, _
    ByVal lParam As Integer) As Integer
    Private Declare Sub ReleaseCapture Lib "User32" ()
    ''' <summary>
    ''' Sending WM_NCLBUTTONDOWN with HTCAPTION after ReleaseCapture makes Windows treat a
    ''' client-area press as a title-bar press, so the borderless form can be dragged.
    ''' </summary>
    Const WM_NCLBUTTONDOWN As Int32 = &HA1
    Const HTCAPTION As Int32 = 2

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

    End Sub

    Private Sub frmInfoDetail_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Without an ID there is nothing to query, so the form closes before InitializeData runs.
        If ID Is Nothing OrElse ID.Length = 0 Then
            Me.Close()
            Exit Sub
        End If
        InitializeData()
    End Sub

    'ID
    'Tname.value
    Function InitializeData()
        '/// 初始化
        Me.Cursor = Cursors.WaitCursor

        ' Refreshes the login title first so it matches the current user before content appears.
        UpdateTitle()
        '赋值
        Dim html As String = ""
        Dim ds As New DataSet
        ' Both branches fill the same labels from differently named columns. Table 0 holds the
        ' main record and table 1 the replies.
        If Tname = "NewsInfo" Then
            ds = proc.Get_YunInformation(ID)
            ' An empty DataSet ends loading early, and the cursor is restored first so it does not
            ' stay as a wait cursor.
            If ds.Tables.Count = 0 Then
                Me.Cursor = Cursors.Default
                Exit Function
            End If
            If ds.Tables(0).Rows.Count > 0 Then
                With ds.Tables(0).Rows(0)
                    yuninfono = .Item("infono")
                    L_InfoTitle.Text = .Item("InfoTitle")
                    html = .Item("infocontent")
                    l_inpttime.Text = .Item("inpttime")
                    l_isdot.Text = .Item("isdot") + .Item("jsdot")
                    l_colnum.Text = .Item("commentnum")
                End With
            End If
        Else '按论坛来处理
            ds = proc.Get_YunInfoBBS(ID)
            If ds.Tables.Count = 0 Then
                Me.Cursor = Cursors.Default
                Exit Function
            End If
            If ds.Tables(0).Rows.Count > 0 Then
                With ds.Tables(0).Rows(0)
                    yuninfono = ""
                    L_InfoTitle.Text = .Item("MSGTitle")
                    html = .Item("MSGcontent")
                    l_inpttime.Text = .Item("inpttime")
                    l_isdot.Text = .Item("isdot") + .Item("jsdot")
                    l_colnum.Text = .Item("revertcount")
                End With
            End If
        End If

        ' When replies exist, a closing div tag and the markup from bindReply are appended after
        ' the main content.
        If ds.Tables(1).Rows.Count > 0 Then
            html &= "</div>" & vbCrLf & bindReply(ds.Tables(1))
        End If

        ' The HTML is written to info.html in the startup folder and the browser control navigates
        ' to that file. With empty content nothing is written, so the control keeps whatever page
        ' it last showed.
        If Not html = "" Then
            html = PublicClass.TextTransUrl(html)
            code.SaveNewsInfo(Application.StartupPath & "\info.html", html)
            '显示网页
            Try
                web_YunInfo.Navigate(Application.StartupPath & "\info.html")
            Catch ex As Exception
                ' Navigation errors are reported with the text from Err rather than from the
                ' caught exception.
                MsgBox(Err.Description)
            End Try
        End If
        Me.Cursor = Cursors.Default

    End Function

    ''' <summary>
    ''' Wraps one e_info block per row inside a reply container with a header. Two rows give two
    ''' blocks, and zero rows leave only the header and the closing tag.
    ''' </summary>
    Function bindReply(ByVal dt As DataTable) As String
        Dim html As String = "<div class=""reply""><div class=""title""><span>回复内容</span></div>"
        Dim i As Integer
        Dim row As DataRow
        For i = 0 To dt.Rows.Count - 1
            row = dt.Rows(i)
            html &= "<div class=""e_info"">"
            html &= "<div class=""e_top"">"
            ' Only the nickname is HTML-encoded; time and contents are inserted as the table
            ' returns them.
            html = html & "<div class=""user"">" & System.Net.WebUtility.HtmlEncode(Convert.ToString(row("nick"))) & "</div>"
            html = html & "<div class=""time"">" & row("inpttime") & "</div>"
            html &= "</div>"
            html = html & "<div class=""word"">" & row("contents") & "</div>"
            html &= "<div class=""line_d""></div>"
            html &= "</div>"
        Next
        html &= "</div>"
        bindReply = html
    End Function

    Function UpdateTitle()
        MyInfoTitle_7001.InitLoginTitle()
    End Function

    '删除网页图片
    Function ReplaceImg(ByVal str) As String
        ' Cuts the span from the first "&lt;" to the next "border=0&gt;" and replaces every copy
        ' of it with a space. For example, "a&lt;img border=0&gt;b" has tagStart 2 and tagEnd 10,
        ' so the span is 10-2+12=20 characters and the result is "a b". The loop exits when no end
        ' marker follows.
        While str.indexof("&lt;") >= 0
            Dim tagStart As Integer = InStr(1, str, "&lt;")
            Dim tagEnd As Integer = InStr(tagStart + 1, str, "border=0&gt;")
            If tagEnd = 0 Then '一次没找到、退出
                Exit While
            Else
                Dim str_del As String = Mid(str, tagStart, tagEnd - tagStart + Len("border=0&gt;"))
                str = Replace(str, str_del, " ")
            End If
        End While
        ' After the spans are removed, escaped quotes become real quotes and any remaining
        ' angle-bracket entities become spaces.
        str = Replace(str, "&quot;", """")
        str = Replace(str, "&gt;", " ")
        str = Replace(str, "&lt;", " ")
        ReplaceImg = str
    End Function

    Private Sub b_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_exit.Click
        Me.Close()
    End Sub

    Private Sub b_godalmeMex_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_godalmeMex.Click
        PublicClass.OpenUrl("http://shop.example")
    End Sub

    Private Sub b_addYun_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_addYun.Click
        ' An empty UserName means no login. Any login dialog result other than Yes aborts the
        ' action.
        If pi.UserName = "" Then
            MsgBox("登录后才可发布云信息！", MsgBoxStyle.OkOnly, "56云提示")
            Dim login As New frmLogin2
            If login.ShowDialog() <> DialogResult.Yes Then
                Exit Sub
            End If
            ' Refreshes the title so it shows the user who just logged in.
            UpdateTitle()
        End If
        Dim frm As New frmAddInfo
        frm.yunType = pi.InfoType
        frm.ShowDialog()
    End Sub

    Private Sub b_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_cancel.Click
        Me.Close()
    End Sub

    Private Sub Link1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) '查看更多
        ' Builds the community view address from ID and opens it with iexplore.exe.
        PublicClass.OpenUrl("iexplore.exe", "http://portal.example/office/community/communityview-" & ID & ".html")
    End Sub

    Private Sub Link2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        PublicClass.OpenUrl("iexplore.exe", "http://portal.example/office/community/communityview-" & ID & ".html")
    End Sub

    Private Sub frmInfoDetail_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown
        ReleaseCapture()
        SendMessage(Me.Handle.ToInt64, WM_NCLBUTTONDOWN, HTCAPTION, 0&)
    End Sub

    Private Sub b_reply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_reply.Click
        If pi.UserName = "" Then
            MsgBox("登录后才可回复云信息！", MsgBoxStyle.OkOnly, "56云提示")
            Dim login As New frmLogin2
            If login.ShowDialog() <> DialogResult.Yes Then
                Exit Sub
            End If
        End If
        ' The reply form gets the same ID and Tname so it targets this record. A Yes result
        ' reloads the data and rewrites info.html.
        Dim frm As New frmInfoBBSReply
        frm.ID = ID
        frm.Tname = Tname
        frm.L_InfoTitle.Text = "对" + L_InfoTitle.Text + " 评论"
        If frm.ShowDialog() = DialogResult.Yes Then '如果有更新则刷新
            InitializeData()
        End If
    End Sub
End Class
