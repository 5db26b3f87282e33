Partial Public Class frmSysSet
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

    Friend WithEvents r_1 As System.Windows.Forms.RadioButton
    Friend WithEvents r_2 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents b_add As System.Windows.Forms.Label
    Friend WithEvents c_rem As System.Windows.Forms.CheckBox

    '注意: 以下过程是 Windows Form 设计器所必需的
    '可以使用 Windows Form 设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmSysSet))
        Me.r_1 = New System.Windows.Forms.RadioButton
        Me.r_2 = New System.Windows.Forms.RadioButton
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.b_add = New System.Windows.Forms.Label
        Me.c_rem = New System.Windows.Forms.CheckBox
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'r_1
        '
        Me.r_1.Checked = True
        Me.r_1.Location = New System.Drawing.Point(24, 32)
        Me.r_1.Name = "r_1"
        Me.r_1.Size = New System.Drawing.Size(232, 24)
        Me.r_1.TabIndex = 4
        Me.r_1.TabStop = True
        Me.r_1.Text = "隐藏到任务栏通知区域，不退出程序"
        '
        'r_2
        '
        Me.r_2.Location = New System.Drawing.Point(288, 32)
        Me.r_2.Name = "r_2"
        Me.r_2.Size = New System.Drawing.Size(80, 24)
        Me.r_2.TabIndex = 3
        Me.r_2.Text = "退出程序"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.r_1)
        Me.GroupBox1.Controls.Add(Me.r_2)
        Me.GroupBox1.Controls.Add(Me.c_rem)
        Me.GroupBox1.Controls.Add(Me.b_add)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(400, 104)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "托盘设置"
        '
        'b_add
        '
        Me.b_add.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.b_add.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_add.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.b_add.ForeColor = System.Drawing.Color.Black
        Me.b_add.Image = CType(resources.GetObject("b_add.Image"), System.Drawing.Image)
        Me.b_add.Location = New System.Drawing.Point(288, 64)
        Me.b_add.Name = "b_add"
        Me.b_add.Size = New System.Drawing.Size(74, 24)
        Me.b_add.TabIndex = 301
        Me.b_add.Text = "确认"
        Me.b_add.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'c_rem
        '
        Me.c_rem.Location = New System.Drawing.Point(24, 64)
        Me.c_rem.Name = "c_rem"
        Me.c_rem.Size = New System.Drawing.Size(136, 24)
        Me.c_rem.TabIndex = 300
        Me.c_rem.Text = "下次采用同样操作"
        '
        'frmSysSet
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(418, 119)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "frmSysSet"
        Me.Text = "系统设置 - Powered By lanlerel"
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
