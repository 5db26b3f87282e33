Partial Public Class frmMain
    Inherits _lanteFen.FormCss

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart3()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMain))
        '
        'l_com12
        '
        Me.l_com12.Location = New System.Drawing.Point(456, 192)
        Me.l_com12.Name = "l_com12"
        Me.l_com12.Size = New System.Drawing.Size(54, 17)
        Me.l_com12.TabIndex = 515
        Me.l_com12.Text = "新蛋物流"
        Me.l_com12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'l_com10
        '
        Me.l_com10.AutoSize = True
        Me.l_com10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.l_com10.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.l_com10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(87, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(87, Byte), Integer))
        Me.l_com10.Location = New System.Drawing.Point(336, 192)
        Me.l_com10.Name = "l_com10"
        Me.l_com10.Size = New System.Drawing.Size(54, 17)
        Me.l_com10.TabIndex = 516
        Me.l_com10.Text = "邮政包裹"
        Me.l_com10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'l_com11
        '
        Me.l_com11.AutoSize = True
        Me.l_com11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.l_com11.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.l_com11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(87, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(87, Byte), Integer))
        Me.l_com11.Location = New System.Drawing.Point(400, 192)
        Me.l_com11.Name = "l_com11"
        Me.l_com11.Size = New System.Drawing.Size(54, 17)
        Me.l_com11.TabIndex = 517
        Me.l_com11.Text = "天天快递"
        Me.l_com11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'l_com9
        '
        Me.l_com9.AutoSize = True
        Me.l_com9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.l_com9.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.l_com9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(87, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(87, Byte), Integer))
        Me.l_com9.Location = New System.Drawing.Point(272, 192)
        Me.l_com9.Name = "l_com9"
        Me.l_com9.Size = New System.Drawing.Size(54, 17)
        Me.l_com9.TabIndex = 514
        Me.l_com9.Text = "宅 急 送"
        Me.l_com9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'l_arrow
        '
        Me.l_arrow.BackColor = System.Drawing.Color.Transparent
        Me.l_arrow.Cursor = System.Windows.Forms.Cursors.Hand
        Me.l_arrow.ForeColor = System.Drawing.Color.Black
        Me.l_arrow.Image = CType(resources.GetObject("l_arrow.Image"), System.Drawing.Image)
        Me.l_arrow.Location = New System.Drawing.Point(136, 26)
        Me.l_arrow.Name = "l_arrow"
        Me.l_arrow.Size = New System.Drawing.Size(16, 24)
        Me.l_arrow.TabIndex = 0
        Me.l_arrow.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        't_trackType
        '
        Me.t_trackType.BackColor = System.Drawing.Color.Transparent
        Me.t_trackType.Cursor = System.Windows.Forms.Cursors.Hand
        Me.t_trackType.ForeColor = System.Drawing.Color.Black
        Me.t_trackType.Location = New System.Drawing.Point(56, 26)
        Me.t_trackType.Name = "t_trackType"
        Me.t_trackType.Size = New System.Drawing.Size(72, 24)
        Me.t_trackType.TabIndex = 0
        Me.t_trackType.Text = "56云跟踪"
        Me.t_trackType.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'b_trackSear1
        '
        Me.b_trackSear1.BackColor = System.Drawing.Color.Transparent
        Me.b_trackSear1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_trackSear1.Image = CType(resources.GetObject("b_trackSear1.Image"), System.Drawing.Image)
        Me.b_trackSear1.Location = New System.Drawing.Point(469, 22)
        Me.b_trackSear1.Name = "b_trackSear1"
        Me.b_trackSear1.Size = New System.Drawing.Size(100, 32)
        Me.b_trackSear1.TabIndex = 309
        '
        't_trackword1
        '
        Me.t_trackword1.BackColor = System.Drawing.Color.White
        Me.t_trackword1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.t_trackword1.Font = New System.Drawing.Font("宋体", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.t_trackword1.ForeColor = System.Drawing.Color.Gray
        Me.t_trackword1.Location = New System.Drawing.Point(160, 30)
        Me.t_trackword1.MaxLength = 25
        Me.t_trackword1.Name = "t_trackword1"
        Me.t_trackword1.Size = New System.Drawing.Size(392, 16)
        Me.t_trackword1.TabIndex = 308
        Me.t_trackword1.Text = "请输入查询单号"
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Image = CType(resources.GetObject("Label12.Image"), System.Drawing.Image)
        Me.Label12.Location = New System.Drawing.Point(48, 16)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(526, 43)
        Me.Label12.TabIndex = 307
        '
        'l_linkSear1
        '
        Me.l_linkSear1.AutoSize = True
        Me.l_linkSear1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.l_linkSear1.DisabledLinkColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.l_linkSear1.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.l_linkSear1.LinkColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.l_linkSear1.Location = New System.Drawing.Point(328, 136)
        Me.l_linkSear1.Name = "l_linkSear1"
        Me.l_linkSear1.Size = New System.Drawing.Size(140, 17)
        Me.l_linkSear1.TabIndex = 510
        Me.l_linkSear1.TabStop = True
        Me.l_linkSear1.Text = "56云跟踪单号：E0728058"
        Me.l_linkSear1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(149, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.Label17.Location = New System.Drawing.Point(24, 136)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(328, 18)
        Me.Label17.TabIndex = 508
        Me.Label17.Text = "输入物流供应商为您提供的订单编号进行精准查询，例如"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'l_com1
        '
        Me.l_com1.AutoSize = True
        Me.l_com1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.l_com1.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.l_com1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.l_com1.Location = New System.Drawing.Point(144, 160)
        Me.l_com1.Name = "l_com1"
        Me.l_com1.Size = New System.Drawing.Size(54, 17)
        Me.l_com1.TabIndex = 0
        Me.l_com1.Text = "56云跟踪"
        Me.l_com1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(149, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.Label19.Location = New System.Drawing.Point(24, 160)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(128, 17)
        Me.Label19.TabIndex = 508
        Me.Label19.Text = "已加入云跟踪的物流："
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'l_com2
        '
        Me.l_com2.AutoSize = True
        Me.l_com2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.l_com2.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.l_com2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(87, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(87, Byte), Integer))
        Me.l_com2.Location = New System.Drawing.Point(392, 160)
        Me.l_com2.Name = "l_com2"
        Me.l_com2.Size = New System.Drawing.Size(54, 17)
        Me.l_com2.TabIndex = 0
        Me.l_com2.Text = "汇通快递"
        Me.l_com2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'l_com3
        '
        Me.l_com3.AutoSize = True
        Me.l_com3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.l_com3.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.l_com3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(87, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(87, Byte), Integer))
        Me.l_com3.Location = New System.Drawing.Point(272, 160)
        Me.l_com3.Name = "l_com3"
        Me.l_com3.Size = New System.Drawing.Size(48, 17)
        Me.l_com3.TabIndex = 0
        Me.l_com3.Text = "EMS快递"
        Me.l_com3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'l_com4
        '
        Me.l_com4.AutoSize = True
        Me.l_com4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.l_com4.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.l_com4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(87, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(87, Byte), Integer))
        Me.l_com4.Location = New System.Drawing.Point(328, 160)
        Me.l_com4.Name = "l_com4"
        Me.l_com4.Size = New System.Drawing.Size(54, 17)
        Me.l_com4.TabIndex = 0
        Me.l_com4.Text = "申通快递"
        Me.l_com4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'l_com5
        '
        Me.l_com5.AutoSize = True
        Me.l_com5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.l_com5.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.l_com5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(87, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(87, Byte), Integer))
        Me.l_com5.Location = New System.Drawing.Point(208, 160)
        Me.l_com5.Name = "l_com5"
        Me.l_com5.Size = New System.Drawing.Size(54, 17)
        Me.l_com5.TabIndex = 0
        Me.l_com5.Text = "顺丰快递"
        Me.l_com5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'l_com6
        '
        Me.l_com6.AutoSize = True
        Me.l_com6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.l_com6.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.l_com6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(87, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(87, Byte), Integer))
        Me.l_com6.Location = New System.Drawing.Point(456, 160)
        Me.l_com6.Name = "l_com6"
        Me.l_com6.Size = New System.Drawing.Size(54, 17)
        Me.l_com6.TabIndex = 0
        Me.l_com6.Text = "圆通快递"
        Me.l_com6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'l_more
        '
        Me.l_more.AutoSize = True
        Me.l_more.Cursor = System.Windows.Forms.Cursors.Hand
        Me.l_more.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.l_more.ForeColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.l_more.Location = New System.Drawing.Point(520, 192)
        Me.l_more.Name = "l_more"
        Me.l_more.Size = New System.Drawing.Size(66, 17)
        Me.l_more.TabIndex = 0
        Me.l_more.Text = "查看更多>>"
        Me.l_more.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'l_com7
        '
        Me.l_com7.AutoSize = True
        Me.l_com7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.l_com7.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.l_com7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(87, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(87, Byte), Integer))
        Me.l_com7.Location = New System.Drawing.Point(144, 192)
        Me.l_com7.Name = "l_com7"
        Me.l_com7.Size = New System.Drawing.Size(54, 17)
        Me.l_com7.TabIndex = 0
        Me.l_com7.Text = "中通快递"
        Me.l_com7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'l_com8
        '
        Me.l_com8.AutoSize = True
        Me.l_com8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.l_com8.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.l_com8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(87, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(87, Byte), Integer))
        Me.l_com8.Location = New System.Drawing.Point(208, 192)
        Me.l_com8.Name = "l_com8"
        Me.l_com8.Size = New System.Drawing.Size(54, 17)
        Me.l_com8.TabIndex = 0
        Me.l_com8.Text = "韵达快递"
        Me.l_com8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'x_TrackSear2
        '
        Me.x_TrackSear2.Appearance.PageClient.BackColor = System.Drawing.Color.White
        Me.x_TrackSear2.Appearance.PageClient.Options.UseBackColor = True
        Me.x_TrackSear2.Controls.Add(Me.l_trackregister)
        Me.x_TrackSear2.Controls.Add(Me.l_linkSear2)
        Me.x_TrackSear2.Controls.Add(Me.Label16)
        Me.x_TrackSear2.Controls.Add(Me.t_trackword2)
        Me.x_TrackSear2.Controls.Add(Me.b_trackSear2)
        Me.x_TrackSear2.Controls.Add(Me.Label21)
        Me.x_TrackSear2.Name = "x_TrackSear2"
        Me.x_TrackSear2.Size = New System.Drawing.Size(588, 338)
        Me.x_TrackSear2.Text = "快件手机号查询"
        '
        'l_trackregister
        '
        Me.l_trackregister.BackColor = System.Drawing.Color.Transparent
        Me.l_trackregister.Cursor = System.Windows.Forms.Cursors.Hand
        Me.l_trackregister.Location = New System.Drawing.Point(400, 134)
        Me.l_trackregister.Name = "l_trackregister"
        Me.l_trackregister.Size = New System.Drawing.Size(184, 16)
        Me.l_trackregister.TabIndex = 517
        Me.l_trackregister.TabStop = True
        Me.l_trackregister.Text = "您当前登录的手机号13800001111"
        Me.l_trackregister.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'l_linkSear2
        '
        Me.l_linkSear2.BackColor = System.Drawing.Color.Transparent
        Me.l_linkSear2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.l_linkSear2.DisabledLinkColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.l_linkSear2.LinkColor = System.Drawing.Color.Blue
        Me.l_linkSear2.Location = New System.Drawing.Point(320, 134)
        Me.l_linkSear2.Name = "l_linkSear2"
        Me.l_linkSear2.Size = New System.Drawing.Size(72, 16)
        Me.l_linkSear2.TabIndex = 516
        Me.l_linkSear2.TabStop = True
        Me.l_linkSear2.Text = "13900002222"
        Me.l_linkSear2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(149, Byte), Integer), CType(CType(149, Byte), Integer), CType(CType(149, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(48, 136)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(280, 18)
        Me.Label16.TabIndex = 508
        Me.Label16.Text = "输入您的手机号码进行批量查询，例如：手机号码"
        '
        't_trackword2
        '
        Me.t_trackword2.BackColor = System.Drawing.Color.White
        Me.t_trackword2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.t_trackword2.Font = New System.Drawing.Font("宋体", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.t_trackword2.ForeColor = System.Drawing.Color.Gray
        Me.t_trackword2.Location = New System.Drawing.Point(64, 29)
        Me.t_trackword2.MaxLength = 25
        Me.t_trackword2.Name = "t_trackword2"
        Me.t_trackword2.Size = New System.Drawing.Size(392, 16)
        Me.t_trackword2.TabIndex = 488
        Me.t_trackword2.Text = "请输入手机号码"
        '
        'b_trackSear2
        '
        Me.b_trackSear2.BackColor = System.Drawing.Color.Transparent
        Me.b_trackSear2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_trackSear2.Image = CType(resources.GetObject("b_trackSear2.Image"), System.Drawing.Image)
        Me.b_trackSear2.Location = New System.Drawing.Point(469, 22)
        Me.b_trackSear2.Name = "b_trackSear2"
        Me.b_trackSear2.Size = New System.Drawing.Size(100, 32)
        Me.b_trackSear2.TabIndex = 480
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Image = CType(resources.GetObject("Label21.Image"), System.Drawing.Image)
        Me.Label21.Location = New System.Drawing.Point(48, 16)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(526, 43)
        Me.Label21.TabIndex = 490
        '
        'x_TrackSear3
        '
        Me.x_TrackSear3.Appearance.PageClient.BackColor = System.Drawing.Color.White
        Me.x_TrackSear3.Appearance.PageClient.Options.UseBackColor = True
        Me.x_TrackSear3.Controls.Add(Me.t_trackpwd3)
        Me.x_TrackSear3.Controls.Add(Me.t_trackword3)
        Me.x_TrackSear3.Controls.Add(Me.b_trackSear3)
        Me.x_TrackSear3.Controls.Add(Me.VScrollBar1)
        Me.x_TrackSear3.Controls.Add(Me.p_Sear)
        Me.x_TrackSear3.Controls.Add(Me.Label24)
        Me.x_TrackSear3.Controls.Add(Me.Label35)
        Me.x_TrackSear3.Controls.Add(Me.Label22)
        Me.x_TrackSear3.Name = "x_TrackSear3"
        Me.x_TrackSear3.Size = New System.Drawing.Size(588, 338)
        Me.x_TrackSear3.Text = "用户ID查询"
        '
        't_trackpwd3
        '
        Me.t_trackpwd3.BackColor = System.Drawing.Color.White
        Me.t_trackpwd3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.t_trackpwd3.Font = New System.Drawing.Font("宋体", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.t_trackpwd3.ForeColor = System.Drawing.Color.Gray
        Me.t_trackpwd3.Location = New System.Drawing.Point(280, 32)
        Me.t_trackpwd3.MaxLength = 25
        Me.t_trackpwd3.Name = "t_trackpwd3"
        Me.t_trackpwd3.Size = New System.Drawing.Size(184, 16)
        Me.t_trackpwd3.TabIndex = 502
        Me.t_trackpwd3.Text = "请输入您的密码"
        '
        't_trackword3
        '
        Me.t_trackword3.BackColor = System.Drawing.Color.White
        Me.t_trackword3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.t_trackword3.Font = New System.Drawing.Font("宋体", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.t_trackword3.ForeColor = System.Drawing.Color.Gray
        Me.t_trackword3.Location = New System.Drawing.Point(64, 32)
        Me.t_trackword3.MaxLength = 25
        Me.t_trackword3.Name = "t_trackword3"
        Me.t_trackword3.Size = New System.Drawing.Size(176, 16)
        Me.t_trackword3.TabIndex = 489
        Me.t_trackword3.Text = "请输入56云跟踪专用账号"
        '
        'b_trackSear3
        '
        Me.b_trackSear3.BackColor = System.Drawing.Color.Transparent
        Me.b_trackSear3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_trackSear3.Image = CType(resources.GetObject("b_trackSear3.Image"), System.Drawing.Image)
        Me.b_trackSear3.Location = New System.Drawing.Point(464, 22)
        Me.b_trackSear3.Name = "b_trackSear3"
        Me.b_trackSear3.Size = New System.Drawing.Size(100, 32)
        Me.b_trackSear3.TabIndex = 484
        '
        'VScrollBar1
        '
        Me.VScrollBar1.Location = New System.Drawing.Point(304, 64)
        Me.VScrollBar1.Name = "VScrollBar1"
        Me.VScrollBar1.Size = New System.Drawing.Size(16, 72)
        Me.VScrollBar1.TabIndex = 491
        Me.VScrollBar1.Visible = False
        '
        'p_Sear
        '
        Me.p_Sear.BackColor = System.Drawing.Color.White
        Me.p_Sear.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.p_Sear.Controls.Add(Me.p_SearUser)
        Me.p_Sear.Location = New System.Drawing.Point(56, 64)
        Me.p_Sear.Name = "p_Sear"
        Me.p_Sear.Size = New System.Drawing.Size(250, 72)
        Me.p_Sear.TabIndex = 492
        Me.p_Sear.Visible = False
        '
        'p_SearUser
        '
        Me.p_SearUser.BackColor = System.Drawing.Color.White
        Me.p_SearUser.Location = New System.Drawing.Point(0, 0)
        Me.p_SearUser.Name = "p_SearUser"
        Me.p_SearUser.Size = New System.Drawing.Size(250, 70)
        Me.p_SearUser.TabIndex = 2
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.Label24.Location = New System.Drawing.Point(56, 152)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(344, 18)
        Me.Label24.TabIndex = 522
        Me.Label24.Text = "输入物流供应商为您提供的56云跟踪专用账号进行查询。"
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Image = CType(resources.GetObject("Label35.Image"), System.Drawing.Image)
        Me.Label35.Location = New System.Drawing.Point(48, 16)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(205, 43)
        Me.Label35.TabIndex = 501
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Image = CType(resources.GetObject("Label22.Image"), System.Drawing.Image)
        Me.Label22.Location = New System.Drawing.Point(264, 16)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(305, 43)
        Me.Label22.TabIndex = 494
        '
        'c_type1
        '
        Me.c_type1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.c_type1.ImageIndex = 0
        Me.c_type1.ImageList = Me.imgl_check
        Me.c_type1.Location = New System.Drawing.Point(40, 232)
        Me.c_type1.Name = "c_type1"
        Me.c_type1.Size = New System.Drawing.Size(26, 16)
        Me.c_type1.TabIndex = 531
        '
        'imgl_check
        '
        Me.imgl_check.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.imgl_check.ImageSize = New System.Drawing.Size(13, 13)
        Me.imgl_check.ImageStream = CType(resources.GetObject("imgl_check.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgl_check.TransparentColor = System.Drawing.Color.Transparent
        '
        'l_about
        '
        Me.l_about.BackColor = System.Drawing.Color.Transparent
        Me.l_about.Cursor = System.Windows.Forms.Cursors.Hand
        Me.l_about.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.l_about.ForeColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(185, Byte), Integer), CType(CType(43, Byte), Integer))
        Me.l_about.Location = New System.Drawing.Point(608, 14)
        Me.l_about.Name = "l_about"
        Me.l_about.Size = New System.Drawing.Size(152, 24)
        Me.l_about.TabIndex = 483
        Me.l_about.Text = "56云跟踪介绍及帮助文档"
        Me.l_about.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'b_trackTry
        '
        Me.b_trackTry.BackColor = System.Drawing.Color.Transparent
        Me.b_trackTry.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_trackTry.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Underline)
        Me.b_trackTry.ForeColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.b_trackTry.Location = New System.Drawing.Point(312, 91)
        Me.b_trackTry.Name = "b_trackTry"
        Me.b_trackTry.Size = New System.Drawing.Size(80, 16)
        Me.b_trackTry.TabIndex = 94
        Me.b_trackTry.Text = "免费试用开通"
        Me.b_trackTry.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'b_trackBuy
        '
        Me.b_trackBuy.BackColor = System.Drawing.Color.Transparent
        Me.b_trackBuy.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_trackBuy.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Underline)
        Me.b_trackBuy.ForeColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.b_trackBuy.Location = New System.Drawing.Point(440, 91)
        Me.b_trackBuy.Name = "b_trackBuy"
        Me.b_trackBuy.Size = New System.Drawing.Size(80, 16)
        Me.b_trackBuy.TabIndex = 489
        Me.b_trackBuy.Text = "立即购买开通"
        Me.b_trackBuy.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'l_state
        '
        Me.l_state.BackColor = System.Drawing.Color.Transparent
        Me.l_state.ForeColor = System.Drawing.Color.White
        Me.l_state.ImageIndex = 0
        Me.l_state.ImageList = Me.img_usetrack
        Me.l_state.Location = New System.Drawing.Point(400, 120)
        Me.l_state.Name = "l_state"
        Me.l_state.Size = New System.Drawing.Size(39, 15)
        Me.l_state.TabIndex = 484
        Me.l_state.Tag = ""
        Me.l_state.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'img_usetrack
        '
        Me.img_usetrack.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.img_usetrack.ImageSize = New System.Drawing.Size(39, 15)
        Me.img_usetrack.ImageStream = CType(resources.GetObject("img_usetrack.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.img_usetrack.TransparentColor = System.Drawing.Color.Transparent
        '
        'b_open
        '
        Me.b_open.BackColor = System.Drawing.Color.Transparent
        Me.b_open.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_open.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Underline)
        Me.b_open.ForeColor = System.Drawing.Color.Blue
        Me.b_open.Location = New System.Drawing.Point(312, 117)
        Me.b_open.Name = "b_open"
        Me.b_open.Size = New System.Drawing.Size(80, 24)
        Me.b_open.TabIndex = 94
        Me.b_open.Text = "管理跟踪订单"
        Me.b_open.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'b_bbs
        '
        Me.b_bbs.BackColor = System.Drawing.Color.Transparent
        Me.b_bbs.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_bbs.Font = New System.Drawing.Font("宋体", 11.0!, System.Drawing.FontStyle.Bold)
        Me.b_bbs.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.b_bbs.Image = CType(resources.GetObject("b_bbs.Image"), System.Drawing.Image)
        Me.b_bbs.Location = New System.Drawing.Point(759, 15)
        Me.b_bbs.Name = "b_bbs"
        Me.b_bbs.Size = New System.Drawing.Size(94, 21)
        Me.b_bbs.TabIndex = 530
        Me.b_bbs.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.Label25.ForeColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.Label25.Location = New System.Drawing.Point(184, 14)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(288, 24)
        Me.Label25.TabIndex = 487
        Me.Label25.Text = "为物流企业及其客户提供全面精确的物流节点跟踪"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'l_type1
        '
        Me.l_type1.BackColor = System.Drawing.Color.Transparent
        Me.l_type1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.l_type1.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold)
        Me.l_type1.ForeColor = System.Drawing.Color.DodgerBlue
        Me.l_type1.Location = New System.Drawing.Point(72, 232)
        Me.l_type1.Name = "l_type1"
        Me.l_type1.Size = New System.Drawing.Size(112, 21)
        Me.l_type1.TabIndex = 493
        Me.l_type1.Text = "通过订单编号查询"
        Me.l_type1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'l_type2
        '
        Me.l_type2.BackColor = System.Drawing.Color.Transparent
        Me.l_type2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.l_type2.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.l_type2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(87, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(87, Byte), Integer))
        Me.l_type2.Location = New System.Drawing.Point(256, 232)
        Me.l_type2.Name = "l_type2"
        Me.l_type2.Size = New System.Drawing.Size(112, 21)
        Me.l_type2.TabIndex = 493
        Me.l_type2.Text = "通过手机号码查询"
        Me.l_type2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'c_type2
        '
        Me.c_type2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.c_type2.ImageIndex = 1
        Me.c_type2.ImageList = Me.imgl_check
        Me.c_type2.Location = New System.Drawing.Point(224, 232)
        Me.c_type2.Name = "c_type2"
        Me.c_type2.Size = New System.Drawing.Size(26, 16)
        Me.c_type2.TabIndex = 531
        '
        'c_type3
        '
        Me.c_type3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.c_type3.ImageIndex = 1
        Me.c_type3.ImageList = Me.imgl_check
        Me.c_type3.Location = New System.Drawing.Point(416, 232)
        Me.c_type3.Name = "c_type3"
        Me.c_type3.Size = New System.Drawing.Size(26, 16)
        Me.c_type3.TabIndex = 531
        '
        'l_yuntrack
        '
        Me.l_yuntrack.BackColor = System.Drawing.Color.Transparent
        Me.l_yuntrack.ForeColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(125, Byte), Integer), CType(CType(125, Byte), Integer))
        Me.l_yuntrack.Location = New System.Drawing.Point(616, 117)
        Me.l_yuntrack.Name = "l_yuntrack"
        Me.l_yuntrack.Size = New System.Drawing.Size(240, 24)
        Me.l_yuntrack.TabIndex = 0
        Me.l_yuntrack.Text = "免费试用3个月"
        Me.l_yuntrack.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'b_NoticeSupplier
        '
        Me.b_NoticeSupplier.BackColor = System.Drawing.Color.Transparent
        Me.b_NoticeSupplier.Cursor = System.Windows.Forms.Cursors.Default
        Me.b_NoticeSupplier.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.b_NoticeSupplier.ForeColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.b_NoticeSupplier.Location = New System.Drawing.Point(312, 152)
        Me.b_NoticeSupplier.Name = "b_NoticeSupplier"
        Me.b_NoticeSupplier.Size = New System.Drawing.Size(208, 16)
        Me.b_NoticeSupplier.TabIndex = 490
        Me.b_NoticeSupplier.Text = "通知我的物流供应商开通云跟踪服务"
        Me.b_NoticeSupplier.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'l_good1
        '
        Me.l_good1.BackColor = System.Drawing.Color.Transparent
        Me.l_good1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.l_good1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(114, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.l_good1.Location = New System.Drawing.Point(616, 90)
        Me.l_good1.Name = "l_good1"
        Me.l_good1.Size = New System.Drawing.Size(184, 17)
        Me.l_good1.TabIndex = 0
        Me.l_good1.Text = "56云跟踪服务能给你带来什么？"
        Me.l_good1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'b_message2
        '
        Me.b_message2.BackColor = System.Drawing.Color.Transparent
        Me.b_message2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_message2.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Underline)
        Me.b_message2.ForeColor = System.Drawing.Color.Blue
        Me.b_message2.Location = New System.Drawing.Point(520, 152)
        Me.b_message2.Name = "b_message2"
        Me.b_message2.Size = New System.Drawing.Size(32, 16)
        Me.b_message2.TabIndex = 530
        Me.b_message2.Text = "短信"
        Me.b_message2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'b_email2
        '
        Me.b_email2.BackColor = System.Drawing.Color.Transparent
        Me.b_email2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_email2.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Underline)
        Me.b_email2.ForeColor = System.Drawing.Color.Blue
        Me.b_email2.Location = New System.Drawing.Point(560, 152)
        Me.b_email2.Name = "b_email2"
        Me.b_email2.Size = New System.Drawing.Size(32, 16)
        Me.b_email2.TabIndex = 530
        Me.b_email2.Text = "邮件"
        Me.b_email2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'l_good2
        '
        Me.l_good2.BackColor = System.Drawing.Color.Transparent
        Me.l_good2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.l_good2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(114, Byte), Integer), CType(CType(114, Byte), Integer), CType(CType(114, Byte), Integer))
        Me.l_good2.Location = New System.Drawing.Point(616, 151)
        Me.l_good2.Name = "l_good2"
        Me.l_good2.Size = New System.Drawing.Size(208, 17)
        Me.l_good2.TabIndex = 0
        Me.l_good2.Text = "56云跟踪订单信息能给你带来什么？"
        Me.l_good2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'l_type3
        '
        Me.l_type3.BackColor = System.Drawing.Color.Transparent
        Me.l_type3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.l_type3.Font = New System.Drawing.Font("宋体", 9.0!)
        Me.l_type3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(87, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(87, Byte), Integer))
        Me.l_type3.Location = New System.Drawing.Point(448, 232)
        Me.l_type3.Name = "l_type3"
        Me.l_type3.Size = New System.Drawing.Size(120, 21)
        Me.l_type3.TabIndex = 493
        Me.l_type3.Text = "通过56云专用ID查询"
        Me.l_type3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'b_addfee
        '
        Me.b_addfee.BackColor = System.Drawing.Color.Transparent
        Me.b_addfee.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_addfee.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Underline)
        Me.b_addfee.ForeColor = System.Drawing.Color.Blue
        Me.b_addfee.Location = New System.Drawing.Point(520, 91)
        Me.b_addfee.Name = "b_addfee"
        Me.b_addfee.Size = New System.Drawing.Size(32, 16)
        Me.b_addfee.TabIndex = 489
        Me.b_addfee.Text = "续费"
        Me.b_addfee.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label30.ForeColor = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(148, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.Label30.Location = New System.Drawing.Point(52, 14)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(136, 24)
        Me.Label30.TabIndex = 491
        Me.Label30.Text = "56云跟踪服务平台"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'img_trackmenu
        '
        Me.img_trackmenu.ColorDepth = System.Windows.Forms.ColorDepth.Depth24Bit
        Me.img_trackmenu.ImageSize = New System.Drawing.Size(140, 38)
        Me.img_trackmenu.ImageStream = CType(resources.GetObject("img_trackmenu.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.img_trackmenu.TransparentColor = System.Drawing.Color.Transparent
        '
        'tab_main
        '
        Me.tab_main.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tab_main.Appearance.BackColor = System.Drawing.Color.White
        Me.tab_main.Appearance.Options.UseBackColor = True
        Me.tab_main.Location = New System.Drawing.Point(160, 104)
        Me.tab_main.Name = "tab_main"
        Me.tab_main.SelectedTabPage = Me.x_tabpage1
        Me.tab_main.ShowTabHeader = DevExpress.Utils.DefaultBoolean.[False]
        Me.tab_main.Size = New System.Drawing.Size(901, 560)
        Me.tab_main.TabIndex = 506
        Me.tab_main.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.x_tabpage1, Me.x_tabpage2, Me.x_tabpage3})
        Me.tab_main.Text = "XtraTabControl1"
        '
        'x_tabpage3
        '
        Me.x_tabpage3.Appearance.PageClient.BackColor = System.Drawing.Color.White
        Me.x_tabpage3.Appearance.PageClient.Options.UseBackColor = True
        Me.x_tabpage3.Name = "x_tabpage3"
        Me.x_tabpage3.Size = New System.Drawing.Size(897, 556)
        Me.x_tabpage3.Text = "XtraTabPage1"
        '
        'img_9
        '
        Me.img_9.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.img_9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.img_9.Font = New System.Drawing.Font("宋体", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.img_9.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.img_9.ImageIndex = 18
        Me.img_9.ImageList = Me.img_l_icon
        Me.img_9.Location = New System.Drawing.Point(8, 328)
        Me.img_9.Name = "img_9"
        Me.img_9.Size = New System.Drawing.Size(15, 16)
        Me.img_9.TabIndex = 508
        '
        'img_10
        '
        Me.img_10.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.img_10.Cursor = System.Windows.Forms.Cursors.Hand
        Me.img_10.Font = New System.Drawing.Font("宋体", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.img_10.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.img_10.ImageIndex = 16
        Me.img_10.ImageList = Me.img_l_icon
        Me.img_10.Location = New System.Drawing.Point(8, 168)
        Me.img_10.Name = "img_10"
        Me.img_10.Size = New System.Drawing.Size(15, 16)
        Me.img_10.TabIndex = 511
        Me.img_10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'p_CsOnline
        '
        Me.p_CsOnline.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.p_CsOnline.BackColor = System.Drawing.Color.White
        Me.p_CsOnline.BackgroundImage = CType(resources.GetObject("p_CsOnline.BackgroundImage"), System.Drawing.Image)
        Me.p_CsOnline.Controls.Add(Me.b_CloseCsOnline)
        Me.p_CsOnline.Controls.Add(Me.Label52)
        Me.p_CsOnline.Controls.Add(Me.lnk_qq3)
        Me.p_CsOnline.Controls.Add(Me.lnk_qq2)
        Me.p_CsOnline.Controls.Add(Me.lnk_qq1)
        Me.p_CsOnline.Location = New System.Drawing.Point(1168, 208)
        Me.p_CsOnline.Name = "p_CsOnline"
        Me.p_CsOnline.Size = New System.Drawing.Size(129, 242)
        Me.p_CsOnline.TabIndex = 498
        Me.p_CsOnline.Visible = False
        '
        'b_CloseCsOnline
        '
        Me.b_CloseCsOnline.BackColor = System.Drawing.Color.Transparent
        Me.b_CloseCsOnline.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.b_CloseCsOnline.LinkColor = System.Drawing.Color.Red
        Me.b_CloseCsOnline.Location = New System.Drawing.Point(94, 8)
        Me.b_CloseCsOnline.Name = "b_CloseCsOnline"
        Me.b_CloseCsOnline.Size = New System.Drawing.Size(32, 16)
        Me.b_CloseCsOnline.TabIndex = 553
        Me.b_CloseCsOnline.TabStop = True
        Me.b_CloseCsOnline.Text = "关闭"
        Me.b_CloseCsOnline.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label52
        '
        Me.Label52.BackColor = System.Drawing.Color.Transparent
        Me.Label52.ForeColor = System.Drawing.Color.Red
        Me.Label52.Location = New System.Drawing.Point(32, 199)
        Me.Label52.Name = "Label52"
    End Sub

End Class
