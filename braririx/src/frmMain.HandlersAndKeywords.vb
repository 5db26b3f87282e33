Imports _lanteFen
Imports _tortaRel
Imports _56BusinessFacade

''' <summary>
''' The members of frmMain that its other parts call without defining: the constructor, the login
''' result, the left-menu highlight, the station bar (p_keyword), the activity tickers, the wiring
''' of the left menu, the search bar and the track search, and the tray.
''' </summary>
Partial Public Class frmMain
    Inherits _lanteFen.FormCss

    ''' <summary>
    ''' Set in frmMain_Load from the startup login dialog: True once a member has logged in or a
    ''' guest went on.
    ''' </summary>
    Private LoginResult As Boolean
    ''' <summary>
    ''' The label picked in the station bar: "全部" (every followed station) or one station.
    ''' </summary>
    Private selKeyword As String = "全部"
    ''' <summary>
    ''' How Load shows its modal dialogs (the login, the station picker, the guide): ShowDialog. A
    ''' test puts in its own, which drives the dialog instead of waiting on it.
    ''' </summary>
    Public ShowModal As Func(Of Form, DialogResult) = Function(f) f.ShowDialog()

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        ' The online-service toggle and its panel lie past the designer's right edge: the toggle moves in
        ' to the edge and the panel opens beside it, over the content; their right anchors keep them there.
        b_displayCs.Left = ClientSize.Width - b_displayCs.Width : p_CsOnline.Left = b_displayCs.Left - p_CsOnline.Width
        PI = New PublicInfo
        PC = New PublicClass
        StrOp = New _lanteFen.StrOp
        da = New DA_Info
        db_user = New DA_UserInfo
        db_page = New DA_PageDot
        db_info = New DA_Info
        proc = New DA_Proc
        bf_web = New BF_WebInfoLog
        bf_user = New BF_User
        bf_code = New BF_Code
        ' The left menu's designer colour, and the colour ActiveImage marks the current entry with.
        menuColor = Color.FromArgb(220, 239, 246)
        menuActColor = Color.FromArgb(168, 208, 238)
        b_Sear_Click(b_Sear_1, EventArgs.Empty) ' 搜云货源 (SearFlag 1) and its panel p_YunSear1
        ' The couriers of the track search ("code/letter name"), as the supplier list names them.
        arrComTrack = frmSupplier.arrComTrack
        ' The version the program runs, from version.txt beside it (BF_Code.ReadVersion).
        If String.IsNullOrEmpty(PublicInfo.CurVersion) Then PublicInfo.CurVersion = bf_code.ReadVersion().Trim
        AddHandler Me.Load, AddressOf frmMain_Load
        AddHandler Me.SizeChanged, AddressOf frmMain_SizeChanged
        ' The close button asks what to do (frmMain_Closing); Application.Exit (切换帐号, a login
        ' cancelled at the start) and the system's shutdown end the program without asking.
        AddHandler Me.FormClosing, Sub(s As Object, e As FormClosingEventArgs)
                                       If e.CloseReason <> CloseReason.ApplicationExitCall AndAlso e.CloseReason <> CloseReason.WindowsShutDown Then frmMain_Closing(s, e)
                                   End Sub
    End Sub

    ''' <summary>
    ''' A login cancelled at the start disposes the window inside its Load and ends the program;
    ''' showing it then stops there instead of failing on the disposed window.
    ''' </summary>
    Protected Overrides Sub SetVisibleCore(ByVal value As Boolean)
        Try
            MyBase.SetVisibleCore(value)
        Catch ex As ObjectDisposedException When IsDisposed
        End Try
    End Sub

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        ' Mono's NotifyIcon joins no container: every exit disposes it here, as menu_exit_Click does first,
        ' or its finalizer fails at the end (ObjectDisposedException).
        If disposing Then NotifyIcon1.Dispose()
        MyBase.Dispose(disposing)
    End Sub

