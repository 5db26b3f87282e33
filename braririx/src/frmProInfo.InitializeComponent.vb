Partial Class frmProInfo
    Inherits _lanteFen.FormCss

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmProInfo))
        Me.p_img = New System.Windows.Forms.PictureBox
        Me.t_proName = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.t_description = New System.Windows.Forms.Label
        Me.p_bbs0 = New _lanteFen.MyPanel
        Me.l_reply = New System.Windows.Forms.LinkLabel
        Me.t_answer = New System.Windows.Forms.Label
        Me.l_name = New System.Windows.Forms.Label
        Me.l_content = New System.Windows.Forms.Label
        Me.l_time = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.l_answer = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.p_in = New _lanteFen.MyPanel
        Me.p_cmttype = New _lanteFen.MyPanel
        Me.rg_type = New DevExpress.XtraEditors.RadioGroup
        Me.t_content = New DevExpress.XtraEditors.MemoEdit
        Me.b_comment = New System.Windows.Forms.Label
        Me.p_imgOut = New _lanteFen.MyPanel
        Me.p_imgIn = New _lanteFen.MyPanel
        Me.pbox_test = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.l_line0 = New System.Windows.Forms.Label
        Me.l_line1 = New System.Windows.Forms.Label
        Me.l_line3 = New System.Windows.Forms.Label
        Me.l_line2 = New System.Windows.Forms.Label
        Me.t_appGroup = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.l_img = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.b_pre = New System.Windows.Forms.Label
        Me.b_next = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.l_appGroup1 = New System.Windows.Forms.Label
        Me.l_appGroup2 = New System.Windows.Forms.Label
        Me.l_bbs1 = New System.Windows.Forms.Label
        Me.l_bbs2 = New System.Windows.Forms.Label
        Me.t_version = New System.Windows.Forms.Label
        Me.l_version2 = New System.Windows.Forms.Label
        Me.tb_bbs = New DevExpress.XtraTab.XtraTabControl
        Me.tb_1 = New DevExpress.XtraTab.XtraTabPage
        Me.p_bbs1 = New _lanteFen.MyPanel
        Me.l_pagebar1 = New _lanteFen.PageBarCmt
        Me.tb_2 = New DevExpress.XtraTab.XtraTabPage
        Me.p_bbs2 = New _lanteFen.MyPanel
        Me.l_pagebar2 = New _lanteFen.PageBarCmt
        Me.tb_3 = New DevExpress.XtraTab.XtraTabPage
        Me.p_bbs3 = New _lanteFen.MyPanel
        Me.l_pagebar3 = New _lanteFen.PageBarCmt
        Me.tb_4 = New DevExpress.XtraTab.XtraTabPage
        Me.p_bbs4 = New _lanteFen.MyPanel
        Me.l_pagebar4 = New _lanteFen.PageBarCmt
        Me.tb_5 = New DevExpress.XtraTab.XtraTabPage
        Me.p_bbs5 = New _lanteFen.MyPanel
        Me.l_pagebar5 = New _lanteFen.PageBarCmt
        Me.tb_6 = New DevExpress.XtraTab.XtraTabPage
        Me.p_bbs6 = New _lanteFen.MyPanel
        Me.l_pagebar6 = New _lanteFen.PageBarCmt
        Me.l_version1 = New System.Windows.Forms.Label
        Me.dg = New System.Windows.Forms.DataGrid
        Me.l_state = New System.Windows.Forms.Label
        Me.imgl_state = New System.Windows.Forms.ImageList(Me.components)
        Me.vs1 = New System.Windows.Forms.VScrollBar
        Me.p_out = New _lanteFen.MyPanel
        Me.l_progressbg = New System.Windows.Forms.Label
        Me.l_progress = New System.Windows.Forms.Label
        Me.l_percent = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label3 = New System.Windows.Forms.Label
        Me.l_setupNum = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.l_tryNum = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.l_buyNum = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.l_dot = New System.Windows.Forms.Label
        Me.l_proName = New System.Windows.Forms.Label
        Me.l_softsize = New System.Windows.Forms.Label
        Me.l_latestVersion = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.l_stateMemo = New System.Windows.Forms.Label
        Me.b_buy = New System.Windows.Forms.Label
        Me.b_close = New System.Windows.Forms.Label
        Me.b_try = New System.Windows.Forms.Label
        Me.b_down = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.l_price = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.l_desc = New System.Windows.Forms.Label
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.p_bbs0.SuspendLayout()
        Me.p_in.SuspendLayout()
        Me.p_cmttype.SuspendLayout()
        CType(Me.rg_type.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_content.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.p_imgOut.SuspendLayout()
        Me.p_imgIn.SuspendLayout()
        CType(Me.tb_bbs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tb_bbs.SuspendLayout()
        Me.tb_1.SuspendLayout()
        Me.tb_2.SuspendLayout()
        Me.tb_3.SuspendLayout()
        Me.tb_4.SuspendLayout()
        Me.tb_5.SuspendLayout()
        Me.tb_6.SuspendLayout()
        CType(Me.dg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.p_out.SuspendLayout()
        Me.SuspendLayout()
        '
        'p_img
        '
        Me.p_img.BackColor = System.Drawing.Color.Transparent
        Me.p_img.Image = CType(resources.GetObject("p_img.Image"), System.Drawing.Image)
        Me.p_img.Location = New System.Drawing.Point(16, 40)
        Me.p_img.Name = "p_img"
        Me.p_img.Size = New System.Drawing.Size(32, 32)
        Me.p_img.TabIndex = 2
        Me.p_img.TabStop = False
        '
        't_proName
        '
        Me.t_proName.AutoSize = True
        Me.t_proName.BackColor = System.Drawing.Color.Transparent
        Me.t_proName.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_proName.ForeColor = System.Drawing.Color.White
        Me.t_proName.Location = New System.Drawing.Point(56, 48)
        Me.t_proName.Name = "t_proName"
        Me.t_proName.Size = New System.Drawing.Size(70, 19)
        Me.t_proName.TabIndex = 503
        Me.t_proName.Text = "物流e网通"
        Me.t_proName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("宋体", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(129, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(129, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(384, 152)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 16)
        Me.Label1.TabIndex = 505
        Me.Label1.Text = "软件大小:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        't_description
        '
        Me.t_description.BackColor = System.Drawing.Color.Transparent
        Me.t_description.Font = New System.Drawing.Font("宋体", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_description.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.t_description.Location = New System.Drawing.Point(32, 248)
        Me.t_description.Name = "t_description"
        Me.t_description.Size = New System.Drawing.Size(610, 16)
        Me.t_description.TabIndex = 505
        Me.t_description.Text = "更新日期软件介绍更新日期软件介绍更新日期软件介绍更新日期软件介绍更新日期软件介绍更新日期软件介绍更新日期软件介绍更新日期软件介绍更新日期软件介绍更新日期软件介绍更新日期软件介绍更新日期软件介绍更新日期软件介绍更新日期软件介绍更新日期软件介绍更新日期软件介绍"
        '
        'p_bbs0
        '
        Me.p_bbs0.Controls.Add(Me.l_reply)
        Me.p_bbs0.Controls.Add(Me.t_answer)
        Me.p_bbs0.Controls.Add(Me.l_name)
        Me.p_bbs0.Controls.Add(Me.l_content)
        Me.p_bbs0.Controls.Add(Me.l_time)
        Me.p_bbs0.Controls.Add(Me.Label6)
        Me.p_bbs0.Controls.Add(Me.l_answer)
        Me.p_bbs0.Controls.Add(Me.Label2)
        Me.p_bbs0.Controls.Add(Me.Label5)
        Me.p_bbs0.Location = New System.Drawing.Point(16, 576)
        Me.p_bbs0.Name = "p_bbs0"
        Me.p_bbs0.Size = New System.Drawing.Size(600, 96)
        Me.p_bbs0.TabIndex = 507
        Me.p_bbs0.Visible = False
        '
        'l_reply
        '
        Me.l_reply.LinkColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.l_reply.Location = New System.Drawing.Point(408, 8)
        Me.l_reply.Name = "l_reply"
        Me.l_reply.Size = New System.Drawing.Size(32, 16)
        Me.l_reply.TabIndex = 507
        Me.l_reply.TabStop = True
        Me.l_reply.Text = "回复"
        '
        't_answer
        '
        Me.t_answer.BackColor = System.Drawing.Color.Transparent
        Me.t_answer.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_answer.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.t_answer.Location = New System.Drawing.Point(176, 57)
        Me.t_answer.Name = "t_answer"
        Me.t_answer.Size = New System.Drawing.Size(430, 16)
        Me.t_answer.TabIndex = 505
        Me.t_answer.Text = "：更新日期软件介绍更新日期软件介绍更新日期软件介绍更新日期软件介绍更新日期软件介绍更新日期软件介绍更新日期软件介绍更新日期软件介绍更新日期软件介绍更新日期软件介绍更新日期软件介绍更新日期软件介绍更新日期软件介绍更新日期软件介绍更新日期软件介绍更新日期软件介绍"
        Me.t_answer.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.t_answer.Visible = False
        '
        'l_name
        '
        Me.l_name.AutoSize = True
        Me.l_name.BackColor = System.Drawing.Color.Transparent
        Me.l_name.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.l_name.ForeColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(147, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.l_name.Location = New System.Drawing.Point(8, 8)
        Me.l_name.Name = "l_name"
        Me.l_name.Size = New System.Drawing.Size(164, 19)
        Me.l_name.TabIndex = 505
        Me.l_name.Text = "手机尾号为3482的用户："
        Me.l_name.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.l_name.Visible = False
        '
        'l_content
        '
        Me.l_content.BackColor = System.Drawing.Color.Transparent
        Me.l_content.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.l_content.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(68, Byte), Integer))
        Me.l_content.Location = New System.Drawing.Point(8, 32)
        Me.l_content.Name = "l_content"
        Me.l_content.Size = New System.Drawing.Size(600, 16)
        Me.l_content.TabIndex = 505
        Me.l_content.Text = "更新日期软件介绍更新日期软件介绍更新日期软件介绍更新日期软件介绍更新日期软件介绍更新日期软件介绍更新日期软件介绍更新日期软件介绍更新日期软件介绍更新日期软件介绍更新日期软件介绍更新日期软件介绍更新日期软件介绍更新日期软件介绍更新日期软件介绍更新日期软件介绍"
        Me.l_content.Visible = False
        '
        'l_time
        '
        Me.l_time.BackColor = System.Drawing.Color.Transparent
        Me.l_time.Font = New System.Drawing.Font("宋体", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.l_time.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(191, Byte), Integer), CType(CType(191, Byte), Integer))
        Me.l_time.Location = New System.Drawing.Point(448, 8)
        Me.l_time.Name = "l_time"
        Me.l_time.Size = New System.Drawing.Size(144, 16)
        Me.l_time.TabIndex = 505
        Me.l_time.Text = "2013-02-04 12:23:23"
        Me.l_time.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.l_time.Visible = False
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Label6.Image = CType(resources.GetObject("Label6.Image"), System.Drawing.Image)
        Me.Label6.Location = New System.Drawing.Point(0, 80)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(598, 1)
        Me.Label6.TabIndex = 506
        Me.Label6.Text = "Label5"
        Me.Label6.Visible = False
        '
        'l_answer
        '
        Me.l_answer.BackColor = System.Drawing.Color.Transparent
        Me.l_answer.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.l_answer.ForeColor = System.Drawing.Color.FromArgb(CType(CType(52, Byte), Integer), CType(CType(137, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.l_answer.Location = New System.Drawing.Point(56, 57)
        Me.l_answer.Name = "l_answer"
        Me.l_answer.Size = New System.Drawing.Size(130, 16)
        Me.l_answer.TabIndex = 505
        Me.l_answer.Text = "手机尾号为3482的用户"
        Me.l_answer.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.l_answer.Visible = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("宋体", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Image = CType(resources.GetObject("Label2.Image"), System.Drawing.Image)
        Me.Label2.Location = New System.Drawing.Point(40, 55)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(8, 16)
        Me.Label2.TabIndex = 505
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Brown
        Me.Label5.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(208, 8)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(54, 16)
        Me.Label5.TabIndex = 505
        Me.Label5.Text = "56云客服"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label5.Visible = False
        '
        'p_in
        '
        Me.p_in.BackColor = System.Drawing.Color.Transparent
        Me.p_in.Controls.Add(Me.p_cmttype)
        Me.p_in.Controls.Add(Me.p_imgOut)
        Me.p_in.Controls.Add(Me.t_description)
        Me.p_in.Controls.Add(Me.l_line0)
        Me.p_in.Controls.Add(Me.l_line1)
        Me.p_in.Controls.Add(Me.l_line3)
        Me.p_in.Controls.Add(Me.l_line2)
        Me.p_in.Controls.Add(Me.t_appGroup)
        Me.p_in.Controls.Add(Me.Label11)
        Me.p_in.Controls.Add(Me.l_img)
        Me.p_in.Controls.Add(Me.Label14)
        Me.p_in.Controls.Add(Me.Label13)
        Me.p_in.Controls.Add(Me.b_pre)
        Me.p_in.Controls.Add(Me.b_next)
        Me.p_in.Controls.Add(Me.Label16)
        Me.p_in.Controls.Add(Me.Label17)
        Me.p_in.Controls.Add(Me.l_appGroup1)
        Me.p_in.Controls.Add(Me.l_appGroup2)
        Me.p_in.Controls.Add(Me.l_bbs1)
        Me.p_in.Controls.Add(Me.l_bbs2)
        Me.p_in.Controls.Add(Me.t_version)
        Me.p_in.Controls.Add(Me.l_version2)
        Me.p_in.Controls.Add(Me.tb_bbs)
        Me.p_in.Controls.Add(Me.l_version1)
        Me.p_in.Controls.Add(Me.p_bbs0)
        Me.p_in.Controls.Add(Me.dg)
        Me.p_in.ForeColor = System.Drawing.Color.White
        Me.p_in.Location = New System.Drawing.Point(0, 0)
        Me.p_in.Name = "p_in"
        Me.p_in.Size = New System.Drawing.Size(640, 732)
        Me.p_in.TabIndex = 508
        '
        'p_cmttype
        '
        Me.p_cmttype.Controls.Add(Me.rg_type)
        Me.p_cmttype.Controls.Add(Me.t_content)
        Me.p_cmttype.Controls.Add(Me.b_comment)
        Me.p_cmttype.Location = New System.Drawing.Point(16, 360)
        Me.p_cmttype.Name = "p_cmttype"
        Me.p_cmttype.Size = New System.Drawing.Size(608, 112)
        Me.p_cmttype.TabIndex = 511
        '
        'rg_type
        '
        Me.rg_type.EditValue = "1"
        Me.rg_type.Location = New System.Drawing.Point(8, 80)
        Me.rg_type.Name = "rg_type"
        Me.rg_type.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.rg_type.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem("1", "售前咨询"), New DevExpress.XtraEditors.Controls.RadioGroupItem("2", "售后支持"), New DevExpress.XtraEditors.Controls.RadioGroupItem("3", "费用支付"), New DevExpress.XtraEditors.Controls.RadioGroupItem("4", "使用帮助"), New DevExpress.XtraEditors.Controls.RadioGroupItem("5", "用户评论"), New DevExpress.XtraEditors.Controls.RadioGroupItem("6", "使用心得")})
        Me.rg_type.Size = New System.Drawing.Size(496, 24)
        Me.rg_type.TabIndex = 0
        '
        't_content
        '
        Me.t_content.EditValue = "请输入您要发布的信息（200字以内）"
        Me.t_content.Location = New System.Drawing.Point(8, 8)
        Me.t_content.Name = "t_content"
        Me.t_content.Properties.Appearance.ForeColor = System.Drawing.Color.Gray
        Me.t_content.Properties.Appearance.Options.UseForeColor = True
        Me.t_content.Properties.LookAndFeel.SkinName = "Money Twins"
        Me.t_content.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_content.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_content.Properties.MaxLength = 200
        Me.t_content.Properties.NullText = "请输入您要发布的信息（200字以内）"
        Me.t_content.Properties.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.t_content.Size = New System.Drawing.Size(592, 64)
        Me.t_content.TabIndex = 511
        '
        'b_comment
        '
        Me.b_comment.BackColor = System.Drawing.Color.Transparent
        Me.b_comment.Font = New System.Drawing.Font("宋体", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.b_comment.ForeColor = System.Drawing.Color.White
        Me.b_comment.Image = CType(resources.GetObject("b_comment.Image"), System.Drawing.Image)
        Me.b_comment.Location = New System.Drawing.Point(512, 79)
        Me.b_comment.Name = "b_comment"
        Me.b_comment.Size = New System.Drawing.Size(90, 29)
        Me.b_comment.TabIndex = 1
        Me.b_comment.Text = "发 布"
        Me.b_comment.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'p_imgOut
        '
        Me.p_imgOut.Controls.Add(Me.p_imgIn)
        Me.p_imgOut.Location = New System.Drawing.Point(40, 48)
        Me.p_imgOut.Name = "p_imgOut"
        Me.p_imgOut.Size = New System.Drawing.Size(560, 136)
        Me.p_imgOut.TabIndex = 509
        '
        'p_imgIn
        '
        Me.p_imgIn.Controls.Add(Me.pbox_test)
        Me.p_imgIn.Controls.Add(Me.PictureBox1)
        Me.p_imgIn.Controls.Add(Me.PictureBox2)
        Me.p_imgIn.Location = New System.Drawing.Point(0, 0)
        Me.p_imgIn.Name = "p_imgIn"
        Me.p_imgIn.Size = New System.Drawing.Size(576, 136)
        Me.p_imgIn.TabIndex = 508
        '
        'pbox_test
        '
        Me.pbox_test.Image = CType(resources.GetObject("pbox_test.Image"), System.Drawing.Image)
        Me.pbox_test.Location = New System.Drawing.Point(16, 8)
        Me.pbox_test.Name = "pbox_test"
        Me.pbox_test.Size = New System.Drawing.Size(170, 120)
        Me.pbox_test.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pbox_test.TabIndex = 2
        Me.pbox_test.TabStop = False
        Me.pbox_test.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(200, 8)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(170, 120)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(384, 8)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(170, 120)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox2.TabIndex = 2
        Me.PictureBox2.TabStop = False
        Me.PictureBox2.Visible = False
        '
        'l_line0
        '
        Me.l_line0.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.l_line0.Image = CType(resources.GetObject("l_line0.Image"), System.Drawing.Image)
        Me.l_line0.Location = New System.Drawing.Point(16, 200)
        Me.l_line0.Name = "l_line0"
        Me.l_line0.Size = New System.Drawing.Size(610, 1)
        Me.l_line0.TabIndex = 506
        Me.l_line0.Text = "Label5"
        '
        'l_line1
        '
        Me.l_line1.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.l_line1.Image = CType(resources.GetObject("l_line1.Image"), System.Drawing.Image)
        Me.l_line1.Location = New System.Drawing.Point(16, 272)
        Me.l_line1.Name = "l_line1"
        Me.l_line1.Size = New System.Drawing.Size(610, 1)
        Me.l_line1.TabIndex = 506
        Me.l_line1.Text = "Label5"
        '
        'l_line3
        '
        Me.l_line3.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.l_line3.Image = CType(resources.GetObject("l_line3.Image"), System.Drawing.Image)
        Me.l_line3.Location = New System.Drawing.Point(16, 680)
        Me.l_line3.Name = "l_line3"
        Me.l_line3.Size = New System.Drawing.Size(610, 1)
        Me.l_line3.TabIndex = 506
        Me.l_line3.Text = "Label5"
        '
        'l_line2
        '
        Me.l_line2.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.l_line2.Image = CType(resources.GetObject("l_line2.Image"), System.Drawing.Image)
        Me.l_line2.Location = New System.Drawing.Point(16, 328)
        Me.l_line2.Name = "l_line2"
        Me.l_line2.Size = New System.Drawing.Size(610, 1)
        Me.l_line2.TabIndex = 506
        Me.l_line2.Text = "Label5"
        '
        't_appGroup
        '
        Me.t_appGroup.BackColor = System.Drawing.Color.Transparent
        Me.t_appGroup.Font = New System.Drawing.Font("宋体", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_appGroup.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.t_appGroup.Location = New System.Drawing.Point(32, 304)
        Me.t_appGroup.Name = "t_appGroup"
        Me.t_appGroup.Size = New System.Drawing.Size(610, 16)
        Me.t_appGroup.TabIndex = 505
        Me.t_appGroup.Text = "更新日期软件介绍更新日期软件介绍更新日期软件介绍更新日期软件介绍更新日期软件介绍更新日期软件介绍更新日期软件介绍更新日期软件介绍更新日期软件介绍更新日期软件介绍更新日期软件介绍更新日期软件介绍更新日期软件介绍更新日期软件介绍更新日期软件介绍更新日期软件介绍"
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("宋体", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label11.Image = CType(resources.GetObject("Label11.Image"), System.Drawing.Image)
        Me.Label11.Location = New System.Drawing.Point(16, 16)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(8, 24)
        Me.Label11.TabIndex = 505
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'l_img
        '
        Me.l_img.BackColor = System.Drawing.Color.Transparent
        Me.l_img.Font = New System.Drawing.Font("宋体", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.l_img.ForeColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.l_img.Location = New System.Drawing.Point(104, 15)
        Me.l_img.Name = "l_img"
        Me.l_img.Size = New System.Drawing.Size(24, 24)
        Me.l_img.TabIndex = 505
        Me.l_img.Text = "10"
        Me.l_img.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(96, 16)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(72, 24)
        Me.Label14.TabIndex = 505
        Me.Label14.Text = "[    张]"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(32, 16)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(56, 24)
        Me.Label13.TabIndex = 505
        Me.Label13.Text = "软件截图"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'b_pre
        '
        Me.b_pre.BackColor = System.Drawing.Color.Transparent
        Me.b_pre.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_pre.Font = New System.Drawing.Font("宋体", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.b_pre.ForeColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.b_pre.Image = CType(resources.GetObject("b_pre.Image"), System.Drawing.Image)
        Me.b_pre.Location = New System.Drawing.Point(16, 104)
        Me.b_pre.Name = "b_pre"
        Me.b_pre.Size = New System.Drawing.Size(21, 29)
        Me.b_pre.TabIndex = 505
        Me.b_pre.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'b_next
        '
        Me.b_next.BackColor = System.Drawing.Color.Transparent
        Me.b_next.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_next.Font = New System.Drawing.Font("宋体", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.b_next.ForeColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.b_next.Image = CType(resources.GetObject("b_next.Image"), System.Drawing.Image)
        Me.b_next.Location = New System.Drawing.Point(608, 104)
        Me.b_next.Name = "b_next"
        Me.b_next.Size = New System.Drawing.Size(21, 29)
        Me.b_next.TabIndex = 505
        Me.b_next.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(32, 216)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(56, 24)
        Me.Label16.TabIndex = 505
        Me.Label16.Text = "软件介绍"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("宋体", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label17.Image = CType(resources.GetObject("Label17.Image"), System.Drawing.Image)
        Me.Label17.Location = New System.Drawing.Point(16, 216)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(8, 24)
        Me.Label17.TabIndex = 505
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'l_appGroup1
        '
        Me.l_appGroup1.BackColor = System.Drawing.Color.Transparent
        Me.l_appGroup1.Font = New System.Drawing.Font("宋体", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.l_appGroup1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.l_appGroup1.Image = CType(resources.GetObject("l_appGroup1.Image"), System.Drawing.Image)
        Me.l_appGroup1.Location = New System.Drawing.Point(16, 280)
        Me.l_appGroup1.Name = "l_appGroup1"
        Me.l_appGroup1.Size = New System.Drawing.Size(8, 24)
        Me.l_appGroup1.TabIndex = 505
        Me.l_appGroup1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'l_appGroup2
        '
        Me.l_appGroup2.BackColor = System.Drawing.Color.Transparent
        Me.l_appGroup2.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.l_appGroup2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.l_appGroup2.Location = New System.Drawing.Point(32, 280)
        Me.l_appGroup2.Name = "l_appGroup2"
        Me.l_appGroup2.Size = New System.Drawing.Size(80, 24)
        Me.l_appGroup2.TabIndex = 505
        Me.l_appGroup2.Text = "软件适用群体"
        Me.l_appGroup2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'l_bbs1
        '
        Me.l_bbs1.BackColor = System.Drawing.Color.Transparent
        Me.l_bbs1.Font = New System.Drawing.Font("宋体", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.l_bbs1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.l_bbs1.Image = CType(resources.GetObject("l_bbs1.Image"), System.Drawing.Image)
        Me.l_bbs1.Location = New System.Drawing.Point(16, 336)
        Me.l_bbs1.Name = "l_bbs1"
        Me.l_bbs1.Size = New System.Drawing.Size(8, 24)
        Me.l_bbs1.TabIndex = 505
        Me.l_bbs1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'l_bbs2
        '
        Me.l_bbs2.BackColor = System.Drawing.Color.Transparent
        Me.l_bbs2.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.l_bbs2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.l_bbs2.Location = New System.Drawing.Point(32, 336)
        Me.l_bbs2.Name = "l_bbs2"
        Me.l_bbs2.Size = New System.Drawing.Size(80, 24)
        Me.l_bbs2.TabIndex = 505
        Me.l_bbs2.Text = "软件互动"
        Me.l_bbs2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        't_version
        '
        Me.t_version.BackColor = System.Drawing.Color.Transparent
        Me.t_version.Font = New System.Drawing.Font("宋体", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_version.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.t_version.Location = New System.Drawing.Point(32, 704)
        Me.t_version.Name = "t_version"
        Me.t_version.Size = New System.Drawing.Size(610, 16)
        Me.t_version.TabIndex = 505
        Me.t_version.Text = "更新日期软件介绍更新日期软件介绍更新日期软件介绍更新日期软件介绍更新日期软件介绍更新日期软件介绍更新日期软件介绍更新日期软件介绍更新日期软件介绍更新日期软件介绍更新日期软件介绍更新日期软件介绍更新日期软件介绍更新日期软件介绍更新日期软件介绍更新日期软件介绍"
        '
        'l_version2
        '
        Me.l_version2.BackColor = System.Drawing.Color.Transparent
        Me.l_version2.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.l_version2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.l_version2.Location = New System.Drawing.Point(32, 680)
        Me.l_version2.Name = "l_version2"
        Me.l_version2.Size = New System.Drawing.Size(64, 24)
        Me.l_version2.TabIndex = 505
        Me.l_version2.Text = "软件更新"
        Me.l_version2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tb_bbs
        '
        Me.tb_bbs.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.tb_bbs.Appearance.Options.UseBackColor = True
        Me.tb_bbs.HeaderButtonsShowMode = DevExpress.XtraTab.TabButtonShowMode.Always
        Me.tb_bbs.Location = New System.Drawing.Point(16, 480)
        Me.tb_bbs.LookAndFeel.SkinName = "The Asphalt World"
        Me.tb_bbs.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.tb_bbs.LookAndFeel.UseDefaultLookAndFeel = False
        Me.tb_bbs.MultiLine = DevExpress.Utils.DefaultBoolean.True
        Me.tb_bbs.Name = "tb_bbs"
        Me.tb_bbs.PaintStyleName = "Skin"
        Me.tb_bbs.SelectedTabPage = Me.tb_1
        Me.tb_bbs.ShowTabHeader = DevExpress.Utils.DefaultBoolean.True
        Me.tb_bbs.Size = New System.Drawing.Size(608, 96)
        Me.tb_bbs.TabIndex = 0
        Me.tb_bbs.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tb_1, Me.tb_2, Me.tb_3, Me.tb_4, Me.tb_5, Me.tb_6})
        Me.tb_bbs.Text = "XtraTabControl1"
        '
        'tb_1
        '
        Me.tb_1.Controls.Add(Me.p_bbs1)
        Me.tb_1.Controls.Add(Me.l_pagebar1)
        Me.tb_1.Name = "tb_1"
        Me.tb_1.Size = New System.Drawing.Size(599, 65)
        Me.tb_1.Text = "售前咨询(100)"
        '
        'p_bbs1
        '
        Me.p_bbs1.Location = New System.Drawing.Point(0, 0)
        Me.p_bbs1.Name = "p_bbs1"
        Me.p_bbs1.Size = New System.Drawing.Size(600, 32)
        Me.p_bbs1.TabIndex = 508
        '
        'l_pagebar1
        '
        Me.l_pagebar1.BackColor = System.Drawing.Color.White
        Me.l_pagebar1.Location = New System.Drawing.Point(224, 40)
        Me.l_pagebar1.Name = "l_pagebar1"
        Me.l_pagebar1.Size = New System.Drawing.Size(128, 22)
        Me.l_pagebar1.TabIndex = 507
        '
        'tb_2
        '
        Me.tb_2.Controls.Add(Me.p_bbs2)
        Me.tb_2.Controls.Add(Me.l_pagebar2)
        Me.tb_2.Name = "tb_2"
        Me.tb_2.Size = New System.Drawing.Size(599, 65)
        Me.tb_2.Text = "售后支持(100)"
        '
        'p_bbs2
        '
        Me.p_bbs2.Location = New System.Drawing.Point(-1, 1)
        Me.p_bbs2.Name = "p_bbs2"
        Me.p_bbs2.Size = New System.Drawing.Size(600, 32)
        Me.p_bbs2.TabIndex = 510
        '
        'l_pagebar2
        '
        Me.l_pagebar2.BackColor = System.Drawing.Color.White
        Me.l_pagebar2.Location = New System.Drawing.Point(223, 41)
        Me.l_pagebar2.Name = "l_pagebar2"
        Me.l_pagebar2.Size = New System.Drawing.Size(128, 22)
        Me.l_pagebar2.TabIndex = 509
        '
        'tb_3
        '
        Me.tb_3.Controls.Add(Me.p_bbs3)
        Me.tb_3.Controls.Add(Me.l_pagebar3)
        Me.tb_3.Name = "tb_3"
        Me.tb_3.Size = New System.Drawing.Size(599, 65)
        Me.tb_3.Text = "费用支付(100)"
        '
        'p_bbs3
        '
        Me.p_bbs3.Location = New System.Drawing.Point(-1, 1)
        Me.p_bbs3.Name = "p_bbs3"
        Me.p_bbs3.Size = New System.Drawing.Size(600, 32)
        Me.p_bbs3.TabIndex = 510
        '
        'l_pagebar3
        '
        Me.l_pagebar3.BackColor = System.Drawing.Color.White
        Me.l_pagebar3.Location = New System.Drawing.Point(223, 41)
        Me.l_pagebar3.Name = "l_pagebar3"
        Me.l_pagebar3.Size = New System.Drawing.Size(128, 22)
        Me.l_pagebar3.TabIndex = 509
        '
        'tb_4
        '
        Me.tb_4.Controls.Add(Me.p_bbs4)
        Me.tb_4.Controls.Add(Me.l_pagebar4)
        Me.tb_4.Name = "tb_4"
        Me.tb_4.Size = New System.Drawing.Size(599, 65)
        Me.tb_4.Text = "使用帮助(100)"
        '
        'p_bbs4
        '
        Me.p_bbs4.Location = New System.Drawing.Point(-1, 1)
        Me.p_bbs4.Name = "p_bbs4"
        Me.p_bbs4.Size = New System.Drawing.Size(600, 32)
        Me.p_bbs4.TabIndex = 510
        '
        'l_pagebar4
        '
        Me.l_pagebar4.BackColor = System.Drawing.Color.White
        Me.l_pagebar4.Location = New System.Drawing.Point(223, 41)
        Me.l_pagebar4.Name = "l_pagebar4"
        Me.l_pagebar4.Size = New System.Drawing.Size(128, 22)
        Me.l_pagebar4.TabIndex = 509
        '
        'tb_5
        '
        Me.tb_5.Controls.Add(Me.p_bbs5)
        Me.tb_5.Controls.Add(Me.l_pagebar5)
        Me.tb_5.Name = "tb_5"
        Me.tb_5.Size = New System.Drawing.Size(599, 65)
        Me.tb_5.Text = "用户评论(100)"
        '
        'p_bbs5
        '
        Me.p_bbs5.Location = New System.Drawing.Point(-1, 1)
        Me.p_bbs5.Name = "p_bbs5"
        Me.p_bbs5.Size = New System.Drawing.Size(600, 32)
        Me.p_bbs5.TabIndex = 510
        '
        'l_pagebar5
        '
        Me.l_pagebar5.BackColor = System.Drawing.Color.White
        Me.l_pagebar5.Location = New System.Drawing.Point(223, 41)
        Me.l_pagebar5.Name = "l_pagebar5"
        Me.l_pagebar5.Size = New System.Drawing.Size(128, 22)
        Me.l_pagebar5.TabIndex = 509
        '
        'tb_6
        '
        Me.tb_6.Controls.Add(Me.p_bbs6)
        Me.tb_6.Controls.Add(Me.l_pagebar6)
        Me.tb_6.Name = "tb_6"
        Me.tb_6.Size = New System.Drawing.Size(599, 65)
        Me.tb_6.Text = "使用心得(100)"
        '
        'p_bbs6
        '
        Me.p_bbs6.Location = New System.Drawing.Point(-1, 1)
        Me.p_bbs6.Name = "p_bbs6"
        Me.p_bbs6.Size = New System.Drawing.Size(600, 32)
        Me.p_bbs6.TabIndex = 510
        '
        'l_pagebar6
        '
        Me.l_pagebar6.BackColor = System.Drawing.Color.White
        Me.l_pagebar6.Location = New System.Drawing.Point(223, 41)
        Me.l_pagebar6.Name = "l_pagebar6"
        Me.l_pagebar6.Size = New System.Drawing.Size(128, 22)
        Me.l_pagebar6.TabIndex = 509
        '
        'l_version1
        '
        Me.l_version1.BackColor = System.Drawing.Color.Transparent
        Me.l_version1.Font = New System.Drawing.Font("宋体", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.l_version1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.l_version1.Image = CType(resources.GetObject("l_version1.Image"), System.Drawing.Image)
        Me.l_version1.Location = New System.Drawing.Point(16, 679)
        Me.l_version1.Name = "l_version1"
        Me.l_version1.Size = New System.Drawing.Size(8, 24)
        Me.l_version1.TabIndex = 505
        Me.l_version1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dg
        '
        Me.dg.DataMember = ""
        Me.dg.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.dg.Location = New System.Drawing.Point(600, 8)
        Me.dg.Name = "dg"
        Me.dg.Size = New System.Drawing.Size(32, 40)
        Me.dg.TabIndex = 511
        Me.dg.Visible = False
        '
        'l_state
        '
        Me.l_state.BackColor = System.Drawing.Color.Transparent
        Me.l_state.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.l_state.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.l_state.ImageIndex = 1
        Me.l_state.ImageList = Me.imgl_state
        Me.l_state.Location = New System.Drawing.Point(136, 48)
        Me.l_state.Name = "l_state"
        Me.l_state.Size = New System.Drawing.Size(39, 15)
        Me.l_state.TabIndex = 505
        Me.l_state.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'imgl_state
        '
        Me.imgl_state.ImageSize = New System.Drawing.Size(39, 15)
        Me.imgl_state.ImageStream = CType(resources.GetObject("imgl_state.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgl_state.TransparentColor = System.Drawing.Color.Transparent
        '
        'vs1
        '
        Me.vs1.Location = New System.Drawing.Point(638, 0)
        Me.vs1.Name = "vs1"
        Me.vs1.Size = New System.Drawing.Size(16, 416)
        Me.vs1.TabIndex = 509
        '
        'p_out
        '
        Me.p_out.BackColor = System.Drawing.Color.White
        Me.p_out.Controls.Add(Me.vs1)
        Me.p_out.Controls.Add(Me.p_in)
        Me.p_out.Location = New System.Drawing.Point(3, 192)
        Me.p_out.Name = "p_out"
        Me.p_out.Size = New System.Drawing.Size(654, 416)
        Me.p_out.TabIndex = 510
        '
        'l_progressbg
        '
        Me.l_progressbg.BackColor = System.Drawing.Color.LightSteelBlue
        Me.l_progressbg.Font = New System.Drawing.Font("宋体", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.l_progressbg.ForeColor = System.Drawing.SystemColors.ControlText
        Me.l_progressbg.Image = CType(resources.GetObject("l_progressbg.Image"), System.Drawing.Image)
        Me.l_progressbg.Location = New System.Drawing.Point(368, 80)
        Me.l_progressbg.Name = "l_progressbg"
        Me.l_progressbg.Size = New System.Drawing.Size(124, 14)
        Me.l_progressbg.TabIndex = 505
        Me.l_progressbg.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'l_progress
        '
        Me.l_progress.BackColor = System.Drawing.Color.LightSteelBlue
        Me.l_progress.Font = New System.Drawing.Font("宋体", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.l_progress.ForeColor = System.Drawing.SystemColors.ControlText
        Me.l_progress.Image = CType(resources.GetObject("l_progress.Image"), System.Drawing.Image)
        Me.l_progress.Location = New System.Drawing.Point(370, 82)
        Me.l_progress.Name = "l_progress"
        Me.l_progress.Size = New System.Drawing.Size(120, 10)
        Me.l_progress.TabIndex = 505
        Me.l_progress.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'l_percent
        '
        Me.l_percent.BackColor = System.Drawing.Color.Transparent
        Me.l_percent.Font = New System.Drawing.Font("宋体", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.l_percent.ForeColor = System.Drawing.Color.White
        Me.l_percent.Location = New System.Drawing.Point(496, 80)
        Me.l_percent.Name = "l_percent"
        Me.l_percent.Size = New System.Drawing.Size(40, 16)
        Me.l_percent.TabIndex = 505
        Me.l_percent.Text = "100%"
        Me.l_percent.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("宋体", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(80, 144)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 24)
        Me.Label3.TabIndex = 505
        Me.Label3.Text = "下载数"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'l_setupNum
        '
        Me.l_setupNum.BackColor = System.Drawing.Color.Transparent
        Me.l_setupNum.Font = New System.Drawing.Font("宋体", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.l_setupNum.ForeColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.l_setupNum.Location = New System.Drawing.Point(80, 168)
        Me.l_setupNum.Name = "l_setupNum"
        Me.l_setupNum.Size = New System.Drawing.Size(48, 16)
        Me.l_setupNum.TabIndex = 505
        Me.l_setupNum.Text = "50"
        Me.l_setupNum.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("宋体", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(144, 144)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(48, 24)
        Me.Label4.TabIndex = 505
        Me.Label4.Text = "试用数"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'l_tryNum
        '
        Me.l_tryNum.BackColor = System.Drawing.Color.Transparent
        Me.l_tryNum.Font = New System.Drawing.Font("宋体", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.l_tryNum.ForeColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.l_tryNum.Location = New System.Drawing.Point(144, 168)
        Me.l_tryNum.Name = "l_tryNum"
        Me.l_tryNum.Size = New System.Drawing.Size(48, 16)
        Me.l_tryNum.TabIndex = 505
        Me.l_tryNum.Text = "50"
        Me.l_tryNum.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("宋体", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(208, 144)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(48, 24)
        Me.Label10.TabIndex = 505
        Me.Label10.Text = "购买数"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'l_buyNum
        '
        Me.l_buyNum.BackColor = System.Drawing.Color.Transparent
        Me.l_buyNum.Font = New System.Drawing.Font("宋体", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.l_buyNum.ForeColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.l_buyNum.Location = New System.Drawing.Point(208, 168)
        Me.l_buyNum.Name = "l_buyNum"
        Me.l_buyNum.Size = New System.Drawing.Size(48, 16)
        Me.l_buyNum.TabIndex = 505
        Me.l_buyNum.Text = "50"
        Me.l_buyNum.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("宋体", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(19, 144)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(48, 24)
        Me.Label12.TabIndex = 505
        Me.Label12.Text = "关注数"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'l_dot
        '
        Me.l_dot.BackColor = System.Drawing.Color.Transparent
        Me.l_dot.Font = New System.Drawing.Font("宋体", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.l_dot.ForeColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.l_dot.Location = New System.Drawing.Point(19, 168)
        Me.l_dot.Name = "l_dot"
        Me.l_dot.Size = New System.Drawing.Size(48, 16)
        Me.l_dot.TabIndex = 505
        Me.l_dot.Text = "50"
        Me.l_dot.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'l_proName
        '
        Me.l_proName.BackColor = System.Drawing.Color.Transparent
        Me.l_proName.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.l_proName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(199, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.l_proName.Location = New System.Drawing.Point(8, 8)
        Me.l_proName.Name = "l_proName"
        Me.l_proName.Size = New System.Drawing.Size(80, 16)
        Me.l_proName.TabIndex = 505
        Me.l_proName.Text = "订单e管通"
        Me.l_proName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'l_softsize
        '
        Me.l_softsize.BackColor = System.Drawing.Color.Transparent
        Me.l_softsize.Font = New System.Drawing.Font("宋体", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.l_softsize.ForeColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.l_softsize.Location = New System.Drawing.Point(448, 152)
        Me.l_softsize.Name = "l_softsize"
        Me.l_softsize.Size = New System.Drawing.Size(64, 16)
        Me.l_softsize.TabIndex = 505
        Me.l_softsize.Text = "1.88M"
        Me.l_softsize.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'l_latestVersion
        '
        Me.l_latestVersion.BackColor = System.Drawing.Color.Transparent
        Me.l_latestVersion.Font = New System.Drawing.Font("宋体", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.l_latestVersion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(84, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.l_latestVersion.Location = New System.Drawing.Point(584, 152)
        Me.l_latestVersion.Name = "l_latestVersion"
        Me.l_latestVersion.Size = New System.Drawing.Size(64, 16)
        Me.l_latestVersion.TabIndex = 505
        Me.l_latestVersion.Text = "V1.0.5"
        Me.l_latestVersion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("宋体", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(129, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(129, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(520, 152)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(80, 16)
        Me.Label9.TabIndex = 505
        Me.Label9.Text = "最新版本:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'l_stateMemo
        '
        Me.l_stateMemo.AutoSize = True
        Me.l_stateMemo.BackColor = System.Drawing.Color.Transparent
        Me.l_stateMemo.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.l_stateMemo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.l_stateMemo.Location = New System.Drawing.Point(56, 72)
        Me.l_stateMemo.Name = "l_stateMemo"
        Me.l_stateMemo.Size = New System.Drawing.Size(116, 17)
        Me.l_stateMemo.TabIndex = 505
        Me.l_stateMemo.Text = "试用期至2013-03-29"
        Me.l_stateMemo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.l_stateMemo.Visible = False
        '
        'b_buy
        '
        Me.b_buy.BackColor = System.Drawing.Color.Transparent
        Me.b_buy.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_buy.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.b_buy.ForeColor = System.Drawing.Color.FromArgb(CType(CType(72, Byte), Integer), CType(CType(98, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.b_buy.Image = CType(resources.GetObject("b_buy.Image"), System.Drawing.Image)
        Me.b_buy.Location = New System.Drawing.Point(560, 45)
        Me.b_buy.Name = "b_buy"
        Me.b_buy.Size = New System.Drawing.Size(90, 29)
        Me.b_buy.TabIndex = 505
        Me.b_buy.Text = "立即购买"
        Me.b_buy.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'b_close
        '
        Me.b_close.BackColor = System.Drawing.Color.Transparent
        Me.b_close.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_close.Font = New System.Drawing.Font("宋体", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.b_close.ForeColor = System.Drawing.Color.White
        Me.b_close.Image = CType(resources.GetObject("b_close.Image"), System.Drawing.Image)
        Me.b_close.Location = New System.Drawing.Point(608, 0)
        Me.b_close.Name = "b_close"
        Me.b_close.Size = New System.Drawing.Size(40, 16)
        Me.b_close.TabIndex = 505
        Me.b_close.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'b_try
        '
        Me.b_try.BackColor = System.Drawing.Color.Transparent
        Me.b_try.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_try.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.b_try.ForeColor = System.Drawing.Color.White
        Me.b_try.Image = CType(resources.GetObject("b_try.Image"), System.Drawing.Image)
        Me.b_try.Location = New System.Drawing.Point(464, 45)
        Me.b_try.Name = "b_try"
        Me.b_try.Size = New System.Drawing.Size(90, 29)
        Me.b_try.TabIndex = 505
        Me.b_try.Text = "申请试用"
        Me.b_try.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'b_down
        '
        Me.b_down.BackColor = System.Drawing.Color.Transparent
        Me.b_down.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_down.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.b_down.ForeColor = System.Drawing.Color.White
        Me.b_down.Image = CType(resources.GetObject("b_down.Image"), System.Drawing.Image)
        Me.b_down.Location = New System.Drawing.Point(368, 45)
        Me.b_down.Name = "b_down"
        Me.b_down.Size = New System.Drawing.Size(90, 29)
        Me.b_down.TabIndex = 505
        Me.b_down.Text = "下载安装"
        Me.b_down.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("宋体", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(272, 144)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(64, 24)
        Me.Label7.TabIndex = 505
        Me.Label7.Text = "价软件格"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'l_price
        '
        Me.l_price.BackColor = System.Drawing.Color.Transparent
        Me.l_price.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold)
        Me.l_price.ForeColor = System.Drawing.Color.Red
        Me.l_price.Location = New System.Drawing.Point(256, 168)
        Me.l_price.Name = "l_price"
        Me.l_price.Size = New System.Drawing.Size(96, 16)
        Me.l_price.TabIndex = 505
        Me.l_price.Text = "￥50元/月"
        Me.l_price.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.ForeColor = System.Drawing.Color.Yellow
        Me.Label15.Location = New System.Drawing.Point(102, 617)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(178, 16)
        Me.Label15.TabIndex = 512
        Me.Label15.Text = "021-55500101,021-55500102"
        '
        'l_desc
        '
        Me.l_desc.BackColor = System.Drawing.Color.Transparent
        Me.l_desc.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.l_desc.ForeColor = System.Drawing.Color.FromArgb(CType(CType(58, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(91, Byte), Integer))
        Me.l_desc.Location = New System.Drawing.Point(8, 107)
        Me.l_desc.Name = "l_desc"
        Me.l_desc.Size = New System.Drawing.Size(648, 16)
        Me.l_desc.TabIndex = 505
        Me.l_desc.Text = "尊敬的56云用户：13800000000，您好！"
        Me.l_desc.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Timer2
        '
        Me.Timer2.Interval = 20
        '
        'frmProInfo
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 16)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(660, 640)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.l_softsize)
        Me.Controls.Add(Me.l_percent)
        Me.Controls.Add(Me.l_progress)
        Me.Controls.Add(Me.l_progressbg)
        Me.Controls.Add(Me.p_out)
        Me.Controls.Add(Me.p_img)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.l_state)
        Me.Controls.Add(Me.t_proName)
        Me.Controls.Add(Me.l_stateMemo)
        Me.Controls.Add(Me.l_setupNum)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.l_tryNum)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.l_buyNum)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.l_dot)
        Me.Controls.Add(Me.l_proName)
        Me.Controls.Add(Me.l_latestVersion)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.b_buy)
        Me.Controls.Add(Me.b_close)
        Me.Controls.Add(Me.b_try)
        Me.Controls.Add(Me.b_down)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.l_price)
        Me.Controls.Add(Me.l_desc)
        Me.Font = New System.Drawing.Font("宋体", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmProInfo"
        Me.Text = "产品详细界面"
        Me.p_bbs0.ResumeLayout(False)
        Me.p_in.ResumeLayout(False)
        Me.p_cmttype.ResumeLayout(False)
        CType(Me.rg_type.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_content.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.p_imgOut.ResumeLayout(False)
        Me.p_imgIn.ResumeLayout(False)
        CType(Me.tb_bbs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tb_bbs.ResumeLayout(False)
        Me.tb_1.ResumeLayout(False)
        Me.tb_2.ResumeLayout(False)
        Me.tb_3.ResumeLayout(False)
        Me.tb_4.ResumeLayout(False)
        Me.tb_5.ResumeLayout(False)
        Me.tb_6.ResumeLayout(False)
        CType(Me.dg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.p_out.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
