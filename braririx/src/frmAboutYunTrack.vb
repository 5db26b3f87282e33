' Shows a help window whose browser pane loads one of seven local HTML pages from the help folder
' under the application's startup directory, picked by the page code htype. A caller sets htype
' before the form loads, and Load then calls DisplayContent, which greys the matching side button
' and navigates the browser. Each side-button click clears every highlight with ClearBackColor,
' greys itself, stores its code in htype and calls DisplayContent again, so htype is the one
' record of which page is current. Hover handlers read htype to keep the current button grey, and
' a mouse press on the form body becomes a title-bar drag that moves the window.
Imports System.Runtime.InteropServices
Public Class frmAboutYunTrack

    Declare Function SendMessage Lib "user32" Alias "SendMessageA" (ByVal hwnd As Integer, ByVal wMsg As Integer, _
     ByVal wParam As Integer, ByVal lParam As Integer) As Integer
    Private Declare Sub ReleaseCapture Lib "User32" Alias "ReleaseCapture" ()

    ''' <summary>
    ''' Windows message for a left press in the non-client area; paired with the HTCAPTION hit-test
    ''' code it makes the system treat a press as a press on the caption bar.
    ''' </summary>
    Const WM_NCLBUTTONDOWN As Integer = &HA1
    Const HTCAPTION As Integer = 2
    ''' <summary>
    ''' Current page code, 0 to 6, matching the Case branches in DisplayContent. It is public so a
    ''' caller can pick the opening page; it must be set before the form loads, or page 0 is shown.
    ''' </summary>
    Public htype As Int16 = 0

    'type=1，不登录查询使用说明
    'type=0 关于云跟踪

    Private Sub frmAboutYunTrack_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The first page follows whatever htype held when the form was shown.
        DisplayContent()
    End Sub

    ''' <summary>
    ''' Maps htype to a button and a page: 0 gives aboutyuntrack.html, and n from 1 to 6 gives
    ''' helpn.html, so htype = 3 greys b_accounthelp and opens help\help3.html. A code outside 0 to
    ''' 6 matches no Case, so nothing is greyed and the browser keeps its current page.
    ''' </summary>
    Function DisplayContent()
        ' Any exception from highlighting or navigating is caught here, and the method returns
        ' without changing anything more.
        Try
            Select Case htype
                Case 0
                    b_about.BackColor = Color.FromArgb(227, 227, 227)
                    web_YunInfo.Navigate(Application.StartupPath + "\help\aboutyuntrack.html")
                Case 1
                    b_searchhelp.BackColor = Color.FromArgb(227, 227, 227)
                    web_YunInfo.Navigate(Application.StartupPath + "\help\help1.html")
                Case 2
                    b_applyhelp.BackColor = Color.FromArgb(227, 227, 227)
                    web_YunInfo.Navigate(Application.StartupPath + "\help\help2.html")
                Case 3
                    b_accounthelp.BackColor = Color.FromArgb(227, 227, 227)
                    web_YunInfo.Navigate(Application.StartupPath + "\help\help3.html")
                Case 4
                    b_orderhelp.BackColor = Color.FromArgb(227, 227, 227)
                    web_YunInfo.Navigate(Application.StartupPath + "\help\help4.html")
                Case 5
                    b_customerhelp.BackColor = Color.FromArgb(227, 227, 227)
                    web_YunInfo.Navigate(Application.StartupPath + "\help\help5.html")
                Case 6
                    b_trackhelp.BackColor = Color.FromArgb(227, 227, 227)
                    web_YunInfo.Navigate(Application.StartupPath + "\help\help6.html")
            End Select


        Catch ex As Exception

        End Try
    End Function

    '按钮事件
    Private Sub b_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_exit.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub b_about_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_about.Click
        ' Every button is reset to white before this one is greyed, so only one side button shows
        ' as selected. The same clear, grey, set, display order is used by all six click handlers
        ' below.
        ClearBackColor()
        b_about.BackColor = Color.FromArgb(227, 227, 227)
        htype = 0
        DisplayContent()
    End Sub
    Private Sub b_searchhelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_searchhelp.Click
        ClearBackColor()
        b_searchhelp.BackColor = Color.FromArgb(227, 227, 227)
        htype = 1
        DisplayContent()
    End Sub

    Private Sub b_applyhelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_applyhelp.Click
        ClearBackColor()
        b_applyhelp.BackColor = Color.FromArgb(227, 227, 227)
        htype = 2
        DisplayContent()
    End Sub

    Private Sub b_accounthelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_accounthelp.Click
        ClearBackColor()
        b_accounthelp.BackColor = Color.FromArgb(227, 227, 227)
        htype = 3
        DisplayContent()
    End Sub

    Private Sub b_orderhelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_orderhelp.Click
        ClearBackColor()
        b_orderhelp.BackColor = Color.FromArgb(227, 227, 227)
        htype = 4
        DisplayContent()
    End Sub

    Private Sub b_customerhelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_customerhelp.Click
        ClearBackColor()
        b_customerhelp.BackColor = Color.FromArgb(227, 227, 227)
        htype = 5
        DisplayContent()
    End Sub

    Private Sub b_trackhelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_trackhelp.Click
        ClearBackColor()
        b_trackhelp.BackColor = Color.FromArgb(227, 227, 227)
        htype = 6
        DisplayContent()
    End Sub

    Private Sub b_about_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles b_about.MouseEnter
        ' The current page's button stays grey: hover changes are skipped when this button's code
        ' equals htype. For example, with htype = 4, entering b_about turns it grey and leaving
        ' turns it white, while b_orderhelp does not change. The other hover pairs apply the same
        ' rule with their own codes.
        If htype = 0 Then Exit Sub
        b_about.BackColor = Color.FromArgb(227, 227, 227)
    End Sub

    Private Sub b_about_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles b_about.MouseLeave
        If htype = 0 Then Exit Sub
        b_about.BackColor = Color.White
    End Sub

    Private Sub b_orderhelp_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles b_orderhelp.MouseEnter
        If htype = 4 Then Exit Sub
        b_orderhelp.BackColor = Color.FromArgb(227, 227, 227)
    End Sub

    Private Sub b_orderhelp_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles b_orderhelp.MouseLeave
        If htype = 4 Then Exit Sub
        b_orderhelp.BackColor = Color.White
    End Sub

    Private Sub b_customerhelp_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles b_customerhelp.MouseEnter
        If htype = 5 Then Exit Sub
        b_customerhelp.BackColor = Color.FromArgb(227, 227, 227)
    End Sub

    Private Sub b_customerhelp_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles b_customerhelp.MouseLeave
        If htype = 5 Then Exit Sub
        b_customerhelp.BackColor = Color.White
    End Sub

    Private Sub b_trackhelp_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles b_trackhelp.MouseEnter
        If htype = 6 Then Exit Sub
        b_trackhelp.BackColor = Color.FromArgb(227, 227, 227)
    End Sub

    Private Sub b_trackhelp_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles b_trackhelp.MouseLeave
        If htype = 6 Then Exit Sub
        b_trackhelp.BackColor = Color.White
    End Sub
    Private Sub b_searchhelp_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles b_searchhelp.MouseEnter
        If htype = 1 Then Exit Sub
        b_searchhelp.BackColor = Color.FromArgb(227, 227, 227)
    End Sub

    Private Sub b_searchhelp_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles b_searchhelp.MouseLeave
        If htype = 1 Then Exit Sub
        b_searchhelp.BackColor = Color.White
    End Sub

    Private Sub b_applyhelp_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles b_applyhelp.MouseEnter
        If htype = 2 Then Exit Sub
        b_applyhelp.BackColor = Color.FromArgb(227, 227, 227)
    End Sub

    Private Sub b_applyhelp_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles b_applyhelp.MouseLeave
        If htype = 2 Then Exit Sub
        b_applyhelp.BackColor = Color.White
    End Sub

    Private Sub b_accounthelp_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles b_accounthelp.MouseEnter
        If htype = 3 Then Exit Sub
        b_accounthelp.BackColor = Color.FromArgb(227, 227, 227)
    End Sub

    Private Sub b_accounthelp_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles b_accounthelp.MouseLeave
        If htype = 3 Then Exit Sub
        b_accounthelp.BackColor = Color.White
    End Sub

    ''' <summary>
    ''' Sets all seven side buttons to white; the click handlers call it first and then re-grey the
    ''' chosen one.
    ''' </summary>
    Function ClearBackColor()
        b_about.BackColor = Color.White
        b_orderhelp.BackColor = Color.White
        b_customerhelp.BackColor = Color.White
        b_trackhelp.BackColor = Color.White
        b_searchhelp.BackColor = Color.White
        b_applyhelp.BackColor = Color.White
        b_accounthelp.BackColor = Color.White
    End Function

    Private Sub frmAboutYunTrack_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown
        ' The form holds mouse capture while the button is down, so capture is released first,
        ' letting the system start its own drag loop.
        ReleaseCapture()
        ' Sends a caption-bar press to this window, so Windows moves the form for as long as the
        ' button is held, just as if the user had dragged the title bar.
        SendMessage(CInt(Me.Handle.ToInt64), WM_NCLBUTTONDOWN, HTCAPTION, 0)
    End Sub


End Class
