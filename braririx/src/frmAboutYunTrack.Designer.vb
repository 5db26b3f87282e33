<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAboutYunTrack
    Inherits _lanteFen.FormCss

    'Form 重写 Dispose，以清理组件列表。
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmAboutYunTrack))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.b_applyhelp = New System.Windows.Forms.Label
        Me.b_accounthelp = New System.Windows.Forms.Label
        Me.b_searchhelp = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.b_customerhelp = New System.Windows.Forms.Label
        Me.b_trackhelp = New System.Windows.Forms.Label
        Me.b_orderhelp = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.b_about = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.web_YunInfo = New AxSHDocVw.AxWebBrowser
        Me.b_exit = New System.Windows.Forms.Label
        Me.UC_UserInfo1 = New UC_UserInfo
        Me.l_trackPower = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.web_YunInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.White
        Me.GroupBox1.Controls.Add(Me.b_applyhelp)
        Me.GroupBox1.Controls.Add(Me.b_accounthelp)
        Me.GroupBox1.Controls.Add(Me.b_searchhelp)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.b_customerhelp)
        Me.GroupBox1.Controls.Add(Me.b_trackhelp)
        Me.GroupBox1.Controls.Add(Me.b_orderhelp)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.b_about)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(4, 128)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(142, 442)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'b_applyhelp
        '
        Me.b_applyhelp.BackColor = System.Drawing.Color.White
        Me.b_applyhelp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_applyhelp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.b_applyhelp.Location = New System.Drawing.Point(2, 200)
        Me.b_applyhelp.Name = "b_applyhelp"
        Me.b_applyhelp.Size = New System.Drawing.Size(138, 28)
        Me.b_applyhelp.TabIndex = 538
        Me.b_applyhelp.Text = "使用云跟踪管理"
        Me.b_applyhelp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'b_accounthelp
        '
        Me.b_accounthelp.BackColor = System.Drawing.Color.White
        Me.b_accounthelp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_accounthelp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.b_accounthelp.Location = New System.Drawing.Point(2, 232)
        Me.b_accounthelp.Name = "b_accounthelp"
        Me.b_accounthelp.Size = New System.Drawing.Size(138, 28)
        Me.b_accounthelp.TabIndex = 537
        Me.b_accounthelp.Text = "账户信息管理"
        Me.b_accounthelp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'b_searchhelp
        '
        Me.b_searchhelp.BackColor = System.Drawing.Color.White
        Me.b_searchhelp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_searchhelp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.b_searchhelp.Location = New System.Drawing.Point(1, 120)
        Me.b_searchhelp.Name = "b_searchhelp"
        Me.b_searchhelp.Size = New System.Drawing.Size(138, 28)
        Me.b_searchhelp.TabIndex = 536
        Me.b_searchhelp.Text = "客户查询使用说明"
        Me.b_searchhelp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label2.Location = New System.Drawing.Point(1, 88)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(138, 28)
        Me.Label2.TabIndex = 535
        Me.Label2.Text = " 客户查询界面"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'b_customerhelp
        '
        Me.b_customerhelp.BackColor = System.Drawing.Color.White
        Me.b_customerhelp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_customerhelp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.b_customerhelp.Location = New System.Drawing.Point(2, 296)
        Me.b_customerhelp.Name = "b_customerhelp"
        Me.b_customerhelp.Size = New System.Drawing.Size(138, 28)
        Me.b_customerhelp.TabIndex = 534
        Me.b_customerhelp.Text = "客户信息管理"
        Me.b_customerhelp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'b_trackhelp
        '
        Me.b_trackhelp.BackColor = System.Drawing.Color.White
        Me.b_trackhelp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_trackhelp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.b_trackhelp.Location = New System.Drawing.Point(2, 328)
        Me.b_trackhelp.Name = "b_trackhelp"
        Me.b_trackhelp.Size = New System.Drawing.Size(138, 28)
        Me.b_trackhelp.TabIndex = 533
        Me.b_trackhelp.Text = "跟踪类型管理"
        Me.b_trackhelp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'b_orderhelp
        '
        Me.b_orderhelp.BackColor = System.Drawing.Color.White
        Me.b_orderhelp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_orderhelp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.b_orderhelp.Location = New System.Drawing.Point(2, 264)
        Me.b_orderhelp.Name = "b_orderhelp"
        Me.b_orderhelp.Size = New System.Drawing.Size(138, 28)
        Me.b_orderhelp.TabIndex = 532
        Me.b_orderhelp.Text = "订单信息管理"
        Me.b_orderhelp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label3.Location = New System.Drawing.Point(1, 168)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(138, 28)
        Me.Label3.TabIndex = 531
        Me.Label3.Text = " 供应商管理界面"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'b_about
        '
        Me.b_about.BackColor = System.Drawing.Color.White
        Me.b_about.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_about.ForeColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer), CType(CType(44, Byte), Integer))
        Me.b_about.Location = New System.Drawing.Point(1, 48)
        Me.b_about.Name = "b_about"
        Me.b_about.Size = New System.Drawing.Size(138, 28)
        Me.b_about.TabIndex = 530
        Me.b_about.Text = "关于星程云跟踪"
        Me.b_about.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(1, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(138, 28)
        Me.Label1.TabIndex = 529
        Me.Label1.Text = " 云跟踪介绍"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.Label7.ForeColor = System.Drawing.Color.Navy
        Me.Label7.Location = New System.Drawing.Point(1, 105)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(896, 28)
        Me.Label7.TabIndex = 527
        Me.Label7.Text = "  当前位置： 星程云平台 > 云跟踪管理 > 关于云跟踪"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.web_YunInfo)
        Me.Panel2.Location = New System.Drawing.Point(146, 133)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(752, 438)
        Me.Panel2.TabIndex = 520
        '
        'web_YunInfo
        '
        Me.web_YunInfo.ContainingControl = Me
        Me.web_YunInfo.Enabled = True
        Me.web_YunInfo.Location = New System.Drawing.Point(-2, -2)
        Me.web_YunInfo.OcxState = CType(resources.GetObject("web_YunInfo.OcxState"), System.Windows.Forms.AxHost.State)
        Me.web_YunInfo.Size = New System.Drawing.Size(754, 435)
        Me.web_YunInfo.TabIndex = 518
        '
        'b_exit
        '
        Me.b_exit.BackColor = System.Drawing.Color.Transparent
        Me.b_exit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_exit.Location = New System.Drawing.Point(848, 0)
        Me.b_exit.Name = "b_exit"
        Me.b_exit.Size = New System.Drawing.Size(40, 16)
        Me.b_exit.TabIndex = 529
        '
        'UC_UserInfo1
        '
        Me.UC_UserInfo1.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.UC_UserInfo1.BackgroundImage = CType(resources.GetObject("UC_UserInfo1.BackgroundImage"), System.Drawing.Image)
        Me.UC_UserInfo1.Location = New System.Drawing.Point(8, 24)
        Me.UC_UserInfo1.Name = "UC_UserInfo1"
        Me.UC_UserInfo1.Size = New System.Drawing.Size(320, 76)
        Me.UC_UserInfo1.TabIndex = 530
        '
        'l_trackPower
        '
        Me.l_trackPower.BackColor = System.Drawing.Color.Transparent
        Me.l_trackPower.Cursor = System.Windows.Forms.Cursors.Default
        Me.l_trackPower.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.l_trackPower.ForeColor = System.Drawing.Color.White
        Me.l_trackPower.Location = New System.Drawing.Point(833, 35)
        Me.l_trackPower.Name = "l_trackPower"
        Me.l_trackPower.Size = New System.Drawing.Size(47, 16)
        Me.l_trackPower.TabIndex = 531
        Me.l_trackPower.Text = "试用版"
        Me.l_trackPower.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.ForeColor = System.Drawing.Color.Yellow
        Me.Label10.Location = New System.Drawing.Point(104, 579)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(640, 16)
        Me.Label10.TabIndex = 532
        Me.Label10.Text = "021-55501234  广告合作：021-55501235转分机0"
        '
        'frmAboutYunTrack
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(900, 600)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.l_trackPower)
        Me.Controls.Add(Me.UC_UserInfo1)
        Me.Controls.Add(Me.b_exit)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Panel2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmAboutYunTrack"
        Me.Text = "关于云跟踪"
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.web_YunInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents web_YunInfo As AxSHDocVw.AxWebBrowser
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents b_exit As System.Windows.Forms.Label
    Friend WithEvents UC_UserInfo1 As UC_UserInfo
    Friend WithEvents l_trackPower As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents b_about As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents b_orderhelp As System.Windows.Forms.Label
    Friend WithEvents b_trackhelp As System.Windows.Forms.Label
    Friend WithEvents b_customerhelp As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents b_applyhelp As System.Windows.Forms.Label
    Friend WithEvents b_accounthelp As System.Windows.Forms.Label
    Friend WithEvents b_searchhelp As System.Windows.Forms.Label
End Class
