Imports System.IO
Imports System.Net
Public Class Download2

    ''' <summary>
    ''' downfile is the URL that is fetched and savepath is the local file it is written to; GetSize
    ''' polls the length of savepath to show progress.
    ''' </summary>
    Public downfile, savepath As String
    Public frm As frmProInfo
    Dim downspeed As Long = 0
    Dim downSize As Long = 0
    ''' <summary>
    ''' Set from the response's ContentLength and used by GetSize as the divisor for the percentage.
    ''' </summary>
    Dim totalSize As Long

    ''' <summary>
    ''' Ticks every 200 ms (interval set in New) and calls GetSize, but only between startdown and
    ''' enddown.
    ''' </summary>
    Dim WithEvents timer1 As New Timer
    Public prono As String
    Public proname As String

    Sub New()
        timer1.Interval = 200
    End Sub

    ''' <summary>
    ''' Doubles each single quote so the value can sit inside the quoted SQL literals built in
    ''' download; for example, O'Neil becomes O''Neil.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

    Public Sub download()
        Dim wbc As System.Net.WebClient
        wbc = New System.Net.WebClient

        Dim req As WebRequest
        Dim rep As WebResponse
        Dim MyInvoke As MyInvoke, MyInvoke2 As MyInvoke
        Try
            ' This request is used only to read the content length; the file itself is fetched
            ' separately by WebClient.DownloadFile below.
            req = WebRequest.Create(downfile)
            req.Timeout = 20000

            rep = req.GetResponse()

            totalSize = rep.ContentLength

            MyInvoke = AddressOf startdown
            ' startdown and enddown are run through BeginInvoke, so the timer is switched on and
            ' off on the form's thread.
            frm.BeginInvoke(MyInvoke)

            ' Blocks until the whole file is saved, while timer ticks poll the growing file.
            wbc.DownloadFile(downfile, savepath)
            frm.l_progress.Width = 119
            frm.l_percent.Text = "99%"

            MyInvoke2 = AddressOf enddown
            frm.BeginInvoke(MyInvoke2)
            ' Opens the downloaded file and waits for that process to exit, so 100%, the install
            ' count and the log entry come only afterwards.
            Dim pro As Process = Process.Start(savepath)

            pro.WaitForExit()

            frm.l_progress.Width = 120
            frm.l_percent.Text = "100%"

            frm.l_progress.Visible = False
            frm.l_progressBg.Visible = False
            frm.l_percent.Visible = False
            frm.b_down.Enabled = True

            '更新安装数量
            frm.db_ysPro.update(" setupNum = setupNum + 1 ", " isdel = 0 and proNo = '" & SqlText(prono) & "' ")

            frm.db_ysLog.Insert(" typeNo,ProNo,proName,Mob,Remark,inptMan ", " '2','" & SqlText(prono) & "','" & SqlText(proname) & "','" & SqlText(_lanteFen.PublicInfo.UserName) & "','成功','" & SqlText(_lanteFen.PublicInfo.Name) & "'")
            frm.ReloadState()
        Catch ex As Exception
            MyInvoke2 = AddressOf enddown
            Try
                frm.BeginInvoke(MyInvoke2)
            Catch ex2 As Exception
            End Try
            frm.l_progress.Visible = False
            frm.l_progressBg.Visible = False
            frm.l_percent.Visible = False
            frm.b_down.Enabled = True

            frm.db_ysLog.Insert(" typeNo,ProNo,proName,Mob,Remark,inptMan ", " '2','" & SqlText(prono) & "','" & SqlText(proname) & "','" & SqlText(_lanteFen.PublicInfo.UserName) & "','失败," & Err.Description.Replace("'", "‘") & "','" & SqlText(_lanteFen.PublicInfo.Name) & "'")
            frm.ReloadState()
        End Try

        ' Both the success and the failure paths reach this cleanup; req or rep may still be
        ' Nothing if Create or GetResponse threw.
        If Not rep Is Nothing Then
            rep.Close()
        End If
        If Not req Is Nothing Then
            req.Abort()
        End If
        wbc.Dispose()
    End Sub

    Sub startdown()
        timer1.Enabled = True
    End Sub

    Sub enddown()
        timer1.Enabled = False
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles timer1.Tick
        GetSize()
    End Sub

    Sub GetSize()
        Try
            Dim filesinfo As FileInfo = New FileInfo(savepath)
            If filesinfo.Exists = True Then
                downSize = filesinfo.Length
                ' The percentage is downSize*100/totalSize, rounded. For example, 512000 of
                ' 1024000 bytes gives 50, which is drawn as a width of 60 (1.2 px per percent). It
                ' is capped at 99 so that 100% is set only by download.
                Dim p As Integer = FormatNumber(downSize / (totalSize / 100), 0)
                If p > 99 Then p = 99
                frm.l_progress.Width = 1.2 * p
                frm.l_percent.Text = p & "%"
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Delegate Sub MyInvoke()
End Class
