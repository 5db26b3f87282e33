<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVersion
    Inherits _lanteFen.FormCss

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents b_Submit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents l_Version As System.Windows.Forms.Label
    Friend WithEvents l_Url As System.Windows.Forms.LinkLabel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.b_Submit = New DevExpress.XtraEditors.SimpleButton()
        Me.l_Version = New System.Windows.Forms.Label()
        Me.l_Url = New System.Windows.Forms.LinkLabel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'b_Submit
        '
        Me.b_Submit.Appearance.ForeColor = System.Drawing.Color.Black
        Me.b_Submit.Appearance.Options.UseForeColor = True
        Me.b_Submit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_Submit.Location = New System.Drawing.Point(161, 128)
        Me.b_Submit.LookAndFeel.SkinName = "Money Twins"
        Me.b_Submit.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_Submit.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_Submit.LookAndFeel.UseWindowsXPTheme = False
        Me.b_Submit.Name = "b_Submit"
        Me.b_Submit.Size = New System.Drawing.Size(72, 30)
        Me.b_Submit.TabIndex = 9
        Me.b_Submit.Text = "关闭"
        '
        'l_Version
        '
        Me.l_Version.Location = New System.Drawing.Point(208, 32)
        Me.l_Version.Name = "l_Version"
        Me.l_Version.Size = New System.Drawing.Size(136, 16)
        Me.l_Version.TabIndex = 8
        Me.l_Version.Text = "当前版本："
        '
        'l_Url
        '
        Me.l_Url.Location = New System.Drawing.Point(56, 96)
        Me.l_Url.Name = "l_Url"
        Me.l_Url.Size = New System.Drawing.Size(320, 16)
        Me.l_Url.TabIndex = 7
        Me.l_Url.TabStop = True
        Me.l_Url.Text = "http://www.freightcloud.example/product/platform.html"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("宋体", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label2.Location = New System.Drawing.Point(64, 64)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(304, 23)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "版权所有 (c) 示例科技"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("宋体", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label1.Location = New System.Drawing.Point(88, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(112, 23)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "56云平台"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("宋体", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label3.Location = New System.Drawing.Point(16, 96)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(52, 16)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "网址："
        '
        'frmVersion
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(394, 175)
        Me.Controls.Add(Me.b_Submit)
        Me.Controls.Add(Me.l_Version)
        Me.Controls.Add(Me.l_Url)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label3)
        Me.Name = "frmVersion"
        Me.Text = "版本信息 - Powered By FreightCloud"
        Me.ResumeLayout(False)

    End Sub

End Class
