<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMemberCenter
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

    'Windows Form 设计器所必需的
    Private components As System.ComponentModel.IContainer

    Friend WithEvents UC_UserInfo1 As _braririx.UC_UserInfo
    Friend WithEvents l_level As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lnk_myinfo As System.Windows.Forms.LinkLabel
    Friend WithEvents lnk_account As System.Windows.Forms.LinkLabel
    Friend WithEvents lnk_order As System.Windows.Forms.LinkLabel
    Friend WithEvents lnk_car As System.Windows.Forms.LinkLabel
    Friend WithEvents lnk_nick As System.Windows.Forms.LinkLabel
    Friend WithEvents lnk_exchange As System.Windows.Forms.LinkLabel
    Friend WithEvents lnk_pwd As System.Windows.Forms.LinkLabel
    Friend WithEvents lnk_station As System.Windows.Forms.LinkLabel
    Friend WithEvents b_exit As System.Windows.Forms.Button

    '注意: 以下过程是 Windows Form 设计器所必需的
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.UC_UserInfo1 = New _braririx.UC_UserInfo
        Me.l_level = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lnk_myinfo = New System.Windows.Forms.LinkLabel
        Me.lnk_account = New System.Windows.Forms.LinkLabel
        Me.lnk_order = New System.Windows.Forms.LinkLabel
        Me.lnk_car = New System.Windows.Forms.LinkLabel
        Me.lnk_nick = New System.Windows.Forms.LinkLabel
        Me.lnk_exchange = New System.Windows.Forms.LinkLabel
        Me.lnk_pwd = New System.Windows.Forms.LinkLabel
        Me.lnk_station = New System.Windows.Forms.LinkLabel
        Me.b_exit = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'UC_UserInfo1
        '
        Me.UC_UserInfo1.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.UC_UserInfo1.Location = New System.Drawing.Point(8, 8)
        Me.UC_UserInfo1.Name = "UC_UserInfo1"
        Me.UC_UserInfo1.Size = New System.Drawing.Size(320, 76)
        Me.UC_UserInfo1.TabIndex = 0
        '
        'l_level
        '
        Me.l_level.ForeColor = System.Drawing.Color.FromArgb(CType(51, Byte), CType(51, Byte), CType(51, Byte))
        Me.l_level.Location = New System.Drawing.Point(336, 8)
        Me.l_level.Name = "l_level"
        Me.l_level.Size = New System.Drawing.Size(248, 76)
        Me.l_level.TabIndex = 1
        Me.l_level.Text = ""
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lnk_myinfo)
        Me.GroupBox1.Controls.Add(Me.lnk_account)
        Me.GroupBox1.Controls.Add(Me.lnk_order)
        Me.GroupBox1.Controls.Add(Me.lnk_car)
        Me.GroupBox1.Controls.Add(Me.lnk_nick)
        Me.GroupBox1.Controls.Add(Me.lnk_exchange)
        Me.GroupBox1.Controls.Add(Me.lnk_pwd)
        Me.GroupBox1.Controls.Add(Me.lnk_station)
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Location = New System.Drawing.Point(8, 92)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(576, 96)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.Text = "会员中心"
        '
        'lnk_myinfo
        '
        Me.lnk_myinfo.Location = New System.Drawing.Point(16, 28)
        Me.lnk_myinfo.Name = "lnk_myinfo"
        Me.lnk_myinfo.Size = New System.Drawing.Size(128, 24)
        Me.lnk_myinfo.TabIndex = 0
        Me.lnk_myinfo.Text = "已发布的信息"
        '
        'lnk_account
        '
        Me.lnk_account.Location = New System.Drawing.Point(156, 28)
        Me.lnk_account.Name = "lnk_account"
        Me.lnk_account.Size = New System.Drawing.Size(128, 24)
        Me.lnk_account.TabIndex = 1
        Me.lnk_account.Text = "我的帐户信息"
        '
        'lnk_order
        '
        Me.lnk_order.Location = New System.Drawing.Point(296, 28)
        Me.lnk_order.Name = "lnk_order"
        Me.lnk_order.Size = New System.Drawing.Size(128, 24)
        Me.lnk_order.TabIndex = 2
        Me.lnk_order.Text = "我的订单"
        '
        'lnk_car
        '
        Me.lnk_car.Location = New System.Drawing.Point(436, 28)
        Me.lnk_car.Name = "lnk_car"
        Me.lnk_car.Size = New System.Drawing.Size(128, 24)
        Me.lnk_car.TabIndex = 3
        Me.lnk_car.Text = "我的购物车"
        '
        'lnk_nick
        '
        Me.lnk_nick.Location = New System.Drawing.Point(16, 64)
        Me.lnk_nick.Name = "lnk_nick"
        Me.lnk_nick.Size = New System.Drawing.Size(128, 24)
        Me.lnk_nick.TabIndex = 4
        Me.lnk_nick.Text = "修改昵称"
        '
        'lnk_exchange
        '
        Me.lnk_exchange.Location = New System.Drawing.Point(156, 64)
        Me.lnk_exchange.Name = "lnk_exchange"
        Me.lnk_exchange.Size = New System.Drawing.Size(128, 24)
        Me.lnk_exchange.TabIndex = 5
        Me.lnk_exchange.Text = "积分兑换推广位"
        '
        'lnk_pwd
        '
        Me.lnk_pwd.Location = New System.Drawing.Point(296, 64)
        Me.lnk_pwd.Name = "lnk_pwd"
        Me.lnk_pwd.Size = New System.Drawing.Size(128, 24)
        Me.lnk_pwd.TabIndex = 6
        Me.lnk_pwd.Text = "修改密码"
        '
        'lnk_station
        '
        Me.lnk_station.Location = New System.Drawing.Point(436, 64)
        Me.lnk_station.Name = "lnk_station"
        Me.lnk_station.Size = New System.Drawing.Size(128, 24)
        Me.lnk_station.TabIndex = 7
        Me.lnk_station.Text = "我关注的站点"
        '
        'b_exit
        '
        Me.b_exit.Location = New System.Drawing.Point(496, 196)
        Me.b_exit.Name = "b_exit"
        Me.b_exit.Size = New System.Drawing.Size(88, 28)
        Me.b_exit.TabIndex = 3
        Me.b_exit.Text = "关闭"
        '
        'frmMemberCenter
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(249, Byte), CType(249, Byte), CType(249, Byte))
        Me.CancelButton = Me.b_exit
        Me.ClientSize = New System.Drawing.Size(592, 232)
        Me.Controls.Add(Me.UC_UserInfo1)
        Me.Controls.Add(Me.l_level)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.b_exit)
        Me.Name = "frmMemberCenter"
        Me.Text = "会员中心"
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
