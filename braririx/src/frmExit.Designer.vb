<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmExit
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

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents r_1 As System.Windows.Forms.RadioButton
    Friend WithEvents r_2 As System.Windows.Forms.RadioButton
    Friend WithEvents c_rem As System.Windows.Forms.CheckBox
    Friend WithEvents b_ok As System.Windows.Forms.Button
    Friend WithEvents b_cancel As System.Windows.Forms.Button

    '注意: 以下过程是 Windows Form 设计器所必需的
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.r_1 = New System.Windows.Forms.RadioButton
        Me.r_2 = New System.Windows.Forms.RadioButton
        Me.c_rem = New System.Windows.Forms.CheckBox
        Me.b_ok = New System.Windows.Forms.Button
        Me.b_cancel = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.r_1)
        Me.GroupBox1.Controls.Add(Me.r_2)
        Me.GroupBox1.Controls.Add(Me.c_rem)
        Me.GroupBox1.Controls.Add(Me.b_ok)
        Me.GroupBox1.Controls.Add(Me.b_cancel)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(400, 104)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "您点击了关闭按钮，您是想："
        '
        'r_1
        '
        Me.r_1.Checked = True
        Me.r_1.Location = New System.Drawing.Point(24, 32)
        Me.r_1.Name = "r_1"
        Me.r_1.Size = New System.Drawing.Size(232, 24)
        Me.r_1.TabIndex = 1
        Me.r_1.TabStop = True
        Me.r_1.Text = "隐藏到任务栏通知区域，不退出程序"
        '
        'r_2
        '
        Me.r_2.Location = New System.Drawing.Point(288, 32)
        Me.r_2.Name = "r_2"
        Me.r_2.Size = New System.Drawing.Size(80, 24)
        Me.r_2.TabIndex = 2
        Me.r_2.Text = "退出程序"
        '
        'c_rem
        '
        Me.c_rem.Location = New System.Drawing.Point(24, 64)
        Me.c_rem.Name = "c_rem"
        Me.c_rem.Size = New System.Drawing.Size(136, 24)
        Me.c_rem.TabIndex = 3
        Me.c_rem.Text = "下次采用同样操作"
        '
        'b_ok
        '
        Me.b_ok.Location = New System.Drawing.Point(232, 64)
        Me.b_ok.Name = "b_ok"
        Me.b_ok.Size = New System.Drawing.Size(74, 24)
        Me.b_ok.TabIndex = 4
        Me.b_ok.Text = "确认"
        '
        'b_cancel
        '
        Me.b_cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.b_cancel.Location = New System.Drawing.Point(312, 64)
        Me.b_cancel.Name = "b_cancel"
        Me.b_cancel.Size = New System.Drawing.Size(74, 24)
        Me.b_cancel.TabIndex = 5
        Me.b_cancel.Text = "取消"
        '
        'frmExit
        '
        Me.AcceptButton = Me.b_ok
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.CancelButton = Me.b_cancel
        Me.ClientSize = New System.Drawing.Size(418, 119)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "frmExit"
        Me.Text = "退出56云平台"
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
