Imports _tortaRel.SQLHelper
Imports _56BusinessFacade
Imports System.Data.SqlClient
Imports _lanteFen.CommonFun
Imports _lanteFen.Member
Partial Public Class frmMain
    Inherits _lanteFen.FormCss

#Region " Windows Form 设计器生成的代码 "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart2()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMain))
        '
        'GridColumn1
        '
        Me.GridColumn1.ColumnEdit = Me.RepositoryItemTextEdit1
        Me.GridColumn1.FieldName = "信息内容"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.AllowEdit = False
        Me.GridColumn1.OptionsColumn.AllowFocus = False
        Me.GridColumn1.OptionsColumn.AllowIncrementalSearch = False
        Me.GridColumn1.OptionsColumn.AllowMove = False
        Me.GridColumn1.OptionsColumn.AllowSize = False
        '
        'YunMemberView
        '
        Me.YunMemberView.Appearance.FocusedRow.BackColor = System.Drawing.Color.FromArgb(CType(122, Byte), CType(150, Byte), CType(253, Byte))
        Me.YunMemberView.Appearance.FocusedRow.Font = New System.Drawing.Font("宋体", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.YunMemberView.Appearance.FocusedRow.ForeColor = System.Drawing.Color.White
        Me.YunMemberView.Appearance.FocusedRow.Options.UseBackColor = True
        Me.YunMemberView.Appearance.FocusedRow.Options.UseFont = True
        Me.YunMemberView.Appearance.FocusedRow.Options.UseForeColor = True
        Me.YunMemberView.Appearance.Row.Font = New System.Drawing.Font("宋体", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.YunMemberView.Appearance.Row.Options.UseFont = True
        Me.YunMemberView.Appearance.SelectedRow.Font = New System.Drawing.Font("宋体", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.YunMemberView.Appearance.SelectedRow.ForeColor = System.Drawing.Color.Black
        Me.YunMemberView.Appearance.SelectedRow.Options.UseFont = True
        Me.YunMemberView.Appearance.SelectedRow.Options.UseForeColor = True
        Me.YunMemberView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn2, Me.GridColumn3, Me.GridColumn4, Me.GridColumn5, Me.GridColumn6, Me.GridColumn7, Me.GridColumn8, Me.GridColumn19, Me.GridColumn20, Me.GridColumn21, Me.GridColumn23, Me.GridColumn25, Me.GridColumn26, Me.GridColumn27, Me.GridColumn28})
        Me.YunMemberView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.None
        Me.YunMemberView.GridControl = Me.Grid
        Me.YunMemberView.Name = "YunMemberView"
        Me.YunMemberView.OptionsBehavior.KeepGroupExpandedOnSorting = False
        Me.YunMemberView.OptionsCustomization.AllowColumnMoving = False
        Me.YunMemberView.OptionsCustomization.AllowColumnResizing = False
        Me.YunMemberView.OptionsCustomization.AllowFilter = False
        Me.YunMemberView.OptionsCustomization.AllowGroup = False
        Me.YunMemberView.OptionsCustomization.AllowSort = False
        Me.YunMemberView.OptionsMenu.EnableColumnMenu = False
        Me.YunMemberView.OptionsMenu.EnableFooterMenu = False
        Me.YunMemberView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.YunMemberView.OptionsSelection.MultiSelect = True
        Me.YunMemberView.OptionsView.ShowDetailButtons = False
        Me.YunMemberView.OptionsView.ShowFilterPanel = False
        Me.YunMemberView.OptionsView.ShowGroupPanel = False
        Me.YunMemberView.OptionsView.ShowIndicator = False
        Me.YunMemberView.RowHeight = 32
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "GridColumn2"
        Me.GridColumn2.FieldName = "id"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsColumn.AllowEdit = False
        Me.GridColumn2.OptionsColumn.AllowFocus = False
        Me.GridColumn2.OptionsColumn.AllowIncrementalSearch = False
        Me.GridColumn2.OptionsColumn.AllowMove = False
        Me.GridColumn2.OptionsColumn.AllowSize = False
        '
        'GridColumn3
        '
        Me.GridColumn3.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn3.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn3.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn3.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn3.Caption = "会员名称"
        Me.GridColumn3.FieldName = "drawName"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.OptionsColumn.AllowEdit = False
        Me.GridColumn3.OptionsColumn.AllowFocus = False
        Me.GridColumn3.OptionsColumn.AllowIncrementalSearch = False
        Me.GridColumn3.OptionsColumn.AllowMove = False
        Me.GridColumn3.OptionsColumn.AllowSize = False
        Me.GridColumn3.OptionsColumn.FixedWidth = True
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 0
        Me.GridColumn3.Width = 210
        '
        'GridColumn4
        '
        Me.GridColumn4.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn4.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn4.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn4.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn4.Caption = "会员来源"
        Me.GridColumn4.FieldName = "会员来源"
        Me.GridColumn4.Name = "GridColumn4"
        Me.GridColumn4.OptionsColumn.AllowEdit = False
        Me.GridColumn4.OptionsColumn.AllowFocus = False
        Me.GridColumn4.OptionsColumn.AllowIncrementalSearch = False
        Me.GridColumn4.OptionsColumn.AllowMove = False
        Me.GridColumn4.OptionsColumn.AllowSize = False
        Me.GridColumn4.OptionsColumn.FixedWidth = True
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 1
        Me.GridColumn4.Width = 100
        '
        'GridColumn5
        '
        Me.GridColumn5.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn5.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn5.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn5.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn5.Caption = "所在地区"
        Me.GridColumn5.FieldName = "所在地区"
        Me.GridColumn5.Name = "GridColumn5"
        Me.GridColumn5.OptionsColumn.AllowEdit = False
        Me.GridColumn5.OptionsColumn.AllowFocus = False
        Me.GridColumn5.OptionsColumn.AllowIncrementalSearch = False
        Me.GridColumn5.OptionsColumn.AllowMove = False
        Me.GridColumn5.OptionsColumn.AllowSize = False
        Me.GridColumn5.OptionsColumn.FixedWidth = True
        Me.GridColumn5.Visible = True
        Me.GridColumn5.VisibleIndex = 2
        Me.GridColumn5.Width = 149
        '
        'GridColumn6
        '
        Me.GridColumn6.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn6.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn6.Caption = "业务覆盖地区"
        Me.GridColumn6.FieldName = "mainop"
        Me.GridColumn6.Name = "GridColumn6"
        Me.GridColumn6.OptionsColumn.AllowEdit = False
        Me.GridColumn6.OptionsColumn.AllowFocus = False
        Me.GridColumn6.OptionsColumn.AllowIncrementalSearch = False
        Me.GridColumn6.OptionsColumn.AllowMove = False
        Me.GridColumn6.OptionsColumn.AllowSize = False
        Me.GridColumn6.Visible = True
        Me.GridColumn6.VisibleIndex = 3
        Me.GridColumn6.Width = 304
        '
        'GridColumn7
        '
        Me.GridColumn7.AppearanceCell.Options.UseTextOptions = True
        Me.GridColumn7.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn7.AppearanceHeader.Options.UseTextOptions = True
        Me.GridColumn7.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridColumn7.Caption = "发布信息数"
        Me.GridColumn7.FieldName = "addyunnum"
        Me.GridColumn7.Name = "GridColumn7"
        Me.GridColumn7.OptionsColumn.AllowEdit = False
        Me.GridColumn7.OptionsColumn.AllowFocus = False
        Me.GridColumn7.OptionsColumn.AllowIncrementalSearch = False
        Me.GridColumn7.OptionsColumn.AllowMove = False
        Me.GridColumn7.OptionsColumn.AllowSize = False
        Me.GridColumn7.OptionsColumn.FixedWidth = True
        Me.GridColumn7.Width = 90
        '
        'GridColumn8
        '
        Me.GridColumn8.FieldName = "drawClick"
        Me.GridColumn8.MinWidth = 90
        Me.GridColumn8.Name = "GridColumn8"
        Me.GridColumn8.OptionsColumn.AllowEdit = False
        Me.GridColumn8.OptionsColumn.AllowFocus = False
        Me.GridColumn8.OptionsColumn.AllowIncrementalSearch = False
        Me.GridColumn8.OptionsColumn.AllowMove = False
        Me.GridColumn8.OptionsColumn.AllowSize = False
        Me.GridColumn8.OptionsColumn.FixedWidth = True
        Me.GridColumn8.Visible = True
        Me.GridColumn8.VisibleIndex = 4
        Me.GridColumn8.Width = 90
        '
        'GridColumn19
        '
        Me.GridColumn19.Caption = "userno"
        Me.GridColumn19.FieldName = "userno"
        Me.GridColumn19.Name = "GridColumn19"
        Me.GridColumn19.OptionsColumn.AllowEdit = False
        Me.GridColumn19.OptionsColumn.AllowFocus = False
        Me.GridColumn19.OptionsColumn.AllowIncrementalSearch = False
        Me.GridColumn19.OptionsColumn.AllowMove = False
        Me.GridColumn19.OptionsColumn.AllowSize = False
        '
        'GridColumn20
        '
        Me.GridColumn20.Caption = "Province"
        Me.GridColumn20.FieldName = "province"
        Me.GridColumn20.Name = "GridColumn20"
        Me.GridColumn20.OptionsColumn.AllowEdit = False
        Me.GridColumn20.OptionsColumn.AllowFocus = False
        Me.GridColumn20.OptionsColumn.AllowIncrementalSearch = False
        Me.GridColumn20.OptionsColumn.AllowMove = False
        Me.GridColumn20.OptionsColumn.AllowSize = False
        '
        'GridColumn21
        '
        Me.GridColumn21.Caption = "Prefecture"
        Me.GridColumn21.FieldName = "prefecture"
        Me.GridColumn21.Name = "GridColumn21"
        Me.GridColumn21.OptionsColumn.AllowEdit = False
        Me.GridColumn21.OptionsColumn.AllowFocus = False
        Me.GridColumn21.OptionsColumn.AllowIncrementalSearch = False
        Me.GridColumn21.OptionsColumn.AllowMove = False
        Me.GridColumn21.OptionsColumn.AllowSize = False
        '
        'GridColumn23
        '
        Me.GridColumn23.Caption = "County"
        Me.GridColumn23.FieldName = "county"
        Me.GridColumn23.Name = "GridColumn23"
        Me.GridColumn23.OptionsColumn.AllowEdit = False
        Me.GridColumn23.OptionsColumn.AllowFocus = False
        Me.GridColumn23.OptionsColumn.AllowIncrementalSearch = False
        Me.GridColumn23.OptionsColumn.AllowMove = False
        Me.GridColumn23.OptionsColumn.AllowSize = False
        '
        'GridColumn25
        '
        Me.GridColumn25.Caption = "MemberFrom"
        Me.GridColumn25.FieldName = "memberfrom"
        Me.GridColumn25.Name = "GridColumn25"
        Me.GridColumn25.OptionsColumn.AllowEdit = False
        Me.GridColumn25.OptionsColumn.AllowFocus = False
        Me.GridColumn25.OptionsColumn.AllowIncrementalSearch = False
        Me.GridColumn25.OptionsColumn.AllowMove = False
        Me.GridColumn25.OptionsColumn.AllowSize = False
        '
        'GridColumn26
        '
        Me.GridColumn26.Caption = "GridColumn26"
        Me.GridColumn26.FieldName = "company"
        Me.GridColumn26.Name = "GridColumn26"
        Me.GridColumn26.OptionsColumn.AllowFocus = False
        Me.GridColumn26.OptionsColumn.AllowIncrementalSearch = False
        Me.GridColumn26.OptionsColumn.AllowMove = False
        Me.GridColumn26.OptionsColumn.AllowSize = False
        '
        'GridColumn27
        '
        Me.GridColumn27.Caption = "GridColumn27"
        Me.GridColumn27.FieldName = "membertype"
        Me.GridColumn27.Name = "GridColumn27"
        Me.GridColumn27.OptionsColumn.AllowIncrementalSearch = False
        Me.GridColumn27.OptionsColumn.AllowMove = False
        Me.GridColumn27.OptionsColumn.AllowSize = False
        '
        'GridColumn28
        '
        Me.GridColumn28.Caption = "GridColumn28"
        Me.GridColumn28.FieldName = "mob"
        Me.GridColumn28.Name = "GridColumn28"
        Me.GridColumn28.OptionsColumn.AllowFocus = False
        Me.GridColumn28.OptionsColumn.AllowIncrementalSearch = False
        Me.GridColumn28.OptionsColumn.AllowMove = False
        Me.GridColumn28.OptionsColumn.AllowSize = False
        '
        'img_icon
        '
        Me.img_icon.ImageSize = New System.Drawing.Size(19, 9)
        Me.img_icon.ImageStream = CType(resources.GetObject("img_icon.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.img_icon.TransparentColor = System.Drawing.Color.Transparent
        '
        'img_3
        '
        Me.img_3.BackColor = System.Drawing.Color.FromArgb(CType(220, Byte), CType(239, Byte), CType(246, Byte))
        Me.img_3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.img_3.Font = New System.Drawing.Font("宋体", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.img_3.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.img_3.ImageIndex = 1
        Me.img_3.ImageList = Me.img_l_icon
        Me.img_3.Location = New System.Drawing.Point(8, 104)
        Me.img_3.Name = "img_3"
        Me.img_3.Size = New System.Drawing.Size(15, 16)
        Me.img_3.TabIndex = 485
        '
        'img_l_icon
        '
        Me.img_l_icon.ImageSize = New System.Drawing.Size(35, 9)
        Me.img_l_icon.ImageStream = CType(resources.GetObject("img_l_icon.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.img_l_icon.TransparentColor = System.Drawing.Color.Transparent
        '
        'img_1
        '
        Me.img_1.BackColor = System.Drawing.Color.FromArgb(CType(220, Byte), CType(239, Byte), CType(246, Byte))
        Me.img_1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.img_1.Font = New System.Drawing.Font("宋体", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.img_1.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.img_1.ImageIndex = 2
        Me.img_1.ImageList = Me.img_l_icon
        Me.img_1.Location = New System.Drawing.Point(8, 40)
        Me.img_1.Name = "img_1"
        Me.img_1.Size = New System.Drawing.Size(15, 16)
        Me.img_1.TabIndex = 486
        '
        'img_2
        '
        Me.img_2.BackColor = System.Drawing.Color.FromArgb(CType(220, Byte), CType(239, Byte), CType(246, Byte))
        Me.img_2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.img_2.Font = New System.Drawing.Font("宋体", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.img_2.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.img_2.ImageIndex = 3
        Me.img_2.ImageList = Me.img_l_icon
        Me.img_2.Location = New System.Drawing.Point(8, 72)
        Me.img_2.Name = "img_2"
        Me.img_2.Size = New System.Drawing.Size(15, 16)
        Me.img_2.TabIndex = 487
        '
        'img_7
        '
        Me.img_7.BackColor = System.Drawing.Color.FromArgb(CType(220, Byte), CType(239, Byte), CType(246, Byte))
        Me.img_7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.img_7.Font = New System.Drawing.Font("宋体", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.img_7.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.img_7.ImageIndex = 4
        Me.img_7.ImageList = Me.img_l_icon
        Me.img_7.Location = New System.Drawing.Point(8, 264)
        Me.img_7.Name = "img_7"
        Me.img_7.Size = New System.Drawing.Size(15, 16)
        Me.img_7.TabIndex = 488
        '
        'img_4
        '
        Me.img_4.BackColor = System.Drawing.Color.FromArgb(CType(220, Byte), CType(239, Byte), CType(246, Byte))
        Me.img_4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.img_4.Font = New System.Drawing.Font("宋体", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.img_4.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.img_4.ImageIndex = 5
        Me.img_4.ImageList = Me.img_l_icon
        Me.img_4.Location = New System.Drawing.Point(8, 136)
        Me.img_4.Name = "img_4"
        Me.img_4.Size = New System.Drawing.Size(15, 16)
        Me.img_4.TabIndex = 489
        '
        'img_6
        '
        Me.img_6.BackColor = System.Drawing.Color.FromArgb(CType(220, Byte), CType(239, Byte), CType(246, Byte))
        Me.img_6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.img_6.Font = New System.Drawing.Font("宋体", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.img_6.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.img_6.ImageIndex = 6
        Me.img_6.ImageList = Me.img_l_icon
        Me.img_6.Location = New System.Drawing.Point(8, 232)
        Me.img_6.Name = "img_6"
        Me.img_6.Size = New System.Drawing.Size(15, 16)
        Me.img_6.TabIndex = 490
        '
        'img_5
        '
        Me.img_5.BackColor = System.Drawing.Color.FromArgb(CType(220, Byte), CType(239, Byte), CType(246, Byte))
        Me.img_5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.img_5.Font = New System.Drawing.Font("宋体", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.img_5.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.img_5.ImageIndex = 7
        Me.img_5.ImageList = Me.img_l_icon
        Me.img_5.Location = New System.Drawing.Point(8, 200)
        Me.img_5.Name = "img_5"
        Me.img_5.Size = New System.Drawing.Size(15, 16)
        Me.img_5.TabIndex = 491
        '
        'PageYuninfo1
        '
        Me.PageYuninfo1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PageYuninfo1.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
        Me.PageYuninfo1.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Me.PageYuninfo1.Location = New System.Drawing.Point(720, 8)
        Me.PageYuninfo1.Name = "PageYuninfo1"
        Me.PageYuninfo1.Size = New System.Drawing.Size(217, 22)
        Me.PageYuninfo1.TabIndex = 494
        '
        't_webinfo
        '
        Me.t_webinfo.Interval = 1800000
        '
        't_ReadWebInfo
        '
        Me.t_ReadWebInfo.Interval = 1800000
        '
        'b_track
        '
        Me.b_track.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.b_track.BackColor = System.Drawing.Color.FromArgb(CType(220, Byte), CType(239, Byte), CType(246, Byte))
        Me.b_track.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_track.Font = New System.Drawing.Font("宋体", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.b_track.ForeColor = System.Drawing.Color.FromArgb(CType(192, Byte), CType(0, Byte), CType(192, Byte))
        Me.b_track.ImgLeft = 24
        Me.b_track.Location = New System.Drawing.Point(0, 160)
        Me.b_track.Name = "b_track"
        Me.b_track.NewNum = 0
        Me.b_track.Size = New System.Drawing.Size(160, 32)
        Me.b_track.TabIndex = 498
        Me.b_track.Text = "云跟踪"
        Me.b_track.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.b_track.TextLeft = 24
        '
        'p_l
        '
        Me.p_l.BackgroundImage = CType(resources.GetObject("p_l.BackgroundImage"), System.Drawing.Image)
        Me.p_l.Controls.Add(Me.b_aboutYun)
        Me.p_l.Location = New System.Drawing.Point(16, 11)
        Me.p_l.Name = "p_l"
        Me.p_l.Size = New System.Drawing.Size(145, 70)
        Me.p_l.TabIndex = 499
        '
        'b_aboutYun
        '
        Me.b_aboutYun.BackColor = System.Drawing.Color.Transparent
        Me.b_aboutYun.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_aboutYun.Location = New System.Drawing.Point(32, 48)
        Me.b_aboutYun.Name = "b_aboutYun"
        Me.b_aboutYun.Size = New System.Drawing.Size(112, 16)
        Me.b_aboutYun.TabIndex = 499
        '
        'img_sear
        '
        Me.img_sear.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.img_sear.ImageSize = New System.Drawing.Size(60, 23)
        Me.img_sear.ImageStream = CType(resources.GetObject("img_sear.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.img_sear.TransparentColor = System.Drawing.Color.Transparent
        '
        'img_sear1
        '
        Me.img_sear1.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.img_sear1.ImageSize = New System.Drawing.Size(78, 23)
        Me.img_sear1.ImageStream = CType(resources.GetObject("img_sear1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.img_sear1.TransparentColor = System.Drawing.Color.Transparent
        '
        'l_typetitle
        '
        Me.l_typetitle.BackColor = System.Drawing.Color.FromArgb(CType(249, Byte), CType(249, Byte), CType(249, Byte))
        Me.l_typetitle.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.l_typetitle.ForeColor = System.Drawing.Color.FromArgb(CType(14, Byte), CType(88, Byte), CType(0, Byte))
        Me.l_typetitle.Image = CType(resources.GetObject("l_typetitle.Image"), System.Drawing.Image)
        Me.l_typetitle.Location = New System.Drawing.Point(160, 328)
        Me.l_typetitle.Name = "l_typetitle"
        Me.l_typetitle.Size = New System.Drawing.Size(342, 36)
        Me.l_typetitle.TabIndex = 504
        Me.l_typetitle.Text = "   大家的曝光是您选择物流服务的参考，而您的曝光是推动物流行业走向诚信的重要力量"
        Me.l_typetitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.l_typetitle.Visible = False
        '
        'b_manager
        '
        Me.b_manager.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.b_manager.BackColor = System.Drawing.Color.FromArgb(CType(220, Byte), CType(239, Byte), CType(246, Byte))
        Me.b_manager.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_manager.Font = New System.Drawing.Font("宋体", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.b_manager.ForeColor = System.Drawing.Color.Black
        Me.b_manager.ImgLeft = 24
        Me.b_manager.Location = New System.Drawing.Point(0, 320)
        Me.b_manager.Name = "b_manager"
        Me.b_manager.NewNum = 0
        Me.b_manager.Size = New System.Drawing.Size(160, 32)
        Me.b_manager.TabIndex = 505
        Me.b_manager.Text = "云系统"
        Me.b_manager.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.b_manager.TextLeft = 24
        '
        'x_tabpage1
        '
        Me.x_tabpage1.Appearance.PageClient.BackColor = System.Drawing.Color.White
        Me.x_tabpage1.Appearance.PageClient.Options.UseBackColor = True
        Me.x_tabpage1.Controls.Add(Me.p_webinfos)
        Me.x_tabpage1.Controls.Add(Me.p_dgtitle)
        Me.x_tabpage1.Controls.Add(Me.p_loginTitle)
        Me.x_tabpage1.Controls.Add(Me.Grid)
        Me.x_tabpage1.Controls.Add(Me.p_keyword)
        Me.x_tabpage1.Controls.Add(Me.AdvGrid)
        Me.x_tabpage1.Name = "x_tabpage1"
        Me.x_tabpage1.Size = New System.Drawing.Size(897, 556)
        Me.x_tabpage1.Text = "XtraTabPage1"
        '
        'p_webinfos
        '
        Me.p_webinfos.BackColor = System.Drawing.Color.White
        Me.p_webinfos.Controls.Add(Me.p_webinfosM)
        Me.p_webinfos.Location = New System.Drawing.Point(0, 32)
        Me.p_webinfos.Name = "p_webinfos"
        Me.p_webinfos.Size = New System.Drawing.Size(272, 100)
        Me.p_webinfos.TabIndex = 517
        '
        'p_webinfosM
        '
        Me.p_webinfosM.BackColor = System.Drawing.Color.Transparent
        Me.p_webinfosM.Controls.Add(Me.p_webinfoG)
        Me.p_webinfosM.Location = New System.Drawing.Point(0, 28)
        Me.p_webinfosM.Name = "p_webinfosM"
        Me.p_webinfosM.Size = New System.Drawing.Size(273, 72)
        Me.p_webinfosM.TabIndex = 518
        '
        'p_webinfoG
        '
        Me.p_webinfoG.BackColor = System.Drawing.Color.Transparent
        Me.p_webinfoG.Location = New System.Drawing.Point(0, 0)
        Me.p_webinfoG.Name = "p_webinfoG"
        Me.p_webinfoG.Size = New System.Drawing.Size(273, 32)
        Me.p_webinfoG.TabIndex = 518
        '
        'p_dgtitle
        '
        Me.p_dgtitle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.p_dgtitle.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
        Me.p_dgtitle.Controls.Add(Me.p_displaydgtitle)
        Me.p_dgtitle.Controls.Add(Me.PageYuninfo1)
        Me.p_dgtitle.Location = New System.Drawing.Point(1, 520)
        Me.p_dgtitle.Name = "p_dgtitle"
        Me.p_dgtitle.Size = New System.Drawing.Size(895, 36)
        Me.p_dgtitle.TabIndex = 519
        Me.p_dgtitle.Visible = False
        '
        'p_displaydgtitle
        '
        Me.p_displaydgtitle.BackColor = System.Drawing.Color.FromArgb(CType(224, Byte), CType(224, Byte), CType(224, Byte))
        Me.p_displaydgtitle.curstation = ""
        Me.p_displaydgtitle.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.p_displaydgtitle.ForeColor = System.Drawing.Color.Black
        Me.p_displaydgtitle.infotype = ""
        Me.p_displaydgtitle.Location = New System.Drawing.Point(2, 4)
        Me.p_displaydgtitle.Name = "p_displaydgtitle"
        Me.p_displaydgtitle.Size = New System.Drawing.Size(615, 28)
        Me.p_displaydgtitle.TabIndex = 518
        Me.p_displaydgtitle.todaynum = ""
        Me.p_displaydgtitle.totalnum = ""
        '
        'p_keyword
        '
        Me.p_keyword.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.p_keyword.BackColor = System.Drawing.Color.FromArgb(CType(243, Byte), CType(243, Byte), CType(243, Byte))
        Me.p_keyword.Controls.Add(Me.l_keywordAll)
        Me.p_keyword.Controls.Add(Me.l_keywordCur)
        Me.p_keyword.Controls.Add(Me.b_editGuide)
        Me.p_keyword.Controls.Add(Me.l_spline)
        Me.p_keyword.Controls.Add(Me.l_morekey)
        Me.p_keyword.Location = New System.Drawing.Point(0, 134)
        Me.p_keyword.Name = "p_keyword"
        Me.p_keyword.Size = New System.Drawing.Size(896, 33)
        Me.p_keyword.TabIndex = 471
        '
        'l_keywordAll
        '
        Me.l_keywordAll.BackColor = System.Drawing.Color.FromArgb(CType(204, Byte), CType(136, Byte), CType(0, Byte))
        Me.l_keywordAll.Cursor = System.Windows.Forms.Cursors.Hand
        Me.l_keywordAll.ForeColor = System.Drawing.Color.White
        Me.l_keywordAll.Location = New System.Drawing.Point(168, 7)
        Me.l_keywordAll.Name = "l_keywordAll"
        Me.l_keywordAll.Size = New System.Drawing.Size(32, 20)
        Me.l_keywordAll.TabIndex = 467
        Me.l_keywordAll.Text = "全部"
        Me.l_keywordAll.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'l_keywordCur
        '
        Me.l_keywordCur.BackColor = System.Drawing.Color.Transparent
        Me.l_keywordCur.Cursor = System.Windows.Forms.Cursors.Hand
        Me.l_keywordCur.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.l_keywordCur.ForeColor = System.Drawing.Color.FromArgb(CType(51, Byte), CType(102, Byte), CType(153, Byte))
        Me.l_keywordCur.Location = New System.Drawing.Point(208, 7)
        Me.l_keywordCur.Name = "l_keywordCur"
        Me.l_keywordCur.Size = New System.Drawing.Size(32, 20)
        Me.l_keywordCur.TabIndex = 467
        Me.l_keywordCur.Text = "钢材"
        Me.l_keywordCur.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'b_editGuide
        '
        Me.b_editGuide.BackColor = System.Drawing.Color.Transparent
        Me.b_editGuide.Cursor = System.Windows.Forms.Cursors.Hand
        Me.b_editGuide.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.b_editGuide.ForeColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(87, Byte), CType(152, Byte))
        Me.b_editGuide.Location = New System.Drawing.Point(5, 6)
        Me.b_editGuide.Name = "b_editGuide"
        Me.b_editGuide.Size = New System.Drawing.Size(155, 24)
        Me.b_editGuide.TabIndex = 458
        Me.b_editGuide.Text = "修改我关注的分类和地区>>"
        Me.b_editGuide.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'l_spline
        '
        Me.l_spline.BackColor = System.Drawing.Color.Transparent
        Me.l_spline.Cursor = System.Windows.Forms.Cursors.Hand
        Me.l_spline.Font = New System.Drawing.Font("宋体", 20.0!)
        Me.l_spline.Image = CType(resources.GetObject("l_spline.Image"), System.Drawing.Image)
        Me.l_spline.Location = New System.Drawing.Point(248, 6)
        Me.l_spline.Name = "l_spline"
        Me.l_spline.Size = New System.Drawing.Size(2, 22)
        Me.l_spline.TabIndex = 467
        Me.l_spline.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'l_morekey
        '
        Me.l_morekey.BackColor = System.Drawing.Color.Transparent
        Me.l_morekey.Cursor = System.Windows.Forms.Cursors.Hand
        Me.l_morekey.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.l_morekey.ForeColor = System.Drawing.Color.FromArgb(CType(0, Byte), CType(87, Byte), CType(152, Byte))
        Me.l_morekey.Location = New System.Drawing.Point(264, 5)
        Me.l_morekey.Name = "l_morekey"
        Me.l_morekey.Size = New System.Drawing.Size(112, 24)
        Me.l_morekey.TabIndex = 458
        Me.l_morekey.Text = "更多分类和地区>>"
        Me.l_morekey.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'AdvGrid
        '
        Me.AdvGrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AdvGrid.EmbeddedNavigator.Name = ""
        Me.AdvGrid.Location = New System.Drawing.Point(272, 32)
        Me.AdvGrid.LookAndFeel.SkinName = "Money Twins"
        Me.AdvGrid.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        Me.AdvGrid.LookAndFeel.UseDefaultLookAndFeel = False
        Me.AdvGrid.LookAndFeel.UseWindowsXPTheme = False
        Me.AdvGrid.MainView = Me.AdvView
        Me.AdvGrid.Name = "AdvGrid"
        Me.AdvGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageComboBox3, Me.RepositoryItemComboBox2, Me.RepositoryItemImageComboBox4})
        Me.AdvGrid.Size = New System.Drawing.Size(624, 108)
        Me.AdvGrid.TabIndex = 498
        Me.AdvGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.AdvView})
        '
        'AdvView
        '
        Me.AdvView.Appearance.FocusedCell.BackColor = System.Drawing.Color.FromArgb(CType(122, Byte), CType(150, Byte), CType(253, Byte))
        Me.AdvView.Appearance.FocusedCell.Font = New System.Drawing.Font("宋体", 14.0!)
        Me.AdvView.Appearance.FocusedCell.ForeColor = System.Drawing.Color.White
        Me.AdvView.Appearance.FocusedCell.Options.UseBackColor = True
        Me.AdvView.Appearance.FocusedCell.Options.UseFont = True
        Me.AdvView.Appearance.FocusedCell.Options.UseForeColor = True
        Me.AdvView.Appearance.FocusedRow.BackColor = System.Drawing.Color.White
        Me.AdvView.Appearance.FocusedRow.Font = New System.Drawing.Font("宋体", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.AdvView.Appearance.FocusedRow.ForeColor = System.Drawing.Color.Red
        Me.AdvView.Appearance.FocusedRow.Options.UseBackColor = True
        Me.AdvView.Appearance.FocusedRow.Options.UseFont = True
        Me.AdvView.Appearance.FocusedRow.Options.UseForeColor = True
        Me.AdvView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn22, Me.GridColumn24, Me.GridColumn30, Me.GridColumn31, Me.GridColumn29, Me.GridColumn32})
        Me.AdvView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.None
        Me.AdvView.GridControl = Me.AdvGrid
        Me.AdvView.Name = "AdvView"
        Me.AdvView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.AdvView.OptionsSelection.MultiSelect = True
        Me.AdvView.OptionsView.ShowColumnHeaders = False
        Me.AdvView.OptionsView.ShowGroupPanel = False
        Me.AdvView.OptionsView.ShowIndicator = False
        Me.AdvView.RowHeight = 32
        '
        'GridColumn22
        '
        Me.GridColumn22.Caption = "ID"
        Me.GridColumn22.FieldName = "id"
        Me.GridColumn22.Name = "GridColumn22"
        Me.GridColumn22.OptionsColumn.ReadOnly = True
        Me.GridColumn22.OptionsFilter.AllowAutoFilter = False
        Me.GridColumn22.OptionsFilter.AllowFilter = False
        '
        'GridColumn24
        '
        Me.GridColumn24.AppearanceCell.Font = New System.Drawing.Font("宋体", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.GridColumn24.AppearanceCell.ForeColor = System.Drawing.Color.Red
        Me.GridColumn24.AppearanceCell.Options.UseFont = True
        Me.GridColumn24.AppearanceCell.Options.UseForeColor = True
        Me.GridColumn24.Caption = "信息内容"
        Me.GridColumn24.FieldName = "信息内容"
        Me.GridColumn24.Name = "GridColumn24"
        Me.GridColumn24.OptionsColumn.AllowEdit = False
        Me.GridColumn24.OptionsColumn.AllowIncrementalSearch = False
        Me.GridColumn24.OptionsColumn.AllowMove = False
        Me.GridColumn24.OptionsColumn.AllowSize = False
        Me.GridColumn24.OptionsColumn.ReadOnly = True
        Me.GridColumn24.Visible = True
        Me.GridColumn24.VisibleIndex = 0
        Me.GridColumn24.Width = 290
        '
        'GridColumn30
        '
        Me.GridColumn30.Caption = "istop"
        Me.GridColumn30.FieldName = "istop"
        Me.GridColumn30.Name = "GridColumn30"
        Me.GridColumn30.OptionsColumn.AllowEdit = False
        '
        'GridColumn31
        '
        Me.GridColumn31.Caption = "ID2"
        Me.GridColumn31.FieldName = "ID2"
        Me.GridColumn31.Name = "GridColumn31"
        Me.GridColumn31.OptionsColumn.ReadOnly = True
        '
        'GridColumn29
        '
        Me.GridColumn29.AppearanceCell.Font = New System.Drawing.Font("宋体", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.GridColumn29.AppearanceCell.ForeColor = System.Drawing.Color.Red
        Me.GridColumn29.AppearanceCell.Options.UseFont = True
        Me.GridColumn29.AppearanceCell.Options.UseForeColor = True
        Me.GridColumn29.Caption = "信息内容"
        Me.GridColumn29.FieldName = "信息内容2"
        Me.GridColumn29.Name = "GridColumn29"
        Me.GridColumn29.OptionsColumn.AllowEdit = False
        Me.GridColumn29.OptionsColumn.AllowIncrementalSearch = False
        Me.GridColumn29.OptionsColumn.AllowMove = False
        Me.GridColumn29.OptionsColumn.AllowSize = False
        Me.GridColumn29.OptionsColumn.ReadOnly = True
        Me.GridColumn29.Visible = True
        Me.GridColumn29.VisibleIndex = 1
        Me.GridColumn29.Width = 290
        '
        'GridColumn32
        '
        Me.GridColumn32.Caption = "IsTop2"
        Me.GridColumn32.FieldName = "IsTop2"
        Me.GridColumn32.Name = "GridColumn32"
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
        Me.RepositoryItemImageComboBox4.SmallImages = Me.img_icon
        '
        'x_tabpage2
        '
        Me.x_tabpage2.Appearance.PageClient.BackColor = System.Drawing.Color.White
        Me.x_tabpage2.Appearance.PageClient.Options.UseBackColor = True
        Me.x_tabpage2.Controls.Add(Me.PictureBox4)
        Me.x_tabpage2.Controls.Add(Me.ctlShowInfo)
        Me.x_tabpage2.Controls.Add(Me.Panel3)
        Me.x_tabpage2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.x_tabpage2.Name = "x_tabpage2"
        Me.x_tabpage2.Size = New System.Drawing.Size(897, 556)
        Me.x_tabpage2.Text = "XtraTabPage2"
        '
        'PictureBox4
        '
        Me.PictureBox4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox4.BackgroundImage = CType(resources.GetObject("PictureBox4.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(860, 0)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(88, 602)
        Me.PictureBox4.TabIndex = 485
        Me.PictureBox4.TabStop = False
        '
        'ctlShowInfo
        '
        Me.ctlShowInfo.BackColor = System.Drawing.Color.White
        Me.ctlShowInfo.Location = New System.Drawing.Point(496, 8)
        Me.ctlShowInfo.Name = "ctlShowInfo"
        Me.ctlShowInfo.Size = New System.Drawing.Size(104, 32)
        Me.ctlShowInfo.TabIndex = 534
        Me.ctlShowInfo.Visible = False
        '
        'Panel3
        '
        Me.Panel3.BackgroundImage = CType(resources.GetObject("Panel3.BackgroundImage"), System.Drawing.Image)
        Me.Panel3.Controls.Add(Me.Panel2)
        Me.Panel3.Controls.Add(Me.Label11)
        Me.Panel3.Controls.Add(Me.p_clearborder)
        Me.Panel3.Controls.Add(Me.c_type1)
        Me.Panel3.Controls.Add(Me.l_about)
        Me.Panel3.Controls.Add(Me.b_trackTry)
        Me.Panel3.Controls.Add(Me.b_trackBuy)
        Me.Panel3.Controls.Add(Me.l_state)
        Me.Panel3.Controls.Add(Me.b_open)
        Me.Panel3.Controls.Add(Me.b_bbs)
        Me.Panel3.Controls.Add(Me.Label25)
        Me.Panel3.Controls.Add(Me.l_type1)
        Me.Panel3.Controls.Add(Me.l_type2)
        Me.Panel3.Controls.Add(Me.c_type2)
        Me.Panel3.Controls.Add(Me.c_type3)
        Me.Panel3.Controls.Add(Me.l_yuntrack)
        Me.Panel3.Controls.Add(Me.b_NoticeSupplier)
        Me.Panel3.Controls.Add(Me.l_good1)
        Me.Panel3.Controls.Add(Me.b_message2)
        Me.Panel3.Controls.Add(Me.b_email2)
        Me.Panel3.Controls.Add(Me.l_good2)
        Me.Panel3.Controls.Add(Me.l_type3)
        Me.Panel3.Controls.Add(Me.b_addfee)
        Me.Panel3.Controls.Add(Me.Label30)
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(864, 643)
        Me.Panel3.TabIndex = 484
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.p_webtrackinfoM)
        Me.Panel2.Location = New System.Drawing.Point(598, 232)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(256, 146)
        Me.Panel2.TabIndex = 538
        '
        'p_webtrackinfoM
        '
        Me.p_webtrackinfoM.BackColor = System.Drawing.Color.Transparent
        Me.p_webtrackinfoM.Controls.Add(Me.p_webtrackinfoG)
        Me.p_webtrackinfoM.Location = New System.Drawing.Point(1, 1)
        Me.p_webtrackinfoM.Name = "p_webtrackinfoM"
        Me.p_webtrackinfoM.Size = New System.Drawing.Size(254, 144)
        Me.p_webtrackinfoM.TabIndex = 537
        '
        'p_webtrackinfoG
        '
        Me.p_webtrackinfoG.BackColor = System.Drawing.Color.Transparent
        Me.p_webtrackinfoG.Location = New System.Drawing.Point(0, 0)
        Me.p_webtrackinfoG.Name = "p_webtrackinfoG"
        Me.p_webtrackinfoG.Size = New System.Drawing.Size(254, 32)
        Me.p_webtrackinfoG.TabIndex = 518
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(255, Byte), CType(119, Byte), CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(24, 60)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(368, 17)
        Me.Label11.TabIndex = 536
        Me.Label11.Text = "用一个平台，联多家物流，查全部货物，只需如下三步轻松完成："
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'p_clearborder
        '
        Me.p_clearborder.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.p_clearborder.Controls.Add(Me.tab_tracksearch)
        Me.p_clearborder.Location = New System.Drawing.Point(0, 248)
        Me.p_clearborder.Name = "p_clearborder"
        Me.p_clearborder.Size = New System.Drawing.Size(584, 264)
        Me.p_clearborder.TabIndex = 535
        '
        'tab_tracksearch
        '
        Me.tab_tracksearch.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tab_tracksearch.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(238, Byte), CType(238, Byte), CType(238, Byte))
        Me.tab_tracksearch.Appearance.Options.UseBackColor = True
        Me.tab_tracksearch.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.tab_tracksearch.BorderStylePage = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.tab_tracksearch.Location = New System.Drawing.Point(-1, -1)
        Me.tab_tracksearch.Name = "tab_tracksearch"
        Me.tab_tracksearch.SelectedTabPage = Me.x_TrackSear1
        Me.tab_tracksearch.ShowTabHeader = DevExpress.Utils.DefaultBoolean.[False]
        Me.tab_tracksearch.Size = New System.Drawing.Size(588, 338)
        Me.tab_tracksearch.TabIndex = 481
        Me.tab_tracksearch.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.x_TrackSear1, Me.x_TrackSear2, Me.x_TrackSear3})
        Me.tab_tracksearch.Text = "快件单号查询"
        '
        'x_TrackSear1
        '
        Me.x_TrackSear1.Appearance.PageClient.BackColor = System.Drawing.Color.White
        Me.x_TrackSear1.Appearance.PageClient.Options.UseBackColor = True
        Me.x_TrackSear1.Controls.Add(Me.l_com12)
        Me.x_TrackSear1.Controls.Add(Me.l_com10)
        Me.x_TrackSear1.Controls.Add(Me.l_com11)
        Me.x_TrackSear1.Controls.Add(Me.l_com9)
        Me.x_TrackSear1.Controls.Add(Me.l_arrow)
        Me.x_TrackSear1.Controls.Add(Me.t_trackType)
        Me.x_TrackSear1.Controls.Add(Me.b_trackSear1)
        Me.x_TrackSear1.Controls.Add(Me.t_trackword1)
        Me.x_TrackSear1.Controls.Add(Me.Label12)
        Me.x_TrackSear1.Controls.Add(Me.l_linkSear1)
        Me.x_TrackSear1.Controls.Add(Me.Label17)
        Me.x_TrackSear1.Controls.Add(Me.l_com1)
        Me.x_TrackSear1.Controls.Add(Me.Label19)
        Me.x_TrackSear1.Controls.Add(Me.l_com2)
        Me.x_TrackSear1.Controls.Add(Me.l_com3)
        Me.x_TrackSear1.Controls.Add(Me.l_com4)
        Me.x_TrackSear1.Controls.Add(Me.l_com5)
        Me.x_TrackSear1.Controls.Add(Me.l_com6)
        Me.x_TrackSear1.Controls.Add(Me.l_more)
        Me.x_TrackSear1.Controls.Add(Me.l_com7)
        Me.x_TrackSear1.Controls.Add(Me.l_com8)
        Me.x_TrackSear1.Name = "x_TrackSear1"
        Me.x_TrackSear1.Size = New System.Drawing.Size(588, 338)
        Me.x_TrackSear1.Text = "快件单号查询"
        '
        'l_com12
        '
        Me.l_com12.AutoSize = True
        Me.l_com12.Cursor = System.Windows.Forms.Cursors.Hand
        Me.l_com12.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.l_com12.ForeColor = System.Drawing.Color.FromArgb(CType(87, Byte), CType(87, Byte), CType(87, Byte))
    End Sub


#End Region
End Class
