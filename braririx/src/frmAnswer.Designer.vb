Partial Class frmAnswer
    Inherits _lanteFen.FormCss

#Region " Windows 窗体设计器生成的代码 "

    '窗体重写 Dispose，以清理组件列表。
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    '系统窗体设计器所必需
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    Friend WithEvents b_exit As System.Windows.Forms.Label
    Friend WithEvents b_godalmeMex As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents web_knowinfo As AxSHDocVw.AxWebBrowser
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents l_yuntype As System.Windows.Forms.Label
    Friend WithEvents l_station As System.Windows.Forms.Label
    Friend WithEvents l_isdot As System.Windows.Forms.Label
    Friend WithEvents l_colnum As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents p_relinfo As System.Windows.Forms.Panel
    Friend WithEvents l_relinfo As System.Windows.Forms.Label
    Friend WithEvents p_userinfo As System.Windows.Forms.Panel
    Friend WithEvents p_recommandinfo As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents MyInfoTitle_7001 As _braririx.myInfoTitle_700
    Friend WithEvents b_cancel As System.Windows.Forms.Label
    Friend WithEvents b_reply As System.Windows.Forms.Label
    Friend WithEvents b_collect As System.Windows.Forms.Label
    Friend WithEvents b_addYun As System.Windows.Forms.Label
    Friend WithEvents b_min As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmAnswer))
        Me.b_exit = New System.Windows.Forms.Label
        Me.b_godalmeMex = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.web_knowinfo = New AxSHDocVw.AxWebBrowser
        Me.Label5 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.l_station = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.l_isdot = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.l_colnum = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.l_yuntype = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.p_relinfo = New System.Windows.Forms.Panel
        Me.l_relinfo = New System.Windows.Forms.Label
        Me.p_userinfo = New System.Windows.Forms.Panel
        Me.p_recommandinfo = New System.Windows.Forms.Panel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.MyInfoTitle_7001 = New _braririx.myInfoTitle_700
        Me.b_cancel = New System.Windows.Forms.Label
        Me.b_reply = New System.Windows.Forms.Label
        Me.b_collect = New System.Windows.Forms.Label
        Me.b_addYun = New System.Windows.Forms.Label
        Me.b_min = New System.Windows.Forms.Label
        Me.Panel2.SuspendLayout()
        CType(Me.web_knowinfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.p_relinfo.SuspendLayout()
        Me.SuspendLayout()
        '
        'b_exit
        '
        Me.b_exit.BackColor = System.Drawing.Color.Transparent
        Me.b_exit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_exit.Location = New System.Drawing.Point(872, 0)
        Me.b_exit.Name = "b_exit"
        Me.b_exit.Size = New System.Drawing.Size(40, 16)
        Me.b_exit.TabIndex = 458
        '
        'b_godalmeMex
        '
        Me.b_godalmeMex.BackColor = System.Drawing.Color.Transparent
        Me.b_godalmeMex.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_godalmeMex.Location = New System.Drawing.Point(592, 8)
        Me.b_godalmeMex.Name = "b_godalmeMex"
        Me.b_godalmeMex.Size = New System.Drawing.Size(232, 24)
        Me.b_godalmeMex.TabIndex = 496
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.web_knowinfo)
        Me.Panel2.Location = New System.Drawing.Point(2, 104)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(628, 500)
        Me.Panel2.TabIndex = 520
        '
        'web_knowinfo
        '
        Me.web_knowinfo.ContainingControl = Me
        Me.web_knowinfo.Enabled = True
        Me.web_knowinfo.Location = New System.Drawing.Point(-2, -2)
        Me.web_knowinfo.OcxState = CType(resources.GetObject("web_knowinfo.OcxState"), System.Windows.Forms.AxHost.State)
        Me.web_knowinfo.Size = New System.Drawing.Size(712, 504)
        Me.web_knowinfo.TabIndex = 0
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.ForeColor = System.Drawing.Color.Yellow
        Me.Label5.Location = New System.Drawing.Point(104, 679)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(312, 16)
        Me.Label5.TabIndex = 513
        Me.Label5.Text = "021-55550100  广告合作：021-55550101转分机0"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.l_station)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.Label12)
        Me.Panel3.Controls.Add(Me.l_isdot)
        Me.Panel3.Controls.Add(Me.Label4)
        Me.Panel3.Controls.Add(Me.l_colnum)
        Me.Panel3.Controls.Add(Me.Label8)
        Me.Panel3.Controls.Add(Me.l_yuntype)
        Me.Panel3.Location = New System.Drawing.Point(2, 68)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(915, 36)
        Me.Panel3.TabIndex = 531
        '
        'l_station
        '
        Me.l_station.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.l_station.BackColor = System.Drawing.Color.Transparent
        Me.l_station.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.l_station.Location = New System.Drawing.Point(384, 5)
        Me.l_station.Name = "l_station"
        Me.l_station.Size = New System.Drawing.Size(86, 24)
        Me.l_station.TabIndex = 518
        Me.l_station.Text = "黑龙江站"
        Me.l_station.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(280, 7)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 23)
        Me.Label2.TabIndex = 519
        Me.Label2.Text = "云信息所属站点："
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(8, 7)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(80, 23)
        Me.Label12.TabIndex = 517
        Me.Label12.Text = "云信息类别："
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'l_isdot
        '
        Me.l_isdot.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.l_isdot.Font = New System.Drawing.Font("宋体", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.l_isdot.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.l_isdot.Location = New System.Drawing.Point(544, 6)
        Me.l_isdot.Name = "l_isdot"
        Me.l_isdot.Size = New System.Drawing.Size(50, 24)
        Me.l_isdot.TabIndex = 512
        Me.l_isdot.Text = "0"
        Me.l_isdot.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(480, 6)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 24)
        Me.Label4.TabIndex = 513
        Me.Label4.Text = "被浏览数："
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'l_colnum
        '
        Me.l_colnum.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.l_colnum.Font = New System.Drawing.Font("宋体", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.l_colnum.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.l_colnum.Location = New System.Drawing.Point(656, 6)
        Me.l_colnum.Name = "l_colnum"
        Me.l_colnum.Size = New System.Drawing.Size(56, 24)
        Me.l_colnum.TabIndex = 511
        Me.l_colnum.Text = "0"
        Me.l_colnum.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(592, 6)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(72, 24)
        Me.Label8.TabIndex = 510
        Me.Label8.Text = "被收藏数："
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'l_yuntype
        '
        Me.l_yuntype.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.l_yuntype.BackColor = System.Drawing.Color.Transparent
        Me.l_yuntype.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.l_yuntype.Location = New System.Drawing.Point(88, 5)
        Me.l_yuntype.Name = "l_yuntype"
        Me.l_yuntype.Size = New System.Drawing.Size(190, 24)
        Me.l_yuntype.TabIndex = 514
        Me.l_yuntype.Text = "云知道(物流知识，解决方案)"
        Me.l_yuntype.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(40, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 23)
        Me.Label1.TabIndex = 544
        Me.Label1.Text = "56云平台云信息"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'p_relinfo
        '
        Me.p_relinfo.BackColor = System.Drawing.Color.White
        Me.p_relinfo.Controls.Add(Me.l_relinfo)
        Me.p_relinfo.Location = New System.Drawing.Point(643, 120)
        Me.p_relinfo.Name = "p_relinfo"
        Me.p_relinfo.Size = New System.Drawing.Size(269, 140)
        Me.p_relinfo.TabIndex = 545
        '
        'l_relinfo
        '
        Me.l_relinfo.BackColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.l_relinfo.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.l_relinfo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(42, Byte), Integer), CType(CType(15, Byte), Integer))
        Me.l_relinfo.Location = New System.Drawing.Point(1, 1)
        Me.l_relinfo.Name = "l_relinfo"
        Me.l_relinfo.Size = New System.Drawing.Size(267, 30)
        Me.l_relinfo.TabIndex = 531
        Me.l_relinfo.Text = " 与该信息相关的云信息"
        Me.l_relinfo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'p_userinfo
        '
        Me.p_userinfo.BackColor = System.Drawing.Color.White
        Me.p_userinfo.Location = New System.Drawing.Point(643, 280)
        Me.p_userinfo.Name = "p_userinfo"
        Me.p_userinfo.Size = New System.Drawing.Size(269, 140)
        Me.p_userinfo.TabIndex = 546
        '
        'p_recommandinfo
        '
        Me.p_recommandinfo.BackColor = System.Drawing.Color.White
        Me.p_recommandinfo.Location = New System.Drawing.Point(643, 440)
        Me.p_recommandinfo.Name = "p_recommandinfo"
        Me.p_recommandinfo.Size = New System.Drawing.Size(269, 140)
        Me.p_recommandinfo.TabIndex = 547
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Panel1.Location = New System.Drawing.Point(637, 116)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1, 480)
        Me.Panel1.TabIndex = 548
        '
        'MyInfoTitle_7001
        '
        Me.MyInfoTitle_7001.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.MyInfoTitle_7001.Location = New System.Drawing.Point(40, 34)
        Me.MyInfoTitle_7001.Name = "MyInfoTitle_7001"
        Me.MyInfoTitle_7001.Size = New System.Drawing.Size(848, 34)
        Me.MyInfoTitle_7001.TabIndex = 549
        '
        'b_cancel
        '
        Me.b_cancel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_cancel.ForeColor = System.Drawing.Color.Black
        Me.b_cancel.Image = CType(resources.GetObject("b_cancel.Image"), System.Drawing.Image)
        Me.b_cancel.Location = New System.Drawing.Point(614, 624)
        Me.b_cancel.Name = "b_cancel"
        Me.b_cancel.Size = New System.Drawing.Size(100, 30)
        Me.b_cancel.TabIndex = 553
        Me.b_cancel.Text = "关闭(&Q)"
        Me.b_cancel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'b_reply
        '
        Me.b_reply.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_reply.ForeColor = System.Drawing.Color.Black
        Me.b_reply.Image = CType(resources.GetObject("b_reply.Image"), System.Drawing.Image)
        Me.b_reply.Location = New System.Drawing.Point(494, 624)
        Me.b_reply.Name = "b_reply"
        Me.b_reply.Size = New System.Drawing.Size(100, 30)
        Me.b_reply.TabIndex = 552
        Me.b_reply.Text = "查看回复(&R)"
        Me.b_reply.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'b_collect
        '
        Me.b_collect.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_collect.ForeColor = System.Drawing.Color.Black
        Me.b_collect.Image = CType(resources.GetObject("b_collect.Image"), System.Drawing.Image)
        Me.b_collect.Location = New System.Drawing.Point(374, 624)
        Me.b_collect.Name = "b_collect"
        Me.b_collect.Size = New System.Drawing.Size(100, 30)
        Me.b_collect.TabIndex = 551
        Me.b_collect.Text = "收藏此信息(&C)"
        Me.b_collect.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'b_addYun
        '
        Me.b_addYun.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_addYun.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.b_addYun.Image = CType(resources.GetObject("b_addYun.Image"), System.Drawing.Image)
        Me.b_addYun.Location = New System.Drawing.Point(206, 624)
        Me.b_addYun.Name = "b_addYun"
        Me.b_addYun.Size = New System.Drawing.Size(100, 30)
        Me.b_addYun.TabIndex = 550
        Me.b_addYun.Text = "发布云信息"
        Me.b_addYun.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'b_min
        '
        Me.b_min.BackColor = System.Drawing.Color.Transparent
        Me.b_min.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_min.Location = New System.Drawing.Point(840, 0)
        Me.b_min.Name = "b_min"
        Me.b_min.Size = New System.Drawing.Size(24, 16)
        Me.b_min.TabIndex = 554
        '
        'frmAnswer
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(920, 700)
        Me.Controls.Add(Me.b_min)
        Me.Controls.Add(Me.b_cancel)
        Me.Controls.Add(Me.b_reply)
        Me.Controls.Add(Me.b_collect)
        Me.Controls.Add(Me.b_addYun)
        Me.Controls.Add(Me.MyInfoTitle_7001)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.p_recommandinfo)
        Me.Controls.Add(Me.p_userinfo)
        Me.Controls.Add(Me.p_relinfo)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.b_godalmeMex)
        Me.Controls.Add(Me.b_exit)
        Me.Controls.Add(Me.Panel2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmAnswer"
        Me.ShowInTaskbar = True
        Me.Text = "物流问答"
        Me.Panel2.ResumeLayout(False)
        CType(Me.web_knowinfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.p_relinfo.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
