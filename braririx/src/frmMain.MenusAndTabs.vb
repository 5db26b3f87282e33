' Handles the main window's menus, left-side category buttons, member-center buttons, grid
' double-clicks and the top promotion grid, and shapes DataTables before they are bound. Most
' category handlers first write the shared PublicInfo.InfoType, then call ActiveImage, sometimes
' BindKeyWord, then a search routine, so everything after the write sees the new category.
' Login-gated actions check for an empty PublicInfo.UserName, open frmLogin2, and on
' DialogResult.Yes call showtitle and, when a company number is set and the second tab is
' selected, BindTrackPower. Closing is intercepted so the window is hidden or the application
' exits, depending on a stored exit choice or the frmExit dialog.
Imports _lanteFen
Imports _tortaRel
Imports _56BusinessFacade
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Base
Partial Public Class frmMain
    Inherits _lanteFen.FormCss
#Region "窗体控件"
#End Region

#Region "显示高级搜索着信息"
    ''' <summary>
    ''' Fetches promoted entries for advType, the current InfoType, the selected keyword and the
    ''' attention area, then packs them two per grid row (left and right halves). With 5 entries:
    ''' i=0 starts row A, i=1 completes and adds it, i=2 and i=3 form row B, and i=4 starts row C;
    ''' i=4 is the last index, so C's right half gets placeholders and is added. The result is 3
    ''' rows.
    ''' </summary>
    Function SearchAdvInfo(ByVal advType As Integer)
        Try
            Dim keyWord = GetSelKeyword()
            Dim dt As DataTable = proc.Get_YunAdvInfo(advType, PublicInfo.InfoType, keyWord, PublicInfo.MyAttentArea)
            Dim row As DataRow
            Dim i As Integer
            If dt.Rows.Count > 0 Then
                ' Pads each entry's text column with leading spaces before it is copied into the
                ' paired table.
                TransAdvDt(dt)
                ' Columns added by name only are String columns, so the placeholder 0 written to
                ' ID2 is stored as text.
                Dim advdt As New DataTable
                advdt.Columns.Add("ID")
                advdt.Columns.Add("信息内容")
                advdt.Columns.Add("isTop")
                advdt.Columns.Add("indextitle")
                advdt.Columns.Add("ID2")
                advdt.Columns.Add("信息内容2")
                advdt.Columns.Add("isTop2")
                advdt.Columns.Add("indextitle2")

                For i = 0 To dt.Rows.Count - 1
                    Dim selrow As DataRow = dt.Rows(i)
                    ' Stops after six entries, so the grid shows at most three paired rows.
                    If i = 6 Then    ''''''''''''''''''''''''''''''控制广告词的数目
                        Exit For
                    End If
                    ' An even index creates a new row holding the left half. An odd index fills
                    ' the right half of the row created on the previous pass and adds it, so row
                    ' must carry over between iterations.
                    If i Mod 2 = 0 Then
                        row = advdt.NewRow
                        row("ID") = selrow("ID")
                        row("信息内容") = selrow("信息内容")
                        row("isTop") = selrow("isTop")
                        row("indextitle") = selrow("indextitle")
                        ' With an odd count, the last entry has no partner. ID2 = 0 marks the
                        ' empty right half, which AdvView_DoubleClick then ignores.
                        If i = dt.Rows.Count - 1 Then
                            row("ID2") = 0
                            row("信息内容2") = ""
                            row("isTop2") = 0
                            row("indextitle2") = ""
                            advdt.Rows.Add(row)
                        End If
                    Else
                        row("ID2") = selrow("ID")
                        row("信息内容2") = selrow("信息内容")
                        row("isTop2") = selrow("isTop")
                        row("indextitle2") = selrow("indextitle")
                        advdt.Rows.Add(row)
                    End If
                    selrow = Nothing
                Next
                AdvGrid.DataSource = advdt
                ' Clears the default selection so that no promotion appears highlighted after
                ' rebinding.
                AdvView.ClearSelection()
            Else
                ' An empty result unbinds the grid, so stale promotions from an earlier category
                ' do not remain.
                AdvGrid.DataSource = Nothing
            End If
        Catch ex As Exception
            ' Errors are shown in a message box and not rethrown. The grid keeps whatever it was
            ' bound to before.
            MsgBox(Err.Description)
        End Try
    End Function
#End Region

#Region "处理DataTable的数据"
    ''' <summary>
    ''' Walks the rows from last to first, builds reply text for InfoType 7, drops rows marked
    ''' deleted or expired, and rewrites the title in column index 2 of each kept row through
    ''' StrOp.TransTitle.
    ''' </summary>
    Function TransDtRemove(ByVal dt As DataTable)
        Try
            ' Counting backward keeps RemoveAt safe. With rows 0..2, removing row 1 shifts only
            ' row 2, which has already been visited.
            Dim index As Int32 = dt.Rows.Count - 1
            Do While index >= 0
                Dim row As DataRow = dt.Rows(index)
                If _lanteFen.PublicInfo.InfoType = 7 Then   '专题资讯
                    ' A replynum of 3 gives "3 回复". A value of zero or less gives the no-replies
                    ' text.
                    If row("replynum") > 0 Then
                        row("回复") = row("replynum") & " 回复"
                    Else
                        row("回复") = "暂无回复"
                    End If
                End If

                ' isdel = 1 or isstate = 2 removes the row. Only rows that stay have their title
                ' at column index 2 transformed.
                If row("isdel") = 1 OrElse row("isstate") = 2 Then '人工删掉的和过期的要从datagrid中移除，
                    dt.Rows.RemoveAt(index)
                Else
                    '处理标题
                    row.Item(2) = _lanteFen.StrOp.TransTitle(row.Item(2))
                End If
                row = Nothing
                index = index - 1
            Loop
            ' Commits the removals and edits, so the rows that remain report an Unchanged RowState
            ' to later code.
            dt.AcceptChanges()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try

    End Function

    '转换广告数据
    Function TransAdvDt(ByVal dt As DataTable)
        ' Trims leading whitespace before adding exactly three spaces, so running this twice on
        ' the same table does not pile up spaces. There is no Try here; a cast failure reaches the
        ' caller's handler in SearchAdvInfo.
        For Each row As DataRow In dt.Rows
            row("信息内容") = "   " + CType(row("信息内容"), String).TrimStart
        Next
    End Function

    '去空格并转换
    Function TransYunMemberDt(ByVal dt As DataTable)
        ' Gives mainop one leading space, maps memberfrom 0 to the first source label and every
        ' other value to the second, and deletes "不限" from the region text, so a region of only
        ' "不限" becomes empty.
        Try
            For Each row As DataRow In dt.Rows
                row("mainop") = " " + CType(row("mainop"), String).TrimStart
                If row("memberfrom") = 0 Then
                    row("会员来源") = "56云平台"
                Else
                    row("会员来源") = "56135平台"
                End If
                row("所在地区") = CType(row("所在地区"), String).Replace("不限", "")
            Next
        Catch ex As Exception
            ' A failure stops the loop partway through; rows already processed keep their changes.
            MsgBox(Err.Description)
        End Try
    End Function
