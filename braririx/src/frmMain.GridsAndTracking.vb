Imports _lanteFen
Imports _tortaRel
Imports _56BusinessFacade
Imports DevExpress.XtraGrid.Views.Grid

''' <summary>
''' frmMain's handlers of the info lists (the rows a page brings, their colours, focus and Enter),
''' the panels' borders, the track tab (courier, hints, saved accounts, trial, purchase and
''' management of 云跟踪), the 云系统 page, the online service box and the update check.
''' </summary>
Partial Public Class frmMain
    Inherits _lanteFen.FormCss

    ''' <summary>The store's product of 云跟踪 (frmBuy reads its power from UserInfo).</summary>
    Private Const TrackProNo As String = "P00006"

#Region "信息列表"
    ''' <summary>
    ''' A page of infos from PageYuninfo1: deleted and expired rows go and the titles are tidied
    ''' (TransDtRemove); no row looks picked until the list is entered.
    ''' </summary>
    Private Sub GridView1_DataSourceChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.DataSourceChanged
        Dim dt As DataTable = TryCast(Grid.DataSource, DataTable)
        If dt Is Nothing Then Return
        TransDtRemove(dt)
        GridView1.OptionsSelection.EnableAppearanceFocusedRow = False
    End Sub

    ''' <summary>A page of members: their source and area as words (TransYunMemberDt).</summary>
    Private Sub YunMemberView_DataSourceChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles YunMemberView.DataSourceChanged
        Dim dt As DataTable = TryCast(Grid.DataSource, DataTable)
        If dt IsNot Nothing Then TransYunMemberDt(dt)
    End Sub

    ''' <summary>
    ''' The list is being read: its pages stop turning by themselves and the focused row shows.
    ''' </summary>
    Private Sub GridView1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.GotFocus
        PageYuninfo1.t_autopage.Stop()
        GridView1.OptionsSelection.EnableAppearanceFocusedRow = True
    End Sub

    Private Sub YunMemberView_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles YunMemberView.GotFocus
        PageYuninfo1.t_autopage.Stop()
    End Sub

    ''' <summary>Enter opens the focused info, as a double click does.</summary>
    Private Sub GridView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView1.KeyDown
        If e.KeyCode <> Keys.Enter Then Return
        e.Handled = True
        ViewYunInfo()
    End Sub

    ''' <summary>
    ''' The category column: its icon (categoryIcons, focusedCategoryIcons on the focused row) and
    ''' its colour, as FrmViewUser colours it.
    ''' </summary>
    Private Sub GridView1_RowCellStyle(ByVal sender As Object, ByVal e As RowCellStyleEventArgs) Handles GridView1.RowCellStyle
        If e.RowHandle < 0 OrElse e.Column.FieldName <> "类别" Then Return
        If e.RowHandle = GridView1.FocusedRowHandle AndAlso GridView1.OptionsSelection.EnableAppearanceFocusedRow Then
            e.Column.ColumnEdit = focusedCategoryIcons
            e.Appearance.ForeColor = Color.White
        Else
            e.Column.ColumnEdit = categoryIcons
            e.Appearance.ForeColor = TypeColor(Convert.ToString(GridView1.GetRowCellValue(e.RowHandle, "类别")))
        End If
    End Sub

    ''' <summary>The colour of a category's name in the lists.</summary>
    Friend Shared Function TypeColor(ByVal typeName As String) As Color
        Select Case typeName
            Case "云资讯" : Return Color.FromArgb(102, 175, 236)
            Case "云货源" : Return Color.OrangeRed
            Case "云车源" : Return Color.DarkOrange
            Case "云交易" : Return Color.FromArgb(153, 153, 0)
            Case "云协作" : Return Color.FromArgb(102, 115, 72)
            Case "云人才" : Return Color.FromArgb(68, 161, 67)
            Case "云曝光" : Return Color.FromArgb(63, 3, 89)
            Case "云知道" : Return Color.Indigo
            Case Else : Return Color.Black
        End Select
    End Function

    ''' <summary>Rows alternate white and light grey.</summary>
    Private Sub GridView1_RowStyle(ByVal sender As Object, ByVal e As RowStyleEventArgs) Handles GridView1.RowStyle, AdvView.RowStyle
        If e.RowHandle < 0 Then Return
        e.Appearance.BackColor = IIf(e.RowHandle Mod 2 = 0, Color.White, Color.FromArgb(248, 248, 248))
    End Sub

    ''' <summary>The promoted infos: none looks picked until one is clicked.</summary>
    Private Sub AdvView_DataSourceChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles AdvView.DataSourceChanged
        AdvView.OptionsSelection.EnableAppearanceFocusedRow = False
    End Sub

    Private Sub AdvView_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AdvView.Click
        AdvView.OptionsSelection.EnableAppearanceFocusedRow = True
        PageYuninfo1.t_autopage.Stop()
    End Sub

    ''' <summary>The frame of the title bar, the activity feeds and the track tab.</summary>
    Private Sub Panel_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel2.Paint, Panel3.Paint, p_loginTitle.Paint, p_webinfos.Paint
        Dim c As Control = CType(sender, Control)
        Using p As New Pen(Color.FromArgb(230, 230, 230))
            e.Graphics.DrawRectangle(p, 0, 0, c.Width - 1, c.Height - 1)
        End Using
    End Sub
#End Region

#Region "云跟踪"
    Private Function HasTrackPower() As Boolean
        Return PublicInfo.CompanyNo <> "" AndAlso PublicInfo.TrackPower > 0
    End Function

    ''' <summary>管理跟踪订单: the company's orders in frmYunTrackAdm, once 云跟踪 is bought or tried.</summary>
    Private Sub b_open_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles b_open.Click
        If Not YunManage.NeedLogin() Then Return
        showtitle()
        BindTrackPower()
        If HasTrackPower() Then
            OpenTrackAdm()
        Else
            MsgBox("您还没有开通56云跟踪服务，请先免费试用或购买开通！", 64, "56云提示")
        End If
    End Sub

    Private Sub OpenTrackAdm()
        Dim frm As New frmYunTrackAdm
        frm.ShowDialog()
        BindTrackPower()
    End Sub

    ''' <summary>立即购买开通 and 续费: the order form of 云跟踪.</summary>
    Private Sub b_trackBuy_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles b_trackBuy.Click, b_addfee.Click
        YunManage.BuyPro(TrackProNo, YunManage.Txt(YunManage.ProRow(TrackProNo), "proName"))
        showtitle()
    End Sub

    ''' <summary>免费试用开通: after the agreement, 云跟踪's trial (YunManage.TryTrack).</summary>
    Private Sub b_trackTry_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles b_trackTry.Click
        If Not YunManage.NeedLogin() Then Return
        showtitle()
        If PublicInfo.TrackPower <> 0 Then
            BindTrackPower()
            MsgBox("您已开通56云跟踪服务！", 64, "56云提示")
            Return
        End If
        If (New frmTryAgreeMent).ShowDialog() <> DialogResult.Yes Then Return
        Dim days As Integer = YunManage.TryTrack()
        BindTrackPower()
        MsgBox("56云跟踪服务已开通，免费试用" & days & "天！", 64, "56云提示")
    End Sub

    ''' <summary>短信, 邮件 and the notice link: invite the member's supplier to 云跟踪.</summary>
    Private Sub b_message2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles b_message2.Click, b_email2.Click, b_NoticeSupplier.Click
        If Not YunManage.NeedLogin() Then Return
        showtitle()
        Dim frm As New frmNoticeSupplier
        frm.sendtype = IIf(sender Is b_email2, 1, 0)
        frm.ShowDialog()
    End Sub

    ''' <summary>56云跟踪介绍及帮助文档 and the two "what does it bring" links: the introduction.</summary>
    Private Sub l_about_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles l_about.Click, l_good1.Click, l_good2.Click
        Dim frm As New frmAboutYunTrack
        frm.htype = 0
        frm.ShowDialog()
    End Sub

    Private Sub l_about_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles l_about.MouseEnter, l_good1.MouseEnter, l_good2.MouseEnter
        Dim l As Label = CType(sender, Label)
        l.Font = New Font(l.Font, FontStyle.Underline)
    End Sub

    Private Sub l_about_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles l_about.MouseLeave, l_good1.MouseLeave, l_good2.MouseLeave
        Dim l As Label = CType(sender, Label)
        l.Font = New Font(l.Font, FontStyle.Regular)
    End Sub

    ''' <summary>The track tab's forum button: the members' questions and answers (云知道).</summary>
    Private Sub b_bbs_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles b_bbs.Click
        b_know_Click(sender, e)
    End Sub

    ''' <summary>A courier of the list (l_com1..12) for the search by order number.</summary>
    Private Sub l_com_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles l_com1.Click, l_com2.Click, l_com3.Click, l_com4.Click, l_com5.Click, l_com6.Click, l_com7.Click, l_com8.Click, l_com9.Click, l_com10.Click, l_com11.Click, l_com12.Click
        t_trackType.Text = CType(sender, Label).Text.Replace(" ", "")
        t_trackword1.Focus()
    End Sub

    ''' <summary>The courier box, its arrow and 查看更多: every courier, in frmSupplier.</summary>
    Private Sub t_trackType_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_trackType.Click, l_arrow.Click, l_more.Click
        Dim frm As New frmSupplier
        frm.curCom = t_trackType.Text
        If frm.ShowDialog() = DialogResult.Yes Then t_trackType.Text = frm.curCom
    End Sub

    ''' <summary>The courier code of a name of arrComTrack ("code/letter name").</summary>
    Private Function ComCode(ByVal name As String) As String
        For Each s As String In arrComTrack
            If s.Split("/"c)(1).Split(" "c)(1) = name Then Return s.Split("/"c)(0)
        Next
        Return ""
    End Function

    ''' <summary>The examples and the member's own mobile: searched at once.</summary>
    Private Sub l_linkSear1_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles l_linkSear1.LinkClicked
        t_trackType.Text = "56云跟踪"
        SearchTrackWord(t_trackword1, l_linkSear1.Text.Split("："c)(1), b_trackSear1)
    End Sub

    Private Sub l_linkSear2_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles l_linkSear2.LinkClicked
        SearchTrackWord(t_trackword2, l_linkSear2.Text, b_trackSear2)
    End Sub

    Private Sub l_trackregister_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles l_trackregister.LinkClicked
        SearchTrackWord(t_trackword2, PublicInfo.UserName, b_trackSear2)
    End Sub

    Private Sub SearchTrackWord(ByVal box As TextBox, ByVal key As String, ByVal button As Label)
        box.Text = key
        box.ForeColor = Color.Black
        b_trackSear_Click(button, EventArgs.Empty)
    End Sub

    ''' <summary>The grey hint of a track search box (its designer text).</summary>
    Private Function TrackHint(ByVal t As TextBox) As String
        If t Is t_trackword1 Then Return "请输入查询单号"
        If t Is t_trackword2 Then Return "请输入手机号码"
        If t Is t_trackword3 Then Return "请输入56云跟踪专用账号"
        Return "请输入您的密码"
    End Function

    ''' <summary>Entering a box clears its hint; the account box offers the member's saved accounts.</summary>
    Private Sub t_trackword_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_trackword1.GotFocus, t_trackword2.GotFocus, t_trackword3.GotFocus, t_trackpwd3.GotFocus
        Dim t As TextBox = CType(sender, TextBox)
        If t.Text = TrackHint(t) AndAlso t.PasswordChar = ChrW(0) Then t.Text = ""
        t.ForeColor = Color.Black
        If t Is t_trackpwd3 Then t.PasswordChar = "*"c
        If t Is t_trackword3 Then ShowTrackAccounts()
    End Sub

    ''' <summary>Leaving a box empty brings its hint back.</summary>
    Private Sub t_trackword_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_trackword1.LostFocus, t_trackword2.LostFocus, t_trackword3.LostFocus, t_trackpwd3.LostFocus
        Dim t As TextBox = CType(sender, TextBox)
        If t Is t_trackword3 Then
            p_Sear.Visible = False
            VScrollBar1.Visible = False
        End If
        If t.Text.Trim <> "" Then Return
        t.PasswordChar = ChrW(0)
        t.Text = TrackHint(t)
        t.ForeColor = Color.Gray
    End Sub

    ''' <summary>
    ''' The 56云 accounts the member searched before (DA_Proc.Get_TrackCustomerDt), listed under the
    ''' account box in p_Sear; VScrollBar1 scrolls a longer list.
    ''' </summary>
    Private Sub ShowTrackAccounts()
        p_SearUser.Controls.Clear()
        Dim dt As DataTable = If(PublicInfo.UserNo = "", New DataTable, proc.Get_TrackCustomerDt(PublicInfo.UserNo))
        For i As Integer = 0 To dt.Rows.Count - 1
            Dim l As New Label
            l.Text = Convert.ToString(dt.Rows(i)("customerno")) & "  " & Convert.ToString(dt.Rows(i)("companyname"))
            l.Tag = dt.Rows(i)
            l.Cursor = Cursors.Hand
            l.Location = New Point(4, i * 20)
            l.Size = New Size(p_SearUser.Width - 8, 20)
            l.TextAlign = ContentAlignment.MiddleLeft
            AddHandler l.Click, AddressOf TrackAccount_Click
            p_SearUser.Controls.Add(l)
        Next
        p_SearUser.Top = 0
        p_SearUser.Height = Math.Max(dt.Rows.Count * 20, p_Sear.ClientSize.Height)
        VScrollBar1.Value = 0
        VScrollBar1.LargeChange = p_Sear.ClientSize.Height
        VScrollBar1.Maximum = p_SearUser.Height - 1
        VScrollBar1.Visible = p_SearUser.Height > p_Sear.ClientSize.Height
        p_Sear.Visible = dt.Rows.Count > 0
    End Sub

    Private Sub VScrollBar1_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles VScrollBar1.Scroll
        p_SearUser.Top = -e.NewValue
    End Sub

    Private Sub TrackAccount_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim r As DataRow = CType(CType(sender, Label).Tag, DataRow)
        t_trackword3.Text = Convert.ToString(r("customerno"))
        t_trackpwd3.PasswordChar = "*"c
        t_trackpwd3.Text = Convert.ToString(r("userpwd"))
        t_trackpwd3.ForeColor = Color.Black
        p_Sear.Visible = False
        VScrollBar1.Visible = False
    End Sub
