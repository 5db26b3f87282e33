Imports System.IO
Imports _lanteFen
Imports _tortaRel
Imports Xunit

' One test per family of db/ procedures, through the DA methods the jobs call.
Public Class ProcedureTests
    Private ReadOnly proc As New DA_Proc

    <Fact>
    Public Sub RegisterThenLogIn()
        ' frmRegister when the SMS service fails: the fallback code it stores is the one to enter.
        Dim mob As String = NewMob(), code As String = "123456", da As New DA_UserInfo
        Assert.Equal(0, proc.Get_Userinfo(mob))
        proc.Save_YunRegException(mob, code)
        Assert.Equal(2, proc.Get_CheckCode(mob, code))
        Dim userno As String = ""
        Assert.True(da.SaveUserInfo(userno, mob, code, "1", "127.0.0.1", "", ""))
        Assert.StartsWith("U", userno)
        Assert.Equal(1, proc.Get_Userinfo(mob))
        Assert.False(da.SaveUserInfo("", mob, code, "1", "", "", ""))
        ' frmLogin2: the code is the password; a wrong one finds the account but not the row.
        Dim row As DataRow = da.Login(mob, code).Tables(0).Rows(0)
        Assert.Equal(userno, row("userno"))
        Assert.Equal(1, row("isEditPwd"))
        Assert.Equal(0, da.Login(mob, "wrong").Tables(0).Rows.Count)
        Assert.Equal(1, da.Login(mob).Tables(0).Rows.Count)
    End Sub

    <Fact>
    Public Sub PublishThenListThenOpen()
        Dim mob As String = Nothing, userno As String = NewUser(mob)
        ' frmAddInfo lists the templates of the chosen type; the text is the first with its fields filled.
        Dim models() As DataRow = New DA_YunInfoModel().Info("id,yunTypeNo,modelName,InfoContent,orderByNo", "", "").Select("yunTypeNo = '1'", " orderByNo asc ")
        Dim text As String = System.Text.RegularExpressions.Regex.Replace(models(0)("InfoContent"),
            "【[^】]*】", "上海").Replace("∽", vbNewLine) & Guid.NewGuid.ToString("N")
        Assert.Equal(1S, Publish("1", "上海", text, mob, userno, "广东"))
        Assert.Equal(0S, Publish("1", "上海", text, mob, userno, "广东"))
        ' frmViewMyInfo lists it; the viewer opens it and counts the view.
        Dim mine As DataTable = New DA_Info().Info("id,infono,typename", " and UserNo='" & userno & "'", " order by id desc")
        Assert.Equal(1, mine.Rows.Count)
        Assert.Equal("云货源", mine.Rows(0)("typename"))
        Dim stations = proc.Get_InfoStationRel(mine.Rows(0)("infono")).Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0)))
        Assert.Equal({"上海", "广东"}, stations)
        Dim post As DataRow = proc.Get_YunInfo(mine.Rows(0)("id")).Rows(0)
        Assert.Equal(text, post("contents"))
        Assert.Equal(1, post("isdot"))
        Assert.Equal(2, proc.Get_YunInfo(mine.Rows(0)("id")).Rows(0)("isdot"))
    End Sub

    <Fact>
    Public Sub ASearchOfTickedTagsFindsTheInfosCarryingEach()
        ' 更多 joins the ticked tags with spaces: each word counts, in any order.
        Dim token As String = "K" & Guid.NewGuid.ToString("N").Substring(0, 10), mob As String = NewMob(), took As String = ""
        Assert.Equal(1S, Publish("1", "上海", "上海到北京 整车 急运 " & token, mob, ""))
        Assert.Equal(1S, Publish("1", "上海", "急运 上海回北京 " & token & " 整车", mob, ""))
        Assert.Equal(1S, Publish("1", "上海", "上海到天津 整车 " & token, mob, ""))
        Assert.Equal(2, New DA_Info().searchYun("1", "上海", token & " 整车 急运", "", "", 20, -1, 0, took).Rows.Count)
    End Sub

    <Fact>
    Public Sub CollectAPost()
        Dim mob As String = Nothing, userno As String = NewUser(mob)
        Dim post As DataRow = PublishOne(mob, userno)
        ' frmAnswer.b_collect: 0 added, 1 already collected; the post counts one collector.
        Assert.Equal(0, proc.Update_YunInfoCollect(post("id"), userno, "nick", mob, post("infono")))
        Assert.Equal(1, proc.Update_YunInfoCollect(post("id"), userno, "nick", mob, post("infono")))
        Assert.Equal(1, proc.Get_YunInfo(post("id")).Rows(0)("collectnum"))
        Dim collected, added As Integer
        Call New DA_UserInfo().ReadMyInfo(userno, collected, added)
        Assert.Equal({1, 1}, {collected, added})
        Assert.Equal(post("id"), proc.Get_MyYunInfo(userno).Tables(1).Rows(0)("id"))
    End Sub

    <Fact>
    Public Sub ExchangeScoreForATopSlot()
        Dim mob As String = Nothing, userno As String = NewUser(mob)
        Dim station As String = "站" & Guid.NewGuid.ToString("N").Substring(0, 8)
        Dim ex As New DA_ExchangeMemberScore, left As Integer
        Assert.Equal(3S, ex.ExchangeTopAdv("1", "云货源", station, station, "置顶货源", "置顶 货源", "张三", mob, "", "", userno, mob, left))
        Dim score, exp, level, flag As Integer
        Assert.True(proc.SaveMemberScoreRecord(userno, mob, "2", "发布云信息", 400, score, exp, level, flag))
        Assert.Equal(400, score)
        Assert.Equal(1S, ex.ExchangeTopAdv("1", "云货源", station, station, "置顶货源", "置顶 货源", "张三", mob, "", "", userno, mob, left))
        Assert.Equal(3, left)
        Assert.Equal(50, proc.Get_YunUserInfo(userno).Rows(0)("MemberScore"))
        ' frmMain's promoted rows of that station show it.
        Dim adv As DataTable = proc.Get_YunAdvInfo("0", "1", station, "")
        Assert.Equal("置顶货源", adv.Rows.Cast(Of DataRow).Single()("信息内容"))
    End Sub

    <Fact>
    Public Sub TrackOrderThenItsRecords()
        Dim mob As String = Nothing, userno As String = NewUser(mob)
        Dim companyno As String = proc.SaveCompanyInfo(mob, "测试物流")
        Assert.StartsWith("C", companyno)
        Assert.Equal(companyno, proc.SaveCompanyInfo(mob, "测试物流"))
        Assert.Equal("True", proc.SaveDefaultTrackType(mob, companyno))
        Dim tr As New DA_TrackInfo, ofCompany As String = " and companyno='" & companyno & "'"
        Assert.Equal(5, tr.Info_TrackType("TypeName", ofCompany, "").Rows.Count)
        Assert.Equal("1", tr.SaveTrackOrder(companyno, "测试物流", "钢材", "", "", "", "", "李四", "13900000000", "", mob, "0"))
        Dim transno As String = tr.Info_Order("transno", ofCompany, "").Rows(0)(0)
        Assert.True(tr.SaveTrackInfo(companyno, "测试物流", "", transno, "已发货", "已从上海发出", "王五", "2024-05-01 10:00", "", mob))
        Assert.True(tr.SaveTrackInfo(companyno, "测试物流", "", transno, "运输中", "途经南京", "王五", "2024-05-02 10:00", "", mob))
        Assert.False(tr.SaveTrackInfo("C-none", "", "", transno, "已签收", "", "", "", "", mob))
        Dim ofOrder As String = ofCompany & " and transno='" & transno & "'"
        Assert.Equal({"运输中", "已发货"}, tr.Info("typename", ofOrder, " order by optime desc").Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))))
        ' The customer finds the order by its number, showing its newest record.
        Assert.Equal("运输中", tr.Info_Order("typename", " and transno='" & transno & "'", "").Rows(0)(0))
    End Sub

    <Fact>
    Public Sub CustomerOfACompany()
        Dim mob As String = Nothing, userno As String = NewUser(mob)
        Dim companyno As String = proc.SaveCompanyInfo(mob, "测试物流"), dc As New DA_Customer
        ' frmAddCustomer with an automatic number ("1"), then a taken number.
        Assert.Equal(1, dc.SaveCustomer("1", "654321", "客户甲", "13900000000", "", companyno, "测试物流", mob))
        Dim c As DataRow = dc.Info("userid,customerno", " and companyno='" & companyno & "'", "").Rows(0)
        Assert.Equal("KH0001", c("userid"))
        Assert.Equal(1, proc.Get_CompanyCustomer(companyno, "KH0001"))
        Assert.Equal(0, proc.Get_CompanyCustomer(companyno, "KH0002"))
        Assert.Equal(2, dc.SaveCustomer("KH0001", "111111", "客户乙", "13900000001", "", companyno, "测试物流", mob))
        ' The customer keeps the tracking account when its password matches.
        Assert.False(proc.SaveTrackCustomer(userno, mob, c("customerno"), "000000"))
        Assert.True(proc.SaveTrackCustomer(userno, mob, c("customerno"), "654321"))
        Assert.Equal(companyno, proc.Get_TrackCustomerDt(userno).Rows(0)("companyno"))
    End Sub

    <Fact>
    Public Sub StoreOrderPaidOrCancelled()
        Dim mob As String = Nothing, userno As String = NewUser(mob)
        ' frmBuy.b_Submit: numbers from codeadm, the order row as it writes it.
        Dim orderno As String = _lanteFen.PublicClass.GetCode("YunOrder"), subno As String = _lanteFen.PublicClass.GetCode("YunSubOrder")
        Assert.StartsWith("S", subno)
        Dim db As New DA_YunOrder
        db.update(" insert into [braririx].dbo.yunOrder (orderno, subOrderNo, productno, productName, price, productTime, userno, username, linktel, inptman, payType, ipaddress, remark, payway) values ('" & _
                  orderno & "','" & subno & "','P00006','云跟踪','150','3','" & userno & "','张三','13900000000','" & userno & "','0','127.0.0.1','','0') ")
        ' frmMyOrder: listed as pending, paid online, then cancelled.
        Dim ofOrder As String = " and orderno = '" & orderno & "'"
        Dim o As DataRow = db.Info("orderno,price,paystate", " and userno='" & userno & "'", " order by id desc").Rows(0)
        Assert.Equal({orderno, "150", "0"}, {CStr(o(0)), CStr(o(1)), CStr(o(2))})
        db.update(" payway = 1 ", " isdel = 0" & ofOrder)
        db.update(" update [braririx].dbo.yunorder set paystate = 2 where isdel = 0" & ofOrder)
        Dim after As DataRow = db.Info("payway,paystate", ofOrder, "").Rows(0)
        Assert.Equal({1, 2}, {CInt(after(0)), CInt(after(1))})
    End Sub