#End Region

    '设置选中tab页 驳回内容
    Function SearchTabContent()
        ' Switches to the first tab, unbinds the grid and makes GridView1 the main view again,
        ' because Grid may have been showing a different view.
        Me.tab_main.SelectedTabPageIndex = 0 '设置为第一分页
        Me.Grid.DataSource = Nothing
        Grid.MainView = GridView1
    End Function

    ''' <summary>
    ''' Copies the category and two counts into the title control, together with the current YunArea
    ''' as its station, then calls Refresh so the new values are repainted at once.
    ''' </summary>
    Function DisplayDgTitle(ByVal infotype As String, ByVal num1 As String, ByVal num2 As String)
        p_displaydgtitle.infotype = infotype
        p_displaydgtitle.curstation = PublicInfo.YunArea
        p_displaydgtitle.todaynum = num1
        p_displaydgtitle.totalnum = num2
        p_displaydgtitle.Refresh()
    End Function

    ''' <summary>
    ''' Draws a one-pixel light-gray border. Width - 1 and Height - 1 are needed because
    ''' DrawRectangle puts the right and bottom edges at x + width and y + height, which would
    ''' otherwise fall just outside the panel.
    ''' </summary>
    Private Sub p_dgtitle_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles p_dgtitle.Paint
        Dim g As Graphics = e.Graphics
        Dim p As New Pen(Color.FromArgb(230, 230, 230))
        Dim PR As New Rectangle(0, 0, p_dgtitle.Width - 1, p_dgtitle.Height - 1)
        g.DrawRectangle(p, PR)
        p.Dispose()
    End Sub
    Private Sub menu_v1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menu_v1.Click
        ' Each of menu_v1 to menu_v7 writes its own InfoType (1 to 7) before ActiveImage and
        ' Search run. Unlike the left-side buttons, these do not call BindKeyWord.
        _lanteFen.PublicInfo.InfoType = 1
        ActiveImage()
        Search()
    End Sub

    Private Sub menu_v2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menu_v2.Click
        _lanteFen.PublicInfo.InfoType = 2
        ActiveImage()
        Search()
    End Sub

    Private Sub menu_v3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menu_v3.Click
        _lanteFen.PublicInfo.InfoType = 3
        ActiveImage()
        Search()
    End Sub

    Private Sub menu_v4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menu_v4.Click
        _lanteFen.PublicInfo.InfoType = 4
        ActiveImage()
        Search()
    End Sub

    Private Sub menu_v5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menu_v5.Click
        _lanteFen.PublicInfo.InfoType = 5
        ActiveImage()
        Search()
    End Sub

    Private Sub menu_v6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menu_v6.Click
        _lanteFen.PublicInfo.InfoType = 6
        ActiveImage()
        Search()
    End Sub

    Private Sub menu_v7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menu_v7.Click
        _lanteFen.PublicInfo.InfoType = 7
        ActiveImage()
        Search()
    End Sub

    Private Sub m_republic_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles m_republic.Click
        ' Login gating and the form refresh happen inside AddYunInfo.
        AddYunInfo()
    End Sub

    Private Sub menu_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menu_exit.Click, m_quit.Click
        ' Disposing the tray icon first removes it from the notification area; otherwise it can
        ' stay visible after the form goes away.
        NotifyIcon1.Dispose()
        Me.Dispose()
    End Sub

    Private Sub m_down56_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_down56.Click
        ' An empty SpreadMan picks the default installer file name. A value such as "abc" appends
        ' "_abc" before ".exe". The result is appended to the configured download base URL.
        Dim url As String = My.Settings.ClientDownloadUrl + CType(IIf(PublicInfo.SpreadMan = "", "/56云平台安装包.exe", "/56云平台安装包_" + PublicInfo.SpreadMan + ".exe"), String)
        If url.Trim.Length > 0 Then
            PublicClass.OpenUrl(url)
        End If
    End Sub

    Private Sub m_downEnc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_downEnc.Click
        PublicClass.OpenUrl("http://www.logistics.example/product/productenc.aspx")
    End Sub

    Private Sub m_logoff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_logoff.Click
        '注销程序
        System.Diagnostics.Process.Start(System.Reflection.Assembly.GetEntryAssembly().Location())
        ' A new instance of the entry executable has just been started, so exiting this one logs
        ' the user off by bringing up a fresh session.
        Application.Exit()
    End Sub

    Private Sub m_56web_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_56web.Click
        Dim cllink As New BF_UrlLink
        Dim url As String
        ' Link 2 comes from BF_UrlLink and is opened only when it is not blank.
        url = cllink.getUrl(2)
        If url.Trim.Length > 0 Then
            PublicClass.OpenUrl(url)
        End If
    End Sub
    Private Sub m_feedback_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_feedback.Click, m_feedback1.Click
        Dim frm As New frmFeedBack
        frm.ShowDialog()
    End Sub

    Private Sub m_about_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_about.Click
        PublicClass.OpenUrl("http://www.logistics.example/product/productyun.aspx?id=1")
    End Sub

    Private Sub m_editpwd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_editpwd.Click
        ' When no one is logged in, a successful login continues straight into the password
        ' dialog, and a cancelled login ends the handler.
        If PublicInfo.UserName = "" Then

            MsgBox("还未登录无法修改，请登录后再修改密码！", , "56云提示")
            Dim frm1 As New frmLogin2

            If frm1.ShowDialog = DialogResult.Yes Then
                showtitle()
            Else
                Exit Sub
            End If
            If (PublicInfo.CompanyNo <> "") And Me.tab_main.SelectedTabPageIndex = 1 Then
                BindTrackPower()
            End If

        End If
        Dim frm As New frmSetPwd
        frm.ShowDialog()
    End Sub

    Private Sub m_system_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles m_system.Click
        Dim frm As New frmSysSet
        frm.ShowDialog()
    End Sub

    Private Sub menu_vinfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menu_vinfo.Click
        ' Unlike the edit-password path, this shows only a message and offers no login dialog.
        If PublicInfo.UserName = "" Then
            MsgBox("注册用户才可查看自己发布的信息！", , "56云提示")
            Exit Sub
        End If
        Dim frm As New frmViewMyInfo
        frm.ShowDialog()
    End Sub

    Private Sub m_reg_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles m_reg.Click
        Dim frm As New frmRegister
        frm.ShowDialog()
    End Sub

    Private Sub m_login_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles m_login.Click
        ' Already logged in: nothing is opened.
        If PublicInfo.UserName <> "" Then
            MsgBox("您已登录，不需要再次登录", , "56云提示")
            Exit Sub
        End If
        Dim frm As New frmLogin2
        If frm.ShowDialog = DialogResult.Yes Then
            showtitle()
            If (PublicInfo.CompanyNo <> "") And Me.tab_main.SelectedTabPageIndex = 1 Then
                BindTrackPower()
            End If
        End If
    End Sub

    Private Sub m_search_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_search.Click
        displaySearch()
    End Sub

    Private Sub m_version_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_version.Click
        Dim frm As New frmVersion
        frm.ShowDialog()
    End Sub

    Private Sub menu_pwd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menu_pwd.Click
        If PublicInfo.UserName = "" Then
            MsgBox("还未登录无法修改，请登录后再修改密码！", , "56云提示")
        Else
            Dim frm As New frmSetPwd
            frm.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Shared by the menu item and the guide button. Keywords are rebound only when the station
    ''' dialog returns Yes.
    ''' </summary>
    Private Sub menu_sta_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menu_sta.Click, b_editGuide.Click
        Dim frm As New frmSelectStation
        If frm.ShowDialog = DialogResult.Yes Then
            BindKeyWord()
        End If
    End Sub

    Private Sub menu_col_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menu_col.Click
        EnterMyCenter()

    End Sub

    Private Sub menu_acc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menu_acc.Click
        If PublicInfo.UserName = "" Then
            ' Blocks the account dialog until a user is logged in.
            MsgBox("还未登录无法修改，请登录后再修改密码！", , "56云提示")
        Else
            Dim frm As New frmAccount
            frm.ShowDialog()
        End If
    End Sub

    Private Sub b_aboutYun_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_aboutYun.Click
        PublicClass.OpenUrl("http://www.logistics.example/product/productyun.aspx?id=1")
    End Sub

    ''' <summary>
    ''' Skipped while the form is minimized, when client sizes shrink to nothing. Otherwise the
    ''' member-management control is stretched to fill the third tab page.
    ''' </summary>
    Private Sub frmMain_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.WindowState = FormWindowState.Minimized Then
            Return
        End If
        If mymanage IsNot Nothing Then
            mymanage.Size = New Size(Me.x_tabpage3.Width, Me.x_tabpage3.Height)
            mymanage.Location = New Point(0, 0)
        End If

        ' The scroll bar appears only when the menu is taller than its background panel. For a
        ' 800-pixel menu in a 500-pixel panel, LargeChange = 500 and Maximum = 800 - 500 + 500 =
        ' 800. User scrolling stops at Maximum - LargeChange + 1, so the reachable range covers
        ' roughly the 300 hidden pixels.
        If (p_leftMenu.Height > p_leftMenuBG.Height) Then
            v_bar.Visible = True
            v_bar.LargeChange = p_leftMenuBG.Height
            v_bar.SmallChange = 32
            v_bar.Maximum = p_leftMenu.Height - p_leftMenuBG.Height + v_bar.LargeChange
        Else
            v_bar.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Cancel is set first so the form never closes through the default path. ReadExitRem yields
    ''' "remember|action": "1|1" exits, "1|0" (or any second value other than "1") hides, and
    ''' anything that is not two parts starting with "1" shows the frmExit dialog.
    ''' </summary>
    Private Sub frmMain_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)
        e.Cancel = True
        Dim strValues() As String = bf_code.ReadExitRem().Split("|")
        If strValues.Length = 2 And strValues(0) = "1" Then
            If strValues(1) = "1" Then
                ' The form is disposed before Application.Exit tears down the message loop.
                Me.Dispose()
                Application.Exit()
            Else
                Me.Hide()
            End If
        Else
            Dim frm As New frmExit
            Select Case frm.ShowDialog()
                ' Yes hides the window and No exits. Any other result leaves the window open
                ' because Cancel stays True.
                Case DialogResult.Yes
                    Me.Hide()
                Case DialogResult.No
                    Me.Dispose()
                    Application.Exit()
            End Select
        End If
    End Sub