#End Region

#Region "云系统"
    Private Sub b_manager_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles b_manager.Click
        ClearActiveImage()
        b_manager.BackColor = menuActColor
        tab_main.SelectedTabPage = x_tabpage3
    End Sub

    ''' <summary>
    ''' The track page shows the company's 云跟踪 state; the 云系统 page gets its product list
    ''' (YunManage) when it is first shown.
    ''' </summary>
    Private Sub tab_main_SelectedPageChanged(ByVal sender As Object, ByVal e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles tab_main.SelectedPageChanged
        If tab_main.SelectedTabPage Is x_tabpage2 Then BindTrackPower()
        If tab_main.SelectedTabPage IsNot x_tabpage3 OrElse mymanage IsNot Nothing Then Return
        mymanage = New YunManage
        mymanage.Location = New Point(0, 0)
        mymanage.Size = x_tabpage3.ClientSize
        x_tabpage3.Controls.Add(mymanage)
    End Sub
#End Region

#Region "在线客服、推广与版本"
    Private Sub b_displayCs_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles b_displayCs.Click
        p_CsOnline.Visible = Not p_CsOnline.Visible
        p_CsOnline.BringToFront()
    End Sub

    Private Sub b_CloseCsOnline_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles b_CloseCsOnline.LinkClicked
        p_CsOnline.Visible = False
    End Sub

    ''' <summary>The service staff's links: a message to them (意见反馈).</summary>
    Private Sub lnk_qq_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnk_qq1.LinkClicked, lnk_qq2.LinkClicked, lnk_qq3.LinkClicked
        Dim frm As New frmFeedBack
        frm.ShowDialog()
    End Sub

    ''' <summary>在平台上推广我的信息: a top slot for the member's info, paid in points.</summary>
    Private Sub lnk_spread_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnk_spread.LinkClicked
        If Not YunManage.NeedLogin() Then Return
        showtitle()
        Dim frm As New frmExchangeIndexInfo
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' 检查版本: the latest release against the running version (DA_Proc.Get_YunVersion); a newer
    ''' one is offered in frmUpdate and downloaded and started by frmUpdateLoading, then the program
    ''' ends so that the installer can replace it.
    ''' </summary>
    Private Sub m_sysUpdate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles m_sysUpdate.Click, m_checkupdate.Click
        Dim ds As DataSet = proc.Get_YunVersion(PublicInfo.CurVersion)
        If ds.Tables.Count = 0 OrElse ds.Tables(0).Rows.Count = 0 Then
            MsgBox("暂时无法获取版本信息，请稍候重试！", MsgBoxStyle.Information, "56云提示")
            Return
        End If
        Dim r As DataRow = ds.Tables(0).Rows(0)
        If CInt(r("updatetype")) = 0 Then
            MsgBox("您使用的已是最新版本！", MsgBoxStyle.Information, "56云提示")
            Return
        End If
        Dim frm As New frmUpdate
        frm.type = CShort(r("updatetype"))
        If frm.ShowDialog() <> DialogResult.Yes Then Return
        Dim url As String = Convert.ToString(r("downurl"))
        Dim load As New frmUpdateLoading
        load.requestFileName = url
        load.fileName = YunManage.SavePath(url, "56yun_setup")
        If load.ShowDialog() = DialogResult.Yes Then menu_exit_Click(sender, e)
    End Sub
#End Region
End Class
