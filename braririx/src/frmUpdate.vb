''' <summary>
''' Shows an upgrade prompt whose caller sets type first: on load, 1 shows a must-upgrade message
''' and any other value a suggested one. The content box gets the remark from the first row of
''' Get_VersionInfo("0"), and stays empty if no row returns. Update returns Yes, while cancel and
''' exit just close and dispose.
''' </summary>
Public Class frmUpdate
    Inherits _lanteFen.FormCss
    Dim proc As New _tortaRel.DA_Proc
    Friend type As Short

    Private Sub frmUpdate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Select Case type
            Case 1
                l_Type.Text = "56云平台版本过低，请立即升级！"
            Case Else
                l_Type.Text = "56云平台不是最新版本，建议升级！"
        End Select
        '获取最新版本 
        Dim dt As DataTable = proc.Get_VersionInfo("0")
        If dt.Rows.Count = 0 Then
            Exit Sub
        End If
        t_content.Text = dt.Rows(0)("remark")
    End Sub

    Private Sub b_Update_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_Update.Click
        Me.DialogResult = Windows.Forms.DialogResult.Yes
    End Sub

    Private Sub b_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_Cancel.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub b_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_exit.Click
        Me.Close()
        Me.Dispose()
    End Sub
End Class
