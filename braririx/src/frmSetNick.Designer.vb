<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSetNick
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
    Friend WithEvents Label3 As System.Windows.Forms.Label

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmSetNick))
        Me.t_nick = New _lanteFen.myTextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.b_save = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        't_nick
        '
        Me.t_nick.Location = New System.Drawing.Point(80, 16)
        Me.t_nick.Name = "t_nick"
        Me.t_nick.Size = New System.Drawing.Size(176, 40)
        Me.t_nick.TabIndex = 298
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(16, 32)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 16)
        Me.Label3.TabIndex = 299
        Me.Label3.Text = "用户昵称："
        '
        'b_save
        '
        Me.b_save.BackColor = System.Drawing.Color.Transparent
        Me.b_save.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_save.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.b_save.ForeColor = System.Drawing.Color.Black
        Me.b_save.Image = CType(resources.GetObject("b_save.Image"), System.Drawing.Image)
        Me.b_save.Location = New System.Drawing.Point(264, 24)
        Me.b_save.Name = "b_save"
        Me.b_save.Size = New System.Drawing.Size(77, 26)
        Me.b_save.TabIndex = 517
        Me.b_save.Text = "保存修改"
        Me.b_save.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmSetNick
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(354, 71)
        Me.Controls.Add(Me.b_save)
        Me.Controls.Add(Me.t_nick)
        Me.Controls.Add(Me.Label3)
        Me.Name = "frmSetNick"
        Me.Text = "设置昵称"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents t_nick As _lanteFen.myTextBox
    Friend WithEvents b_save As System.Windows.Forms.Label
End Class