End Class

' Data the tests make through the program's own calls; the database persists between runs.
Friend Module Fixtures
    Private ReadOnly rnd As New Random(Guid.NewGuid.GetHashCode)

    ' A mobile number (StrOp.Vaild flag 1) that no run is likely to have registered.
    Function NewMob() As String
        SyncLock rnd
            Return "13" & rnd.Next(0, 1000000000).ToString("000000000")
        End SyncLock
    End Function

    ' Registers a user as frmRegister does; his number, with mob set to his mobile.
    Function NewUser(ByRef mob As String) As String
        mob = NewMob()
        Dim userno As String = ""
        Assert.True(New DA_UserInfo().SaveUserInfo(userno, mob, "pw1234", "1", "127.0.0.1", "", ""))
        Return userno
    End Function

    ' Publishes as frmAddInfo does: 1 saved, 0 refused as a repeat of today.
    Function Publish(ByVal type As String, ByVal area As String, ByVal text As String, ByVal mob As String, ByVal userno As String, Optional ByVal viewarea As String = "") As Short
        Return New DA_Info().SaveInfo(type, area, text, "测试", mob, "", "", "", viewarea, "127.0.0.1", "", "0", mob, "", "", userno, "")
    End Function

    ' A new post of the user: its yuninfo row (id, infono).
    Function PublishOne(ByVal mob As String, ByVal userno As String) As DataRow
        Assert.Equal(1S, Publish("1", "上海", "货源 " & Guid.NewGuid.ToString("N"), mob, userno))
        Return New DA_Info().Info("id,infono", " and UserNo='" & userno & "'", " order by id desc").Rows(0)
    End Function

    Sub ResetPublicInfo()
        PublicInfo.IsUsed = 0 : PublicInfo.UserNo = "" : PublicInfo.UserName = "" : PublicInfo.Name = ""
        PublicInfo.CompanyNo = "" : PublicInfo.CompanyName = "" : PublicInfo.Account = 0
        PublicInfo.MemberLevel = 0 : PublicInfo.MemberExp = 0 : PublicInfo.MemberScore = 0
        PublicInfo.IsYunTrackUse = 0 : PublicInfo.TrackPower = 0 : PublicInfo.IsOur = 0 : PublicInfo.Photo = 0
        PublicInfo.SysMsgState = 0 : PublicInfo.SysMsgContext = "" : PublicInfo.myAdd = 0 : PublicInfo.myCollect = 0
    End Sub

    ' Runs body with a new temporary directory as the current one (BF_Code's files are relative).
    Sub InTempDirectory(ByVal body As Action)
        Dim old As String = Directory.GetCurrentDirectory, dir As String = Path.Combine(Path.GetTempPath, Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(dir)
        Directory.SetCurrentDirectory(dir)
        Try
            body()
        Finally
            Directory.SetCurrentDirectory(old)
            Directory.Delete(dir, True)
        End Try
    End Sub
End Module
