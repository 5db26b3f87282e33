<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UC_UserInfo
    Inherits System.Windows.Forms.UserControl

    'UserControl 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents l_Mob As System.Windows.Forms.Label

    Friend WithEvents l_RegTime As System.Windows.Forms.Label
    Friend WithEvents l_EditInfo As System.Windows.Forms.LinkLabel
    Friend WithEvents l_Account As System.Windows.Forms.Label
    Friend WithEvents l_Company As System.Windows.Forms.Label
    Friend WithEvents l_PayAccount As System.Windows.Forms.LinkLabel
    Friend WithEvents l_Message As System.Windows.Forms.Label
    Friend WithEvents p_Photo As System.Windows.Forms.Panel
    Friend WithEvents l_Accountt As System.Windows.Forms.Label
    Friend WithEvents l_ImgAccount As System.Windows.Forms.Label
    Friend WithEvents l_Welcome As System.Windows.Forms.Label
    Friend WithEvents p_Login As System.Windows.Forms.Panel
    Friend WithEvents p_NotLogin As System.Windows.Forms.Panel
    Friend WithEvents l_Reg As System.Windows.Forms.LinkLabel
    Friend WithEvents l_Login As System.Windows.Forms.LinkLabel
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents il_Photo As System.Windows.Forms.ImageList
    Friend WithEvents l_SetPhoto As System.Windows.Forms.LinkLabel
    Friend WithEvents Label8 As System.Windows.Forms.Label

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(UC_UserInfo))
        Me.l_Mob = New System.Windows.Forms.Label
        Me.l_RegTime = New System.Windows.Forms.Label
        Me.l_Accountt = New System.Windows.Forms.Label
        Me.l_EditInfo = New System.Windows.Forms.LinkLabel
        Me.l_Account = New System.Windows.Forms.Label
        Me.l_PayAccount = New System.Windows.Forms.LinkLabel
        Me.l_Company = New System.Windows.Forms.Label
        Me.l_Welcome = New System.Windows.Forms.Label
        Me.l_ImgAccount = New System.Windows.Forms.Label
        Me.l_Message = New System.Windows.Forms.Label
        Me.p_Photo = New System.Windows.Forms.Panel
        Me.p_Login = New System.Windows.Forms.Panel
        Me.p_NotLogin = New System.Windows.Forms.Panel
        Me.l_Reg = New System.Windows.Forms.LinkLabel
        Me.l_Login = New System.Windows.Forms.LinkLabel
        Me.Label8 = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.il_Photo = New System.Windows.Forms.ImageList(Me.components)
        Me.l_SetPhoto = New System.Windows.Forms.LinkLabel
        Me.p_Photo.SuspendLayout()
        Me.p_Login.SuspendLayout()
        Me.p_NotLogin.SuspendLayout()
        Me.SuspendLayout()
        '
        'l_Mob
        '
        Me.l_Mob.BackColor = System.Drawing.Color.Transparent
        Me.l_Mob.Cursor = System.Windows.Forms.Cursors.Hand
        Me.l_Mob.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.l_Mob.ForeColor = System.Drawing.Color.FromArgb(CType(CType(115, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(54, Byte), Integer))
        Me.l_Mob.Location = New System.Drawing.Point(56, 16)
        Me.l_Mob.Name = "l_Mob"
        Me.l_Mob.Size = New System.Drawing.Size(80, 16)
        Me.l_Mob.TabIndex = 2
        Me.l_Mob.Text = "13900001234"
        '
        'l_RegTime
        '
        Me.l_RegTime.BackColor = System.Drawing.Color.Transparent
        Me.l_RegTime.ForeColor = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.l_RegTime.Location = New System.Drawing.Point(136, 16)
        Me.l_RegTime.Name = "l_RegTime"
        Me.l_RegTime.Size = New System.Drawing.Size(120, 16)
        Me.l_RegTime.TabIndex = 3
        Me.l_RegTime.Text = "[注册于2013-01-06]"
        '
        'l_Accountt
        '
        Me.l_Accountt.BackColor = System.Drawing.Color.Transparent
        Me.l_Accountt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.l_Accountt.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.l_Accountt.Location = New System.Drawing.Point(24, 56)
        Me.l_Accountt.Name = "l_Accountt"
        Me.l_Accountt.Size = New System.Drawing.Size(72, 16)
        Me.l_Accountt.TabIndex = 6
        Me.l_Accountt.Text = "账户余额："
        '
        'l_EditInfo
        '
        Me.l_EditInfo.LinkColor = System.Drawing.Color.FromArgb(CType(CType(115, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(54, Byte), Integer))
        Me.l_EditInfo.Location = New System.Drawing.Point(200, 56)
        Me.l_EditInfo.Name = "l_EditInfo"
        Me.l_EditInfo.Size = New System.Drawing.Size(56, 16)
        Me.l_EditInfo.TabIndex = 9
        Me.l_EditInfo.TabStop = True
        Me.l_EditInfo.Text = "修改资料"
        '
        'l_Account
        '
        Me.l_Account.BackColor = System.Drawing.Color.Transparent
        Me.l_Account.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.l_Account.ForeColor = System.Drawing.Color.FromArgb(CType(CType(115, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(54, Byte), Integer))
        Me.l_Account.Location = New System.Drawing.Point(80, 56)
        Me.l_Account.Name = "l_Account"
        Me.l_Account.Size = New System.Drawing.Size(72, 16)
        Me.l_Account.TabIndex = 7
        Me.l_Account.Text = "￥500.00"
        '
        'l_PayAccount
        '
        Me.l_PayAccount.LinkColor = System.Drawing.Color.FromArgb(CType(CType(115, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(54, Byte), Integer))
        Me.l_PayAccount.Location = New System.Drawing.Point(144, 56)
        Me.l_PayAccount.Name = "l_PayAccount"
        Me.l_PayAccount.Size = New System.Drawing.Size(56, 16)
        Me.l_PayAccount.TabIndex = 8
        Me.l_PayAccount.TabStop = True
        Me.l_PayAccount.Text = "余额充值"
        '
        'l_Company
        '
        Me.l_Company.BackColor = System.Drawing.Color.Transparent
        Me.l_Company.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.l_Company.ForeColor = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.l_Company.Location = New System.Drawing.Point(8, 36)
        Me.l_Company.Name = "l_Company"
        Me.l_Company.Size = New System.Drawing.Size(240, 16)
        Me.l_Company.TabIndex = 4
        Me.l_Company.Text = "示例物流有限公司"
        '
        'l_Welcome
        '
        Me.l_Welcome.BackColor = System.Drawing.Color.Transparent
        Me.l_Welcome.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.l_Welcome.ForeColor = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.l_Welcome.Location = New System.Drawing.Point(8, 16)
        Me.l_Welcome.Name = "l_Welcome"
        Me.l_Welcome.Size = New System.Drawing.Size(60, 16)
        Me.l_Welcome.TabIndex = 1
        Me.l_Welcome.Text = "欢迎您，"
        '
        'l_ImgAccount
        '
        Me.l_ImgAccount.Image = CType(resources.GetObject("l_ImgAccount.Image"), System.Drawing.Image)
        Me.l_ImgAccount.Location = New System.Drawing.Point(8, 54)
        Me.l_ImgAccount.Name = "l_ImgAccount"
        Me.l_ImgAccount.Size = New System.Drawing.Size(16, 16)
        Me.l_ImgAccount.TabIndex = 5
        '
        'l_Message
        '
        Me.l_Message.BackColor = System.Drawing.Color.Transparent
        Me.l_Message.Cursor = System.Windows.Forms.Cursors.Hand
        Me.l_Message.Image = CType(resources.GetObject("l_Message.Image"), System.Drawing.Image)
        Me.l_Message.Location = New System.Drawing.Point(39, 2)
        Me.l_Message.Name = "l_Message"
        Me.l_Message.Size = New System.Drawing.Size(16, 16)
        Me.l_Message.TabIndex = 10
        '
        'p_Photo
        '
        Me.p_Photo.BackgroundImage = CType(resources.GetObject("p_Photo.BackgroundImage"), System.Drawing.Image)
        Me.p_Photo.Controls.Add(Me.l_Message)
        Me.p_Photo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.p_Photo.Location = New System.Drawing.Point(8, 0)
        Me.p_Photo.Name = "p_Photo"
        Me.p_Photo.Size = New System.Drawing.Size(56, 56)
        Me.p_Photo.TabIndex = 11
        '
        'p_Login
        '
        Me.p_Login.BackColor = System.Drawing.Color.Transparent
        Me.p_Login.Controls.Add(Me.l_ImgAccount)
        Me.p_Login.Controls.Add(Me.l_PayAccount)
        Me.p_Login.Controls.Add(Me.l_Account)
        Me.p_Login.Controls.Add(Me.l_EditInfo)
        Me.p_Login.Controls.Add(Me.l_Accountt)
        Me.p_Login.Controls.Add(Me.l_Mob)
        Me.p_Login.Controls.Add(Me.l_Welcome)
        Me.p_Login.Controls.Add(Me.l_RegTime)
        Me.p_Login.Controls.Add(Me.l_Company)
        Me.p_Login.ForeColor = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.p_Login.Location = New System.Drawing.Point(64, 0)
        Me.p_Login.Name = "p_Login"
        Me.p_Login.Size = New System.Drawing.Size(256, 76)
        Me.p_Login.TabIndex = 12
        '
        'p_NotLogin
        '
        Me.p_NotLogin.BackColor = System.Drawing.Color.Transparent
        Me.p_NotLogin.Controls.Add(Me.l_Reg)
        Me.p_NotLogin.Controls.Add(Me.l_Login)
        Me.p_NotLogin.Controls.Add(Me.Label8)
        Me.p_NotLogin.Location = New System.Drawing.Point(64, 0)
        Me.p_NotLogin.Name = "p_NotLogin"
        Me.p_NotLogin.Size = New System.Drawing.Size(256, 72)
        Me.p_NotLogin.TabIndex = 13
        '
        'l_Reg
        '
        Me.l_Reg.LinkColor = System.Drawing.Color.FromArgb(CType(CType(95, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.l_Reg.Location = New System.Drawing.Point(72, 48)
        Me.l_Reg.Name = "l_Reg"
        Me.l_Reg.Size = New System.Drawing.Size(72, 16)
        Me.l_Reg.TabIndex = 8
        Me.l_Reg.TabStop = True
        Me.l_Reg.Text = "8秒完成注册"
        '
        'l_Login
        '
        Me.l_Login.LinkColor = System.Drawing.Color.FromArgb(CType(CType(95, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.l_Login.Location = New System.Drawing.Point(16, 48)
        Me.l_Login.Name = "l_Login"
        Me.l_Login.Size = New System.Drawing.Size(56, 16)
        Me.l_Login.TabIndex = 9
        Me.l_Login.TabStop = True
        Me.l_Login.Text = "立即登录"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(238, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(238, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(16, 24)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(240, 16)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "您尚未登录，部分功能暂不可使用。"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 600
        '
        'il_Photo
        '
        Me.il_Photo.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.il_Photo.ImageSize = New System.Drawing.Size(56, 56)
        Me.il_Photo.ImageStream = CType(resources.GetObject("il_Photo.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.il_Photo.TransparentColor = System.Drawing.Color.Transparent
        '
        'l_SetPhoto
        '
        Me.l_SetPhoto.BackColor = System.Drawing.Color.Transparent
        Me.l_SetPhoto.LinkColor = System.Drawing.Color.FromArgb(CType(CType(115, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(54, Byte), Integer))
        Me.l_SetPhoto.Location = New System.Drawing.Point(10, 58)
        Me.l_SetPhoto.Name = "l_SetPhoto"
        Me.l_SetPhoto.Size = New System.Drawing.Size(56, 16)
        Me.l_SetPhoto.TabIndex = 14
        Me.l_SetPhoto.TabStop = True
        Me.l_SetPhoto.Text = "修改头像"
        '
        'UC_UserInfo
        '
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.Controls.Add(Me.l_SetPhoto)
        Me.Controls.Add(Me.p_Login)
        Me.Controls.Add(Me.p_NotLogin)
        Me.Controls.Add(Me.p_Photo)
        Me.Name = "UC_UserInfo"
        Me.Size = New System.Drawing.Size(320, 76)
        Me.p_Photo.ResumeLayout(False)
        Me.p_Login.ResumeLayout(False)
        Me.p_NotLogin.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
