Partial Public Class frmMain
    Inherits _lanteFen.FormCss

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMain))
        Me.Label52.Size = New System.Drawing.Size(80, 24)
        Me.Label52.TabIndex = 552
        Me.Label52.Text = "010-12345678 010-12345679"
        Me.lnk_qq3.Location = New System.Drawing.Point(43, 126)
        Me.lnk_qq3.Name = "lnk_qq3"
        Me.lnk_qq3.Size = New System.Drawing.Size(72, 16)
        Me.lnk_qq3.TabIndex = 2
        Me.lnk_qq3.TabStop = True
        Me.lnk_qq3.Text = "汇达客服三"
        Me.lnk_qq2.Location = New System.Drawing.Point(43, 91)
        Me.lnk_qq2.Name = "lnk_qq2"
        Me.lnk_qq2.Size = New System.Drawing.Size(72, 16)
        Me.lnk_qq2.TabIndex = 1
        Me.lnk_qq2.TabStop = True
        Me.lnk_qq2.Text = "汇达客服二"
        Me.lnk_qq1.Location = New System.Drawing.Point(43, 54)
        Me.lnk_qq1.Name = "lnk_qq1"
        Me.lnk_qq1.Size = New System.Drawing.Size(72, 16)
        Me.lnk_qq1.TabIndex = 0
        Me.lnk_qq1.TabStop = True
        Me.lnk_qq1.Text = "汇达客服一"
        Me.b_displayCs.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.b_displayCs.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_displayCs.Font = New System.Drawing.Font("宋体", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.b_displayCs.ForeColor = System.Drawing.Color.White
        Me.b_displayCs.ImageIndex = 0
        Me.b_displayCs.ImageList = Me.img_searmenu
        Me.b_displayCs.Location = New System.Drawing.Point(1134, 208)
        Me.b_displayCs.Name = "b_displayCs"
        Me.b_displayCs.Size = New System.Drawing.Size(28, 120)
        Me.b_displayCs.TabIndex = 512
        Me.b_displayCs.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.img_searmenu.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.img_searmenu.ImageSize = New System.Drawing.Size(28, 120)
        Me.img_searmenu.ImageStream = CType(resources.GetObject("img_searmenu.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.img_searmenu.TransparentColor = System.Drawing.Color.Transparent
        Me.t_keyword.Location = New System.Drawing.Point(72, 48)
        Me.t_keyword.Name = "t_keyword"
        Me.t_keyword.Size = New System.Drawing.Size(176, 40)
        Me.t_keyword.TabIndex = 308
        Me.b_searchYun.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.b_searchYun.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.b_searchYun.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_searchYun.Font = New System.Drawing.Font("宋体", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.b_searchYun.ForeColor = System.Drawing.Color.Black
        Me.b_searchYun.ImgLeft = 24
        Me.b_searchYun.Location = New System.Drawing.Point(0, 544)
        Me.b_searchYun.Name = "b_searchYun"
        Me.b_searchYun.NewNum = 0
        Me.b_searchYun.Size = New System.Drawing.Size(160, 32)
        Me.b_searchYun.TabIndex = 515
        Me.b_searchYun.Text = "分类导航"
        Me.b_searchYun.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.b_searchYun.TextLeft = 24
        Me.t_webtrackinfo.Interval = 1800000
        Me.b_ExMember.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.b_ExMember.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.b_ExMember.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_ExMember.Font = New System.Drawing.Font("宋体", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.b_ExMember.ForeColor = System.Drawing.Color.Black
        Me.b_ExMember.ImgLeft = 24
        Me.b_ExMember.Location = New System.Drawing.Point(0, 384)
        Me.b_ExMember.Name = "b_ExMember"
        Me.b_ExMember.NewNum = 0
        Me.b_ExMember.Size = New System.Drawing.Size(160, 32)
        Me.b_ExMember.TabIndex = 517
        Me.b_ExMember.Text = "云货主"
        Me.b_ExMember.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.b_ExMember.TextLeft = 24
        Me.b_BusiMember.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.b_BusiMember.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.b_BusiMember.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_BusiMember.Font = New System.Drawing.Font("宋体", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.b_BusiMember.ForeColor = System.Drawing.Color.Black
        Me.b_BusiMember.ImgLeft = 24
        Me.b_BusiMember.Location = New System.Drawing.Point(0, 416)
        Me.b_BusiMember.Name = "b_BusiMember"
        Me.b_BusiMember.NewNum = 0
        Me.b_BusiMember.Size = New System.Drawing.Size(160, 32)
        Me.b_BusiMember.TabIndex = 518
        Me.b_BusiMember.Text = "云车主"
        Me.b_BusiMember.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.b_BusiMember.TextLeft = 24
        Me.b_info.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.b_info.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.b_info.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_info.Font = New System.Drawing.Font("宋体", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.b_info.ForeColor = System.Drawing.Color.Black
        Me.b_info.ImgLeft = 24
        Me.b_info.Location = New System.Drawing.Point(0, 288)
        Me.b_info.Name = "b_info"
        Me.b_info.NewNum = 0
        Me.b_info.Size = New System.Drawing.Size(160, 32)
        Me.b_info.TabIndex = 519
        Me.b_info.Text = "云资讯"
        Me.b_info.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.b_info.TextLeft = 24
        Me.img_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.img_0.Cursor = System.Windows.Forms.Cursors.Hand
        Me.img_0.Font = New System.Drawing.Font("宋体", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.img_0.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.img_0.ImageIndex = 0
        Me.img_0.ImageList = Me.img_l_icon
        Me.img_0.Location = New System.Drawing.Point(8, 296)
        Me.img_0.Name = "img_0"
        Me.img_0.Size = New System.Drawing.Size(15, 16)
        Me.img_0.TabIndex = 521
        Me.img_0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.p_leftMenu.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.p_leftMenu.Controls.Add(Me.img_1)
        Me.p_leftMenu.Controls.Add(Me.b_deliver)
        Me.p_leftMenu.Controls.Add(Me.img_9)
        Me.p_leftMenu.Controls.Add(Me.img_10)
        Me.p_leftMenu.Controls.Add(Me.img_7)
        Me.p_leftMenu.Controls.Add(Me.img_3)
        Me.p_leftMenu.Controls.Add(Me.img_4)
        Me.p_leftMenu.Controls.Add(Me.img_6)
        Me.p_leftMenu.Controls.Add(Me.img_5)
        Me.p_leftMenu.Controls.Add(Me.img_0)
        Me.p_leftMenu.Controls.Add(Me.img_2)
        Me.p_leftMenu.Controls.Add(Me.b_recruit)
        Me.p_leftMenu.Controls.Add(Me.b_cooperate)
        Me.p_leftMenu.Controls.Add(Me.b_findBusi)
        Me.p_leftMenu.Controls.Add(Me.b_know)
        Me.p_leftMenu.Controls.Add(Me.b_recommand)
        Me.p_leftMenu.Controls.Add(Me.b_searchYun)
        Me.p_leftMenu.Controls.Add(Me.b_addYun)
        Me.p_leftMenu.Controls.Add(Me.b_BusiMember)
        Me.p_leftMenu.Controls.Add(Me.b_ExMember)
        Me.p_leftMenu.Controls.Add(Me.b_info)
        Me.p_leftMenu.Controls.Add(Me.b_track)
        Me.p_leftMenu.Controls.Add(Me.b_manager)
        Me.p_leftMenu.Controls.Add(Me.b_collection)
        Me.p_leftMenu.Controls.Add(Me.b_findCargo)
        Me.p_leftMenu.Controls.Add(Me.b_other)
        Me.p_leftMenu.Controls.Add(Me.b_exit)
        Me.p_leftMenu.Controls.Add(Me.b_secondtrade)
        Me.p_leftMenu.Controls.Add(Me.b_add)
        Me.p_leftMenu.Controls.Add(Me.b_myinfo)
        Me.p_leftMenu.Location = New System.Drawing.Point(0, 0)
        Me.p_leftMenu.Name = "p_leftMenu"
        Me.p_leftMenu.Size = New System.Drawing.Size(160, 640)
        Me.p_leftMenu.TabIndex = 520
        Me.b_deliver.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.b_deliver.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.b_deliver.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_deliver.Font = New System.Drawing.Font("宋体", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.b_deliver.ForeColor = System.Drawing.Color.Black
        Me.b_deliver.ImgLeft = 24
        Me.b_deliver.Location = New System.Drawing.Point(0, 352)
        Me.b_deliver.Name = "b_deliver"
        Me.b_deliver.NewNum = 0
        Me.b_deliver.Size = New System.Drawing.Size(160, 32)
        Me.b_deliver.TabIndex = 522
        Me.b_deliver.Text = "云配送"
        Me.b_deliver.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.b_deliver.TextLeft = 24
        Me.b_add.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.b_add.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.b_add.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_add.Font = New System.Drawing.Font("宋体", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.b_add.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b_add.ImgLeft = 24
        Me.b_add.Location = New System.Drawing.Point(0, 448)
        Me.b_add.Name = "b_add"
        Me.b_add.NewNum = 0
        Me.b_add.Size = New System.Drawing.Size(160, 32)
        Me.b_add.TabIndex = 479
        Me.b_add.Text = "发布云信息"
        Me.b_add.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.b_add.TextLeft = 24
        Me.b_myinfo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.b_myinfo.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.b_myinfo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_myinfo.Font = New System.Drawing.Font("宋体", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.b_myinfo.ForeColor = System.Drawing.Color.Black
        Me.b_myinfo.ImgLeft = 24
        Me.b_myinfo.Location = New System.Drawing.Point(0, 480)
        Me.b_myinfo.Name = "b_myinfo"
        Me.b_myinfo.NewNum = 0
        Me.b_myinfo.Size = New System.Drawing.Size(160, 32)
        Me.b_myinfo.TabIndex = 479
        Me.b_myinfo.Text = "已发布的信息"
        Me.b_myinfo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.b_myinfo.TextLeft = 24
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(206, Byte), Integer))
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Image = CType(resources.GetObject("Label1.Image"), System.Drawing.Image)
        Me.Label1.Location = New System.Drawing.Point(0, 104)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(160, 32)
        Me.Label1.TabIndex = 471
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.v_bar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.v_bar.BackColor = System.Drawing.Color.LightSteelBlue
        Me.v_bar.LargeChange = 30
        Me.v_bar.Location = New System.Drawing.Point(144, 136)
        Me.v_bar.Maximum = 50
        Me.v_bar.Name = "v_bar"
        Me.v_bar.Size = New System.Drawing.Size(17, 524)
        Me.v_bar.SmallChange = 10
        Me.v_bar.TabIndex = 522
        Me.p_leftMenuBG.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.p_leftMenuBG.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.p_leftMenuBG.Controls.Add(Me.p_leftMenu)
        Me.p_leftMenuBG.Location = New System.Drawing.Point(0, 136)
        Me.p_leftMenuBG.Name = "p_leftMenuBG"
        Me.p_leftMenuBG.Size = New System.Drawing.Size(160, 524)
        Me.p_leftMenuBG.TabIndex = 520
        Me.p_YunSear3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.p_YunSear3.BackColor = System.Drawing.Color.Transparent
        Me.p_YunSear3.BackgroundImage = CType(resources.GetObject("p_YunSear3.BackgroundImage"), System.Drawing.Image)
        Me.p_YunSear3.Controls.Add(Me.t_key_s3)
        Me.p_YunSear3.Controls.Add(Me.t_key3)
        Me.p_YunSear3.Controls.Add(Me.Label26)
        Me.p_YunSear3.Controls.Add(Me.Label28)
        Me.p_YunSear3.Controls.Add(Me.b_AdvanceSearch3)
        Me.p_YunSear3.Controls.Add(Me.Label29)
        Me.p_YunSear3.Controls.Add(Me.Label27)
        Me.p_YunSear3.Location = New System.Drawing.Point(416, 34)
        Me.p_YunSear3.Name = "p_YunSear3"
        Me.p_YunSear3.Size = New System.Drawing.Size(645, 48)
        Me.p_YunSear3.TabIndex = 482
        Me.t_key_s3.AutoSize = False
        Me.t_key_s3.BackColor = System.Drawing.Color.White
        Me.t_key_s3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.t_key_s3.Font = New System.Drawing.Font("宋体", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.t_key_s3.Location = New System.Drawing.Point(272, 17)
        Me.t_key_s3.MaxLength = 50
        Me.t_key_s3.Name = "t_key_s3"
        Me.t_key_s3.Size = New System.Drawing.Size(240, 18)
        Me.t_key_s3.TabIndex = 453
        Me.t_key_s3.Text = ""
        Me.t_key3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.t_key3.EditValue = ""
        Me.t_key3.Location = New System.Drawing.Point(72, 15)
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
        Me.t_key3.Properties.MaxLength = 50
        Me.t_key3.Size = New System.Drawing.Size(102, 18)
        Me.t_key3.TabIndex = 450
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.ForeColor = System.Drawing.Color.White
        Me.Label26.Image = CType(resources.GetObject("Label26.Image"), System.Drawing.Image)
        Me.Label26.Location = New System.Drawing.Point(64, 10)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(115, 28)
        Me.Label26.TabIndex = 452
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(8, 19)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(72, 16)
        Me.Label28.TabIndex = 448
        Me.Label28.Text = "所在地区"
        Me.b_AdvanceSearch3.Appearance.ForeColor = System.Drawing.Color.Black
        Me.b_AdvanceSearch3.Appearance.Options.UseForeColor = True
        Me.b_AdvanceSearch3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_AdvanceSearch3.Image = CType(resources.GetObject("b_AdvanceSearch3.Image"), System.Drawing.Image)
        Me.b_AdvanceSearch3.ImageAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.b_AdvanceSearch3.Location = New System.Drawing.Point(544, 9)
        Me.b_AdvanceSearch3.LookAndFeel.SkinName = "Money Twins"
        Me.b_AdvanceSearch3.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_AdvanceSearch3.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_AdvanceSearch3.LookAndFeel.UseWindowsXPTheme = False
        Me.b_AdvanceSearch3.Name = "b_AdvanceSearch3"
        Me.b_AdvanceSearch3.Size = New System.Drawing.Size(72, 32)
        Me.b_AdvanceSearch3.TabIndex = 343
        Me.b_AdvanceSearch3.Text = "搜索"
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.ForeColor = System.Drawing.Color.White
        Me.Label29.Image = CType(resources.GetObject("Label29.Image"), System.Drawing.Image)
        Me.Label29.Location = New System.Drawing.Point(264, 10)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(256, 28)
        Me.Label29.TabIndex = 454
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(208, 19)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(56, 16)
        Me.Label27.TabIndex = 449
        Me.Label27.Text = "业务范围"
        Me.b_Sear_10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.b_Sear_10.BackColor = System.Drawing.Color.Transparent
        Me.b_Sear_10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_Sear_10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(254, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.b_Sear_10.ImageIndex = 1
        Me.b_Sear_10.ImageList = Me.img_sear
        Me.b_Sear_10.Location = New System.Drawing.Point(968, 16)
        Me.b_Sear_10.Name = "b_Sear_10"
        Me.b_Sear_10.Size = New System.Drawing.Size(60, 22)
        Me.b_Sear_10.TabIndex = 481
        Me.b_Sear_10.Text = "搜云车主"
        Me.b_Sear_10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.b_Sear_7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.b_Sear_7.BackColor = System.Drawing.Color.Transparent
        Me.b_Sear_7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_Sear_7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(254, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.b_Sear_7.ImageIndex = 1
        Me.b_Sear_7.ImageList = Me.img_sear
        Me.b_Sear_7.Location = New System.Drawing.Point(840, 16)
        Me.b_Sear_7.Name = "b_Sear_7"
        Me.b_Sear_7.Size = New System.Drawing.Size(60, 22)
        Me.b_Sear_7.TabIndex = 477
        Me.b_Sear_7.Text = "搜云知道"
        Me.b_Sear_7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.b_Sear_6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.b_Sear_6.BackColor = System.Drawing.Color.Transparent
        Me.b_Sear_6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_Sear_6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(254, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.b_Sear_6.ImageIndex = 1
        Me.b_Sear_6.ImageList = Me.img_sear
        Me.b_Sear_6.Location = New System.Drawing.Point(776, 16)
        Me.b_Sear_6.Name = "b_Sear_6"
        Me.b_Sear_6.Size = New System.Drawing.Size(60, 22)
        Me.b_Sear_6.TabIndex = 476
        Me.b_Sear_6.Text = "搜诚信"
        Me.b_Sear_6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.b_Sear_5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.b_Sear_5.BackColor = System.Drawing.Color.Transparent
        Me.b_Sear_5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_Sear_5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(254, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.b_Sear_5.ImageIndex = 1
        Me.b_Sear_5.ImageList = Me.img_sear1
        Me.b_Sear_5.Location = New System.Drawing.Point(696, 16)
        Me.b_Sear_5.Name = "b_Sear_5"
        Me.b_Sear_5.Size = New System.Drawing.Size(78, 22)
        Me.b_Sear_5.TabIndex = 475
        Me.b_Sear_5.Text = "搜求职招聘"
        Me.b_Sear_5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.b_Sear_4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.b_Sear_4.BackColor = System.Drawing.Color.Transparent
        Me.b_Sear_4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_Sear_4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(254, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.b_Sear_4.ImageIndex = 1
        Me.b_Sear_4.ImageList = Me.img_sear
        Me.b_Sear_4.Location = New System.Drawing.Point(632, 16)
        Me.b_Sear_4.Name = "b_Sear_4"
        Me.b_Sear_4.Size = New System.Drawing.Size(60, 22)
        Me.b_Sear_4.TabIndex = 474
        Me.b_Sear_4.Text = "搜云协作"
        Me.b_Sear_4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.b_Sear_3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.b_Sear_3.BackColor = System.Drawing.Color.Transparent
        Me.b_Sear_3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_Sear_3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(254, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.b_Sear_3.ImageIndex = 1
        Me.b_Sear_3.ImageList = Me.img_sear
        Me.b_Sear_3.Location = New System.Drawing.Point(568, 16)
        Me.b_Sear_3.Name = "b_Sear_3"
        Me.b_Sear_3.Size = New System.Drawing.Size(60, 22)
        Me.b_Sear_3.TabIndex = 473
        Me.b_Sear_3.Text = "搜云交易"
        Me.b_Sear_3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.b_Sear_2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.b_Sear_2.BackColor = System.Drawing.Color.Transparent
        Me.b_Sear_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_Sear_2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(254, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.b_Sear_2.ImageIndex = 1
        Me.b_Sear_2.ImageList = Me.img_sear
        Me.b_Sear_2.Location = New System.Drawing.Point(504, 16)
        Me.b_Sear_2.Name = "b_Sear_2"
        Me.b_Sear_2.Size = New System.Drawing.Size(60, 22)
        Me.b_Sear_2.TabIndex = 472
        Me.b_Sear_2.Text = "搜云车源"
        Me.b_Sear_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.b_Sear_1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.b_Sear_1.BackColor = System.Drawing.Color.Transparent
        Me.b_Sear_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_Sear_1.ForeColor = System.Drawing.Color.Black
        Me.b_Sear_1.ImageIndex = 0
        Me.b_Sear_1.ImageList = Me.img_sear
        Me.b_Sear_1.Location = New System.Drawing.Point(440, 16)
        Me.b_Sear_1.Name = "b_Sear_1"
        Me.b_Sear_1.Size = New System.Drawing.Size(60, 22)
        Me.b_Sear_1.TabIndex = 471
        Me.b_Sear_1.Text = "搜云货源"
        Me.b_Sear_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.b_Sear_9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.b_Sear_9.BackColor = System.Drawing.Color.Transparent
        Me.b_Sear_9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_Sear_9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(93, Byte), Integer), CType(CType(254, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.b_Sear_9.ImageIndex = 1
        Me.b_Sear_9.ImageList = Me.img_sear
        Me.b_Sear_9.Location = New System.Drawing.Point(904, 16)
        Me.b_Sear_9.Name = "b_Sear_9"
        Me.b_Sear_9.Size = New System.Drawing.Size(60, 22)
        Me.b_Sear_9.TabIndex = 478
        Me.b_Sear_9.Text = "搜云货主"
        Me.b_Sear_9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.p_YunSear1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.p_YunSear1.BackColor = System.Drawing.Color.Transparent
        Me.p_YunSear1.BackgroundImage = CType(resources.GetObject("p_YunSear1.BackgroundImage"), System.Drawing.Image)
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
        Me.p_YunSear1.Location = New System.Drawing.Point(416, 34)
        Me.p_YunSear1.Name = "p_YunSear1"
        Me.p_YunSear1.Size = New System.Drawing.Size(645, 48)
        Me.p_YunSear1.TabIndex = 347
        Me.t_key_s.AutoSize = False
        Me.t_key_s.BackColor = System.Drawing.Color.White
        Me.t_key_s.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.t_key_s.Font = New System.Drawing.Font("宋体", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.t_key_s.Location = New System.Drawing.Point(392, 13)
        Me.t_key_s.MaxLength = 50
        Me.t_key_s.Name = "t_key_s"
        Me.t_key_s.Size = New System.Drawing.Size(128, 18)
        Me.t_key_s.TabIndex = 447
        Me.t_key_s.Text = ""
        Me.Label43.BackColor = System.Drawing.Color.Transparent
        Me.Label43.ForeColor = System.Drawing.Color.White
        Me.Label43.Image = CType(resources.GetObject("Label43.Image"), System.Drawing.Image)
        Me.Label43.Location = New System.Drawing.Point(384, 8)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(145, 28)
        Me.Label43.TabIndex = 444
        Me.t_key2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.t_key2.EditValue = ""
        Me.t_key2.Location = New System.Drawing.Point(221, 13)
        Me.t_key2.Name = "t_key2"
        Me.t_key2.Properties.Appearance.BackColor = System.Drawing.Color.White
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
        Me.t_key1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.t_key1.BackgroundImage = CType(resources.GetObject("t_key1.BackgroundImage"), System.Drawing.Image)
        Me.t_key1.EditValue = ""
        Me.t_key1.Location = New System.Drawing.Point(53, 13)
        Me.t_key1.Name = "t_key1"
        Me.t_key1.Properties.Appearance.BackColor = System.Drawing.Color.White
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
        Me.b_AdvanceSearch1.Appearance.ForeColor = System.Drawing.Color.Black
        Me.b_AdvanceSearch1.Appearance.Options.UseForeColor = True
        Me.b_AdvanceSearch1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_AdvanceSearch1.Image = CType(resources.GetObject("b_AdvanceSearch1.Image"), System.Drawing.Image)
        Me.b_AdvanceSearch1.ImageAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.b_AdvanceSearch1.Location = New System.Drawing.Point(544, 6)
        Me.b_AdvanceSearch1.LookAndFeel.SkinName = "Money Twins"
        Me.b_AdvanceSearch1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_AdvanceSearch1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_AdvanceSearch1.LookAndFeel.UseWindowsXPTheme = False
        Me.b_AdvanceSearch1.Name = "b_AdvanceSearch1"
        Me.b_AdvanceSearch1.Size = New System.Drawing.Size(72, 32)
        Me.b_AdvanceSearch1.TabIndex = 340
        Me.b_AdvanceSearch1.Text = "搜索"
        Me.Label45.BackColor = System.Drawing.Color.Transparent
        Me.Label45.ForeColor = System.Drawing.Color.White
        Me.Label45.Image = CType(resources.GetObject("Label45.Image"), System.Drawing.Image)
        Me.Label45.Location = New System.Drawing.Point(50, 8)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(115, 28)
        Me.Label45.TabIndex = 445
        Me.Label46.BackColor = System.Drawing.Color.Transparent
        Me.Label46.ForeColor = System.Drawing.Color.White
        Me.Label46.Image = CType(resources.GetObject("Label46.Image"), System.Drawing.Image)
        Me.Label46.Location = New System.Drawing.Point(218, 8)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(115, 28)
    End Sub

End Class
