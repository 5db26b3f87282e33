Partial Class frmTrackSearDetail
    Inherits _lanteFen.FormCss

    'Form 重写 Dispose，以清理组件列表。
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Grid As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemImageComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents RepositoryItemComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents RepositoryItemImageComboBox2 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents l_title As System.Windows.Forms.Label
    Friend WithEvents b_exit As System.Windows.Forms.Label
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents b_SaveOrder As System.Windows.Forms.Label
    Friend WithEvents b_back As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents l_ordertitle As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents 订单跟踪信息 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents 订单跟踪时间 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents 联系方式 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents t_companyfax As System.Windows.Forms.TextBox
    Friend WithEvents t_companyemail As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents t_companytel As System.Windows.Forms.TextBox
    Friend WithEvents t_companyaddr As System.Windows.Forms.TextBox
    Friend WithEvents t_companyname As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents 联系人 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents 订单跟踪状态 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Label10 As System.Windows.Forms.Label
    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意:  以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmTrackSearDetail))
        Me.Grid = New DevExpress.XtraGrid.GridControl
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.订单跟踪时间 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.订单跟踪状态 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.订单跟踪信息 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.联系人 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.联系方式 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn6 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemImageComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        Me.RepositoryItemComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox
        Me.RepositoryItemImageComboBox2 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        Me.l_title = New System.Windows.Forms.Label
        Me.l_ordertitle = New System.Windows.Forms.Label
        Me.b_exit = New System.Windows.Forms.Label
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.b_back = New System.Windows.Forms.Label
        Me.b_SaveOrder = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.t_companyfax = New System.Windows.Forms.TextBox
        Me.t_companyemail = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.t_companytel = New System.Windows.Forms.TextBox
        Me.t_companyaddr = New System.Windows.Forms.TextBox
        Me.t_companyname = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Grid.EmbeddedNavigator
        '
        Me.Grid.EmbeddedNavigator.Name = ""
        Me.Grid.Location = New System.Drawing.Point(16, 136)
        Me.Grid.LookAndFeel.SkinName = "Money Twins"
        Me.Grid.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.Grid.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Grid.LookAndFeel.UseWindowsXPTheme = False
        Me.Grid.MainView = Me.GridView1
        Me.Grid.Name = "Grid"
        Me.Grid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageComboBox1, Me.RepositoryItemComboBox1, Me.RepositoryItemImageComboBox2})
        Me.Grid.Size = New System.Drawing.Size(872, 312)
        Me.Grid.TabIndex = 485
        Me.Grid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(122, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.GridView1.Appearance.FocusedRow.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.GridView1.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.GridView1.Appearance.FocusedRow.Options.UseBackColor = True
        Me.GridView1.Appearance.FocusedRow.Options.UseFont = True
        Me.GridView1.Appearance.FocusedRow.Options.UseForeColor = True
        Me.GridView1.Appearance.Row.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.GridView1.Appearance.Row.Options.UseFont = True
        Me.GridView1.Appearance.SelectedRow.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.GridView1.Appearance.SelectedRow.ForeColor = System.Drawing.Color.Black
        Me.GridView1.Appearance.SelectedRow.Options.UseFont = True
        Me.GridView1.Appearance.SelectedRow.Options.UseForeColor = True
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn4, Me.订单跟踪时间, Me.订单跟踪状态, Me.订单跟踪信息, Me.联系人, Me.联系方式, Me.GridColumn5, Me.GridColumn6})
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.None
        Me.GridView1.GridControl = Me.Grid
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.Editable = False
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
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.GridView1.OptionsView.RowAutoHeight = True
        Me.GridView1.OptionsView.ShowDetailButtons = False
        Me.GridView1.OptionsView.ShowFilterPanel = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.OptionsView.ShowIndicator = False
        Me.GridView1.RowHeight = 32
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "id"
        Me.GridColumn4.FieldName = "id"
        Me.GridColumn4.Name = "GridColumn4"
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
        Me.订单跟踪时间.FieldName = "订单跟踪时间"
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
        'GridColumn5
        '
        Me.GridColumn5.Caption = "istypehide"
        Me.GridColumn5.FieldName = "istypehide"
        Me.GridColumn5.Name = "GridColumn5"
        '
        'GridColumn6
        '
        Me.GridColumn6.Caption = "infocontent"
        Me.GridColumn6.FieldName = "infocontent"
        Me.GridColumn6.Name = "GridColumn6"
        '
        'RepositoryItemImageComboBox1
        '
        Me.RepositoryItemImageComboBox1.AutoHeight = False
        Me.RepositoryItemImageComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageComboBox1.Items.AddRange(New Object() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("云货源描述", "云货源", 0)})
        Me.RepositoryItemImageComboBox1.Name = "RepositoryItemImageComboBox1"
        '
        'RepositoryItemComboBox1
        '
        Me.RepositoryItemComboBox1.AutoHeight = False
        Me.RepositoryItemComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBox1.Name = "RepositoryItemComboBox1"
        '
        'RepositoryItemImageComboBox2
        '
        Me.RepositoryItemImageComboBox2.AutoHeight = False
        Me.RepositoryItemImageComboBox2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageComboBox2.Items.AddRange(New Object() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("123", "云货源", 1)})
        Me.RepositoryItemImageComboBox2.Name = "RepositoryItemImageComboBox2"
        '
        'l_title
        '
        Me.l_title.BackColor = System.Drawing.Color.Transparent
        Me.l_title.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.l_title.Location = New System.Drawing.Point(40, 70)
        Me.l_title.Name = "l_title"
        Me.l_title.Size = New System.Drawing.Size(848, 24)
        Me.l_title.TabIndex = 506
        Me.l_title.Text = "系统提示：尊敬的用户，您目前是游客身份，使用的是订单编号查询，暂未登录所以无法导出订单跟踪记录。"
        Me.l_title.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'l_ordertitle
        '
        Me.l_ordertitle.BackColor = System.Drawing.Color.Transparent
        Me.l_ordertitle.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.l_ordertitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.l_ordertitle.Location = New System.Drawing.Point(24, 104)
        Me.l_ordertitle.Name = "l_ordertitle"
        Me.l_ordertitle.Size = New System.Drawing.Size(408, 24)
        Me.l_ordertitle.TabIndex = 520
        Me.l_ordertitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'b_exit
        '
        Me.b_exit.BackColor = System.Drawing.Color.Transparent
        Me.b_exit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_exit.Location = New System.Drawing.Point(848, 0)
        Me.b_exit.Name = "b_exit"
        Me.b_exit.Size = New System.Drawing.Size(40, 16)
        Me.b_exit.TabIndex = 524
        '
        'b_back
        '
        Me.b_back.BackColor = System.Drawing.Color.Transparent
        Me.b_back.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_back.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.b_back.ForeColor = System.Drawing.Color.Black
        Me.b_back.Image = CType(resources.GetObject("b_back.Image"), System.Drawing.Image)
        Me.b_back.Location = New System.Drawing.Point(808, 104)
        Me.b_back.Name = "b_back"
        Me.b_back.Size = New System.Drawing.Size(77, 26)
        Me.b_back.TabIndex = 525
        Me.b_back.Text = "返    回"
        Me.b_back.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'b_SaveOrder
        '
        Me.b_SaveOrder.BackColor = System.Drawing.Color.Transparent
        Me.b_SaveOrder.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_SaveOrder.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.b_SaveOrder.ForeColor = System.Drawing.Color.Black
        Me.b_SaveOrder.Image = CType(resources.GetObject("b_SaveOrder.Image"), System.Drawing.Image)
        Me.b_SaveOrder.Location = New System.Drawing.Point(728, 104)
        Me.b_SaveOrder.Name = "b_SaveOrder"
        Me.b_SaveOrder.Size = New System.Drawing.Size(77, 26)
        Me.b_SaveOrder.TabIndex = 526
        Me.b_SaveOrder.Text = "导出订单"
        Me.b_SaveOrder.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(18, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(664, 105)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(64, 24)
        Me.Label6.TabIndex = 527
        Me.Label6.Text = "您可以"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(24, 456)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(112, 24)
        Me.Label2.TabIndex = 539
        Me.Label2.Text = "物流供应商信息"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        't_companyfax
        '
        Me.t_companyfax.BackColor = System.Drawing.Color.White
        Me.t_companyfax.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.t_companyfax.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.t_companyfax.ForeColor = System.Drawing.Color.Black
        Me.t_companyfax.Location = New System.Drawing.Point(512, 540)
        Me.t_companyfax.MaxLength = 30
        Me.t_companyfax.Name = "t_companyfax"
        Me.t_companyfax.ReadOnly = True
        Me.t_companyfax.Size = New System.Drawing.Size(264, 16)
        Me.t_companyfax.TabIndex = 547
        Me.t_companyfax.Text = ""
        '
        't_companyemail
        '
        Me.t_companyemail.BackColor = System.Drawing.Color.White
        Me.t_companyemail.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.t_companyemail.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.t_companyemail.ForeColor = System.Drawing.Color.Black
        Me.t_companyemail.Location = New System.Drawing.Point(512, 516)
        Me.t_companyemail.MaxLength = 30
        Me.t_companyemail.Name = "t_companyemail"
        Me.t_companyemail.ReadOnly = True
        Me.t_companyemail.Size = New System.Drawing.Size(264, 16)
        Me.t_companyemail.TabIndex = 546
        Me.t_companyemail.Text = ""
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("宋体", 10.0!)
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(424, 536)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(96, 24)
        Me.Label4.TabIndex = 549
        Me.Label4.Text = "供应商传真："
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("宋体", 10.0!)
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(424, 512)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 24)
        Me.Label1.TabIndex = 548
        Me.Label1.Text = "供应商邮箱："
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        't_companytel
        '
        Me.t_companytel.BackColor = System.Drawing.Color.White
        Me.t_companytel.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.t_companytel.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.t_companytel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.t_companytel.Location = New System.Drawing.Point(136, 540)
        Me.t_companytel.MaxLength = 30
        Me.t_companytel.Name = "t_companytel"
        Me.t_companytel.ReadOnly = True
        Me.t_companytel.Size = New System.Drawing.Size(264, 16)
        Me.t_companytel.TabIndex = 542
        Me.t_companytel.Text = ""
        '
        't_companyaddr
        '
        Me.t_companyaddr.BackColor = System.Drawing.Color.White
        Me.t_companyaddr.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.t_companyaddr.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.t_companyaddr.ForeColor = System.Drawing.Color.Black
        Me.t_companyaddr.Location = New System.Drawing.Point(136, 516)
        Me.t_companyaddr.MaxLength = 30
        Me.t_companyaddr.Name = "t_companyaddr"
        Me.t_companyaddr.ReadOnly = True
        Me.t_companyaddr.Size = New System.Drawing.Size(264, 16)
        Me.t_companyaddr.TabIndex = 541
        Me.t_companyaddr.Text = ""
        '
        't_companyname
        '
        Me.t_companyname.BackColor = System.Drawing.Color.White
        Me.t_companyname.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.t_companyname.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.t_companyname.ForeColor = System.Drawing.Color.Black
        Me.t_companyname.Location = New System.Drawing.Point(136, 492)
        Me.t_companyname.MaxLength = 30
        Me.t_companyname.Name = "t_companyname"
        Me.t_companyname.ReadOnly = True
        Me.t_companyname.Size = New System.Drawing.Size(264, 16)
        Me.t_companyname.TabIndex = 540
        Me.t_companyname.Text = ""
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("宋体", 10.0!)
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(48, 488)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(96, 24)
        Me.Label15.TabIndex = 543
        Me.Label15.Text = "供应商名称："
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("宋体", 10.0!)
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(48, 536)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(96, 24)
        Me.Label3.TabIndex = 545
        Me.Label3.Text = "  客服电话："
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("宋体", 10.0!)
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(48, 512)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(96, 24)
        Me.Label5.TabIndex = 544
        Me.Label5.Text = "供应商地址："
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.ForeColor = System.Drawing.Color.Yellow
        Me.Label10.Location = New System.Drawing.Point(104, 579)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(584, 16)
        Me.Label10.TabIndex = 550
        Me.Label10.Text = "021-55550100  广告合作：021-55550101转分机0"
        '
        'frmTrackSearDetail
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(900, 600)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.t_companyfax)
        Me.Controls.Add(Me.t_companyemail)
        Me.Controls.Add(Me.t_companytel)
        Me.Controls.Add(Me.t_companyaddr)
        Me.Controls.Add(Me.t_companyname)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.b_SaveOrder)
        Me.Controls.Add(Me.b_back)
        Me.Controls.Add(Me.b_exit)
        Me.Controls.Add(Me.l_ordertitle)
        Me.Controls.Add(Me.l_title)
        Me.Controls.Add(Me.Grid)
        Me.Controls.Add(Me.Label6)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmTrackSearDetail"
        Me.Text = "查看明细"
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
