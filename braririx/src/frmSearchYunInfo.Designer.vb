Partial Class frmSearchYunInfo
    Inherits _lanteFen.FormCss

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它.  
    '不要使用代码编辑器修改它.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmSearchYunInfo))
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject
        Me.b_exit = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.b_Sear_9 = New System.Windows.Forms.Label
        Me.img_sear = New System.Windows.Forms.ImageList(Me.components)
        Me.b_Sear_7 = New System.Windows.Forms.Label
        Me.b_Sear_6 = New System.Windows.Forms.Label
        Me.b_Sear_5 = New System.Windows.Forms.Label
        Me.img_sear1 = New System.Windows.Forms.ImageList(Me.components)
        Me.b_Sear_4 = New System.Windows.Forms.Label
        Me.b_Sear_3 = New System.Windows.Forms.Label
        Me.b_Sear_2 = New System.Windows.Forms.Label
        Me.b_Sear_1 = New System.Windows.Forms.Label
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.b_go560Mall = New System.Windows.Forms.Label
        Me.l_search_t = New _lanteFen.displaySearchLabel
        Me.Grid = New DevExpress.XtraGrid.GridControl
        Me.YunMemberView = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn9 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn12 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn13 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn14 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn19 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn20 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn21 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn23 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn25 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn26 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn27 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn28 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemImageComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        Me.RepositoryItemComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox
        Me.RepositoryItemImageComboBox2 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        Me.btn_viewdetail = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
        Me.SearchInfoView = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridColumn40 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn39 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn41 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn7 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn45 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn42 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.SearchYunView = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn8 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn37 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.p_YunSear2 = New System.Windows.Forms.Panel
        Me.t_key_s2 = New System.Windows.Forms.TextBox
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.b_AdvanceSearch2 = New DevExpress.XtraEditors.SimpleButton
        Me.p_AdvanceSearch = New System.Windows.Forms.Panel
        Me.p_YunSear3 = New System.Windows.Forms.Panel
        Me.b_AdvanceSearch3 = New DevExpress.XtraEditors.SimpleButton
        Me.t_key_s3 = New System.Windows.Forms.TextBox
        Me.t_key3 = New DevExpress.XtraEditors.ComboBoxEdit
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.b_Sear_10 = New System.Windows.Forms.Label
        Me.p_AdvanceSearResult = New System.Windows.Forms.Panel
        Me.lnk_addinfo = New System.Windows.Forms.LinkLabel
        Me.Label41 = New System.Windows.Forms.Label
        Me.img_icon = New System.Windows.Forms.ImageList(Me.components)
        Me.Label10 = New System.Windows.Forms.Label
        Me.p_YunSear1.SuspendLayout()
        CType(Me.t_key2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_key1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.YunMemberView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_viewdetail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchInfoView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchYunView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.p_YunSear2.SuspendLayout()
        Me.p_AdvanceSearch.SuspendLayout()
        Me.p_YunSear3.SuspendLayout()
        CType(Me.t_key3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.p_AdvanceSearResult.SuspendLayout()
        Me.SuspendLayout()
        '
        'b_exit
        '
        Me.b_exit.BackColor = System.Drawing.Color.Transparent
        Me.b_exit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_exit.Location = New System.Drawing.Point(848, 0)
        Me.b_exit.Name = "b_exit"
        Me.b_exit.Size = New System.Drawing.Size(40, 16)
        Me.b_exit.TabIndex = 488
        '
        'Label23
        '
        Me.Label23.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.Label23.ForeColor = System.Drawing.Color.DarkGoldenrod
        Me.Label23.Location = New System.Drawing.Point(48, 93)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(80, 16)
        Me.Label23.TabIndex = 498
        Me.Label23.Text = "  热门分类："
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'b_Sear_9
        '
        Me.b_Sear_9.BackColor = System.Drawing.Color.Transparent
        Me.b_Sear_9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_Sear_9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.b_Sear_9.ImageIndex = 1
        Me.b_Sear_9.ImageList = Me.img_sear
        Me.b_Sear_9.Location = New System.Drawing.Point(506, 21)
        Me.b_Sear_9.Name = "b_Sear_9"
        Me.b_Sear_9.Size = New System.Drawing.Size(60, 22)
        Me.b_Sear_9.TabIndex = 497
        Me.b_Sear_9.Text = "搜云货主"
        Me.b_Sear_9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'img_sear
        '
        Me.img_sear.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.img_sear.ImageSize = New System.Drawing.Size(60, 23)
        Me.img_sear.ImageStream = CType(resources.GetObject("img_sear.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.img_sear.TransparentColor = System.Drawing.Color.Transparent
        '
        'b_Sear_7
        '
        Me.b_Sear_7.BackColor = System.Drawing.Color.Transparent
        Me.b_Sear_7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_Sear_7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.b_Sear_7.ImageIndex = 1
        Me.b_Sear_7.ImageList = Me.img_sear
        Me.b_Sear_7.Location = New System.Drawing.Point(442, 21)
        Me.b_Sear_7.Name = "b_Sear_7"
        Me.b_Sear_7.Size = New System.Drawing.Size(60, 22)
        Me.b_Sear_7.TabIndex = 496
        Me.b_Sear_7.Text = "搜云知道"
        Me.b_Sear_7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'b_Sear_6
        '
        Me.b_Sear_6.BackColor = System.Drawing.Color.Transparent
        Me.b_Sear_6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_Sear_6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.b_Sear_6.ImageIndex = 1
        Me.b_Sear_6.ImageList = Me.img_sear
        Me.b_Sear_6.Location = New System.Drawing.Point(378, 21)
        Me.b_Sear_6.Name = "b_Sear_6"
        Me.b_Sear_6.Size = New System.Drawing.Size(60, 22)
        Me.b_Sear_6.TabIndex = 495
        Me.b_Sear_6.Text = "搜诚信"
        Me.b_Sear_6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'b_Sear_5
        '
        Me.b_Sear_5.BackColor = System.Drawing.Color.Transparent
        Me.b_Sear_5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_Sear_5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.b_Sear_5.ImageIndex = 1
        Me.b_Sear_5.ImageList = Me.img_sear1
        Me.b_Sear_5.Location = New System.Drawing.Point(296, 21)
        Me.b_Sear_5.Name = "b_Sear_5"
        Me.b_Sear_5.Size = New System.Drawing.Size(78, 22)
        Me.b_Sear_5.TabIndex = 494
        Me.b_Sear_5.Text = "搜求职招聘"
        Me.b_Sear_5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'img_sear1
        '
        Me.img_sear1.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.img_sear1.ImageSize = New System.Drawing.Size(78, 23)
        Me.img_sear1.ImageStream = CType(resources.GetObject("img_sear1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.img_sear1.TransparentColor = System.Drawing.Color.Transparent
        '
        'b_Sear_4
        '
        Me.b_Sear_4.BackColor = System.Drawing.Color.Transparent
        Me.b_Sear_4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_Sear_4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.b_Sear_4.ImageIndex = 1
        Me.b_Sear_4.ImageList = Me.img_sear
        Me.b_Sear_4.Location = New System.Drawing.Point(232, 21)
        Me.b_Sear_4.Name = "b_Sear_4"
        Me.b_Sear_4.Size = New System.Drawing.Size(60, 22)
        Me.b_Sear_4.TabIndex = 493
        Me.b_Sear_4.Text = "搜云协作"
        Me.b_Sear_4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'b_Sear_3
        '
        Me.b_Sear_3.BackColor = System.Drawing.Color.Transparent
        Me.b_Sear_3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_Sear_3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.b_Sear_3.ImageIndex = 1
        Me.b_Sear_3.ImageList = Me.img_sear
        Me.b_Sear_3.Location = New System.Drawing.Point(168, 21)
        Me.b_Sear_3.Name = "b_Sear_3"
        Me.b_Sear_3.Size = New System.Drawing.Size(60, 22)
        Me.b_Sear_3.TabIndex = 492
        Me.b_Sear_3.Text = "搜云交易"
        Me.b_Sear_3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'b_Sear_2
        '
        Me.b_Sear_2.BackColor = System.Drawing.Color.Transparent
        Me.b_Sear_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_Sear_2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.b_Sear_2.ImageIndex = 1
        Me.b_Sear_2.ImageList = Me.img_sear
        Me.b_Sear_2.Location = New System.Drawing.Point(104, 21)
        Me.b_Sear_2.Name = "b_Sear_2"
        Me.b_Sear_2.Size = New System.Drawing.Size(60, 22)
        Me.b_Sear_2.TabIndex = 491
        Me.b_Sear_2.Text = "搜云车源"
        Me.b_Sear_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'b_Sear_1
        '
        Me.b_Sear_1.BackColor = System.Drawing.Color.Transparent
        Me.b_Sear_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_Sear_1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.b_Sear_1.ImageIndex = 0
        Me.b_Sear_1.ImageList = Me.img_sear
        Me.b_Sear_1.Location = New System.Drawing.Point(40, 21)
        Me.b_Sear_1.Name = "b_Sear_1"
        Me.b_Sear_1.Size = New System.Drawing.Size(60, 22)
        Me.b_Sear_1.TabIndex = 490
        Me.b_Sear_1.Text = "搜云货源"
        Me.b_Sear_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'p_YunSear1
        '
        Me.p_YunSear1.BackColor = System.Drawing.Color.FromArgb(CType(CType(17, Byte), Integer), CType(CType(136, Byte), Integer), CType(CType(193, Byte), Integer))
        Me.p_YunSear1.Controls.Add(Me.t_key_s)
        Me.p_YunSear1.Controls.Add(Me.Label43)
        Me.p_YunSear1.Controls.Add(Me.t_key2)
        Me.p_YunSear1.Controls.Add(Me.t_key1)
        Me.p_YunSear1.Controls.Add(Me.b_AdvanceSearch1)
        Me.p_YunSear1.Controls.Add(Me.Label45)
        Me.p_YunSear1.Controls.Add(Me.Label46)
        Me.p_YunSear1.Controls.Add(Me.Label33)
        Me.p_YunSear1.Controls.Add(Me.Label31)
        Me.p_YunSear1.Controls.Add(Me.Label20)
        Me.p_YunSear1.Location = New System.Drawing.Point(16, 43)
        Me.p_YunSear1.Name = "p_YunSear1"
        Me.p_YunSear1.Size = New System.Drawing.Size(636, 42)
        Me.p_YunSear1.TabIndex = 489
        '
        't_key_s
        '
        Me.t_key_s.AutoSize = False
        Me.t_key_s.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.t_key_s.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.t_key_s.Font = New System.Drawing.Font("宋体", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.t_key_s.Location = New System.Drawing.Point(398, 15)
        Me.t_key_s.MaxLength = 50
        Me.t_key_s.Name = "t_key_s"
        Me.t_key_s.Size = New System.Drawing.Size(128, 18)
        Me.t_key_s.TabIndex = 447
        Me.t_key_s.Text = ""
        '
        'Label43
        '
        Me.Label43.BackColor = System.Drawing.Color.Transparent
        Me.Label43.ForeColor = System.Drawing.Color.White
        Me.Label43.Image = CType(resources.GetObject("Label43.Image"), System.Drawing.Image)
        Me.Label43.Location = New System.Drawing.Point(384, 8)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(145, 28)
        Me.Label43.TabIndex = 444
        '
        't_key2
        '
        Me.t_key2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.t_key2.EditValue = ""
        Me.t_key2.Location = New System.Drawing.Point(226, 13)
        Me.t_key2.Name = "t_key2"
        Me.t_key2.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.t_key2.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_key2.Properties.Appearance.Options.UseBackColor = True
        Me.t_key2.Properties.Appearance.Options.UseFont = True
        Me.t_key2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.t_key2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.t_key2.Properties.LookAndFeel.SkinName = "Money Twins"
        Me.t_key2.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_key2.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_key2.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_key2.Properties.MaxLength = 50
        Me.t_key2.Size = New System.Drawing.Size(102, 18)
        Me.t_key2.TabIndex = 443
        '
        't_key1
        '
        Me.t_key1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.t_key1.BackgroundImage = CType(resources.GetObject("t_key1.BackgroundImage"), System.Drawing.Image)
        Me.t_key1.EditValue = ""
        Me.t_key1.Location = New System.Drawing.Point(58, 13)
        Me.t_key1.Name = "t_key1"
        Me.t_key1.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.t_key1.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_key1.Properties.Appearance.Options.UseBackColor = True
        Me.t_key1.Properties.Appearance.Options.UseFont = True
        Me.t_key1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.t_key1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.t_key1.Properties.LookAndFeel.SkinName = "Money Twins"
        Me.t_key1.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_key1.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_key1.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_key1.Properties.MaxLength = 50
        Me.t_key1.Size = New System.Drawing.Size(102, 18)
        Me.t_key1.TabIndex = 442
        '
        'b_AdvanceSearch1
        '
        Me.b_AdvanceSearch1.Appearance.ForeColor = System.Drawing.Color.Black
        Me.b_AdvanceSearch1.Appearance.Options.UseForeColor = True
        Me.b_AdvanceSearch1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_AdvanceSearch1.Image = CType(resources.GetObject("b_AdvanceSearch1.Image"), System.Drawing.Image)
        Me.b_AdvanceSearch1.ImageAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.b_AdvanceSearch1.Location = New System.Drawing.Point(539, 6)
        Me.b_AdvanceSearch1.LookAndFeel.SkinName = "Money Twins"
        Me.b_AdvanceSearch1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_AdvanceSearch1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_AdvanceSearch1.LookAndFeel.UseWindowsXPTheme = False
        Me.b_AdvanceSearch1.Name = "b_AdvanceSearch1"
        Me.b_AdvanceSearch1.Size = New System.Drawing.Size(88, 32)
        Me.b_AdvanceSearch1.TabIndex = 340
        Me.b_AdvanceSearch1.Text = "搜索"
        '
        'Label45
        '
        Me.Label45.BackColor = System.Drawing.Color.Transparent
        Me.Label45.ForeColor = System.Drawing.Color.White
        Me.Label45.Image = CType(resources.GetObject("Label45.Image"), System.Drawing.Image)
        Me.Label45.Location = New System.Drawing.Point(50, 8)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(115, 28)
        Me.Label45.TabIndex = 445
        '
        'Label46
        '
        Me.Label46.BackColor = System.Drawing.Color.Transparent
        Me.Label46.ForeColor = System.Drawing.Color.White
        Me.Label46.Image = CType(resources.GetObject("Label46.Image"), System.Drawing.Image)
        Me.Label46.Location = New System.Drawing.Point(218, 8)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(115, 28)
        Me.Label46.TabIndex = 446
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.ForeColor = System.Drawing.Color.White
        Me.Label33.Location = New System.Drawing.Point(342, 16)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(49, 16)
        Me.Label33.TabIndex = 342
        Me.Label33.Text = "关键字"
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.ForeColor = System.Drawing.Color.White
        Me.Label31.Location = New System.Drawing.Point(8, 16)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(51, 16)
        Me.Label31.TabIndex = 309
        Me.Label31.Text = "起始地"
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.ForeColor = System.Drawing.Color.White
        Me.Label20.Location = New System.Drawing.Point(176, 16)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(51, 16)
        Me.Label20.TabIndex = 311
        Me.Label20.Text = "目的地"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(40, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 23)
        Me.Label1.TabIndex = 544
        Me.Label1.Text = "物流平台云搜索"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'b_go560Mall
        '
        Me.b_go560Mall.BackColor = System.Drawing.Color.Transparent
        Me.b_go560Mall.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_go560Mall.Location = New System.Drawing.Point(576, 8)
        Me.b_go560Mall.Name = "b_go560Mall"
        Me.b_go560Mall.Size = New System.Drawing.Size(232, 24)
        Me.b_go560Mall.TabIndex = 545
        '
        'l_search_t
        '
        Me.l_search_t.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.l_search_t.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.l_search_t.ForeColor = System.Drawing.Color.Navy
        Me.l_search_t.Location = New System.Drawing.Point(3, 153)
        Me.l_search_t.Name = "l_search_t"
        Me.l_search_t.SearKey1 = ""
        Me.l_search_t.SearKey2 = ""
        Me.l_search_t.SearKey3 = ""
        Me.l_search_t.SearRowCount = 0
        Me.l_search_t.SearTime = "0"
        Me.l_search_t.SearType = 0
        Me.l_search_t.Size = New System.Drawing.Size(894, 33)
        Me.l_search_t.TabIndex = 546
        '
        'Grid
        '
        '
        'Grid.EmbeddedNavigator
        '
        Me.Grid.EmbeddedNavigator.Name = ""
        Me.Grid.Location = New System.Drawing.Point(4, 186)
        Me.Grid.LookAndFeel.SkinName = "Money Twins"
        Me.Grid.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.Grid.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Grid.LookAndFeel.UseWindowsXPTheme = False
        Me.Grid.MainView = Me.YunMemberView
        Me.Grid.Name = "Grid"
        Me.Grid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageComboBox1, Me.RepositoryItemComboBox1, Me.RepositoryItemImageComboBox2, Me.btn_viewdetail})
        Me.Grid.Size = New System.Drawing.Size(894, 370)
        Me.Grid.TabIndex = 547
        Me.Grid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.YunMemberView, Me.SearchInfoView, Me.SearchYunView})
        '
        'YunMemberView
        '
        Me.YunMemberView.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(122, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.YunMemberView.Appearance.FocusedRow.Font = New System.Drawing.Font("宋体", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.YunMemberView.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.YunMemberView.Appearance.FocusedRow.Options.UseBackColor = True
        Me.YunMemberView.Appearance.FocusedRow.Options.UseFont = True
        Me.YunMemberView.Appearance.FocusedRow.Options.UseForeColor = True
        Me.YunMemberView.Appearance.Row.Font = New System.Drawing.Font("宋体", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.YunMemberView.Appearance.Row.Options.UseFont = True
        Me.YunMemberView.Appearance.SelectedRow.Font = New System.Drawing.Font("宋体", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.YunMemberView.Appearance.SelectedRow.ForeColor = System.Drawing.Color.Black
        Me.YunMemberView.Appearance.SelectedRow.Options.UseFont = True
        Me.YunMemberView.Appearance.SelectedRow.Options.UseForeColor = True
        Me.YunMemberView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn9, Me.GridColumn10, Me.GridColumn11, Me.GridColumn12, Me.GridColumn13, Me.GridColumn14, Me.GridColumn19, Me.GridColumn20, Me.GridColumn21, Me.GridColumn23, Me.GridColumn25, Me.GridColumn26, Me.GridColumn27, Me.GridColumn28})
        Me.YunMemberView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.None
        Me.YunMemberView.GridControl = Me.Grid
        Me.YunMemberView.Name = "YunMemberView"
        Me.YunMemberView.OptionsBehavior.KeepGroupExpandedOnSorting = False
        Me.YunMemberView.OptionsCustomization.AllowColumnMoving = False
        Me.YunMemberView.OptionsCustomization.AllowColumnResizing = False
        Me.YunMemberView.OptionsCustomization.AllowFilter = False
        Me.YunMemberView.OptionsCustomization.AllowGroup = False
        Me.YunMemberView.OptionsCustomization.AllowSort = False
        Me.YunMemberView.OptionsMenu.EnableColumnMenu = False
        Me.YunMemberView.OptionsMenu.EnableFooterMenu = False
        Me.YunMemberView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.YunMemberView.OptionsSelection.MultiSelect = True
        Me.YunMemberView.OptionsView.ShowDetailButtons = False
        Me.YunMemberView.OptionsView.ShowFilterPanel = False
        Me.YunMemberView.OptionsView.ShowGroupPanel = False
        Me.YunMemberView.OptionsView.ShowIndicator = False
        Me.YunMemberView.RowHeight = 32
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "GridColumn2"
        Me.GridColumn1.FieldName = "id"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.AllowEdit = False
        Me.GridColumn1.OptionsColumn.AllowFocus = False
        Me.GridColumn1.OptionsColumn.AllowIncrementalSearch = False
        Me.GridColumn1.OptionsColumn.AllowMove = False
        Me.GridColumn1.OptionsColumn.AllowSize = False
        '
        'GridColumn9
        '
        Me.GridColumn9.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn9.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn9.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn9.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn9.Caption = "会员名称"
        Me.GridColumn9.FieldName = "drawName"
        Me.GridColumn9.Name = "GridColumn9"
        Me.GridColumn9.OptionsColumn.AllowEdit = False
        Me.GridColumn9.OptionsColumn.AllowFocus = False
        Me.GridColumn9.OptionsColumn.AllowIncrementalSearch = False
        Me.GridColumn9.OptionsColumn.AllowMove = False
        Me.GridColumn9.OptionsColumn.AllowSize = False
        Me.GridColumn9.OptionsColumn.FixedWidth = True
        Me.GridColumn9.Visible = True
        Me.GridColumn9.VisibleIndex = 0
        Me.GridColumn9.Width = 178
        '
        'GridColumn10
        '
        Me.GridColumn10.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn10.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn10.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn10.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn10.Caption = "会员来源"
        Me.GridColumn10.FieldName = "会员来源"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.OptionsColumn.AllowEdit = False
        Me.GridColumn10.OptionsColumn.AllowFocus = False
        Me.GridColumn10.OptionsColumn.AllowIncrementalSearch = False
        Me.GridColumn10.OptionsColumn.AllowMove = False
        Me.GridColumn10.OptionsColumn.AllowSize = False
        Me.GridColumn10.OptionsColumn.FixedWidth = True
        Me.GridColumn10.Visible = True
        Me.GridColumn10.VisibleIndex = 1
        Me.GridColumn10.Width = 100
        '
        'GridColumn11
        '
        Me.GridColumn11.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn11.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn11.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn11.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn11.Caption = "所在地区"
        Me.GridColumn11.FieldName = "所在地区"
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.OptionsColumn.AllowEdit = False
        Me.GridColumn11.OptionsColumn.AllowFocus = False
        Me.GridColumn11.OptionsColumn.AllowIncrementalSearch = False
        Me.GridColumn11.OptionsColumn.AllowMove = False
        Me.GridColumn11.OptionsColumn.AllowSize = False
        Me.GridColumn11.OptionsColumn.FixedWidth = True
        Me.GridColumn11.Visible = True
        Me.GridColumn11.VisibleIndex = 2
        Me.GridColumn11.Width = 149
        '
        'GridColumn12
        '
        Me.GridColumn12.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn12.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn12.Caption = "业务覆盖地区"
        Me.GridColumn12.FieldName = "mainop"
        Me.GridColumn12.Name = "GridColumn12"
        Me.GridColumn12.OptionsColumn.AllowEdit = False
        Me.GridColumn12.OptionsColumn.AllowFocus = False
        Me.GridColumn12.OptionsColumn.AllowIncrementalSearch = False
        Me.GridColumn12.OptionsColumn.AllowMove = False
        Me.GridColumn12.OptionsColumn.AllowSize = False
        Me.GridColumn12.Visible = True
        Me.GridColumn12.VisibleIndex = 3
        Me.GridColumn12.Width = 256
        '
        'GridColumn13
        '
        Me.GridColumn13.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn13.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn13.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn13.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn13.Caption = "发布信息数"
        Me.GridColumn13.FieldName = "addyunnum"
        Me.GridColumn13.Name = "GridColumn13"
        Me.GridColumn13.OptionsColumn.AllowEdit = False
        Me.GridColumn13.OptionsColumn.AllowFocus = False
        Me.GridColumn13.OptionsColumn.AllowIncrementalSearch = False
        Me.GridColumn13.OptionsColumn.AllowMove = False
        Me.GridColumn13.OptionsColumn.AllowSize = False
        Me.GridColumn13.OptionsColumn.FixedWidth = True
        Me.GridColumn13.Width = 90
        '
        'GridColumn14
        '
        Me.GridColumn14.FieldName = "drawClick"
        Me.GridColumn14.MinWidth = 90
        Me.GridColumn14.Name = "GridColumn14"
        Me.GridColumn14.OptionsColumn.AllowEdit = False
        Me.GridColumn14.OptionsColumn.AllowFocus = False
        Me.GridColumn14.OptionsColumn.AllowIncrementalSearch = False
        Me.GridColumn14.OptionsColumn.AllowMove = False
        Me.GridColumn14.OptionsColumn.AllowSize = False
        Me.GridColumn14.OptionsColumn.FixedWidth = True
        Me.GridColumn14.Visible = True
        Me.GridColumn14.VisibleIndex = 4
        Me.GridColumn14.Width = 90
        '
        'GridColumn19
        '
        Me.GridColumn19.Caption = "userno"
        Me.GridColumn19.FieldName = "userno"
        Me.GridColumn19.Name = "GridColumn19"
        Me.GridColumn19.OptionsColumn.AllowEdit = False
        Me.GridColumn19.OptionsColumn.AllowFocus = False
        Me.GridColumn19.OptionsColumn.AllowIncrementalSearch = False
        Me.GridColumn19.OptionsColumn.AllowMove = False
        Me.GridColumn19.OptionsColumn.AllowSize = False
        '
        'GridColumn20
        '
        Me.GridColumn20.Caption = "Province"
        Me.GridColumn20.FieldName = "province"
        Me.GridColumn20.Name = "GridColumn20"
        Me.GridColumn20.OptionsColumn.AllowEdit = False
        Me.GridColumn20.OptionsColumn.AllowFocus = False
        Me.GridColumn20.OptionsColumn.AllowIncrementalSearch = False
        Me.GridColumn20.OptionsColumn.AllowMove = False
        Me.GridColumn20.OptionsColumn.AllowSize = False
        '
        'GridColumn21
        '
        Me.GridColumn21.Caption = "Prefecture"
        Me.GridColumn21.FieldName = "prefecture"
        Me.GridColumn21.Name = "GridColumn21"
        Me.GridColumn21.OptionsColumn.AllowEdit = False
        Me.GridColumn21.OptionsColumn.AllowFocus = False
        Me.GridColumn21.OptionsColumn.AllowIncrementalSearch = False
        Me.GridColumn21.OptionsColumn.AllowMove = False
        Me.GridColumn21.OptionsColumn.AllowSize = False
        '
        'GridColumn23
        '
        Me.GridColumn23.Caption = "County"
        Me.GridColumn23.FieldName = "county"
        Me.GridColumn23.Name = "GridColumn23"
        Me.GridColumn23.OptionsColumn.AllowEdit = False
        Me.GridColumn23.OptionsColumn.AllowFocus = False
        Me.GridColumn23.OptionsColumn.AllowIncrementalSearch = False
        Me.GridColumn23.OptionsColumn.AllowMove = False
        Me.GridColumn23.OptionsColumn.AllowSize = False
        '
        'GridColumn25
        '
        Me.GridColumn25.Caption = "MemberFrom"
        Me.GridColumn25.FieldName = "memberfrom"
        Me.GridColumn25.Name = "GridColumn25"
        Me.GridColumn25.OptionsColumn.AllowEdit = False
        Me.GridColumn25.OptionsColumn.AllowFocus = False
        Me.GridColumn25.OptionsColumn.AllowIncrementalSearch = False
        Me.GridColumn25.OptionsColumn.AllowMove = False
        Me.GridColumn25.OptionsColumn.AllowSize = False
        '
        'GridColumn26
        '
        Me.GridColumn26.Caption = "GridColumn26"
        Me.GridColumn26.FieldName = "company"
        Me.GridColumn26.Name = "GridColumn26"
        Me.GridColumn26.OptionsColumn.AllowFocus = False
        Me.GridColumn26.OptionsColumn.AllowIncrementalSearch = False
        Me.GridColumn26.OptionsColumn.AllowMove = False
        Me.GridColumn26.OptionsColumn.AllowSize = False
        '
        'GridColumn27
        '
        Me.GridColumn27.Caption = "GridColumn27"
        Me.GridColumn27.FieldName = "membertype"
        Me.GridColumn27.Name = "GridColumn27"
        Me.GridColumn27.OptionsColumn.AllowIncrementalSearch = False
        Me.GridColumn27.OptionsColumn.AllowMove = False
        Me.GridColumn27.OptionsColumn.AllowSize = False
        '
        'GridColumn28
        '
        Me.GridColumn28.Caption = "GridColumn28"
        Me.GridColumn28.FieldName = "mob"
        Me.GridColumn28.Name = "GridColumn28"
        Me.GridColumn28.OptionsColumn.AllowFocus = False
        Me.GridColumn28.OptionsColumn.AllowIncrementalSearch = False
        Me.GridColumn28.OptionsColumn.AllowMove = False
        Me.GridColumn28.OptionsColumn.AllowSize = False
        '
        'RepositoryItemImageComboBox1
        '
        Me.RepositoryItemImageComboBox1.AutoHeight = False
        Me.RepositoryItemImageComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageComboBox1.Items.AddRange(New Object() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("云货源描述", "云货源", 0)})
        Me.RepositoryItemImageComboBox1.Name = "RepositoryItemImageComboBox1"
        '
        'RepositoryItemComboBox1
        '
        Me.RepositoryItemComboBox1.AutoHeight = False
        Me.RepositoryItemComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBox1.Name = "RepositoryItemComboBox1"
        '
        'RepositoryItemImageComboBox2
        '
        Me.RepositoryItemImageComboBox2.AutoHeight = False
        Me.RepositoryItemImageComboBox2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageComboBox2.Items.AddRange(New Object() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("123", "云货源", 1)})
        Me.RepositoryItemImageComboBox2.Name = "RepositoryItemImageComboBox2"
        '
        'btn_viewdetail
        '
        Me.btn_viewdetail.AutoHeight = False
        SerializableAppearanceObject1.Font = New System.Drawing.Font("新宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        SerializableAppearanceObject1.Options.UseFont = True
        Me.btn_viewdetail.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "双击查看电话", 75, True, True, False, DevExpress.Utils.HorzAlignment.Center, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1)})
        Me.btn_viewdetail.Name = "btn_viewdetail"
        Me.btn_viewdetail.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'SearchInfoView
        '
        Me.SearchInfoView.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(122, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.SearchInfoView.Appearance.FocusedRow.Font = New System.Drawing.Font("宋体", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.SearchInfoView.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.SearchInfoView.Appearance.FocusedRow.Options.UseBackColor = True
        Me.SearchInfoView.Appearance.FocusedRow.Options.UseFont = True
        Me.SearchInfoView.Appearance.FocusedRow.Options.UseForeColor = True
        Me.SearchInfoView.Appearance.Row.Font = New System.Drawing.Font("宋体", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.SearchInfoView.Appearance.Row.Options.UseFont = True
        Me.SearchInfoView.Appearance.SelectedRow.Font = New System.Drawing.Font("宋体", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.SearchInfoView.Appearance.SelectedRow.ForeColor = System.Drawing.Color.Black
        Me.SearchInfoView.Appearance.SelectedRow.Options.UseFont = True
        Me.SearchInfoView.Appearance.SelectedRow.Options.UseForeColor = True
        Me.SearchInfoView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn40, Me.GridColumn39, Me.GridColumn41, Me.GridColumn7, Me.GridColumn45, Me.GridColumn42})
        Me.SearchInfoView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.None
        Me.SearchInfoView.GridControl = Me.Grid
        Me.SearchInfoView.Name = "SearchInfoView"
        Me.SearchInfoView.OptionsBehavior.KeepGroupExpandedOnSorting = False
        Me.SearchInfoView.OptionsCustomization.AllowColumnMoving = False
        Me.SearchInfoView.OptionsCustomization.AllowColumnResizing = False
        Me.SearchInfoView.OptionsCustomization.AllowFilter = False
        Me.SearchInfoView.OptionsCustomization.AllowGroup = False
        Me.SearchInfoView.OptionsMenu.EnableColumnMenu = False
        Me.SearchInfoView.OptionsMenu.EnableFooterMenu = False
        Me.SearchInfoView.OptionsMenu.EnableGroupPanelMenu = False
        Me.SearchInfoView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.SearchInfoView.OptionsView.ShowColumnHeaders = False
        Me.SearchInfoView.OptionsView.ShowDetailButtons = False
        Me.SearchInfoView.OptionsView.ShowFilterPanel = False
        Me.SearchInfoView.OptionsView.ShowGroupPanel = False
        Me.SearchInfoView.OptionsView.ShowIndicator = False
        Me.SearchInfoView.RowHeight = 32
        '
        'GridColumn40
        '
        Me.GridColumn40.Caption = "id"
        Me.GridColumn40.FieldName = "id"
        Me.GridColumn40.Name = "GridColumn40"
        Me.GridColumn40.OptionsColumn.AllowEdit = False
        Me.GridColumn40.OptionsColumn.AllowIncrementalSearch = False
        Me.GridColumn40.OptionsColumn.AllowMove = False
        Me.GridColumn40.OptionsColumn.AllowSize = False
        Me.GridColumn40.OptionsColumn.ReadOnly = True
        '
        'GridColumn39
        '
        Me.GridColumn39.Caption = "searchid"
        Me.GridColumn39.FieldName = "searchID"
        Me.GridColumn39.Name = "GridColumn39"
        Me.GridColumn39.OptionsColumn.AllowEdit = False
        Me.GridColumn39.OptionsColumn.AllowIncrementalSearch = False
        Me.GridColumn39.OptionsColumn.AllowMove = False
        Me.GridColumn39.OptionsColumn.AllowSize = False
        Me.GridColumn39.OptionsColumn.ReadOnly = True
        '
        'GridColumn41
        '
        Me.GridColumn41.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn41.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn41.Caption = "类别"
        Me.GridColumn41.FieldName = "tableName"
        Me.GridColumn41.Name = "GridColumn41"
        Me.GridColumn41.OptionsColumn.AllowEdit = False
        Me.GridColumn41.OptionsColumn.AllowFocus = False
        Me.GridColumn41.OptionsColumn.AllowIncrementalSearch = False
        Me.GridColumn41.OptionsColumn.AllowMove = False
        Me.GridColumn41.OptionsColumn.AllowSize = False
        Me.GridColumn41.OptionsColumn.FixedWidth = True
        Me.GridColumn41.OptionsColumn.ReadOnly = True
        Me.GridColumn41.Visible = True
        Me.GridColumn41.VisibleIndex = 0
        Me.GridColumn41.Width = 80
        '
        'GridColumn7
        '
        Me.GridColumn7.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn7.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn7.Caption = "信息内容"
        Me.GridColumn7.FieldName = "drawStrInfo"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.OptionsColumn.AllowEdit = False
        Me.GridColumn7.OptionsColumn.AllowFocus = False
        Me.GridColumn7.OptionsColumn.AllowIncrementalSearch = False
        Me.GridColumn7.OptionsColumn.AllowMove = False
        Me.GridColumn7.OptionsColumn.AllowSize = False
        Me.GridColumn7.OptionsColumn.ReadOnly = True
        Me.GridColumn7.Visible = True
        Me.GridColumn7.VisibleIndex = 1
        Me.GridColumn7.Width = 448
        '
        'GridColumn45
        '
        Me.GridColumn45.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn45.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn45.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn45.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn45.Caption = "发布时间"
        Me.GridColumn45.DisplayFormat.FormatString = "yyyy-MM-dd HH:mm:ss"
        Me.GridColumn45.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn45.FieldName = "dataversion"
        Me.GridColumn45.Name = "GridColumn45"
        Me.GridColumn45.OptionsColumn.AllowEdit = False
        Me.GridColumn45.OptionsColumn.AllowIncrementalSearch = False
        Me.GridColumn45.OptionsColumn.AllowMove = False
        Me.GridColumn45.OptionsColumn.AllowSize = False
        Me.GridColumn45.OptionsColumn.FixedWidth = True
        Me.GridColumn45.OptionsColumn.ReadOnly = True
        Me.GridColumn45.Visible = True
        Me.GridColumn45.VisibleIndex = 2
        Me.GridColumn45.Width = 155
        '
        'GridColumn42
        '
        Me.GridColumn42.Caption = "信息内容"
        Me.GridColumn42.FieldName = "searchtitle"
        Me.GridColumn42.Name = "GridColumn42"
        Me.GridColumn42.OptionsColumn.AllowEdit = False
        Me.GridColumn42.OptionsColumn.AllowFocus = False
        Me.GridColumn42.OptionsColumn.AllowIncrementalSearch = False
        Me.GridColumn42.OptionsColumn.AllowMove = False
        Me.GridColumn42.OptionsColumn.AllowSize = False
        Me.GridColumn42.OptionsColumn.ReadOnly = True
        Me.GridColumn42.Width = 448
        '
        'SearchYunView
        '
        Me.SearchYunView.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(122, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.SearchYunView.Appearance.FocusedRow.Font = New System.Drawing.Font("宋体", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.SearchYunView.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.SearchYunView.Appearance.FocusedRow.Options.UseBackColor = True
        Me.SearchYunView.Appearance.FocusedRow.Options.UseFont = True
        Me.SearchYunView.Appearance.FocusedRow.Options.UseForeColor = True
        Me.SearchYunView.Appearance.Row.Font = New System.Drawing.Font("宋体", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.SearchYunView.Appearance.Row.Options.UseFont = True
        Me.SearchYunView.Appearance.SelectedRow.Font = New System.Drawing.Font("宋体", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.SearchYunView.Appearance.SelectedRow.ForeColor = System.Drawing.Color.Black
        Me.SearchYunView.Appearance.SelectedRow.Options.UseFont = True
        Me.SearchYunView.Appearance.SelectedRow.Options.UseForeColor = True
        Me.SearchYunView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn3, Me.GridColumn2, Me.GridColumn4, Me.GridColumn6, Me.GridColumn8, Me.GridColumn37, Me.GridColumn5})
        Me.SearchYunView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.None
        Me.SearchYunView.GridControl = Me.Grid
        Me.SearchYunView.GroupPanelText = "搜索信息"
        Me.SearchYunView.Name = "SearchYunView"
        Me.SearchYunView.OptionsBehavior.KeepGroupExpandedOnSorting = False
        Me.SearchYunView.OptionsCustomization.AllowColumnMoving = False
        Me.SearchYunView.OptionsCustomization.AllowColumnResizing = False
        Me.SearchYunView.OptionsCustomization.AllowFilter = False
        Me.SearchYunView.OptionsCustomization.AllowGroup = False
        Me.SearchYunView.OptionsMenu.EnableColumnMenu = False
        Me.SearchYunView.OptionsMenu.EnableFooterMenu = False
        Me.SearchYunView.OptionsMenu.EnableGroupPanelMenu = False
        Me.SearchYunView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.SearchYunView.OptionsView.ShowColumnHeaders = False
        Me.SearchYunView.OptionsView.ShowDetailButtons = False
        Me.SearchYunView.OptionsView.ShowFilterPanel = False
        Me.SearchYunView.OptionsView.ShowGroupPanel = False
        Me.SearchYunView.OptionsView.ShowIndicator = False
        Me.SearchYunView.RowHeight = 32
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "id"
        Me.GridColumn3.FieldName = "id"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.OptionsColumn.AllowEdit = False
        Me.GridColumn3.OptionsColumn.AllowIncrementalSearch = False
        Me.GridColumn3.OptionsColumn.AllowMove = False
        Me.GridColumn3.OptionsColumn.AllowSize = False
        Me.GridColumn3.OptionsColumn.ReadOnly = True
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "searchid"
        Me.GridColumn2.FieldName = "searchid"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsColumn.AllowEdit = False
        Me.GridColumn2.OptionsColumn.AllowIncrementalSearch = False
        Me.GridColumn2.OptionsColumn.AllowMove = False
        Me.GridColumn2.OptionsColumn.AllowSize = False
        Me.GridColumn2.OptionsColumn.ReadOnly = True
        '
        'GridColumn4
        '
        Me.GridColumn4.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn4.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn4.Caption = "类别"
        Me.GridColumn4.FieldName = "dep"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.OptionsColumn.AllowEdit = False
        Me.GridColumn4.OptionsColumn.AllowFocus = False
        Me.GridColumn4.OptionsColumn.AllowIncrementalSearch = False
        Me.GridColumn4.OptionsColumn.AllowMove = False
        Me.GridColumn4.OptionsColumn.AllowSize = False
        Me.GridColumn4.OptionsColumn.FixedWidth = True
        Me.GridColumn4.OptionsColumn.ReadOnly = True
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 0
        Me.GridColumn4.Width = 80
        '
        'GridColumn6
        '
        Me.GridColumn6.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn6.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn6.Caption = "信息内容"
        Me.GridColumn6.FieldName = "drawStr"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.OptionsColumn.AllowEdit = False
        Me.GridColumn6.OptionsColumn.AllowFocus = False
        Me.GridColumn6.OptionsColumn.AllowIncrementalSearch = False
        Me.GridColumn6.OptionsColumn.AllowMove = False
        Me.GridColumn6.OptionsColumn.AllowSize = False
        Me.GridColumn6.OptionsColumn.ReadOnly = True
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 1
        Me.GridColumn6.Width = 20
        '
        'GridColumn8
        '
        Me.GridColumn8.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn8.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn8.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn8.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn8.Caption = "发布时间"
        Me.GridColumn8.DisplayFormat.FormatString = "yyyy-MM-dd HH:mm:ss"
        Me.GridColumn8.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumn8.FieldName = "inpttime"
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.OptionsColumn.AllowEdit = False
        Me.GridColumn8.OptionsColumn.AllowIncrementalSearch = False
        Me.GridColumn8.OptionsColumn.AllowMove = False
        Me.GridColumn8.OptionsColumn.AllowSize = False
        Me.GridColumn8.OptionsColumn.FixedWidth = True
        Me.GridColumn8.OptionsColumn.ReadOnly = True
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 2
        Me.GridColumn8.Width = 155
        '
        'GridColumn37
        '
        Me.GridColumn37.Caption = "des"
        Me.GridColumn37.FieldName = "des"
        Me.GridColumn37.Name = "GridColumn37"
        Me.GridColumn37.OptionsColumn.AllowEdit = False
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "信息内容"
        Me.GridColumn5.FieldName = "DisplayContent"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.OptionsColumn.AllowEdit = False
        Me.GridColumn5.OptionsColumn.AllowFocus = False
        Me.GridColumn5.OptionsColumn.AllowIncrementalSearch = False
        Me.GridColumn5.OptionsColumn.AllowMove = False
        Me.GridColumn5.OptionsColumn.AllowSize = False
        Me.GridColumn5.OptionsColumn.ReadOnly = True
        Me.GridColumn5.Width = 448
        '
        'p_YunSear2
        '
        Me.p_YunSear2.BackColor = System.Drawing.Color.FromArgb(CType(CType(17, Byte), Integer), CType(CType(136, Byte), Integer), CType(CType(193, Byte), Integer))
        Me.p_YunSear2.Controls.Add(Me.t_key_s2)
        Me.p_YunSear2.Controls.Add(Me.Label48)
        Me.p_YunSear2.Controls.Add(Me.Label42)
        Me.p_YunSear2.Controls.Add(Me.b_AdvanceSearch2)
        Me.p_YunSear2.Location = New System.Drawing.Point(16, 160)
        Me.p_YunSear2.Name = "p_YunSear2"
        Me.p_YunSear2.Size = New System.Drawing.Size(632, 42)
        Me.p_YunSear2.TabIndex = 548
        '
        't_key_s2
        '
        Me.t_key_s2.AutoSize = False
        Me.t_key_s2.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.t_key_s2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.t_key_s2.Font = New System.Drawing.Font("宋体", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.t_key_s2.Location = New System.Drawing.Point(64, 14)
        Me.t_key_s2.MaxLength = 50
        Me.t_key_s2.Name = "t_key_s2"
        Me.t_key_s2.Size = New System.Drawing.Size(448, 18)
        Me.t_key_s2.TabIndex = 449
        Me.t_key_s2.TabStop = False
        Me.t_key_s2.Text = ""
        '
        'Label48
        '
        Me.Label48.BackColor = System.Drawing.Color.Transparent
        Me.Label48.ForeColor = System.Drawing.Color.White
        Me.Label48.Image = CType(resources.GetObject("Label48.Image"), System.Drawing.Image)
        Me.Label48.Location = New System.Drawing.Point(50, 7)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(475, 28)
        Me.Label48.TabIndex = 448
        '
        'Label42
        '
        Me.Label42.BackColor = System.Drawing.Color.Transparent
        Me.Label42.ForeColor = System.Drawing.Color.White
        Me.Label42.Location = New System.Drawing.Point(8, 16)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(48, 16)
        Me.Label42.TabIndex = 344
        Me.Label42.Text = "关键字"
        '
        'b_AdvanceSearch2
        '
        Me.b_AdvanceSearch2.Appearance.ForeColor = System.Drawing.Color.Black
        Me.b_AdvanceSearch2.Appearance.Options.UseForeColor = True
        Me.b_AdvanceSearch2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_AdvanceSearch2.Image = CType(resources.GetObject("b_AdvanceSearch2.Image"), System.Drawing.Image)
        Me.b_AdvanceSearch2.ImageAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.b_AdvanceSearch2.Location = New System.Drawing.Point(536, 6)
        Me.b_AdvanceSearch2.LookAndFeel.SkinName = "Money Twins"
        Me.b_AdvanceSearch2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_AdvanceSearch2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_AdvanceSearch2.LookAndFeel.UseWindowsXPTheme = False
        Me.b_AdvanceSearch2.Name = "b_AdvanceSearch2"
        Me.b_AdvanceSearch2.Size = New System.Drawing.Size(88, 32)
        Me.b_AdvanceSearch2.TabIndex = 343
        Me.b_AdvanceSearch2.Text = "搜索"
        '
        'p_AdvanceSearch
        '
        Me.p_AdvanceSearch.BackColor = System.Drawing.Color.Transparent
        Me.p_AdvanceSearch.Controls.Add(Me.p_YunSear3)
        Me.p_AdvanceSearch.Controls.Add(Me.b_Sear_10)
        Me.p_AdvanceSearch.Controls.Add(Me.b_Sear_4)
        Me.p_AdvanceSearch.Controls.Add(Me.Label23)
        Me.p_AdvanceSearch.Controls.Add(Me.b_Sear_9)
        Me.p_AdvanceSearch.Controls.Add(Me.p_YunSear1)
        Me.p_AdvanceSearch.Controls.Add(Me.b_Sear_2)
        Me.p_AdvanceSearch.Controls.Add(Me.b_Sear_3)
        Me.p_AdvanceSearch.Controls.Add(Me.b_Sear_1)
        Me.p_AdvanceSearch.Controls.Add(Me.b_Sear_7)
        Me.p_AdvanceSearch.Controls.Add(Me.b_Sear_6)
        Me.p_AdvanceSearch.Controls.Add(Me.b_Sear_5)
        Me.p_AdvanceSearch.Controls.Add(Me.p_YunSear2)
        Me.p_AdvanceSearch.Location = New System.Drawing.Point(122, 33)
        Me.p_AdvanceSearch.Name = "p_AdvanceSearch"
        Me.p_AdvanceSearch.Size = New System.Drawing.Size(656, 119)
        Me.p_AdvanceSearch.TabIndex = 549
        '
        'p_YunSear3
        '
        Me.p_YunSear3.BackColor = System.Drawing.Color.FromArgb(CType(CType(17, Byte), Integer), CType(CType(136, Byte), Integer), CType(CType(193, Byte), Integer))
        Me.p_YunSear3.Controls.Add(Me.b_AdvanceSearch3)
        Me.p_YunSear3.Controls.Add(Me.t_key_s3)
        Me.p_YunSear3.Controls.Add(Me.t_key3)
        Me.p_YunSear3.Controls.Add(Me.Label26)
        Me.p_YunSear3.Controls.Add(Me.Label28)
        Me.p_YunSear3.Controls.Add(Me.Label29)
        Me.p_YunSear3.Controls.Add(Me.Label27)
        Me.p_YunSear3.Location = New System.Drawing.Point(16, 216)
        Me.p_YunSear3.Name = "p_YunSear3"
        Me.p_YunSear3.Size = New System.Drawing.Size(632, 42)
        Me.p_YunSear3.TabIndex = 550
        '
        'b_AdvanceSearch3
        '
        Me.b_AdvanceSearch3.Appearance.ForeColor = System.Drawing.Color.Black
        Me.b_AdvanceSearch3.Appearance.Options.UseForeColor = True
        Me.b_AdvanceSearch3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_AdvanceSearch3.Image = CType(resources.GetObject("b_AdvanceSearch3.Image"), System.Drawing.Image)
        Me.b_AdvanceSearch3.ImageAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.b_AdvanceSearch3.Location = New System.Drawing.Point(536, 6)
        Me.b_AdvanceSearch3.LookAndFeel.SkinName = "Money Twins"
        Me.b_AdvanceSearch3.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_AdvanceSearch3.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_AdvanceSearch3.LookAndFeel.UseWindowsXPTheme = False
        Me.b_AdvanceSearch3.Name = "b_AdvanceSearch3"
        Me.b_AdvanceSearch3.Size = New System.Drawing.Size(88, 32)
        Me.b_AdvanceSearch3.TabIndex = 455
        Me.b_AdvanceSearch3.Text = "搜索"
        '
        't_key_s3
        '
        Me.t_key_s3.AutoSize = False
        Me.t_key_s3.BackColor = System.Drawing.Color.White
        Me.t_key_s3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.t_key_s3.Font = New System.Drawing.Font("宋体", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.t_key_s3.Location = New System.Drawing.Point(272, 14)
        Me.t_key_s3.MaxLength = 50
        Me.t_key_s3.Name = "t_key_s3"
        Me.t_key_s3.Size = New System.Drawing.Size(240, 18)
        Me.t_key_s3.TabIndex = 453
        Me.t_key_s3.Text = ""
        '
        't_key3
        '
        Me.t_key3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.t_key3.EditValue = ""
        Me.t_key3.Location = New System.Drawing.Point(72, 12)
        Me.t_key3.Name = "t_key3"
        Me.t_key3.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.t_key3.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_key3.Properties.Appearance.Options.UseBackColor = True
        Me.t_key3.Properties.Appearance.Options.UseFont = True
        Me.t_key3.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.t_key3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.t_key3.Properties.LookAndFeel.SkinName = "Money Twins"
        Me.t_key3.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_key3.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_key3.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_key3.Properties.MaxLength = 4
        Me.t_key3.Size = New System.Drawing.Size(102, 18)
        Me.t_key3.TabIndex = 450
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.ForeColor = System.Drawing.Color.White
        Me.Label26.Image = CType(resources.GetObject("Label26.Image"), System.Drawing.Image)
        Me.Label26.Location = New System.Drawing.Point(64, 7)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(115, 28)
        Me.Label26.TabIndex = 452
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.ForeColor = System.Drawing.Color.White
        Me.Label28.Location = New System.Drawing.Point(8, 16)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(72, 16)
        Me.Label28.TabIndex = 448
        Me.Label28.Text = "所在地区"
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.ForeColor = System.Drawing.Color.White
        Me.Label29.Image = CType(resources.GetObject("Label29.Image"), System.Drawing.Image)
        Me.Label29.Location = New System.Drawing.Point(264, 7)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(256, 28)
        Me.Label29.TabIndex = 454
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.ForeColor = System.Drawing.Color.White
        Me.Label27.Location = New System.Drawing.Point(208, 16)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(56, 16)
        Me.Label27.TabIndex = 449
        Me.Label27.Text = "业务范围"
        '
        'b_Sear_10
        '
        Me.b_Sear_10.BackColor = System.Drawing.Color.Transparent
        Me.b_Sear_10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_Sear_10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.b_Sear_10.ImageIndex = 1
        Me.b_Sear_10.ImageList = Me.img_sear
        Me.b_Sear_10.Location = New System.Drawing.Point(570, 21)
        Me.b_Sear_10.Name = "b_Sear_10"
        Me.b_Sear_10.Size = New System.Drawing.Size(60, 22)
        Me.b_Sear_10.TabIndex = 549
        Me.b_Sear_10.Text = "搜云车主"
        Me.b_Sear_10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'p_AdvanceSearResult
        '
        Me.p_AdvanceSearResult.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.p_AdvanceSearResult.BackgroundImage = CType(resources.GetObject("p_AdvanceSearResult.BackgroundImage"), System.Drawing.Image)
        Me.p_AdvanceSearResult.Controls.Add(Me.lnk_addinfo)
        Me.p_AdvanceSearResult.Controls.Add(Me.Label41)
        Me.p_AdvanceSearResult.Location = New System.Drawing.Point(98, 320)
        Me.p_AdvanceSearResult.Name = "p_AdvanceSearResult"
        Me.p_AdvanceSearResult.Size = New System.Drawing.Size(704, 80)
        Me.p_AdvanceSearResult.TabIndex = 550
        Me.p_AdvanceSearResult.Visible = False
        '
        'lnk_addinfo
        '
        Me.lnk_addinfo.BackColor = System.Drawing.Color.Transparent
        Me.lnk_addinfo.Font = New System.Drawing.Font("宋体", 11.0!)
        Me.lnk_addinfo.LinkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lnk_addinfo.Location = New System.Drawing.Point(336, 32)
        Me.lnk_addinfo.Name = "lnk_addinfo"
        Me.lnk_addinfo.Size = New System.Drawing.Size(96, 24)
        Me.lnk_addinfo.TabIndex = 0
        Me.lnk_addinfo.TabStop = True
        Me.lnk_addinfo.Text = "发布您的信息"
        Me.lnk_addinfo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label41
        '
        Me.Label41.BackColor = System.Drawing.Color.Transparent
        Me.Label41.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label41.ForeColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.Label41.Location = New System.Drawing.Point(112, 32)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(528, 24)
        Me.Label41.TabIndex = 488
        Me.Label41.Text = "您搜索的信息暂未搜素到,您可以              让更多的客户找到您。"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'img_icon
        '
        Me.img_icon.ImageSize = New System.Drawing.Size(19, 9)
        Me.img_icon.ImageStream = CType(resources.GetObject("img_icon.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.img_icon.TransparentColor = System.Drawing.Color.Transparent
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.ForeColor = System.Drawing.Color.Yellow
        Me.Label10.Location = New System.Drawing.Point(104, 579)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(208, 16)
        Me.Label10.TabIndex = 551
        Me.Label10.Text = "021-55500101,021-55500102"
        '
        'frmSearchYunInfo
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(900, 600)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.p_AdvanceSearResult)
        Me.Controls.Add(Me.p_AdvanceSearch)
        Me.Controls.Add(Me.Grid)
        Me.Controls.Add(Me.l_search_t)
        Me.Controls.Add(Me.b_go560Mall)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.b_exit)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmSearchYunInfo"
        Me.Text = "frmSearchYunInfo"
        Me.p_YunSear1.ResumeLayout(False)
        CType(Me.t_key2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_key1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.YunMemberView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_viewdetail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchInfoView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchYunView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.p_YunSear2.ResumeLayout(False)
        Me.p_AdvanceSearch.ResumeLayout(False)
        Me.p_YunSear3.ResumeLayout(False)
        CType(Me.t_key3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.p_AdvanceSearResult.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
