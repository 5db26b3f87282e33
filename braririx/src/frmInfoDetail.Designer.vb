Partial Class frmInfoDetail

#Region " Windows 窗体设计器生成的代码 "

    '窗体重写 dispose 以清理组件列表。
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents l_isdot As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents l_colnum As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents b_exit As System.Windows.Forms.Label
    Friend WithEvents b_godalmeMex As System.Windows.Forms.Label
    Friend WithEvents b_addYun As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents L_InfoTitle As System.Windows.Forms.Label
    Friend WithEvents l_inpttime As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents b_cancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents b_reply As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents web_YunInfo As AxSHDocVw.AxWebBrowser
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents MyInfoTitle_7001 As myInfoTitle_700

    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmInfoDetail))
        Me.l_isdot = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.l_colnum = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.b_exit = New System.Windows.Forms.Label
        Me.b_godalmeMex = New System.Windows.Forms.Label
        Me.b_addYun = New DevExpress.XtraEditors.SimpleButton
        Me.L_InfoTitle = New System.Windows.Forms.Label
        Me.l_inpttime = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.web_YunInfo = New AxSHDocVw.AxWebBrowser
        Me.b_reply = New DevExpress.XtraEditors.SimpleButton
        Me.b_cancel = New DevExpress.XtraEditors.SimpleButton
        Me.Label5 = New System.Windows.Forms.Label
        Me.MyInfoTitle_7001 = New myInfoTitle_700
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.web_YunInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'l_isdot
        '
        Me.l_isdot.BackColor = System.Drawing.Color.Transparent
        Me.l_isdot.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.l_isdot.ForeColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(128, Byte), CType(0, Byte))
        Me.l_isdot.Location = New System.Drawing.Point(440, 48)
        Me.l_isdot.Name = "l_isdot"
        Me.l_isdot.Size = New System.Drawing.Size(72, 24)
        Me.l_isdot.TabIndex = 480
        Me.l_isdot.Text = "20"
        Me.l_isdot.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(64, Byte), CType(64, Byte), CType(64, Byte))
        Me.Label6.Location = New System.Drawing.Point(400, 48)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(72, 24)
        Me.Label6.TabIndex = 481
        Me.Label6.Text = "人气："
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'l_colnum
        '
        Me.l_colnum.BackColor = System.Drawing.Color.Transparent
        Me.l_colnum.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.l_colnum.ForeColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(128, Byte), CType(0, Byte))
        Me.l_colnum.Location = New System.Drawing.Point(576, 48)
        Me.l_colnum.Name = "l_colnum"
        Me.l_colnum.Size = New System.Drawing.Size(64, 24)
        Me.l_colnum.TabIndex = 479
        Me.l_colnum.Text = "20"
        Me.l_colnum.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(64, Byte), CType(64, Byte), CType(64, Byte))
        Me.Label9.Location = New System.Drawing.Point(520, 48)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(72, 24)
        Me.Label9.TabIndex = 475
        Me.Label9.Text = "评论数："
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'b_exit
        '
        Me.b_exit.BackColor = System.Drawing.Color.Transparent
        Me.b_exit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_exit.Location = New System.Drawing.Point(759, 0)
        Me.b_exit.Name = "b_exit"
        Me.b_exit.Size = New System.Drawing.Size(40, 16)
        Me.b_exit.TabIndex = 487
        '
        'b_godalmeMex
        '
        Me.b_godalmeMex.BackColor = System.Drawing.Color.Transparent
        Me.b_godalmeMex.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_godalmeMex.Location = New System.Drawing.Point(448, 16)
        Me.b_godalmeMex.Name = "b_godalmeMex"
        Me.b_godalmeMex.Size = New System.Drawing.Size(296, 32)
        Me.b_godalmeMex.TabIndex = 499
        '
        'b_addYun
        '
        Me.b_addYun.Appearance.ForeColor = System.Drawing.Color.Black
        Me.b_addYun.Appearance.Options.UseForeColor = True
        Me.b_addYun.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_addYun.Image = CType(resources.GetObject("b_addYun.Image"), System.Drawing.Image)
        Me.b_addYun.ImageAlignment = DevExpress.Utils.HorzAlignment.Default
        Me.b_addYun.Location = New System.Drawing.Point(680, 48)
        Me.b_addYun.LookAndFeel.SkinName = "Money Twins"
        Me.b_addYun.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_addYun.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_addYun.LookAndFeel.UseWindowsXPTheme = False
        Me.b_addYun.Name = "b_addYun"
        Me.b_addYun.Size = New System.Drawing.Size(100, 30)
        Me.b_addYun.TabIndex = 507
        Me.b_addYun.Text = "发布云信息"
        '
        'L_InfoTitle
        '
        Me.L_InfoTitle.BackColor = System.Drawing.Color.Transparent
        Me.L_InfoTitle.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.L_InfoTitle.ForeColor = System.Drawing.Color.RoyalBlue
        Me.L_InfoTitle.Location = New System.Drawing.Point(24, 8)
        Me.L_InfoTitle.Name = "L_InfoTitle"
        Me.L_InfoTitle.Size = New System.Drawing.Size(760, 32)
        Me.L_InfoTitle.TabIndex = 509
        Me.L_InfoTitle.Text = "云资讯"
        Me.L_InfoTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'l_inpttime
        '
        Me.l_inpttime.BackColor = System.Drawing.Color.Transparent
        Me.l_inpttime.ForeColor = System.Drawing.Color.Gray
        Me.l_inpttime.Location = New System.Drawing.Point(224, 50)
        Me.l_inpttime.Name = "l_inpttime"
        Me.l_inpttime.Size = New System.Drawing.Size(128, 24)
        Me.l_inpttime.TabIndex = 510
        Me.l_inpttime.Text = "2013-01-11 12:00:00"
        Me.l_inpttime.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(64, Byte), CType(64, Byte), CType(64, Byte))
        Me.Label1.Location = New System.Drawing.Point(160, 50)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 24)
        Me.Label1.TabIndex = 511
        Me.Label1.Text = "发布时间："
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(249, Byte), CType(249, Byte), CType(249, Byte))
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.b_reply)
        Me.Panel1.Controls.Add(Me.b_cancel)
        Me.Panel1.Controls.Add(Me.b_addYun)
        Me.Panel1.Controls.Add(Me.L_InfoTitle)
        Me.Panel1.Controls.Add(Me.l_inpttime)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.l_isdot)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.l_colnum)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Location = New System.Drawing.Point(8, 102)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(792, 536)
        Me.Panel1.TabIndex = 516
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.web_YunInfo)
        Me.Panel2.Location = New System.Drawing.Point(24, 80)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(752, 408)
        Me.Panel2.TabIndex = 519
        '
        'web_YunInfo
        '
        Me.web_YunInfo.ContainingControl = Me
        Me.web_YunInfo.Enabled = True
        Me.web_YunInfo.Location = New System.Drawing.Point(-2, -2)
        Me.web_YunInfo.OcxState = CType(resources.GetObject("web_YunInfo.OcxState"), System.Windows.Forms.AxHost.State)
        Me.web_YunInfo.Size = New System.Drawing.Size(754, 410)
        Me.web_YunInfo.TabIndex = 518
        '
        'b_reply
        '
        Me.b_reply.Appearance.ForeColor = System.Drawing.Color.Black
        Me.b_reply.Appearance.Options.UseForeColor = True
        Me.b_reply.Location = New System.Drawing.Point(264, 496)
        Me.b_reply.LookAndFeel.SkinName = "Money Twins"
        Me.b_reply.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_reply.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_reply.LookAndFeel.UseWindowsXPTheme = False
        Me.b_reply.Name = "b_reply"
        Me.b_reply.Size = New System.Drawing.Size(80, 32)
        Me.b_reply.TabIndex = 517
        Me.b_reply.Text = "我要回复"
        '
        'b_cancel
        '
        Me.b_cancel.Appearance.ForeColor = System.Drawing.Color.Black
        Me.b_cancel.Appearance.Options.UseForeColor = True
        Me.b_cancel.Location = New System.Drawing.Point(448, 496)
        Me.b_cancel.LookAndFeel.SkinName = "Money Twins"
        Me.b_cancel.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_cancel.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_cancel.LookAndFeel.UseWindowsXPTheme = False
        Me.b_cancel.Name = "b_cancel"
        Me.b_cancel.Size = New System.Drawing.Size(80, 32)
        Me.b_cancel.TabIndex = 516
        Me.b_cancel.Text = "关闭"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.ForeColor = System.Drawing.Color.Yellow
        Me.Label5.Location = New System.Drawing.Point(104, 650)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(296, 16)
        Me.Label5.TabIndex = 517
        Me.Label5.Text = "021-55550100  广告合作：021-55550101转分机0"
        '
        'MyInfoTitle_7001
        '
        Me.MyInfoTitle_7001.BackColor = System.Drawing.Color.FromArgb(CType(203, Byte), CType(224, Byte), CType(246, Byte))
        Me.MyInfoTitle_7001.Location = New System.Drawing.Point(40, 64)
        Me.MyInfoTitle_7001.Name = "MyInfoTitle_7001"
        Me.MyInfoTitle_7001.Size = New System.Drawing.Size(760, 34)
        Me.MyInfoTitle_7001.TabIndex = 518
        '
        'frmInfoDetail
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(249, Byte), CType(249, Byte), CType(249, Byte))
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(810, 670)
        Me.Controls.Add(Me.MyInfoTitle_7001)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.b_godalmeMex)
        Me.Controls.Add(Me.b_exit)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmInfoDetail"
        Me.Text = "查看信息"
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.web_YunInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
