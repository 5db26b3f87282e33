Imports System.Reflection
Imports _lanteFen
Imports _tortaRel
Imports Xunit

' Every form and control of the program can be created and shown: its designer finds each resource
' it reads and each control it builds, and the files it reads from the program's folder are there.
' Then the jobs of single forms, each shown as its caller opens it, without the caller's dialogs.
Public Class FormsTests
    <Fact>
    Public Sub EveryFormOpensWithItsResources()
        Dim failed As New List(Of String)
        Dim types = GetType(_braririx.frmMain).Assembly.GetTypes().Concat(GetType(_lanteFen.FormCss).Assembly.GetTypes())
        For Each t As Type In types.Where(Function(x) GetType(Control).IsAssignableFrom(x) AndAlso Not x.IsAbstract AndAlso x.GetConstructor(Type.EmptyTypes) IsNot Nothing)
            Dim c As Control
            Try
                c = CType(Activator.CreateInstance(t), Control)
            Catch ex As TargetInvocationException
                failed.Add(t.Name & ": " & ex.InnerException.ToString)
                Continue For
            End Try
            ' frmMain's Load asks for the login and closes the program without one: StartTests drive it.
            If TypeOf c Is _braririx.frmMain Then c.Dispose() : Continue For
            Dim f As Form = TryCast(c, Form)
            If f Is Nothing Then
                f = New Form
                f.Controls.Add(c)
            End If
            CloseDialogsOf(f)
            Try
                f.Show()
                Application.DoEvents()
            Catch ex As Exception When TypeOf ex Is Resources.MissingManifestResourceException OrElse TypeOf ex Is IO.FileNotFoundException
                failed.Add(t.Name & ": " & ex.Message)
            Catch ex As Exception
                ' What a form's Load does with the database is tested by the jobs' own tests.
            End Try
            f.Dispose()
        Next
        Assert.True(failed.Count = 0, String.Join(Environment.NewLine, failed))
    End Sub

    <Fact>
    Public Sub AreaNavigationOffersThePlacesAndListsTheInfosOfThePickedOne()
        ' 地区导航 (frmMain.b_addYun): the picker of InitType -1, then the search of 起始地 (SearchWay 1).
        Dim mob As String = NewMob()
        Assert.Equal(1S, Publish("1", "北京", "北京到天津 木材10吨 " & mob, mob, ""))
        Dim key As String
        Using pick As New _braririx.frmMoreKeyWords
            pick.InitType = -1
            pick.Show()
            Dim boxes = pick.Controls.Find("g1", True)(0).Controls.OfType(Of CheckBox)().ToList()
            Assert.Contains("北京", boxes.Select(Function(b) b.Text))
            Assert.DoesNotContain("整车", boxes.Select(Function(b) b.Text))
            boxes.First(Function(b) b.Text = "北京").Checked = True
            CType(pick.Controls.Find("b_ok", True)(0), Button).PerformClick()
            Assert.Equal(DialogResult.Yes, pick.DialogResult)
            key = pick.SearKey
        End Using
        Using search As New _braririx.frmSearchYunInfo
            search.SearFlag = 1 : search.SearchWay = 1
            search.Controls.Find("t_key1", True)(0).Text = key
            search.Show()
            Dim grid = CType(search.Controls.Find("Grid", True)(0), DevExpress.XtraGrid.GridControl)
            Assert.Contains(CType(grid.DataSource, DataTable).Rows.Cast(Of DataRow)(), Function(r) CStr(r("drawStr")).Contains(mob))
        End Using
    End Sub

    <Fact>
    Public Sub TheMemberSearchShowsItsKeywordInTheSummary()
        ' 搜云车主 with a keyword: the summary shows the keys of categories 9 and 10 from its first two slots.
        Using search As New _braririx.frmSearchYunInfo
            search.SearFlag = 10 : search.SearchWay = 3
            search.Controls.Find("t_key_s3", True)(0).Text = "steel"
            search.Show()
            Dim label = CType(search.Controls.Find("l_search_t", True)(0), _lanteFen.displaySearchLabel)
            Assert.Contains("steel", {label.SearKey1, label.SearKey2})
        End Using
    End Sub

    <Fact>
    Public Sub TheStoreShowsTheTrialOfTrackingOnTheUser()
        ' 申请试用 of 云跟踪 (P00006) after the agreement: the trial of 免费试用开通 on UserInfo, then the store's row.
        Dim mob As String = Nothing, userno As String = NewUser(mob), proc As New DA_Proc
        PublicInfo.UserNo = userno : PublicInfo.UserName = mob
        Try
            PublicInfo.CompanyNo = proc.SaveCompanyInfo(mob, "试用用户" & mob)
            Dim tryTime As String = Now.Date.AddDays(proc.GetUseDay(mob, "track")).ToString("yyyy-MM-dd")
            TextRun("update [braririx].dbo.UserInfo set trackPower = 2, trackTryTime = @p0 where isdel = 0 and userno = @p1", "@p0", tryTime, "@p1", userno)
            Using f As New Form, store As New _braririx.YunManage
                f.Controls.Add(store)
                f.Show()
                Dim i As Integer = Enumerable.Range(0, 6).First(Function(n) store.Controls.Find("l_name_" & n, True)(0).Text.StartsWith("云跟踪"))
                Assert.Equal("试用期至" & tryTime, store.Controls.Find("l_stateMemo_" & i, True)(0).Text)
                Assert.False(store.Controls.Find("l_try_" & i, True)(0).Enabled)
            End Using
        Finally
            ResetPublicInfo()
        End Try
    End Sub

    <Fact>
    Public Sub ACartRowOpensInItsEditForm()
        ' frmBuy of 订单管理 (P00001): the member's company, its MemberInfo row and the cart row; frmCarList opens the row.
        Dim mob As String = Nothing, userno As String = NewUser(mob)
        PublicInfo.UserNo = userno : PublicInfo.UserName = mob
        Try
            PublicInfo.CompanyNo = New DA_Proc().SaveCompanyInfo(mob, "试用用户" & mob)
            Call New _56BusinessFacade.DA_MemberInfo().insert("memberno,membername,inptman", "'" & PublicInfo.CompanyNo & "','试用用户','" & mob & "'")
            Call New DA_YunCarList().update(" insert into [braririx].dbo.YunStoreCart (productno, productName, PayType, Price, ProductTime, UserNo, UserName, LinkTel, remark, IpAddress, inptMan) values ('P00001','订单管理','0','150','3','" & userno & "','张三','" & mob & "','','127.0.0.1','" & mob & "') ")
            Using edit As New _braririx.frmBuyEdit
                edit.ID = CStr(New DA_YunCarList().Info("id", " and UserNo = '" & userno & "'", "").Rows(0)(0))
                edit.Show()
                Assert.False(edit.IsDisposed)
                Assert.Equal("订单管理", edit.Controls.Find("t_proname", True)(0).Text)
                ' 按年支付 shows its drop-down where the monthly one is.
                Dim at As Point = edit.Controls.Find("t_producttime1", True)(0).Location
                CType(edit.Controls.Find("c_paytype1", True)(0), RadioButton).Checked = True
                Assert.Equal(at, edit.Controls.Find("t_producttime2", True)(0).Location)
            End Using
        Finally
            ResetPublicInfo()
        End Try
    End Sub

    <Fact>
    Public Sub AnInfosWindowNamesItsStations()
        ' One info of 上海 with no stations picked (its stations are read), a 云配送 posted in 北京 for 吉林.
        Dim mob As String = NewMob()
        Assert.Equal(1S, Publish("1", "上海", "货源 " & mob, mob, ""))
        Assert.Equal(1S, Publish("8", "北京", "配送 " & mob, mob, "", "吉林"))
        Dim ids = New DA_Info().Info("id", " and mob = '" & mob & "'", " order by id").Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("id"))).ToList()
        Dim titles As New List(Of String)
        For Each id As String In ids
            Using view As New _braririx.frmViewInfo
                view.ID = id
                view.Show()
                titles.Add(view.Text & " " & view.Controls.Find("l_area", True)(0).Text)
            End Using
        Next
        Assert.Equal({"云货源  上海站 有效地区：上海", "云配送  吉林站 有效地区：吉林"}, titles)
    End Sub

    ' A message box that a form's Load raises is answered after a moment, so that no test waits on it.
    Private Shared Sub CloseDialogsOf(ByVal owner As Form)
        Dim t As New Timer With {.Interval = 1500}
        AddHandler t.Tick, Sub()
                               For Each open As Form In Application.OpenForms.Cast(Of Form).ToArray()
                                   If open.Modal Then open.Close()
                               Next
                           End Sub
        AddHandler owner.Disposed, Sub() t.Dispose()
        t.Start()
    End Sub
End Class
