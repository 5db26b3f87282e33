<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFeedBack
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

    Friend WithEvents m_Suggest As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents b_quit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents b_submit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents b_exit As System.Windows.Forms.Label
    Friend WithEvents MyInfoTitle1 As myInfoTitle
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmFeedBack))
        Me.m_Suggest = New DevExpress.XtraEditors.MemoEdit()
        Me.b_submit = New DevExpress.XtraEditors.SimpleButton()
        Me.b_quit = New DevExpress.XtraEditors.SimpleButton()
        Me.b_exit = New System.Windows.Forms.Label()
        Me.MyInfoTitle1 = New myInfoTitle()
        CType(Me.m_Suggest.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'm_Suggest
        '
        Me.m_Suggest.EditValue = ""
        Me.m_Suggest.Location = New System.Drawing.Point(24, 104)
        Me.m_Suggest.Name = "m_Suggest"
        Me.m_Suggest.Properties.LookAndFeel.SkinName = "Money Twins"
        Me.m_Suggest.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.m_Suggest.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.m_Suggest.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.m_Suggest.Size = New System.Drawing.Size(536, 168)
        Me.m_Suggest.TabIndex = 2
        '
        'b_submit
        '
        Me.b_submit.Appearance.ForeColor = System.Drawing.Color.Black
        Me.b_submit.Appearance.Options.UseForeColor = True
        Me.b_submit.Location = New System.Drawing.Point(194, 280)
        Me.b_submit.LookAndFeel.SkinName = "Money Twins"
        Me.b_submit.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_submit.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_submit.LookAndFeel.UseWindowsXPTheme = False
        Me.b_submit.Name = "b_submit"
        Me.b_submit.Size = New System.Drawing.Size(72, 32)
        Me.b_submit.TabIndex = 15
        Me.b_submit.Text = "提交"
        '
        'b_quit
        '
        Me.b_quit.Appearance.ForeColor = System.Drawing.Color.Black
        Me.b_quit.Appearance.Options.UseForeColor = True
        Me.b_quit.Location = New System.Drawing.Point(314, 280)
        Me.b_quit.LookAndFeel.SkinName = "Money Twins"
        Me.b_quit.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_quit.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_quit.LookAndFeel.UseWindowsXPTheme = False
        Me.b_quit.Name = "b_quit"
        Me.b_quit.Size = New System.Drawing.Size(72, 32)
        Me.b_quit.TabIndex = 14
        Me.b_quit.Text = "关闭"
        '
        'b_exit
        '
        Me.b_exit.BackColor = System.Drawing.Color.Transparent
        Me.b_exit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_exit.Location = New System.Drawing.Point(528, 0)
        Me.b_exit.Name = "b_exit"
        Me.b_exit.Size = New System.Drawing.Size(40, 16)
        Me.b_exit.TabIndex = 458
        '
        'MyInfoTitle1
        '
        Me.MyInfoTitle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.MyInfoTitle1.Location = New System.Drawing.Point(40, 64)
        Me.MyInfoTitle1.Name = "MyInfoTitle1"
        Me.MyInfoTitle1.Size = New System.Drawing.Size(531, 34)
        Me.MyInfoTitle1.TabIndex = 459
        '
        'frmFeedBack
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.Color.AliceBlue
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(580, 350)
        Me.Controls.Add(Me.MyInfoTitle1)
        Me.Controls.Add(Me.b_exit)
        Me.Controls.Add(Me.m_Suggest)
        Me.Controls.Add(Me.b_submit)
        Me.Controls.Add(Me.b_quit)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmFeedBack"
        Me.Text = "意见反馈"
        CType(Me.m_Suggest.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
