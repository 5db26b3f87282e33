' Shows one record in an embedded web browser and lists related records in three side panels.
' InitializeData fetches the record through proc.Get_YunInfo and builds an HTML fragment from its
' fields and from the replies returned by bindReply. It writes that fragment to knowinfo.html in
' the startup folder and points the browser at the file. It then clears the three panels and
' refills them from the tables of Get_brariRixRelInfo, putting each record id into the label Name
' so the click handler can reopen it in frmViewInfo. The reply, publish and collect buttons need a
' non-empty PublicInfo.UserName and offer frmLogin2 first; collecting also uses yuninfono, which
' is only set once InitializeData finds a row.
Imports System.text.RegularExpressions.regex
Imports _lanteFen
Public Class frmAnswer
    Inherits FormCss

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' proc serves every query and update on this form: the record, its replies, the related-record
    ''' tables and the collect update.
    ''' </summary>
    Dim proc As New _tortaRel.DA_Proc
    ''' <summary>
    ''' Used only by collect, to look up the nickname that is stored with the collect entry.
    ''' </summary>
    Dim bf_user As New _56BusinessFacade.BF_User
    Dim PI As New PublicInfo
    Dim PC As New PublicClass
    Dim code As New _56BusinessFacade.BF_Code
    ''' <summary>
    ''' Holds the infono column of the loaded row; it stays empty until InitializeData finds a row
    ''' and is passed on to Update_YunInfoCollect.
    ''' </summary>
    Dim yuninfono As String = ""
    Private Sub frmAnswer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' An empty ID only hides the form; InitializeData still runs, and it closes the form if no
        ' row comes back.
        If ID Is Nothing OrElse ID.Length = 0 Then
            Me.Hide()
        End If
        InitializeData()
    End Sub
    ''' <summary>
    ''' Rebuilds the whole view and can run more than once, since a successful reply calls it again
    ''' so the new reply shows up.
    ''' </summary>
    Function InitializeData()
        UpdateTitle()
        l_station.Text = PublicInfo.YunArea + "站"
        Me.Cursor = Cursors.WaitCursor
        Dim tempstr As String
        Dim datatable As New DataTable
        datatable = proc.Get_YunInfo(ID)
        tempstr = ""
        ' Only the first returned row is used; with no rows the Else branch closes the form and
        ' nothing is written.
        If datatable.Rows.Count > 0 Then
            Dim dr As DataRow
            dr = datatable.Rows(0)
            Me.yuninfono = dr("infono")
            l_isdot.Text = dr("isdot") + dr("jsdot")
            l_colnum.Text = dr("collectnum")
            ' The question text and asker name go through HtmlText, but the time is inserted as
            ' is.
            tempstr = "<b>" + "云知道：" + "</b>" & HtmlText(dr("contents")) & "<br/><br/>"
            ' A name that is blank after trimming is replaced by a default label; IIf evaluates
            ' both branches before choosing.
            tempstr = tempstr + ("<b>" + "提问人：" + "</b>" & HtmlText(IIf(CStr(dr("name")).Trim() = "", "56云用户", dr("name"))) & "<br/><br/>")
            tempstr = tempstr + ("<b>" + "提问时间：" + "</b>" & dr("inpttime") & "<br/></div>")
            tempstr = tempstr + Me.bindReply()
            ' The old labels must be removed before InitTitle and BindRelYunInfo add new ones, or
            ' a reload would stack second copies with the same names on top of the first.
            ClearRelPanel(Me.p_relinfo)
            ClearRelPanel(Me.p_userinfo)
            ClearRelPanel(Me.p_recommandinfo)
            InitTitle()
            Dim ds As New DataSet
            ds = proc.Get_brariRixRelInfo(dr("type"), dr("Station"), "", dr("userno"))
            ' BindRelYunInfo reads Tables(0) to Tables(2), so it only runs when at least three
            ' tables came back; otherwise the panels keep just their titles.
            If ds.Tables.Count > 2 Then
                BindRelYunInfo(ds)
            End If
            dr = Nothing
        Else
            Me.Close()
            Exit Function
        End If
        If tempstr <> "" Then
            ' The whole fragment, escaped text included, passes through PublicClass.TextTransUrl
            ' before it is saved.
            tempstr = PublicClass.TextTransUrl(tempstr)
            ' The same file is overwritten on each load, and the browser then navigates to it so
            ' the page shows the new content.
            code.SaveYunNewsInfo(Application.StartupPath + "\knowinfo.html", tempstr)
            Try
                web_knowinfo.Navigate(Application.StartupPath + "\knowinfo.html")
            Catch ex As Exception
                ' A navigation failure is reported in a message box and the load carries on to
                ' restore the cursor.
                MsgBox(Err.Description)
            End Try
        End If
        Me.Cursor = Cursors.Default
    End Function

    Private Sub b_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_cancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' A user who is not logged in must get Yes from the login dialog to go on; a Yes from the
    ''' reply dialog reloads the page.
    ''' </summary>
    Private Sub b_reply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_reply.Click
        If PublicInfo.UserName = "" Then
            MsgBox("登录后才可回复云信息！", , "56云提示")
            Dim frm As New frmLogin2()
            If frm.ShowDialog() <> Windows.Forms.DialogResult.Yes Then
                Return
            End If
        End If
        Dim frmReply As New frmReplyInfo
        frmReply.ID = ID
        If frmReply.ShowDialog() = System.Windows.Forms.DialogResult.Yes Then
            InitializeData()
        End If
    End Sub
    ''' <summary>
    ''' Builds a reply div with a title span, then one e_info block per reply row: an e_top with
    ''' user and time, a word div with the text, and a line_d separator. With no rows, only the
    ''' wrapper and title are returned; two rows give two e_info blocks.
    ''' </summary>
    Function bindReply() As String
        Dim datatable As New DataTable
        datatable = proc.Get_YunRecInfo(Me.ID)
        Dim i As Integer
        Dim dr As DataRow
        Dim str As String = "<div class=" + Chr(34) + "reply" + Chr(34) & ">" & "<div class=" + Chr(34) + "title" + Chr(34) & ">" & "<span>" & "回复内容" & "</span></div>"
        For i = 0 To datatable.Rows.Count - 1
            dr = datatable.Rows(i)
            str = str + "<div class=" + Chr(34) + "e_info" + Chr(34) & ">"
            str = str + "<div class=" + Chr(34) + "e_top" + Chr(34) & ">"
            str = str + ("<div class=" + Chr(34) + "user" + Chr(34) & ">" & HtmlText(dr("replyman")) & "</div>")
            str = str + ("<div class=" + Chr(34) + "time" + Chr(34) & ">" & dr("inpttime") & "</div>")
            str = str + "</div>"
            str = str + ("<div class=" + Chr(34) + "word" + Chr(34) & ">" & HtmlText(dr("contents")) & "</div>")
            str = str + "<div class=" + Chr(34) + "line_d" + Chr(34) & "></div>"
            str = str + "</div>"
            dr = Nothing
        Next
        str = str + "</div>"
        bindReply = str
    End Function

    ''' <summary>
    ''' Convert.ToString turns Nothing and DBNull into an empty string. The ampersand is replaced
    ''' first so later entities are not escaped twice, e.g. a&lt;b&amp;"c" becomes
    ''' a&amp;lt;b&amp;amp;&amp;quot;c&amp;quot;.
    ''' </summary>
    Private Shared Function HtmlText(ByVal value As Object) As String
        Dim s As String = Convert.ToString(value)
        s = s.Replace("&", "&amp;").Replace("<", "&lt;").Replace(">", "&gt;")
        Return s.Replace(Chr(34), "&quot;").Replace("'", "&#39;")
    End Function

    Private Sub b_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_exit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Opens a fixed external address through PublicClass.OpenUrl.
    ''' </summary>
    Private Sub b_godalmeMex_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_godalmeMex.Click
        PublicClass.OpenUrl("http://www.shop.example")
    End Sub
    Function UpdateTitle()

    End Function

    ''' <summary>
    ''' After a successful login it goes on to frmAddInfo with PublicInfo.InfoType; this form is not
    ''' reloaded afterwards.
    ''' </summary>
    Private Sub b_addYun_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_addYun.Click
        If PublicInfo.UserName = "" Then
            MsgBox("登录后才可发布云信息！", , "56云提示")
            Dim frm As New frmLogin2()
            If frm.ShowDialog() <> Windows.Forms.DialogResult.Yes Then
                Return
            Else
                UpdateTitle()
            End If
        End If
        Dim addForm As New frmAddInfo()
        addForm.yunType = PublicInfo.InfoType
        addForm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Update_YunInfoCollect returns -1 on failure and 1 if the user already collected the record;
    ''' any other value counts as success and increments PublicInfo.myCollect.
    ''' </summary>
    Private Sub b_collect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_collect.Click
        If PublicInfo.UserName = "" Then
            MsgBox("登录后才可收藏此云信息！", , "56云提示")
            Dim frm As New frmLogin2()
            If frm.ShowDialog() <> Windows.Forms.DialogResult.Yes Then
                Return
            Else
                UpdateTitle()
            End If
        End If
        Dim nickname As String
        Dim r As Integer
        nickname = bf_user.GetMemberName(PublicInfo.Name, PublicInfo.UserName)
        r = proc.Update_YunInfoCollect(ID, PublicInfo.UserNo, nickname, PublicInfo.UserName, Me.yuninfono)
        If r = -1 Then
            MsgBox("收藏此云信息失败！请重新尝试", , "56云提示")
        ElseIf r = 1 Then
            MsgBox("你已收藏此云信息！您可在我收藏的云信息中查看", , "56云提示")
        Else
            PublicInfo.myCollect += 1
            MsgBox("收藏成功！您可在我收藏的云信息中查看", , "56云提示")
        End If
    End Sub

    ''' <summary>
    ''' Adds a 267x30 heading label at (1,1) to each panel, under which the Paint handlers draw a
    ''' line at y 31. The names start with the same prefixes ClearRelPanel checks, so headings are
    ''' removed on reload too; they get no click handler.
    ''' </summary>
    Function InitTitle()
        Dim l_relinfo_t As New Label
        l_relinfo_t.Name = "l_relinfo_t"
        l_relinfo_t.Location = New System.Drawing.Point(1, 1)
        l_relinfo_t.Size = New System.Drawing.Size(267, 30)
        l_relinfo_t.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        l_relinfo_t.ForeColor = System.Drawing.Color.FromArgb(206, 42, 15)
        l_relinfo_t.BackColor = System.Drawing.Color.FromArgb(246, 246, 246)
        l_relinfo_t.Text = " 与该信息相关的云信息"
        Me.p_relinfo.Controls.Add(l_relinfo_t)
        Dim l_userinfo_t As New Label
        l_userinfo_t.Name = "l_userinfo_t"
        l_userinfo_t.Location = New System.Drawing.Point(1, 1)
        l_userinfo_t.Size = New System.Drawing.Size(267, 30)
        l_userinfo_t.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        l_userinfo_t.ForeColor = System.Drawing.Color.FromArgb(206, 42, 15)
        l_userinfo_t.BackColor = System.Drawing.Color.FromArgb(246, 246, 246)
        l_userinfo_t.Text = " 该会员发布的云信息"
        Me.p_userinfo.Controls.Add(l_userinfo_t)
        Dim l_recommandinfo_t As New Label
        l_recommandinfo_t.Name = "l_recommandinfo_t"
        l_recommandinfo_t.Location = New System.Drawing.Point(1, 1)
        l_recommandinfo_t.Size = New System.Drawing.Size(267, 30)
        l_recommandinfo_t.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        l_recommandinfo_t.ForeColor = System.Drawing.Color.FromArgb(206, 42, 15)
        l_recommandinfo_t.BackColor = System.Drawing.Color.FromArgb(246, 246, 246)
        l_recommandinfo_t.Text = " 56云平台推荐的云信息"
        Me.p_recommandinfo.Controls.Add(l_recommandinfo_t)
    End Function

    ''' <summary>
    ''' Walks the controls backward so RemoveAt does not shift indexes still to be visited; each
    ''' removed label is disposed. Controls whose names match none of the prefixes stay in place.
    ''' </summary>
    Private Sub ClearRelPanel(ByVal p As Control)
        For n As Integer = p.Controls.Count - 1 To 0 Step -1
            Dim c As Control = p.Controls(n)
            If c.Name.StartsWith("l_relinfo") OrElse c.Name.StartsWith("l_userinfo") OrElse c.Name.StartsWith("l_recommandinfo") OrElse c.Name.StartsWith("l_noinfo") Then
                p.Controls.RemoveAt(n)
                c.Dispose()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Tables(0), (1) and (2) fill the related, same-member and recommended panels. Each row
    ''' becomes a label at y = 42 + index * 24, so the third row (index 2) sits at 90. Its text is
    ''' the first 18 characters of the trimmed contenthead. An empty table gets one red l_noinfo
    ''' label with no handlers.
    ''' </summary>
    Function BindRelYunInfo(ByVal ds As DataSet)
        Dim i, j, k As Int16
        Dim dr As DataRow
        Dim l_relinfo As Label
        Dim l_userinfo As Label
        Dim l_recommandinfo As Label
        Dim l_noinfo As Label
        If ds.Tables(0).Rows.Count > 0 Then
            For i = 0 To ds.Tables(0).Rows.Count - 1
                dr = ds.Tables(0).Rows(i)
                l_relinfo = New Label
                ' The click handler splits the name on underscores and takes the element at index
                ' 2, so l_relinfo_57 yields 57; only the part of an id before any underscore of
                ' its own is kept.
                l_relinfo.Name = "l_relinfo_" & dr("id")
                l_relinfo.Location = New System.Drawing.Point(8, 42 + i * 24)
                l_relinfo.Size = New System.Drawing.Size(250, 21)
                l_relinfo.Text = Strings.Left(CStr(dr("contenthead")).Trim(), 18)
                l_relinfo.Cursor = Cursors.Hand
                l_relinfo.ForeColor = System.Drawing.Color.FromArgb(102, 102, 102)
                BindRelInfoHandler(l_relinfo)
                Me.p_relinfo.Controls.Add(l_relinfo)
                dr = Nothing
            Next
        Else
            l_noinfo = New Label
            l_noinfo.Name = "l_noinfo_1"
            l_noinfo.Location = New System.Drawing.Point(8, 42)
            l_noinfo.Size = New System.Drawing.Size(250, 21)
            l_noinfo.Text = "暂无与该信息类似的其他云信息"
            l_noinfo.ForeColor = Color.Red
            Me.p_relinfo.Controls.Add(l_noinfo)
        End If
        If ds.Tables(1).Rows.Count > 0 Then
            For j = 0 To ds.Tables(1).Rows.Count - 1
                dr = ds.Tables(1).Rows(j)
                l_userinfo = New Label
                l_userinfo.Name = "l_userinfo_" & dr("id")
                l_userinfo.Location = New System.Drawing.Point(8, 42 + j * 24)
                l_userinfo.Size = New System.Drawing.Size(250, 21)
                l_userinfo.Text = Strings.Left(CStr(dr("contenthead")).Trim(), 18)
                l_userinfo.Cursor = Cursors.Hand
                l_userinfo.ForeColor = System.Drawing.Color.FromArgb(102, 102, 102)
                BindRelInfoHandler(l_userinfo)
                Me.p_userinfo.Controls.Add(l_userinfo)
                dr = Nothing
            Next
        Else
            l_noinfo = New Label
            l_noinfo.Name = "l_noinfo_2"
            l_noinfo.Location = New System.Drawing.Point(8, 42)
            l_noinfo.Size = New System.Drawing.Size(250, 21)
            l_noinfo.Text = "该会员暂无发布其他云信息"
            l_noinfo.ForeColor = Color.Red
            Me.p_userinfo.Controls.Add(l_noinfo)
        End If
        If ds.Tables(2).Rows.Count > 0 Then
            For k = 0 To ds.Tables(2).Rows.Count - 1
                dr = ds.Tables(2).Rows(k)
                l_recommandinfo = New Label
                l_recommandinfo.Name = "l_recommandinfo_" & dr("id")
                l_recommandinfo.Location = New System.Drawing.Point(8, 42 + k * 24)
                l_recommandinfo.Size = New System.Drawing.Size(250, 21)
                l_recommandinfo.Text = Strings.Left(CStr(dr("contenthead")).Trim(), 18)
                l_recommandinfo.Cursor = Cursors.Hand
                l_recommandinfo.ForeColor = System.Drawing.Color.FromArgb(102, 102, 102)
                BindRelInfoHandler(l_recommandinfo)
                Me.p_recommandinfo.Controls.Add(l_recommandinfo)
                dr = Nothing
            Next
        Else
            l_noinfo = New Label
            l_noinfo.Name = "l_noinfo_3"
            l_noinfo.Location = New System.Drawing.Point(8, 42)
            l_noinfo.Size = New System.Drawing.Size(250, 21)
            l_noinfo.Text = "暂无56云平台推荐的云信息"
            l_noinfo.ForeColor = Color.Red
            Me.p_recommandinfo.Controls.Add(l_noinfo)
        End If
    End Function

    ''' <summary>
    ''' Width-1 and Height-1 keep the border inside the panel, since DrawRectangle covers one pixel
    ''' more than its size. The line at y 31 sits just under the 30-pixel heading.
    ''' </summary>
    Private Sub p_relinfo_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles p_relinfo.Paint
        Dim graphics As Graphics = e.Graphics
        Using pen As New Pen(Color.FromArgb(194, 213, 217))
        Dim rectangle As New Rectangle(0, 0, p_relinfo.Width - 1, p_relinfo.Height - 1)
        graphics.DrawRectangle(pen, rectangle)
        e.Graphics.DrawLine(pen, 1, 31, 267, 31)
        End Using
    End Sub
    Private Sub p_userinfo_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles p_userinfo.Paint
        Dim graphics As Graphics = e.Graphics
        Using pen As New Pen(Color.FromArgb(194, 213, 217))
        Dim rectangle As New Rectangle(0, 0, p_userinfo.Width - 1, p_userinfo.Height - 1)
        graphics.DrawRectangle(pen, rectangle)
        e.Graphics.DrawLine(pen, 1, 31, 267, 31)
        End Using

    End Sub
    Private Sub p_recommandinfo_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles p_recommandinfo.Paint
        Dim graphics As Graphics = e.Graphics
        Using pen As New Pen(Color.FromArgb(194, 213, 217))
        Dim rectangle As New Rectangle(0, 0, p_recommandinfo.Width - 1, p_recommandinfo.Height - 1)
        graphics.DrawRectangle(pen, rectangle)
        e.Graphics.DrawLine(pen, 1, 31, 267, 31)
        End Using
    End Sub

    ''' <summary>
    ''' Attaches the hover and click handlers to a related-record label.
    ''' </summary>
    Function BindRelInfoHandler(ByRef ctrl As Control)
        AddHandler ctrl.MouseLeave, AddressOf l_relinfo_MouseLeave
        AddHandler ctrl.MouseEnter, AddressOf l_relinfo_MouseEnter
        AddHandler ctrl.Click, AddressOf l_relinfo_Click
    End Function

    ''' <summary>
    ''' Hovering shows the label in red, underlined 12-point text; MouseLeave restores the grey
    ''' 102,102,102 color the labels are created with. Each call creates a new Font.
    ''' </summary>
    Private Sub l_relinfo_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        CType(sender, Label).ForeColor = Color.FromArgb(189, 10, 1)
        CType(sender, Label).Font = New Font("宋体", 12, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point)
    End Sub
    Private Sub l_relinfo_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        CType(sender, Label).ForeColor = Color.FromArgb(102, 102, 102)
        CType(sender, Label).Font = New Font("宋体", 12, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
    End Sub
    ''' <summary>
    ''' Recovers the record id from the label Name and opens frmViewInfo modelessly, so several can
    ''' be open at once.
    ''' </summary>
    Private Sub l_relinfo_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim strID As String = CType(sender, Label).Name
        Dim id As String = strID.Split("_")(2)
        Dim viewInfo As New frmViewInfo()
        viewInfo.ID = id
        viewInfo.Show()
    End Sub
    ''' <summary>
    ''' Called with ReleaseCapture by the MouseDown handler so that dragging the form body moves the
    ''' window.
    ''' </summary>
    <System.Runtime.InteropServices.DllImport("user32", EntryPoint:="SendMessageA", CharSet:=System.Runtime.InteropServices.CharSet.Ansi, SetLastError:=True, ExactSpelling:=True)> _
Public Shared Function SendMessage(ByVal hwnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
    End Function
    <System.Runtime.InteropServices.DllImport("User32", CharSet:=System.Runtime.InteropServices.CharSet.Ansi, SetLastError:=True, ExactSpelling:=True)> _
Private Shared Sub ReleaseCapture()
    End Sub
    Const WM_NCLBUTTONDOWN As Int32 = &HA1
    Const HTCAPTION As Int32 = 2

    ''' <summary>
    ''' Releasing the mouse capture and then sending WM_NCLBUTTONDOWN with HTCAPTION makes Windows
    ''' treat the press as one on the title bar, which starts a normal window move.
    ''' </summary>
    Private Sub frmAnswer_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown
        ReleaseCapture()
        SendMessage(Me.Handle.ToInt64, WM_NCLBUTTONDOWN, HTCAPTION, 0)
    End Sub
    ''' <summary>
    ''' Minimizes the window; a form without a standard title bar needs its own button for this.
    ''' </summary>
    Private Sub b_min_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_min.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub
End Class
