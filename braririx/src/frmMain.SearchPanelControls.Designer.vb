Partial Public Class frmMain
    Inherits _lanteFen.FormCss

    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents b_Sear_10 As System.Windows.Forms.Label
    Friend WithEvents b_Sear_7 As System.Windows.Forms.Label
    Friend WithEvents b_Sear_6 As System.Windows.Forms.Label
    Friend WithEvents b_Sear_5 As System.Windows.Forms.Label
    Friend WithEvents b_Sear_4 As System.Windows.Forms.Label
    Friend WithEvents b_Sear_3 As System.Windows.Forms.Label
    Friend WithEvents b_Sear_2 As System.Windows.Forms.Label
    Friend WithEvents b_Sear_1 As System.Windows.Forms.Label
    Friend WithEvents b_Sear_9 As System.Windows.Forms.Label
    Friend WithEvents p_YunSear1 As System.Windows.Forms.Panel
    Friend WithEvents t_key_s As System.Windows.Forms.TextBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents t_key2 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents t_key1 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents b_AdvanceSearch1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents p_YunSear2 As System.Windows.Forms.Panel
    Friend WithEvents t_key_s2 As System.Windows.Forms.TextBox
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents b_AdvanceSearch2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents b_add As _lanteFen.MyManuLabel
    Friend WithEvents p_webinfosM As System.Windows.Forms.Panel
    Friend WithEvents b_myinfo As _lanteFen.MyManuLabel
    Friend WithEvents b_addinfo As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
End Class
