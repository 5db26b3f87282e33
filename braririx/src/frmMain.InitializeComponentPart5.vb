Imports System.Data.SqlClient
Imports _lanteFen.Basic
Imports _lanteFen.DataCon
Imports _lanteFen.Web
Imports System.IO      '文件操作
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Runtime.Remoting.Messaging
Imports System.Xml.Serialization
Imports CoreFrame.Business
Imports _56Business
Imports System.Web
Imports System.Web.HttpUtility
Imports System.Net.Mail

Partial Public Class frmMain
    Inherits _lanteFen.FormCss


    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMain))
        '
        'Label46
        '
        Label46.TabIndex = 446
        '
        'Label33
        '
        Label33.BackColor = System.Drawing.Color.Transparent
        Label33.ForeColor = System.Drawing.Color.Black
        Label33.Location = New System.Drawing.Point(342, 16)
        Label33.Name = "Label33"
        Label33.Size = New System.Drawing.Size(49, 16)
        Label33.TabIndex = 342
        Label33.Text = "关键字"
        '
        'Label31
        '
        Label31.BackColor = System.Drawing.Color.Transparent
        Label31.ForeColor = System.Drawing.Color.Black
        Label31.Location = New System.Drawing.Point(8, 16)
        Label31.Name = "Label31"
        Label31.Size = New System.Drawing.Size(51, 16)
        Label31.TabIndex = 309
        Label31.Text = "起始地"
        '
        'Label20
        '
        Label20.BackColor = System.Drawing.Color.Transparent
        Label20.ForeColor = System.Drawing.Color.Black
        Label20.Location = New System.Drawing.Point(176, 16)
        Label20.Name = "Label20"
        Label20.Size = New System.Drawing.Size(51, 16)
        Label20.TabIndex = 311
        Label20.Text = "目的地"
        '
        'p_YunSear2
        '
        p_YunSear2.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        p_YunSear2.BackColor = System.Drawing.Color.Transparent
        p_YunSear2.BackgroundImage = CType(resources.GetObject("p_YunSear2.BackgroundImage"), System.Drawing.Image)
        p_YunSear2.Controls.Add(t_key_s2)
        p_YunSear2.Controls.Add(Label48)
        p_YunSear2.Controls.Add(Label42)
        p_YunSear2.Controls.Add(b_AdvanceSearch2)
        p_YunSear2.Location = New System.Drawing.Point(416, 34)
        p_YunSear2.Name = "p_YunSear2"
        p_YunSear2.Size = New System.Drawing.Size(645, 48)
        p_YunSear2.TabIndex = 346
        '
        't_key_s2
        '
        t_key_s2.AutoSize = False
        t_key_s2.BackColor = System.Drawing.Color.White
        t_key_s2.BorderStyle = System.Windows.Forms.BorderStyle.None
        t_key_s2.Font = New System.Drawing.Font("宋体", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        t_key_s2.Location = New System.Drawing.Point(62, 16)
        t_key_s2.MaxLength = 50
        t_key_s2.Name = "t_key_s2"
        t_key_s2.Size = New System.Drawing.Size(448, 18)
        t_key_s2.TabIndex = 449
        t_key_s2.TabStop = False
        t_key_s2.Text = ""
        '
        'Label48
        '
        Label48.BackColor = System.Drawing.Color.Transparent
        Label48.ForeColor = System.Drawing.Color.White
        Label48.Image = CType(resources.GetObject("Label48.Image"), System.Drawing.Image)
        Label48.Location = New System.Drawing.Point(50, 11)
        Label48.Name = "Label48"
        Label48.Size = New System.Drawing.Size(475, 28)
        Label48.TabIndex = 448
        '
        'Label42
        '
        Label42.BackColor = System.Drawing.Color.Transparent
        Label42.ForeColor = System.Drawing.Color.Black
        Label42.Location = New System.Drawing.Point(8, 20)
        Label42.Name = "Label42"
        Label42.Size = New System.Drawing.Size(48, 16)
        Label42.TabIndex = 344
        Label42.Text = "关键字"
        '
        'b_AdvanceSearch2
        '
        b_AdvanceSearch2.Appearance.ForeColor = System.Drawing.Color.Black
        b_AdvanceSearch2.Appearance.Options.UseForeColor = True
        b_AdvanceSearch2.Cursor = System.Windows.Forms.Cursors.Hand
        b_AdvanceSearch2.Image = CType(resources.GetObject("b_AdvanceSearch2.Image"), System.Drawing.Image)
        b_AdvanceSearch2.ImageAlignment = DevExpress.Utils.HorzAlignment.Center
        b_AdvanceSearch2.Location = New System.Drawing.Point(544, 8)
        b_AdvanceSearch2.LookAndFeel.SkinName = "Money Twins"
        b_AdvanceSearch2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        b_AdvanceSearch2.LookAndFeel.UseDefaultLookAndFeel = False
        b_AdvanceSearch2.LookAndFeel.UseWindowsXPTheme = False
        b_AdvanceSearch2.Name = "b_AdvanceSearch2"
        b_AdvanceSearch2.Size = New System.Drawing.Size(72, 32)
        b_AdvanceSearch2.TabIndex = 343
        b_AdvanceSearch2.Text = "搜索"
        '
        'b_addinfo
        '
        b_addinfo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        b_addinfo.BackColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(172, Byte), Integer))
        b_addinfo.Controls.Add(p_YunSear2)
        b_addinfo.Controls.Add(b_Sear_10)
        b_addinfo.Controls.Add(b_Sear_7)
        b_addinfo.Controls.Add(b_Sear_6)
        b_addinfo.Controls.Add(b_Sear_5)
        b_addinfo.Controls.Add(b_Sear_4)
        b_addinfo.Controls.Add(b_Sear_3)
        b_addinfo.Controls.Add(b_Sear_2)
        b_addinfo.Controls.Add(b_Sear_1)
        b_addinfo.Controls.Add(b_Sear_9)
        b_addinfo.Controls.Add(p_YunSear3)
        b_addinfo.Controls.Add(p_l)
        b_addinfo.Controls.Add(p_YunSear1)
        b_addinfo.Controls.Add(Label2)
        b_addinfo.Location = New System.Drawing.Point(0, 0)
        b_addinfo.Name = "b_addinfo"
        b_addinfo.Size = New System.Drawing.Size(1080, 104)
        b_addinfo.TabIndex = 501
        '
        'Label2
        '
        Label2.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(206, Byte), Integer))
        Label2.Cursor = System.Windows.Forms.Cursors.Hand
        Label2.ForeColor = System.Drawing.Color.White
        Label2.Image = CType(resources.GetObject("Label2.Image"), System.Drawing.Image)
        Label2.Location = New System.Drawing.Point(304, 43)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(90, 29)
        Label2.TabIndex = 471
        Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmMain
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1058, 684)
        Me.Controls.Add(Label1)
        Me.Controls.Add(v_bar)
        Me.Controls.Add(p_leftMenuBG)
        Me.Controls.Add(l_typetitle)
        Me.Controls.Add(l_spread)
        Me.Controls.Add(b_displayCs)
        Me.Controls.Add(p_CsOnline)
        Me.Controls.Add(tab_main)
        Me.Controls.Add(StatusBar1)
        Me.Controls.Add(b_addinfo)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = True
        Me.Menu = Me.MainMenu1
        Me.MinimizeBox = True
        Me.Name = "frmMain"
        Me.ShowInTaskbar = True
        Me.Text = "56云平台(客户端) 中国最大的物流信息交换和物流资源交易平台 - Powered By logistics-cloud.example"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Bar_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Bar_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Bar_1, System.ComponentModel.ISupportInitialize).EndInit()
        p_loginTitle.ResumeLayout(False)
        CType(Grid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RepositoryItemTextEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(YunMemberView, System.ComponentModel.ISupportInitialize).EndInit()
        p_l.ResumeLayout(False)
        x_tabpage1.ResumeLayout(False)
        p_webinfos.ResumeLayout(False)
        p_webinfosM.ResumeLayout(False)
        p_dgtitle.ResumeLayout(False)
        p_keyword.ResumeLayout(False)
        CType(AdvGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(AdvView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RepositoryItemImageComboBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RepositoryItemComboBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(RepositoryItemImageComboBox4, System.ComponentModel.ISupportInitialize).EndInit()
        x_tabpage2.ResumeLayout(False)
        Panel3.ResumeLayout(False)
        Panel2.ResumeLayout(False)
        p_webtrackinfoM.ResumeLayout(False)
        p_clearborder.ResumeLayout(False)
        CType(tab_tracksearch, System.ComponentModel.ISupportInitialize).EndInit()
        tab_tracksearch.ResumeLayout(False)
        x_TrackSear1.ResumeLayout(False)
        x_TrackSear2.ResumeLayout(False)
        x_TrackSear3.ResumeLayout(False)
        p_Sear.ResumeLayout(False)
        CType(tab_main, System.ComponentModel.ISupportInitialize).EndInit()
        tab_main.ResumeLayout(False)
        p_CsOnline.ResumeLayout(False)
        p_leftMenu.ResumeLayout(False)
        p_leftMenuBG.ResumeLayout(False)
        p_YunSear3.ResumeLayout(False)
        CType(Me.t_key3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        p_YunSear1.ResumeLayout(False)
        CType(Me.t_key2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.t_key1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        p_YunSear2.ResumeLayout(False)
        b_addinfo.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
