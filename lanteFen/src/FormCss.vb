' Base form for the application's windows. On load it records the form's name through a page-dot
' data object, passing an extra "1" for a fixed list of form names. Pressing Enter moves focus as
' Tab would, and a mouse press swallows TypeLoadException. Two recursive helpers reset the editor
' controls in a container tree.
Imports System.Windows.Forms.Design

Public Class FormCss
    Inherits System.Windows.Forms.Form
    Public ID As String = ""
    Dim db_online As New _tortaRel.DA_CSOnline

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

        '在 InitializeComponent() 调用之后添加任何初始化

    End Sub

    Public tb As DevExpress.XtraEditors.ButtonEdit
    Public tb1 As DevExpress.XtraEditors.DateEdit

    Private Sub FormCss_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim page_dot As New _tortaRel.DA_PageDot
        ' The match is on Me.Name, so a derived form's Name must equal one of these strings
        ' exactly for the "1" argument to be sent.
        Select Case Me.Name
            Case "frmAddTrackType", "frmAddCustomer", "frmCustomerSear", "frmAddTrackOrder", "frmCompanyInfo", "frmTrackSear", "frmYunTrackAdm", "frmAddTrack", "frmEditTrack", "frmSetCustomer", "frmViewTrack", "frmTrackSearDetail", "frmTrackSearPwd", "frmTrackSearResult"
                page_dot.updateDot(Me.Name, "1")
            Case Else
                page_dot.updateDot(Me.Name)
        End Select
        page_dot = Nothing
    End Sub

    Private Sub keydown1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Posts a Tab keystroke, so focus moves to the next control in tab order; the form
            ' only sees keys pressed in child controls when KeyPreview is enabled.
            SendKeys.Send("{Tab}")
        End If
    End Sub

    ''' <summary>
    ''' The borderless forms drag their window through user32 in their MouseDown handlers; where user32
    ''' is missing (Mono: EntryPointNotFoundException or DllNotFoundException) the press does nothing.
    ''' </summary>
    Protected Overrides Sub OnMouseDown(ByVal e As System.Windows.Forms.MouseEventArgs)
        Try
            MyBase.OnMouseDown(e)
        Catch ex As TypeLoadException
        End Try
    End Sub

    ''' <summary>
    ''' Walks the control tree depth-first and matches controls by runtime type name, so subclasses
    ''' with other type names are skipped; numeric boxes get 0, which is converted to the text "0".
    ''' </summary>
    Public Sub ClearControl(ByVal w As Control)
        Dim t As Control
        For Each t In w.Controls
            If TypeName(t) = "TextBox" Or TypeName(t) = "TextEdit" Or TypeName(t) = "MemoEdit" Or TypeName(t) = "ButtonEdit" Or TypeName(t) = "CalcEdit" Or TypeName(t) = "TimeEdit" Or TypeName(t) = "DateEdit" Or TypeName(t) = "ComboBoxEdit" Then t.Text = ""
            If TypeName(t) = "myTextBoxNumeric" Then t.Text = 0
            If t.Controls.Count > 0 Then
                ClearControl(t)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Shared variant that can be called without a form instance. Unlike ClearControl, it resets
    ''' CalcEdit to "0", SpinEdit to "1" and TimeEdit to "00:00:00", and it leaves myTextBoxNumeric
    ''' untouched.
    ''' </summary>
    Public Shared Sub ClearControl1(ByVal w As Control)
        Dim t As Control
        For Each t In w.Controls
            If TypeName(t) = "TextEdit" Or TypeName(t) = "TextBox" Or TypeName(t) = "MemoEdit" Or TypeName(t) = "ButtonEdit" Or TypeName(t) = "DateEdit" Or TypeName(t) = "ComboBoxEdit" Then t.Text = ""
            If TypeName(t) = "CalcEdit" Then t.Text = "0"
            If TypeName(t) = "SpinEdit" Then t.Text = "1"
            If TypeName(t) = "TimeEdit" Then t.Text = "00:00:00"
            If t.Controls.Count > 0 Then
                ClearControl1(t)
            End If
        Next
    End Sub
End Class
