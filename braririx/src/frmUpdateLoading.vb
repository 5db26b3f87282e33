Partial Public Class frmUpdateLoading
    Inherits _lanteFen.FormCss
    Public fileName As String
    ''' <summary>
    ''' Holds the server's Content-Length for requestFileName; it stays 0 until Load reads it, and
    ''' Timer1_Tick draws nothing while it is 0 or less.
    ''' </summary>
    Private totalLength As Integer = 0
    Public requestFileName As String
    ''' <summary>
    ''' A Short, so the Double ratio computed in Timer1_Tick is rounded into it.
    ''' </summary>
    Dim percent As Short

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private t1 As Threading.Thread
    Private Sub frmUpdateLoading_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The download thread starts before the size request, so the file may already be
            ' growing when totalLength is set; the timer starts only after the size is known.
            T1 = New Threading.Thread(AddressOf Down)
            t1.Start()
            ' This request is made only to read ContentLength, and its response is closed without
            ' reading the body.
            Dim myRequest As System.Net.HttpWebRequest = System.Net.WebRequest.Create(requestFileName)
            Dim myReponse As System.Net.HttpWebResponse = myRequest.GetResponse
            totalLength = myReponse.ContentLength
            myReponse.Close()
            Me.Timer1.Start()
        Catch ex As Exception
            Me.Timer1.Stop()
            MsgBox("自动更新失败, 请至官网手动下载最新版本或拨打服务热线400-000-0000！", MsgBoxStyle.Information, "56云提示")
            Me.Close()
        End Try
    End Sub
    Public Sub Down()
        Try
            OnUI(AddressOf BeginDown)
            Dim wc As System.Net.WebClient = New System.Net.WebClient
            ' DownloadFile blocks this thread until the whole file is written to fileName; only
            ' then is the file launched and the form told the download is done.
            wc.DownloadFile(requestFileName, fileName)
            System.Diagnostics.Process.Start(fileName)
            OnUI(AddressOf EndDown)
        Catch ex As Exception
            OnUI(AddressOf FailDown)
        End Try

    End Sub

    ' Down runs on t1 from Load, or directly on the caller's thread: a form step goes to the form's
    ' thread when it is another one, and is dropped once the form's window is gone.
    Private Sub OnUI(ByVal m As System.Windows.Forms.MethodInvoker)
        If Me.IsDisposed Then
            Exit Sub
        ElseIf Not Me.InvokeRequired Then
            m()
        ElseIf Me.IsHandleCreated Then
            Me.BeginInvoke(m)
        End If
    End Sub

    Private Sub BeginDown()
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
    End Sub

    Private Sub EndDown()
        Me.Cursor = System.Windows.Forms.Cursors.Default
        ' Setting DialogResult on a form shown with ShowDialog also closes it.
        Me.DialogResult = DialogResult.Yes
    End Sub

    Private Sub FailDown()
        Me.Timer1.Stop()
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Close()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            Dim fl As New System.IO.FileInfo(fileName)
            If totalLength <= 0 OrElse Not fl.Exists Then Exit Sub
            ' Example: 512000 of 1024000 bytes gives 0.5 * 100 = 50, so the bar is 200 pixels wide
            ' and the label reads 50%.
            percent = fl.Length / totalLength * 100
            p_Loading.Size = New System.Drawing.Size(4 * percent, 20)
            Me.p_Loading.Update()
            l_Num.Text = "已完成 " & percent & "%"
            Me.l_Num.Update()
        Catch ex As Exception
            ' Any error while reading the file size or drawing the bar closes the form.
            Me.Close()
        End Try
    End Sub

    Private Sub frmUpdateLoading_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Closing the form for any reason aborts the download thread.
        T1.Abort()
    End Sub

    Private Sub b_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_exit.Click
        Me.Close()
        Me.Dispose()
    End Sub
End Class
