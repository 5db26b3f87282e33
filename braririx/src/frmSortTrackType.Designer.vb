<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSortTrackType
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
    Friend WithEvents TypeGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents TypeView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemImageComboBox5 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents RepositoryItemComboBox3 As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents RepositoryItemImageComboBox6 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents b_MoveUp As System.Windows.Forms.Label
    Friend WithEvents b_MoveDown As System.Windows.Forms.Label
    Friend WithEvents b_Save As System.Windows.Forms.Label
    Friend WithEvents b_Refresh As System.Windows.Forms.Label
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents b_close As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmSortTrackType))
        Me.TypeGrid = New DevExpress.XtraGrid.GridControl
        Me.TypeView = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemImageComboBox5 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        Me.RepositoryItemComboBox3 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox
        Me.RepositoryItemImageComboBox6 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.b_close = New System.Windows.Forms.Label
        Me.b_Refresh = New System.Windows.Forms.Label
        Me.b_Save = New System.Windows.Forms.Label
        Me.b_MoveDown = New System.Windows.Forms.Label
        Me.b_MoveUp = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        CType(Me.TypeGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TypeView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TypeGrid.EmbeddedNavigator
        '
        Me.TypeGrid.EmbeddedNavigator.Name = ""
        Me.TypeGrid.Location = New System.Drawing.Point(0, 0)
        Me.TypeGrid.LookAndFeel.SkinName = "Money Twins"
        Me.TypeGrid.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TypeGrid.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TypeGrid.LookAndFeel.UseWindowsXPTheme = False
        Me.TypeGrid.MainView = Me.TypeView
        Me.TypeGrid.Name = "TypeGrid"
        Me.TypeGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageComboBox5, Me.RepositoryItemComboBox3, Me.RepositoryItemImageComboBox6})
        Me.TypeGrid.Size = New System.Drawing.Size(593, 352)
        Me.TypeGrid.TabIndex = 485
        Me.TypeGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.TypeView})
        '
        'TypeView
        '
        Me.TypeView.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(122, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.TypeView.Appearance.FocusedRow.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.TypeView.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.TypeView.Appearance.FocusedRow.Options.UseBackColor = True
        Me.TypeView.Appearance.FocusedRow.Options.UseFont = True
        Me.TypeView.Appearance.FocusedRow.Options.UseForeColor = True
        Me.TypeView.Appearance.Row.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.TypeView.Appearance.Row.Options.UseFont = True
        Me.TypeView.Appearance.SelectedRow.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
        Me.TypeView.Appearance.SelectedRow.ForeColor = System.Drawing.Color.Black
        Me.TypeView.Appearance.SelectedRow.Options.UseFont = True
        Me.TypeView.Appearance.SelectedRow.Options.UseForeColor = True
        Me.TypeView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn3})
        Me.TypeView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.None
        Me.TypeView.GridControl = Me.TypeGrid
        Me.TypeView.Name = "TypeView"
        Me.TypeView.OptionsBehavior.Editable = False
        Me.TypeView.OptionsBehavior.KeepGroupExpandedOnSorting = False
        Me.TypeView.OptionsCustomization.AllowColumnMoving = False
        Me.TypeView.OptionsCustomization.AllowColumnResizing = False
        Me.TypeView.OptionsCustomization.AllowFilter = False
        Me.TypeView.OptionsCustomization.AllowGroup = False
        Me.TypeView.OptionsCustomization.AllowSort = False
        Me.TypeView.OptionsFilter.AllowColumnMRUFilterList = False
        Me.TypeView.OptionsFilter.AllowMRUFilterList = False
        Me.TypeView.OptionsFilter.ColumnFilterPopupRowCount = 4
        Me.TypeView.OptionsFilter.MRUColumnFilterListCount = 0
        Me.TypeView.OptionsFilter.MRUFilterListCount = 0
        Me.TypeView.OptionsFilter.MRUFilterListPopupCount = 0
        Me.TypeView.OptionsHint.ShowCellHints = False
        Me.TypeView.OptionsHint.ShowColumnHeaderHints = False
        Me.TypeView.OptionsMenu.EnableColumnMenu = False
        Me.TypeView.OptionsMenu.EnableFooterMenu = False
        Me.TypeView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.TypeView.OptionsSelection.MultiSelect = True
        Me.TypeView.OptionsView.ShowDetailButtons = False
        Me.TypeView.OptionsView.ShowFilterPanel = False
        Me.TypeView.OptionsView.ShowGroupPanel = False
        Me.TypeView.OptionsView.ShowIndicator = False
        Me.TypeView.RowHeight = 32
        '
        'GridColumn1
        '
        Me.GridColumn1.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn1.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn1.Caption = "显示序号"
        Me.GridColumn1.FieldName = "orderindex"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.AllowEdit = False
        Me.GridColumn1.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridColumn1.OptionsColumn.AllowIncrementalSearch = False
        Me.GridColumn1.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridColumn1.OptionsColumn.AllowMove = False
        Me.GridColumn1.OptionsColumn.AllowSize = False
        Me.GridColumn1.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridColumn1.OptionsColumn.FixedWidth = True
        Me.GridColumn1.OptionsColumn.ReadOnly = True
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "跟踪类型名称"
        Me.GridColumn2.FieldName = "typename"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsColumn.AllowEdit = False
        Me.GridColumn2.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridColumn2.OptionsColumn.AllowIncrementalSearch = False
        Me.GridColumn2.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridColumn2.OptionsColumn.AllowMove = False
        Me.GridColumn2.OptionsColumn.AllowSize = False
        Me.GridColumn2.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridColumn2.OptionsColumn.ReadOnly = True
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "id"
        Me.GridColumn3.FieldName = "id"
        Me.GridColumn3.Name = "GridColumn3"
        '
        'RepositoryItemImageComboBox5
        '
        Me.RepositoryItemImageComboBox5.AutoHeight = False
        Me.RepositoryItemImageComboBox5.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageComboBox5.Items.AddRange(New Object() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("云货源描述", "云货源", 0)})
        Me.RepositoryItemImageComboBox5.Name = "RepositoryItemImageComboBox5"
        '
        'RepositoryItemComboBox3
        '
        Me.RepositoryItemComboBox3.AutoHeight = False
        Me.RepositoryItemComboBox3.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBox3.Name = "RepositoryItemComboBox3"
        '
        'RepositoryItemImageComboBox6
        '
        Me.RepositoryItemImageComboBox6.AutoHeight = False
        Me.RepositoryItemImageComboBox6.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageComboBox6.Items.AddRange(New Object() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("123", "云货源", 1)})
        Me.RepositoryItemImageComboBox6.Name = "RepositoryItemImageComboBox6"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.b_close)
        Me.GroupBox1.Controls.Add(Me.b_Refresh)
        Me.GroupBox1.Controls.Add(Me.b_Save)
        Me.GroupBox1.Controls.Add(Me.b_MoveDown)
        Me.GroupBox1.Controls.Add(Me.b_MoveUp)
        Me.GroupBox1.Location = New System.Drawing.Point(0, 408)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(595, 48)
        Me.GroupBox1.TabIndex = 486
        Me.GroupBox1.TabStop = False
        '
        'b_close
        '
        Me.b_close.BackColor = System.Drawing.Color.Transparent
        Me.b_close.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_close.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte))
        Me.b_close.ForeColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.b_close.Image = CType(resources.GetObject("b_close.Image"), System.Drawing.Image)
        Me.b_close.Location = New System.Drawing.Point(446, 16)
        Me.b_close.Name = "b_close"
        Me.b_close.Size = New System.Drawing.Size(74, 24)
        Me.b_close.TabIndex = 458
        Me.b_close.Text = "退  出"
        Me.b_close.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'b_Refresh
        '
        Me.b_Refresh.BackColor = System.Drawing.Color.Transparent
        Me.b_Refresh.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_Refresh.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte))
        Me.b_Refresh.ForeColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.b_Refresh.Image = CType(resources.GetObject("b_Refresh.Image"), System.Drawing.Image)
        Me.b_Refresh.Location = New System.Drawing.Point(74, 16)
        Me.b_Refresh.Name = "b_Refresh"
        Me.b_Refresh.Size = New System.Drawing.Size(74, 24)
        Me.b_Refresh.TabIndex = 457
        Me.b_Refresh.Text = "刷  新"
        Me.b_Refresh.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'b_Save
        '
        Me.b_Save.BackColor = System.Drawing.Color.Transparent
        Me.b_Save.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_Save.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte))
        Me.b_Save.ForeColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.b_Save.Image = CType(resources.GetObject("b_Save.Image"), System.Drawing.Image)
        Me.b_Save.Location = New System.Drawing.Point(353, 16)
        Me.b_Save.Name = "b_Save"
        Me.b_Save.Size = New System.Drawing.Size(74, 24)
        Me.b_Save.TabIndex = 456
        Me.b_Save.Text = "保存排序"
        Me.b_Save.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'b_MoveDown
        '
        Me.b_MoveDown.BackColor = System.Drawing.Color.Transparent
        Me.b_MoveDown.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_MoveDown.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte))
        Me.b_MoveDown.ForeColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.b_MoveDown.Image = CType(resources.GetObject("b_MoveDown.Image"), System.Drawing.Image)
        Me.b_MoveDown.Location = New System.Drawing.Point(260, 16)
        Me.b_MoveDown.Name = "b_MoveDown"
        Me.b_MoveDown.Size = New System.Drawing.Size(74, 24)
        Me.b_MoveDown.TabIndex = 455
        Me.b_MoveDown.Text = "下  移"
        Me.b_MoveDown.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'b_MoveUp
        '
        Me.b_MoveUp.BackColor = System.Drawing.Color.Transparent
        Me.b_MoveUp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_MoveUp.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel, CType(134, Byte))
        Me.b_MoveUp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.b_MoveUp.Image = CType(resources.GetObject("b_MoveUp.Image"), System.Drawing.Image)
        Me.b_MoveUp.Location = New System.Drawing.Point(167, 16)
        Me.b_MoveUp.Name = "b_MoveUp"
        Me.b_MoveUp.Size = New System.Drawing.Size(74, 24)
        Me.b_MoveUp.TabIndex = 454
        Me.b_MoveUp.Text = "上  移"
        Me.b_MoveUp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.ForeColor = System.Drawing.Color.Red
        Me.Label4.Location = New System.Drawing.Point(8, 360)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(580, 48)
        Me.Label4.TabIndex = 487
        Me.Label4.Text = "56云提示：" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "操作步骤一：选择要排序的云跟踪类型，显示顺序靠前则按【上移】，显示" & _
            "顺序靠后则按【下移】" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "操作步骤二：按照步骤一排序好您的跟踪类型后，按【保存排序】既可保" & _
            "存当前显示跟踪的顺序"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmSortTrackType
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(594, 455)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.TypeGrid)
        Me.Name = "frmSortTrackType"
        Me.Text = "排序云跟踪类型"
        CType(Me.TypeGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TypeView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
