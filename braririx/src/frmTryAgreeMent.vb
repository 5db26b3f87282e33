' Shows an agreement text and reports whether the user accepted it. On load it reads one
' information record from the business layer and puts its title and content on the form. Each
' button sets a DialogResult, which closes the form when it is shown as a dialog.
Imports _56BusinessFacade
Imports System.Data
Public Class frmTryAgreeMent
    Inherits _lanteFen.FormCss

#Region " Windows 窗体设计器生成的代码 "

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

        '在 InitializeComponent() 调用之后添加任何初始化

    End Sub


#End Region

    Private Sub frmTryAgreeMent_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Dim BF_Info As New BF_Information
            Dim tb As DataTable
            ' Record id 2 is fixed here; if the table has no rows, the designer texts stay.
            tb = BF_Info.getInfoById(2)
            If tb.Rows.Count > 0 Then
                With tb.Rows(0)
                    Me.Text = .Item("InfoTitle")
                    l_InfoTitle.Text = .Item("InfoTitle")
                    m_InfoContent.Text = .Item("InfoContent")

                End With

            End If
        Catch ex As Exception
            ' Any read failure is only shown to the user, and the form still opens.
            MsgBox(Err.Description)

        End Try
    End Sub

    Private Sub b_Agree_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_Agree.Click
        ' Yes means agree and No means disagree, so a caller using ShowDialog can test the result.
        Me.DialogResult = DialogResult.Yes

    End Sub

    Private Sub b_DisAgree_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_DisAgree.Click
        Me.DialogResult = DialogResult.No

    End Sub
End Class
