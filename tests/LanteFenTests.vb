Imports _lanteFen
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports Xunit

' The rules of lanteFen the jobs rest on.
Public Class LanteFenTests
    <Fact>
    Public Sub StrOpAcceptsWhatTheFormsCheck()
        ' Only accepted values: a refused one shows a message box, which a timer closes so that the
        ' check fails instead of waiting. Full-width input is made half-width first.
        Using t As New Timer With {.Interval = 2000}
            AddHandler t.Tick, Sub() Application.OpenForms.Cast(Of Form).Where(Function(f) f.Modal).ToList.ForEach(Sub(f) f.Close())
            t.Start()
            Assert.True(StrOp.Vaild(StrOp.ToDBC("１３８００１３８０００"), 1, "手机号码"))
            Assert.True(StrOp.Vaild("li.si-1@mail.example.com", 2, "邮箱地址"))
            Assert.True(StrOp.Vaild("021-55550100", 4, "联系方式"))
            Assert.True(StrOp.Vaild("10001", 5, "QQ号码"))
            Assert.True(StrOp.Vaild("abc123", 6, "密码"))
            Assert.True(StrOp.Vaild("KH0001", 7, "客户编号"))
            Assert.True(StrOp.Vaild("1", 8, "查询密码"))
        End Using
        Assert.ThrowsAny(Of ArgumentException)(Function() StrOp.Vaild("1", 9, "x"))
    End Sub

    <Fact>
    Public Sub StrOpConvertsTheTextTheJobsSave()
        Assert.Equal("AB 12", StrOp.ToDBC("ＡＢ　１２"))
        Assert.Equal("O’Neil", StrOp.ReplaceYH("O'Neil"))
        Assert.Equal("", StrOp.ReplaceYH(Nothing))
        ' A customer "id/name" (frmAddTrackOrder) splits at its first slash.
        Assert.Equal({"KH0001", "张三/李四"}, {StrOp.LeftStr("KH0001/张三/李四"), StrOp.RightStr("KH0001/张三/李四")})
        Assert.Equal({"张三", "张三"}, {StrOp.LeftStr("张三"), StrOp.RightStr("张三")})
        ' SQL words are cut out (and the text lowercased); other text keeps its case.
        Assert.Equal(" 货物", StrOp.UrlFilter("SELECT 货物"))
        Assert.Equal("Zhang 货物", StrOp.UrlFilter("Zhang 货物"))
        ' The station of a place: the first of the list found in the text.
        Assert.Equal("北京", StrOp.GetStation("上海到北京"))
        Assert.Equal("", StrOp.GetStation("东京"))
        Assert.Equal("北京,上海", StrOp.IsExistStation("北京,东京,上海"))
    End Sub

    <Fact>
    Public Sub PublicClassCutsTextAndShowsDates()
        ' Widths count a Chinese character as two; a cut text ends with "..".
        Assert.Equal("ab", PublicClass.SubChar("ab中文", 3))
        Assert.Equal("ab中", PublicClass.SubChar("ab中文", 4))
        Assert.Equal("abcd..", PublicClass.GetSubChar("abcdefgh", 6))
        Assert.Equal("中文", PublicClass.GetSubChar("中文", 6))
        Assert.Null(PublicClass.GetSubChar("", 6))
        Dim at As DateTime = Date.Today.AddHours(8).AddMinutes(5)
        Assert.Equal(" 今天 08:05 ", PublicClass.ShowDate(at))
        Assert.Equal(" 昨天 08:05 ", PublicClass.ShowDate(at.AddDays(-1)))
        Assert.Equal(" 前天 08:05 ", PublicClass.ShowDate(at.AddDays(-2)))
        Assert.Equal("2020-01-02 08:05 ", PublicClass.ShowDate(#1/2/2020 8:05:00 AM#))
        Assert.Equal(" 1分钟前 ", PublicClass.ShowDateToMinute(Now))
    End Sub

    <Fact>
    Public Sub BorderlessFormsIgnoreAPressWhereUser32IsMissing()
        ' A press on frmLogin2 (a FormCss) or frmSetPhoto starts their window drag through user32.
        For Each f As Form In {New _braririx.frmLogin2, New _braririx.frmSetPhoto}
            Using f
                GetType(Control).GetMethod("OnMouseDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})
            End Using
        Next
    End Sub

    <Fact>
    Public Sub ADialogThatDisposesItselfGivesItsOwnerBack()
        ' The station picker's 退出 disposes the dialog; the timer closes it if that fails.
        Using owner As New Form, picker As New _braririx.frmAreaBoxList, t As New Timer With {.Interval = 500}
            AddHandler t.Tick, Sub()
                                   t.Stop()
                                   CType(picker.Controls.Find("b_exit", True)(0), Button).PerformClick()
                                   If Not picker.IsDisposed Then picker.Close()
                               End Sub
            owner.Show()
            t.Start()
            picker.ShowDialog(owner)
            Assert.True(picker.IsDisposed)
            Assert.True(owner.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub EmptyListGridsTakeNeitherTheFocusNorADoubleClick()
        ' 我的订单 and 我的购物车 of a member with no orders or cart rows; a double-click opens no row.
        For Each f As Form In {New _braririx.frmMyOrder, New _braririx.frmCarList}
            Using f
                f.Show()
                Dim grid As myDataGrid = CType(f.Controls.Find("DG", True)(0), myDataGrid)
                Assert.Equal(0, CType(grid.DataSource, DataTable).Rows.Count)
                grid.Focus()
                f.SelectNextControl(grid, True, True, True, True)
                Assert.False(grid.Focused)
                GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(grid, {EventArgs.Empty})
            End Using
        Next
    End Sub

    <Fact>
    Public Sub GetCodeRaisesItsCounter()
        ' frmBuy's order numbers: the prefix and the raised counter.
        Dim a As String = PublicClass.GetCode("YunOrder"), b As String = PublicClass.GetCode("YunOrder")
        Assert.Matches("^D\d+$", a)
        Assert.True(CLng(b.Substring(1)) > CLng(a.Substring(1)))
        ' Clients taking numbers at once each get their own.
        Dim codes As New Concurrent.ConcurrentBag(Of String)
        Threading.Tasks.Parallel.For(0, 40, New Threading.Tasks.ParallelOptions With {.MaxDegreeOfParallelism = 8}, Sub(i) codes.Add(PublicClass.GetCode("YunOrder")))
        Assert.Equal(40, codes.Distinct.Count)
        Assert.Equal("", PublicClass.GetCode("NoSuchCode"))
        Assert.Equal("", PublicClass.GetCode("x' or '1'='1"))
    End Sub

    <Fact>
    Public Sub PagerPagesAStationAsFrmMainAsks()
        ' One post more than the 200 rows a page of the Page* procedures, in a station of their own.
        Dim station As String = "站" & Guid.NewGuid.ToString("N").Substring(0, 8), mob As String = NewMob()
        For i As Integer = 1 To 201
            Assert.Equal(1S, Publish("1", station, station & " 货源 " & i, mob, ""))
        Next
        ' frmMain.Search with a station keyword: the counts, then the pager.
        Dim where As String = " 1=1  and type='1' and station = '" & station & "'"
        Dim icount As Integer = PublicClass.GetCountCache(1, "YunInfoView", where)
        Assert.Equal(201, icount)
        Assert.Equal(201, PublicClass.GetCountCache(4, "YunInfoView", where & " and inpttime > convert(varchar(50),getdate(),23)"))
        Assert.Equal(0, PublicClass.GetCountCache(1, "NoSuchTable", ""))
        Dim grid As New GridControl, view As New GridView
        grid.MainView = view
        view.GridControl = grid
        Using pager As New PageYuninfo
            pager.db = "DBOPYun"
            pager.dg = grid
            pager.dgView = view
            pager.PageSize = 200
            pager.LargePageSize = 5
            pager.ItemCount = icount
            pager.SetParams("PageYunInfo1_new", 3, station, icount, 1, "", "", "", "", "", "", "", "")
            pager.Search()
            Assert.Equal(2, pager.PageCount)
            Assert.Equal(200, view.RowCount)
            Assert.Equal(station & " 货源 201", view.GetRowCellValue(0, "信息内容"))
            pager.GoPage(9)
            Assert.Equal(2, pager.CurrentPage)
            Assert.Equal(1, CType(grid.DataSource, DataTable).Rows.Count)
            Assert.Equal(station & " 货源 1", view.GetRowCellValue(0, "信息内容"))
            pager.GoPage(0)
            Assert.Equal(1, pager.CurrentPage)
            Assert.Equal(200, view.RowCount)
        End Using
        grid.Dispose()
    End Sub
End Class
