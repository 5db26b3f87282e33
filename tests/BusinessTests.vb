Imports System.Data.SqlClient
Imports System.IO
Imports _56BusinessFacade
Imports _lanteFen
Imports _tortaRel
Imports Xunit

' The rules of 56BusinessFacade and the DA classes of tortaRel under them. PublicInfo and
' the current directory are shared by the process: the tests that change them run one at a time.
<Collection("PublicInfo")>
Public Class BusinessTests
    <Fact>
    Public Sub LoginOfA56135MemberFillsPublicInfo()
        ' A member of the 56135 platform (yunmember, memberfrom 1) who never used this program.
        Dim mob As String = NewMob()
        ' The stored password is 'PassW0rd' while every login below uses 'passw0rd', so the
        ' matches depend on the case-insensitive check. The username and mob are the same number,
        ' and memberno is 'M' followed by it.
        Using db As New DBOPYun, cmd As New SqlCommand("insert into [braririx].dbo.yunmember (memberno, username, pwd, memberfrom, MemberType, LinkMan, mob, tel, qq) values (@no, @mob, 'PassW0rd', 1, 1, '张三', @mob, '021-1', '10001')", db.getConn)
            cmd.Parameters.AddWithValue("@no", "M" & mob)
            cmd.Parameters.AddWithValue("@mob", mob)
            cmd.ExecuteNonQuery()
        End Using
        ' frmLogin2.Login: not a user yet, a 56135 member whose password matches (any case) becomes one.
        Dim da As New DA_UserInfo
        ' Before YunLogin56135 runs, the number has no account in this program, so the program's
        ' own login finds no row.
        Assert.Equal(0, da.Login(mob, "passw0rd").Tables(0).Rows.Count)
        ' The password is checked by the database; the member's row does not carry it.
        Dim m As DataRow = da.Login56135(mob).Rows(0)
        Assert.False(m.Table.Columns.Contains("pwd"))
        ' One extra character in the password gives no row, and the stored password in any case
        ' gives exactly one.
        Assert.Equal({0, 1}, {da.Login56135(mob, "passw0rd1").Rows.Count, da.Login56135(mob, "passw0rd").Rows.Count})
        ' Copies the member into an account of this program. The second Login then finds that
        ' account with the same password, and its Name must come out as 张三, the LinkMan of the
        ' inserted row.
        Assert.True(da.YunLogin56135(m("memberno"), m("username"), m("mob"), "passw0rd", m("name"), m("tel"), m("qq"), "127.0.0.1", ""))
        Dim user As DataTable = da.Login(mob, "passw0rd").Tables(0)
        ' PublicInfo is shared by the process, so the Finally resets it even when an assertion
        ' fails and later tests see no leftover user.
        Try
            Call New BF_Login().ReadLoginData(user)
            Assert.StartsWith("U", PublicInfo.UserNo)
            Assert.Equal({mob, "张三", "", ""}, {PublicInfo.UserName, PublicInfo.Name, PublicInfo.CompanyNo, PublicInfo.CompanyName})
            ' The expected values for a member's first login: IsUsed 1, level 1, no score,
            ' TrackPower 0 and a zero balance.
            Assert.Equal({1, 1, 0, 0}, {PublicInfo.IsUsed, PublicInfo.MemberLevel, PublicInfo.MemberScore, PublicInfo.TrackPower})
            Assert.Equal(0D, PublicInfo.Account)
            Assert.Equal("M" & mob, user.Rows(0)("memberno"))
            ' frmSetPwd: the new password holds for both accounts.
            da.Update("pwd='newpw1',isEditPwd=1", " isdel=0 and userno='" & PublicInfo.UserNo & "'")
            ' Both writes are needed: the first changes this program's account and the second
            ' changes the 56135 member, and each login below checks one of them.
            da.Update56135Pwd(PublicInfo.UserNo, "newpw1")
            Assert.Equal(1, da.Login(mob, "newpw1").Tables(0).Rows.Count)
            Assert.Equal(1, da.Login56135(mob, "newpw1").Rows.Count)
        Finally
            ResetPublicInfo()
        End Try
    End Sub

    <Fact>
    Public Sub SmsCostsATenthAMessageOfTheBalance()
        Dim mob As String = Nothing, userno As String = NewUser(mob)
        Dim companyno As String = New DA_Proc().SaveCompanyInfo(mob, "测试物流"), tr As New DA_TrackInfo
        Assert.Equal("1", tr.SaveTrackOrder(companyno, "测试物流", "钢材", "", "", "", "", "李四", "13900000000", "", mob, "0"))
        Dim order As DataRow = tr.Info_Order("id,transno", " and companyno='" & companyno & "'", "").Rows(0)
        Dim sms As New BF_SMSLog, ofUser As String = " and userno='" & userno & "'"
        ' A message holds 70 characters, 9 of them the signature.
        Assert.Equal({1, 2}, {sms.GetMsgNum(New String("x"c, 61)), sms.GetMsgNum(New String("x"c, 62))})
        ' num is the number of messages the kind-2 text for this order takes, and it sets the cost
        ' checked below: a tenth for each message.
        Dim num As Integer = sms.GetMsgNum(sms.GetContent(2, "测试物流", "", "", order("transno")))
        Try
            ' The three Add calls differ only in the user and the balance: an unknown user gives
            ' 3, the new user before any balance is set gives 4, and after account is set to 1 the
            ' call returns 1.
            PublicInfo.UserNo = "nobody"
            Assert.Equal(3S, sms.Add(mob, 2, companyno, "测试物流", "", "", order("transno"), order("id"), "13900000000"))
            PublicInfo.UserNo = userno
            Assert.Equal(4S, sms.Add(mob, 2, companyno, "测试物流", "", "", order("transno"), order("id"), "13900000000"))
            Call New DA_UserInfo().Update("account=1", "isdel=0" & ofUser)
            Assert.Equal(1S, sms.Add(mob, 2, companyno, "测试物流", "", "", order("transno"), order("id"), "13900000000"))
            ' For num = 2 the balance goes from 1 to 1 - 0.2 = 0.8, and the test expects this both
            ' in PublicInfo and in the stored account.
            Assert.Equal(1D - 0.1D * num, PublicInfo.Account)
            Assert.Equal(1D - 0.1D * num, CDec(New DA_UserInfo().Info("account", ofUser, "").Rows(0)(0)))
            Dim queued As DataTable = New DBOPYun().search("select Kind, MsgNum, Mob from [braririx].dbo.SMSLog where CompanyNo='" & companyno & "'").Tables(0)
            ' Exactly one SMSLog row is expected for the company, so the two refused calls must
            ' have queued nothing.
            Assert.Equal({"2", CStr(num), "13900000000"}, queued.Rows.Cast(Of DataRow).Single().ItemArray.Select(Function(v) CStr(v)))
            Assert.Equal(1, tr.Info_Order("SMSState", " and id=" & order("id"), "").Rows(0)(0))
        Finally
            ResetPublicInfo()
        End Try
    End Sub

    <Fact>
    Public Sub BFCodeKeepsLoginAndSettingsInIniFiles()
        ' The ini files are read and written by name in the current folder, which InTempDirectory
        ' sets for this body, so the values asserted first are the defaults of missing files.
        InTempDirectory(
            Sub()
                Dim code As New BF_Code
                Assert.Equal({"", "", "1", ""}, {code.ReadUsername(), code.ReadPassword(), code.ReadNoviceHelp(), code.ReadBasicSetIni("isShowYunGuide")})
                code.SaveUsername("13800138000", "0")
                Assert.Equal("13800138000|0", code.ReadUsername())
                ' Two lengths are tried. The file must never hold the password as typed, yet
                ' reading must return it.
                For Each pwd As String In {"abc123", "abc12"}
                    code.SavePassword(pwd)
                    Assert.NotEqual(pwd, File.ReadAllText("loginp.ini"))
                    Assert.Equal(pwd, code.ReadPassword())
                Next
                code.SavePassword("")
                Assert.Equal("", code.ReadPassword())
                ' Settings are lines name=value, names in any case; saving again replaces the line.
                code.SaveBasicSetINI("isShowYunGuide", "1")
                code.SaveBasicSetINI("lastNewInfoDate1", "2024-01-01")
                code.SaveBasicSetINI("ISSHOWYUNGUIDE", "0")
                Assert.Equal({"0", "2024-01-01"}, {code.ReadBasicSetIni("isShowYunGuide"), code.ReadBasicSetIni("lastnewinfodate1")})
                code.SaveExitRem("1|1")
                Assert.Equal("1|1", code.ReadExitRem())
            End Sub)
    End Sub

    <Fact>
    Public Sub BFCodeReadsStationsAndSettingsOfTheUserFromTheDatabase()
        InTempDirectory(
            Sub()
                Dim code As New BF_Code, mob As String = Nothing, userno As String = NewUser(mob)
                code.SaveStationToDB("上海,江苏", mob)
                ' With logins.ini deleted, the station read must come from the database, and the
                ' next line expects that read to have written the file again.
                File.Delete("logins.ini")
                Assert.Equal("上海,江苏", code.ReadStationFromDB(mob))
                Assert.Equal("上海,江苏", code.ReadStationFromINI())
                code.SaveBasicSetDB(userno, "isShowYunGuide", "显示向导", "1")
                code.SaveBasicSetDB(userno, "isShowYunGuide", "显示向导", "0")
                ' The setting was saved twice. It must read 0 from the database and then from the
                ' rewritten basicset.ini, and the count below shows that the second save replaced
                ' the row instead of adding one.
                File.Delete("basicset.ini")
                Assert.Equal("0", code.ReadBasicSetDB("isShowYunGuide", userno))
                Assert.Equal("0", code.ReadBasicSetIni("isShowYunGuide"))
                Assert.Equal(1, New DA_UserBaseInfo().Info("id", " and UserNo='" & userno & "'", "").Rows.Count)
            End Sub)
    End Sub

    <Fact>
    Public Sub BFSearchCombinesAndFiltersTheSearchesOfTwoPlaces()
        ' FrmSearchYunInfo.YunSearch1 with two places and a word: each place's province, then the word.
        Dim token As String = "K" & Guid.NewGuid.ToString("N").Substring(0, 10), mob As String = NewMob()
        ' The first info is posted in 上海 and also names 北京, while the second is posted in 北京 only.
        ' So 上海 finds one info and 北京 finds both.
        Assert.Equal(1S, Publish("1", "上海", "上海到北京 " & token & " 整车", mob, "", "北京"))
        Assert.Equal(1S, Publish("1", "北京", "北京回上海 " & token & " 冷链", mob, ""))
        Dim da As New DA_Info, took As String = ""
        Dim dt1 As DataTable = da.searchYun("1", "上海", token, "", "", 20, -1, 0, took)
        Dim dt2 As DataTable = da.searchYun("1", "北京", token, "", "", 20, -1, 0, took)
        Assert.Equal({1, 2}, {dt1.Rows.Count, dt2.Rows.Count})
        Dim bf As New BF_Search
        ' Combining with an empty table that has the same columns returns the first table itself,
        ' not a copy.
        Assert.Same(dt1, bf.CombineSearYunInfo(dt1, dt1.Clone))
        ' The info found in both places appears once, so 2 rows and 1 row combine into 2.
        Dim dt As DataTable = bf.CombineSearYunInfo(dt2, dt1)
        Assert.Equal(2, dt.Rows.Count)
        Dim cold As DataTable = bf.FilterSearDT(dt, "冷链")
        Assert.StartsWith("北京回上海", cold.Rows.Cast(Of DataRow).Single()("DisplayContent"))
        ' TransYunDT changes dt in place: column 3 becomes 云货源 and each DisplayContent starts with
        ' a space.
        bf.TransYunDT(dt)
        Assert.All(dt.Rows.Cast(Of DataRow), Sub(r)
                                                  Assert.Equal("云货源", r(3))
                                                  Assert.StartsWith(" ", r("DisplayContent"))
                                              End Sub)
    End Sub

    <Fact>
    Public Sub BFUserRecordsScoresUpToTenADay()
        Dim mob As String = Nothing, userno As String = NewUser(mob), bf As New BF_User
        Try
            ' Ten kind-2 records of 12 make a score of 120 and experience of 120, which reaches
            ' level 2.
            For i As Integer = 1 To 10
                bf.SaveMemberScoreRecord(userno, mob, "2", "发布云信息", 12)
            Next
            Assert.Equal({120, 120, 2}, {PublicInfo.MemberScore, PublicInfo.MemberExp, PublicInfo.MemberLevel})
            ' The eleventh kind-2 record of the day is refused, so PublicInfo is not updated and
            ' keeps the -1 set here.
            PublicInfo.MemberScore = -1
            bf.SaveMemberScoreRecord(userno, mob, "2", "发布云信息", 12)
            Assert.Equal(-1, PublicInfo.MemberScore)
            ' Kind 3 has its own daily count. The score is read back as the stored total 120 + 2 =
            ' 122, not added to the -1.
            bf.SaveMemberScoreRecord(userno, mob, "3", "搜索物流云信息", 2)
            Assert.Equal(122, PublicInfo.MemberScore)
            ' The level's name and the experience it lasts to; an unknown level reads as the first, and the
            ' user's own level stays as it was.
            Dim expmax As Integer
            ' Level 2 is named 银牌 and lasts up to 1000 experience.
            Assert.Equal("银牌", bf.GetMemberLevelName(PublicInfo.MemberLevel, expmax))
            Assert.Equal(1000, expmax)
            Assert.Equal("铜牌", bf.GetMemberLevelName(0))
            Assert.Equal(2, PublicInfo.MemberLevel)
        Finally
            ResetPublicInfo()
        End Try
    End Sub
End Class
