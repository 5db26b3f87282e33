Imports _56BusinessFacade
Partial Public Class frmSysSet

    Public Sub New()
        MyBase.New()

        '该调用是 Windows Form 设计器所必需的。
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' One instance both reads the setting on load and saves it on click.
    ''' </summary>
    Dim code As New BF_Code
    Private Sub frmSysSet_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim exitRem As String
        Dim parts() As String
        exitRem = code.ReadExitRem
        parts = exitRem.Split("|"c)
        ' Only a value with exactly two "|" fields, such as "1|0", updates the controls; otherwise
        ' the designer defaults stay.
        If parts.Length = 2 Then
            c_rem.Checked = IIf(parts(0) = "1", True, False)
            If parts(1) = "0" Then
                r_1.Checked = True
            Else
                r_2.Checked = True
            End If
        End If
    End Sub

    Private Sub b_add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_add.Click
        If r_1.Checked Then
            ' Builds the format Load parses, e.g. c_rem checked with r_1 gives "1|0".
            code.SaveExitRem(IIf(c_rem.Checked, "1", "0") & "|0")
        Else
            code.SaveExitRem(IIf(c_rem.Checked, "1", "0") & "|1")
        End If
        MsgBox("托盘设置成功！", , "56云提示")
        ' The form closes only after the modal message box is dismissed.
        Me.Close()
    End Sub
End Class
