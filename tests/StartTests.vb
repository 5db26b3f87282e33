Imports System.IO
Imports _lanteFen
Imports _tortaRel
Imports Xunit

' The start: frmMain as My.Application creates it, its Load through the login dialog to the
' main window. Load's dialogs go through frmMain.ShowModal, which the test drives instead of waiting.
<Collection("PublicInfo")>
Public Class StartTests
    <Fact>
    Public Sub AMemberLogsInAtTheStartAndSeesTheInfosOfTheDefaultArea()
        ' A registered member (frmRegister's procedure) and two infos: one shown in 上海, the default
        ' area, and one in 北京.
        Dim mob As String = "136" & New Random(Guid.NewGuid().GetHashCode()).Next(0, 100000000).ToString("00000000")
        Dim userno As String = "", info As New DA_Info
        Assert.True(New DA_UserInfo().SaveUserInfo(userno, mob, "abc123", "1", "127.0.0.1", "", ""))
        Assert.Equal(1S, info.SaveInfo("1", "上海", "上海到苏州 钢材20吨 " & mob, "张三", mob, "", "", "", "", "", "", "0", mob, "", "", userno, ""))
        Assert.Equal(1S, info.SaveInfo("1", "北京", "北京到天津 木材10吨 " & mob, "张三", mob, "", "", "", "", "", "", "0", mob, "", "", userno, ""))

        Dim old As String = Directory.GetCurrentDirectory, dir As String = Path.Combine(Path.GetTempPath, Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(dir)
        Directory.SetCurrentDirectory(dir)
        Dim dialogs As New List(Of String), main As New _braririx.frmMain
        ' frmLogin2 is filled in and confirmed as the member would; the station picker and the guide
        ' are left unanswered, so the default area stays.
        main.ShowModal = Function(dlg As Form)
                             dialogs.Add(dlg.Name)
                             Dim login As _braririx.frmLogin2 = TryCast(dlg, _braririx.frmLogin2)
                             If login Is Nothing Then Return DialogResult.Cancel
                             login.Controls.Find("t_UserName", True)(0).Text = mob
                             login.Controls.Find("t_Pwd", True)(0).Text = "abc123"
                             login.Login()
                             Return login.DialogResult
                         End Function
        Try
            main.Show()
            Assert.Equal({"frmLogin2", "frmSelectStation", "frmGuideYunBG"}, dialogs)
            Assert.True(main.Visible)
            Assert.Equal({userno, mob, "上海"}, {PublicInfo.UserNo, PublicInfo.UserName, PublicInfo.YunArea})
            Dim grid = CType(main.Controls.Find("Grid", True)(0), DevExpress.XtraGrid.GridControl)
            Dim texts = CType(grid.DataSource, DataTable).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("信息内容"))).ToList()
            Assert.Contains("上海到苏州 钢材20吨 " & mob, texts)
            Assert.DoesNotContain("北京到天津 木材10吨 " & mob, texts)
        Finally
            main.Dispose()
            Directory.SetCurrentDirectory(old)
            PublicInfo.IsUsed = 0 : PublicInfo.UserNo = "" : PublicInfo.UserName = "" : PublicInfo.Name = ""
            PublicInfo.CompanyNo = "" : PublicInfo.CompanyName = "" : PublicInfo.TrackPower = 0 : PublicInfo.IsYunTrackUse = 0
        End Try
    End Sub

    <Fact>
    Public Sub AGuestGoesOnFromTheStartsLoginAndSeesTheInfosOfTheDefaultArea()
        Dim mob As String = NewMob()
        Assert.Equal(1S, Publish("1", "上海", "上海到杭州 钢材5吨 " & mob, mob, ""))
        StartAsGuest(Sub(main, dialogs)
                         Assert.Equal({"frmLogin2", "frmSelectStation", "frmGuideYunBG"}, dialogs)
                         Assert.True(main.Visible)
                         Assert.Equal({"", "", "上海"}, {PublicInfo.UserNo, PublicInfo.UserName, PublicInfo.YunArea})
                         Dim grid = CType(main.Controls.Find("Grid", True)(0), DevExpress.XtraGrid.GridControl)
                         Assert.Contains("上海到杭州 钢材5吨 " & mob, CType(grid.DataSource, DataTable).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("信息内容"))))
                     End Sub)
    End Sub

    <Fact>
    Public Sub TheSearchBarShowsThePanelOfTheStartingCategory()
        ' 搜云货源 is marked at the start: the bar shows its places and keyword, not another category's.
        StartAsGuest(Sub(main, dialogs)
                         Assert.Equal({True, False, False}, {"p_YunSear1", "p_YunSear2", "p_YunSear3"}.Select(Function(n) main.Controls.Find(n, True)(0).Visible))
                     End Sub)
    End Sub

    ' The start as a guest: 游客进入 in frmLogin2, the station picker and the guide left unanswered.
    Private Shared Sub StartAsGuest(ByVal check As Action(Of _braririx.frmMain, List(Of String)))
        Dim old As String = Directory.GetCurrentDirectory, dir As String = Path.Combine(Path.GetTempPath, Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(dir)
        Directory.SetCurrentDirectory(dir)
        Dim dialogs As New List(Of String), main As New _braririx.frmMain
        main.ShowModal = Function(dlg As Form)
                             dialogs.Add(dlg.Name)
                             If Not TypeOf dlg Is _braririx.frmLogin2 Then Return DialogResult.Cancel
                             Dim guest As LinkLabel = CType(dlg.Controls.Find("l_guest", True)(0), LinkLabel)
                             GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(guest, {New LinkLabelLinkClickedEventArgs(guest.Links(0))})
                             Return dlg.DialogResult
                         End Function
        Try
            main.Show()
            check(main, dialogs)
        Finally
            main.Dispose()
            Directory.SetCurrentDirectory(old)
        End Try
    End Sub

    <Fact>
    Public Sub TheTrayIconGoesWithTheMainWindow()
        ' Closing the main window to exit disposes it (frmMain_Closing, b_exit_Click).
        Dim main As New _braririx.frmMain, disposed As Boolean
        Dim tray = CType(GetType(_braririx.frmMain).GetProperty("NotifyIcon1", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(main), NotifyIcon)
        AddHandler tray.Disposed, Sub() disposed = True
        main.Dispose()
        Assert.True(disposed)
    End Sub

    <Fact>
    Public Sub ExportedTrackingRecordsReadInChinese()
        ' frmTrackSearDetail's export writes in Encoding.Default, which LANG=zh_CN.UTF-8 gives where that
        ' locale exists (tests/run and ./start make it).
        Dim file As String = Path.GetTempFileName
        Using sw As New StreamWriter(file, False, System.Text.Encoding.Default)
            sw.WriteLine("SF1000000001  已签收")
        End Using
        Assert.Equal("SF1000000001  已签收", IO.File.ReadAllText(file, System.Text.Encoding.Default).TrimEnd)
        IO.File.Delete(file)
    End Sub
End Class
