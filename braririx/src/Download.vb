Imports System.Net
Imports System.IO
Imports _lanteFen

''' <summary>
''' Downloads a file from a URL to a local path, opens it and waits for it to exit, while a timer
''' polls the growing file to draw a percentage bar in labels found by index on the form's panel.
''' The caller must set downfile, savepath, index, prono, proname and frm before calling download.
''' The size from the response header is stored in totalSize, and GetSize divides the file's current
''' length by it. startdown and enddown, queued to the form's thread with BeginInvoke, switch the
''' timer on and off. On success or failure, a setup count is raised, a log row is written and the
''' form reloads the entry.
''' </summary>
Public Class Download
    Public downfile, savepath As String
    Public index As Integer
    Public prono, proname As String
    Private l_down, l_try, l_stateMemo, l_progressbg, l_progress, l_percent As Label
    Public frm As YunManage
    Public Sub New()
        AddHandler timer1.Tick, AddressOf Me.Timer1_Tick        '添加计时器事件
        ' At 200 ms the bar updates about five times a second.
        timer1.Interval() = 200     '定义计时器间隔为0.2秒
    End Sub

    Public Sub download()
        Dim wbclient As New WebClient()
        Dim wReq As WebRequest = Nothing
        Dim wpRep As WebResponse = Nothing
        Dim failed As Boolean = False
        Try
            l_stateMemo = (frm.GetMyCtlByName(frm.p_pro, "l_stateMemo_" & index))
            l_try = (frm.GetMyCtlByName(frm.p_pro, "l_try_" & index))
            l_down = (frm.GetMyCtlByName(frm.p_pro, "l_down_" & index))
            l_progress = (frm.GetMyCtlByName(frm.p_pro, "l_progress_" & index))
            l_progressbg = (frm.GetMyCtlByName(frm.p_pro, "l_progressbg_" & index))
            l_percent = (frm.GetMyCtlByName(frm.p_pro, "l_percent_" & index))
            ' A separate request is made only to read ContentLength before DownloadFile fetches
            ' the file itself.
            wReq = System.Net.HttpWebRequest.Create(downfile)
            wReq.Timeout = 20000
            wpRep = wReq.GetResponse
            totalSize = wpRep.ContentLength
            Dim di1 As New MyInvoke(AddressOf startdown)
            frm.BeginInvoke(di1)
            wbclient.DownloadFile(downfile, savepath)
            ' Width 119 of 120 and 99% mean the download is done but the program has not yet
            ' exited; 100% is shown only after WaitForExit returns.
            l_progress.Width = 119
            l_percent.Text = "99%"
            Dim di2 As New MyInvoke(AddressOf enddown)
            frm.BeginInvoke(di2)
            ' Process.Start opens the saved file through the shell, and WaitForExit blocks this
            ' method until that process ends.
            Dim proce As Process = System.Diagnostics.Process.Start(savepath)
            proce.WaitForExit()
            l_progress.Width = 120
            l_percent.Text = "100%"
            l_progress.Visible = False
            l_progressbg.Visible = False
            l_percent.Visible = False
            l_stateMemo.Visible = True
            l_down.Enabled = True
            l_try.Enabled = True
        Catch ex As Exception
            failed = True
            Dim di4 As New MyInvoke(AddressOf enddown)
            frm.BeginInvoke(di4)
            l_progress.Visible = False
            l_progressbg.Visible = False
            l_percent.Visible = False
            l_stateMemo.Visible = True
            ' Database errors are swallowed here so the failure message box still appears.
            Try
                frm.db_ysPro.update(" setupNum = setupNum + 1 ", " isdel = 0 and proNo = '" & SqlText(prono) & "' ")
                ' Apostrophes in the error text become a full-width quote so the SQL literal stays
                ' closed.
                frm.db_ysLog.Insert(" typeNo,ProNo,proName,Mob,Remark,inptMan ", " '2','" & SqlText(prono) & "','" & SqlText(proname) & "','" & SqlText(PublicInfo.UserName) & "','失败," & Err.Description.Replace("'", "‘") & "','" & SqlText(PublicInfo.Name) & "'")
            Catch ex2 As Exception

            End Try
            MsgBox("软件下载安装失败！" & Err.Description)
        End Try
        If Not failed Then
            frm.db_ysPro.update(" setupNum = setupNum + 1 ", " isdel = 0 and proNo = '" & SqlText(prono) & "' ")
            frm.db_ysLog.Insert(" typeNo,ProNo,proName,Mob,Remark,inptMan ", " '2','" & SqlText(prono) & "','" & SqlText(proname) & "','" & SqlText(PublicInfo.UserName) & "','成功','" & SqlText(PublicInfo.Name) & "'")
        End If
        Dim di As New MyInvoke(AddressOf ReloadState)
        frm.BeginInvoke(di)
        Try
            Dim di3 As New MyInvoke(AddressOf ReloadState)
            frm.BeginInvoke(di3)
        Catch ex3 As Exception

        End Try
        If Not wpRep Is Nothing Then wpRep.Close()
        If Not wReq Is Nothing Then wReq.Abort()
        wbclient.Dispose()
    End Sub
    ''' <summary>
    ''' Doubles single quotes for SQL literals, e.g. O'Neil becomes O''Neil; Nothing becomes an
    ''' empty string.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        If value Is Nothing Then Return ""
        Return value.Replace("'", "''")
    End Function
    Delegate Sub MyInvoke()
    Public Sub ReloadState()
        frm.ReloadState(CStr(index))
        frm.ReloadMyPro(CStr(index))
    End Sub
    Public Sub startdown()

        Me.timer1.Enabled = True
    End Sub
    Public Sub enddown()
        Me.timer1.Enabled = False

    End Sub
    Dim downspeed As Int64 = 0
    Dim downSize As Int64 = 0
    Private totalSize As Int64
    Private timer1 As New Timer
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        GetSize()
    End Sub
    Public Sub GetSize()
        Try
            ' The file may not exist until DownloadFile creates it, so early ticks do nothing.
            Dim fileinfo As New IO.FileInfo(savepath)   '检察文件是否存在
            If fileinfo.Exists Then
                downSize = fileinfo.Length
                Dim percent As Integer
                ' With totalSize 2,000,000 and downSize 500,000 this gives 500000/20000 = 25, so
                ' the width is 30.
                percent = FormatNumber(downSize / (totalSize / 100), 0)
                ' Capped at 99 so that 100% waits for the opened program to exit.
                If percent > 99 Then percent = 99
                l_progress.Width = 1.2 * percent
                l_percent.Text = percent & "%"
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
End Class