#Region "非拍卖左侧菜单操作"

    Private Sub b_recommand_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' InfoType -1 runs SearchAttent rather than Search.
        _lanteFen.PublicInfo.InfoType = -1
        '设置动态图片
        ActiveImage()
        BindKeyWord()
        SearchAttent()
    End Sub
    Private Sub b_findCargo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Each left-side button from b_findCargo to b_know writes InfoType 1 to 7 and calls
        ' BindKeyWord before Search, so keywords reflect the new category.
        _lanteFen.PublicInfo.InfoType = 1
        '设置动态图片
        ActiveImage()
        BindKeyWord()
        Search()
    End Sub
    Private Sub b_findBusi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        _lanteFen.PublicInfo.InfoType = 2
        '设置动态图片
        ActiveImage()
        BindKeyWord()
        Search()
    End Sub
    Private Sub b_secondtrade_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        _lanteFen.PublicInfo.InfoType = 3
        '设置动态图片
        ActiveImage()
        BindKeyWord()
        Search()
    End Sub
    Private Sub b_cooperate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        _lanteFen.PublicInfo.InfoType = 4
        '设置动态图片
        ActiveImage()
        BindKeyWord()
        Search()
    End Sub
    Private Sub b_recruit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        _lanteFen.PublicInfo.InfoType = 5
        '设置动态图片
        ActiveImage()
        BindKeyWord()
        Search()
    End Sub
    Private Sub b_other_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        _lanteFen.PublicInfo.InfoType = 6
        '设置动态图片
        ActiveImage()
        BindKeyWord()
        Search()
    End Sub
    Private Sub b_know_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        _lanteFen.PublicInfo.InfoType = 7
        '设置动态图片
        ActiveImage()
        BindKeyWord()
        Search()
    End Sub
    Private Sub b_deliver_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_deliver.Click
        ' Category 8 follows the same order of calls as the other left-side buttons.
        _lanteFen.PublicInfo.InfoType = 8
        '设置动态图片
        ActiveImage()
        BindKeyWord()
        Search()
    End Sub
    Private Sub b_info_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_info.Click
        ' InfoType 0 runs SearchInfo rather than Search.
        _lanteFen.PublicInfo.InfoType = 0
        '设置动态图片
        ActiveImage()
        BindKeyWord()
        SearchInfo()

    End Sub

    Private Sub b_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Highlights are cleared before the prompt and stay cleared if the user answers No.
        ClearActiveImage()
        If MsgBox("您是否真的要退出56云平台？", MsgBoxStyle.YesNo, "56云提示") = MsgBoxResult.Yes Then
            Me.Dispose()
            Application.Exit()
        End If
    End Sub
