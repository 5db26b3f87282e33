<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmViewUser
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
    Friend WithEvents Grid As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn10 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn11 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn12 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btn_cancel As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents l_membername As System.Windows.Forms.Label
    Friend WithEvents l_memberscore As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents l_memberlevel As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents p_Photo As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents b_exit As System.Windows.Forms.Label
    Friend WithEvents img_icon As System.Windows.Forms.ImageList
    Friend WithEvents il_Photo As System.Windows.Forms.ImageList
    Friend WithEvents l_quick As System.Windows.Forms.Label
    Friend WithEvents l_collectnum As System.Windows.Forms.Label
    Friend WithEvents l_levelimg As System.Windows.Forms.Label
    Friend WithEvents img_level As System.Windows.Forms.ImageList
    Friend WithEvents ctlShowInfo As _lanteFen.myShowInfo
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents l_mob As System.Windows.Forms.Label
    Friend WithEvents l_tel As System.Windows.Forms.Label
    Friend WithEvents l_qq As System.Windows.Forms.Label

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。      
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmViewUser))
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject
        Me.Grid = New DevExpress.XtraGrid.GridControl
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridColumn10 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn11 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn12 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.btn_cancel = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
        Me.l_membername = New System.Windows.Forms.Label
        Me.l_memberscore = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.l_memberlevel = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.p_Photo = New System.Windows.Forms.Panel
        Me.Label6 = New System.Windows.Forms.Label
        Me.b_exit = New System.Windows.Forms.Label
        Me.img_icon = New System.Windows.Forms.ImageList(Me.components)
        Me.il_Photo = New System.Windows.Forms.ImageList(Me.components)
        Me.l_quick = New System.Windows.Forms.Label
        Me.l_collectnum = New System.Windows.Forms.Label
        Me.l_levelimg = New System.Windows.Forms.Label
        Me.img_level = New System.Windows.Forms.ImageList(Me.components)
        Me.ctlShowInfo = New _lanteFen.myShowInfo
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.l_mob = New System.Windows.Forms.Label
        Me.l_tel = New System.Windows.Forms.Label
        Me.l_qq = New System.Windows.Forms.Label
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btn_cancel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Grid
        '
        Me.Grid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Grid.EmbeddedNavigator.Name = ""
        Me.Grid.Location = New System.Drawing.Point(16, 176)
        Me.Grid.LookAndFeel.SkinName = "Money Twins"
        Me.Grid.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.Grid.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Grid.LookAndFeel.UseWindowsXPTheme = False
        Me.Grid.MainView = Me.GridView1
        Me.Grid.Name = "Grid"
        Me.Grid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.btn_cancel})
        Me.Grid.Size = New System.Drawing.Size(672, 280)
        Me.Grid.TabIndex = 483
        Me.Grid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(122, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.GridView1.Appearance.FocusedRow.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.GridView1.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridView1.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridView1.Appearance.FocusedRow.Options.UseFont = True
        Me.GridView1.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridView1.Appearance.Row.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.GridView1.Appearance.Row.Options.UseFont = True
        Me.GridView1.Appearance.SelectedRow.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.GridView1.Appearance.SelectedRow.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.SelectedRow.Options.UseFont = True
        Me.GridView1.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn10, Me.GridColumn11, Me.GridColumn12, Me.GridColumn2, Me.GridColumn1})
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.None
        Me.GridView1.GridControl = Me.Grid
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowColumnHeaders = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.OptionsView.ShowIndicator = False
        Me.GridView1.RowHeight = 32
        '
        'GridColumn10
        '
        Me.GridColumn10.Caption = "id"
        Me.GridColumn10.FieldName = "id"
        Me.GridColumn10.Name = "GridColumn10"
        Me.GridColumn10.OptionsColumn.AllowEdit = False
        Me.GridColumn10.OptionsColumn.AllowIncrementalSearch = False
        Me.GridColumn10.OptionsColumn.AllowMove = False
        Me.GridColumn10.OptionsColumn.AllowSize = False
        Me.GridColumn10.OptionsColumn.ReadOnly = True
        '
        'GridColumn11
        '
        Me.GridColumn11.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn11.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn11.Caption = "类别"
        Me.GridColumn11.FieldName = "类别"
        Me.GridColumn11.Name = "GridColumn11"
        Me.GridColumn11.OptionsColumn.AllowEdit = False
        Me.GridColumn11.OptionsColumn.AllowFocus = False
        Me.GridColumn11.OptionsColumn.AllowIncrementalSearch = False
        Me.GridColumn11.OptionsColumn.AllowMove = False
        Me.GridColumn11.OptionsColumn.AllowSize = False
        Me.GridColumn11.OptionsColumn.FixedWidth = True
        Me.GridColumn11.OptionsColumn.ReadOnly = True
        Me.GridColumn11.Visible = True
        Me.GridColumn11.VisibleIndex = 0
        Me.GridColumn11.Width = 80
        '
        'GridColumn12
        '
        Me.GridColumn12.Caption = "信息内容"
        Me.GridColumn12.FieldName = "信息内容"
        Me.GridColumn12.Name = "GridColumn12"
        Me.GridColumn12.OptionsColumn.AllowEdit = False
        Me.GridColumn12.OptionsColumn.AllowFocus = False
        Me.GridColumn12.OptionsColumn.AllowIncrementalSearch = False
        Me.GridColumn12.OptionsColumn.AllowMove = False
        Me.GridColumn12.OptionsColumn.AllowSize = False
        Me.GridColumn12.OptionsColumn.ReadOnly = True
        Me.GridColumn12.Visible = True
        Me.GridColumn12.VisibleIndex = 1
        Me.GridColumn12.Width = 509
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "发布时间"
        Me.GridColumn2.FieldName = "发布时间"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsColumn.AllowEdit = False
        Me.GridColumn2.OptionsColumn.AllowFocus = False
        Me.GridColumn2.OptionsColumn.AllowIncrementalSearch = False
        Me.GridColumn2.OptionsColumn.AllowMove = False
        Me.GridColumn2.OptionsColumn.AllowSize = False
        Me.GridColumn2.OptionsColumn.FixedWidth = True
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 2
        Me.GridColumn2.Width = 155
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "colID"
        Me.GridColumn1.FieldName = "colID"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.AllowEdit = False
        Me.GridColumn1.OptionsColumn.AllowFocus = False
        Me.GridColumn1.OptionsColumn.AllowMove = False
        Me.GridColumn1.OptionsColumn.AllowSize = False
        '
        'btn_cancel
        '
        Me.btn_cancel.AutoHeight = False
        SerializableAppearanceObject1.Font = New System.Drawing.Font("新宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        SerializableAppearanceObject1.Options.UseFont = True
        Me.btn_cancel.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "取消收藏", 55, True, True, False, DevExpress.Utils.HorzAlignment.Center, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1)})
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'l_membername
        '
        Me.l_membername.BackColor = System.Drawing.Color.Transparent
        Me.l_membername.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.l_membername.Location = New System.Drawing.Point(88, 40)
        Me.l_membername.Name = "l_membername"
        Me.l_membername.Size = New System.Drawing.Size(144, 23)
        Me.l_membername.TabIndex = 525
        Me.l_membername.Text = "完美"
        Me.l_membername.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'l_memberscore
        '
        Me.l_memberscore.BackColor = System.Drawing.Color.Transparent
        Me.l_memberscore.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.l_memberscore.Location = New System.Drawing.Point(480, 43)
        Me.l_memberscore.Name = "l_memberscore"
        Me.l_memberscore.Size = New System.Drawing.Size(56, 16)
        Me.l_memberscore.TabIndex = 523
        Me.l_memberscore.Text = "100"
        Me.l_memberscore.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(416, 40)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(70, 23)
        Me.Label16.TabIndex = 522
        Me.Label16.Text = "会员积分："
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'l_memberlevel
        '
        Me.l_memberlevel.BackColor = System.Drawing.Color.Transparent
        Me.l_memberlevel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.l_memberlevel.Location = New System.Drawing.Point(304, 40)
        Me.l_memberlevel.Name = "l_memberlevel"
        Me.l_memberlevel.Size = New System.Drawing.Size(96, 23)
        Me.l_memberlevel.TabIndex = 519
        Me.l_memberlevel.Text = "面包车"
        Me.l_memberlevel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(240, 40)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(70, 23)
        Me.Label12.TabIndex = 518
        Me.Label12.Text = "会员级别："
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'p_Photo
        '
        Me.p_Photo.BackgroundImage = CType(resources.GetObject("p_Photo.BackgroundImage"), System.Drawing.Image)
        Me.p_Photo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.p_Photo.Location = New System.Drawing.Point(16, 37)
        Me.p_Photo.Name = "p_Photo"
        Me.p_Photo.Size = New System.Drawing.Size(56, 56)
        Me.p_Photo.TabIndex = 513
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(40, 8)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(80, 23)
        Me.Label6.TabIndex = 526
        Me.Label6.Text = "56云会员信息"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'b_exit
        '
        Me.b_exit.BackColor = System.Drawing.Color.Transparent
        Me.b_exit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_exit.Location = New System.Drawing.Point(648, 0)
        Me.b_exit.Name = "b_exit"
        Me.b_exit.Size = New System.Drawing.Size(40, 16)
        Me.b_exit.TabIndex = 527
        '
        'img_icon
        '
        Me.img_icon.ImageSize = New System.Drawing.Size(19, 9)
        Me.img_icon.ImageStream = CType(resources.GetObject("img_icon.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.img_icon.TransparentColor = System.Drawing.Color.Transparent
        '
        'il_Photo
        '
        Me.il_Photo.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.il_Photo.ImageSize = New System.Drawing.Size(56, 56)
        Me.il_Photo.ImageStream = CType(resources.GetObject("il_Photo.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.il_Photo.TransparentColor = System.Drawing.Color.Transparent
        '
        'l_quick
        '
        Me.l_quick.BackColor = System.Drawing.Color.Transparent
        Me.l_quick.Cursor = System.Windows.Forms.Cursors.Hand
        Me.l_quick.Font = New System.Drawing.Font("新宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
        Me.l_quick.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.l_quick.Image = CType(resources.GetObject("l_quick.Image"), System.Drawing.Image)
        Me.l_quick.Location = New System.Drawing.Point(16, 104)
        Me.l_quick.Name = "l_quick"
        Me.l_quick.Size = New System.Drawing.Size(100, 30)
        Me.l_quick.TabIndex = 528
        Me.l_quick.Text = "发布的云信息"
        Me.l_quick.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'l_collectnum
        '
        Me.l_collectnum.BackColor = System.Drawing.Color.Transparent
        Me.l_collectnum.ForeColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.l_collectnum.Location = New System.Drawing.Point(16, 144)
        Me.l_collectnum.Name = "l_collectnum"
        Me.l_collectnum.Size = New System.Drawing.Size(368, 23)
        Me.l_collectnum.TabIndex = 529
        Me.l_collectnum.Text = "该会员发布的云信息 共：0 条记录"
        Me.l_collectnum.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'l_levelimg
        '
        Me.l_levelimg.BackColor = System.Drawing.Color.Transparent
        Me.l_levelimg.Cursor = System.Windows.Forms.Cursors.Hand
        Me.l_levelimg.ForeColor = System.Drawing.Color.White
        Me.l_levelimg.ImageIndex = 0
        Me.l_levelimg.ImageList = Me.img_level
        Me.l_levelimg.Location = New System.Drawing.Point(360, 41)
        Me.l_levelimg.Name = "l_levelimg"
        Me.l_levelimg.Size = New System.Drawing.Size(35, 17)
        Me.l_levelimg.TabIndex = 537
        Me.l_levelimg.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'img_level
        '
        Me.img_level.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.img_level.ImageSize = New System.Drawing.Size(35, 17)
        Me.img_level.ImageStream = CType(resources.GetObject("img_level.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.img_level.TransparentColor = System.Drawing.Color.Transparent
        '
        'ctlShowInfo
        '
        Me.ctlShowInfo.BackColor = System.Drawing.Color.White
        Me.ctlShowInfo.Location = New System.Drawing.Point(592, 40)
        Me.ctlShowInfo.Name = "ctlShowInfo"
        Me.ctlShowInfo.Size = New System.Drawing.Size(104, 32)
        Me.ctlShowInfo.TabIndex = 538
        Me.ctlShowInfo.Visible = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(88, 72)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(70, 23)
        Me.Label1.TabIndex = 539
        Me.Label1.Text = "手机号码："
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(240, 72)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(70, 23)
        Me.Label2.TabIndex = 540
        Me.Label2.Text = "固定电话："
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(415, 72)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(70, 23)
        Me.Label3.TabIndex = 541
        Me.Label3.Text = "  QQ号码："
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'l_mob
        '
        Me.l_mob.BackColor = System.Drawing.Color.Transparent
        Me.l_mob.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.l_mob.Location = New System.Drawing.Point(152, 72)
        Me.l_mob.Name = "l_mob"
        Me.l_mob.Size = New System.Drawing.Size(72, 23)
        Me.l_mob.TabIndex = 542
        Me.l_mob.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'l_tel
        '
        Me.l_tel.BackColor = System.Drawing.Color.Transparent
        Me.l_tel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.l_tel.Location = New System.Drawing.Point(304, 72)
        Me.l_tel.Name = "l_tel"
        Me.l_tel.Size = New System.Drawing.Size(112, 23)
        Me.l_tel.TabIndex = 543
        Me.l_tel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'l_qq
        '
        Me.l_qq.BackColor = System.Drawing.Color.Transparent
        Me.l_qq.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.l_qq.Location = New System.Drawing.Point(480, 72)
        Me.l_qq.Name = "l_qq"
        Me.l_qq.Size = New System.Drawing.Size(88, 23)
        Me.l_qq.TabIndex = 544
        Me.l_qq.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmViewUser
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(700, 500)
        Me.Controls.Add(Me.l_qq)
        Me.Controls.Add(Me.l_tel)
        Me.Controls.Add(Me.l_mob)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ctlShowInfo)
        Me.Controls.Add(Me.l_levelimg)
        Me.Controls.Add(Me.l_collectnum)
        Me.Controls.Add(Me.l_quick)
        Me.Controls.Add(Me.b_exit)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.l_membername)
        Me.Controls.Add(Me.l_memberscore)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.l_memberlevel)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.p_Photo)
        Me.Controls.Add(Me.Grid)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmViewUser"
        Me.Text = "frmViewUser"
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btn_cancel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