#Region "左侧菜单"
    ''' <summary>
    ''' Wires the left-menu entries whose handlers have no Handles clause. Load calls it once.
    ''' </summary>
    Private Sub BindLBtnHandler()
        AddHandler b_recommand.Click, AddressOf b_recommand_Click
        AddHandler b_findCargo.Click, AddressOf b_findCargo_Click
        AddHandler b_findBusi.Click, AddressOf b_findBusi_Click
        AddHandler b_secondtrade.Click, AddressOf b_secondtrade_Click
        AddHandler b_cooperate.Click, AddressOf b_cooperate_Click
        AddHandler b_recruit.Click, AddressOf b_recruit_Click
        AddHandler b_other.Click, AddressOf b_other_Click
        AddHandler b_know.Click, AddressOf b_know_Click
        AddHandler b_exit.Click, AddressOf b_exit_Click
    End Sub

    ''' <summary>
    ''' Marks the left-menu entry of PublicInfo.InfoType (-1 followed info, 0 news, 1 to 8 the
    ''' categories) and unmarks the others.
    ''' </summary>
    Private Sub ActiveImage()
        ClearActiveImage()
        Dim b As MyManuLabel = Nothing
        Select Case PublicInfo.InfoType
            Case -1 : b = b_recommand
            Case 0 : b = b_info
            Case 1 : b = b_findCargo
            Case 2 : b = b_findBusi
            Case 3 : b = b_secondtrade
            Case 4 : b = b_cooperate
            Case 5 : b = b_recruit
            Case 6 : b = b_other
            Case 7 : b = b_know
            Case 8 : b = b_deliver
        End Select
        If b IsNot Nothing Then b.BackColor = menuActColor
    End Sub

    Private Sub ClearActiveImage()
        For Each c As Control In p_leftMenu.Controls
            If TypeOf c Is MyManuLabel Then c.BackColor = menuColor
        Next
    End Sub

    ''' <summary>
    ''' 云跟踪: shows the track tab with the company's track state, the first time with the track
    ''' guide (BF_Code's novice-help flag); a company with 云跟踪 goes on to manage its orders.
    ''' </summary>
    Private Sub b_track_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles b_track.Click
        ClearActiveImage()
        b_track.BackColor = menuActColor
        tab_main.SelectedTabPageIndex = 1
        BindTrackPower()
        If bf_code.ReadNoviceHelp() = "1" Then
            bf_code.SaveNoviceHelp("0")
            ShowGuide(New frmGuideTrackBG)
        End If
        If HasTrackPower() Then OpenTrackAdm()
    End Sub

    ''' <summary>
    ''' Shows a guide's dimmed backdrop over the whole window (frmGuideTrackBG, or frmGuideYunBG at
    ''' the start); the backdrop opens the guide itself.
    ''' </summary>
    Private Sub ShowGuide(ByVal guide As frmGuideTrackBG)
        guide.frmM = Me
        guide.Size = Me.Size
        guide.StartPosition = FormStartPosition.Manual
        guide.Location = Me.Location
        guide.BackColor = Color.Black
        guide.Opacity = 0.6
        guide.ShowInTaskbar = False
        ShowModal(guide)
    End Sub
#End Region

#Region "登录标题与云跟踪状态"
    ''' <summary>
    ''' Replaces the guest text of the title bar with the member's summary once someone is logged in.
    ''' </summary>
    Private Sub showtitle()
        If PublicInfo.UserName = "" Then Return
        l_title.Text = bf_user.UpdateTitle()
        b_login.Visible = False
        b_reg.Visible = False
        BindTrackSearchHandler()
    End Sub

    ''' <summary>
    ''' Sets the track tab for the logged-in company: with 云跟踪 bought or on trial it offers
    ''' managing orders and renewal, otherwise the trial and the purchase.
    ''' </summary>
    Private Sub BindTrackPower()
        Dim inUse As Boolean = HasTrackPower()
        l_state.ImageIndex = IIf(inUse, 1, 0)
        b_open.Visible = inUse
        b_addfee.Visible = inUse
        b_trackTry.Visible = Not inUse
        b_trackBuy.Visible = Not inUse
        l_yuntrack.Visible = Not inUse
    End Sub
#End Region