#End Region
#Region "会员中心"
    Private Sub b_ExMember_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles b_ExMember.Click
        ' Clears the other highlights, colors this button, and runs the member search with code 8;
        ' b_BusiMember uses code 9.
        ClearActiveImage()
        Me.b_ExMember.BackColor = menuActColor
        SearchYunMember(8)
    End Sub
    Private Sub b_BusiMember_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles b_BusiMember.Click
        ClearActiveImage()
        Me.b_BusiMember.BackColor = menuActColor
        SearchYunMember(9)
    End Sub
    Private Sub b_collection_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles b_collection.Click
        ClearActiveImage()
        b_collection.BackColor = menuActColor
        EnterMyCenter()

    End Sub
#End Region
#Region "进入会员中心"
    ''' <summary>
    ''' Uses the same login-then-continue flow as the edit-password handler: a cancelled login
    ''' returns without opening the member center.
    ''' </summary>
    Function EnterMyCenter()
        If PublicInfo.UserName = "" Then
            MsgBox("登录后才可发进入会员中心！", , "56云提示")
            Dim frm1 As New frmLogin2

            If frm1.ShowDialog = DialogResult.Yes Then
                showtitle()
            Else
                Exit Function
            End If

            If (PublicInfo.CompanyNo <> "") And Me.tab_main.SelectedTabPageIndex = 1 Then
                BindTrackPower()
            End If

        End If
        Dim frm As New frmMemberCenter
        frm.ShowDialog()
    End Function
