Imports _56BusinessFacade
''' <summary>
''' Asked when the main window closes (frmMain_Closing): Yes hides it to the tray, No quits, Cancel
''' keeps it open. "下次采用同样操作" stores the answer in exitrem.ini as frmSysSet does
''' ("1|0" hide, "1|1" quit), and frmMain_Closing then no longer asks.
''' </summary>
Public Class frmExit
    Dim code As New BF_Code

    Private Sub frmExit_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim a() As String = Convert.ToString(code.ReadExitRem()).Split("|"c)
        If a.Length = 2 AndAlso a(1) = "1" Then r_2.Checked = True
    End Sub

    Private Sub b_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_ok.Click
        If c_rem.Checked Then code.SaveExitRem("1|" & IIf(r_1.Checked, "0", "1"))
        Me.DialogResult = IIf(r_1.Checked, DialogResult.Yes, DialogResult.No)
    End Sub
End Class
