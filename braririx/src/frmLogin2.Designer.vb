<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLogin2
    Inherits _lanteFen.FormCss

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents t_Pwd As System.Windows.Forms.TextBox
    Friend WithEvents l_version2 As System.Windows.Forms.Label
    Friend WithEvents b_Confirm As System.Windows.Forms.Label
    Friend WithEvents b_exit As System.Windows.Forms.Label
    Friend WithEvents l_register2 As System.Windows.Forms.Label
    Friend WithEvents l_passwd As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents l_type As System.Windows.Forms.Label
    Friend WithEvents l_forgetpwd As System.Windows.Forms.LinkLabel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel

    Friend WithEvents t_UserName As System.Windows.Forms.TextBox
    Friend WithEvents l_Pwd As System.Windows.Forms.Label
    Friend WithEvents l_lock As System.Windows.Forms.Label
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents c_RemUser As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents l_UserName As System.Windows.Forms.Label
    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmLogin2))
        Me.t_Pwd = New System.Windows.Forms.TextBox
        Me.t_UserName = New System.Windows.Forms.TextBox
        Me.l_Pwd = New System.Windows.Forms.Label
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.l_UserName = New System.Windows.Forms.Label
        Me.c_RemUser = New DevExpress.XtraEditors.CheckEdit
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.l_lock = New System.Windows.Forms.Label
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.b_exit = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.l_passwd = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.l_forgetpwd = New System.Windows.Forms.LinkLabel
        Me.l_register2 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.b_Confirm = New System.Windows.Forms.Label
        Me.l_version2 = New System.Windows.Forms.Label
        Me.l_type = New System.Windows.Forms.Label
        CType(Me.c_RemUser.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        't_Pwd
        '
        Me.t_Pwd.BackColor = System.Drawing.Color.White
        Me.t_Pwd.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.t_Pwd.Font = New System.Drawing.Font("宋体", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.t_Pwd.ForeColor = System.Drawing.Color.Gray
        Me.t_Pwd.Location = New System.Drawing.Point(240, 64)
        Me.t_Pwd.Name = "t_Pwd"
        Me.t_Pwd.Size = New System.Drawing.Size(150, 16)
        Me.t_Pwd.TabIndex = 2
        Me.t_Pwd.Text = "请输入密码"
        '
        't_UserName
        '
        Me.t_UserName.BackColor = System.Drawing.Color.White
        Me.t_UserName.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.t_UserName.Font = New System.Drawing.Font("宋体", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.t_UserName.ForeColor = System.Drawing.Color.Gray
        Me.t_UserName.Location = New System.Drawing.Point(240, 24)
        Me.t_UserName.Name = "t_UserName"
        Me.t_UserName.Size = New System.Drawing.Size(150, 16)
        Me.t_UserName.TabIndex = 1
        Me.t_UserName.Text = "请输入手机号"
        '
        'l_Pwd
        '
        Me.l_Pwd.BackColor = System.Drawing.Color.Transparent
        Me.l_Pwd.ImageIndex = 1
        Me.l_Pwd.ImageList = Me.ImageList2
        Me.l_Pwd.Location = New System.Drawing.Point(224, 48)
        Me.l_Pwd.Name = "l_Pwd"
        Me.l_Pwd.Size = New System.Drawing.Size(176, 40)
        Me.l_Pwd.TabIndex = 2
        '
        'ImageList2
        '
        Me.ImageList2.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList2.ImageSize = New System.Drawing.Size(176, 40)
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        '
        'l_UserName
        '
        Me.l_UserName.BackColor = System.Drawing.Color.Transparent
        Me.l_UserName.ImageIndex = 1
        Me.l_UserName.ImageList = Me.ImageList2
        Me.l_UserName.Location = New System.Drawing.Point(224, 8)
        Me.l_UserName.Name = "l_UserName"
        Me.l_UserName.Size = New System.Drawing.Size(176, 40)
        Me.l_UserName.TabIndex = 3
        '
        'c_RemUser
        '
        Me.c_RemUser.EditValue = True
        Me.c_RemUser.Location = New System.Drawing.Point(232, 101)
        Me.c_RemUser.Name = "c_RemUser"
        Me.c_RemUser.Properties.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.c_RemUser.Properties.Appearance.Options.UseForeColor = True
        Me.c_RemUser.Properties.Caption = "记住密码"
        Me.c_RemUser.Properties.LookAndFeel.SkinName = "Money Twins"
        Me.c_RemUser.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.c_RemUser.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.c_RemUser.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.c_RemUser.Size = New System.Drawing.Size(72, 19)
        Me.c_RemUser.TabIndex = 0
        '
        'l_lock
        '
        Me.l_lock.BackColor = System.Drawing.Color.Transparent
        Me.l_lock.Cursor = System.Windows.Forms.Cursors.Hand
        Me.l_lock.Font = New System.Drawing.Font("新宋体", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.l_lock.ForeColor = System.Drawing.Color.White
        Me.l_lock.ImageIndex = 1
        Me.l_lock.ImageList = Me.ImageList1
        Me.l_lock.Location = New System.Drawing.Point(328, 75)
        Me.l_lock.Name = "l_lock"
        Me.l_lock.Size = New System.Drawing.Size(120, 30)
        Me.l_lock.TabIndex = 450
        Me.l_lock.Text = "会员免费登录"
        Me.l_lock.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(120, 30)
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'b_exit
        '
        Me.b_exit.BackColor = System.Drawing.Color.Transparent
        Me.b_exit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_exit.Location = New System.Drawing.Point(432, 0)
        Me.b_exit.Name = "b_exit"
        Me.b_exit.Size = New System.Drawing.Size(40, 16)
        Me.b_exit.TabIndex = 457
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(176, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 16)
        Me.Label3.TabIndex = 458
        Me.Label3.Text = "用户名："
        '
        'l_passwd
        '
        Me.l_passwd.BackColor = System.Drawing.Color.Transparent
        Me.l_passwd.ForeColor = System.Drawing.Color.Black
        Me.l_passwd.Location = New System.Drawing.Point(176, 64)
        Me.l_passwd.Name = "l_passwd"
        Me.l_passwd.Size = New System.Drawing.Size(56, 16)
        Me.l_passwd.TabIndex = 459
        Me.l_passwd.Text = "密  码："
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(Me.l_forgetpwd)
        Me.Panel2.Controls.Add(Me.l_register2)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.t_UserName)
        Me.Panel2.Controls.Add(Me.l_UserName)
        Me.Panel2.Controls.Add(Me.t_Pwd)
        Me.Panel2.Controls.Add(Me.l_Pwd)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.l_passwd)
        Me.Panel2.Controls.Add(Me.c_RemUser)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.b_Confirm)
        Me.Panel2.Location = New System.Drawing.Point(8, 112)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(464, 144)
        Me.Panel2.TabIndex = 460
        '
        'l_forgetpwd
        '
        Me.l_forgetpwd.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte))
        Me.l_forgetpwd.Location = New System.Drawing.Point(399, 64)
        Me.l_forgetpwd.Name = "l_forgetpwd"
        Me.l_forgetpwd.Size = New System.Drawing.Size(66, 16)
        Me.l_forgetpwd.TabIndex = 468
        Me.l_forgetpwd.TabStop = True
        Me.l_forgetpwd.Text = "忘记密码？"
        '
        'l_register2
        '
        Me.l_register2.BackColor = System.Drawing.Color.Transparent
        Me.l_register2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.l_register2.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.l_register2.ForeColor = System.Drawing.Color.Blue
        Me.l_register2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.l_register2.Location = New System.Drawing.Point(400, 24)
        Me.l_register2.Name = "l_register2"
        Me.l_register2.Size = New System.Drawing.Size(56, 16)
        Me.l_register2.TabIndex = 467
        Me.l_register2.Text = "免费注册"
        Me.l_register2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Label7.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(16, 88)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(168, 18)
        Me.Label7.TabIndex = 466
        Me.Label7.Text = "3、收藏、发布、管理云信息"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Label9.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(16, 64)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(144, 18)
        Me.Label9.TabIndex = 465
        Me.Label9.Text = "2、免费查询所有云信息"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Label10.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(16, 40)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(144, 18)
        Me.Label10.TabIndex = 464
        Me.Label10.Text = "1、免费浏览所有云信息"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Label6.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(16, 16)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(112, 24)
        Me.Label6.TabIndex = 451
        Me.Label6.Text = "会员登录介绍："
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'b_Confirm
        '
        Me.b_Confirm.BackColor = System.Drawing.Color.Transparent
        Me.b_Confirm.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_Confirm.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.b_Confirm.ForeColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.b_Confirm.Image = CType(resources.GetObject("b_Confirm.Image"), System.Drawing.Image)
        Me.b_Confirm.Location = New System.Drawing.Point(312, 96)
        Me.b_Confirm.Name = "b_Confirm"
        Me.b_Confirm.Size = New System.Drawing.Size(74, 24)
        Me.b_Confirm.TabIndex = 452
        Me.b_Confirm.Text = "免费登录"
        Me.b_Confirm.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'l_version2
        '
        Me.l_version2.BackColor = System.Drawing.Color.Transparent
        Me.l_version2.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.l_version2.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.l_version2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.l_version2.Location = New System.Drawing.Point(88, 264)
        Me.l_version2.Name = "l_version2"
        Me.l_version2.Size = New System.Drawing.Size(72, 24)
        Me.l_version2.TabIndex = 463
        Me.l_version2.Text = " - V版本号"
        Me.l_version2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'l_type
        '
        Me.l_type.BackColor = System.Drawing.Color.Transparent
        Me.l_type.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.l_type.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.l_type.ForeColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.l_type.Location = New System.Drawing.Point(32, 264)
        Me.l_type.Name = "l_type"
        Me.l_type.Size = New System.Drawing.Size(56, 24)
        Me.l_type.TabIndex = 462
        Me.l_type.Text = "系统版本"
        Me.l_type.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmLogin2
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(480, 300)
        Me.Controls.Add(Me.l_version2)
        Me.Controls.Add(Me.l_type)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.b_exit)
        Me.Controls.Add(Me.l_lock)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmLogin2"
        Me.Text = "登录56云平台"
        CType(Me.c_RemUser.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
