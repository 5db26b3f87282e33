Imports System.IO
Imports _56BusinessFacade
Imports _braririx
Imports _lanteFen
Imports _tortaRel
Imports Xunit

' One test a job (profile, member center, comments, members,
' answers and replies, counts and feed, my infos, version and links). A form's handler is driven
' where it shows no message box; otherwise the test makes the DA calls the handler makes, in its
' order, and opens the form that shows the result.
<Collection("PublicInfo")>
Public Class JobTestsA
    <Fact>
    Public Sub MyProfileSavesPersonalDataANewCompanyAndANick()
        Dim mob As String = Nothing, userno As String = NewUser(mob), da As New DA_UserInfo
        Dim ofUser As String = " isdel = 0 and userno = '" & userno & "'"
        PublicInfo.UserNo = userno : PublicInfo.UserName = mob
        Try
            ' frmAccount.b_reg as a 货主 of 上海: the user row, then the member row.
            da.Update(" name = '李四',sex = '女士', tel = '021-55550100', qq = '10001', email  = '', province = '上海', prefecture = '上海' ,county  = '浦东新区' ,membertype  = '1' ,mainop  = '钢材' ", ofUser)
            da.UpdateYunMember("Company = '上海货主李四',LinkMan = '李四', tel = '021-55550100', qq = '10001', email  = '', province = '上海', prefecture = '上海' ,county  = '浦东新区' ,membertype  = '1' ,mainop  = '钢材' ", ofUser)
            Assert.Equal(1, PublicClass.GetCountCache(6, "yunmember", ofUser & " and Company='上海货主李四' and MemberType=1"))
            ' b_SaveCompany without a company: a new one, then its name on it, its orders and the user.
            PublicInfo.CompanyNo = New DA_Proc().SaveCompanyInfo(mob, "四海物流")
            Dim ofCompany As String = " isdel=0 and companyno='" & PublicInfo.CompanyNo & "'"
            Assert.True(New DA_CompanyInfo().Update("  companyName='四海物流', companyaddr='上海路1号', linktel='021-55550101', weburl='', fax='', email='' ", ofCompany))
            Call New DA_TrackInfo().Update_Order(" companyname='四海物流'", ofCompany)
            da.Update("  company = '四海物流' ", " isdel = 0 and mob = '" & mob & "'")
            ' frmSetNick.b_save.
            da.Update(" name='小李'", " isdel=0 and userno='" & userno & "'")
            ' frmAccount, opened again, shows what was saved.
            Using f As New frmAccount
                f.Show()
                Assert.Equal({"小李", "021-55550100", "四海物流", "021-55550101"},
                             {"t_name", "t_tel", "t_company", "t_companytel"}.Select(Function(n) Ctl(Of myTextBox)(f, n).GetText))
                Assert.Equal("上海", Ctl(Of Control)(f, "c_DeptProvince").Text)
                Assert.True(Ctl(Of RadioButton)(f, "r_membertype2").Checked)
                Assert.True(Ctl(Of RadioButton)(f, "r_woman").Checked)
            End Using
            Assert.Equal("四海物流", da.Info("company", " and userno='" & userno & "'", "").Rows(0)(0))
        Finally
            ResetPublicInfo()
        End Try
    End Sub

    <Fact>
    Public Sub MemberCenterCountsTheInfosAndCollectionsOfTheMember()
        Dim mob As String = Nothing, userno As String = NewUser(mob)
        Dim post As DataRow = PublishOne(mob, userno)
        PublishOne(mob, userno)
        Assert.Equal(0, New DA_Proc().Update_YunInfoCollect(post("id"), userno, "nick", mob, post("infono")))
        InTempDirectory(
            Sub()
                Try
                    ' The login reads the counts; the member center (b_collection) shows them.
                    Using login As New frmLogin2
                        login.Controls.Find("t_UserName", True)(0).Text = mob
                        login.Controls.Find("t_Pwd", True)(0).Text = "pw1234"
                        login.Login()
                        Assert.Equal(DialogResult.Yes, login.DialogResult)
                    End Using
                    Using center As New frmMemberCenter
                        center.Show()
                        Assert.Contains("已发布 2 条云信息，已收藏 1 条", Ctl(Of Label)(center, "l_level").Text)
                    End Using
                Finally
                    ResetPublicInfo()
                End Try
            End Sub)
    End Sub

    <Fact>
    Public Sub ANewsArticleAndACommunityPostTakeComments()
        ' An article and a post of the 云资讯 channel, each with its search row.
        Dim mark As String = Guid.NewGuid.ToString("N"), mob As String = NewMob()
        TextRun("insert into [AppDB].dbo.Information (infono, InfoTitle, infocontent, isdot) values (@m, @m, '运价行情', 5)", "@m", mark)
        TextRun("insert into [AppDB].dbo.communitymsg (MSGTitle, MSGcontent, isdot) values (@m, '求推荐物流', 5)", "@m", mark)
        Dim news As String = TextRun("select id from [AppDB].dbo.Information where infono=@m", "@m", mark).Tables(0).Rows(0)(0).ToString
        Dim topic As String = TextRun("select id from [AppDB].dbo.communitymsg where MSGTitle=@m", "@m", mark).Tables(0).Rows(0)(0).ToString
        For Each t As String() In {({news, "NewsInfo"}), ({topic, "communitymsg"})}
            TextRun("insert into [SearchEngineDB].dbo.infosearchtab (searchid, tablename, title) values (@id, @t, @m)", "@id", t(0), "@t", t(1), "@m", mark)
        Next
        Dim proc As New DA_Proc, nick As String = Left(mob, 3) & "***" & Right(mob, 2)
        ' frmInfoBBSReply.b_save for each; frmInfoDetail then shows the comment and its count.
        Assert.Equal(1, proc.Save56YunNewsReply(news, "评论" & mark, mob, "127.0.0.1", nick))
        Assert.Equal(1, proc.Save56YunBBSReply(topic, "回帖" & mark, mob, "127.0.0.1", nick))
        For Each t As String() In {({news, "NewsInfo", "评论"}), ({topic, "communitymsg", "回帖"})}
            Using f As New frmInfoDetail With {.ID = t(0), .Tname = t(1)}
                f.Show()
                Assert.Equal("1", Ctl(Of Label)(f, "l_colnum").Text)
                Assert.Contains(nick, PageText(f))
                Assert.Contains(t(2) & mark, PageText(f))
            End Using
        Next
        Dim replies As DataTable = TextRun("select replynum from [SearchEngineDB].dbo.infosearchtab where title=@m order by tablename", "@m", mark).Tables(0)
        Assert.Equal({1, 1}, replies.Rows.Cast(Of DataRow).Select(Function(r) CInt(r(0))))
    End Sub

    <Fact>
    Public Sub MemberListsAndAMembersCard()
        ' A 货主 (frmRegister's member type 1) with one post.
        Dim mob As String = Nothing, userno As String = NewUser(mob)
        PublishOne(mob, userno)
        Using main As New frmMain
            Dim grid = Ctl(Of DevExpress.XtraGrid.GridControl)(main, "Grid")
            Dim ofUser = Function() CType(grid.DataSource, DataTable).Select("userno='" & userno & "'")
            ' b_ExMember (云货主) lists him with his post; b_BusiMember (云车主) does not.
            main.SearchYunMember(8)
            Assert.Equal({mob, "1"}, {CStr(ofUser()(0)("drawName")), CStr(ofUser()(0)("addyunnum"))})
            main.SearchYunMember(9)
            Assert.Empty(ofUser())
        End Using
        ' A double-click on his row opens his card: his number, his post.
        Using card As New frmViewUser With {.userno = userno}
            card.Show()
            Assert.Equal(mob, Ctl(Of Label)(card, "l_mob").Text)
            Assert.Equal("该会员发布的云信息 共：1 条记录", Ctl(Of Label)(card, "l_collectnum").Text)
        End Using
    End Sub

    <Fact>
    Public Sub AnAnswerToAQuestionAndAReplyToAnInfo()
        Dim mob As String = Nothing, userno As String = NewUser(mob), proc As New DA_Proc
        Dim text As String = "云知道 上海到北京怎么发货 " & Guid.NewGuid.ToString("N")
        Assert.Equal(1S, Publish("7", "上海", text, mob, userno))
        Dim question As String = New DA_Info().Info("id", " and UserNo='" & userno & "'", "").Rows(0)(0).ToString
        Dim post As String = PublishOne(mob, userno)("id").ToString
        PublicInfo.UserName = mob
        Try
            ' frmReplyInfo.b_reply under the masked name its Load fills in; frmAnswer shows the answer.
            Assert.True(New DA_KnowInfo().ReplyInfo(question, "走零担专线", Left(mob, 3) & "***" & Right(mob, 2), mob))
            Using f As New frmAnswer With {.ID = question}
                f.Show()
                Assert.Contains("走零担专线", PageText(f))
            End Using
            ' frmAddReply.b_save: the reply and the info's count of replies.
            Using f As New frmAddReply With {.ID = post}
                f.Show()
                Ctl(Of Control)(f, "t_content").Text = "还有车吗"
                Ctl(Of Button)(f, "b_save").PerformClick()
                Assert.Equal(DialogResult.Yes, f.DialogResult)
            End Using
            Assert.Equal(1, proc.Get_YunInfo(post).Rows(0)("replynum"))
            Dim reply As DataRow = proc.Get_YunRecInfo(post).Rows.Cast(Of DataRow).Single()
            Assert.Equal({"还有车吗", Left(mob, 3) & "***" & Right(mob, 2)}, {CStr(reply("contents")), CStr(reply("replyman"))})
        Finally
            ResetPublicInfo()
        End Try
    End Sub

    <Fact>
    Public Sub NewInfoCountsAndTheActivityFeedShowAPublish()
        Dim mob As String = Nothing, userno As String = NewUser(mob)
        Dim station As String = "站" & Guid.NewGuid.ToString("N").Substring(0, 8)
        InTempDirectory(
            Sub()
                ' Counts since the last look (basicset.ini): 云配送 (8) from now on; the followed
                ' stations' 货源/车源, here one station of its own.
                Call New BF_Code().SaveBasicSetINI("lastNewInfoDate8", Now.AddSeconds(-1).ToString)
                PublicInfo.MyAttentArea = station
                Assert.Equal(1S, Publish("8", station, station & " 配送 ", mob, userno))
                Assert.Equal(1S, Publish("1", station, station & " 货源 ", mob, userno))
                Try
                    Using main As New frmMain
                        main.BindNews()
                        Assert.Equal({1, 1}, {Ctl(Of MyManuLabel)(main, "b_deliver").NewNum, Ctl(Of MyManuLabel)(main, "b_recommand").NewNum})
                    End Using
                Finally
                    PublicInfo.MyAttentArea = ""
                End Try
            End Sub)
        ' The feed (Get_YunWebLog) holds both publishes, by the member's masked number.
        Dim infonos = New DA_Info().Info("infono", " and UserNo='" & userno & "'", "").Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0)))
        Dim feed = New DA_Proc().Get_YunWebLog().Rows.Cast(Of DataRow).Where(Function(r) infonos.Contains(CStr(r("orderno"))))
        Assert.Equal({"云货源", "云配送"}, feed.Select(Function(r) CStr(r("content"))).OrderBy(Function(s) s))
        Assert.All(feed, Sub(r) Assert.Equal("手机尾号" & Right(mob, 4) & "用户", r("nick")))
    End Sub

    <Fact>
    Public Sub MyInfosRefuseARepublishTheSameDayAndDelete()
        Dim mob As String = Nothing, userno As String = NewUser(mob), proc As New DA_Proc
        Dim id As String = PublishOne(mob, userno)("id").ToString
        PublicInfo.UserNo = userno : PublicInfo.UserName = mob
        Try
            Using f As New frmViewMyInfo
                f.Show()
                Assert.Equal("我发布的信息  共：1 条记录", Ctl(Of Label)(f, "l_num").Text)
                ' The date range: from tomorrow finds nothing; up to today, in a culture that writes
                ' the day first, finds the post.
                Dim date1 = Ctl(Of DevExpress.XtraEditors.DateEdit)(f, "t_date1"), date2 = Ctl(Of DevExpress.XtraEditors.DateEdit)(f, "t_date2")
                date1.DateTime = Date.Today.AddDays(1)
                f.search()
                Assert.Equal("我发布的信息  共：0 条记录", Ctl(Of Label)(f, "l_num").Text)
                date1.Text = "" : date2.DateTime = Date.Today
                Dim culture = Threading.Thread.CurrentThread.CurrentCulture
                Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-GB")
                Try
                    f.search()
                Finally
                    Threading.Thread.CurrentThread.CurrentCulture = culture
                End Try
                Assert.Equal("我发布的信息  共：1 条记录", Ctl(Of Label)(f, "l_num").Text)
                ' b_readd's calls for the selected row: the post, its stations, the republish: 2, today's.
                Dim dr As DataRow = proc.Get_YunInfo(id).Rows(0)
                Dim station As String = String.Join(",", proc.Get_InfoStationRel(dr("infono")).Rows.Cast(Of DataRow).Select(Function(r) CStr(r("station"))))
                Assert.Equal("2", New DA_Info().SaveReYunInfo(dr("type"), dr("area"), dr("contents"), dr("name"), dr("mob"), dr("MobArea"), dr("tel"), dr("qq"), station, "", "", dr("ishide"), mob, "", "", userno, dr("pid"), 0))
                ' An update the database refuses reaches b_del, which would otherwise report the delete done.
                Assert.ThrowsAny(Of System.Data.SqlClient.SqlException)(Sub() Call New DA_Info().Update("isdel=1,nosuchcolumn=1", " id in('" & id & "')"))
                ' b_del's call for the selected row, then its search.
                Call New DA_Info().Update("isdel=1,delman='" & mob & "',deltime=getdate()", " id in('" & id & "')")
                f.search()
                Assert.Equal("我发布的信息  共：0 条记录", Ctl(Of Label)(f, "l_num").Text)
            End Using
        Finally
            ResetPublicInfo()
        End Try
    End Sub

    <Fact>
    Public Sub TheVersionComesFromVersionTxtAndTheWebsiteFromTheUrlTable()
        Dim old As String = PublicInfo.CurVersion
        PublicInfo.CurVersion = ""
        Try
            ' frmMain reads version.txt beside the program; 帮助>版本信息 shows it.
            Call New frmMain().Dispose()
            Assert.Equal(File.ReadAllText("version.txt").Trim, PublicInfo.CurVersion)
            Using f As New frmVersion
                f.Show()
                Assert.Equal("当前版本：" & File.ReadAllText("version.txt").Trim, Ctl(Of Label)(f, "l_Version").Text)
            End Using
        Finally
            PublicInfo.CurVersion = old
        End Try
        ' 帮助>56云网站 opens link 2.
        Assert.Equal("http://127.0.0.1:8056/web/index.html", New BF_UrlLink().getUrl(2))
    End Sub

    Private Shared Function Ctl(Of T As Control)(ByVal f As Control, ByVal name As String) As T
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    ' The text the form's browser (the AxWebBrowser stand-in) shows.
    Private Shared Function PageText(ByVal c As Control) As String
        If TypeOf c Is AxSHDocVw.AxWebBrowser Then Return c.Controls(0).Text
        Return String.Concat(c.Controls.Cast(Of Control).Select(Function(x) PageText(x)))
    End Function
End Class
