Imports _lanteFen
Imports _tortaRel

''' <summary>
''' The product page's own state and its product region: the opener sets proNo and shows the form;
''' Load shows the product and the member's status (ReloadState), then Timer2 loads the screenshots
''' and the comments once the form is on screen. 下载安装 runs Download2 on a thread, 申请试用 and
''' 立即购买 take YunManage's trial and order steps, and vs1 scrolls the page (p_in inside p_out).
''' </summary>
Partial Public Class frmProInfo

    Public proNo As String = ""
    Dim pro As DataRow
    Dim dtImg As DataTable
    Dim db_ysImg As New DA_YunStoreImg
    Dim db_bbs As New DA_BBS
    Friend db_ysPro As New DA_YunStorePro
    Friend db_ysLog As New DA_YunStoreLog

    ' The screenshot strip: slot width (px), X where a move began, elapsed and whole time of a move
    ' (ms), direction (-1 left, 1 right) and the Timer1 step (ms).
    Dim perLong As Integer = 184
    Dim curX As Integer
    Dim curTime As Integer
    Dim moveTime As Integer = 200
    Dim moveDirection As Integer
    Dim interval As Integer = 20

    ' The comment tabs: the selected type (1..6) and that tab's list panel, page bar and page.
    Dim cmtSelType As Integer = 1
    Dim p_bbs As MyPanel
    Dim l_pagebar As PageBarCmt
    Dim tb_cur As DevExpress.XtraTab.XtraTabPage

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        p_bbs = p_bbs1
        l_pagebar = l_pagebar1
        tb_cur = tb_1
    End Sub

