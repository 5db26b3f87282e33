' Drives the main form's startup, its "new item" badges and its paged search grid, all sharing
' state held in PublicInfo (InfoType, YunArea, MyAttentArea, UserNo, UserName). Loading sets
' default areas, shows the login dialog, resolves the user's stations, then starts timers and
' wires handlers. BindNews and its timer recount new items per type and rebuild the tray tooltip
' every five minutes. Search300, Search and SearchInfo each act only for certain InfoType values
' (-1; 1 to 8; 0). Each of these, and SearchYunMember, fills PageYuninfo1 with a database, grid,
' page size, item count and procedure parameters before calling its Search.
Imports _lanteFen
Imports _56BusinessFacade
Imports _tortaRel
Partial Public Class frmMain
    Inherits _lanteFen.FormCss


#Region "资讯类型控件 "

#End Region


#Region "变量"

#End Region


    ''' <summary>
    ''' Startup order matters: default areas and InfoType are set before the first SearchAttent, and
    ''' data loads before login, so the form is populated while the dialog is up; date2 and date3
    ''' timestamp that pre-login phase.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        date2 = Now()

        '加载标题名称     
        p_dgtitle.Visible = True
        Me.AdvGrid.DataSource = Nothing
        '绑定图标
        LoadGridImage()

        '加载分社关注
        _lanteFen.PublicInfo.YunArea = "上海"
        ' InfoType -1 is the value Search300 acts on and Search ignores.
        _lanteFen.PublicInfo.MyAttentArea = "上海"
        _lanteFen.PublicInfo.InfoType = -1
        SearchAttent() '加载我的关注信息
        ' The web log table must be loaded before CreateWebInfoControl builds controls from it;
        ' the 100 ms timer then starts.
        webInfoDt = proc.Get_YunWebLog
        CreateWebInfoControl()
        t_webinfo.Interval = 100
        t_webinfo.Start()

        BindNews()

        date3 = Now()

        '显示登录窗体
        Dim loginForm As New frmLogin2
        ' 游客进入: the start's login also lets the user go on as a guest (no member).
        Dim guest As New LinkLabel With {.Name = "l_guest", .Text = "游客进入", .AutoSize = True, .Location = New Point(399, 101)}
        ' A guest click sets the dialog's result to Yes, the same value the real login returns, so
        ' guests pass the check below with no UserNo.
        AddHandler guest.LinkClicked, Sub() loginForm.DialogResult = DialogResult.Yes
        loginForm.Panel2.Controls.Add(guest)
        ' Any result other than Yes counts as a failed login.
        LoginResult = (ShowModal(loginForm) = DialogResult.Yes)

        If LoginResult = True Then
            Me.Update()

            Bar_3.Text = "当前版本：" + loginForm.l_version2.Text
        Else
            ' Exit Sub is needed so none of the remaining setup runs against the disposed form.
            Me.Dispose()
            Application.Exit()
            Exit Sub
        End If

        '显示选择站点
        PublicInfo.IsLogin = True
        Dim isSelStock As Boolean = False
        Dim strSta As String = ""
        ' Guests (empty UserNo) read their stations from the INI file; members read them from the
        ' database by user name.
        If PublicInfo.UserNo = "" Then
            strSta = bf_code.ReadStationFromINI       '得到站点
        Else
            strSta = bf_code.ReadStationFromDB(PublicInfo.UserName) 'UserName
        End If
        '20160314 非值班人员才有站点
        If strSta <> "" Then
            PublicInfo.MyAttentArea = strSta
            PublicInfo.YunArea = strSta.Split(",")(0)
            isSelStock = True
            SearchAttent() '加载我的关注信息
        End If

        ' Track log data is fetched before its controls are built, mirroring the web info pair
        ' above.
        webTrackInfoDt = proc.Get_YunTrackWebLog()

        CreateTrackInfoControl()
        t_webtrackinfo.Interval = 100
        t_webtrackinfo.Start()

        If PublicInfo.UserName <> "" Then
            ''登录显示账号
            showtitle()
        End If

        ' The station picker appears only when no stored station was found; if it is cancelled,
        ' the "上海" defaults remain.
        If isSelStock = False Then
            Me.Update()
            Dim frm1 As New frmSelectStation
            If ShowModal(frm1) = System.Windows.Forms.DialogResult.Yes Then
                PublicInfo.MyAttentArea = frm1.t_Station.Text
                PublicInfo.YunArea = frm1.t_Station.Text.Split(",")(0)
                SearchAttent()
            End If
        End If


        '设置定时器
        t_BarStatus.Interval = 60000
        t_BarStatus.Enabled = True

        BindLBtnHandler() '绑定我的信息链接
        BindTrackSearchHandler()    '绑定云联单查询
        BindSearHandler() '绑定云查询事件  

        ' Image.FromFile throws if either file is missing from the startup folder, which would
        ' stop the rest of this load.
        PublicInfo.bgImg_d = System.Drawing.Image.FromFile(Application.StartupPath + "\detail_bg_new.png")
        PublicInfo.bgImg_d2 = System.Drawing.Image.FromFile(Application.StartupPath + "\detail_bg2.png")


        '新加载网络信息
        t_ReadWebInfo.Interval = 1800000
        ' 1800000 ms, so web info is reread every 30 minutes.
        t_ReadWebInfo.Start()


        '显示云引导
        Dim isShowYunGuide As String = bf_code.ReadBasicSetIni("isShowYunGuide")
        If PublicInfo.UserNo = "" Then
            isShowYunGuide = bf_code.ReadBasicSetIni("isShowYunGuide")
        Else
            isShowYunGuide = bf_code.ReadBasicSetDB("isShowYunGuide", PublicInfo.UserNo)
        End If
        ' The guide is shown when the setting is empty, "0" or "1"; any other value suppresses it.
        If isShowYunGuide = "" Or isShowYunGuide = "0" Or isShowYunGuide = "1" Then
            ShowGuide(New frmGuideYunBG)
        End If

        '省份城市加载
        Dim gArea As New GetArea
        ' Each of the three keyword boxes gets the same province list.
        gArea.InitProvince(t_key1)
        gArea.InitProvince(t_key2)
        gArea.InitProvince(t_key3)

        ' Only members have stored keywords; BindKeyWord runs for guests too.
        If PublicInfo.UserNo <> "" Then '已经登录，从数据库中读取关键字
            LoadKeywordDB()
        End If
        BindKeyWord()
    End Sub