#End Region

#Region "我要发布56云信息"
    ''' <summary>
    ''' Opens the keyword picker with InitType -1. On Yes, SearFlag is kept only if it is 1, 2, 9 or
    ''' 10; any other value, such as 5, becomes 1. The search dialog then starts with the chosen
    ''' keyword, empty secondary keyword boxes and SearchWay 1.
    ''' </summary>
    Private Sub b_addYun_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_addYun.Click
        Dim selKey As Integer
        Dim allkey As New frmMoreKeyWords
        allkey.InitType = -1
        If allkey.ShowDialog() = DialogResult.Yes Then
            If SearFlag <> 1 And SearFlag <> 2 And SearFlag <> 9 And SearFlag <> 10 Then '委托、
                selKey = 1
            Else
                selKey = SearFlag
            End If
            Dim FrmseaYun As New frmSearchYunInfo
            FrmseaYun.SearFlag = selKey
            FrmseaYun.t_key1.Text = allkey.searKey
            FrmseaYun.t_key2.Text = ""
            FrmseaYun.t_key_s.Text = ""
            FrmseaYun.SearchWay = 1
            FrmseaYun.ShowDialog()
        End If

    End Sub

#End Region
#Region "搜索按钮查询多个关键字"
    Private Sub b_searchYun_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_searchYun.Click
        ' Argument 0 is passed through unchanged to SearchMoreKey.
        SearchMoreKey(0)
    End Sub

#End Region
#Region "上端推广信息双击事件"

    ''' <summary>
    ''' The focused column decides which half of the paired row is opened: the left half uses ID and
    ''' the right half uses ID2. A right-half ID2 of 0 is the placeholder written by SearchAdvInfo
    ''' and opens nothing. showtitle runs even when no dialog was shown.
    ''' </summary>
    Private Sub AdvView_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles AdvView.DoubleClick


        Try
            If (AdvView.RowCount < 1) Then
                Return
            End If
            If AdvView.FocusedColumn.FieldName = "信息内容" Then
                Dim myviewTopInfo As New frmViewInfo
                myviewTopInfo.ID = CType(AdvView.GetFocusedRowCellValue("ID"), String)
                myviewTopInfo.isTop = 1
                myviewTopInfo.ShowDialog()
            ElseIf AdvView.FocusedColumn.FieldName = "信息内容2" Then

                If AdvView.GetFocusedRowCellValue("ID2") <> 0 Then
                    Dim myviewTopInfo As New frmViewInfo
                    myviewTopInfo.ID = CType(AdvView.GetFocusedRowCellValue("ID2"), String)
                    myviewTopInfo.isTop = 1
                    myviewTopInfo.ShowDialog()
                End If
            End If
            showtitle()

        Catch ex As Exception
            MsgBox(Err.Description)
            Return
        End Try
    End Sub
