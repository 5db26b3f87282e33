<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmViewImg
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
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents b_close As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As _lanteFen.MyPictureBox

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmViewImg))
        Me.b_close = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.PictureBox1 = New _lanteFen.MyPictureBox
        Me.SuspendLayout()
        '
        'b_close
        '
        Me.b_close.BackColor = System.Drawing.Color.Transparent
        Me.b_close.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_close.ForeColor = System.Drawing.Color.White
        Me.b_close.Image = CType(resources.GetObject("b_close.Image"), System.Drawing.Image)
        Me.b_close.Location = New System.Drawing.Point(56, 8)
        Me.b_close.Name = "b_close"
        Me.b_close.Size = New System.Drawing.Size(44, 16)
        Me.b_close.TabIndex = 0
        Me.b_close.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Timer1
        '
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(100, 100)
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'frmViewImg
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(7, 16)
        Me.ClientSize = New System.Drawing.Size(100, 100)
        Me.Controls.Add(Me.b_close)
        Me.Controls.Add(Me.PictureBox1)
        Me.Font = New System.Drawing.Font("宋体", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmViewImg"
        Me.Text = "图片展示"
        Me.ResumeLayout(False)

    End Sub

End Class
