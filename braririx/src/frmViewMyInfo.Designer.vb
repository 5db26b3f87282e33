<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmViewMyInfo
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

    Friend WithEvents l_num As System.Windows.Forms.Label
    Friend WithEvents b_search As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents t_type As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents t_date1 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents t_date2 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents b_readd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents b_godalmeMex As System.Windows.Forms.Label
    Friend WithEvents b_add As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents b_del As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Grid As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents 类别 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents 信息内容 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents 回复数 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents 发布时间 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents b_exit As System.Windows.Forms.Label
    Friend WithEvents b_exitsys As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents img_icon As System.Windows.Forms.ImageList
    Friend WithEvents MyInfoTitle_7001 As _braririx.myInfoTitle_700

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmViewMyInfo))
        Me.b_readd = New DevExpress.XtraEditors.SimpleButton
        Me.b_exit = New System.Windows.Forms.Label
        Me.l_num = New System.Windows.Forms.Label
        Me.b_search = New DevExpress.XtraEditors.SimpleButton
        Me.t_type = New DevExpress.XtraEditors.ComboBoxEdit
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.t_date1 = New DevExpress.XtraEditors.DateEdit
        Me.t_date2 = New DevExpress.XtraEditors.DateEdit
        Me.Label6 = New System.Windows.Forms.Label
        Me.b_godalmeMex = New System.Windows.Forms.Label
        Me.b_add = New DevExpress.XtraEditors.SimpleButton
        Me.Label2 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.b_exitsys = New DevExpress.XtraEditors.SimpleButton
        Me.b_del = New DevExpress.XtraEditors.SimpleButton
        Me.Grid = New DevExpress.XtraGrid.GridControl
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.类别 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.信息内容 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.回复数 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.发布时间 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.img_icon = New System.Windows.Forms.ImageList(Me.components)
        Me.MyInfoTitle_7001 = New _braririx.myInfoTitle_700
        CType(Me.t_type.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_date1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_date2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.b_readd.Appearance.ForeColor = System.Drawing.Color.Black
        Me.b_readd.Appearance.Options.UseForeColor = True
        Me.b_readd.Location = New System.Drawing.Point(689, 13)
        Me.b_readd.LookAndFeel.SkinName = "Money Twins"
        Me.b_readd.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_readd.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_readd.LookAndFeel.UseWindowsXPTheme = False
        Me.b_readd.Name = "b_readd"
        Me.b_readd.Size = New System.Drawing.Size(64, 24)
        Me.b_readd.TabIndex = 300
        Me.b_readd.Text = "再次发布"
        Me.b_exit.BackColor = System.Drawing.Color.Transparent
        Me.b_exit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_exit.Location = New System.Drawing.Point(848, 0)
        Me.b_exit.Name = "b_exit"
        Me.b_exit.Size = New System.Drawing.Size(40, 16)
        Me.b_exit.TabIndex = 461
        Me.l_num.BackColor = System.Drawing.Color.LightSteelBlue
        Me.l_num.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.l_num.ForeColor = System.Drawing.Color.Black
        Me.l_num.Location = New System.Drawing.Point(8, 16)
        Me.l_num.Name = "l_num"
        Me.l_num.Size = New System.Drawing.Size(120, 32)
        Me.l_num.TabIndex = 466
        Me.l_num.Text = "我发布的云信息 共：0条"
        Me.l_num.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.b_search.Appearance.ForeColor = System.Drawing.Color.Black
        Me.b_search.Appearance.Options.UseForeColor = True
        Me.b_search.Location = New System.Drawing.Point(541, 13)
        Me.b_search.LookAndFeel.SkinName = "Money Twins"
        Me.b_search.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_search.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_search.LookAndFeel.UseWindowsXPTheme = False
        Me.b_search.Name = "b_search"
        Me.b_search.Size = New System.Drawing.Size(64, 24)
        Me.b_search.TabIndex = 464
        Me.b_search.Text = "查询"
        Me.t_type.EditValue = "全部"
        Me.t_type.Location = New System.Drawing.Point(208, 16)
        Me.t_type.Name = "t_type"
        Me.t_type.Properties.Appearance.Font = New System.Drawing.Font("宋体", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_type.Properties.Appearance.Options.UseFont = True
        Me.t_type.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.t_type.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.t_type.Properties.Items.AddRange(New Object() {"全部", "云货源", "云车源", "云交易", "云协作", "云人才", "云曝光", "云知道"})
        Me.t_type.Properties.LookAndFeel.SkinName = "Money Twins"
        Me.t_type.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_type.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_type.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_type.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.t_type.Size = New System.Drawing.Size(72, 22)
        Me.t_type.TabIndex = 468
        Me.Label4.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(136, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(104, 24)
        Me.Label4.TabIndex = 467
        Me.Label4.Text = "云信息类型："
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label3.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Label3.ForeColor = System.Drawing.Color.Red
        Me.Label3.Location = New System.Drawing.Point(136, 40)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(552, 16)
        Me.Label3.TabIndex = 467
        Me.Label3.Text = "小贴士：选中您的云信息，点击【重新发布】即可直接再发布一条相同的云信息，快速方便"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label5.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(288, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(72, 24)
        Me.Label5.TabIndex = 467
        Me.Label5.Text = "发布时间："
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.t_date1.EditValue = ""
        Me.t_date1.Location = New System.Drawing.Point(352, 16)
        Me.t_date1.Name = "t_date1"
        Me.t_date1.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_date1.Properties.Appearance.Options.UseFont = True
        Me.t_date1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.t_date1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.t_date1.Properties.HideSelection = False
        Me.t_date1.Properties.LookAndFeel.SkinName = "Money Twins"
        Me.t_date1.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_date1.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_date1.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_date1.Size = New System.Drawing.Size(88, 20)
        Me.t_date1.TabIndex = 469
        Me.t_date2.EditValue = ""
        Me.t_date2.Location = New System.Drawing.Point(448, 16)
        Me.t_date2.Name = "t_date2"
        Me.t_date2.Properties.Appearance.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.t_date2.Properties.Appearance.Options.UseFont = True
        Me.t_date2.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.t_date2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.t_date2.Properties.HideSelection = False
        Me.t_date2.Properties.LookAndFeel.SkinName = "Money Twins"
        Me.t_date2.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_date2.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_date2.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_date2.Size = New System.Drawing.Size(88, 20)
        Me.t_date2.TabIndex = 469
        Me.Label6.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(440, 16)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(16, 24)
        Me.Label6.TabIndex = 467
        Me.Label6.Text = "-"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.b_godalmeMex.BackColor = System.Drawing.Color.Transparent
        Me.b_godalmeMex.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_godalmeMex.Location = New System.Drawing.Point(448, 16)
        Me.b_godalmeMex.Name = "b_godalmeMex"
        Me.b_godalmeMex.Size = New System.Drawing.Size(296, 32)
        Me.b_godalmeMex.TabIndex = 498
        Me.b_add.Appearance.ForeColor = System.Drawing.Color.Black
        Me.b_add.Appearance.Options.UseForeColor = True
        Me.b_add.Location = New System.Drawing.Point(607, 13)
        Me.b_add.LookAndFeel.SkinName = "Money Twins"
        Me.b_add.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_add.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_add.LookAndFeel.UseWindowsXPTheme = False
        Me.b_add.Name = "b_add"
        Me.b_add.Size = New System.Drawing.Size(80, 24)
        Me.b_add.TabIndex = 500
        Me.b_add.Text = "发布云信息"
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.Yellow
        Me.Label2.Location = New System.Drawing.Point(104, 650)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(400, 16)
        Me.Label2.TabIndex = 501
        Me.Label2.Text = "021-55550100  广告合作：021-55550101转分机0"
        Me.Panel1.Controls.Add(Me.t_date2)
        Me.Panel1.Controls.Add(Me.b_exitsys)
        Me.Panel1.Controls.Add(Me.b_del)
        Me.Panel1.Controls.Add(Me.t_date1)
        Me.Panel1.Controls.Add(Me.l_num)
        Me.Panel1.Controls.Add(Me.b_search)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.b_add)
        Me.Panel1.Controls.Add(Me.t_type)
        Me.Panel1.Controls.Add(Me.b_readd)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Location = New System.Drawing.Point(6, 96)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(888, 64)
        Me.Panel1.TabIndex = 502
        Me.b_exitsys.Appearance.ForeColor = System.Drawing.Color.Black
        Me.b_exitsys.Appearance.Options.UseForeColor = True
        Me.b_exitsys.Location = New System.Drawing.Point(821, 13)
        Me.b_exitsys.LookAndFeel.SkinName = "Money Twins"
        Me.b_exitsys.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_exitsys.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_exitsys.LookAndFeel.UseWindowsXPTheme = False
        Me.b_exitsys.Name = "b_exitsys"
        Me.b_exitsys.Size = New System.Drawing.Size(64, 24)
        Me.b_exitsys.TabIndex = 502
        Me.b_exitsys.Text = "退出"
        Me.b_del.Appearance.ForeColor = System.Drawing.Color.Black
        Me.b_del.Appearance.Options.UseForeColor = True
        Me.b_del.Location = New System.Drawing.Point(755, 13)
        Me.b_del.LookAndFeel.SkinName = "Money Twins"
        Me.b_del.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.b_del.LookAndFeel.UseDefaultLookAndFeel = False
        Me.b_del.LookAndFeel.UseWindowsXPTheme = False
        Me.b_del.Name = "b_del"
        Me.b_del.Size = New System.Drawing.Size(64, 24)
        Me.b_del.TabIndex = 501
        Me.b_del.Text = "删除"
        Me.Grid.EmbeddedNavigator.Name = ""
        Me.Grid.Location = New System.Drawing.Point(6, 160)
        Me.Grid.LookAndFeel.SkinName = "Money Twins"
        Me.Grid.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.Grid.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Grid.LookAndFeel.UseWindowsXPTheme = False
        Me.Grid.MainView = Me.GridView1
        Me.Grid.Name = "Grid"
        Me.Grid.Size = New System.Drawing.Size(888, 480)
        Me.Grid.TabIndex = 503
        Me.Grid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        Me.GridView1.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(122, 150, 253)
        Me.GridView1.Appearance.FocusedRow.Font = New System.Drawing.Font("宋体", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.GridView1.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridView1.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridView1.Appearance.FocusedRow.Options.UseFont = True
        Me.GridView1.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridView1.Appearance.Row.Font = New System.Drawing.Font("宋体", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.GridView1.Appearance.Row.Options.UseFont = True
        Me.GridView1.Appearance.SelectedRow.Font = New System.Drawing.Font("宋体", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.GridView1.Appearance.SelectedRow.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.SelectedRow.Options.UseFont = True
        Me.GridView1.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.类别, Me.信息内容, Me.回复数, Me.发布时间})
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.None
        Me.GridView1.GridControl = Me.Grid
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.KeepGroupExpandedOnSorting = False
        Me.GridView1.OptionsCustomization.AllowColumnMoving = False
        Me.GridView1.OptionsCustomization.AllowColumnResizing = False
        Me.GridView1.OptionsCustomization.AllowFilter = False
        Me.GridView1.OptionsCustomization.AllowGroup = False
        Me.GridView1.OptionsFilter.AllowColumnMRUFilterList = False
        Me.GridView1.OptionsFilter.AllowMRUFilterList = False
        Me.GridView1.OptionsFilter.ColumnFilterPopupRowCount = 4
        Me.GridView1.OptionsFilter.MRUColumnFilterListCount = 0
        Me.GridView1.OptionsFilter.MRUFilterListCount = 0
        Me.GridView1.OptionsFilter.MRUFilterListPopupCount = 0
        Me.GridView1.OptionsHint.ShowCellHints = False
        Me.GridView1.OptionsHint.ShowColumnHeaderHints = False
        Me.GridView1.OptionsMenu.EnableColumnMenu = False
        Me.GridView1.OptionsMenu.EnableFooterMenu = False
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsSelection.MultiSelect = True
        Me.GridView1.OptionsView.ShowDetailButtons = False
        Me.GridView1.OptionsView.ShowFilterPanel = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.OptionsView.ShowIndicator = False
        Me.GridView1.RowHeight = 32
        Me.GridColumn1.Caption = "id"
        Me.GridColumn1.FieldName = "id"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.AllowEdit = False
        Me.GridColumn1.OptionsColumn.AllowIncrementalSearch = False
        Me.GridColumn1.OptionsColumn.AllowMove = False
        Me.GridColumn1.OptionsColumn.AllowSize = False
        Me.GridColumn1.OptionsColumn.ReadOnly = True
        Me.类别.AppearanceHeader.Options.UseTextOptions = True
        Me.类别.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.类别.Caption = "类别"
        Me.类别.FieldName = "typename"
        Me.类别.Name = "类别"
        Me.类别.OptionsColumn.AllowEdit = False
        Me.类别.OptionsColumn.AllowIncrementalSearch = False
        Me.类别.OptionsColumn.AllowMove = False
        Me.类别.OptionsColumn.AllowSize = False
        Me.类别.OptionsColumn.FixedWidth = True
        Me.类别.OptionsColumn.ReadOnly = True
        Me.类别.Visible = True
        Me.类别.VisibleIndex = 0
        Me.类别.Width = 100
        Me.信息内容.AppearanceHeader.Options.UseTextOptions = True
        Me.信息内容.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.信息内容.Caption = "信息内容"
        Me.信息内容.FieldName = "contenthead"
        Me.信息内容.Name = "信息内容"
        Me.信息内容.OptionsColumn.AllowEdit = False
        Me.信息内容.OptionsColumn.AllowFocus = False
        Me.信息内容.OptionsColumn.AllowIncrementalSearch = False
        Me.信息内容.OptionsColumn.AllowMove = False
        Me.信息内容.OptionsColumn.ReadOnly = True
        Me.信息内容.Visible = True
        Me.信息内容.VisibleIndex = 1
        Me.信息内容.Width = 501
        Me.回复数.AppearanceCell.Options.UseTextOptions = True
        Me.回复数.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.回复数.AppearanceHeader.Options.UseTextOptions = True
        Me.回复数.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.回复数.Caption = "回复数"
        Me.回复数.FieldName = "replynum"
        Me.回复数.Name = "回复数"
        Me.回复数.OptionsColumn.AllowEdit = False
        Me.回复数.OptionsColumn.AllowIncrementalSearch = False
        Me.回复数.OptionsColumn.AllowMove = False
        Me.回复数.OptionsColumn.AllowSize = False
        Me.回复数.OptionsColumn.FixedWidth = True
        Me.回复数.OptionsColumn.ReadOnly = True
        Me.回复数.Visible = True
        Me.回复数.VisibleIndex = 2
        Me.回复数.Width = 90
        Me.发布时间.AppearanceCell.Options.UseTextOptions = True
        Me.发布时间.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.发布时间.AppearanceHeader.Options.UseTextOptions = True
        Me.发布时间.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.发布时间.Caption = "发布时间"
        Me.发布时间.DisplayFormat.FormatString = "yyyy-MM-dd HH:mm:ss"
        Me.发布时间.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.发布时间.FieldName = "inpttime"
        Me.发布时间.Name = "发布时间"
        Me.发布时间.OptionsColumn.AllowEdit = False
        Me.发布时间.OptionsColumn.AllowIncrementalSearch = False
        Me.发布时间.OptionsColumn.AllowMove = False
        Me.发布时间.OptionsColumn.AllowSize = False
        Me.发布时间.OptionsColumn.ReadOnly = True
        Me.发布时间.Visible = True
        Me.发布时间.VisibleIndex = 3
        Me.发布时间.Width = 193
        Me.img_icon.ImageSize = New System.Drawing.Size(19, 9)
        Me.img_icon.ImageStream = CType(resources.GetObject("img_icon.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.img_icon.TransparentColor = System.Drawing.Color.Transparent
        Me.MyInfoTitle_7001.BackColor = System.Drawing.Color.FromArgb(203, 224, 246)
        Me.MyInfoTitle_7001.Location = New System.Drawing.Point(40, 64)
        Me.MyInfoTitle_7001.Name = "MyInfoTitle_7001"
        Me.MyInfoTitle_7001.Size = New System.Drawing.Size(848, 32)
        Me.MyInfoTitle_7001.TabIndex = 504
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(900, 670)
        Me.Controls.Add(Me.MyInfoTitle_7001)
        Me.Controls.Add(Me.Grid)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.b_godalmeMex)
        Me.Controls.Add(Me.b_exit)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmViewMyInfo"
        Me.Text = "我发布的56云信息"
        CType(Me.t_type.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_date1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_date2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