#Region "我关注的信息与站点"
    ''' <summary>
    ''' The followed-info list (InfoType -1).
    ''' </summary>
    Private Sub SearchAttent()
        Search300()
    End Sub

    ''' <summary>
    ''' Reads the keyword catalogue (PublicInfo.KeyWordsDT) from the database.
    ''' </summary>
    Private Sub LoadKeywordDB()
        PublicInfo.KeyWordsDT = proc.Get_YunKeyWordsDt()
    End Sub

    ''' <summary>
    ''' The station picked in the station bar, "全部" for every followed station. The searches
    ''' filter by it.
    ''' </summary>
    Private Function GetSelKeyword() As String
        Return selKeyword
    End Function

    ''' <summary>
    ''' Rebuilds the station bar: 全部 (l_keywordAll), one label per followed station
    ''' (PublicInfo.MyAttentArea) in the style of the l_keywordCur template, then the divider and
    ''' 更多分类和地区. A station no longer followed falls back to 全部.
    ''' </summary>
    Private Sub BindKeyWord()
        For Each c As Control In p_keyword.Controls.OfType(Of Label)().Where(Function(k) k.Name.StartsWith("l_keyword_")).ToList()
            p_keyword.Controls.Remove(c)
            c.Dispose()
        Next
        l_keywordCur.Visible = False
        Dim stations() As String = PublicInfo.MyAttentArea.Split(","c)
        If Array.IndexOf(stations, selKeyword) < 0 Then selKeyword = "全部"
        Dim x As Integer = l_keywordAll.Right + 8
        For Each s As String In stations
            If s.Trim = "" Then Continue For
            Dim l As New Label
            l.Name = "l_keyword_" & s
            l.Text = s
            l.Font = l_keywordCur.Font
            l.Cursor = Cursors.Hand
            l.TextAlign = ContentAlignment.MiddleCenter
            l.Size = New Size(TextRenderer.MeasureText(s, l.Font).Width + 8, l_keywordCur.Height)
            l.Location = New Point(x, l_keywordCur.Top)
            AddHandler l.Click, AddressOf Keyword_Click
            AddHandler l.MouseEnter, AddressOf Keyword_MouseEnter
            AddHandler l.MouseLeave, AddressOf Keyword_MouseLeave
            p_keyword.Controls.Add(l)
            x += l.Width + 8
        Next
        l_spline.Left = x
        l_morekey.Left = x + 16
        PaintKeyword()
    End Sub

    ''' <summary>
    ''' Draws the picked station label like 全部 in the designer (orange, white text), the rest plain.
    ''' </summary>
    Private Sub PaintKeyword()
        For Each l As Label In p_keyword.Controls.OfType(Of Label)()
            If l Is l_keywordAll OrElse l.Name.StartsWith("l_keyword_") Then
                If l.Text = selKeyword Then
                    l.BackColor = Color.FromArgb(204, 136, 0)
                    l.ForeColor = Color.White
                Else
                    l.BackColor = Color.Transparent
                    l.ForeColor = Color.FromArgb(51, 102, 153)
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Picks a station in the bar and reloads the current list filtered by it.
    ''' </summary>
    Private Sub Keyword_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles l_keywordAll.Click
        selKeyword = CType(sender, Label).Text
        PaintKeyword()
        If selKeyword <> "全部" Then
            PublicInfo.YunArea = selKeyword
        ElseIf PublicInfo.MyAttentArea <> "" Then
            PublicInfo.YunArea = PublicInfo.MyAttentArea.Split(","c)(0)
        End If
        Select Case PublicInfo.InfoType
            Case -1 : SearchAttent()
            Case 0 : SearchInfo()
            Case Else : Search()
        End Select
    End Sub

    Private Sub Keyword_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles l_keywordAll.MouseLeave
        If CType(sender, Label).BackColor.Equals(Color.Transparent) Then
            CType(sender, Label).ForeColor = Color.FromArgb(51, 102, 153)
        End If
    End Sub

    Private Sub l_morekey_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles l_morekey.Click
        SearchMoreKey(0)
    End Sub
#End Region

#Region "云搜索"
    ''' <summary>
    ''' Fills the two image lists of the category column: categoryIcons with icons 0 to 7,
    ''' focusedCategoryIcons (the focused row) with icons 8 to 15.
    ''' </summary>
    Private Sub LoadGridImage()
        categoryIcons = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        focusedCategoryIcons = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        FillCategoryImages(categoryIcons, focusedCategoryIcons, img_icon)
    End Sub

    ''' <summary>
    ''' The categories' icons of the info lists: in normal with images 0 to 7 of images, in focused
    ''' (the focused row) with 8 to 15. frmMain and frmSearchYunInfo share it.
    ''' </summary>
    Friend Shared Sub FillCategoryImages(ByVal normal As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox, ByVal focused As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox, ByVal images As ImageList)
        normal.SmallImages = images
        focused.SmallImages = images
        Dim names() As String = {"云车源", "云协作", "云曝光", "云货源", "云人才", "云知道", "云资讯", "云交易"}
        For i As Integer = 0 To names.Length - 1
            normal.Items.AddRange(New Object() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem(names(i), names(i), i)})
            focused.Items.AddRange(New Object() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem(names(i), names(i), i + 8)})
        Next
    End Sub

    ''' <summary>
    ''' Wires the category buttons b_Sear_* of the search bar. Load calls it once.
    ''' </summary>
    Private Sub BindSearHandler()
        For Each b As Label In SearButtons()
            AddHandler b.Click, AddressOf b_Sear_Click
        Next
    End Sub

    Private Function SearButtons() As Label()
        Return New Label() {b_Sear_1, b_Sear_2, b_Sear_3, b_Sear_4, b_Sear_5, b_Sear_6, b_Sear_7, b_Sear_9, b_Sear_10}
    End Function

    ''' <summary>
    ''' Picks a search category ("b_Sear_3" gives 3) and shows its panel: p_YunSear1 for 1 and 2,
    ''' p_YunSear3 for the members (9, 10), p_YunSear2 for the rest.
    ''' </summary>
    Private Sub b_Sear_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        SearFlag = CType(sender, Label).Name.Split("_"c)(2)
        For Each b As Label In SearButtons()
            b.ImageIndex = IIf(b Is sender, 0, 1)
            b.ForeColor = IIf(b Is sender, Color.Black, Color.FromArgb(93, 254, 255))
        Next
        p_YunSear1.Visible = (SearFlag = 1 OrElse SearFlag = 2)
        p_YunSear3.Visible = (SearFlag = 9 OrElse SearFlag = 10)
        p_YunSear2.Visible = Not (SearFlag = 1 OrElse SearFlag = 2 OrElse SearFlag = 9 OrElse SearFlag = 10)
    End Sub

    ''' <summary>
    ''' Runs the search of the panel in frmSearchYunInfo: its keys are copied over and SearchWay
    ''' 1, 2 or 3 starts YunSearch1, 2 or 3 there.
    ''' </summary>
    Private Sub b_AdvanceSearch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles b_AdvanceSearch1.Click, b_AdvanceSearch2.Click, b_AdvanceSearch3.Click
        Dim frm As New frmSearchYunInfo
        frm.SearFlag = SearFlag
        If sender Is b_AdvanceSearch1 Then
            frm.t_key1.Text = t_key1.Text
            frm.t_key2.Text = t_key2.Text
            frm.t_key_s.Text = t_key_s.Text
            frm.SearchWay = 1
        ElseIf sender Is b_AdvanceSearch2 Then
            frm.t_key_s2.Text = t_key_s2.Text
            frm.SearchWay = 2
        Else
            frm.t_key3.Text = t_key3.Text
            frm.t_key_s3.Text = t_key_s3.Text
            frm.SearchWay = 3
        End If
        frm.ShowDialog()
        showtitle()
    End Sub

    Private Sub t_key_s_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles t_key_s.KeyDown, t_key_s2.KeyDown, t_key_s3.KeyDown
        If e.KeyCode <> Keys.Enter Then Return
        If sender Is t_key_s Then
            b_AdvanceSearch1.PerformClick()
        ElseIf sender Is t_key_s2 Then
            b_AdvanceSearch2.PerformClick()
        Else
            b_AdvanceSearch3.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' 搜索>云搜索: the search window for the current category, showing that category's panel.
    ''' </summary>
    Private Sub displaySearch()
        Dim frm As New frmSearchYunInfo
        frm.SearFlag = SearFlag
        frm.ClearSearState()
        frm.ActiveState()
        frm.ShowDialog()
        showtitle()
    End Sub

    ''' <summary>
    ''' 分类导航 and 更多分类和地区: picks keywords of one category (index, or the current search
    ''' category for 0) in frmMoreKeyWords and searches them in frmSearchYunInfo.
    ''' </summary>
    Private Sub SearchMoreKey(ByVal index As Integer)
        Dim flag As Integer = IIf(index > 0, index, SearFlag)
        Dim morekey As New frmMoreKeyWords
        morekey.InitType = flag
        morekey.SearType = flag
        morekey.Text = (New BF_YunInfo).GetYunType(flag) & "热门分类"
        If morekey.ShowDialog() <> DialogResult.Yes Then Return
        Dim frm As New frmSearchYunInfo
        frm.SearFlag = morekey.SearType
        Select Case morekey.SearType
            Case 1, 2
                frm.t_key_s.Text = morekey.SearKey
                frm.SearchWay = 1
            Case 9, 10
                frm.t_key_s3.Text = morekey.SearKey
                frm.SearchWay = 3
            Case Else
                frm.t_key_s2.Text = morekey.SearKey
                frm.SearchWay = 2
        End Select
        frm.ShowDialog()
        showtitle()
    End Sub
#End Region

#Region "云跟踪查询"
    ''' <summary>
    ''' The track tab's start: the member's own mobile is offered for the search by mobile
    ''' (l_trackregister). Load and showtitle call it; the tab's controls are joined by Handles.
    ''' </summary>
    Private Sub BindTrackSearchHandler()
        l_trackregister.Visible = PublicInfo.UserName <> ""
        l_trackregister.Text = "您当前登录的手机号" & PublicInfo.UserName
    End Sub

    ''' <summary>
    ''' c_type1..3 and l_type1..3: the query by order number, by mobile or by 56云 account (the
    ''' pages of tab_tracksearch).
    ''' </summary>
    Private Sub trackType_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles c_type1.Click, c_type2.Click, c_type3.Click, l_type1.Click, l_type2.Click, l_type3.Click
        Dim i As Integer = CInt(Strings.Right(CType(sender, Control).Name, 1)) - 1
        tab_tracksearch.SelectedTabPageIndex = i
        c_type1.ImageIndex = IIf(i = 0, 0, 1)
        c_type2.ImageIndex = IIf(i = 1, 0, 1)
        c_type3.ImageIndex = IIf(i = 2, 0, 1)
    End Sub

    ''' <summary>
    ''' The order number of t_trackword1 at the courier of t_trackType (56云跟踪 lists its own
    ''' orders in frmTrackSearResult, another courier's tracking shows in frmTrackSearOtherExpress),
    ''' the mobile of t_trackword2, or the 56云 account of t_trackword3 with its password (checked,
    ''' and remembered for a member by DA_Proc.SaveTrackCustomer).
    ''' </summary>
    Private Sub b_trackSear_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles b_trackSear1.Click, b_trackSear2.Click, b_trackSear3.Click
        Dim box As TextBox = IIf(sender Is b_trackSear1, t_trackword1, IIf(sender Is b_trackSear2, t_trackword2, t_trackword3))
        Dim key As String = box.Text.Trim
        If key = "" OrElse key = TrackHint(box) Then
            MsgBox("请输入查询内容！", , "56云提示")
            box.Focus()
            Return
        End If
        If sender Is b_trackSear1 AndAlso t_trackType.Text <> "56云跟踪" Then
            Dim other As New frmTrackSearOtherExpress
            other.cpyname = t_trackType.Text
            other.cpyno = ComCode(t_trackType.Text)
            other.cpytel = (New BF_Express).GetTel(other.cpyno)
            other.orderno = key
            other.ShowDialog()
            other.Dispose()
            Return
        End If
        Dim frm As New frmTrackSearResult
        frm.keystr = key
        frm.type = IIf(sender Is b_trackSear1, 0, IIf(sender Is b_trackSear2, 1, 2))
        If sender Is b_trackSear3 Then
            Dim pwd As String = t_trackpwd3.Text
            If pwd = "" OrElse (t_trackpwd3.PasswordChar = ChrW(0) AndAlso pwd = TrackHint(t_trackpwd3)) Then
                MsgBox("请输入查询密码！", , "56云提示")
                t_trackpwd3.Focus()
                Return
            End If
            If YunManage.Query("select id from [braririx].dbo.CompanyCustomer where isdel = 0 and customerno = @p0 and userpwd = @p1", key, pwd).Rows.Count = 0 Then
                MsgBox("56云跟踪专用账号或查询密码不正确！", , "56云提示")
                Return
            End If
            If PublicInfo.UserNo <> "" Then proc.SaveTrackCustomer(PublicInfo.UserNo, PublicInfo.UserName, key, pwd)
        End If
        frm.ShowDialog()
        frm.Dispose()
    End Sub
#End Region

#Region "网络信息动态"
    Private Sub CreateWebInfoControl()
        webHeight = FillWebLabels(p_webinfoG, webInfoDt)
    End Sub

    Private Sub CreateTrackInfoControl()
        webTrackHeight = FillWebLabels(p_webtrackinfoG, webTrackInfoDt)
    End Sub

    ''' <summary>
    ''' Puts one myWebLabel (30 px high) per activity row of dt into panel g, top to bottom, and
    ''' returns their total height.
    ''' </summary>
    Private Function FillWebLabels(ByVal g As Panel, ByVal dt As DataTable) As Integer
        g.Controls.Clear()
        g.Top = 0
        If dt Is Nothing Then Return 0
        For i As Integer = 0 To dt.Rows.Count - 1
            Dim dr As DataRow = dt.Rows(i)
            Dim l As New myWebLabel
            If dt.Columns.Contains("type") Then l.WebType = Val(Convert.ToString(dr("type")))
            l.WebNick = Convert.ToString(dr("nick"))
            If Not IsDBNull(dr("optime")) Then l.WebTime = PublicClass.ShowDate(CStr(dr("optime")))
            l.WebContent = Convert.ToString(dr("content"))
            l.Location = New Point(0, i * 30)
            l.Size = New Size(g.Width, 30)
            g.Controls.Add(l)
        Next
        g.Height = Math.Max(dt.Rows.Count * 30, 1)
        Return dt.Rows.Count * 30
    End Function

    ''' <summary>
    ''' Moves the feed up one pixel per tick; once it has left the top it starts again from the
    ''' bottom. A feed that fits stays still.
    ''' </summary>
    Private Sub ScrollWebLabels(ByVal g As Panel, ByVal m As Panel, ByVal h As Integer)
        If h <= m.Height Then Return
        g.Top -= 1
        If g.Top + h <= 0 Then g.Top = m.Height
    End Sub

    Private Sub t_webinfo_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_webinfo.Tick
        ScrollWebLabels(p_webinfoG, p_webinfosM, webHeight)
    End Sub

    Private Sub t_webtrackinfo_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_webtrackinfo.Tick
        ScrollWebLabels(p_webtrackinfoG, p_webtrackinfoM, webTrackHeight)
    End Sub

    ''' <summary>
    ''' Every 30 minutes: reloads both feeds.
    ''' </summary>
    Private Sub t_ReadWebInfo_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_ReadWebInfo.Tick
        webInfoDt = proc.Get_YunWebLog
        CreateWebInfoControl()
        webTrackInfoDt = proc.Get_YunTrackWebLog()
        CreateTrackInfoControl()
    End Sub
#End Region

#Region "托盘"
    ''' <summary>
    ''' Brings the window back from the tray (frmExit's "hide" answer).
    ''' </summary>
    Private Sub ShowFromTray(ByVal sender As Object, ByVal e As System.EventArgs) Handles NotifyIcon1.DoubleClick, m_show56yun.Click
        Me.Show()
        If Me.WindowState = FormWindowState.Minimized Then Me.WindowState = FormWindowState.Maximized
        Me.Activate()
    End Sub
#End Region
End Class
