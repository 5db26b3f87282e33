<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmViewTrack
    Inherits _lanteFen.FormCss

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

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

    Friend WithEvents l_trackPower As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents p_orderdetail As System.Windows.Forms.Panel
    Friend WithEvents b_addOrderInfo2 As System.Windows.Forms.LinkLabel
    Friend WithEvents b_editOrderInfo As System.Windows.Forms.Label
    Friend WithEvents b_setOrderState As System.Windows.Forms.Label
    Friend WithEvents b_delOrderInfo As System.Windows.Forms.Label
    Friend WithEvents b_addOrderInfo As System.Windows.Forms.Label
    Friend WithEvents l_orderinfoTitle As System.Windows.Forms.Label
    Friend WithEvents OrderInfoGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents OrderInfoView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents 订单跟踪时间 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents 订单跟踪状态 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents 订单跟踪信息 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents 联系人 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents 联系方式 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemImageComboBox7 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents RepositoryItemComboBox4 As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents RepositoryItemImageComboBox8 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents b_backorder As System.Windows.Forms.Label
    Friend WithEvents b_exit As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents UC_UserInfo1 As _braririx.UC_UserInfo
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents b_SendTrackDetail As System.Windows.Forms.Label

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmViewTrack))
        Me.l_trackPower = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.p_orderdetail = New System.Windows.Forms.Panel
        Me.b_addOrderInfo2 = New System.Windows.Forms.LinkLabel
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.b_editOrderInfo = New System.Windows.Forms.Label
        Me.b_setOrderState = New System.Windows.Forms.Label
        Me.b_delOrderInfo = New System.Windows.Forms.Label
        Me.b_addOrderInfo = New System.Windows.Forms.Label
        Me.l_orderinfoTitle = New System.Windows.Forms.Label
        Me.OrderInfoGrid = New DevExpress.XtraGrid.GridControl
        Me.OrderInfoView = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.订单跟踪时间 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.订单跟踪状态 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.订单跟踪信息 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.联系人 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.联系方式 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemImageComboBox7 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        Me.RepositoryItemComboBox4 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox
        Me.RepositoryItemImageComboBox8 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        Me.b_backorder = New System.Windows.Forms.Label
        Me.b_exit = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.UC_UserInfo1 = New _braririx.UC_UserInfo
        Me.b_SendTrackDetail = New System.Windows.Forms.Label
        Me.p_orderdetail.SuspendLayout()
        CType(Me.OrderInfoGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OrderInfoView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'l_trackPower
        '
        Me.l_trackPower.BackColor = System.Drawing.Color.Transparent
        Me.l_trackPower.Cursor = System.Windows.Forms.Cursors.Default
        Me.l_trackPower.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.l_trackPower.ForeColor = System.Drawing.Color.White
        Me.l_trackPower.Location = New System.Drawing.Point(833, 35)
        Me.l_trackPower.Name = "l_trackPower"
        Me.l_trackPower.Size = New System.Drawing.Size(47, 16)
        Me.l_trackPower.TabIndex = 491
        Me.l_trackPower.Text = "试用版"
        Me.l_trackPower.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.ForeColor = System.Drawing.Color.Navy
        Me.Label7.Location = New System.Drawing.Point(0, 106)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(896, 24)
        Me.Label7.TabIndex = 527
        Me.Label7.Text = "  当前位置： 56云平台 > 云跟踪管理 > 订单管理 > 订单跟踪明细"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'p_orderdetail
        '
        Me.p_orderdetail.BackgroundImage = CType(resources.GetObject("p_orderdetail.BackgroundImage"), System.Drawing.Image)
        Me.p_orderdetail.Controls.Add(Me.b_addOrderInfo2)
        Me.p_orderdetail.Controls.Add(Me.Label2)
        Me.p_orderdetail.Controls.Add(Me.Label1)
        Me.p_orderdetail.Location = New System.Drawing.Point(80, 296)
        Me.p_orderdetail.Name = "p_orderdetail"
        Me.p_orderdetail.Size = New System.Drawing.Size(750, 130)
        Me.p_orderdetail.TabIndex = 534
        Me.p_orderdetail.Visible = False
        '
        'b_addOrderInfo2
        '
        Me.b_addOrderInfo2.BackColor = System.Drawing.Color.Transparent
        Me.b_addOrderInfo2.Font = New System.Drawing.Font("宋体", 11.0!)
        Me.b_addOrderInfo2.LinkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.b_addOrderInfo2.Location = New System.Drawing.Point(156, 75)
        Me.b_addOrderInfo2.Name = "b_addOrderInfo2"
        Me.b_addOrderInfo2.Size = New System.Drawing.Size(96, 24)
        Me.b_addOrderInfo2.TabIndex = 0
        Me.b_addOrderInfo2.TabStop = True
        Me.b_addOrderInfo2.Text = "添加跟踪信息"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(104, 72)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(624, 24)
        Me.Label2.TabIndex = 492
        Me.Label2.Text = "您可以              然后通知您的客户前来查询订单信息。"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(112, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(528, 24)
        Me.Label1.TabIndex = 489
        Me.Label1.Text = "您还没有录入订单的跟踪信息。"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'b_editOrderInfo
        '
        Me.b_editOrderInfo.BackColor = System.Drawing.Color.Transparent
        Me.b_editOrderInfo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_editOrderInfo.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.b_editOrderInfo.ForeColor = System.Drawing.Color.Black
        Me.b_editOrderInfo.Image = CType(resources.GetObject("b_editOrderInfo.Image"), System.Drawing.Image)
        Me.b_editOrderInfo.Location = New System.Drawing.Point(415, 144)
        Me.b_editOrderInfo.Name = "b_editOrderInfo"
        Me.b_editOrderInfo.Size = New System.Drawing.Size(97, 26)
        Me.b_editOrderInfo.TabIndex = 533
        Me.b_editOrderInfo.Text = "修改跟踪信息"
        Me.b_editOrderInfo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'b_setOrderState
        '
        Me.b_setOrderState.BackColor = System.Drawing.Color.Transparent
        Me.b_setOrderState.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_setOrderState.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.b_setOrderState.ForeColor = System.Drawing.Color.Black
        Me.b_setOrderState.Image = CType(resources.GetObject("b_setOrderState.Image"), System.Drawing.Image)
        Me.b_setOrderState.Location = New System.Drawing.Point(621, 144)
        Me.b_setOrderState.Name = "b_setOrderState"
        Me.b_setOrderState.Size = New System.Drawing.Size(97, 26)
        Me.b_setOrderState.TabIndex = 532
        Me.b_setOrderState.Text = "设置最新状态"
        Me.b_setOrderState.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'b_delOrderInfo
        '
        Me.b_delOrderInfo.BackColor = System.Drawing.Color.Transparent
        Me.b_delOrderInfo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_delOrderInfo.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.b_delOrderInfo.ForeColor = System.Drawing.Color.Black
        Me.b_delOrderInfo.Image = CType(resources.GetObject("b_delOrderInfo.Image"), System.Drawing.Image)
        Me.b_delOrderInfo.Location = New System.Drawing.Point(518, 144)
        Me.b_delOrderInfo.Name = "b_delOrderInfo"
        Me.b_delOrderInfo.Size = New System.Drawing.Size(97, 26)
        Me.b_delOrderInfo.TabIndex = 531
        Me.b_delOrderInfo.Text = "删除选中信息"
        Me.b_delOrderInfo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'b_addOrderInfo
        '
        Me.b_addOrderInfo.BackColor = System.Drawing.Color.Transparent
        Me.b_addOrderInfo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_addOrderInfo.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.b_addOrderInfo.ForeColor = System.Drawing.Color.Black
        Me.b_addOrderInfo.Image = CType(resources.GetObject("b_addOrderInfo.Image"), System.Drawing.Image)
        Me.b_addOrderInfo.Location = New System.Drawing.Point(312, 144)
        Me.b_addOrderInfo.Name = "b_addOrderInfo"
        Me.b_addOrderInfo.Size = New System.Drawing.Size(97, 26)
        Me.b_addOrderInfo.TabIndex = 530
        Me.b_addOrderInfo.Text = "添加跟踪信息"
        Me.b_addOrderInfo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'l_orderinfoTitle
        '
        Me.l_orderinfoTitle.BackColor = System.Drawing.Color.Transparent
        Me.l_orderinfoTitle.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.l_orderinfoTitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.l_orderinfoTitle.Location = New System.Drawing.Point(16, 144)
        Me.l_orderinfoTitle.Name = "l_orderinfoTitle"
        Me.l_orderinfoTitle.Size = New System.Drawing.Size(280, 24)
        Me.l_orderinfoTitle.TabIndex = 528
        Me.l_orderinfoTitle.Text = "订单编号 ES10001 的跟踪记录"
        Me.l_orderinfoTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OrderInfoGrid
        '
        '
        'OrderInfoGrid.EmbeddedNavigator
        '
        Me.OrderInfoGrid.EmbeddedNavigator.Name = ""
        Me.OrderInfoGrid.Location = New System.Drawing.Point(12, 176)
        Me.OrderInfoGrid.LookAndFeel.SkinName = "Money Twins"
        Me.OrderInfoGrid.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.OrderInfoGrid.LookAndFeel.UseDefaultLookAndFeel = False
        Me.OrderInfoGrid.LookAndFeel.UseWindowsXPTheme = False
        Me.OrderInfoGrid.MainView = Me.OrderInfoView
        Me.OrderInfoGrid.Name = "OrderInfoGrid"
        Me.OrderInfoGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageComboBox7, Me.RepositoryItemComboBox4, Me.RepositoryItemImageComboBox8})
        Me.OrderInfoGrid.Size = New System.Drawing.Size(876, 392)
        Me.OrderInfoGrid.TabIndex = 535
        Me.OrderInfoGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.OrderInfoView})
        '
        'OrderInfoView
        '
        Me.OrderInfoView.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(122, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.OrderInfoView.Appearance.FocusedRow.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.OrderInfoView.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.OrderInfoView.Appearance.FocusedRow.Options.UseBackColor = True
        Me.OrderInfoView.Appearance.FocusedRow.Options.UseFont = True
        Me.OrderInfoView.Appearance.FocusedRow.Options.UseForeColor = True
        Me.OrderInfoView.Appearance.Row.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.OrderInfoView.Appearance.Row.Options.UseFont = True
        Me.OrderInfoView.Appearance.SelectedRow.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.OrderInfoView.Appearance.SelectedRow.ForeColor = System.Drawing.Color.Black
        Me.OrderInfoView.Appearance.SelectedRow.Options.UseFont = True
        Me.OrderInfoView.Appearance.SelectedRow.Options.UseForeColor = True
        Me.OrderInfoView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn4, Me.GridColumn2, Me.订单跟踪时间, Me.订单跟踪状态, Me.订单跟踪信息, Me.联系人, Me.联系方式})
        Me.OrderInfoView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.None
        Me.OrderInfoView.GridControl = Me.OrderInfoGrid
        Me.OrderInfoView.Name = "OrderInfoView"
        Me.OrderInfoView.OptionsBehavior.Editable = False
        Me.OrderInfoView.OptionsBehavior.KeepGroupExpandedOnSorting = False
        Me.OrderInfoView.OptionsCustomization.AllowColumnMoving = False
        Me.OrderInfoView.OptionsCustomization.AllowColumnResizing = False
        Me.OrderInfoView.OptionsCustomization.AllowFilter = False
        Me.OrderInfoView.OptionsCustomization.AllowGroup = False
        Me.OrderInfoView.OptionsFilter.AllowColumnMRUFilterList = False
        Me.OrderInfoView.OptionsFilter.AllowMRUFilterList = False
        Me.OrderInfoView.OptionsFilter.ColumnFilterPopupRowCount = 4
        Me.OrderInfoView.OptionsFilter.MRUColumnFilterListCount = 0
        Me.OrderInfoView.OptionsFilter.MRUFilterListCount = 0
        Me.OrderInfoView.OptionsFilter.MRUFilterListPopupCount = 0
        Me.OrderInfoView.OptionsHint.ShowCellHints = False
        Me.OrderInfoView.OptionsHint.ShowColumnHeaderHints = False
        Me.OrderInfoView.OptionsMenu.EnableColumnMenu = False
        Me.OrderInfoView.OptionsMenu.EnableFooterMenu = False
        Me.OrderInfoView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.OrderInfoView.OptionsSelection.MultiSelect = True
        Me.OrderInfoView.OptionsView.RowAutoHeight = True
        Me.OrderInfoView.OptionsView.ShowDetailButtons = False
        Me.OrderInfoView.OptionsView.ShowFilterPanel = False
        Me.OrderInfoView.OptionsView.ShowGroupPanel = False
        Me.OrderInfoView.OptionsView.ShowIndicator = False
        Me.OrderInfoView.RowHeight = 32
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "id"
        Me.GridColumn4.FieldName = "id"
        Me.GridColumn4.Name = "GridColumn4"
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "GridColumn2"
        Me.GridColumn2.FieldName = "transno"
        Me.GridColumn2.Name = "GridColumn2"
        '
        '订单跟踪时间
        '
        Me.订单跟踪时间.AppearanceCell.Options.UseTextOptions = True
        Me.订单跟踪时间.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.订单跟踪时间.AppearanceHeader.Options.UseTextOptions = True
        Me.订单跟踪时间.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.订单跟踪时间.Caption = "订单跟踪时间"
        Me.订单跟踪时间.DisplayFormat.FormatString = "yyyy-MM-dd HH:mm:ss"
        Me.订单跟踪时间.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.订单跟踪时间.FieldName = "optime"
        Me.订单跟踪时间.Name = "订单跟踪时间"
        Me.订单跟踪时间.OptionsColumn.AllowEdit = False
        Me.订单跟踪时间.OptionsColumn.AllowIncrementalSearch = False
        Me.订单跟踪时间.OptionsColumn.AllowMove = False
        Me.订单跟踪时间.OptionsColumn.AllowSize = False
        Me.订单跟踪时间.OptionsColumn.FixedWidth = True
        Me.订单跟踪时间.OptionsColumn.ReadOnly = True
        Me.订单跟踪时间.Visible = True
        Me.订单跟踪时间.VisibleIndex = 0
        Me.订单跟踪时间.Width = 135
        '
        '订单跟踪状态
        '
        Me.订单跟踪状态.AppearanceHeader.Options.UseTextOptions = True
        Me.订单跟踪状态.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.订单跟踪状态.Caption = "订单跟踪状态"
        Me.订单跟踪状态.FieldName = "typename"
        Me.订单跟踪状态.Name = "订单跟踪状态"
        Me.订单跟踪状态.OptionsColumn.AllowEdit = False
        Me.订单跟踪状态.OptionsColumn.AllowIncrementalSearch = False
        Me.订单跟踪状态.OptionsColumn.AllowMove = False
        Me.订单跟踪状态.OptionsColumn.AllowSize = False
        Me.订单跟踪状态.OptionsColumn.FixedWidth = True
        Me.订单跟踪状态.OptionsColumn.ReadOnly = True
        Me.订单跟踪状态.Visible = True
        Me.订单跟踪状态.VisibleIndex = 1
        Me.订单跟踪状态.Width = 85
        '
        '订单跟踪信息
        '
        Me.订单跟踪信息.AppearanceCell.Options.UseTextOptions = True
        Me.订单跟踪信息.AppearanceCell.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.订单跟踪信息.AppearanceHeader.Options.UseTextOptions = True
        Me.订单跟踪信息.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.订单跟踪信息.Caption = "订单跟踪信息"
        Me.订单跟踪信息.FieldName = "infocontent"
        Me.订单跟踪信息.Name = "订单跟踪信息"
        Me.订单跟踪信息.OptionsColumn.AllowEdit = False
        Me.订单跟踪信息.OptionsColumn.AllowIncrementalSearch = False
        Me.订单跟踪信息.OptionsColumn.AllowMove = False
        Me.订单跟踪信息.OptionsColumn.ReadOnly = True
        Me.订单跟踪信息.Visible = True
        Me.订单跟踪信息.VisibleIndex = 2
        Me.订单跟踪信息.Width = 377
        '
        '联系人
        '
        Me.联系人.AppearanceCell.Options.UseTextOptions = True
        Me.联系人.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.联系人.AppearanceHeader.Options.UseTextOptions = True
        Me.联系人.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.联系人.Caption = "联系人"
        Me.联系人.FieldName = "opman"
        Me.联系人.Name = "联系人"
        Me.联系人.OptionsColumn.AllowEdit = False
        Me.联系人.OptionsColumn.AllowIncrementalSearch = False
        Me.联系人.OptionsColumn.AllowMove = False
        Me.联系人.OptionsColumn.AllowSize = False
        Me.联系人.OptionsColumn.FixedWidth = True
        Me.联系人.OptionsColumn.ReadOnly = True
        Me.联系人.Visible = True
        Me.联系人.VisibleIndex = 3
        '
        '联系方式
        '
        Me.联系方式.AppearanceCell.Options.UseTextOptions = True
        Me.联系方式.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.联系方式.AppearanceHeader.Options.UseTextOptions = True
        Me.联系方式.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.联系方式.Caption = "联系方式"
        Me.联系方式.FieldName = "optel"
        Me.联系方式.Name = "联系方式"
        Me.联系方式.OptionsColumn.AllowEdit = False
        Me.联系方式.OptionsColumn.AllowIncrementalSearch = False
        Me.联系方式.OptionsColumn.AllowMove = False
        Me.联系方式.OptionsColumn.AllowSize = False
        Me.联系方式.OptionsColumn.FixedWidth = True
        Me.联系方式.OptionsColumn.ReadOnly = True
        Me.联系方式.Visible = True
        Me.联系方式.VisibleIndex = 4
        Me.联系方式.Width = 100
        '
        'RepositoryItemImageComboBox7
        '
        Me.RepositoryItemImageComboBox7.AutoHeight = False
        Me.RepositoryItemImageComboBox7.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageComboBox7.Items.AddRange(New Object() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("云货源描述", "云货源", 0)})
        Me.RepositoryItemImageComboBox7.Name = "RepositoryItemImageComboBox7"
        '
        'RepositoryItemComboBox4
        '
        Me.RepositoryItemComboBox4.AutoHeight = False
        Me.RepositoryItemComboBox4.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBox4.Name = "RepositoryItemComboBox4"
        '
        'RepositoryItemImageComboBox8
        '
        Me.RepositoryItemImageComboBox8.AutoHeight = False
        Me.RepositoryItemImageComboBox8.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageComboBox8.Items.AddRange(New Object() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("123", "云货源", 1)})
        Me.RepositoryItemImageComboBox8.Name = "RepositoryItemImageComboBox8"
        '
        'b_backorder
        '
        Me.b_backorder.BackColor = System.Drawing.Color.Transparent
        Me.b_backorder.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_backorder.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.b_backorder.ForeColor = System.Drawing.Color.Black
        Me.b_backorder.Image = CType(resources.GetObject("b_backorder.Image"), System.Drawing.Image)
        Me.b_backorder.Location = New System.Drawing.Point(807, 144)
        Me.b_backorder.Name = "b_backorder"
        Me.b_backorder.Size = New System.Drawing.Size(77, 26)
        Me.b_backorder.TabIndex = 529
        Me.b_backorder.Text = "关  闭"
        Me.b_backorder.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'b_exit
        '
        Me.b_exit.BackColor = System.Drawing.Color.Transparent
        Me.b_exit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_exit.Location = New System.Drawing.Point(848, 0)
        Me.b_exit.Name = "b_exit"
        Me.b_exit.Size = New System.Drawing.Size(40, 16)
        Me.b_exit.TabIndex = 536
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.ForeColor = System.Drawing.Color.Yellow
        Me.Label10.Location = New System.Drawing.Point(104, 579)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(608, 16)
        Me.Label10.TabIndex = 537
        Me.Label10.Text = "021-55501000  广告合作：021-55501001转分机0"
        '
        'UC_UserInfo1
        '
        Me.UC_UserInfo1.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.UC_UserInfo1.BackgroundImage = CType(resources.GetObject("UC_UserInfo1.BackgroundImage"), System.Drawing.Image)
        Me.UC_UserInfo1.Location = New System.Drawing.Point(8, 24)
        Me.UC_UserInfo1.Name = "UC_UserInfo1"
        Me.UC_UserInfo1.Size = New System.Drawing.Size(320, 76)
        Me.UC_UserInfo1.TabIndex = 538
        '
        'b_SendTrackDetail
        '
        Me.b_SendTrackDetail.BackColor = System.Drawing.Color.Transparent
        Me.b_SendTrackDetail.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_SendTrackDetail.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.b_SendTrackDetail.ForeColor = System.Drawing.Color.Black
        Me.b_SendTrackDetail.Image = CType(resources.GetObject("b_SendTrackDetail.Image"), System.Drawing.Image)
        Me.b_SendTrackDetail.Location = New System.Drawing.Point(724, 144)
        Me.b_SendTrackDetail.Name = "b_SendTrackDetail"
        Me.b_SendTrackDetail.Size = New System.Drawing.Size(77, 26)
        Me.b_SendTrackDetail.TabIndex = 540
        Me.b_SendTrackDetail.Text = "短信通知"
        Me.b_SendTrackDetail.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmViewTrack
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(900, 600)
        Me.Controls.Add(Me.b_SendTrackDetail)
        Me.Controls.Add(Me.UC_UserInfo1)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.b_exit)
        Me.Controls.Add(Me.p_orderdetail)
        Me.Controls.Add(Me.b_editOrderInfo)
        Me.Controls.Add(Me.b_setOrderState)
        Me.Controls.Add(Me.b_delOrderInfo)
        Me.Controls.Add(Me.b_addOrderInfo)
        Me.Controls.Add(Me.b_backorder)
        Me.Controls.Add(Me.l_orderinfoTitle)
        Me.Controls.Add(Me.OrderInfoGrid)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.l_trackPower)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmViewTrack"
        Me.Text = "frmViewTrack"
        Me.p_orderdetail.ResumeLayout(False)
        CType(Me.OrderInfoGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OrderInfoView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
