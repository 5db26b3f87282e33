Partial Class frmTrackSearResult
    Inherits _lanteFen.FormCss

    '窗体重写 Dispose，以清理组件列表。
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Grid As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents Grid_companyname As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Grid_name As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents 订单编号 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents opertae As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents operate_Track As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents l_description As System.Windows.Forms.Label
    Friend WithEvents l_title As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents b_exit As System.Windows.Forms.Label
    Friend WithEvents b_back As System.Windows.Forms.Label
    Friend WithEvents 最新状态 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents 最新操作时间 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents 公司编号 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents t_companyname As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents t_companyaddr As System.Windows.Forms.TextBox
    Friend WithEvents t_companytel As System.Windows.Forms.TextBox
    Friend WithEvents t_companyfax As System.Windows.Forms.TextBox
    Friend WithEvents t_companyemail As System.Windows.Forms.TextBox
    Friend WithEvents 供应商名称 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents 订单名称 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents p_title As System.Windows.Forms.Panel
    Friend WithEvents lnk_sendmail As System.Windows.Forms.LinkLabel
    Friend WithEvents lnk_sendmsg As System.Windows.Forms.LinkLabel
    '注意:以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmTrackSearResult))
        Me.Grid = New DevExpress.XtraGrid.GridControl
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.订单编号 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.订单名称 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.最新状态 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.最新操作时间 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.供应商名称 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.opertae = New DevExpress.XtraGrid.Columns.GridColumn
        Me.operate_Track = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
        Me.公司编号 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.l_description = New System.Windows.Forms.Label
        Me.l_title = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.b_exit = New System.Windows.Forms.Label
        Me.b_back = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.t_companyname = New System.Windows.Forms.TextBox
        Me.t_companyaddr = New System.Windows.Forms.TextBox
        Me.t_companytel = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.t_companyfax = New System.Windows.Forms.TextBox
        Me.t_companyemail = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.p_title = New System.Windows.Forms.Panel
        Me.lnk_sendmail = New System.Windows.Forms.LinkLabel
        Me.lnk_sendmsg = New System.Windows.Forms.LinkLabel
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.operate_Track, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.p_title.SuspendLayout()
        Me.SuspendLayout()
        '
        'Grid.EmbeddedNavigator
        '
        Me.Grid.EmbeddedNavigator.Name = ""
        Me.Grid.Location = New System.Drawing.Point(16, 144)
        Me.Grid.LookAndFeel.SkinName = "Money Twins"
        Me.Grid.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.Grid.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Grid.LookAndFeel.UseWindowsXPTheme = False
        Me.Grid.MainView = Me.GridView1
        Me.Grid.Name = "Grid"
        Me.Grid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.operate_Track})
        Me.Grid.Size = New System.Drawing.Size(872, 264)
        Me.Grid.TabIndex = 483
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
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.订单编号, Me.订单名称, Me.最新状态, Me.最新操作时间, Me.供应商名称, Me.opertae, Me.公司编号})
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
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.GridView1.OptionsView.ShowDetailButtons = False
        Me.GridView1.OptionsView.ShowFilterPanel = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.OptionsView.ShowIndicator = False
        Me.GridView1.RowHeight = 32
        '
        '订单编号
        '
        Me.订单编号.Caption = "订单编号"
        Me.订单编号.FieldName = "transno"
        Me.订单编号.Name = "订单编号"
        Me.订单编号.OptionsColumn.AllowEdit = False
        Me.订单编号.OptionsColumn.AllowMove = False
        Me.订单编号.OptionsColumn.FixedWidth = True
        Me.订单编号.OptionsColumn.ReadOnly = True
        Me.订单编号.Visible = True
        Me.订单编号.VisibleIndex = 0
        Me.订单编号.Width = 100
        '
        '订单名称
        '
        Me.订单名称.Caption = "订单名称"
        Me.订单名称.FieldName = "ordername"
        Me.订单名称.Name = "订单名称"
        Me.订单名称.OptionsColumn.AllowEdit = False
        Me.订单名称.OptionsColumn.AllowIncrementalSearch = False
        Me.订单名称.OptionsColumn.AllowMove = False
        Me.订单名称.OptionsColumn.AllowSize = False
        Me.订单名称.OptionsColumn.ReadOnly = True
        Me.订单名称.Visible = True
        Me.订单名称.VisibleIndex = 1
        Me.订单名称.Width = 220
        '
        '最新状态
        '
        Me.最新状态.Caption = "最新状态"
        Me.最新状态.FieldName = "typename"
        Me.最新状态.Name = "最新状态"
        Me.最新状态.OptionsColumn.AllowEdit = False
        Me.最新状态.OptionsColumn.AllowMove = False
        Me.最新状态.OptionsColumn.FixedWidth = True
        Me.最新状态.OptionsColumn.ReadOnly = True
        Me.最新状态.Visible = True
        Me.最新状态.VisibleIndex = 2
        Me.最新状态.Width = 90
        '
        '最新操作时间
        '
        Me.最新操作时间.Caption = "最新操作时间"
        Me.最新操作时间.DisplayFormat.FormatString = "yyyy-MM-dd HH:mm:ss"
        Me.最新操作时间.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.最新操作时间.FieldName = "optime"
        Me.最新操作时间.Name = "最新操作时间"
        Me.最新操作时间.OptionsColumn.AllowEdit = False
        Me.最新操作时间.OptionsColumn.AllowIncrementalSearch = False
        Me.最新操作时间.OptionsColumn.AllowMove = False
        Me.最新操作时间.OptionsColumn.FixedWidth = True
        Me.最新操作时间.OptionsColumn.ReadOnly = True
        Me.最新操作时间.Visible = True
        Me.最新操作时间.VisibleIndex = 3
        Me.最新操作时间.Width = 130
        '
        '供应商名称
        '
        Me.供应商名称.Caption = "供应商名称"
        Me.供应商名称.FieldName = "companyname"
        Me.供应商名称.Name = "供应商名称"
        Me.供应商名称.OptionsColumn.AllowEdit = False
        Me.供应商名称.OptionsColumn.AllowMove = False
        Me.供应商名称.OptionsColumn.FixedWidth = True
        Me.供应商名称.OptionsColumn.ReadOnly = True
        Me.供应商名称.Visible = True
        Me.供应商名称.VisibleIndex = 4
        Me.供应商名称.Width = 180
        '
        'opertae
        '
        Me.opertae.Caption = "GridColumn1"
        Me.opertae.ColumnEdit = Me.operate_Track
        Me.opertae.Name = "opertae"
        Me.opertae.OptionsColumn.AllowMove = False
        Me.opertae.OptionsColumn.FixedWidth = True
        Me.opertae.OptionsColumn.ShowCaption = False
        Me.opertae.Visible = True
        Me.opertae.VisibleIndex = 5
        '
        'operate_Track
        '
        Me.operate_Track.AutoHeight = False
        Me.operate_Track.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "查看明细", -1, True, True, False, DevExpress.Utils.HorzAlignment.Center, Nothing)})
        Me.operate_Track.Name = "operate_Track"
        Me.operate_Track.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        '公司编号
        '
        Me.公司编号.Caption = "companyno"
        Me.公司编号.FieldName = "companyno"
        Me.公司编号.Name = "公司编号"
        '
        'l_description
        '
        Me.l_description.BackColor = System.Drawing.Color.Transparent
        Me.l_description.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.l_description.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.l_description.Location = New System.Drawing.Point(24, 112)
        Me.l_description.Name = "l_description"
        Me.l_description.Size = New System.Drawing.Size(448, 24)
        Me.l_description.TabIndex = 504
        Me.l_description.Text = "通过手机号码 【】 查询的订单信息共有 0 条记录"
        Me.l_description.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'l_title
        '
        Me.l_title.BackColor = System.Drawing.Color.Transparent
        Me.l_title.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.l_title.Location = New System.Drawing.Point(40, 70)
        Me.l_title.Name = "l_title"
        Me.l_title.Size = New System.Drawing.Size(848, 24)
        Me.l_title.TabIndex = 505
        Me.l_title.Text = "系统提示：尊敬的用户，您目前是游客身份，使用的是订单编号查询，暂未登录所以无法导出订单跟踪记录。。"
        Me.l_title.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(24, 424)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(112, 24)
        Me.Label1.TabIndex = 506
        Me.Label1.Text = "物流供应商信息"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'b_exit
        '
        Me.b_exit.BackColor = System.Drawing.Color.Transparent
        Me.b_exit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_exit.Location = New System.Drawing.Point(848, 0)
        Me.b_exit.Name = "b_exit"
        Me.b_exit.Size = New System.Drawing.Size(40, 16)
        Me.b_exit.TabIndex = 513
        '
        'b_back
        '
        Me.b_back.BackColor = System.Drawing.Color.Transparent
        Me.b_back.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_back.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.b_back.ForeColor = System.Drawing.Color.Black
        Me.b_back.Image = CType(resources.GetObject("b_back.Image"), System.Drawing.Image)
        Me.b_back.Location = New System.Drawing.Point(412, 536)
        Me.b_back.Name = "b_back"
        Me.b_back.Size = New System.Drawing.Size(77, 26)
        Me.b_back.TabIndex = 527
        Me.b_back.Text = "关    闭"
        Me.b_back.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.ForeColor = System.Drawing.Color.Red
        Me.Label5.Location = New System.Drawing.Point(640, 112)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.Label5.Size = New System.Drawing.Size(240, 24)
        Me.Label5.TabIndex = 528
        Me.Label5.Text = "56云提示：双击可查看每条订单的详细记录"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        't_companyname
        '
        Me.t_companyname.BackColor = System.Drawing.Color.White
        Me.t_companyname.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.t_companyname.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.t_companyname.ForeColor = System.Drawing.Color.Black
        Me.t_companyname.Location = New System.Drawing.Point(136, 460)
        Me.t_companyname.MaxLength = 30
        Me.t_companyname.Name = "t_companyname"
        Me.t_companyname.ReadOnly = True
        Me.t_companyname.Size = New System.Drawing.Size(264, 16)
        Me.t_companyname.TabIndex = 529
        Me.t_companyname.Text = ""
        '
        't_companyaddr
        '
        Me.t_companyaddr.BackColor = System.Drawing.Color.White
        Me.t_companyaddr.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.t_companyaddr.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.t_companyaddr.ForeColor = System.Drawing.Color.Black
        Me.t_companyaddr.Location = New System.Drawing.Point(136, 484)
        Me.t_companyaddr.MaxLength = 30
        Me.t_companyaddr.Name = "t_companyaddr"
        Me.t_companyaddr.ReadOnly = True
        Me.t_companyaddr.Size = New System.Drawing.Size(264, 16)
        Me.t_companyaddr.TabIndex = 530
        Me.t_companyaddr.Text = ""
        '
        't_companytel
        '
        Me.t_companytel.BackColor = System.Drawing.Color.White
        Me.t_companytel.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.t_companytel.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.t_companytel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.t_companytel.Location = New System.Drawing.Point(136, 508)
        Me.t_companytel.MaxLength = 30
        Me.t_companytel.Name = "t_companytel"
        Me.t_companytel.ReadOnly = True
        Me.t_companytel.Size = New System.Drawing.Size(264, 16)
        Me.t_companytel.TabIndex = 531
        Me.t_companytel.Text = ""
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("宋体", 10.0!)
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(48, 456)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(96, 24)
        Me.Label15.TabIndex = 532
        Me.Label15.Text = "供应商名称："
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("宋体", 10.0!)
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(48, 480)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(96, 24)
        Me.Label2.TabIndex = 533
        Me.Label2.Text = "供应商地址："
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("宋体", 10.0!)
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(47, 504)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(96, 24)
        Me.Label3.TabIndex = 534
        Me.Label3.Text = "  客服电话："
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        't_companyfax
        '
        Me.t_companyfax.BackColor = System.Drawing.Color.White
        Me.t_companyfax.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.t_companyfax.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.t_companyfax.ForeColor = System.Drawing.Color.Black
        Me.t_companyfax.Location = New System.Drawing.Point(504, 508)
        Me.t_companyfax.MaxLength = 30
        Me.t_companyfax.Name = "t_companyfax"
        Me.t_companyfax.ReadOnly = True
        Me.t_companyfax.Size = New System.Drawing.Size(264, 16)
        Me.t_companyfax.TabIndex = 536
        Me.t_companyfax.Text = ""
        '
        't_companyemail
        '
        Me.t_companyemail.BackColor = System.Drawing.Color.White
        Me.t_companyemail.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.t_companyemail.Font = New System.Drawing.Font("宋体", 10.5!)
        Me.t_companyemail.ForeColor = System.Drawing.Color.Black
        Me.t_companyemail.Location = New System.Drawing.Point(504, 484)
        Me.t_companyemail.MaxLength = 30
        Me.t_companyemail.Name = "t_companyemail"
        Me.t_companyemail.ReadOnly = True
        Me.t_companyemail.Size = New System.Drawing.Size(264, 16)
        Me.t_companyemail.TabIndex = 535
        Me.t_companyemail.Text = ""
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("宋体", 10.0!)
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(424, 504)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(96, 24)
        Me.Label4.TabIndex = 538
        Me.Label4.Text = "供应商传真："
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("宋体", 10.0!)
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(424, 480)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(96, 24)
        Me.Label6.TabIndex = 537
        Me.Label6.Text = "供应商邮箱："
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.ForeColor = System.Drawing.Color.Yellow
        Me.Label10.Location = New System.Drawing.Point(104, 579)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(528, 16)
        Me.Label10.TabIndex = 551
        Me.Label10.Text = "021-55550100  广告合作：021-55550101转分机0"
        '
        'p_title
        '
        Me.p_title.BackgroundImage = CType(resources.GetObject("p_title.BackgroundImage"), System.Drawing.Image)
        Me.p_title.Controls.Add(Me.lnk_sendmail)
        Me.p_title.Controls.Add(Me.lnk_sendmsg)
        Me.p_title.Controls.Add(Me.Label7)
        Me.p_title.Controls.Add(Me.Label8)
        Me.p_title.Location = New System.Drawing.Point(75, 208)
        Me.p_title.Name = "p_title"
        Me.p_title.Size = New System.Drawing.Size(750, 130)
        Me.p_title.TabIndex = 552
        Me.p_title.Visible = False
        '
        'lnk_sendmail
        '
        Me.lnk_sendmail.BackColor = System.Drawing.Color.Transparent
        Me.lnk_sendmail.Font = New System.Drawing.Font("宋体", 11.0!)
        Me.lnk_sendmail.Location = New System.Drawing.Point(251, 72)
        Me.lnk_sendmail.Name = "lnk_sendmail"
        Me.lnk_sendmail.Size = New System.Drawing.Size(66, 24)
        Me.lnk_sendmail.TabIndex = 1
        Me.lnk_sendmail.TabStop = True
        Me.lnk_sendmail.Text = "邮件通知"
        Me.lnk_sendmail.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lnk_sendmsg
        '
        Me.lnk_sendmsg.BackColor = System.Drawing.Color.Transparent
        Me.lnk_sendmsg.Font = New System.Drawing.Font("宋体", 11.0!)
        Me.lnk_sendmsg.LinkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lnk_sendmsg.Location = New System.Drawing.Point(162, 72)
        Me.lnk_sendmsg.Name = "lnk_sendmsg"
        Me.lnk_sendmsg.Size = New System.Drawing.Size(66, 24)
        Me.lnk_sendmsg.TabIndex = 0
        Me.lnk_sendmsg.TabStop = True
        Me.lnk_sendmsg.Text = "短信通知"
        Me.lnk_sendmsg.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(112, 72)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(624, 24)
        Me.Label7.TabIndex = 489
        Me.Label7.Text = "您可以           或          您的供应商，加入云跟踪服务，为您提供网上查询订单功能。"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(112, 32)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(528, 24)
        Me.Label8.TabIndex = 488
        Me.Label8.Text = "很抱歉，您的供应商还未加入云跟踪，无法为您提供订单信息。"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmTrackSearResult
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(900, 600)
        Me.Controls.Add(Me.p_title)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.t_companyfax)
        Me.Controls.Add(Me.t_companyemail)
        Me.Controls.Add(Me.t_companytel)
        Me.Controls.Add(Me.t_companyaddr)
        Me.Controls.Add(Me.t_companyname)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.b_back)
        Me.Controls.Add(Me.b_exit)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.l_title)
        Me.Controls.Add(Me.l_description)
        Me.Controls.Add(Me.Grid)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmTrackSearResult"
        Me.Text = "搜索结果"
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.operate_Track, System.ComponentModel.ISupportInitialize).EndInit()
        Me.p_title.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
