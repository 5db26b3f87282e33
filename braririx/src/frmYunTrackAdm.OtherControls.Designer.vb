Partial Public Class frmYunTrackAdm
    Inherits _lanteFen.FormCss

    Friend WithEvents B_CompanyInfo As System.Windows.Forms.Panel
    Friend WithEvents B_exitsys As System.Windows.Forms.Panel
    Friend WithEvents b_Sort As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lnk_help4 As System.Windows.Forms.LinkLabel
    Friend WithEvents lnk_help5 As System.Windows.Forms.LinkLabel
    Friend WithEvents lnk_help6 As System.Windows.Forms.LinkLabel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Orderchk As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents b_SendCustomer As System.Windows.Forms.Label
    Friend WithEvents b_SendSMS As System.Windows.Forms.Label
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
End Class