#Region "新信息提示"

    ''' <summary>
    ''' The timer is created only on the first call; later calls, including those from its own Tick,
    ''' just refresh. The tile badges, the recommendation badge and the tray tooltip are recomputed
    ''' on each call.
    ''' </summary>
    Public Function BindNews()
        If timerNews Is Nothing Then
            timerNews = New System.Windows.Forms.Timer()
            ' 300000 ms, so badges refresh every five minutes.
            timerNews.Interval = 300000
            AddHandler timerNews.Tick, AddressOf timerNews_Tick
            timerNews.Start()
        End If

        For i = 1 To 8
            BindNewInfo(i)
        Next
        BindNewAttent()
        BindNewInfo()
    End Function

    Private Sub timerNews_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        BindNews()
    End Sub


    '绑定新信息

    Public Function BindNewInfo(ByVal type As Int16)
        ' Counts items of this type entered on or after the last-seen date stored under
        ' "lastNewInfoDate" plus the type number, with isstate 0 or 1.
        Dim lastNewInfoDate As String = ReadLastNewInfoDate("lastNewInfoDate" & type)
        Dim dt As DataTable = db_info.Info(" count(id) ", " and inpttime >= '" & lastNewInfoDate & "' and isstate in(0,1) and type='" & type & "' ", "")

        Dim sum As Integer
        ' No row or a NULL count gives a badge of 0.
        If dt.Rows.Count > 0 AndAlso Not IsDBNull(dt.Rows(0)(0)) Then
            sum = dt.Rows(0)(0)
        Else
            sum = 0
        End If
        ' Types 1 to 8 each map to one tile button; any other type matches no case, so its count
        ' is dropped.
        Select Case type
            Case 1 : b_findCargo.NewNum = sum
            Case 2 : b_findBusi.NewNum = sum
            Case 3 : b_secondtrade.NewNum = sum
            Case 4 : b_cooperate.NewNum = sum
            Case 5 : b_recruit.NewNum = sum
            Case 6 : b_other.NewNum = sum
            Case 7 : b_know.NewNum = sum
            Case 8 : b_deliver.NewNum = sum

        End Select

    End Function

    Public Function BindNewInfo()
        ' Counts today's items grouped by type, from midnight of the current date, to build the
        ' tray tooltip.
        Dim dt As DataTable = db_info.Info(" type,count(id) ", " and inpttime >= '" & Now.Date & "' and isstate in(0,1) ", "group by type")
        NotifyIcon1.Text = "56云平台(今日新增信息)"
        Dim tmpstr As String

        ' Counts for types 1 and 2 are multiplied by 2.3 and truncated by Int; a count of 10 shows
        ' as 23. The scaled values are also stored in yunnum1 and yunnum2.
        tmpstr = Int(CDbl(GetNum(1, dt)) * 2.3)
        NotifyIcon1.Text += vbNewLine & "云货源：" & tmpstr
        _lanteFen.PublicInfo.yunnum1 = CInt(tmpstr)

        ' Pads the first column to six characters: the loop runs 6 minus the length times, so "23"
        ' gets four spaces, and a value six or more characters long gets none.
        For i = 0 To 6 - tmpstr.Length - 1
            NotifyIcon1.Text += " "
        Next
        tmpstr = Int(GetNum(2, dt) * 2.3)
        NotifyIcon1.Text += "云车源：" & tmpstr
        _lanteFen.PublicInfo.yunnum2 = CInt(tmpstr)

        ' Types 3, 4 and 5 are shown without scaling.
        tmpstr = GetNum(3, dt)
        NotifyIcon1.Text += vbNewLine & "云交易：" & tmpstr

        For i = 0 To 6 - tmpstr.Length - 1
            NotifyIcon1.Text += " "
        Next
        tmpstr = GetNum(4, dt)
        NotifyIcon1.Text += "云协作：" & tmpstr

        tmpstr = GetNum(5, dt)
        NotifyIcon1.Text += vbNewLine & "云人才：" & tmpstr

    End Function

    '绑定新订阅信息
    Public Function BindNewAttent()
        ' Builds the station filter. With "全部", each entry of MyAttentArea is quoted with
        ' apostrophes doubled, so "北京,天津" gives " and station in('北京','天津')". Otherwise the filter
        ' uses the single selected station.
        Dim keyword As String, strStation As String = ""
        keyword = GetSelKeyword()
        If keyword = "全部" Then
            ' An empty attention area is replaced by "上海" in PublicInfo itself, not just for this
            ' query.
            If PublicInfo.MyAttentArea = "" Then
                PublicInfo.MyAttentArea = "上海"
            End If
            For Each s As String In PublicInfo.MyAttentArea.Split(",")
                If strStation = "" Then
                    strStation += "'" & Replace(s, "'", "''") & "'"
                Else
                    strStation += ",'" & Replace(s, "'", "''") & "'"
                End If
            Next
            strStation = " and station in(" & strStation & ")"
        Else
            strStation = " and station = '" & Replace(keyword, "'", "''") & "'"
        End If

        ' The recommendation badge keeps its own last-seen date under key "lastNewInfoDate-1".
        Dim lastNewInfoDate1 As String = ReadLastNewInfoDate("lastNewInfoDate" & "-1")
        ' Counts only types 1 and 2, limited to the stations above.
        Dim dt As DataTable = db_info.Info("count(id)", " and type in (1,2) and inpttime >= '" & lastNewInfoDate1 & "' and isstate in(0,1) " & strStation, "")
        b_recommand.NewNum = dt.Rows(0)(0)
    End Function

    ''' <summary>
    ''' A missing or unparsable setting falls back to midnight yesterday. CStr formats the result in
    ''' the current culture before it goes into the SQL text.
    ''' </summary>
    Private Function ReadLastNewInfoDate(ByVal key As String) As String
        Dim value As String = bf_code.ReadBasicSetIni(key)
        Dim parsed As Date
        If value = "" OrElse Not Date.TryParse(value, parsed) Then
            parsed = Now.Date.AddDays(-1)
        End If
        Return CStr(parsed)
    End Function

#End Region

    ''' <summary>
    ''' Runs only while InfoType is -1. It shows a fixed 300 items for YunArea with the pager
    ''' hidden, so the 1000 page size never splits them.
    ''' </summary>
    Public Function Search300() As Object

        If PublicInfo.InfoType <> -1 Then

            Exit Function
        End If
        SearchTabContent()

        SearchAdvInfo(0) '载入高级查询
        '20120412 修改查询
        Try

            Dim pagesize, icount, todayCount As Integer

            Me.Cursor = Cursors.WaitCursor
            db_page.updateDot(Me.Name)
            pagesize = 300
            ' The total and today's counts feed only the grid title. "Today" means inpttime after
            ' CONVERT style 23, the yyyy-mm-dd text of the current date.
            icount = PublicClass.GetCountCache(1, "yuninfo", " isdel=0 and isstate in(0,1) ")

            todayCount = PublicClass.GetCountCache(4, "yuninfo", " isdel=0 and isstate in(0,1)  and inpttime > convert(varchar(50),getdate(),23)")
            DisplayDgTitle(PublicInfo.InfoType, todayCount, icount)
            PageYuninfo1.db = "DBOPYun"
            PageYuninfo1.dg = Grid
            PageYuninfo1.dgView = GridView1
            PageYuninfo1.PageSize = 1000
            PageYuninfo1.LargePageSize = 5
            PageYuninfo1.ItemCount = pagesize
            PageYuninfo1.SetParams("PageYunInfoTop", 2, _lanteFen.PublicInfo.YunArea, 1, "", "", "", "", "", "", "", "", "")
            PageYuninfo1.Search()
            ' The pager is kept 170 px from the form's right edge, at its current vertical
            ' position.
            PageYuninfo1.Location = New Drawing.Point(Me.Width - PageYuninfo1.Width - 170, PageYuninfo1.Location.Y)
            PageYuninfo1.Visible = False
            Me.Cursor = Cursors.Default

        Catch ex As Exception

            ' This exact message produces the network dialog. Every other exception shows its
            ' own message.
            If ex.Message = "SQL Server 不存在或访问被拒绝。" Then
                MsgBox("使用56云平台需要连接互联网，请检查网络是否正确连接。", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "56云提示")

            Else
                MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "56云提示")
            End If
        Finally
            ' Finally restores the cursor after errors and after early exits inside the Try.
            Me.Cursor = Cursors.Default
        End Try

    End Function

    '查数据，绑定数据 
    Public Function Search() As Object


        ' -1 and 0 are handled by Search300 and SearchInfo, so only types 1 to 8 reach the query.
        If _lanteFen.PublicInfo.InfoType = -1 Then

            Exit Function
        ElseIf _lanteFen.PublicInfo.InfoType = 0 Then
            Exit Function
        End If
        SearchTabContent()

        SearchAdvInfo(0) '载入高级查询
        '20120412 修改查询
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim icount, todayCount As Integer
            db_page.updateDot(bf_web.GetDotName(_lanteFen.PublicInfo.InfoType))
            Dim strwhere As String = ""
            If _lanteFen.PublicInfo.InfoType <> -1 Then
                strwhere += " and type='" & _lanteFen.PublicInfo.InfoType & "'"
            End If

            Dim Keyword As String = GetSelKeyword()

            ' With "全部", counts come from yuninfo with the delete and state filters; a specific
            ' station switches to YunInfoView filtered by that station, with apostrophes doubled.
            If Keyword = "全部" Then
                icount = PublicClass.GetCountCache(1, "yuninfo", " isdel=0 and isstate in(0,1) " & strwhere)
                todayCount = PublicClass.GetCountCache(4, "yuninfo", " isdel=0 and isstate in(0,1) " & strwhere & " and inpttime > convert(varchar(50),getdate(),23)")
            Else
                strwhere += " and station = '" & Replace(Keyword, "'", "''") & "'"
                icount = PublicClass.GetCountCache(1, "YunInfoView", " 1=1 " & strwhere)
                todayCount = PublicClass.GetCountCache(4, "YunInfoView", " 1=1 " & strwhere & " and inpttime > convert(varchar(50),getdate(),23)")
            End If
            DisplayDgTitle(_lanteFen.PublicInfo.InfoType, todayCount, icount)
            PageYuninfo1.db = "DBOPYun"
            PageYuninfo1.dg = Grid
            PageYuninfo1.dgView = GridView1
            PageYuninfo1.PageSize = 200
            PageYuninfo1.LargePageSize = 5
            PageYuninfo1.ItemCount = icount
            '获取标题区域的主题

            Select Case _lanteFen.PublicInfo.InfoType
                Case 1    '找货源
                    If Keyword = "全部" Then
                        PageYuninfo1.SetParams("PageYunInfoALL1_new", 2, icount, 1, "", "", "", "", "", "", "", "", "")
                    Else
                        PageYuninfo1.SetParams("PageYunInfo1_new", 3, Keyword, icount, 1, "", "", "", "", "", "", "", "")
                    End If

                Case 2  '找车源

                    If Keyword = "全部" Then
                        PageYuninfo1.SetParams("PageYunInfoALL2_new", 2, icount, 1, "", "", "", "", "", "", "", "", "")
                    Else
                        PageYuninfo1.SetParams("PageYunInfo2_new", 3, Keyword, icount, 1, "", "", "", "", "", "", "", "")
                    End If
                Case 3  '二手资源
                    '转向站点匹配
                    If Keyword = "全部" Then
                        PageYuninfo1.SetParams("PageYunInfo3_new", 2, icount, 1, "", "", "", "", "", "", "", "", "")
                    Else
                        PageYuninfo1.SetParams("PageYunInfo3_Sta", 3, Keyword, icount, 1, "", "", "", "", "", "", "", "")
                    End If
                Case 4  '合作加盟
                    If Keyword = "全部" Then
                        PageYuninfo1.SetParams("PageYunInfo4_new", 2, icount, 1, "", "", "", "", "", "", "", "", "")
                    Else
                        PageYuninfo1.SetParams("PageYunInfo4_Sta", 3, Keyword, icount, 1, "", "", "", "", "", "", "", "")
                    End If
                Case 5  '招聘求职
                    If Keyword = "全部" Then
                        PageYuninfo1.SetParams("PageYunInfo5_new", 2, icount, 1, "", "", "", "", "", "", "", "", "")
                    Else
                        PageYuninfo1.SetParams("PageYunInfo5_Sta", 3, Keyword, icount, 1, "", "", "", "", "", "", "", "")
                    End If
                Case 6  '通知公告
                    PageYuninfo1.SetParams("PageYunInfo6_new", 2, icount, 1, "", "", "", "", "", "", "", "", "")
                Case 7  '问题反馈
                    PageYuninfo1.SetParams("PageYunInfo7_new", 2, icount, 1, "", "", "", "", "", "", "", "", "")
                Case 8  '找人单标记
                    PageYuninfo1.SetParams("PageYunInfo8_new", 2, icount, 1, "", "", "", "", "", "", "", "", "")
                Case Else
                    ' An unknown type leaves the grid unchanged; the cursor is still reset in
                    ' Finally.
                    Exit Function
            End Select

            PageYuninfo1.Search()
            PageYuninfo1.Location = New Drawing.Point(Me.Width - PageYuninfo1.Width - 170, PageYuninfo1.Location.Y)
            PageYuninfo1.Visible = True
            ' Clearing the selection keeps the grid from opening with a row already selected after
            ' binding.
            GridView1.ClearSelection()

        Catch ex As Exception
            If ex.Message = "SQL Server 不存在或访问被拒绝。" Then
                MsgBox("使用56云平台需要连接互联网，请检查网络是否正确连接。", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "56云提示")
            Else
                MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "56云提示")
            End If
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Function


    Public Function SearchInfo() As Object

        If _lanteFen.PublicInfo.InfoType <> 0 Then

            Exit Function
        End If
        SearchTabContent()

        ' Passing 1 to SearchAdvInfo, rather than 0 as in the other searches, applies to this
        ' InfoType 0 search.
        SearchAdvInfo(1) '载入高级查询
        Try
            Me.Cursor = Cursors.WaitCursor

            Dim Keyword As String = ""

            Dim icount1, icount2 As Integer
            icount1 = 0
            icount2 = 0

            ' Keyword is empty, so both counts cover the whole linked table, which is paged
            ' through the "DBOP247" connection rather than "DBOPYun".
            icount1 = PublicClass.GetCountCache(2, "[247].SearchEngineDB.dbo.infosearchtab", " 1=1 " & Keyword)
            icount2 = PublicClass.GetCountCache(5, "[247].SearchEngineDB.dbo.infosearchtab", " 1=1 " & Keyword & " and inpttime > convert(varchar(50),getdate(),23)")
            ' With no rows, the method exits before the title and grid are updated, leaving the
            ' previous results in place.
            If icount1 = 0 Then Exit Function
            DisplayDgTitle(_lanteFen.PublicInfo.InfoType, icount2, icount1)
            PageYuninfo1.db = "DBOP247"
            PageYuninfo1.dg = Grid
            PageYuninfo1.dgView = GridView1
            PageYuninfo1.PageSize = 1000
            PageYuninfo1.LargePageSize = 5
            PageYuninfo1.ItemCount = icount1
            PageYuninfo1.SetParams("SearchEngineDB.dbo.PageYunInfo0_new", 3, "", icount1, 1, "", "", "", "", "", "", "", "")
            PageYuninfo1.Search()
            PageYuninfo1.Location = New Drawing.Point(Me.Width - PageYuninfo1.Width - 170, PageYuninfo1.Location.Y)
            PageYuninfo1.Visible = True
            GridView1.ClearSelection()

        Catch ex As Exception
            If ex.Message = "SQL Server 不存在或访问被拒绝。" Then
                MsgBox("使用56云平台需要连接互联网，请检查网络是否正确连接。", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "56云提示")
            Else
                MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "56云提示")
            End If
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Function

    '查询信息
    Public Function SearchYunMember(ByVal membertype As Int32) As Object
        ' Switches to the first tab and swaps the grid's MainView to the member view before
        ' paging, so member columns replace the info columns.
        tab_main.SelectedTabPageIndex = 0
        Grid.DataSource = Nothing
        Grid.MainView = YunMemberView
        SearchAdvInfo(0) '载入高级查询
        Me.Cursor = Cursors.WaitCursor
        Try
            db_page.updateDot(Me.Name)
            Dim icount, todayCount As Integer
            Dim strWhere As String = ""
            ' Type 8 selects MemberType=1 and the PageYunExMember procedure; every other value
            ' selects MemberType=0 and PageYunBusiMember.
            If membertype = 8 Then
                strWhere += " and MemberType=1"
            Else
                strWhere += " and MemberType=0"
            End If

            icount = PublicClass.GetCountCache(6, "yunmember", " isdel=0 " & strWhere)
            todayCount = PublicClass.GetCountCache(6, "yunmember", " isdel=0 " & strWhere & " and inpttime > convert(varchar(50),getdate(),23)")
            ' membertype is passed as the title's type, so the title follows the member kind
            ' rather than InfoType.
            DisplayDgTitle(membertype, todayCount, icount)

            PageYuninfo1.db = "DBOPYun"
            PageYuninfo1.dg = Grid
            PageYuninfo1.dgView = YunMemberView
            PageYuninfo1.PageSize = 200
            PageYuninfo1.LargePageSize = 5
            PageYuninfo1.ItemCount = icount

            If membertype = 8 Then
                PageYuninfo1.SetParams("PageYunExMember", 2, icount, 1, "", "", "", "", "", "", "", "", "")
            Else
                PageYuninfo1.SetParams("PageYunBusiMember", 2, icount, 1, "", "", "", "", "", "", "", "", "")
            End If

            PageYuninfo1.Search()
            PageYuninfo1.Location = New Drawing.Point(Me.Width - PageYuninfo1.Width - 170, PageYuninfo1.Location.Y)
            PageYuninfo1.Visible = True

        Catch ex As Exception
            If ex.Message = "SQL Server 不存在或访问被拒绝。" Then
                MsgBox("使用56云平台需要连接互联网，请检查网络是否正确连接。", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "56云提示")
            Else
                MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "56云提示")
            End If
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Function


#Region "云网络信息与线路信息"

#End Region

#Region "云会员信息"

#End Region

End Class
