Imports System.IO
Imports System.Reflection
Imports System.Text.RegularExpressions
Imports _braririx
Imports _lanteFen
Imports _tortaRel
Imports _56BusinessFacade
Imports Xunit

' The 云跟踪 jobs: each through the form the program opens for it, or, where
' its handler ends in a message box, through the calls that handler makes, in its order.
<Collection("PublicInfo")>
Public Class TrackJobTests
    ''' <summary>
    ''' The first courier and number are expected to yield three tracking events in this order; (?s)
    ''' lets each .* run across line breaks, so the events may sit on separate lines of the page.
    ''' </summary>
    <Fact>
    Public Sub TrackAParcelOfAnotherCourier()
        ' frmMain.b_trackSear_Click opens frmTrackSearOtherExpress for a courier other than 56云跟踪.
        Assert.Matches("(?s)已签收.*发往 杭州.*已收取快件", Tracking("shunfeng", "SF1000000001"))
        ' The second courier and number are expected to return the no-result message instead of a
        ' list of events.
        Assert.Contains("很抱歉，您的快递单号暂时没有查询结果！", Tracking("yuantong", "YT2999999999"))
    End Sub

    ''' <summary>
    ''' Creates one track order for a new company and opens the result form keyed by that order's
    ''' transno. A timer closes the detail form that viewdetail opens, and the test then requires
    ''' that form to be disposed.
    ''' </summary>
    <Fact>
    Public Sub AClosedOrderDetailIsDisposed()
        ' 看明细 of frmTrackSearResult; a closed dialog left undisposed is finalized later, where Mono fails.
        Dim mob As String = NewMob(), companyno As String = New DA_Proc().SaveCompanyInfo(mob, "测试物流"), tr As New DA_TrackInfo
        ' SaveTrackOrder is expected to return "1" for the saved order. Because the company is
        ' new, the first transno read back at the next line is this order's.
        Assert.Equal("1", tr.SaveTrackOrder(companyno, "测试物流", "钢材", "", "", "", "", "李四", "13900000000", "", mob, "0"))
        Dim detail As Form = Nothing
        ' The timer's Tick runs on the UI thread. It can only fire while viewdetail waits in a
        ' message loop, as a modal dialog's does; otherwise detail stays Nothing.
        Using f As New frmTrackSearResult With {.keystr = tr.Info_Order("transno", " and companyno='" & companyno & "'", "").Rows(0)(0)}, t As New Timer With {.Interval = 200}
            AddHandler t.Tick, Sub()
                                   detail = Application.OpenForms.OfType(Of frmTrackSearDetail).FirstOrDefault()
                                   ' Stop comes first so that a later tick does not close the form
                                   ' again. detail keeps the reference so the form can be checked
                                   ' after the Using ends.
                                   If detail IsNot Nothing Then t.Stop() : detail.Close()
                               End Sub
            f.Show()
            t.Start()
            f.viewdetail()
        End Using
        ' If no detail form was ever found, detail is Nothing and this line throws a
        ' NullReferenceException instead of failing the assertion.
        Assert.True(detail.IsDisposed)
    End Sub

    <Fact>
    Public Sub AddAndEditAnOrderThatNeedsItsPassword()
        ' 新增订单 (frmYunTrackAdm.b_addorder) with 查询需密码 ticked; 编辑订单 (b_editOrder) opens
        ' frmAddTrackOrder on that order with it still ticked.
        Dim mob As String = LogIn(), tr As New DA_TrackInfo
        ' frmAddTrackOrder reads the company and its customer list from PublicInfo, so these are
        ' set before the form is created. LogOut clears them in the Finally.
        PublicInfo.CompanyName = "测试物流"
        PublicInfo.CompanyNo = New DA_Proc().SaveCompanyInfo(mob, PublicInfo.CompanyName)
        PublicInfo.CustomerDT = New DA_Customer().Info(" id,userid 客户编号,username as 客户名称,customerno '云跟踪专用帐号',userpwd 查询密码,linktel as 联系方式,remark as 备注  ", " and companyno='" & PublicInfo.CompanyNo & "'", "")
        Try
            Using f As New frmAddTrackOrder
                f.Show()
                f.Controls.Find("t_ordername", True)(0).Text = "钢材"
                f.Controls.Find("t_customer", True)(0).Text = "C001/李四"
                f.Controls.Find("c_needPwd", True).OfType(Of CheckBox).Single().Checked = True
                ' Exactly one message box is expected from the save; Answered closes it so the
                ' handler can return.
                Assert.Equal(1, Answered(Sub() ClickOn(f, "b_save")))
            End Using
            ' The company is new, so its first order id is the order just saved; setting ID makes
            ' the form edit that order.
            Using f As New frmAddTrackOrder With {.ID = tr.Info_Order("id", " and companyno='" & PublicInfo.CompanyNo & "'", "").Rows(0)(0).ToString}
                f.Show()
                ' The ticked box must come back from the stored order, which proves the
                ' need-password flag was saved and is reloaded on edit.
                Assert.True(f.Controls.Find("c_needPwd", True).OfType(Of CheckBox).Single().Checked)
            End Using
        Finally
            ' Clears the shared PublicInfo so the next test in the PublicInfo collection starts
            ' logged out.
            LogOut()
        End Try
    End Sub

    ''' <summary>
    ''' cpytel comes from BF_Express.GetTel for the courier code. Single requires exactly one
    ''' browser inside Panel2, and the page text is read from that browser's first child control.
    ''' </summary>
    Private Shared Function Tracking(ByVal com As String, ByVal no As String) As String
        Using f As New frmTrackSearOtherExpress With {.cpyno = com, .cpyname = com, .cpytel = New BF_Express().GetTel(com), .orderno = no}
            f.Show()
            Return f.Controls.Find("Panel2", True)(0).Controls.OfType(Of AxSHDocVw.AxWebBrowser).Single().Controls(0).Text
        End Using
    End Function

    <Fact>
    Public Sub InviteASupplierBySmsAndByMail()
        Dim mob As String = LogIn(), supplier As String = NewMob(), mail As String = "s" & supplier & "@mail.example"
        Try
            ' frmNoticeSupplier.b_save_Click: the SMS is refused without balance, then charged.
            Dim sms As New BF_SMSLog, log As New DA_NoticeSupplier
            ' A new member has no balance, so AddNoticeSupplier is expected to return 4. The
            ' handler's log call follows with sendtype 0 (SMS) and state "2".
            Assert.Equal(4S, sms.AddNoticeSupplier(mob, supplier))
            log.SaveLog(0, supplier, "2", mob, PublicInfo.UserNo, PublicInfo.IpAddress, PublicInfo.Mac)
            ' A balance of 1 lets the second attempt be charged.
            Call New DA_UserInfo().Update("account=1", "isdel=0 and userno='" & PublicInfo.UserNo & "'")
            ' With the balance in place the call returns 1, and the log records state "1".
            Assert.Equal(1S, sms.AddNoticeSupplier(mob, supplier))
            log.SaveLog(0, supplier, "1", mob, PublicInfo.UserNo, PublicInfo.IpAddress, PublicInfo.Mac)
            ' The queued SMS row for this sender and number: Kind and the count of messages it
            ' takes.
            Dim queued As DataRow = Rows("select Kind, MsgNum from [braririx].dbo.SMSLog where InptMan='" & mob & "' and Mob='" & supplier & "'").Rows(0)
            Assert.Equal(4, CInt(queued(0)))
            ' The charge is 0.1 per message, read back from PublicInfo.Account, so
            ' AddNoticeSupplier must update it. For example, MsgNum 2 leaves 1 − 0.2 = 0.8.
            Assert.Equal(1D - 0.1D * CInt(queued(1)), PublicInfo.Account)
            ' By mail: Load fills in the invitation, SendMail sends it through jmail and logs it.
            Dim body As String
            ' sendtype 1 selects mail. The form's Load fills t_content with the invitation, which
            ' is read before the form is disposed.
            Using f As New frmNoticeSupplier With {.sendtype = 1}
                f.Show()
                body = f.Controls.Find("t_content", True)(0).Text
            End Using
            Assert.Contains("手机号为" & mob & "的用户", body)
            ' The message is built here with the same body the form produced, and sent through
            ' jmail as SendMail does.
            Dim msg As New jmail.Message With {.Charset = "gb2312", .FromName = "远航平台", .From = "notice@mail.example", .Subject = "远航跟踪服务平台邀请您", .HTMLBody = body}
            msg.AddRecipient(mail, vbNullString, vbNullString)
            Assert.True(msg.Send("smtp.mail.example", False))
            log.SaveLog(1, mail, "1", mob, PublicInfo.UserNo, PublicInfo.IpAddress, PublicInfo.Mac)
            ' The log found by StandInLog must show the recipient, then the subject, then the
            ' start of the body, in that order. Regex.Escape keeps the address's dots literal, and
            ' \s+ allows line breaks between the parts.
            Assert.Matches(Regex.Escape("to <" & mail & ">") & "\s+Subject: 远航跟踪服务平台邀请您\s+<p>您好：</p><p>手机号为" & mob, File.ReadAllText(StandInLog))
            Dim sent = Rows("select sendtype, sendstate from [braririx].dbo.NoticeSupplierLog where userno='" & PublicInfo.UserNo & "' order by id").Rows
            ' The log rows in id order, each as sendtype and state: the refused SMS, the sent SMS,
            ' then the sent mail.
            Assert.Equal({"0 2", "0 1", "1 1"}, sent.Cast(Of DataRow).Select(Function(r) r(0) & " " & r(1)))
        Finally
            LogOut()
        End Try
    End Sub

    <Fact>
    Public Sub TryTheTrackService()
        Dim mob As String = LogIn(), proc As New DA_Proc
        Try
            ' frmMain.b_trackTry_Click once the agreement is accepted: a company, the configured days.
            Assert.Equal({"", "0"}, {PublicInfo.CompanyNo, CStr(PublicInfo.TrackPower)})
            PublicInfo.CompanyNo = proc.SaveCompanyInfo(PublicInfo.UserName, "试用用户" & PublicInfo.UserName)
            ' Math.Max turns a negative day count into 0, so the trial end date is never before
            ' today.
            Dim days As Integer = Math.Max(proc.GetUseDay(PublicInfo.UserName, "track"), 0)
            ' Sets the trial power 2 and the end date as yyyy-MM-dd, through parameters as the
            ' handler's update would.
            TextRun("update [braririx].dbo.UserInfo set trackPower = 2, trackTryTime = @p0 where isdel = 0 and userno = @p1", "@p0", Now.Date.AddDays(days).ToString("yyyy-MM-dd"), "@p1", PublicInfo.UserNo)
            ' The next login has the trial and the company; 30 days of it are left.
            LogIn(mob)
            Assert.Equal({"2", "试用用户" & mob}, {CStr(PublicInfo.TrackPower), PublicInfo.CompanyName})
            Assert.StartsWith("C", PublicInfo.CompanyNo)
            ' The stored date must be exactly today plus 30, so GetUseDay returned 30 at the step
            ' above. A run that crosses midnight would fail here.
            Assert.Equal(Now.Date.AddDays(30), CDate(New DA_UserInfo().Info("trackTryTime", " and mob='" & mob & "'", "").Rows(0)(0)))
            Assert.Equal(30, proc.GetUseDay(mob, "track"))
        Finally
            LogOut()
        End Try
    End Sub

    <Fact>
    Public Sub ImportTrackOrdersFromExcel()
        Dim mob As String = LogIn()
        PublicInfo.CompanyName = "测试物流"
        PublicInfo.CompanyNo = New DA_Proc().SaveCompanyInfo(mob, PublicInfo.CompanyName)
        PublicInfo.TrackPower = 1
        Try
            Using adm As New frmYunTrackAdm
                adm.Show()
                ' The sheet: order A001 (two records), B002, C003 with a bad phone, D004. The bad
                ' phone's message ends the scan; the upload's message says it is done.
                adm.Controls.Find("t_src", True)(0).Text = RepoFile("tests/data/TrackOrders.xls")
                ' The bad phone's message box ends the preview scan, so only the rows read before
                ' it reach the grid. D004 is never previewed.
                Assert.Equal(1, Answered(Sub() ClickOn(adm, "b_preView")))
                ' Three grid rows: the two records of A001 and the one of B002.
                Assert.Equal(3, CType(CType(adm.Controls.Find("ImportOrderGrid", True)(0), DevExpress.XtraGrid.GridControl).DataSource, DataTable).Rows.Count)
                Assert.Equal(1, Answered(Sub() ClickOn(adm, "b_uploadAll")))
            End Using
            Dim ofCompany As String = " and companyno='" & PublicInfo.CompanyNo & "'", tr As New DA_TrackInfo
            Dim orders = tr.Info_Order("ordername,username,typename", ofCompany, " order by id").Rows.Cast(Of DataRow).Select(Function(r) r(0) & "/" & r(1) & "/" & r(2))
            Assert.Equal({"钢材20吨/李四/运输中", "木材10吨/赵六/已发货"}, orders)
            ' Three track records but two orders (previous assertion), so the two records that
            ' share order A001 are stored under one order.
            Assert.Equal(3, tr.Info("id", ofCompany, "").Rows.Count)
        Finally
            LogOut()
        End Try
    End Sub
End Class

' The 云系统 jobs (the store), in the same way.
<Collection("PublicInfo")>
Public Class StoreJobTests
    <Fact>
    Public Sub CommentAndReplyOnAProduct()
        Dim mob As String = LogIn(), topic As String = "售后 " & Guid.NewGuid.ToString("N"), reply As String = "回复 " & topic
        Try
            Using f As New frmProInfo With {.proNo = "P00004"}
                f.Show()
                ' CmtTypeNum(2) refreshes tab tb_2, whose text carries the topic count inside
                ' parentheses.
                f.CmtTypeNum(2)
                Dim before As String = f.Controls.Find("tb_2", True)(0).Text
                ' frmProInfo.b_comment_Click (type 2 售后支持), then frmReply.b_comment_Click: their inserts.
                Dim bbs As New DA_BBS
                ' The same inserts the two handlers make. The topic has istopic 1 and typeno 2,
                ' and the reply has istopic 0 and points to the topic through topicid.
                bbs.update(" insert into [braririx].dbo.BBS (kindNo,kindName,typeno, typename, title, context, opman, istopic, inptman) values ('P00004','客服管理','2','售后支持','" & topic & "','" & topic & "','手机尾号为" & Right(mob, 4) & "的用户','1','" & PublicInfo.UserNo & "') ")
                Dim id As String = bbs.Info("id", " and kindNo='P00004' and context='" & topic & "'", "").Rows(0)(0)
                bbs.update(" insert into [braririx].dbo.BBS (kindNo,kindName,typeno, typename, title, context, opman, istopic, topicid, inptman) values ('P00004','客服管理','','','" & reply & "','" & reply & "','手机尾号为" & Right(mob, 4) & "的用户','0','" & id & "','" & PublicInfo.UserNo & "') ")
                ' The 售后支持 tab counts one more topic and lists it with the reply under it.
                f.CmtTypeNum(2)
                ' Splitting on both parentheses leaves the count as the second part. For example,
                ' "售后支持(7)" gives "7", so 8 is expected after the new topic.
                Assert.Equal(CInt(before.Split("("c, ")"c)(1)) + 1, CInt(f.Controls.Find("tb_2", True)(0).Text.Split("("c, ")"c)(1)))
                ' Selecting page 1 lists the topics; each reply is expected as a control named
                ' l_reply plus the topic id, and as a label reading the colon followed by the
                ' reply.
                CType(f.Controls.Find("tb_bbs", True)(0), DevExpress.XtraTab.XtraTabControl).SelectedTabPageIndex = 1
                Assert.NotEmpty(f.Controls.Find("l_reply" & id, True))
                Assert.Contains(f.Controls.Find("p_bbs2", True)(0).Controls.Cast(Of Control), Function(c) c.Text = "：" & reply)
            End Using
        Finally
            LogOut()
        End Try
    End Sub

    <Fact>
    Public Sub DownloadAndInstallAProduct()
        Dim mob As String = LogIn()
        Try
            Using f As New frmProInfo With {.proNo = "P00005"}
                f.Show()
                ' l_setupNum holds the product's install count as an integer.
                Dim count As Label = f.Controls.Find("l_setupNum", True)(0), before As Integer = CInt(count.Text)
                ' 下载安装: Download2 fetches the installer stand-in, runs it, counts and logs the install.
                ClickOn(f, "b_down")
                ' The download finishes after the click returns. The loop pumps messages with
                ' DoEvents and checks every 50 ms, for at most 30 seconds, until the count
                ' changes.
                Dim until As Date = Now.AddSeconds(30)
                Do While count.Text = CStr(before) AndAlso Now < until
                    Application.DoEvents()
                    Threading.Thread.Sleep(50)
                Loop
                Assert.True(CInt(count.Text) > before)
            End Using
            Dim logged = Rows("select typeNo, proNo, Remark from [braririx].dbo.YunStoreLog where Mob='" & mob & "'").Rows
            ' Single requires exactly one log row for this member: type 2, the product and the
            ' success remark.
            Assert.Equal("2 P00005 成功", String.Join(" ", logged.Cast(Of DataRow).Single().ItemArray))
        Finally
            LogOut()
        End Try
    End Sub

    <Fact>
    Public Sub ViewAScreenshotThreeTimes()
        ' frmProInfo's screenshot opens frmViewImg, whose Load reads the thumbnail and then the picture.
        Dim img As DataRow = New DA_YunStoreImg().Info(" imgsrc,imgsrc2 ", " and proNo = 'P00005'", " order by id ").Rows(0)
        ' The same screenshot is opened three times in a row. Each new form must load its picture
        ' again after the previous form has been disposed.
        For i As Integer = 1 To 3
            Using f As New frmViewImg With {.imgSrc = img("imgsrc"), .imgSrc2 = img("imgsrc2")}
                f.Show()
                Assert.NotNull(CType(f.Controls.Find("PictureBox1", True)(0), PictureBox).Image)
            End Using
        Next
    End Sub

    <Fact>
    Public Sub TryAProduct()
        Dim mob As String = LogIn()
        Try
            ' YunManage.TryPro once the agreement is accepted: a new company gets the trial, an
            ' existing one a second product's.
            Dim bf As New BF_MemberInfo, mem As New _56BusinessFacade.DA_MemberInfo
            ' The first trial creates the trial company, which sets CompanyName. The second trial
            ' reuses that company for another product.
            Assert.True(bf.tryUse(mob, "张三", "stockpower", "stocktrytime", "P00002", "仓储管理"))
            Assert.Equal("试用用户" & mob, PublicInfo.CompanyName)
            Assert.True(bf.tryUse(mob, "张三", "orderpower", "ordertrytime", "P00001", "订单管理"))
            Dim m As DataRow = mem.search("stockpower,stocktrytime,orderpower,ordertrytime", " and memberno='" & PublicInfo.CompanyNo & "'", "").Rows(0)
            ' Both products get power 2 (trial), and each trial ends 30 days from today.
            Assert.Equal({2, 2}, {CInt(m(0)), CInt(m(2))})
            Assert.Equal({Now.Date.AddDays(30), Now.Date.AddDays(30)}, {CDate(m(1)).Date, CDate(m(3)).Date})
            ' The member's rights Inventory_In and Order_Add are both set to 1 after the two
            ' trials.
            Assert.Equal({1, 1}, mem.InfoUser("Inventory_In,Order_Add", " and code='" & mob & "'", "").Rows(0).ItemArray.Select(Function(v) CInt(v)))
            Dim logged = Rows("select proNo from [braririx].dbo.YunStoreLog where typeNo='3' and Remark='成功' and Mob='" & mob & "' order by id").Rows
            ' One successful type-3 log row per trial, in the order they were taken.
            Assert.Equal({"P00002", "P00001"}, logged.Cast(Of DataRow).Select(Function(r) CStr(r(0))))
        Finally
            LogOut()
        End Try
    End Sub

    <Fact>
    Public Sub BuyByMonthAndByYearThenPayTheCart()
        Dim mob As String = LogIn()
        PublicInfo.Name = "张三" : PublicInfo.CompanyName = "测试物流"
        PublicInfo.CompanyNo = New DA_Proc().SaveCompanyInfo(mob, PublicInfo.CompanyName)
        Try
            ' frmBuy.b_Submit_Click: 3 months at 50 and 2 years at 500, paid in cash.
            Assert.Equal("150", Order(True, 3))
            Assert.Equal("1000", Order(False, 2))
            Dim ofUser As String = " and userno='" & PublicInfo.UserNo & "'", db As New DA_YunOrder
            Dim orders = db.Info("price,productTime,payType,payway", ofUser, " order by id").Rows.Cast(Of DataRow).Select(Function(r) String.Join(" ", r.ItemArray))
            ' Each row is price, productTime, payType (0 by month, 1 by year) and payway, joined
            ' by spaces.
            Assert.Equal({"150 3 0 0", "1000 2 1 0"}, orders)
            ' Two products in the cart (frmBuy.b_carlist_Click's insert); frmCarList's 去支付 orders both under one number.
            Dim cart As New DA_YunCarList
            ' Each string holds five quoted values with their inner quotes and is spliced into the
            ' value list. The first is product P00002, PayType 0, Price 100, ProductTime 2.
            For Each p As String In {"P00002','仓储管理','0','100','2", "P00003','车辆调度','1','500','1"}
                cart.update(" insert into [braririx].dbo.YunStoreCart (productno, productName, PayType, Price, ProductTime, UserNo, UserName, LinkTel, remark, IpAddress, inptMan) values ('" & p & "','" & PublicInfo.UserNo & "','张三','" & mob & "','','','" & PublicInfo.UserNo & "') ")
            Next
            Using f As New frmCarList
                f.Show()
                ' The cart holds 100 + 500, so the total reads 600.
                Assert.Equal("￥600元", f.Controls.Find("l_total", True)(0).Text)
                ClickOn(f, "b_pay")
                ' Paying empties the cart, so the total drops to 0.
                Assert.Equal("￥0元", f.Controls.Find("l_total", True)(0).Text)
            End Using
            Dim paid = db.Info("orderno,productno,price", ofUser & " and productno in ('P00002','P00003')", " order by id").Rows.Cast(Of DataRow)
            Assert.Equal({"P00002 100", "P00003 500"}, paid.Select(Function(r) r(1) & " " & r(2)))
            ' Both paid products must share one order number.
            Assert.Single(paid.Select(Function(r) r(0)).Distinct())
        Finally
            LogOut()
        End Try
    End Sub

    ' Orders product P00001 in frmBuy by month or by year; the total it shows.
    Private Shared Function Order(ByVal monthly As Boolean, ByVal n As Integer) As String
        ' Ticking c_paytype1 means by year. The test relies on list index n meaning n months or
        ' years, which the totals 150 and 1000 bear out.
        Using f As New frmBuy With {.proNo = "P00001", .proName = "订单管理"}
            f.Show()
            CType(f.Controls.Find("c_paytype1", True)(0), RadioButton).Checked = Not monthly
            CType(f.Controls.Find(If(monthly, "t_producttime1", "t_producttime2"), True)(0), ComboBox).SelectedIndex = n
            CType(f.Controls.Find("t_orderPay", True)(0), ComboBox).SelectedIndex = 1
            ClickOn(f, "b_Submit")
            Return f.Controls.Find("l_total", True)(0).Text
        End Using
    End Function
End Class

' What the job tests share: a logged-in member, clicks, message boxes, files.
Friend Module JobFixtures
    ' Logs in as frmLogin2 does (DA_UserInfo.Login, BF_Login.ReadLoginData): a new member, or mob.
    Function LogIn(Optional ByVal mob As String = Nothing) As String
        ' With no mob given, NewUser creates a member and returns its number through mob. Every
        ' member logs in with pw1234.
        If mob Is Nothing Then NewUser(mob)
        ' ReadLoginData fills PublicInfo from the table the login query returns.
        Call New BF_Login().ReadLoginData(New DA_UserInfo().Login(mob, "pw1234").Tables(0))
        Return mob
    End Function

    Sub LogOut()
        ' Resets the PublicInfo fields these tests set, so a later test does not inherit the
        ' login, company, balance or track rights.
        PublicInfo.IsUsed = 0 : PublicInfo.UserNo = "" : PublicInfo.UserName = "" : PublicInfo.Name = ""
        PublicInfo.CompanyNo = "" : PublicInfo.CompanyName = "" : PublicInfo.Account = 0 : PublicInfo.TrackPower = 0
        PublicInfo.IsYunTrackUse = 0 : PublicInfo.TrackTypeDT = Nothing : PublicInfo.CustomerDT = Nothing
    End Sub

    ' Raises the Click of the control of that name in f, as a press of it does.
    Sub ClickOn(ByVal f As Control, ByVal name As String)
        ' OnClick is Protected, so reflection is used to call it. This raises Click on any control
        ' type, not only buttons.
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.Controls.Find(name, True)(0), {EventArgs.Empty})
    End Sub

    ' Runs body, closing each message box it raises as soon as it is up; how many there were.
    Function Answered(ByVal body As Action) As Integer
        ' The timer ticks on the UI thread, so it runs only while body waits in a modal loop, as a
        ' message box does. Every modal form open at a tick is counted and closed.
        Dim n As Integer
        Using t As New Timer With {.Interval = 100}
            AddHandler t.Tick, Sub()
                                   ' ToArray takes a snapshot first, because closing a form
                                   ' changes Application.OpenForms during the loop.
                                   For Each f As Form In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal).ToArray()
                                       n += 1
                                       f.Close()
                                   Next
                               End Sub
            t.Start()
            body()
        End Using
        Return n
    End Function

    Function Rows(ByVal sql As String) As DataTable
        ' Returns the first table of the query's result.
        Return New DBOPYun().search(sql).Tables(0)
    End Function

    ' A file of the repository, which holds the tests' folder (tests/bin/Debug).
    Function RepoFile(ByVal rel As String) As String
        Dim d As New DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
        ' Walks up from the test binaries until the folder holding Freight.sln. If none is found,
        ' d eventually becomes Nothing and the loop throws.
        Do Until File.Exists(Path.Combine(d.FullName, "Freight.sln")) : d = d.Parent : Loop
        Return Path.Combine(d.FullName, rel)
    End Function

    ' The log of the web-service and SMTP stand-ins (stubs/WebServices/start's run folder).
    Function StandInLog() As String
        ' The environment variable takes precedence when set; otherwise the log is looked for in
        ' the repository's .run folder.
        Dim run As String = Environment.GetEnvironmentVariable("WEBSERVICES_RUN_DIR")
        Return Path.Combine(If(String.IsNullOrEmpty(run), RepoFile(".run"), run), "webservices.log")
    End Function
End Module