#Region "产品信息"

    Private Sub frmProInfo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        l_progress.Visible = False
        l_progressbg.Visible = False
        l_percent.Visible = False
        l_desc.Text = "尊敬的56云用户" & IIf(PublicInfo.UserName = "", "", "：" & PublicInfo.UserName) & "，您好！"
        ' 关注数 counts the openings of this page.
        YunManage.Query("update [braririx].dbo.YunStorePro set dotNum = dotNum + 1 where isdel = 0 and proNo = @p0", proNo)
        ReloadState()
        Timer2.Start()
    End Sub

    Private Sub Timer2_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Timer2.Stop()
        LoadImg()
        BindComment()
        Position3()
    End Sub

    ''' <summary>Shows the product (counters included) and the member's status for it; safe from Download2's thread.</summary>
    Public Sub ReloadState()
        If InvokeRequired Then
            BeginInvoke(New MethodInvoker(AddressOf ReloadState))
            Exit Sub
        End If
        Dim power As Integer
        Try
            pro = YunManage.ProRow(proNo)
            l_stateMemo.Text = YunManage.ProState(pro, power)
        Catch ex As Exception
            MsgBox("加载软件信息失败，请稍候重试！" & Err.Description)
        End Try
        t_proName.Text = YunManage.Txt(pro, "proName")
        l_proName.Text = t_proName.Text
        Me.Text = t_proName.Text
        t_description.Text = YunManage.Txt(pro, "description")
        t_appGroup.Text = YunManage.Txt(pro, "appGroup")
        t_version.Text = YunManage.Txt(pro, "versionMemo")
        l_softsize.Text = YunManage.Txt(pro, "softSize")
        l_latestVersion.Text = YunManage.Txt(pro, "version")
        l_setupNum.Text = YunManage.Txt(pro, "setupNum")
        l_tryNum.Text = YunManage.Txt(pro, "tryNum")
        l_buyNum.Text = YunManage.Txt(pro, "buyNum")
        l_dot.Text = YunManage.Txt(pro, "dotNum")
        l_stateMemo.Visible = True
        ' imgl_state holds the badges 已购买 (0) and 试用 (1).
        l_state.Visible = power > 0 AndAlso power <= imgl_state.Images.Count
        If l_state.Visible Then l_state.ImageIndex = power - 1
        l_state.Left = t_proName.Right + 8
        b_try.Enabled = pro IsNot Nothing AndAlso power = 0
        b_buy.Enabled = pro IsNot Nothing
        b_down.Enabled = pro IsNot Nothing AndAlso Not l_progress.Visible
    End Sub

    Private Sub b_down_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles b_down.Click
        Dim url As String = YunManage.Txt(pro, "downUrl")
        If url = "" Then
            MsgBox("暂无该软件的下载地址！", MsgBoxStyle.Information, "温馨提示")
            Exit Sub
        End If
        Dim d As New Download2
        d.frm = Me
        d.downfile = url
        d.savepath = YunManage.SavePath(url, proNo)
        d.prono = proNo
        d.proname = t_proName.Text
        b_down.Enabled = False
        l_progress.Width = 0
        l_percent.Text = "0%"
        l_progress.Visible = True
        l_progressbg.Visible = True
        l_percent.Visible = True
        Dim th As New Threading.Thread(AddressOf d.download)
        th.IsBackground = True
        th.Start()
    End Sub

    Private Sub b_try_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles b_try.Click
        If YunManage.TryPro(pro) Then ReloadState()
    End Sub

    Private Sub b_buy_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles b_buy.Click
        YunManage.BuyPro(proNo, t_proName.Text)
        ReloadState()
    End Sub

    Private Sub b_close_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles b_close.Click
        Me.Close()
    End Sub

    ''' <summary>Fits p_in to its content and lets vs1 scroll the part that p_out cannot show.</summary>
    Public Sub PnlHeight()
        p_in.Height = t_version.Bottom + 16
        Dim over As Integer = Math.Max(0, p_in.Height - p_out.Height)
        vs1.Enabled = over > 0
        vs1.Minimum = 0
        vs1.SmallChange = 20
        vs1.LargeChange = p_out.Height
        vs1.Maximum = over + vs1.LargeChange - 1
        If vs1.Value > over Then vs1.Value = over
        p_in.Top = -vs1.Value
    End Sub

    Private Sub vs1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles vs1.ValueChanged
        p_in.Top = -vs1.Value
    End Sub

    ''' <summary>Lists the first page of the product's comments of that type in the selected tab.</summary>
    Public Sub CmtTypeChange(ByVal cmtType As Integer)
        ' The tab control may report its first page while InitializeComponent runs, before the
        ' opener has set proNo; that tab loads when it is next chosen.
        If proNo = "" Then Exit Sub
        Try
            l_pagebar.dg = dg
            l_pagebar.KindNo = proNo
            l_pagebar.TypeNo = cmtType
            ' A page with rows reaches the list through dg_DataSourceChanged and RebindBBS.
            l_pagebar.Search()
            If l_pagebar.ItemCount = 0 Then
                p_bbs.Controls.Clear()
                Dim lbl As New Label
                lbl.AutoSize = True
                lbl.ForeColor = Color.Gray
                lbl.Location = New Point(8, 8)
                lbl.Text = "暂无相关的互动信息！"
                p_bbs.Controls.Add(lbl)
                p_bbs.Height = 32
                tb_bbs.Height = p_bbs.Height + 10 + l_pagebar.Height + 10 + 36
                Position3()
            End If
        Catch ex As Exception
            MsgBox("加载互动信息失败，请稍候重试！" & Err.Description)
        End Try
    End Sub

    ''' <summary>软件互动: a comment of a chosen type in frmComment (添加云互动); the list shows it.</summary>
    Private Sub l_bbs2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles l_bbs1.Click, l_bbs2.Click
        If Not YunManage.NeedLogin() Then Exit Sub
        Dim frm As New frmComment
        frm.proNo = proNo
        frm.proName = t_proName.Text
        If frm.ShowDialog() = DialogResult.Yes Then CmtTypeChange(cmtSelType)
    End Sub

#End Region

End Class
