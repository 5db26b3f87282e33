Partial Class frmAddTrack
    Inherits _lanteFen.FormCss
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents b_save As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents b_quit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents t_transno As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents t_type As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents t_content As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents t_inptdate1 As DevExpress.XtraEditors.DateEdit
    Public WithEvents t_inptTime1 As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents t_opman As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents t_dispMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents t_optel As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Private components As System.ComponentModel.IContainer

#Region " Windows Form Designer generated code "

    '''<Summary>
    ''' Required method for Designer support - do not modify 
    ''' the contents of this method with the code editor.
    ''' </Summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.t_optel = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.t_opman = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.t_inptdate1 = New DevExpress.XtraEditors.DateEdit
        Me.t_inptTime1 = New DevExpress.XtraEditors.TimeEdit
        Me.Label3 = New System.Windows.Forms.Label
        Me.t_type = New DevExpress.XtraEditors.ComboBoxEdit
        Me.Label4 = New System.Windows.Forms.Label
        Me.t_transno = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.t_content = New DevExpress.XtraEditors.MemoEdit
        Me.Label2 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.b_save = New DevExpress.XtraEditors.SimpleButton
        Me.b_quit = New DevExpress.XtraEditors.SimpleButton
        Me.t_dispMemo = New DevExpress.XtraEditors.MemoEdit
        Me.Label12 = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        CType(Me.t_inptdate1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_inptTime1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_type.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_content.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.t_dispMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.t_optel)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.t_opman)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.t_inptdate1)
        Me.GroupBox1.Controls.Add(Me.t_inptTime1)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.t_type)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.t_transno)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.t_content)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(560, 272)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.ForeColor = System.Drawing.Color.Red
        Me.Label10.Location = New System.Drawing.Point(8, 208)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(8, 24)
        Me.Label10.TabIndex = 542
        Me.Label10.Text = "*"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.ForeColor = System.Drawing.Color.Gray
        Me.Label9.Location = New System.Drawing.Point(256, 240)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(288, 24)
        Me.Label9.TabIndex = 541
        Me.Label9.Text = "该当前订单状态下可提供客户联系的电话号码"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        't_optel
        '
        Me.t_optel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t_optel.ForeColor = System.Drawing.Color.Black
        Me.t_optel.Location = New System.Drawing.Point(80, 240)
        Me.t_optel.MaxLength = 30
        Me.t_optel.Name = "t_optel"
        Me.t_optel.Size = New System.Drawing.Size(168, 21)
        Me.t_optel.TabIndex = 539
        Me.t_optel.Text = ""
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(16, 240)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(80, 24)
        Me.Label7.TabIndex = 540
        Me.Label7.Text = "联系方式："
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.ForeColor = System.Drawing.Color.Red
        Me.Label6.Location = New System.Drawing.Point(8, 16)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(8, 24)
        Me.Label6.TabIndex = 538
        Me.Label6.Text = "*"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.ForeColor = System.Drawing.Color.Gray
        Me.Label15.Location = New System.Drawing.Point(256, 48)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(304, 24)
        Me.Label15.TabIndex = 535
        Me.Label15.Text = "如需自定义跟踪状态，请进入""跟踪管理""页面进行维护"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.ForeColor = System.Drawing.Color.Red
        Me.Label11.Location = New System.Drawing.Point(8, 176)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(8, 24)
        Me.Label11.TabIndex = 514
        Me.Label11.Text = "*"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.ForeColor = System.Drawing.Color.Red
        Me.Label8.Location = New System.Drawing.Point(8, 80)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(8, 24)
        Me.Label8.TabIndex = 511
        Me.Label8.Text = "*"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        't_opman
        '
        Me.t_opman.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t_opman.ForeColor = System.Drawing.Color.Black
        Me.t_opman.Location = New System.Drawing.Point(80, 208)
        Me.t_opman.MaxLength = 30
        Me.t_opman.Name = "t_opman"
        Me.t_opman.Size = New System.Drawing.Size(168, 21)
        Me.t_opman.TabIndex = 8
        Me.t_opman.Text = ""
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(16, 208)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(80, 24)
        Me.Label5.TabIndex = 482
        Me.Label5.Text = "操作人员："
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        't_inptdate1
        '
        Me.t_inptdate1.EditValue = ""
        Me.t_inptdate1.Location = New System.Drawing.Point(80, 176)
        Me.t_inptdate1.Name = "t_inptdate1"
        Me.t_inptdate1.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_inptdate1.Properties.Appearance.Options.UseFont = True
        Me.t_inptdate1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.t_inptdate1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.t_inptdate1.Properties.HideSelection = False
        Me.t_inptdate1.Properties.LookAndFeel.SkinName = "Money Twins"
        Me.t_inptdate1.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_inptdate1.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_inptdate1.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_inptdate1.Size = New System.Drawing.Size(96, 20)
        Me.t_inptdate1.TabIndex = 6
        '
        't_inptTime1
        '
        Me.t_inptTime1.EditValue = New Date(CType(0, Long))
        Me.t_inptTime1.Location = New System.Drawing.Point(176, 176)
        Me.t_inptTime1.Name = "t_inptTime1"
        Me.t_inptTime1.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_inptTime1.Properties.Appearance.Options.UseFont = True
        Me.t_inptTime1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.t_inptTime1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.t_inptTime1.Properties.LookAndFeel.SkinName = "Money Twins"
        Me.t_inptTime1.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_inptTime1.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_inptTime1.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_inptTime1.Properties.Mask.EditMask = "HH:mm:ss"
        Me.t_inptTime1.Properties.NullText = "00:00:00"
        Me.t_inptTime1.Properties.UseCtrlIncrement = False
        Me.t_inptTime1.Size = New System.Drawing.Size(72, 20)
        Me.t_inptTime1.TabIndex = 7
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(16, 176)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 24)
        Me.Label3.TabIndex = 479
        Me.Label3.Text = "操作时间："
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        't_type
        '
        Me.t_type.EditValue = ""
        Me.t_type.Location = New System.Drawing.Point(80, 48)
        Me.t_type.Name = "t_type"
        Me.t_type.Properties.Appearance.Font = New System.Drawing.Font("宋体", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_type.Properties.Appearance.Options.UseFont = True
        Me.t_type.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.t_type.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.t_type.Properties.LookAndFeel.SkinName = "Money Twins"
        Me.t_type.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_type.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_type.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_type.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.t_type.Size = New System.Drawing.Size(168, 22)
        Me.t_type.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(16, 48)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 24)
        Me.Label4.TabIndex = 475
        Me.Label4.Text = "跟踪状态："
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        't_transno
        '
        Me.t_transno.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t_transno.ForeColor = System.Drawing.Color.Black
        Me.t_transno.Location = New System.Drawing.Point(80, 16)
        Me.t_transno.MaxLength = 30
        Me.t_transno.Name = "t_transno"
        Me.t_transno.ReadOnly = True
        Me.t_transno.Size = New System.Drawing.Size(168, 21)
        Me.t_transno.TabIndex = 1
        Me.t_transno.Text = ""
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(16, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 24)
        Me.Label1.TabIndex = 473
        Me.Label1.Text = "订单编号："
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        't_content
        '
        Me.t_content.EditValue = ""
        Me.t_content.Location = New System.Drawing.Point(80, 80)
        Me.t_content.Name = "t_content"
        Me.t_content.Properties.Appearance.Font = New System.Drawing.Font("宋体", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.t_content.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.t_content.Properties.Appearance.Options.UseFont = True
        Me.t_content.Properties.Appearance.Options.UseForeColor = True
        Me.t_content.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.t_content.Properties.LookAndFeel.SkinName = "Money Twins"
        Me.t_content.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_content.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_content.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_content.Size = New System.Drawing.Size(464, 88)
        Me.t_content.TabIndex = 5
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(102, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(16, 80)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 24)
        Me.Label2.TabIndex = 477
        Me.Label2.Text = "信息内容："
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.b_save)
        Me.GroupBox2.Controls.Add(Me.b_quit)
        Me.GroupBox2.Location = New System.Drawing.Point(0, 272)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(560, 48)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        '
        'b_save
        '
        Me.b_save.Appearance.ForeColor = System.Drawing.Color.Black
        Me.b_save.Appearance.Options.UseForeColor = True
        Me.b_save.Location = New System.Drawing.Point(175, 12)
        Me.b_save.LookAndFeel.SkinName = "Money Twins"
        Me.b_save.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_save.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_save.LookAndFeel.UseWindowsXPTheme = False
        Me.b_save.Name = "b_save"
        Me.b_save.Size = New System.Drawing.Size(72, 32)
        Me.b_save.TabIndex = 0
        Me.b_save.Text = "保存(&S)"
        '
        'b_quit
        '
        Me.b_quit.Appearance.ForeColor = System.Drawing.Color.Black
        Me.b_quit.Appearance.Options.UseForeColor = True
        Me.b_quit.Location = New System.Drawing.Point(313, 12)
        Me.b_quit.LookAndFeel.SkinName = "Money Twins"
        Me.b_quit.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_quit.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_quit.LookAndFeel.UseWindowsXPTheme = False
        Me.b_quit.Name = "b_quit"
        Me.b_quit.Size = New System.Drawing.Size(72, 32)
        Me.b_quit.TabIndex = 1
        Me.b_quit.Text = "退出(&Q)"
        '
        't_dispMemo
        '
        Me.t_dispMemo.EditValue = ""
        Me.t_dispMemo.Location = New System.Drawing.Point(80, 24)
        Me.t_dispMemo.Name = "t_dispMemo"
        Me.t_dispMemo.Properties.Appearance.Font = New System.Drawing.Font("宋体", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(0, Byte))
        Me.t_dispMemo.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.t_dispMemo.Properties.Appearance.Options.UseFont = True
        Me.t_dispMemo.Properties.Appearance.Options.UseForeColor = True
        Me.t_dispMemo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.t_dispMemo.Properties.LookAndFeel.SkinName = "Money Twins"
        Me.t_dispMemo.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_dispMemo.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_dispMemo.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_dispMemo.Properties.ReadOnly = True
        Me.t_dispMemo.Size = New System.Drawing.Size(464, 72)
        Me.t_dispMemo.TabIndex = 478
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.ForeColor = System.Drawing.Color.Gray
        Me.Label12.Location = New System.Drawing.Point(256, 208)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(176, 24)
        Me.Label12.TabIndex = 543
        Me.Label12.Text = "不填写，则默认为""系统"""
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmAddTrack
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(562, 319)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "frmAddTrack"
        Me.Text = "新增跟踪信息"
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.t_inptdate1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_inptTime1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_type.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_content.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.t_dispMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
