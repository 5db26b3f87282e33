<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTryAgreeMent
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
    Friend WithEvents b_Agree As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents l_InfoTitle As System.Windows.Forms.Label
    Friend WithEvents m_InfoContent As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents b_DisAgree As DevExpress.XtraEditors.SimpleButton

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.m_InfoContent = New DevExpress.XtraEditors.MemoEdit
        Me.l_InfoTitle = New System.Windows.Forms.Label
        Me.b_Agree = New DevExpress.XtraEditors.SimpleButton
        Me.b_DisAgree = New DevExpress.XtraEditors.SimpleButton
        Me.Label2 = New System.Windows.Forms.Label
        CType(Me.m_InfoContent.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'm_InfoContent
        '
        Me.m_InfoContent.EditValue = ""
        Me.m_InfoContent.Location = New System.Drawing.Point(25, 80)
        Me.m_InfoContent.Name = "m_InfoContent"
        Me.m_InfoContent.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.m_InfoContent.Properties.Appearance.Options.UseBackColor = True
        Me.m_InfoContent.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.m_InfoContent.Properties.LookAndFeel.SkinName = "Money Twins"
        Me.m_InfoContent.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.m_InfoContent.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.m_InfoContent.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.m_InfoContent.Properties.ReadOnly = True
        Me.m_InfoContent.Size = New System.Drawing.Size(584, 288)
        Me.m_InfoContent.TabIndex = 2
        '
        'l_InfoTitle
        '
        Me.l_InfoTitle.Font = New System.Drawing.Font("宋体", 22.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.l_InfoTitle.Location = New System.Drawing.Point(13, 16)
        Me.l_InfoTitle.Name = "l_InfoTitle"
        Me.l_InfoTitle.Size = New System.Drawing.Size(608, 40)
        Me.l_InfoTitle.TabIndex = 3
        Me.l_InfoTitle.Text = "天启管理软件使用许可协议"
        '
        'b_Agree
        '
        Me.b_Agree.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.b_Agree.Appearance.ForeColor = System.Drawing.Color.Black
        Me.b_Agree.Appearance.Options.UseFont = True
        Me.b_Agree.Appearance.Options.UseForeColor = True
        Me.b_Agree.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_Agree.Location = New System.Drawing.Point(217, 408)
        Me.b_Agree.LookAndFeel.SkinName = "Money Twins"
        Me.b_Agree.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_Agree.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_Agree.LookAndFeel.UseWindowsXPTheme = False
        Me.b_Agree.Name = "b_Agree"
        Me.b_Agree.Size = New System.Drawing.Size(88, 32)
        Me.b_Agree.TabIndex = 0
        Me.b_Agree.Text = "同意"
        '
        'b_DisAgree
        '
        Me.b_DisAgree.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.b_DisAgree.Appearance.ForeColor = System.Drawing.Color.Black
        Me.b_DisAgree.Appearance.Options.UseFont = True
        Me.b_DisAgree.Appearance.Options.UseForeColor = True
        Me.b_DisAgree.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_DisAgree.Location = New System.Drawing.Point(329, 408)
        Me.b_DisAgree.LookAndFeel.SkinName = "Money Twins"
        Me.b_DisAgree.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_DisAgree.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_DisAgree.LookAndFeel.UseWindowsXPTheme = False
        Me.b_DisAgree.Name = "b_DisAgree"
        Me.b_DisAgree.Size = New System.Drawing.Size(88, 32)
        Me.b_DisAgree.TabIndex = 1
        Me.b_DisAgree.Text = "不同意"
        '
        'Label2
        '
        Me.Label2.Enabled = False
        Me.Label2.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label2.Location = New System.Drawing.Point(24, 384)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(616, 16)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "http://www.softvendor.example ──────────────────────────────────────"
        '
        'frmTryAgreeMent
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(634, 455)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.b_DisAgree)
        Me.Controls.Add(Me.b_Agree)
        Me.Controls.Add(Me.l_InfoTitle)
        Me.Controls.Add(Me.m_InfoContent)
        Me.Name = "frmTryAgreeMent"
        Me.Text = "天启管理软件使用许可协议"
        CType(Me.m_InfoContent.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
