Partial Class frmMain
    Inherits _lanteFen.FormCss

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMain))
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.menu_v = New System.Windows.Forms.MenuItem
        Me.menu_v3 = New System.Windows.Forms.MenuItem
        Me.menu_v1 = New System.Windows.Forms.MenuItem
        Me.menu_v2 = New System.Windows.Forms.MenuItem
        Me.menu_v7 = New System.Windows.Forms.MenuItem
        Me.menu_v4 = New System.Windows.Forms.MenuItem
        Me.menu_v5 = New System.Windows.Forms.MenuItem
        Me.menu_v6 = New System.Windows.Forms.MenuItem
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.menu_s = New System.Windows.Forms.MenuItem
        Me.m_search = New System.Windows.Forms.MenuItem
        Me.menu_a = New System.Windows.Forms.MenuItem
        Me.m_republic = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.menu_sta = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.menu_vinfo = New System.Windows.Forms.MenuItem
        Me.menu_acc = New System.Windows.Forms.MenuItem
        Me.menu_col = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.menu_pwd = New System.Windows.Forms.MenuItem
        Me.MenuItem8 = New System.Windows.Forms.MenuItem
        Me.m_down56 = New System.Windows.Forms.MenuItem
        Me.m_downEnc = New System.Windows.Forms.MenuItem
        Me.menu_sys = New System.Windows.Forms.MenuItem
        Me.m_reg = New System.Windows.Forms.MenuItem
        Me.m_login = New System.Windows.Forms.MenuItem
        Me.m_logoff = New System.Windows.Forms.MenuItem
        Me.m_editpwd = New System.Windows.Forms.MenuItem
        Me.MenuItem6 = New System.Windows.Forms.MenuItem
        Me.m_sysUpdate = New System.Windows.Forms.MenuItem
        Me.m_system = New System.Windows.Forms.MenuItem
        Me.menu_exit = New System.Windows.Forms.MenuItem
        Me.menu_help = New System.Windows.Forms.MenuItem
        Me.m_56web = New System.Windows.Forms.MenuItem
        Me.MenuItem14 = New System.Windows.Forms.MenuItem
        Me.m_feedback = New System.Windows.Forms.MenuItem
        Me.m_version = New System.Windows.Forms.MenuItem
        Me.m_about = New System.Windows.Forms.MenuItem
        Me.StatusBar1 = New System.Windows.Forms.StatusBar
        Me.Bar_3 = New System.Windows.Forms.StatusBarPanel
        Me.Bar_2 = New System.Windows.Forms.StatusBarPanel
        Me.Bar_1 = New System.Windows.Forms.StatusBarPanel
        Me.b_other = New _lanteFen.MyManuLabel
        Me.list_leftbtn = New System.Windows.Forms.ImageList(Me.components)
        Me.b_secondtrade = New _lanteFen.MyManuLabel
        Me.b_recruit = New _lanteFen.MyManuLabel
        Me.b_cooperate = New _lanteFen.MyManuLabel
        Me.b_findBusi = New _lanteFen.MyManuLabel
        Me.b_findCargo = New _lanteFen.MyManuLabel
        Me.l_title = New System.Windows.Forms.Label
        Me.popmenu_s = New System.Windows.Forms.ContextMenu
        Me.l_spread = New System.Windows.Forms.LinkLabel
        Me.b_know = New _lanteFen.MyManuLabel
        Me.b_recommand = New _lanteFen.MyManuLabel
        Me.t_BarStatus = New System.Windows.Forms.Timer(Me.components)
        Me.cm_Notify = New System.Windows.Forms.ContextMenu
        Me.m_show56yun = New System.Windows.Forms.MenuItem
        Me.m_checkupdate = New System.Windows.Forms.MenuItem
        Me.m_feedback1 = New System.Windows.Forms.MenuItem
        Me.m_quit = New System.Windows.Forms.MenuItem
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.list_station = New System.Windows.Forms.ImageList(Me.components)
        Me.b_exit = New _lanteFen.MyManuLabel
        Me.p_loginTitle = New System.Windows.Forms.Panel
        Me.lnk_spread = New System.Windows.Forms.LinkLabel
        Me.b_login = New System.Windows.Forms.LinkLabel
        Me.b_reg = New System.Windows.Forms.LinkLabel
        Me.b_collection = New _lanteFen.MyManuLabel
        Me.b_addYun = New _lanteFen.MyManuLabel
        Me.Grid = New DevExpress.XtraGrid.GridControl
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemTextEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.GridColumn12 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn16 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn34 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn13 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn15 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn17 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn18 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn35 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.YunMemberView = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn19 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn20 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn21 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn23 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn25 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn26 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn27 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn28 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.img_icon = New System.Windows.Forms.ImageList(Me.components)
        Me.img_3 = New System.Windows.Forms.Label
        Me.img_l_icon = New System.Windows.Forms.ImageList(Me.components)
        Me.img_1 = New System.Windows.Forms.Label
        Me.img_2 = New System.Windows.Forms.Label
        Me.img_7 = New System.Windows.Forms.Label
        Me.img_4 = New System.Windows.Forms.Label
        Me.img_6 = New System.Windows.Forms.Label
        Me.img_5 = New System.Windows.Forms.Label
        Me.PageYuninfo1 = New _lanteFen.PageYuninfo
        Me.t_webinfo = New System.Windows.Forms.Timer(Me.components)
        Me.t_ReadWebInfo = New System.Windows.Forms.Timer(Me.components)
        Me.b_track = New _lanteFen.MyManuLabel
        Me.p_l = New System.Windows.Forms.Panel
        Me.b_aboutYun = New System.Windows.Forms.Label
        Me.img_sear = New System.Windows.Forms.ImageList(Me.components)
        Me.img_sear1 = New System.Windows.Forms.ImageList(Me.components)
        Me.l_typetitle = New System.Windows.Forms.Label
        Me.b_manager = New _lanteFen.MyManuLabel
        Me.x_tabpage1 = New DevExpress.XtraTab.XtraTabPage
        Me.p_webinfos = New System.Windows.Forms.Panel
        Me.p_webinfosM = New System.Windows.Forms.Panel
        Me.p_webinfoG = New System.Windows.Forms.Panel
        Me.p_dgtitle = New System.Windows.Forms.Panel
        Me.p_displaydgtitle = New _lanteFen.displayDgTitle
        Me.p_keyword = New System.Windows.Forms.Panel
        Me.l_keywordAll = New System.Windows.Forms.Label
        Me.l_keywordCur = New System.Windows.Forms.Label
        Me.b_editGuide = New System.Windows.Forms.Label
        Me.l_spline = New System.Windows.Forms.Label
        Me.l_morekey = New System.Windows.Forms.Label
        Me.AdvGrid = New DevExpress.XtraGrid.GridControl
        Me.AdvView = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridColumn22 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn24 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn30 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn31 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn29 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn32 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemImageComboBox3 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        Me.RepositoryItemComboBox2 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox
        Me.RepositoryItemImageComboBox4 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        Me.x_tabpage2 = New DevExpress.XtraTab.XtraTabPage
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.ctlShowInfo = New _lanteFen.myShowInfo
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.p_webtrackinfoM = New System.Windows.Forms.Panel
        Me.p_webtrackinfoG = New System.Windows.Forms.Panel
        Me.Label11 = New System.Windows.Forms.Label
        Me.p_clearborder = New System.Windows.Forms.Panel
        Me.tab_tracksearch = New DevExpress.XtraTab.XtraTabControl
        Me.x_TrackSear1 = New DevExpress.XtraTab.XtraTabPage
        Me.l_com12 = New System.Windows.Forms.Label
        Me.l_com10 = New System.Windows.Forms.Label
        Me.l_com11 = New System.Windows.Forms.Label
        Me.l_com9 = New System.Windows.Forms.Label
        Me.l_arrow = New System.Windows.Forms.Label
        Me.t_trackType = New System.Windows.Forms.Label
        Me.b_trackSear1 = New System.Windows.Forms.Label
        Me.t_trackword1 = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.l_linkSear1 = New System.Windows.Forms.LinkLabel
        Me.Label17 = New System.Windows.Forms.Label
        Me.l_com1 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.l_com2 = New System.Windows.Forms.Label
        Me.l_com3 = New System.Windows.Forms.Label
        Me.l_com4 = New System.Windows.Forms.Label
        Me.l_com5 = New System.Windows.Forms.Label
        Me.l_com6 = New System.Windows.Forms.Label
        Me.l_more = New System.Windows.Forms.Label
        Me.l_com7 = New System.Windows.Forms.Label
        Me.l_com8 = New System.Windows.Forms.Label
        Me.x_TrackSear2 = New DevExpress.XtraTab.XtraTabPage
        Me.l_trackregister = New System.Windows.Forms.LinkLabel
        Me.l_linkSear2 = New System.Windows.Forms.LinkLabel
        Me.Label16 = New System.Windows.Forms.Label
        Me.t_trackword2 = New System.Windows.Forms.TextBox
        Me.b_trackSear2 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.x_TrackSear3 = New DevExpress.XtraTab.XtraTabPage
        Me.t_trackpwd3 = New System.Windows.Forms.TextBox
        Me.t_trackword3 = New System.Windows.Forms.TextBox
        Me.b_trackSear3 = New System.Windows.Forms.Label
        Me.VScrollBar1 = New System.Windows.Forms.VScrollBar
        Me.p_Sear = New System.Windows.Forms.Panel
        Me.p_SearUser = New System.Windows.Forms.Panel
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.c_type1 = New System.Windows.Forms.Label
        Me.imgl_check = New System.Windows.Forms.ImageList(Me.components)
        Me.l_about = New System.Windows.Forms.Label
        Me.b_trackTry = New System.Windows.Forms.Label
        Me.b_trackBuy = New System.Windows.Forms.Label
        Me.l_state = New System.Windows.Forms.Label
        Me.img_usetrack = New System.Windows.Forms.ImageList(Me.components)
        Me.b_open = New System.Windows.Forms.Label
        Me.b_bbs = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.l_type1 = New System.Windows.Forms.Label
        Me.l_type2 = New System.Windows.Forms.Label
        Me.c_type2 = New System.Windows.Forms.Label
        Me.c_type3 = New System.Windows.Forms.Label
        Me.l_yuntrack = New System.Windows.Forms.Label
        Me.b_NoticeSupplier = New System.Windows.Forms.Label
        Me.l_good1 = New System.Windows.Forms.Label
        Me.b_message2 = New System.Windows.Forms.Label
        Me.b_email2 = New System.Windows.Forms.Label
        Me.l_good2 = New System.Windows.Forms.Label
        Me.l_type3 = New System.Windows.Forms.Label
        Me.b_addfee = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.img_trackmenu = New System.Windows.Forms.ImageList(Me.components)
        Me.tab_main = New DevExpress.XtraTab.XtraTabControl
        Me.x_tabpage3 = New DevExpress.XtraTab.XtraTabPage
        Me.img_9 = New System.Windows.Forms.Label
        Me.img_10 = New System.Windows.Forms.Label
        Me.p_CsOnline = New System.Windows.Forms.Panel
        Me.b_CloseCsOnline = New System.Windows.Forms.LinkLabel
        Me.Label52 = New System.Windows.Forms.Label
        Me.lnk_qq3 = New System.Windows.Forms.LinkLabel
        Me.lnk_qq2 = New System.Windows.Forms.LinkLabel
        Me.lnk_qq1 = New System.Windows.Forms.LinkLabel
        Me.b_displayCs = New System.Windows.Forms.Label
        Me.img_searmenu = New System.Windows.Forms.ImageList(Me.components)
        Me.t_keyword = New _lanteFen.myTextBox
        Me.b_searchYun = New _lanteFen.MyManuLabel
        Me.t_webtrackinfo = New System.Windows.Forms.Timer(Me.components)
        Me.b_ExMember = New _lanteFen.MyManuLabel
        Me.b_BusiMember = New _lanteFen.MyManuLabel
        Me.b_info = New _lanteFen.MyManuLabel
        Me.img_0 = New System.Windows.Forms.Label
        Me.p_leftMenu = New System.Windows.Forms.Panel
        Me.b_deliver = New _lanteFen.MyManuLabel
        Me.b_add = New _lanteFen.MyManuLabel
        Me.b_myinfo = New _lanteFen.MyManuLabel
        Me.Label1 = New System.Windows.Forms.Label
        Me.v_bar = New System.Windows.Forms.VScrollBar
        Me.p_leftMenuBG = New System.Windows.Forms.Panel
        Me.p_YunSear3 = New System.Windows.Forms.Panel
        Me.t_key_s3 = New System.Windows.Forms.TextBox
        Me.t_key3 = New DevExpress.XtraEditors.ComboBoxEdit
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.b_AdvanceSearch3 = New DevExpress.XtraEditors.SimpleButton
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.b_Sear_10 = New System.Windows.Forms.Label
        Me.b_Sear_7 = New System.Windows.Forms.Label
        Me.b_Sear_6 = New System.Windows.Forms.Label
        Me.b_Sear_5 = New System.Windows.Forms.Label
        Me.b_Sear_4 = New System.Windows.Forms.Label
        Me.b_Sear_3 = New System.Windows.Forms.Label
        Me.b_Sear_2 = New System.Windows.Forms.Label
        Me.b_Sear_1 = New System.Windows.Forms.Label
        Me.b_Sear_9 = New System.Windows.Forms.Label
        Me.p_YunSear1 = New System.Windows.Forms.Panel
        Me.t_key_s = New System.Windows.Forms.TextBox
        Me.Label43 = New System.Windows.Forms.Label
        Me.t_key2 = New DevExpress.XtraEditors.ComboBoxEdit
        Me.t_key1 = New DevExpress.XtraEditors.ComboBoxEdit
        Me.b_AdvanceSearch1 = New DevExpress.XtraEditors.SimpleButton
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.p_YunSear2 = New System.Windows.Forms.Panel
        Me.t_key_s2 = New System.Windows.Forms.TextBox
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.b_AdvanceSearch2 = New DevExpress.XtraEditors.SimpleButton
        Me.b_addinfo = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        CType(Me.Bar_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Bar_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Bar_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.p_loginTitle.SuspendLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.YunMemberView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.p_l.SuspendLayout()
        Me.x_tabpage1.SuspendLayout()
        Me.p_webinfos.SuspendLayout()
        Me.p_webinfosM.SuspendLayout()
        Me.p_dgtitle.SuspendLayout()
        Me.p_keyword.SuspendLayout()
        CType(Me.AdvGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AdvView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.x_tabpage2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.p_webtrackinfoM.SuspendLayout()
        Me.p_clearborder.SuspendLayout()
        CType(Me.tab_tracksearch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tab_tracksearch.SuspendLayout()
        Me.x_TrackSear1.SuspendLayout()
        Me.x_TrackSear2.SuspendLayout()
        Me.x_TrackSear3.SuspendLayout()
        Me.p_Sear.SuspendLayout()
        CType(Me.tab_main, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tab_main.SuspendLayout()
        Me.p_CsOnline.SuspendLayout()
        Me.p_leftMenu.SuspendLayout()
        Me.p_leftMenuBG.SuspendLayout()
        Me.p_YunSear3.SuspendLayout()
        CType(Me.t_key3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.p_YunSear1.SuspendLayout()
        CType(Me.t_key2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_key1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.p_YunSear2.SuspendLayout()
        Me.b_addinfo.SuspendLayout()
        Me.SuspendLayout()
        'MainMenu1
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.menu_v, Me.menu_s, Me.menu_a, Me.MenuItem3, Me.MenuItem8, Me.menu_sys, Me.menu_help})
        'menu_v
        Me.menu_v.Index = 0
        Me.menu_v.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.menu_v3, Me.menu_v1, Me.menu_v2, Me.menu_v7, Me.menu_v4, Me.menu_v5, Me.menu_v6, Me.MenuItem1})
        Me.menu_v.Text = "查看"
        'menu_v3
        Me.menu_v3.Index = 0
        Me.menu_v3.Text = "云交易"
        'menu_v1
        Me.menu_v1.Index = 1
        Me.menu_v1.Text = "云货源"
        'menu_v2
        Me.menu_v2.Index = 2
        Me.menu_v2.Text = "云车源"
        'menu_v7
        Me.menu_v7.Index = 3
        Me.menu_v7.Text = "云知道"
        'menu_v4
        Me.menu_v4.Index = 4
        Me.menu_v4.Text = "云协作"
        'menu_v5
        Me.menu_v5.Index = 5
        Me.menu_v5.Text = "云人才"
        'menu_v6
        Me.menu_v6.Index = 6
        Me.menu_v6.Text = "云曝光"
        'MenuItem1
        Me.MenuItem1.Enabled = False
        Me.MenuItem1.Index = 7
        Me.MenuItem1.Text = "-------------"
        'menu_s
        Me.menu_s.Index = 1
        Me.menu_s.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.m_search})
        Me.menu_s.Text = "搜索"
        'm_search
        Me.m_search.Index = 0
        Me.m_search.Text = "云搜索"
        'menu_a
        Me.menu_a.Index = 2
        Me.menu_a.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.m_republic})
        Me.menu_a.Text = "发布"
        'm_republic
        Me.m_republic.Index = 0
        Me.m_republic.Text = "发布56云信息"
        'MenuItem3
        Me.MenuItem3.Index = 3
        Me.MenuItem3.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.menu_sta, Me.MenuItem2, Me.menu_vinfo, Me.menu_acc, Me.menu_col, Me.MenuItem4, Me.menu_pwd})
        Me.MenuItem3.Text = "管理"
        'menu_sta
        Me.menu_sta.Index = 0
        Me.menu_sta.Text = "我关注的站点"
        'MenuItem2
        Me.MenuItem2.Enabled = False
        Me.MenuItem2.Index = 1
        Me.MenuItem2.Text = "---------------"
        'menu_vinfo
        Me.menu_vinfo.Index = 2
        Me.menu_vinfo.Text = "我发布的云信息"
        'menu_acc
        Me.menu_acc.Index = 3
        Me.menu_acc.Text = "我的帐户信息"
        'menu_col
        Me.menu_col.Index = 4
        Me.menu_col.Text = "进入会员中心"
        'MenuItem4
        Me.MenuItem4.Enabled = False
        Me.MenuItem4.Index = 5
        Me.MenuItem4.Text = "---------------"
        'menu_pwd
        Me.menu_pwd.Index = 6
        Me.menu_pwd.Text = "修改密码"
        'MenuItem8
        Me.MenuItem8.Index = 4
        Me.MenuItem8.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.m_down56, Me.m_downEnc})
        Me.MenuItem8.Text = "软件下载"
        'm_down56
        Me.m_down56.Index = 0
        Me.m_down56.Text = "下载56云平台"
        'm_downEnc
        Me.m_downEnc.Index = 1
        Me.m_downEnc.Text = "下载物流e网通"
        'menu_sys
        Me.menu_sys.Index = 5
        Me.menu_sys.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.m_reg, Me.m_login, Me.m_logoff, Me.m_editpwd, Me.MenuItem6, Me.m_sysUpdate, Me.m_system, Me.menu_exit})
        Me.menu_sys.Text = "系统"
        'm_reg
        Me.m_reg.Index = 0
        Me.m_reg.Text = "注册用户"
        'm_login
        Me.m_login.Index = 1
        Me.m_login.Text = "会员登录"
        'm_logoff
        Me.m_logoff.Index = 2
        Me.m_logoff.Text = "切换帐号"
        Me.m_logoff.Visible = False
        'm_editpwd
        Me.m_editpwd.Index = 3
        Me.m_editpwd.Text = "修改密码"
        'MenuItem6
        Me.MenuItem6.Enabled = False
        Me.MenuItem6.Index = 4
        Me.MenuItem6.Text = "-------------"
        'm_sysUpdate
        Me.m_sysUpdate.Index = 5
        Me.m_sysUpdate.Text = "检查版本"
        'm_system
        Me.m_system.Index = 6
        Me.m_system.Text = "系统设置"
        'menu_exit
        Me.menu_exit.Index = 7
        Me.menu_exit.Text = "退出系统"
        'menu_help
        Me.menu_help.Index = 6
        Me.menu_help.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.m_56web, Me.MenuItem14, Me.m_feedback, Me.m_version, Me.m_about})
        Me.menu_help.Text = "帮助"
        'm_56web
        Me.m_56web.Index = 0
        Me.m_56web.Text = "56云网站"
        'MenuItem14
        Me.MenuItem14.Enabled = False
        Me.MenuItem14.Index = 1
        Me.MenuItem14.Text = "-------------"
        'm_feedback
        Me.m_feedback.Index = 2
        Me.m_feedback.Text = "意见反馈"
        'm_version
        Me.m_version.Index = 3
        Me.m_version.Text = "版本信息"
        'm_about
        Me.m_about.Index = 4
        Me.m_about.Text = "关于我们"
        'StatusBar1
        Me.StatusBar1.Location = New System.Drawing.Point(0, 660)
        Me.StatusBar1.Name = "StatusBar1"
        Me.StatusBar1.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.Bar_3, Me.Bar_2, Me.Bar_1})
        Me.StatusBar1.ShowPanels = True
        Me.StatusBar1.Size = New System.Drawing.Size(1058, 24)
        Me.StatusBar1.SizingGrip = False
        Me.StatusBar1.TabIndex = 1
        'Bar_3
        Me.Bar_3.Text = "当前版本："
        Me.Bar_3.Width = 160
        'Bar_2
        Me.Bar_2.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        Me.Bar_2.Style = System.Windows.Forms.StatusBarPanelStyle.OwnerDraw
        Me.Bar_2.Text = "广告："
        Me.Bar_2.Width = 748
        'Bar_1
        Me.Bar_1.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.Bar_1.Text = "56云平台"
        Me.Bar_1.Width = 150
        'b_other
        Me.b_other.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.b_other.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.b_other.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_other.Font = New System.Drawing.Font("宋体", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.b_other.ForeColor = System.Drawing.Color.Black
        Me.b_other.ImgLeft = 24
        Me.b_other.Location = New System.Drawing.Point(0, 224)
        Me.b_other.Name = "b_other"
        Me.b_other.NewNum = 0
        Me.b_other.Size = New System.Drawing.Size(160, 32)
        Me.b_other.TabIndex = 441
        Me.b_other.Text = "云曝光"
        Me.b_other.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.b_other.TextLeft = 24
        'list_leftbtn
        Me.list_leftbtn.ColorDepth = System.Windows.Forms.ColorDepth.Depth24Bit
        Me.list_leftbtn.ImageSize = New System.Drawing.Size(161, 30)
        Me.list_leftbtn.ImageStream = CType(resources.GetObject("list_leftbtn.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.list_leftbtn.TransparentColor = System.Drawing.Color.Transparent
        'b_secondtrade
        Me.b_secondtrade.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.b_secondtrade.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.b_secondtrade.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_secondtrade.Font = New System.Drawing.Font("宋体", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.b_secondtrade.ForeColor = System.Drawing.Color.Black
        Me.b_secondtrade.ImgLeft = 24
        Me.b_secondtrade.Location = New System.Drawing.Point(0, 96)
        Me.b_secondtrade.Name = "b_secondtrade"
        Me.b_secondtrade.NewNum = 0
        Me.b_secondtrade.Size = New System.Drawing.Size(160, 32)
        Me.b_secondtrade.TabIndex = 440
        Me.b_secondtrade.Text = "云交易"
        Me.b_secondtrade.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.b_secondtrade.TextLeft = 24
        'b_recruit
        Me.b_recruit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.b_recruit.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.b_recruit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_recruit.Font = New System.Drawing.Font("宋体", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.b_recruit.ForeColor = System.Drawing.Color.Black
        Me.b_recruit.ImgLeft = 24
        Me.b_recruit.Location = New System.Drawing.Point(0, 192)
        Me.b_recruit.Name = "b_recruit"
        Me.b_recruit.NewNum = 0
        Me.b_recruit.Size = New System.Drawing.Size(160, 32)
        Me.b_recruit.TabIndex = 439
        Me.b_recruit.Text = "云人才"
        Me.b_recruit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.b_recruit.TextLeft = 24
        'b_cooperate
        Me.b_cooperate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.b_cooperate.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.b_cooperate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_cooperate.Font = New System.Drawing.Font("宋体", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.b_cooperate.ForeColor = System.Drawing.Color.Black
        Me.b_cooperate.ImgLeft = 24
        Me.b_cooperate.Location = New System.Drawing.Point(0, 128)
        Me.b_cooperate.Name = "b_cooperate"
        Me.b_cooperate.NewNum = 0
        Me.b_cooperate.Size = New System.Drawing.Size(160, 32)
        Me.b_cooperate.TabIndex = 437
        Me.b_cooperate.Text = "云协作"
        Me.b_cooperate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.b_cooperate.TextLeft = 24
        'b_findBusi
        Me.b_findBusi.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.b_findBusi.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.b_findBusi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_findBusi.Font = New System.Drawing.Font("宋体", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.b_findBusi.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b_findBusi.ImgLeft = 24
        Me.b_findBusi.Location = New System.Drawing.Point(0, 64)
        Me.b_findBusi.Name = "b_findBusi"
        Me.b_findBusi.NewNum = 0
        Me.b_findBusi.Size = New System.Drawing.Size(160, 32)
        Me.b_findBusi.TabIndex = 436
        Me.b_findBusi.Text = "云车源"
        Me.b_findBusi.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.b_findBusi.TextLeft = 24
        'b_findCargo
        Me.b_findCargo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.b_findCargo.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.b_findCargo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_findCargo.Font = New System.Drawing.Font("宋体", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.b_findCargo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b_findCargo.ImgLeft = 0
        Me.b_findCargo.Location = New System.Drawing.Point(0, 32)
        Me.b_findCargo.Name = "b_findCargo"
        Me.b_findCargo.NewNum = 0
        Me.b_findCargo.Size = New System.Drawing.Size(160, 32)
        Me.b_findCargo.TabIndex = 299
        Me.b_findCargo.Text = "云货源"
        Me.b_findCargo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.b_findCargo.TextLeft = 24
        'l_title
        Me.l_title.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.l_title.BackColor = System.Drawing.Color.Transparent
        Me.l_title.ForeColor = System.Drawing.Color.FromArgb(CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer), CType(CType(33, Byte), Integer))
        Me.l_title.Location = New System.Drawing.Point(24, 6)
        Me.l_title.Name = "l_title"
        Me.l_title.Size = New System.Drawing.Size(608, 24)
        Me.l_title.TabIndex = 153
        Me.l_title.Text = "尊敬的客户，您当前是游客身份，可以免费查看云信息。8秒注册 ，登录 后即可发布和管理云信息。"
        Me.l_title.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'l_spread
        Me.l_spread.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.l_spread.BackColor = System.Drawing.SystemColors.Control
        Me.l_spread.LinkArea = New System.Windows.Forms.LinkArea(0, 22)
        Me.l_spread.Location = New System.Drawing.Point(176, 667)
        Me.l_spread.Name = "l_spread"
        Me.l_spread.Size = New System.Drawing.Size(264, 16)
        Me.l_spread.TabIndex = 46
        Me.l_spread.TabStop = True
        Me.l_spread.Tag = "http://www.shop.example/spreadpage/301.html"
        Me.l_spread.Text = "物流网：企业要腾飞，物流要上网"
        Me.l_spread.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'b_know
        Me.b_know.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.b_know.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.b_know.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_know.Font = New System.Drawing.Font("宋体", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.b_know.ForeColor = System.Drawing.Color.Black
        Me.b_know.ImgLeft = 24
        Me.b_know.Location = New System.Drawing.Point(0, 256)
        Me.b_know.Name = "b_know"
        Me.b_know.NewNum = 0
        Me.b_know.Size = New System.Drawing.Size(160, 32)
        Me.b_know.TabIndex = 444
        Me.b_know.Text = "云知道"
        Me.b_know.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.b_know.TextLeft = 24
        'b_recommand
        Me.b_recommand.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.b_recommand.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.b_recommand.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_recommand.Font = New System.Drawing.Font("宋体", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.b_recommand.ForeColor = System.Drawing.Color.Black
        Me.b_recommand.ImgLeft = 0
        Me.b_recommand.Location = New System.Drawing.Point(0, 0)
        Me.b_recommand.Name = "b_recommand"
        Me.b_recommand.NewNum = 0
        Me.b_recommand.Size = New System.Drawing.Size(160, 32)
        Me.b_recommand.TabIndex = 446
        Me.b_recommand.Text = "我关注的信息"
        Me.b_recommand.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.b_recommand.TextLeft = 5
        't_BarStatus
        Me.t_BarStatus.Interval = 1800000
        'cm_Notify
        Me.cm_Notify.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.m_show56yun, Me.m_checkupdate, Me.m_feedback1, Me.m_quit})
        'm_show56yun
        Me.m_show56yun.Index = 0
        Me.m_show56yun.Text = "56云平台"
        'm_checkupdate
        Me.m_checkupdate.Index = 1
        Me.m_checkupdate.Text = "检查版本"
        'm_feedback1
        Me.m_feedback1.Index = 2
        Me.m_feedback1.Text = "意见反馈"
        'm_quit
        Me.m_quit.Index = 3
        Me.m_quit.Text = "退出系统"
        'NotifyIcon1
        Me.NotifyIcon1.ContextMenu = Me.cm_Notify
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "56云平台"
        Me.NotifyIcon1.Visible = True
        'list_station
        Me.list_station.ColorDepth = System.Windows.Forms.ColorDepth.Depth24Bit
        Me.list_station.ImageSize = New System.Drawing.Size(60, 22)
        Me.list_station.ImageStream = CType(resources.GetObject("list_station.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.list_station.TransparentColor = System.Drawing.Color.Transparent
        'b_exit
        Me.b_exit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.b_exit.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.b_exit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_exit.Font = New System.Drawing.Font("宋体", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.b_exit.ForeColor = System.Drawing.Color.Black
        Me.b_exit.ImgLeft = 24
        Me.b_exit.Location = New System.Drawing.Point(0, 608)
        Me.b_exit.Name = "b_exit"
        Me.b_exit.NewNum = 0
        Me.b_exit.Size = New System.Drawing.Size(160, 32)
        Me.b_exit.TabIndex = 472
        Me.b_exit.Text = "退    出"
        Me.b_exit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.b_exit.TextLeft = 24
        'p_loginTitle
        Me.p_loginTitle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.p_loginTitle.BackColor = System.Drawing.Color.FromArgb(CType(CType(236, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.p_loginTitle.Controls.Add(Me.lnk_spread)
        Me.p_loginTitle.Controls.Add(Me.b_login)
        Me.p_loginTitle.Controls.Add(Me.b_reg)
        Me.p_loginTitle.Controls.Add(Me.l_title)
        Me.p_loginTitle.Location = New System.Drawing.Point(0, 0)
        Me.p_loginTitle.Name = "p_loginTitle"
        Me.p_loginTitle.Size = New System.Drawing.Size(896, 32)
        Me.p_loginTitle.TabIndex = 473
        'lnk_spread
        Me.lnk_spread.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lnk_spread.BackColor = System.Drawing.Color.Transparent
        Me.lnk_spread.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lnk_spread.LinkArea = New System.Windows.Forms.LinkArea(0, 29)
        Me.lnk_spread.LinkColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(132, Byte), Integer), CType(CType(193, Byte), Integer))
        Me.lnk_spread.Location = New System.Drawing.Point(616, 10)
        Me.lnk_spread.Name = "lnk_spread"
        Me.lnk_spread.Size = New System.Drawing.Size(272, 16)
        Me.lnk_spread.TabIndex = 301
        Me.lnk_spread.TabStop = True
        Me.lnk_spread.Tag = ""
        Me.lnk_spread.Text = "在平台上推广我的信息 服务热线：400-000-0000"
        Me.lnk_spread.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'b_login
        Me.b_login.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.b_login.LinkColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(132, Byte), Integer), CType(CType(193, Byte), Integer))
        Me.b_login.Location = New System.Drawing.Point(388, 11)
        Me.b_login.Name = "b_login"
        Me.b_login.Size = New System.Drawing.Size(29, 20)
        Me.b_login.TabIndex = 300
        Me.b_login.TabStop = True
        Me.b_login.Text = "登录"
        'b_reg
        Me.b_reg.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.b_reg.LinkColor = System.Drawing.Color.FromArgb(CType(CType(10, Byte), Integer), CType(CType(132, Byte), Integer), CType(CType(193, Byte), Integer))
        Me.b_reg.Location = New System.Drawing.Point(324, 11)
        Me.b_reg.Name = "b_reg"
        Me.b_reg.Size = New System.Drawing.Size(48, 20)
        Me.b_reg.TabIndex = 299
        Me.b_reg.TabStop = True
        Me.b_reg.Text = "8秒注册"
        'b_collection
        Me.b_collection.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.b_collection.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.b_collection.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_collection.Font = New System.Drawing.Font("宋体", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.b_collection.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.b_collection.ImgLeft = 24
        Me.b_collection.Location = New System.Drawing.Point(0, 576)
        Me.b_collection.Name = "b_collection"
        Me.b_collection.NewNum = 0
        Me.b_collection.Size = New System.Drawing.Size(160, 32)
        Me.b_collection.TabIndex = 475
        Me.b_collection.Text = "会员中心"
        Me.b_collection.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.b_collection.TextLeft = 24
        'b_addYun
        Me.b_addYun.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.b_addYun.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.b_addYun.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_addYun.Font = New System.Drawing.Font("宋体", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.b_addYun.ForeColor = System.Drawing.Color.Black
        Me.b_addYun.ImgLeft = 24
        Me.b_addYun.Location = New System.Drawing.Point(0, 512)
        Me.b_addYun.Name = "b_addYun"
        Me.b_addYun.NewNum = 0
        Me.b_addYun.Size = New System.Drawing.Size(160, 32)
        Me.b_addYun.TabIndex = 479
        Me.b_addYun.Text = "地区导航"
        Me.b_addYun.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.b_addYun.TextLeft = 24
        'Grid
        Me.Grid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Grid.EmbeddedNavigator.Name = ""
        Me.Grid.Location = New System.Drawing.Point(0, 168)
        Me.Grid.LookAndFeel.SkinName = "Money Twins"
        Me.Grid.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.Grid.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Grid.LookAndFeel.UseWindowsXPTheme = False
        Me.Grid.MainView = Me.GridView1
        Me.Grid.Name = "Grid"
        Me.Grid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEdit1})
        Me.Grid.Size = New System.Drawing.Size(897, 353)
        Me.Grid.TabIndex = 481
        Me.Grid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1, Me.YunMemberView})
        'GridView1
        Me.GridView1.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(122, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.GridView1.Appearance.FocusedRow.Font = New System.Drawing.Font("宋体", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.GridView1.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridView1.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridView1.Appearance.FocusedRow.Options.UseFont = True
        Me.GridView1.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridView1.Appearance.Row.Font = New System.Drawing.Font("宋体", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.GridView1.Appearance.Row.Options.UseFont = True
        Me.GridView1.Appearance.SelectedRow.Font = New System.Drawing.Font("宋体", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.GridView1.Appearance.SelectedRow.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.SelectedRow.Options.UseFont = True
        Me.GridView1.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn9, Me.GridColumn10, Me.GridColumn11, Me.GridColumn12, Me.GridColumn16, Me.GridColumn34, Me.GridColumn13, Me.GridColumn14, Me.GridColumn15, Me.GridColumn17, Me.GridColumn18, Me.GridColumn35, Me.GridColumn1})
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.None
        Me.GridView1.GridControl = Me.Grid
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsSelection.MultiSelect = True
        Me.GridView1.OptionsView.ShowColumnHeaders = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.OptionsView.ShowIndicator = False
        Me.GridView1.RowHeight = 32
        'GridColumn9
        Me.GridColumn9.Caption = "searchid"
        Me.GridColumn9.FieldName = "searchid"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.OptionsColumn.AllowEdit = False
        Me.GridColumn9.OptionsColumn.AllowIncrementalSearch = False
        Me.GridColumn9.OptionsColumn.AllowMove = False
        Me.GridColumn9.OptionsColumn.AllowSize = False
        Me.GridColumn9.OptionsColumn.ReadOnly = True
        'GridColumn10
        Me.GridColumn10.Caption = "id"
        Me.GridColumn10.FieldName = "id"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.OptionsColumn.AllowEdit = False
        Me.GridColumn10.OptionsColumn.AllowIncrementalSearch = False
        Me.GridColumn10.OptionsColumn.AllowMove = False
        Me.GridColumn10.OptionsColumn.AllowSize = False
        Me.GridColumn10.OptionsColumn.ReadOnly = True
        'GridColumn11
        Me.GridColumn11.Caption = "类别"
        Me.GridColumn11.ColumnEdit = Me.RepositoryItemTextEdit1
        Me.GridColumn11.FieldName = "类别"
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.OptionsColumn.AllowEdit = False
        Me.GridColumn11.OptionsColumn.AllowFocus = False
        Me.GridColumn11.OptionsColumn.AllowIncrementalSearch = False
        Me.GridColumn11.OptionsColumn.AllowMove = False
        Me.GridColumn11.OptionsColumn.AllowSize = False
        Me.GridColumn11.OptionsColumn.FixedWidth = True
        Me.GridColumn11.OptionsColumn.ReadOnly = True
        Me.GridColumn11.Visible = True
        Me.GridColumn11.VisibleIndex = 0
        Me.GridColumn11.Width = 80
        'RepositoryItemTextEdit1
        Me.RepositoryItemTextEdit1.AutoHeight = False
        Me.RepositoryItemTextEdit1.Name = "RepositoryItemTextEdit1"
        'GridColumn12
        Me.GridColumn12.Caption = "信息内容"
        Me.GridColumn12.ColumnEdit = Me.RepositoryItemTextEdit1
        Me.GridColumn12.FieldName = "drawStrInfo"
        Me.GridColumn12.Name = "GridColumn12"
        Me.GridColumn12.OptionsColumn.AllowEdit = False
        Me.GridColumn12.OptionsColumn.AllowFocus = False
        Me.GridColumn12.OptionsColumn.AllowIncrementalSearch = False
        Me.GridColumn12.OptionsColumn.AllowMove = False
        Me.GridColumn12.OptionsColumn.AllowSize = False
        Me.GridColumn12.OptionsColumn.ReadOnly = True
        Me.GridColumn12.Visible = True
        Me.GridColumn12.VisibleIndex = 1
        Me.GridColumn12.Width = 458
        'GridColumn16
        Me.GridColumn16.Caption = "关注度"
        Me.GridColumn16.ColumnEdit = Me.RepositoryItemTextEdit1
        Me.GridColumn16.FieldName = "关注度"
        Me.GridColumn16.Name = "GridColumn16"
        Me.GridColumn16.OptionsColumn.AllowEdit = False
        Me.GridColumn16.OptionsColumn.AllowIncrementalSearch = False
        Me.GridColumn16.OptionsColumn.AllowMove = False
        Me.GridColumn16.OptionsColumn.FixedWidth = True
        Me.GridColumn16.OptionsColumn.ReadOnly = True
        Me.GridColumn16.Visible = True
        Me.GridColumn16.VisibleIndex = 2
        Me.GridColumn16.Width = 80
        'GridColumn34
        Me.GridColumn34.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn34.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn34.Caption = "回复状态"
        Me.GridColumn34.ColumnEdit = Me.RepositoryItemTextEdit1
        Me.GridColumn34.FieldName = "回复"
        Me.GridColumn34.Name = "GridColumn34"
        Me.GridColumn34.OptionsColumn.AllowEdit = False
        Me.GridColumn34.OptionsColumn.AllowIncrementalSearch = False
        Me.GridColumn34.OptionsColumn.AllowMove = False
        Me.GridColumn34.OptionsColumn.FixedWidth = True
        Me.GridColumn34.OptionsColumn.ReadOnly = True
        Me.GridColumn34.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        Me.GridColumn34.Visible = True
        Me.GridColumn34.VisibleIndex = 3
        Me.GridColumn34.Width = 80
        'GridColumn13
        Me.GridColumn13.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn13.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn13.Caption = "发布时间"
        Me.GridColumn13.ColumnEdit = Me.RepositoryItemTextEdit1
        Me.GridColumn13.DisplayFormat.FormatString = "yyyy-MM-dd HH:mm"
        Me.GridColumn13.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn13.FieldName = "发布时间"
        Me.GridColumn13.Name = "GridColumn13"
        Me.GridColumn13.OptionsColumn.AllowEdit = False
        Me.GridColumn13.OptionsColumn.AllowIncrementalSearch = False
        Me.GridColumn13.OptionsColumn.AllowMove = False
        Me.GridColumn13.OptionsColumn.AllowSize = False
        Me.GridColumn13.OptionsColumn.FixedWidth = True
        Me.GridColumn13.OptionsColumn.ReadOnly = True
        Me.GridColumn13.Visible = True
        Me.GridColumn13.VisibleIndex = 4
        Me.GridColumn13.Width = 135
        'GridColumn14
        Me.GridColumn14.Caption = "isdel"
        Me.GridColumn14.FieldName = "isdel"
        Me.GridColumn14.Name = "GridColumn14"
        Me.GridColumn14.OptionsColumn.AllowEdit = False
        Me.GridColumn14.OptionsColumn.AllowIncrementalSearch = False
        Me.GridColumn14.OptionsColumn.AllowMove = False
        Me.GridColumn14.OptionsColumn.AllowSize = False
        Me.GridColumn14.OptionsColumn.ReadOnly = True
        'GridColumn15
        Me.GridColumn15.Caption = "isstate"
        Me.GridColumn15.FieldName = "isstate"
        Me.GridColumn15.Name = "GridColumn15"
        Me.GridColumn15.OptionsColumn.AllowEdit = False
        Me.GridColumn15.OptionsColumn.AllowIncrementalSearch = False
        Me.GridColumn15.OptionsColumn.AllowMove = False
        Me.GridColumn15.OptionsColumn.AllowSize = False
        Me.GridColumn15.OptionsColumn.ReadOnly = True
        'GridColumn17
        Me.GridColumn17.Caption = "tablename"
        Me.GridColumn17.FieldName = "tablename"
        Me.GridColumn17.Name = "GridColumn17"
        Me.GridColumn17.OptionsColumn.AllowEdit = False
        Me.GridColumn17.OptionsColumn.AllowIncrementalSearch = False
        Me.GridColumn17.OptionsColumn.AllowMove = False
        Me.GridColumn17.OptionsColumn.AllowSize = False
        Me.GridColumn17.OptionsColumn.ReadOnly = True
        'GridColumn18
        Me.GridColumn18.Caption = "istop"
        Me.GridColumn18.FieldName = "istop"
        Me.GridColumn18.Name = "GridColumn18"
        Me.GridColumn18.OptionsColumn.AllowEdit = False
        'GridColumn35
        Me.GridColumn35.Caption = "replynum"
        Me.GridColumn35.FieldName = "replynum"
        Me.GridColumn35.Name = "GridColumn35"
        Me.GridColumn35.OptionsColumn.AllowEdit = False
        Me.GridColumn35.OptionsColumn.AllowFocus = False
        Me.GridColumn35.OptionsColumn.AllowIncrementalSearch = False
        Me.GridColumn35.OptionsColumn.AllowMove = False
        Me.GridColumn35.OptionsColumn.AllowSize = False
        Me.GridColumn35.OptionsColumn.ReadOnly = True
        Me.GridColumn35.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        'GridColumn1
        Me.GridColumn1.Caption = "信息内容"
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub

End Class
