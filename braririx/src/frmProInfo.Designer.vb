Partial Public Class frmProInfo
	Inherits _lanteFen.FormCss

    Friend WithEvents p_img As System.Windows.Forms.PictureBox
    Friend WithEvents b_buy As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents b_try As System.Windows.Forms.Label
    Friend WithEvents b_down As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents b_pre As System.Windows.Forms.Label
    Friend WithEvents b_next As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents t_version As System.Windows.Forms.Label
    Friend WithEvents l_softsize As System.Windows.Forms.Label
    Friend WithEvents l_img As System.Windows.Forms.Label
    Friend WithEvents l_version1 As System.Windows.Forms.Label
    Friend WithEvents l_version2 As System.Windows.Forms.Label
    Friend WithEvents l_proName As System.Windows.Forms.Label
    Friend WithEvents l_appGroup2 As System.Windows.Forms.Label
    Friend WithEvents l_appGroup1 As System.Windows.Forms.Label
    Friend WithEvents l_bbs2 As System.Windows.Forms.Label
    Friend WithEvents l_bbs1 As System.Windows.Forms.Label
    Friend WithEvents b_close As System.Windows.Forms.Label
    Friend WithEvents l_line0 As System.Windows.Forms.Label
    Friend WithEvents t_content As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents b_comment As System.Windows.Forms.Label
    Friend WithEvents tb_1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tb_2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tb_3 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tb_4 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tb_5 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tb_6 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents p_bbs1 As _lanteFen.MyPanel
    Friend WithEvents l_pagebar1 As _lanteFen.PageBarCmt
    Friend WithEvents p_bbs0 As _lanteFen.MyPanel
    Friend WithEvents tb_bbs As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents p_bbs2 As _lanteFen.MyPanel
    Friend WithEvents p_bbs3 As _lanteFen.MyPanel
    Friend WithEvents p_bbs4 As _lanteFen.MyPanel
    Friend WithEvents p_bbs5 As _lanteFen.MyPanel
    Friend WithEvents p_bbs6 As _lanteFen.MyPanel
    Friend WithEvents l_pagebar2 As _lanteFen.PageBarCmt
    Friend WithEvents l_pagebar3 As _lanteFen.PageBarCmt
    Friend WithEvents l_pagebar4 As _lanteFen.PageBarCmt
    Friend WithEvents l_pagebar5 As _lanteFen.PageBarCmt
    Friend WithEvents l_pagebar6 As _lanteFen.PageBarCmt
    Friend WithEvents rg_type As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents l_price As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents l_desc As System.Windows.Forms.Label
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents imgl_state As System.Windows.Forms.ImageList

    'Form 重写 Dispose，以清理组件列表。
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

    Friend WithEvents t_proName As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents t_description As System.Windows.Forms.Label
    Friend WithEvents l_reply As System.Windows.Forms.LinkLabel
    Friend WithEvents t_answer As System.Windows.Forms.Label
    Friend WithEvents l_name As System.Windows.Forms.Label
    Friend WithEvents l_content As System.Windows.Forms.Label
    Friend WithEvents l_time As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents l_answer As System.Windows.Forms.Label
    Friend WithEvents p_in As _lanteFen.MyPanel
    Friend WithEvents p_cmttype As _lanteFen.MyPanel
    Friend WithEvents p_imgOut As _lanteFen.MyPanel
    Friend WithEvents p_imgIn As _lanteFen.MyPanel
    Friend WithEvents pbox_test As System.Windows.Forms.PictureBox
    Friend WithEvents l_line1 As System.Windows.Forms.Label
    Friend WithEvents l_line3 As System.Windows.Forms.Label
    Friend WithEvents l_line2 As System.Windows.Forms.Label
    Friend WithEvents t_appGroup As System.Windows.Forms.Label
    Friend WithEvents dg As System.Windows.Forms.DataGrid
    Friend WithEvents l_state As System.Windows.Forms.Label
    Friend WithEvents vs1 As System.Windows.Forms.VScrollBar
    Friend WithEvents p_out As _lanteFen.MyPanel
    Friend WithEvents l_progressbg As System.Windows.Forms.Label
    Friend WithEvents l_progress As System.Windows.Forms.Label
    Friend WithEvents l_percent As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents l_setupNum As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents l_tryNum As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents l_buyNum As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents l_dot As System.Windows.Forms.Label
    Friend WithEvents l_latestVersion As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents l_stateMemo As System.Windows.Forms.Label

End Class