#End Region
#Region "双击查看56云查询内容（除管理员）"

    Private Sub GridView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.DoubleClick
        ViewYunInfo()
    End Sub

    Private Sub YunMemberView_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles YunMemberView.DoubleClick
        ViewYunMember()
    End Sub

    Function ViewYunMember()
        ' An empty grid returns at once. Otherwise the id, userno and mob cells of the focused row
        ' are handed to the viewer.
        If YunMemberView.RowCount < 1 Then
            Return Nothing
        End If
        Dim view As New frmViewUser
        view.ID = CType(YunMemberView.GetFocusedRowCellValue("id"), String)
        view.userno = CType(YunMemberView.GetFocusedRowCellValue("userno"), String)
        view.mobstr = CType(YunMemberView.GetFocusedRowCellValue("mob"), String)
        view.ShowDialog()
        showtitle()
    End Function

    ''' <summary>
    ''' The 类别 cell of the focused row picks the viewer. One label opens frmAnswer by id. Another
    ''' opens frmInfoDetail using searchid and tablename from the underlying data row. Any other
    ''' value opens frmViewInfo.
    ''' </summary>
    Function ViewYunInfo()
        If GridView1.RowCount < 1 Then
            Return Nothing
        End If
        If GridView1.GetFocusedRowCellValue("类别") = "云知道" Then
            Dim frm As New frmAnswer
            frm.ID = GridView1.GetFocusedRowCellValue("id")
            frm.ShowDialog()
        ElseIf GridView1.GetFocusedRowCellValue("类别") = "云资讯" Then

            Dim frm As New frmInfoDetail
            frm.ID = GridView1.GetDataRow(GridView1.FocusedRowHandle).Item("searchid")
            frm.Tname = GridView1.GetFocusedRowCellValue("tablename")
            frm.ShowDialog()
        Else
            Dim view As New frmViewInfo
            view.ID = CType(GridView1.GetFocusedRowCellValue("id"), String)
            ' Show is modeless, so showtitle below runs immediately here instead of after the
            ' viewer closes.
            view.Show()
        End If
        showtitle()
    End Function
#End Region

#Region "左侧发布56云信息按钮"

    Private Sub lnk_add_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        AddYunInfo()
    End Sub

    Function AddYunInfo()
        ' Stops unless IsLogin reports a logged-in user. The new-entry form starts on the current
        ' InfoType, and afterwards the title and, where they apply, track permissions are
        ' refreshed.
        If Not IsLogin() Then
            Exit Function
        End If

        Dim frm As New frmAddInfo
        frm.yunType = PublicInfo.InfoType
        frm.ShowDialog()
        showtitle()
        If (PublicInfo.CompanyNo <> "") And Me.tab_main.SelectedTabPageIndex = 1 Then
            BindTrackPower()
        End If
    End Function
#End Region

#Region "是否已登录"
    ''' <summary>
    ''' 会员是否已经登录
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function IsLogin() As Boolean
        ' Returns True at once when a user name is set. Otherwise it returns True only if the user
        ' agrees, the login dialog returns Yes, and the user name is non-empty afterwards.
        IsLogin = False
        If PublicInfo.UserName = "" Then
            If MsgBox("发布56云信息需要【手机】验证登录，不登录无法发布56云信息，是否手机登录发布？", MsgBoxStyle.YesNo, "提示") = MsgBoxResult.Yes Then
                Dim frm As New frmLogin2
                If frm.ShowDialog = DialogResult.Yes Then
                    If PublicInfo.UserName <> "" Then
                        IsLogin = True
                        If (PublicInfo.CompanyNo <> "") And Me.tab_main.SelectedTabPageIndex = 1 Then
                            BindTrackPower()
                        End If
                    End If
                End If
            End If
        Else
            IsLogin = True
        End If
    End Function
#End Region
#Region "Box未登录时试图登录"
    Private Sub b_reg_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles b_reg.LinkClicked
        Dim frm As New frmRegister
        frm.ShowDialog()
    End Sub

    Private Sub b_login_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles b_login.LinkClicked
        ' Unlike m_login, a successful login here refreshes only the title and does not rebind
        ' track permissions.
        If PublicInfo.UserName <> "" Then
            MsgBox("您已登录，不需要再次登录", , "56云提示")
            Exit Sub
        End If
        Dim frm As New frmLogin2
        If frm.ShowDialog = DialogResult.Yes Then
            showtitle()

        End If
    End Sub

#End Region

    Private Sub b_about56Yun_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Opens the same product page as m_about and b_aboutYun.
        PublicClass.OpenUrl("http://www.logistics.example/product/productyun.aspx?id=1")
    End Sub
End Class
