' Backdrop form that, once shown, opens the guide returned by NewGuide as a modal dialog at the
' backdrop's own size and location. It closes itself after the guide closes. frmM must be set
' before the timer fires.
Option Strict Off
Option Explicit On 
Imports _lanteFen.FileRelated
Imports _tortaRel.DataAccess
Imports DevExpress.XtraEditors.Controls
Imports _braririx.RemoteService

Public Class frmGuideTrackBG

    Public Sub New()
        MyBase.New()

        'Windows 窗体设计器要求的调用。
        InitializeComponent()

        '在 InitializeComponent() 调用之后添加任何初始化

    End Sub

    Private Sub frmGuideTrackBG_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The short timer lets Load finish and the backdrop appear before ShowDialog blocks.
        Me.Timer1.Interval = 50
        Me.Timer1.Start()
    End Sub
    Public frmM As frmMain
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Stopped first so the timer cannot tick again while the dialog's message loop runs.
        Me.Timer1.Stop()
        Dim frm As Form = NewGuide()
        frm.Size = Me.Size

        frm.StartPosition = FormStartPosition.Manual
        frm.Location = Me.Location
        frm.ShowInTaskbar = False
        frm.ShowDialog()
        frm.Dispose()
        Me.Close()
    End Sub

    ''' <summary>
    ''' The guide this backdrop opens over frmM; frmGuideYunBG opens frmGuideYun instead.
    ''' </summary>
    Protected Overridable Function NewGuide() As Form
        Dim frm As New frmGuideTrack
        frm.frmM = Me.frmM
        Return frm
    End Function

End Class
