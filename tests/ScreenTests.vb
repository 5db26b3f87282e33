Imports _lanteFen
Imports Xunit

' What the forms show and send through the DevExpress editors they are built of.
<Collection("PublicInfo")>
Public Class ScreenTests
    <Fact>
    Public Sub SearchResultsGiveTheirContentTheFreeWidth()
        Dim mob As String = Nothing, userno As String = NewUser(mob), key As String = Guid.NewGuid.ToString("N")
        Assert.Equal(1S, Publish("1", "上海", "上海到苏州 钢材 " & key, mob, userno))
        Dim f As New _braririx.frmSearchYunInfo With {.SearchWay = 1, .SearFlag = 1}
        f.Controls.Find("t_key_s", True)(0).Text = key
        Try
            f.Show()
            Application.DoEvents()
            Dim grid = CType(f.Controls.Find("Grid", True)(0), DataGridView)
            Assert.Equal(1, grid.Rows.Count)
            ' 信息内容 is the view's one column without a fixed width (designer width 20).
            Assert.True(grid.Columns.Cast(Of DataGridViewColumn).Single(Function(c) c.HeaderText = "信息内容").Width > 200)
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub MyInfosUpToYesterdayLeaveOutTodays()
        Dim mob As String = Nothing, userno As String = NewUser(mob)
        Assert.Equal(1S, Publish("1", "上海", "货源 " & Guid.NewGuid.ToString("N"), mob, userno))
        Threading.Thread.Sleep(1000)
        PublicInfo.UserNo = userno
        Dim f As New _braririx.frmViewMyInfo
        Try
            ' The member picks yesterday as the last day; the calendar keeps the box's time of day.
            Dim last = CType(f.Controls.Find("t_date2", True)(0), DevExpress.XtraEditors.DateEdit)
            last.Value = Date.Today.AddDays(-1).Add(last.Value.TimeOfDay)
            f.search()
            Assert.Equal("我发布的信息  共：0 条记录", f.Controls.Find("l_num", True)(0).Text)
        Finally
            f.Dispose()
            PublicInfo.UserNo = ""
        End Try
    End Sub

    <Fact>
    Public Sub TheTopSlotExchangeSendsTheTypeItShows()
        Dim f As New _braririx.frmExchangeIndexInfo
        Try
            ' b_save sends the type SelectedIndex + 1.
            Dim type = CType(f.Controls.Find("t_type", True)(0), ComboBox)
            Assert.Equal({"云货源信息置顶", "0"}, {type.Text, CStr(type.SelectedIndex)})
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub WithNoPromotedRowAllFourSlotsAreFree()
        ' The table Load reads (Get_YunAdvInfoDt_All) as a database with no promoted row gives it.
        Dim f As New _braririx.frmExchangeIndexInfo
        Try
            Dim empty As DataTable = New _tortaRel.DA_Proc().Get_YunAdvInfoDt_All().Clone()
            GetType(_braririx.frmExchangeIndexInfo).GetField("indexDT", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(f, empty)
            CType(f.Controls.Find("t_type", True)(0), ComboBox).SelectedIndex = 2
            Assert.Equal("4", f.Controls.Find("l_storenum", True)(0).Text)
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub TheCommentTypesAreNotWhiteLikeTheProductPage()
        Dim f As New _braririx.frmProInfo
        Try
            ' p_in, which holds them, is drawn in white.
            Dim choice = f.Controls.Find("rg_type", True)(0).Controls(0)
            Assert.NotEqual(Color.White.ToArgb, choice.ForeColor.ToArgb)
        Finally
            f.Dispose()
        End Try
    End Sub
End Class
