''' <summary>
''' The dimmed backdrop of the first-start guide of the main window (frmMain_Load): frmGuideTrackBG,
''' opening frmGuideYun instead of frmGuideTrack.
''' </summary>
Public Class frmGuideYunBG
    Inherits frmGuideTrackBG

    Public Sub New()
        MyBase.New()
        Me.Name = "frmGuideYunBG"
    End Sub

    Protected Overrides Function NewGuide() As Form
        Dim frm As New frmGuideYun
        frm.frmM = Me.frmM
        Return frm
    End Function
End Class
