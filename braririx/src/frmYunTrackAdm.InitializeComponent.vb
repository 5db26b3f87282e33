Imports _tortaRel
Imports _lanteFen
Imports System.Data.SqlClient
Imports DevExpress.XtraGrid.Views.Base
Partial Class frmYunTrackAdm
    Inherits _lanteFen.FormCss

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmYunTrackAdm))
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject
        Me.tab_trackMain = New DevExpress.XtraTab.XtraTabControl
        Me.x_order = New DevExpress.XtraTab.XtraTabPage
        Me.b_SendSMS = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.lnk_help4 = New System.Windows.Forms.LinkLabel
        Me.Label7 = New System.Windows.Forms.Label
        Me.b_vieworder = New System.Windows.Forms.Label
        Me.b_SearAllOrder = New System.Windows.Forms.Label
        Me.b_searchorder = New System.Windows.Forms.Label
        Me.b_addorder = New System.Windows.Forms.Label
        Me.b_delorder = New System.Windows.Forms.Label
        Me.b_editOrder = New System.Windows.Forms.Label
        Me.b_importorder = New System.Windows.Forms.Label
        Me.p_order = New System.Windows.Forms.Panel
        Me.lnk_importorder = New System.Windows.Forms.LinkLabel
        Me.lnk_addorder = New System.Windows.Forms.LinkLabel
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.OrderGrid = New DevExpress.XtraGrid.GridControl
        Me.OrderView = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.Orderchk = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
        Me.订单编号 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.订单名称 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.最新状态 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.客户名称 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.客户手机 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.订单录入日期 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.维护跟踪 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.EditOrderTrack = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemImageComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        Me.RepositoryItemComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox
        Me.RepositoryItemImageComboBox2 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        Me.x_customer = New DevExpress.XtraTab.XtraTabPage
        Me.b_SendCustomer = New System.Windows.Forms.Label
        Me.lnk_help5 = New System.Windows.Forms.LinkLabel
        Me.Label5 = New System.Windows.Forms.Label
        Me.p_customer = New System.Windows.Forms.Panel
        Me.lnk_addcustomer = New System.Windows.Forms.LinkLabel
        Me.l_trydesc = New System.Windows.Forms.Label
        Me.b_delcustomer = New System.Windows.Forms.Label
        Me.b_editcustomer = New System.Windows.Forms.Label
        Me.b_addcustomer = New System.Windows.Forms.Label
        Me.b_searchcustomer = New System.Windows.Forms.Label
        Me.b_SearAllCustomer = New System.Windows.Forms.Label
        Me.CustomerGrid = New DevExpress.XtraGrid.GridControl
        Me.CustomerView = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.RepositoryItemImageComboBox3 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        Me.RepositoryItemComboBox2 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox
        Me.RepositoryItemImageComboBox4 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.x_tracktype = New DevExpress.XtraTab.XtraTabPage
        Me.lnk_help6 = New System.Windows.Forms.LinkLabel
        Me.b_Sort = New System.Windows.Forms.Label
        Me.l_typetitle = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.p_tracktype = New System.Windows.Forms.Panel
        Me.lbk_addtype = New System.Windows.Forms.LinkLabel
        Me.Label3 = New System.Windows.Forms.Label
        Me.b_deltype = New System.Windows.Forms.Label
        Me.b_edittype = New System.Windows.Forms.Label
        Me.b_addtype = New System.Windows.Forms.Label
        Me.b_searchtype = New System.Windows.Forms.Label
        Me.TypeGrid = New DevExpress.XtraGrid.GridControl
        Me.TypeView = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.RepositoryItemImageComboBox5 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        Me.RepositoryItemComboBox3 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox
        Me.RepositoryItemImageComboBox6 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        Me.x_importorder = New DevExpress.XtraTab.XtraTabPage
        Me.b_preView = New System.Windows.Forms.Label
        Me.b_uploadAll = New System.Windows.Forms.Label
        Me.b_backorder2 = New System.Windows.Forms.Label
        Me.ImportOrderGrid = New DevExpress.XtraGrid.GridControl
        Me.ImportOrderView = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.RepositoryItemImageComboBox9 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        Me.RepositoryItemComboBox5 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox
        Me.RepositoryItemImageComboBox10 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        Me.t_src = New DevExpress.XtraEditors.ButtonEdit
        Me.Label1 = New System.Windows.Forms.Label
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.l_description = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.b_exit = New System.Windows.Forms.Label
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label10 = New System.Windows.Forms.Label
        Me.l_state = New System.Windows.Forms.Label
        Me.img_usetrack = New System.Windows.Forms.ImageList(Me.components)
        Me.UC_UserInfo1 = New UC_UserInfo
        Me.B_OrderAdm = New System.Windows.Forms.Panel
        Me.B_CustomerAdm = New System.Windows.Forms.Panel
        Me.B_TrackTypeAdm = New System.Windows.Forms.Panel
        Me.B_CompanyInfo = New System.Windows.Forms.Panel
        Me.B_exitsys = New System.Windows.Forms.Panel
        CType(Me.tab_trackMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tab_trackMain.SuspendLayout()
        Me.x_order.SuspendLayout()
        Me.p_order.SuspendLayout()
        CType(Me.OrderGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OrderView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Orderchk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditOrderTrack, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.x_customer.SuspendLayout()
        Me.p_customer.SuspendLayout()
        CType(Me.CustomerGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CustomerView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.x_tracktype.SuspendLayout()
        Me.p_tracktype.SuspendLayout()
        CType(Me.TypeGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TypeView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.x_importorder.SuspendLayout()
        CType(Me.ImportOrderGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImportOrderView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.t_src.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tab_trackMain
        '
        Me.tab_trackMain.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.tab_trackMain.Location = New System.Drawing.Point(3, 103)
        Me.tab_trackMain.Name = "tab_trackMain"
        Me.tab_trackMain.SelectedTabPage = Me.x_order
        Me.tab_trackMain.ShowTabHeader = DevExpress.Utils.DefaultBoolean.False
        Me.tab_trackMain.Size = New System.Drawing.Size(894, 468)
        Me.tab_trackMain.TabIndex = 488
        Me.tab_trackMain.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.x_order, Me.x_customer, Me.x_tracktype, Me.x_importorder})
        Me.tab_trackMain.Text = "XtraTabControl1"
        '
        'x_order
        '
        Me.x_order.Appearance.PageClient.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.x_order.Appearance.PageClient.Options.UseBackColor = True
        Me.x_order.Controls.Add(Me.b_SendSMS)
        Me.x_order.Controls.Add(Me.PictureBox1)
        Me.x_order.Controls.Add(Me.lnk_help4)
        Me.x_order.Controls.Add(Me.Label7)
        Me.x_order.Controls.Add(Me.b_vieworder)
        Me.x_order.Controls.Add(Me.b_SearAllOrder)
        Me.x_order.Controls.Add(Me.b_searchorder)
        Me.x_order.Controls.Add(Me.b_addorder)
        Me.x_order.Controls.Add(Me.b_delorder)
        Me.x_order.Controls.Add(Me.b_editOrder)
        Me.x_order.Controls.Add(Me.b_importorder)
        Me.x_order.Controls.Add(Me.p_order)
        Me.x_order.Controls.Add(Me.OrderGrid)
        Me.x_order.Name = "x_order"
        Me.x_order.Size = New System.Drawing.Size(894, 468)
        Me.x_order.Text = "XtraTabPage1"
        '
        'b_SendSMS
        '
        Me.b_SendSMS.BackColor = System.Drawing.Color.Transparent
        Me.b_SendSMS.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_SendSMS.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.b_SendSMS.ForeColor = System.Drawing.Color.Black
        Me.b_SendSMS.Image = CType(resources.GetObject("b_SendSMS.Image"), System.Drawing.Image)
        Me.b_SendSMS.Location = New System.Drawing.Point(637, 32)
        Me.b_SendSMS.Name = "b_SendSMS"
        Me.b_SendSMS.Size = New System.Drawing.Size(77, 26)
        Me.b_SendSMS.TabIndex = 530
        Me.b_SendSMS.Text = "短信通知"
        Me.b_SendSMS.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(33, 400)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(829, 63)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 529
        Me.PictureBox1.TabStop = False
        '
        'lnk_help4
        '
        Me.lnk_help4.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.lnk_help4.Location = New System.Drawing.Point(824, 3)
        Me.lnk_help4.Name = "lnk_help4"
        Me.lnk_help4.Size = New System.Drawing.Size(64, 23)
        Me.lnk_help4.TabIndex = 528
        Me.lnk_help4.TabStop = True
        Me.lnk_help4.Text = "使用帮助"
        Me.lnk_help4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.Label7.ForeColor = System.Drawing.Color.Navy
        Me.Label7.Location = New System.Drawing.Point(0, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(896, 26)
        Me.Label7.TabIndex = 526
        Me.Label7.Text = "  当前位置： 56云平台 > 云跟踪管理 > 订单管理"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'b_vieworder
        '
        Me.b_vieworder.BackColor = System.Drawing.Color.Transparent
        Me.b_vieworder.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_vieworder.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.b_vieworder.ForeColor = System.Drawing.Color.Black
        Me.b_vieworder.Image = CType(resources.GetObject("b_vieworder.Image"), System.Drawing.Image)
        Me.b_vieworder.Location = New System.Drawing.Point(356, 32)
        Me.b_vieworder.Name = "b_vieworder"
        Me.b_vieworder.Size = New System.Drawing.Size(97, 26)
        Me.b_vieworder.TabIndex = 523
        Me.b_vieworder.Text = "查看跟踪信息"
        Me.b_vieworder.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'b_SearAllOrder
        '
        Me.b_SearAllOrder.BackColor = System.Drawing.Color.Transparent
        Me.b_SearAllOrder.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_SearAllOrder.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.b_SearAllOrder.ForeColor = System.Drawing.Color.Black
        Me.b_SearAllOrder.Image = CType(resources.GetObject("b_SearAllOrder.Image"), System.Drawing.Image)
        Me.b_SearAllOrder.Location = New System.Drawing.Point(8, 32)
        Me.b_SearAllOrder.Name = "b_SearAllOrder"
        Me.b_SearAllOrder.Size = New System.Drawing.Size(77, 26)
        Me.b_SearAllOrder.TabIndex = 521
        Me.b_SearAllOrder.Text = "查询全部"
        Me.b_SearAllOrder.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'b_searchorder
        '
        Me.b_searchorder.BackColor = System.Drawing.Color.Transparent
        Me.b_searchorder.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_searchorder.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.b_searchorder.ForeColor = System.Drawing.Color.Black
        Me.b_searchorder.Image = CType(resources.GetObject("b_searchorder.Image"), System.Drawing.Image)
        Me.b_searchorder.Location = New System.Drawing.Point(95, 32)
        Me.b_searchorder.Name = "b_searchorder"
        Me.b_searchorder.Size = New System.Drawing.Size(77, 26)
        Me.b_searchorder.TabIndex = 520
        Me.b_searchorder.Text = "条件查询"
        Me.b_searchorder.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'b_addorder
        '
        Me.b_addorder.BackColor = System.Drawing.Color.Transparent
        Me.b_addorder.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_addorder.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.b_addorder.ForeColor = System.Drawing.Color.Black
        Me.b_addorder.Image = CType(resources.GetObject("b_addorder.Image"), System.Drawing.Image)
        Me.b_addorder.Location = New System.Drawing.Point(182, 32)
        Me.b_addorder.Name = "b_addorder"
        Me.b_addorder.Size = New System.Drawing.Size(77, 26)
        Me.b_addorder.TabIndex = 519
        Me.b_addorder.Text = "新增订单"
        Me.b_addorder.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'b_delorder
        '
        Me.b_delorder.BackColor = System.Drawing.Color.Transparent
        Me.b_delorder.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_delorder.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.b_delorder.ForeColor = System.Drawing.Color.Black
        Me.b_delorder.Image = CType(resources.GetObject("b_delorder.Image"), System.Drawing.Image)
        Me.b_delorder.Location = New System.Drawing.Point(463, 32)
        Me.b_delorder.Name = "b_delorder"
        Me.b_delorder.Size = New System.Drawing.Size(77, 26)
        Me.b_delorder.TabIndex = 517
        Me.b_delorder.Text = "删除订单"
        Me.b_delorder.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.b_delorder, "删除当前选中的订单信息")
        '
        'b_editOrder
        '
        Me.b_editOrder.BackColor = System.Drawing.Color.Transparent
        Me.b_editOrder.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_editOrder.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.b_editOrder.ForeColor = System.Drawing.Color.Black
        Me.b_editOrder.Image = CType(resources.GetObject("b_editOrder.Image"), System.Drawing.Image)
        Me.b_editOrder.Location = New System.Drawing.Point(269, 32)
        Me.b_editOrder.Name = "b_editOrder"
        Me.b_editOrder.Size = New System.Drawing.Size(77, 26)
        Me.b_editOrder.TabIndex = 516
        Me.b_editOrder.Text = "修改订单"
        Me.b_editOrder.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.b_editOrder, "可以重新设置该笔订单的客户信息")
        '
        'b_importorder
        '
        Me.b_importorder.BackColor = System.Drawing.Color.Transparent
        Me.b_importorder.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_importorder.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.b_importorder.ForeColor = System.Drawing.Color.Black
        Me.b_importorder.Image = CType(resources.GetObject("b_importorder.Image"), System.Drawing.Image)
        Me.b_importorder.Location = New System.Drawing.Point(550, 32)
        Me.b_importorder.Name = "b_importorder"
        Me.b_importorder.Size = New System.Drawing.Size(77, 26)
        Me.b_importorder.TabIndex = 515
        Me.b_importorder.Text = "导入订单"
        Me.b_importorder.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'p_order
        '
        Me.p_order.BackgroundImage = CType(resources.GetObject("p_order.BackgroundImage"), System.Drawing.Image)
        Me.p_order.Controls.Add(Me.lnk_importorder)
        Me.p_order.Controls.Add(Me.lnk_addorder)
        Me.p_order.Controls.Add(Me.Label2)
        Me.p_order.Controls.Add(Me.Label6)
        Me.p_order.Location = New System.Drawing.Point(72, 168)
        Me.p_order.Name = "p_order"
        Me.p_order.Size = New System.Drawing.Size(750, 130)
        Me.p_order.TabIndex = 514
        Me.p_order.Visible = False
        '
        'lnk_importorder
        '
        Me.lnk_importorder.BackColor = System.Drawing.Color.Transparent
        Me.lnk_importorder.Font = New System.Drawing.Font("宋体", 11.0!)
        Me.lnk_importorder.Location = New System.Drawing.Point(256, 72)
        Me.lnk_importorder.Name = "lnk_importorder"
        Me.lnk_importorder.Size = New System.Drawing.Size(96, 24)
        Me.lnk_importorder.TabIndex = 1
        Me.lnk_importorder.TabStop = True
        Me.lnk_importorder.Text = "导入订单信息"
        Me.lnk_importorder.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lnk_addorder
        '
        Me.lnk_addorder.BackColor = System.Drawing.Color.Transparent
        Me.lnk_addorder.Font = New System.Drawing.Font("宋体", 11.0!)
        Me.lnk_addorder.LinkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lnk_addorder.Location = New System.Drawing.Point(162, 72)
        Me.lnk_addorder.Name = "lnk_addorder"
        Me.lnk_addorder.Size = New System.Drawing.Size(66, 24)
        Me.lnk_addorder.TabIndex = 0
        Me.lnk_addorder.TabStop = True
        Me.lnk_addorder.Text = "新增订单"
        Me.lnk_addorder.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(112, 72)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(560, 24)
        Me.Label2.TabIndex = 489
        Me.Label2.Text = "您可以          或               然后通知您的客户前来查询订单信息。"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(112, 32)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(528, 24)
        Me.Label6.TabIndex = 488
        Me.Label6.Text = "您还没有录入或导入任何订单信息。"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OrderGrid
        '
        '
        'OrderGrid.EmbeddedNavigator
        '
        Me.OrderGrid.EmbeddedNavigator.Name = ""
        Me.OrderGrid.Location = New System.Drawing.Point(0, 64)
        Me.OrderGrid.LookAndFeel.SkinName = "Money Twins"
        Me.OrderGrid.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.OrderGrid.LookAndFeel.UseDefaultLookAndFeel = False
        Me.OrderGrid.LookAndFeel.UseWindowsXPTheme = False
        Me.OrderGrid.MainView = Me.OrderView
        Me.OrderGrid.Name = "OrderGrid"
        Me.OrderGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageComboBox1, Me.RepositoryItemComboBox1, Me.RepositoryItemImageComboBox2, Me.EditOrderTrack, Me.Orderchk})
        Me.OrderGrid.Size = New System.Drawing.Size(895, 328)
        Me.OrderGrid.TabIndex = 498
        Me.OrderGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.OrderView})
        '
        'OrderView
        '
        Me.OrderView.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(122, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.OrderView.Appearance.FocusedRow.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.OrderView.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.OrderView.Appearance.FocusedRow.Options.UseBackColor = True
        Me.OrderView.Appearance.FocusedRow.Options.UseFont = True
        Me.OrderView.Appearance.FocusedRow.Options.UseForeColor = True
        Me.OrderView.Appearance.Row.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.OrderView.Appearance.Row.Options.UseFont = True
        Me.OrderView.Appearance.SelectedRow.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.OrderView.Appearance.SelectedRow.ForeColor = System.Drawing.Color.Black
        Me.OrderView.Appearance.SelectedRow.Options.UseFont = True
        Me.OrderView.Appearance.SelectedRow.Options.UseForeColor = True
        Me.OrderView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn2, Me.订单编号, Me.订单名称, Me.最新状态, Me.客户名称, Me.客户手机, Me.GridColumn3, Me.订单录入日期, Me.维护跟踪, Me.GridColumn1, Me.GridColumn4, Me.GridColumn5})
        Me.OrderView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.None
        Me.OrderView.GridControl = Me.OrderGrid
        Me.OrderView.Name = "OrderView"
        Me.OrderView.OptionsBehavior.KeepGroupExpandedOnSorting = False
        Me.OrderView.OptionsCustomization.AllowColumnMoving = False
        Me.OrderView.OptionsCustomization.AllowColumnResizing = False
        Me.OrderView.OptionsCustomization.AllowFilter = False
        Me.OrderView.OptionsCustomization.AllowGroup = False
        Me.OrderView.OptionsFilter.AllowColumnMRUFilterList = False
        Me.OrderView.OptionsFilter.AllowMRUFilterList = False
        Me.OrderView.OptionsFilter.ColumnFilterPopupRowCount = 4
        Me.OrderView.OptionsFilter.MRUColumnFilterListCount = 0
        Me.OrderView.OptionsFilter.MRUFilterListCount = 0
        Me.OrderView.OptionsFilter.MRUFilterListPopupCount = 0
        Me.OrderView.OptionsHint.ShowCellHints = False
        Me.OrderView.OptionsHint.ShowColumnHeaderHints = False
        Me.OrderView.OptionsMenu.EnableColumnMenu = False
        Me.OrderView.OptionsMenu.EnableFooterMenu = False
        Me.OrderView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.OrderView.OptionsSelection.MultiSelect = True
        Me.OrderView.OptionsView.ShowDetailButtons = False
        Me.OrderView.OptionsView.ShowFilterPanel = False
        Me.OrderView.OptionsView.ShowGroupPanel = False
        Me.OrderView.OptionsView.ShowIndicator = False
        Me.OrderView.RowHeight = 32
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "选择"
        Me.GridColumn2.ColumnEdit = Me.Orderchk
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsColumn.AllowIncrementalSearch = False
        Me.GridColumn2.OptionsColumn.AllowMove = False
        Me.GridColumn2.OptionsColumn.FixedWidth = True
        Me.GridColumn2.UnboundType = DevExpress.Data.UnboundColumnType.Boolean
        Me.GridColumn2.Width = 35
        '
        'Orderchk
        '
        Me.Orderchk.AutoHeight = False
        Me.Orderchk.LookAndFeel.SkinName = "Liquid Sky"
        Me.Orderchk.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.Orderchk.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Orderchk.LookAndFeel.UseWindowsXPTheme = False
        Me.Orderchk.Name = "Orderchk"
        Me.Orderchk.RadioGroupIndex = 0
        '
        '订单编号
        '
        Me.订单编号.AppearanceCell.Options.UseTextOptions = True
        Me.订单编号.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.订单编号.AppearanceHeader.Options.UseTextOptions = True
        Me.订单编号.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.订单编号.Caption = "订单编号"
        Me.订单编号.FieldName = "订单编号"
        Me.订单编号.Name = "订单编号"
        Me.订单编号.OptionsColumn.AllowEdit = False
        Me.订单编号.OptionsColumn.AllowIncrementalSearch = False
        Me.订单编号.OptionsColumn.AllowMove = False
        Me.订单编号.OptionsColumn.AllowSize = False
        Me.订单编号.OptionsColumn.FixedWidth = True
        Me.订单编号.OptionsColumn.ReadOnly = True
        Me.订单编号.Visible = True
        Me.订单编号.VisibleIndex = 0
        Me.订单编号.Width = 90
        '
        '订单名称
        '
        Me.订单名称.AppearanceHeader.Options.UseTextOptions = True
        Me.订单名称.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.订单名称.Caption = "订单名称"
        Me.订单名称.FieldName = "ordername"
        Me.订单名称.Name = "订单名称"
        Me.订单名称.OptionsColumn.AllowEdit = False
        Me.订单名称.OptionsColumn.AllowFocus = False
        Me.订单名称.OptionsColumn.AllowIncrementalSearch = False
        Me.订单名称.OptionsColumn.AllowMove = False
        Me.订单名称.OptionsColumn.ReadOnly = True
        Me.订单名称.Visible = True
        Me.订单名称.VisibleIndex = 1
        Me.订单名称.Width = 181
        '
        '最新状态
        '
        Me.最新状态.AppearanceCell.Options.UseTextOptions = True
        Me.最新状态.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.最新状态.AppearanceHeader.Options.UseTextOptions = True
        Me.最新状态.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.最新状态.Caption = "最新状态"
        Me.最新状态.FieldName = "typename"
        Me.最新状态.Name = "最新状态"
        Me.最新状态.OptionsColumn.AllowEdit = False
        Me.最新状态.OptionsColumn.AllowIncrementalSearch = False
        Me.最新状态.OptionsColumn.AllowMove = False
        Me.最新状态.OptionsColumn.AllowSize = False
        Me.最新状态.OptionsColumn.FixedWidth = True
        Me.最新状态.OptionsColumn.ReadOnly = True
        Me.最新状态.Visible = True
        Me.最新状态.VisibleIndex = 2
        Me.最新状态.Width = 90
        '
        '客户名称
        '
        Me.客户名称.AppearanceHeader.Options.UseTextOptions = True
        Me.客户名称.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.客户名称.Caption = "客户名称"
        Me.客户名称.FieldName = "username"
        Me.客户名称.Name = "客户名称"
        Me.客户名称.OptionsColumn.AllowEdit = False
        Me.客户名称.OptionsColumn.AllowIncrementalSearch = False
        Me.客户名称.OptionsColumn.AllowMove = False
        Me.客户名称.OptionsColumn.AllowSize = False
        Me.客户名称.OptionsColumn.ReadOnly = True
        Me.客户名称.Visible = True
        Me.客户名称.VisibleIndex = 3
        Me.客户名称.Width = 135
        '
        '客户手机
        '
        Me.客户手机.AppearanceCell.Options.UseTextOptions = True
        Me.客户手机.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.客户手机.AppearanceHeader.Options.UseTextOptions = True
        Me.客户手机.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.客户手机.Caption = "客户手机"
        Me.客户手机.FieldName = "usertel"
        Me.客户手机.Name = "客户手机"
        Me.客户手机.OptionsColumn.AllowEdit = False
        Me.客户手机.OptionsColumn.AllowIncrementalSearch = False
        Me.客户手机.OptionsColumn.AllowMove = False
        Me.客户手机.OptionsColumn.AllowSize = False
        Me.客户手机.OptionsColumn.FixedWidth = True
        Me.客户手机.OptionsColumn.ReadOnly = True
        Me.客户手机.Visible = True
        Me.客户手机.VisibleIndex = 4
        Me.客户手机.Width = 100
        '
        'GridColumn3
        '
        Me.GridColumn3.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn3.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn3.Caption = "短信状态"
        Me.GridColumn3.FieldName = "SMS"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.OptionsColumn.AllowEdit = False
        Me.GridColumn3.OptionsColumn.AllowIncrementalSearch = False
        Me.GridColumn3.OptionsColumn.AllowMove = False
        Me.GridColumn3.OptionsColumn.AllowSize = False
        Me.GridColumn3.OptionsColumn.FixedWidth = True
        Me.GridColumn3.OptionsColumn.ReadOnly = True
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 5
        Me.GridColumn3.Width = 60
        '
        '订单录入日期
        '
        Me.订单录入日期.AppearanceCell.Options.UseTextOptions = True
        Me.订单录入日期.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.订单录入日期.AppearanceHeader.Options.UseTextOptions = True
        Me.订单录入日期.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.订单录入日期.Caption = "订单录入日期"
        Me.订单录入日期.DisplayFormat.FormatString = "yyyy-MM-dd HH:mm:ss"
        Me.订单录入日期.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.订单录入日期.FieldName = "inpttime"
        Me.订单录入日期.Name = "订单录入日期"
        Me.订单录入日期.OptionsColumn.AllowEdit = False
        Me.订单录入日期.OptionsColumn.AllowIncrementalSearch = False
        Me.订单录入日期.OptionsColumn.AllowMove = False
        Me.订单录入日期.OptionsColumn.AllowSize = False
        Me.订单录入日期.OptionsColumn.FixedWidth = True
        Me.订单录入日期.OptionsColumn.ReadOnly = True
        Me.订单录入日期.Visible = True
        Me.订单录入日期.VisibleIndex = 6
        Me.订单录入日期.Width = 138
        '
        '维护跟踪
        '
        Me.维护跟踪.ColumnEdit = Me.EditOrderTrack
        Me.维护跟踪.Name = "维护跟踪"
        Me.维护跟踪.OptionsColumn.AllowIncrementalSearch = False
        Me.维护跟踪.OptionsColumn.AllowMove = False
        Me.维护跟踪.OptionsColumn.AllowSize = False
        Me.维护跟踪.OptionsColumn.FixedWidth = True
        Me.维护跟踪.Visible = True
        Me.维护跟踪.VisibleIndex = 7
        Me.维护跟踪.Width = 90
        '
        'EditOrderTrack
        '
        Me.EditOrderTrack.AutoHeight = False
        SerializableAppearanceObject1.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        SerializableAppearanceObject1.Options.UseFont = True
        Me.EditOrderTrack.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "维护跟踪信息", 75, True, True, False, DevExpress.Utils.HorzAlignment.Center, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1)})
        Me.EditOrderTrack.Name = "EditOrderTrack"
        Me.EditOrderTrack.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "id"
        Me.GridColumn1.FieldName = "id"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.AllowEdit = False
        Me.GridColumn1.OptionsColumn.AllowIncrementalSearch = False
        Me.GridColumn1.OptionsColumn.AllowMove = False
        Me.GridColumn1.OptionsColumn.AllowSize = False
        Me.GridColumn1.OptionsColumn.ReadOnly = True
        '
        'GridColumn4
        '
        Me.GridColumn4.Caption = "GridColumn4"
        Me.GridColumn4.FieldName = "customerno"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.OptionsColumn.AllowEdit = False
        Me.GridColumn4.OptionsColumn.AllowIncrementalSearch = False
        Me.GridColumn4.OptionsColumn.AllowMove = False
        Me.GridColumn4.OptionsColumn.AllowSize = False
        Me.GridColumn4.OptionsColumn.ReadOnly = True
        '
        'GridColumn5
        '
        Me.GridColumn5.Caption = "GridColumn5"
        Me.GridColumn5.FieldName = "userpwd"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.OptionsColumn.AllowEdit = False
        Me.GridColumn5.OptionsColumn.AllowIncrementalSearch = False
        Me.GridColumn5.OptionsColumn.AllowMove = False
        Me.GridColumn5.OptionsColumn.AllowSize = False
        Me.GridColumn5.OptionsColumn.ReadOnly = True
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
        'x_customer
        '
        Me.x_customer.Appearance.PageClient.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.x_customer.Appearance.PageClient.Options.UseBackColor = True
        Me.x_customer.Controls.Add(Me.b_SendCustomer)
        Me.x_customer.Controls.Add(Me.lnk_help5)
        Me.x_customer.Controls.Add(Me.Label5)
        Me.x_customer.Controls.Add(Me.p_customer)
        Me.x_customer.Controls.Add(Me.b_delcustomer)
        Me.x_customer.Controls.Add(Me.b_editcustomer)
        Me.x_customer.Controls.Add(Me.b_addcustomer)
        Me.x_customer.Controls.Add(Me.b_searchcustomer)
        Me.x_customer.Controls.Add(Me.b_SearAllCustomer)
        Me.x_customer.Controls.Add(Me.CustomerGrid)
        Me.x_customer.Controls.Add(Me.Label9)
        Me.x_customer.Name = "x_customer"
        Me.x_customer.Size = New System.Drawing.Size(894, 468)
        Me.x_customer.Text = "XtraTabPage2"
        '
        'b_SendCustomer
        '
        Me.b_SendCustomer.BackColor = System.Drawing.Color.Transparent
        Me.b_SendCustomer.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_SendCustomer.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.b_SendCustomer.ForeColor = System.Drawing.Color.Black
        Me.b_SendCustomer.Image = CType(resources.GetObject("b_SendCustomer.Image"), System.Drawing.Image)
        Me.b_SendCustomer.Location = New System.Drawing.Point(448, 32)
        Me.b_SendCustomer.Name = "b_SendCustomer"
        Me.b_SendCustomer.Size = New System.Drawing.Size(77, 26)
        Me.b_SendCustomer.TabIndex = 539
        Me.b_SendCustomer.Text = "短信通知"
        Me.b_SendCustomer.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.b_SendCustomer, "通知客户使用云跟踪短信并告知客户查询专用账号及密码")
        '
        'lnk_help5
        '
        Me.lnk_help5.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.lnk_help5.Location = New System.Drawing.Point(832, 0)
        Me.lnk_help5.Name = "lnk_help5"
        Me.lnk_help5.Size = New System.Drawing.Size(64, 23)
        Me.lnk_help5.TabIndex = 529
        Me.lnk_help5.TabStop = True
        Me.lnk_help5.Text = "使用帮助"
        Me.lnk_help5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.ForeColor = System.Drawing.Color.OrangeRed
        Me.Label5.Location = New System.Drawing.Point(680, 40)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(208, 16)
        Me.Label5.TabIndex = 523
        Me.Label5.Text = "56云提示：双击客户信息可快速查看"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'p_customer
        '
        Me.p_customer.BackgroundImage = CType(resources.GetObject("p_customer.BackgroundImage"), System.Drawing.Image)
        Me.p_customer.Controls.Add(Me.lnk_addcustomer)
        Me.p_customer.Controls.Add(Me.l_trydesc)
        Me.p_customer.Location = New System.Drawing.Point(72, 169)
        Me.p_customer.Name = "p_customer"
        Me.p_customer.Size = New System.Drawing.Size(750, 130)
        Me.p_customer.TabIndex = 522
        Me.p_customer.Visible = False
        '
        'lnk_addcustomer
        '
        Me.lnk_addcustomer.BackColor = System.Drawing.Color.Transparent
        Me.lnk_addcustomer.Font = New System.Drawing.Font("宋体", 12.0!)
        Me.lnk_addcustomer.Location = New System.Drawing.Point(247, 79)
        Me.lnk_addcustomer.Name = "lnk_addcustomer"
        Me.lnk_addcustomer.Size = New System.Drawing.Size(120, 24)
        Me.lnk_addcustomer.TabIndex = 0
        Me.lnk_addcustomer.TabStop = True
        Me.lnk_addcustomer.Text = "新增客户信息"
        '
        'l_trydesc
        '
        Me.l_trydesc.BackColor = System.Drawing.Color.Transparent
        Me.l_trydesc.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold)
        Me.l_trydesc.ForeColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(18, Byte), Integer))
        Me.l_trydesc.Location = New System.Drawing.Point(184, 77)
        Me.l_trydesc.Name = "l_trydesc"
        Me.l_trydesc.Size = New System.Drawing.Size(64, 24)
        Me.l_trydesc.TabIndex = 486
        Me.l_trydesc.Text = "您可以"
        Me.l_trydesc.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'b_delcustomer
        '
        Me.b_delcustomer.BackColor = System.Drawing.Color.Transparent
        Me.b_delcustomer.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_delcustomer.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.b_delcustomer.ForeColor = System.Drawing.Color.Black
        Me.b_delcustomer.Image = CType(resources.GetObject("b_delcustomer.Image"), System.Drawing.Image)
        Me.b_delcustomer.Location = New System.Drawing.Point(360, 32)
        Me.b_delcustomer.Name = "b_delcustomer"
        Me.b_delcustomer.Size = New System.Drawing.Size(77, 26)
        Me.b_delcustomer.TabIndex = 521
        Me.b_delcustomer.Text = "删除客户"
        Me.b_delcustomer.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'b_editcustomer
        '
        Me.b_editcustomer.BackColor = System.Drawing.Color.Transparent
        Me.b_editcustomer.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_editcustomer.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.b_editcustomer.ForeColor = System.Drawing.Color.Black
        Me.b_editcustomer.Image = CType(resources.GetObject("b_editcustomer.Image"), System.Drawing.Image)
        Me.b_editcustomer.Location = New System.Drawing.Point(272, 32)
        Me.b_editcustomer.Name = "b_editcustomer"
        Me.b_editcustomer.Size = New System.Drawing.Size(77, 26)
        Me.b_editcustomer.TabIndex = 520
        Me.b_editcustomer.Text = "修改客户"
        Me.b_editcustomer.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'b_addcustomer
        '
        Me.b_addcustomer.BackColor = System.Drawing.Color.Transparent
        Me.b_addcustomer.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_addcustomer.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.b_addcustomer.ForeColor = System.Drawing.Color.Black
        Me.b_addcustomer.Image = CType(resources.GetObject("b_addcustomer.Image"), System.Drawing.Image)
        Me.b_addcustomer.Location = New System.Drawing.Point(184, 32)
        Me.b_addcustomer.Name = "b_addcustomer"
        Me.b_addcustomer.Size = New System.Drawing.Size(77, 26)
        Me.b_addcustomer.TabIndex = 519
        Me.b_addcustomer.Text = "新增客户"
        Me.b_addcustomer.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'b_searchcustomer
        '
        Me.b_searchcustomer.BackColor = System.Drawing.Color.Transparent
        Me.b_searchcustomer.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_searchcustomer.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.b_searchcustomer.ForeColor = System.Drawing.Color.Black
        Me.b_searchcustomer.Image = CType(resources.GetObject("b_searchcustomer.Image"), System.Drawing.Image)
        Me.b_searchcustomer.Location = New System.Drawing.Point(96, 32)
        Me.b_searchcustomer.Name = "b_searchcustomer"
        Me.b_searchcustomer.Size = New System.Drawing.Size(77, 26)
        Me.b_searchcustomer.TabIndex = 518
        Me.b_searchcustomer.Text = "条件查询"
        Me.b_searchcustomer.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'b_SearAllCustomer
        '
        Me.b_SearAllCustomer.BackColor = System.Drawing.Color.Transparent
        Me.b_SearAllCustomer.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_SearAllCustomer.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.b_SearAllCustomer.ForeColor = System.Drawing.Color.Black
        Me.b_SearAllCustomer.Image = CType(resources.GetObject("b_SearAllCustomer.Image"), System.Drawing.Image)
        Me.b_SearAllCustomer.Location = New System.Drawing.Point(8, 32)
        Me.b_SearAllCustomer.Name = "b_SearAllCustomer"
        Me.b_SearAllCustomer.Size = New System.Drawing.Size(77, 26)
        Me.b_SearAllCustomer.TabIndex = 517
        Me.b_SearAllCustomer.Text = "查询全部"
        Me.b_SearAllCustomer.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CustomerGrid
        '
        '
        'CustomerGrid.EmbeddedNavigator
        '
        Me.CustomerGrid.EmbeddedNavigator.Name = ""
        Me.CustomerGrid.Location = New System.Drawing.Point(0, 64)
        Me.CustomerGrid.LookAndFeel.SkinName = "Money Twins"
        Me.CustomerGrid.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.CustomerGrid.LookAndFeel.UseDefaultLookAndFeel = False
        Me.CustomerGrid.LookAndFeel.UseWindowsXPTheme = False
        Me.CustomerGrid.MainView = Me.CustomerView
        Me.CustomerGrid.Name = "CustomerGrid"
        Me.CustomerGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageComboBox3, Me.RepositoryItemComboBox2, Me.RepositoryItemImageComboBox4})
        Me.CustomerGrid.Size = New System.Drawing.Size(895, 408)
        Me.CustomerGrid.TabIndex = 503
        Me.CustomerGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.CustomerView})
        '
        'CustomerView
        '
        Me.CustomerView.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(122, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.CustomerView.Appearance.FocusedRow.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.CustomerView.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.CustomerView.Appearance.FocusedRow.Options.UseBackColor = True
        Me.CustomerView.Appearance.FocusedRow.Options.UseFont = True
        Me.CustomerView.Appearance.FocusedRow.Options.UseForeColor = True
        Me.CustomerView.Appearance.Row.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.CustomerView.Appearance.Row.Options.UseFont = True
        Me.CustomerView.Appearance.SelectedRow.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.CustomerView.Appearance.SelectedRow.ForeColor = System.Drawing.Color.Black
        Me.CustomerView.Appearance.SelectedRow.Options.UseFont = True
        Me.CustomerView.Appearance.SelectedRow.Options.UseForeColor = True
        Me.CustomerView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.None
        Me.CustomerView.GridControl = Me.CustomerGrid
        Me.CustomerView.Name = "CustomerView"
        Me.CustomerView.OptionsBehavior.Editable = False
        Me.CustomerView.OptionsBehavior.KeepGroupExpandedOnSorting = False
        Me.CustomerView.OptionsCustomization.AllowColumnMoving = False
        Me.CustomerView.OptionsCustomization.AllowColumnResizing = False
        Me.CustomerView.OptionsCustomization.AllowFilter = False
        Me.CustomerView.OptionsCustomization.AllowGroup = False
        Me.CustomerView.OptionsCustomization.AllowSort = False
        Me.CustomerView.OptionsFilter.AllowColumnMRUFilterList = False
        Me.CustomerView.OptionsFilter.AllowMRUFilterList = False
        Me.CustomerView.OptionsFilter.ColumnFilterPopupRowCount = 4
        Me.CustomerView.OptionsFilter.MRUColumnFilterListCount = 0
        Me.CustomerView.OptionsFilter.MRUFilterListCount = 0
        Me.CustomerView.OptionsFilter.MRUFilterListPopupCount = 0
        Me.CustomerView.OptionsHint.ShowCellHints = False
        Me.CustomerView.OptionsHint.ShowColumnHeaderHints = False
        Me.CustomerView.OptionsMenu.EnableColumnMenu = False
        Me.CustomerView.OptionsMenu.EnableFooterMenu = False
        Me.CustomerView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.CustomerView.OptionsView.ShowDetailButtons = False
        Me.CustomerView.OptionsView.ShowFilterPanel = False
        Me.CustomerView.OptionsView.ShowGroupPanel = False
        Me.CustomerView.OptionsView.ShowIndicator = False
        Me.CustomerView.RowHeight = 32
        '
        'RepositoryItemImageComboBox3
        '
        Me.RepositoryItemImageComboBox3.AutoHeight = False
        Me.RepositoryItemImageComboBox3.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageComboBox3.Items.AddRange(New Object() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("云货源描述", "云货源", 0)})
        Me.RepositoryItemImageComboBox3.Name = "RepositoryItemImageComboBox3"
        '
        'RepositoryItemComboBox2
        '
        Me.RepositoryItemComboBox2.AutoHeight = False
        Me.RepositoryItemComboBox2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBox2.Name = "RepositoryItemComboBox2"
        '
        'RepositoryItemImageComboBox4
        '
        Me.RepositoryItemImageComboBox4.AutoHeight = False
        Me.RepositoryItemImageComboBox4.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageComboBox4.Items.AddRange(New Object() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("123", "云货源", 1)})
        Me.RepositoryItemImageComboBox4.Name = "RepositoryItemImageComboBox4"
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.Label9.ForeColor = System.Drawing.Color.Navy
        Me.Label9.Location = New System.Drawing.Point(0, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(896, 24)
        Me.Label9.TabIndex = 527
        Me.Label9.Text = "  当前位置： 56云平台 > 云跟踪管理 > 客户信息管理"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'x_tracktype
        '
        Me.x_tracktype.Appearance.PageClient.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.x_tracktype.Appearance.PageClient.Options.UseBackColor = True
        Me.x_tracktype.Controls.Add(Me.lnk_help6)
        Me.x_tracktype.Controls.Add(Me.b_Sort)
        Me.x_tracktype.Controls.Add(Me.l_typetitle)
        Me.x_tracktype.Controls.Add(Me.Label8)
        Me.x_tracktype.Controls.Add(Me.p_tracktype)
        Me.x_tracktype.Controls.Add(Me.b_deltype)
        Me.x_tracktype.Controls.Add(Me.b_edittype)
        Me.x_tracktype.Controls.Add(Me.b_addtype)
        Me.x_tracktype.Controls.Add(Me.b_searchtype)
        Me.x_tracktype.Controls.Add(Me.TypeGrid)
        Me.x_tracktype.Name = "x_tracktype"
        Me.x_tracktype.Size = New System.Drawing.Size(894, 468)
        Me.x_tracktype.Text = "XtraTabPage1"
        '
        'lnk_help6
        '
        Me.lnk_help6.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.lnk_help6.Location = New System.Drawing.Point(832, 1)
        Me.lnk_help6.Name = "lnk_help6"
        Me.lnk_help6.Size = New System.Drawing.Size(64, 23)
        Me.lnk_help6.TabIndex = 529
        Me.lnk_help6.TabStop = True
        Me.lnk_help6.Text = "使用帮助"
        Me.lnk_help6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'b_Sort
        '
        Me.b_Sort.BackColor = System.Drawing.Color.Transparent
        Me.b_Sort.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_Sort.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.b_Sort.ForeColor = System.Drawing.Color.Black
        Me.b_Sort.Image = CType(resources.GetObject("b_Sort.Image"), System.Drawing.Image)
        Me.b_Sort.Location = New System.Drawing.Point(360, 32)
        Me.b_Sort.Name = "b_Sort"
        Me.b_Sort.Size = New System.Drawing.Size(77, 26)
        Me.b_Sort.TabIndex = 527
        Me.b_Sort.Text = "排序类型"
        Me.b_Sort.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'l_typetitle
        '
        Me.l_typetitle.BackColor = System.Drawing.Color.Transparent
        Me.l_typetitle.ForeColor = System.Drawing.Color.OrangeRed
        Me.l_typetitle.Location = New System.Drawing.Point(496, 37)
        Me.l_typetitle.Name = "l_typetitle"
        Me.l_typetitle.Size = New System.Drawing.Size(400, 16)
        Me.l_typetitle.TabIndex = 512
        Me.l_typetitle.Text = "56云提示：可以根据业务需求自定义跟踪类型，双击跟踪类型可快速修改"
        Me.l_typetitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.Label8.ForeColor = System.Drawing.Color.Navy
        Me.Label8.Location = New System.Drawing.Point(0, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(896, 24)
        Me.Label8.TabIndex = 526
        Me.Label8.Text = "  当前位置： 56云平台 > 云跟踪管理 > 跟踪类型管理"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'p_tracktype
        '
        Me.p_tracktype.BackgroundImage = CType(resources.GetObject("p_tracktype.BackgroundImage"), System.Drawing.Image)
        Me.p_tracktype.Controls.Add(Me.lbk_addtype)
        Me.p_tracktype.Controls.Add(Me.Label3)
        Me.p_tracktype.Location = New System.Drawing.Point(72, 169)
        Me.p_tracktype.Name = "p_tracktype"
        Me.p_tracktype.Size = New System.Drawing.Size(750, 130)
        Me.p_tracktype.TabIndex = 513
        Me.p_tracktype.Visible = False
        '
        'lbk_addtype
        '
        Me.lbk_addtype.BackColor = System.Drawing.Color.Transparent
        Me.lbk_addtype.Font = New System.Drawing.Font("宋体", 11.0!)
        Me.lbk_addtype.Location = New System.Drawing.Point(245, 83)
        Me.lbk_addtype.Name = "lbk_addtype"
        Me.lbk_addtype.Size = New System.Drawing.Size(96, 24)
        Me.lbk_addtype.TabIndex = 0
        Me.lbk_addtype.TabStop = True
        Me.lbk_addtype.Text = "新增跟踪类型"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(18, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(184, 80)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 24)
        Me.Label3.TabIndex = 487
        Me.Label3.Text = "您可以"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'b_deltype
        '
        Me.b_deltype.BackColor = System.Drawing.Color.Transparent
        Me.b_deltype.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_deltype.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.b_deltype.ForeColor = System.Drawing.Color.Black
        Me.b_deltype.Image = CType(resources.GetObject("b_deltype.Image"), System.Drawing.Image)
        Me.b_deltype.Location = New System.Drawing.Point(272, 32)
        Me.b_deltype.Name = "b_deltype"
        Me.b_deltype.Size = New System.Drawing.Size(77, 26)
        Me.b_deltype.TabIndex = 511
        Me.b_deltype.Text = "删除类型"
        Me.b_deltype.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'b_edittype
        '
        Me.b_edittype.BackColor = System.Drawing.Color.Transparent
        Me.b_edittype.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_edittype.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.b_edittype.ForeColor = System.Drawing.Color.Black
        Me.b_edittype.Image = CType(resources.GetObject("b_edittype.Image"), System.Drawing.Image)
        Me.b_edittype.Location = New System.Drawing.Point(184, 32)
        Me.b_edittype.Name = "b_edittype"
        Me.b_edittype.Size = New System.Drawing.Size(77, 26)
        Me.b_edittype.TabIndex = 510
        Me.b_edittype.Text = "修改类型"
        Me.b_edittype.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'b_addtype
        '
        Me.b_addtype.BackColor = System.Drawing.Color.Transparent
        Me.b_addtype.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_addtype.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.b_addtype.ForeColor = System.Drawing.Color.Black
        Me.b_addtype.Image = CType(resources.GetObject("b_addtype.Image"), System.Drawing.Image)
        Me.b_addtype.Location = New System.Drawing.Point(96, 32)
        Me.b_addtype.Name = "b_addtype"
        Me.b_addtype.Size = New System.Drawing.Size(77, 26)
        Me.b_addtype.TabIndex = 509
        Me.b_addtype.Text = "新增类型"
        Me.b_addtype.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'b_searchtype
        '
        Me.b_searchtype.BackColor = System.Drawing.Color.Transparent
        Me.b_searchtype.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_searchtype.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.b_searchtype.ForeColor = System.Drawing.Color.Black
        Me.b_searchtype.Image = CType(resources.GetObject("b_searchtype.Image"), System.Drawing.Image)
        Me.b_searchtype.Location = New System.Drawing.Point(8, 32)
        Me.b_searchtype.Name = "b_searchtype"
        Me.b_searchtype.Size = New System.Drawing.Size(77, 26)
        Me.b_searchtype.TabIndex = 508
        Me.b_searchtype.Text = "查询全部"
        Me.b_searchtype.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TypeGrid
        '
        '
        'TypeGrid.EmbeddedNavigator
        '
        Me.TypeGrid.EmbeddedNavigator.Name = ""
        Me.TypeGrid.Location = New System.Drawing.Point(0, 64)
        Me.TypeGrid.LookAndFeel.SkinName = "Money Twins"
        Me.TypeGrid.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.TypeGrid.LookAndFeel.UseDefaultLookAndFeel = False
        Me.TypeGrid.LookAndFeel.UseWindowsXPTheme = False
        Me.TypeGrid.MainView = Me.TypeView
        Me.TypeGrid.Name = "TypeGrid"
        Me.TypeGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageComboBox5, Me.RepositoryItemComboBox3, Me.RepositoryItemImageComboBox6})
        Me.TypeGrid.Size = New System.Drawing.Size(895, 408)
        Me.TypeGrid.TabIndex = 484
        Me.TypeGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.TypeView})
        '
        'TypeView
        '
        Me.TypeView.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(122, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.TypeView.Appearance.FocusedRow.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.TypeView.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.TypeView.Appearance.FocusedRow.Options.UseBackColor = True
        Me.TypeView.Appearance.FocusedRow.Options.UseFont = True
        Me.TypeView.Appearance.FocusedRow.Options.UseForeColor = True
        Me.TypeView.Appearance.Row.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.TypeView.Appearance.Row.Options.UseFont = True
        Me.TypeView.Appearance.SelectedRow.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.TypeView.Appearance.SelectedRow.ForeColor = System.Drawing.Color.Black
        Me.TypeView.Appearance.SelectedRow.Options.UseFont = True
        Me.TypeView.Appearance.SelectedRow.Options.UseForeColor = True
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
        Me.TypeView.OptionsView.ShowDetailButtons = False
        Me.TypeView.OptionsView.ShowFilterPanel = False
        Me.TypeView.OptionsView.ShowGroupPanel = False
        Me.TypeView.OptionsView.ShowIndicator = False
        Me.TypeView.RowHeight = 32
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
        'x_importorder
        '
        Me.x_importorder.Appearance.PageClient.BackColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.x_importorder.Appearance.PageClient.Options.UseBackColor = True
        Me.x_importorder.Controls.Add(Me.b_preView)
        Me.x_importorder.Controls.Add(Me.b_uploadAll)
        Me.x_importorder.Controls.Add(Me.b_backorder2)
        Me.x_importorder.Controls.Add(Me.ImportOrderGrid)
        Me.x_importorder.Controls.Add(Me.t_src)
        Me.x_importorder.Controls.Add(Me.Label1)
        Me.x_importorder.Controls.Add(Me.LinkLabel1)
        Me.x_importorder.Controls.Add(Me.l_description)
        Me.x_importorder.Controls.Add(Me.Label4)
        Me.x_importorder.Name = "x_importorder"
        Me.x_importorder.Size = New System.Drawing.Size(894, 468)
        Me.x_importorder.Text = "XtraTabPage1"
        '
        'b_preView
        '
        Me.b_preView.BackColor = System.Drawing.Color.Transparent
        Me.b_preView.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_preView.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.b_preView.ForeColor = System.Drawing.Color.Black
        Me.b_preView.Image = CType(resources.GetObject("b_preView.Image"), System.Drawing.Image)
        Me.b_preView.Location = New System.Drawing.Point(614, 56)
        Me.b_preView.Name = "b_preView"
        Me.b_preView.Size = New System.Drawing.Size(77, 26)
        Me.b_preView.TabIndex = 516
        Me.b_preView.Text = "预览信息"
        Me.b_preView.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'b_uploadAll
        '
        Me.b_uploadAll.BackColor = System.Drawing.Color.Transparent
        Me.b_uploadAll.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_uploadAll.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.b_uploadAll.ForeColor = System.Drawing.Color.Black
        Me.b_uploadAll.Image = CType(resources.GetObject("b_uploadAll.Image"), System.Drawing.Image)
        Me.b_uploadAll.Location = New System.Drawing.Point(702, 56)
        Me.b_uploadAll.Name = "b_uploadAll"
        Me.b_uploadAll.Size = New System.Drawing.Size(77, 26)
        Me.b_uploadAll.TabIndex = 515
        Me.b_uploadAll.Text = "导入信息"
        Me.b_uploadAll.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'b_backorder2
        '
        Me.b_backorder2.BackColor = System.Drawing.Color.Transparent
        Me.b_backorder2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_backorder2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.b_backorder2.ForeColor = System.Drawing.Color.Black
        Me.b_backorder2.Image = CType(resources.GetObject("b_backorder2.Image"), System.Drawing.Image)
        Me.b_backorder2.Location = New System.Drawing.Point(790, 56)
        Me.b_backorder2.Name = "b_backorder2"
        Me.b_backorder2.Size = New System.Drawing.Size(97, 26)
        Me.b_backorder2.TabIndex = 514
        Me.b_backorder2.Text = "返回订单管理"
        Me.b_backorder2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ImportOrderGrid
        '
        '
        'ImportOrderGrid.EmbeddedNavigator
        '
        Me.ImportOrderGrid.EmbeddedNavigator.Name = ""
        Me.ImportOrderGrid.Location = New System.Drawing.Point(8, 88)
        Me.ImportOrderGrid.LookAndFeel.SkinName = "Money Twins"
        Me.ImportOrderGrid.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.ImportOrderGrid.LookAndFeel.UseDefaultLookAndFeel = False
        Me.ImportOrderGrid.LookAndFeel.UseWindowsXPTheme = False
        Me.ImportOrderGrid.MainView = Me.ImportOrderView
        Me.ImportOrderGrid.Name = "ImportOrderGrid"
        Me.ImportOrderGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageComboBox9, Me.RepositoryItemComboBox5, Me.RepositoryItemImageComboBox10})
        Me.ImportOrderGrid.Size = New System.Drawing.Size(880, 368)
        Me.ImportOrderGrid.TabIndex = 512
        Me.ImportOrderGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.ImportOrderView})
        '
        'ImportOrderView
        '
        Me.ImportOrderView.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(CType(122, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.ImportOrderView.Appearance.FocusedRow.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.ImportOrderView.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.ImportOrderView.Appearance.FocusedRow.Options.UseBackColor = True
        Me.ImportOrderView.Appearance.FocusedRow.Options.UseFont = True
        Me.ImportOrderView.Appearance.FocusedRow.Options.UseForeColor = True
        Me.ImportOrderView.Appearance.Row.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.ImportOrderView.Appearance.Row.Options.UseFont = True
        Me.ImportOrderView.Appearance.SelectedRow.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.ImportOrderView.Appearance.SelectedRow.ForeColor = System.Drawing.Color.Black
        Me.ImportOrderView.Appearance.SelectedRow.Options.UseFont = True
        Me.ImportOrderView.Appearance.SelectedRow.Options.UseForeColor = True
        Me.ImportOrderView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.None
        Me.ImportOrderView.GridControl = Me.ImportOrderGrid
        Me.ImportOrderView.Name = "ImportOrderView"
        Me.ImportOrderView.OptionsBehavior.Editable = False
        Me.ImportOrderView.OptionsBehavior.KeepGroupExpandedOnSorting = False
        Me.ImportOrderView.OptionsCustomization.AllowColumnMoving = False
        Me.ImportOrderView.OptionsCustomization.AllowColumnResizing = False
        Me.ImportOrderView.OptionsCustomization.AllowFilter = False
        Me.ImportOrderView.OptionsCustomization.AllowGroup = False
        Me.ImportOrderView.OptionsCustomization.AllowSort = False
        Me.ImportOrderView.OptionsFilter.AllowColumnMRUFilterList = False
        Me.ImportOrderView.OptionsFilter.AllowMRUFilterList = False
        Me.ImportOrderView.OptionsFilter.ColumnFilterPopupRowCount = 4
        Me.ImportOrderView.OptionsFilter.MRUColumnFilterListCount = 0
        Me.ImportOrderView.OptionsFilter.MRUFilterListCount = 0
        Me.ImportOrderView.OptionsFilter.MRUFilterListPopupCount = 0
        Me.ImportOrderView.OptionsHint.ShowCellHints = False
        Me.ImportOrderView.OptionsHint.ShowColumnHeaderHints = False
        Me.ImportOrderView.OptionsMenu.EnableColumnMenu = False
        Me.ImportOrderView.OptionsMenu.EnableFooterMenu = False
        Me.ImportOrderView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.ImportOrderView.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.ImportOrderView.OptionsView.ShowDetailButtons = False
        Me.ImportOrderView.OptionsView.ShowFilterPanel = False
        Me.ImportOrderView.OptionsView.ShowGroupPanel = False
        Me.ImportOrderView.OptionsView.ShowIndicator = False
        Me.ImportOrderView.RowHeight = 32
        '
        'RepositoryItemImageComboBox9
        '
        Me.RepositoryItemImageComboBox9.AutoHeight = False
        Me.RepositoryItemImageComboBox9.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageComboBox9.Items.AddRange(New Object() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("云货源描述", "云货源", 0)})
        Me.RepositoryItemImageComboBox9.Name = "RepositoryItemImageComboBox9"
        '
        'RepositoryItemComboBox5
        '
        Me.RepositoryItemComboBox5.AutoHeight = False
        Me.RepositoryItemComboBox5.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBox5.Name = "RepositoryItemComboBox5"
        '
        'RepositoryItemImageComboBox10
        '
        Me.RepositoryItemImageComboBox10.AutoHeight = False
        Me.RepositoryItemImageComboBox10.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageComboBox10.Items.AddRange(New Object() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("123", "云货源", 1)})
        Me.RepositoryItemImageComboBox10.Name = "RepositoryItemImageComboBox10"
        '
        't_src
        '
        Me.t_src.EditValue = ""
        Me.t_src.Location = New System.Drawing.Point(80, 59)
        Me.t_src.Name = "t_src"
        Me.t_src.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.t_src.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.t_src.Properties.LookAndFeel.SkinName = "Money Twins"
        Me.t_src.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.t_src.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        Me.t_src.Properties.LookAndFeel.UseWindowsXPTheme = False
        Me.t_src.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.t_src.Size = New System.Drawing.Size(456, 21)
        Me.t_src.TabIndex = 508
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(8, 59)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(77, 24)
        Me.Label1.TabIndex = 511
        Me.Label1.Text = "上传文件："
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LinkLabel1
        '
        Me.LinkLabel1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LinkLabel1.Location = New System.Drawing.Point(280, 32)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(184, 24)
        Me.LinkLabel1.TabIndex = 507
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "还没有标准格式？点击这里下载"
        Me.LinkLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'l_description
        '
        Me.l_description.BackColor = System.Drawing.Color.Transparent
        Me.l_description.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.l_description.ForeColor = System.Drawing.Color.OrangeRed
        Me.l_description.Location = New System.Drawing.Point(8, 32)
        Me.l_description.Name = "l_description"
        Me.l_description.Size = New System.Drawing.Size(272, 24)
        Me.l_description.TabIndex = 505
        Me.l_description.Text = "导入前请先按标准格式整理您的订单信息"
        Me.l_description.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(203, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.Label4.ForeColor = System.Drawing.Color.Navy
        Me.Label4.Location = New System.Drawing.Point(0, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(896, 24)
        Me.Label4.TabIndex = 525
        Me.Label4.Text = "  当前位置： 56云平台 > 云跟踪管理 > 订单管理 > 导入订单"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'b_exit
        '
        Me.b_exit.BackColor = System.Drawing.Color.Transparent
        Me.b_exit.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_exit.Location = New System.Drawing.Point(848, 0)
        Me.b_exit.Name = "b_exit"
        Me.b_exit.Size = New System.Drawing.Size(40, 16)
        Me.b_exit.TabIndex = 489
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.ForeColor = System.Drawing.Color.Yellow
        Me.Label10.Location = New System.Drawing.Point(104, 579)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(624, 16)
        Me.Label10.TabIndex = 512
        Me.Label10.Text = "021-55500000  广告合作：021-55500001转分机0"
        '
        'l_state
        '
        Me.l_state.BackColor = System.Drawing.Color.Transparent
        Me.l_state.ForeColor = System.Drawing.Color.White
        Me.l_state.ImageIndex = 2
        Me.l_state.ImageList = Me.img_usetrack
        Me.l_state.Location = New System.Drawing.Point(112, 8)
        Me.l_state.Name = "l_state"
        Me.l_state.Size = New System.Drawing.Size(39, 15)
        Me.l_state.TabIndex = 513
        Me.l_state.Tag = ""
        Me.l_state.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'img_usetrack
        '
        Me.img_usetrack.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.img_usetrack.ImageSize = New System.Drawing.Size(39, 15)
        Me.img_usetrack.ImageStream = CType(resources.GetObject("img_usetrack.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.img_usetrack.TransparentColor = System.Drawing.Color.Transparent
        '
        'UC_UserInfo1
        '
        Me.UC_UserInfo1.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(119, Byte), Integer), CType(CType(170, Byte), Integer))
        Me.UC_UserInfo1.BackgroundImage = CType(resources.GetObject("UC_UserInfo1.BackgroundImage"), System.Drawing.Image)
        Me.UC_UserInfo1.Location = New System.Drawing.Point(8, 24)
        Me.UC_UserInfo1.Name = "UC_UserInfo1"
        Me.UC_UserInfo1.Size = New System.Drawing.Size(320, 76)
        Me.UC_UserInfo1.TabIndex = 514
        '
        'B_OrderAdm
        '
        Me.B_OrderAdm.BackColor = System.Drawing.Color.Transparent
        Me.B_OrderAdm.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B_OrderAdm.Location = New System.Drawing.Point(352, 32)
        Me.B_OrderAdm.Name = "B_OrderAdm"
        Me.B_OrderAdm.Size = New System.Drawing.Size(100, 71)
        Me.B_OrderAdm.TabIndex = 516
        '
        'B_CustomerAdm
        '
        Me.B_CustomerAdm.BackColor = System.Drawing.Color.Transparent
        Me.B_CustomerAdm.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B_CustomerAdm.Location = New System.Drawing.Point(462, 32)
        Me.B_CustomerAdm.Name = "B_CustomerAdm"
        Me.B_CustomerAdm.Size = New System.Drawing.Size(100, 71)
        Me.B_CustomerAdm.TabIndex = 517
        '
        'B_TrackTypeAdm
        '
        Me.B_TrackTypeAdm.BackColor = System.Drawing.Color.Transparent
        Me.B_TrackTypeAdm.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B_TrackTypeAdm.Location = New System.Drawing.Point(572, 32)
        Me.B_TrackTypeAdm.Name = "B_TrackTypeAdm"
        Me.B_TrackTypeAdm.Size = New System.Drawing.Size(100, 71)
        Me.B_TrackTypeAdm.TabIndex = 518
        '
        'B_CompanyInfo
        '
        Me.B_CompanyInfo.BackColor = System.Drawing.Color.Transparent
        Me.B_CompanyInfo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B_CompanyInfo.Location = New System.Drawing.Point(682, 32)
        Me.B_CompanyInfo.Name = "B_CompanyInfo"
        Me.B_CompanyInfo.Size = New System.Drawing.Size(100, 71)
        Me.B_CompanyInfo.TabIndex = 527
        '
        'B_exitsys
        '
        Me.B_exitsys.BackColor = System.Drawing.Color.Transparent
        Me.B_exitsys.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B_exitsys.Location = New System.Drawing.Point(792, 32)
        Me.B_exitsys.Name = "B_exitsys"
        Me.B_exitsys.Size = New System.Drawing.Size(100, 71)
        Me.B_exitsys.TabIndex = 528
        '
        'frmYunTrackAdm
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(900, 600)
        Me.Controls.Add(Me.B_TrackTypeAdm)
        Me.Controls.Add(Me.B_CustomerAdm)
        Me.Controls.Add(Me.B_OrderAdm)
        Me.Controls.Add(Me.l_state)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.b_exit)
        Me.Controls.Add(Me.tab_trackMain)
        Me.Controls.Add(Me.B_exitsys)
        Me.Controls.Add(Me.B_CompanyInfo)
        Me.Controls.Add(Me.UC_UserInfo1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmYunTrackAdm"
        Me.Text = "frmYunTrackAdm"
        CType(Me.tab_trackMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tab_trackMain.ResumeLayout(False)
        Me.x_order.ResumeLayout(False)
        Me.p_order.ResumeLayout(False)
        CType(Me.OrderGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OrderView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Orderchk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditOrderTrack, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.x_customer.ResumeLayout(False)
        Me.p_customer.ResumeLayout(False)
        CType(Me.CustomerGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CustomerView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.x_tracktype.ResumeLayout(False)
        Me.p_tracktype.ResumeLayout(False)
        CType(Me.TypeGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TypeView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.x_importorder.ResumeLayout(False)
        CType(Me.ImportOrderGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImportOrderView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_src.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
