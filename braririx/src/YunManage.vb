Imports _lanteFen
Imports _tortaRel
Imports _56BusinessFacade

''' <summary>
''' The 云系统 page of the main window (frmMain.mymanage in x_tabpage3): one row per product of
''' [braririx].dbo.YunStorePro with the member's status for it and the links 下载安装 (Download),
''' 申请试用 (frmTryAgreeMent, BF_MemberInfo.tryUse) and 立即购买 (frmBuy); the name opens frmProInfo.
''' Row i's labels are named like l_stateMemo_i, so Download finds them with GetMyCtlByName.
''' The Shared members are the store's common steps, used by frmProInfo too.
''' </summary>
Public Class YunManage

    Public db_ysPro As New DA_YunStorePro
    Public db_ysLog As New DA_YunStoreLog
    Private dtPro As DataTable

    ''' <summary>The product columns both pages read.</summary>
    Friend Const ProCols As String = "id,proNo,proName,description,appGroup,version,versionMemo,softSize,downUrl,powerFiledName,buyFiledName,tryFiledName,setupNum,tryNum,buyNum,dotNum"

    Private Sub YunManage_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadPro()
    End Sub

    Private Sub l_refresh_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles l_refresh.LinkClicked
        LoadPro()
    End Sub

    ''' <summary>Builds one row of labels per product, then fills each row's texts and status.</summary>
    Public Sub LoadPro()
        dtPro = db_ysPro.Info(ProCols, "", " order by id ")
        p_pro.Controls.Clear()
        p_pro.AutoScrollPosition = New Point(0, 0)
        If dtPro.Rows.Count = 0 Then
            AddLabel("l_none", 16, 16, 400, 20, "暂无软件产品！").ForeColor = Color.OrangeRed
        End If
        For i As Integer = 0 To dtPro.Rows.Count - 1
            Dim y As Integer = 8 + i * 80
            With AddLabel("l_name_" & i, 16, y, 560, 20, "")
                .Font = New Font(Font.FontFamily, 10.5!, FontStyle.Bold)
                .ForeColor = Color.FromArgb(34, 147, 229)
                .Cursor = Cursors.Hand
                .Tag = i
                AddHandler .Click, AddressOf Info_Click
            End With
            AddLabel("l_count_" & i, 16, y + 26, 560, 20, "").ForeColor = Color.Gray
            AddLabel("l_desc_" & i, 16, y + 48, 560, 20, "").ForeColor = Color.FromArgb(68, 68, 68)
            AddLabel("l_stateMemo_" & i, 600, y + 2, 260, 20, "").ForeColor = Color.OrangeRed
            ' The bar is added before its background so that it lies in front of it.
            AddLabel("l_progress_" & i, 602, y + 5, 0, 10, "").BackColor = Color.SteelBlue
            AddLabel("l_progressbg_" & i, 600, y + 3, 124, 14, "").BackColor = Color.LightSteelBlue
            AddLabel("l_percent_" & i, 728, y + 2, 48, 20, "0%")
            For Each n As String In New String() {"l_progress_", "l_progressbg_", "l_percent_"}
                GetMyCtlByName(p_pro, n & i).Visible = False
            Next
            AddLink("l_down_" & i, 600, y + 30, "下载安装", AddressOf Down_Click)
            AddLink("l_try_" & i, 680, y + 30, "申请试用", AddressOf Try_Click)
            AddLink("l_buy_" & i, 760, y + 30, "立即购买", AddressOf Buy_Click)
            AddLabel("l_line_" & i, 8, y + 74, 852, 1, "").BackColor = Color.Gainsboro
            ShowPro(i)
            ReloadState(CStr(i))
        Next
    End Sub

    Private Function AddLabel(ByVal name As String, ByVal x As Integer, ByVal y As Integer, ByVal w As Integer, ByVal h As Integer, ByVal text As String) As Label
        Dim l As New Label
        l.Name = name
        l.Location = New Point(x, y)
        l.Size = New Size(w, h)
        l.Text = text
        l.AutoEllipsis = True
        l.TextAlign = ContentAlignment.MiddleLeft
        p_pro.Controls.Add(l)
        Return l
    End Function

    Private Sub AddLink(ByVal name As String, ByVal x As Integer, ByVal y As Integer, ByVal text As String, ByVal click As EventHandler)
        Dim l As Label = AddLabel(name, x, y, 72, 24, text)
        l.BackColor = Color.FromArgb(34, 147, 229)
        l.ForeColor = Color.White
        l.TextAlign = ContentAlignment.MiddleCenter
        l.Cursor = Cursors.Hand
        l.Tag = CInt(name.Substring(name.LastIndexOf("_") + 1))
        AddHandler l.Click, click
    End Sub

    ''' <summary>The control of that name anywhere inside container, or Nothing.</summary>
    Public Function GetMyCtlByName(ByVal container As Control, ByVal name As String) As Control
        Dim found() As Control = container.Controls.Find(name, True)
        If found.Length = 0 Then Return Nothing
        Return found(0)
    End Function

    ''' <summary>Shows row index's status for the member; a trial is offered only to one who has neither tried nor bought.</summary>
    Public Sub ReloadState(ByVal index As String)
        Dim i As Integer = CInt(index)
        If dtPro Is Nothing OrElse i >= dtPro.Rows.Count Then Exit Sub
        Dim power As Integer
        GetMyCtlByName(p_pro, "l_stateMemo_" & i).Text = ProState(dtPro.Rows(i), power)
        GetMyCtlByName(p_pro, "l_try_" & i).Enabled = (power = 0)
    End Sub

    ''' <summary>Reads row index's product again (its counters change with installs, trials and sales) and shows it.</summary>
    Public Sub ReloadMyPro(ByVal index As String)
        Dim i As Integer = CInt(index)
        If dtPro Is Nothing OrElse i >= dtPro.Rows.Count Then Exit Sub
        Dim r As DataRow = dtPro.Rows(i)
        Dim fresh As DataRow = ProRow(Txt(r, "proNo"))
        If fresh IsNot Nothing Then
            For Each c As DataColumn In dtPro.Columns
                If fresh.Table.Columns.Contains(c.ColumnName) Then r(c) = fresh(c.ColumnName)
            Next
        End If
        ShowPro(i)
    End Sub

    ''' <summary>Shows row i's product: name and version, counters, description.</summary>
    Private Sub ShowPro(ByVal i As Integer)
        Dim r As DataRow = dtPro.Rows(i)
        GetMyCtlByName(p_pro, "l_name_" & i).Text = Txt(r, "proName") & "  " & Txt(r, "version")
        GetMyCtlByName(p_pro, "l_count_" & i).Text = "下载数：" & Txt(r, "setupNum") & "    试用数：" & Txt(r, "tryNum") & "    购买数：" & Txt(r, "buyNum")
        GetMyCtlByName(p_pro, "l_desc_" & i).Text = Txt(r, "description")
    End Sub

    Private Sub Info_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim i As Integer = CInt(CType(sender, Control).Tag)
        Dim frm As New frmProInfo
        frm.proNo = Txt(dtPro.Rows(i), "proNo")
        frm.ShowDialog()
        ReloadMyPro(CStr(i))
        ReloadState(CStr(i))
    End Sub

    Private Sub Down_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim i As Integer = CInt(CType(sender, Control).Tag)
        Dim r As DataRow = dtPro.Rows(i)
        Dim url As String = Txt(r, "downUrl")
        If url = "" Then
            MsgBox("暂无该软件的下载地址！", MsgBoxStyle.Information, "温馨提示")
            Exit Sub
        End If
        Dim d As New Download
        d.frm = Me
        d.index = i
        d.downfile = url
        d.savepath = SavePath(url, Txt(r, "proNo"))
        d.prono = Txt(r, "proNo")
        d.proname = Txt(r, "proName")
        GetMyCtlByName(p_pro, "l_down_" & i).Enabled = False
        GetMyCtlByName(p_pro, "l_try_" & i).Enabled = False
        GetMyCtlByName(p_pro, "l_stateMemo_" & i).Visible = False
        GetMyCtlByName(p_pro, "l_progress_" & i).Width = 0
        GetMyCtlByName(p_pro, "l_percent_" & i).Text = "0%"
        For Each n As String In New String() {"l_progress_", "l_progressbg_", "l_percent_"}
            GetMyCtlByName(p_pro, n & i).Visible = True
        Next
        Dim th As New Threading.Thread(AddressOf d.download)
        th.IsBackground = True
        th.Start()
    End Sub

    Private Sub Try_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim i As Integer = CInt(CType(sender, Control).Tag)
        If TryPro(dtPro.Rows(i)) Then
            ReloadMyPro(CStr(i))
            ReloadState(CStr(i))
        End If
    End Sub

    Private Sub Buy_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim i As Integer = CInt(CType(sender, Control).Tag)
        BuyPro(Txt(dtPro.Rows(i), "proNo"), Txt(dtPro.Rows(i), "proName"))
        ReloadState(CStr(i))
    End Sub

#Region "the store's common steps"

    ''' <summary>Runs sql on DBOPYun with values as @p0, @p1, ...; the rows it returns, if any (none when it fails).</summary>
    Friend Shared Function Query(ByVal sql As String, ByVal ParamArray values() As Object) As DataTable
        Dim nameValues As New List(Of Object)
        For i As Integer = 0 To values.Length - 1
            nameValues.Add("@p" & i)
            nameValues.Add(values(i))
        Next
        Dim ds As DataSet = _tortaRel.TextRun(sql, nameValues.ToArray())
        If ds Is Nothing OrElse ds.Tables.Count = 0 Then Return New DataTable
        Return ds.Tables(0)
    End Function

    ''' <summary>Column col of r as text; "" for no row, no such column or NULL.</summary>
    Friend Shared Function Txt(ByVal r As DataRow, ByVal col As String) As String
        If r Is Nothing OrElse Not r.Table.Columns.Contains(col) OrElse IsDBNull(r(col)) Then Return ""
        Return CStr(r(col))
    End Function

    ''' <summary>The product proNo (ProCols), or Nothing.</summary>
    Friend Shared Function ProRow(ByVal proNo As String) As DataRow
        Dim dt As DataTable = Query("select " & ProCols & " from [braririx].dbo.YunStorePro where isdel = 0 and proNo = @p0", proNo)
        If dt.Rows.Count = 0 Then Return Nothing
        Return dt.Rows(0)
    End Function

    ''' <summary>
    ''' The member's status for product pro, as frmBuy reads it: the product names the columns of
    ''' [211].ENC.dbo.MemberInfo (row memberno = the member's company) that hold power (0 none,
    ''' 1 bought, 2 trial), the purchase expiry and the trial expiry, judged by the server's clock.
    ''' 云跟踪 (P00006) keeps them on the user instead (UserInfo, as frmBuy's BindPowerTrack reads them).
    ''' </summary>
    Friend Shared Function ProState(ByVal pro As DataRow, ByRef power As Integer) As String
        power = 0
        Dim pf As String = Txt(pro, "powerFiledName").Replace("]", "")
        Dim bf As String = Txt(pro, "buyFiledName").Replace("]", "")
        Dim tf As String = Txt(pro, "tryFiledName").Replace("]", "")
        If PublicInfo.CompanyNo <> "" AndAlso pf <> "" AndAlso bf <> "" AndAlso tf <> "" Then
            Dim src As String = IIf(Txt(pro, "proNo") = "P00006", "[braririx].dbo.UserInfo where isdel = 0 and mob = @p1", "[211].ENC.dbo.MemberInfo where isdel = 0 and memberno = @p0")
            Dim dt As DataTable = Query("select [" & pf & "] power, [" & bf & "] buyTime, [" & tf & "] tryTime, getdate() myNowDate from " & src, PublicInfo.CompanyNo, PublicInfo.UserName)
            If dt.Rows.Count > 0 AndAlso Not IsDBNull(dt.Rows(0)("power")) Then
                Dim r As DataRow = dt.Rows(0)
                power = CInt(r("power"))
                Select Case power
                    Case 1
                        If IsDBNull(r("buyTime")) OrElse CDate(r("myNowDate")) > CDate(r("buyTime")) Then Return "软件已到期"
                        Return "已购买，有效期至" & Format(CDate(r("buyTime")), "yyyy-MM-dd")
                    Case 2
                        If IsDBNull(r("tryTime")) OrElse CDate(r("myNowDate")) > CDate(r("tryTime")) Then Return "软件试用期结束"
                        Return "试用期至" & Format(CDate(r("tryTime")), "yyyy-MM-dd")
                End Select
            End If
        End If
        Return "尚未购买或试用"
    End Function

    ''' <summary>True when a member is logged in, after offering the login dialog if none is.</summary>
    Friend Shared Function NeedLogin() As Boolean
        If PublicInfo.UserName <> "" Then Return True
        If MsgBox("需要【手机】验证登录后才能使用，是否现在登录？", MsgBoxStyle.YesNo, "提示") <> MsgBoxResult.Yes Then Return False
        Dim frm As New frmLogin2
        Return frm.ShowDialog() = DialogResult.Yes AndAlso PublicInfo.UserName <> ""
    End Function

    ''' <summary>Applies for a trial of pro once the member accepts the agreement; True when granted.</summary>
    Friend Shared Function TryPro(ByVal pro As DataRow) As Boolean
        If pro Is Nothing OrElse Not NeedLogin() Then Return False
        If Txt(pro, "powerFiledName") = "" OrElse Txt(pro, "tryFiledName") = "" Then
            MsgBox("该软件暂不提供试用！", 64, "温馨提示")
            Return False
        End If
        Dim agree As New frmTryAgreeMent
        If agree.ShowDialog() <> DialogResult.Yes Then Return False
        If Txt(pro, "proNo") = "P00006" Then
            Dim days As Integer = TryTrack()
            ' The store's bookkeeping of a trial, as BF_MemberInfo.tryUse keeps it for the other products.
            Query("update [braririx].dbo.YunStorePro set tryNum = tryNum + 1 where isdel = 0 and proNo = @p0", Txt(pro, "proNo"))
            Query("insert into [braririx].dbo.YunStoreLog (typeNo,ProNo,proName,Mob,Remark,inptMan) values ('3',@p0,@p1,@p2,'成功',@p3)", Txt(pro, "proNo"), Txt(pro, "proName"), PublicInfo.UserName, PublicInfo.Name)
            MsgBox("56云跟踪服务已开通，免费试用" & days & "天！", 64, "温馨提示")
            Return True
        End If
        Dim bf As New BF_MemberInfo
        If bf.tryUse(PublicInfo.UserName, PublicInfo.Name, Txt(pro, "powerFiledName"), Txt(pro, "tryFiledName"), Txt(pro, "proNo"), Txt(pro, "proName")) Then
            MsgBox("申请试用成功！", 64, "温馨提示")
            Return True
        End If
        MsgBox("申请试用失败，请稍候重试！", 64, "温馨提示")
        Return False
    End Function

    ''' <summary>
    ''' 云跟踪's trial (免费试用开通): the member's 云跟踪 runs on trial for the configured days
    ''' (DA_Proc.GetUseDay); a member without a company gets one as frmBuy's trial does. The days.
    ''' </summary>
    Friend Shared Function TryTrack() As Integer
        Dim proc As New DA_Proc
        If PublicInfo.CompanyNo = "" Then
            PublicInfo.CompanyName = "试用用户" & PublicInfo.UserName
            PublicInfo.CompanyNo = proc.SaveCompanyInfo(PublicInfo.UserName, PublicInfo.CompanyName)
        End If
        Dim days As Integer = Math.Max(proc.GetUseDay(PublicInfo.UserName, "track"), 0)
        Query("update [braririx].dbo.UserInfo set trackPower = 2, trackTryTime = @p0 where isdel = 0 and userno = @p1", Now.Date.AddDays(days).ToString("yyyy-MM-dd"), PublicInfo.UserNo)
        PublicInfo.TrackPower = 2
        Return days
    End Function

    ''' <summary>Opens the order form for the product.</summary>
    Friend Shared Sub BuyPro(ByVal proNo As String, ByVal proName As String)
        If Not NeedLogin() Then Exit Sub
        Dim frm As New frmBuy
        frm.proNo = proNo
        frm.proName = proName
        Try
            frm.ShowDialog()
        Catch ex As ObjectDisposedException
            ' frmBuy disposes itself in Load when it finds no status for the product.
        End Try
    End Sub

    ''' <summary>Where an installer is saved: the temp folder, under the name the address ends in.</summary>
    Friend Shared Function SavePath(ByVal url As String, ByVal proNo As String) As String
        Dim name As String = ""
        Try
            name = IO.Path.GetFileName(New Uri(url).LocalPath)
        Catch ex As UriFormatException
        End Try
        If name = "" Then name = proNo & ".exe"
        Return IO.Path.Combine(IO.Path.GetTempPath(), name)
    End Function

#End Region

End Class
