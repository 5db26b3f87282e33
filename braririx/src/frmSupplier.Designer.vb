<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSupplier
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

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer
    Friend WithEvents l_close As System.Windows.Forms.Label
    Friend WithEvents g_com As System.Windows.Forms.Panel

    'Windows 窗体设计器所必需的方法，请勿使用代码编辑器修改
    '该方法的内容。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmSupplier))
        Me.l_close = New System.Windows.Forms.Label
        Me.g_com = New System.Windows.Forms.Panel
        Me.SuspendLayout()
        '
        'l_close
        '
        Me.l_close.BackColor = System.Drawing.Color.Transparent
        Me.l_close.Cursor = System.Windows.Forms.Cursors.Hand
        Me.l_close.Location = New System.Drawing.Point(472, 0)
        Me.l_close.Name = "l_close"
        Me.l_close.Size = New System.Drawing.Size(24, 32)
        Me.l_close.TabIndex = 0
        '
        'g_com
        '
        Me.g_com.BackColor = System.Drawing.Color.Transparent
        Me.g_com.Location = New System.Drawing.Point(0, 32)
        Me.g_com.Name = "g_com"
        Me.g_com.Size = New System.Drawing.Size(496, 264)
        Me.g_com.TabIndex = 1
        '
        'frmSupplier
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(500, 300)
        Me.Controls.Add(Me.g_com)
        Me.Controls.Add(Me.l_close)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmSupplier"
        Me.Text = "通知物流供应商加入56云平台"
        Me.ResumeLayout(False)

    End Sub

End Class
