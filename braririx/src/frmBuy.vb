' Lets a signed-in user order a product on a monthly or yearly term, or put it in the shopping
' cart, and shows their current licence state and the expiry date a purchase would give. On load,
' BindPowerTrack or BindPower fills the shared fields power, buyTime, tryTime, myNowDate and
' stateStr. BindTotalPrice later reads those fields whenever the term or duration changes. If no
' licence row is found, power keeps its -100 starting value and the form disposes itself. Submit
' inserts a yunOrder row, and the cart button replaces the user's active cart row for this
' product; both build SQL text with values passed through SafeSql.
Option Explicit On 
Option Strict Off
Imports _lanteFen
Imports _tortaRel
Imports _56BusinessFacade
Public Class frmBuy
    Public proNo As String
    Public proName As String

    Private db_order As New DA_YunOrder
    Private db_ysPro As New DA_YunStorePro

    Private db_cart As New DA_YunCarList
    Private db_mem As New _56BusinessFacade.DA_MemberInfo
    Private db_user As New DA_UserInfo


    ''' <summary>
    ''' Sentinel value meaning no licence row was read; frmBuy_Load checks for it after binding.
    ''' </summary>
    Dim power As Int16 = -100
    Dim buyTime As Date
    Dim tryTime As Date

    ''' <summary>
    ''' Server time returned by getdate() in the bind queries, so expiry comparisons and computed
    ''' dates use the database clock rather than the local clock.
    ''' </summary>
    Dim myNowDate As Date
    Dim orderno As String = ""
    Dim stateStr As String = ""
    Private db_ysLog As New DA_YunStoreLog

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

        '在 InitializeComponent() 调用之后添加任何初始化
    End Sub

    ''' <summary>
    ''' Doubles single quotes so a value stays inside a quoted SQL literal, e.g. O'Neil becomes
    ''' O''Neil.
    ''' </summary>
    Private Function SafeSql(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

    Private Sub frmBuy_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.t_proName.Text = proName

        t_LinkMan.Text = PublicInfo.Name
        t_company.Text = PublicInfo.CompanyName

        ' The user name is copied into the phone box only when it has exactly 11 characters.
        If PublicInfo.UserName.Length = 11 Then
            t_Tel.Text = PublicInfo.UserName
        End If
        l_paydesc.Text = ""

        ' Product P00006 keeps its licence columns on the user record, looked up by mob; every
        ' other product is resolved through the product table and the member record.
        If Me.proNo = "P00006" Then
            BindPowerTrack(Me.proNo)
        Else
            BindPower(Me.proNo)
        End If

        ' These defaults match the checked branch of c_paytype0_CheckedChanged, so the form opens
        ' on monthly pricing.
        l_price.Text = "50"
        l_price2.Text = "元/月"
        t_producttime1.Visible = True
        t_producttime2.Visible = False
        ' Both duration combos share the monthly one's point, where the form's scaling placed it
        ' (the yearly one moves there when chosen), and only the one for the chosen term is visible.

        l_total.Text = "待定"
        ' stateStr was set by the bind call above and is empty if power was not 0, 1 or 2.
        l_description.Text = stateStr
        db_ysLog.Insert(" typeNo,ProNo,proName,Mob,Remark,inptMan ", " '4','" & SafeSql(proNo) & "','" & SafeSql(proName) & "','" & SafeSql(PublicInfo.UserName) & "','进入界面','" & SafeSql(PublicInfo.Name) & "'")
        ' Still -100 means the bind query returned no row, so the form closes itself instead of
        ' showing.
        If power = -100 Then
            Me.Dispose()
        End If
    End Sub
    ''' <summary>
    ''' Reads the trackPower, trackBuyTime and trackTryTime columns for the current user and maps
    ''' power 0, 1 or 2 to a state text. Power 1 compares the server time with the buy date, and
    ''' power 2 compares it with the trial date.
    ''' </summary>
    Function BindPowerTrack(ByVal myprono As String)
        Dim dt2 As DataTable = Me.db_user.Info("trackPower,trackTryTime,trackBuyTime,getdate() myNowDate", " and mob = '" & SafeSql(PublicInfo.UserName) & "' ", "")
        If dt2.Rows.Count > 0 Then
            power = dt2.Rows(0).Item("trackPower")
            Me.buyTime = dt2.Rows(0).Item("trackBuyTime")
            Me.tryTime = dt2.Rows(0).Item("trackTryTime")
            myNowDate = dt2.Rows(0).Item("myNowDate")
            Select Case power
                Case 0
                    stateStr = "尚未购买或试用"
                Case 1
                    If myNowDate > buyTime Then
                        stateStr = "软件已到期"
                    Else
                        stateStr = "已购买"
                    End If
                Case 2
                    If myNowDate > tryTime Then
                        stateStr = "软件试用期结束"
                    Else
                        stateStr = "试用中"
                    End If
            End Select
        End If

    End Function
    ''' <summary>
    ''' The product row does not hold licence data itself; it names three columns of the member
    ''' table (power, buy date, trial date). Those names are spliced into the member query and then
    ''' used as the keys for reading the result row.
    ''' </summary>
    Function BindPower(ByVal myprono As String)
        Dim dt As DataTable = db_ysPro.Info("powerFiledName,buyFiledName,tryFiledName", " and prono = '" & SafeSql(myprono) & "' ", "")
        If dt.Rows.Count > 0 Then

            Dim dt3 As DataTable = Me.db_mem.search(dt.Rows(0).Item("powerFiledName") & "," & dt.Rows(0).Item("buyFiledName") & "," & dt.Rows(0).Item("tryFiledName") & ",getDate() myNowDate ", " and memberno = '" & SafeSql(PublicInfo.CompanyNo) & "'", "")
            ' No member row for this company, so one is created: first a company if the user has
            ' none, then a user row and a member row.
            If dt3.Rows.Count = 0 Then
                Dim compNo As String = PublicInfo.CompanyNo
                Dim compName As String = PublicInfo.CompanyName
                Dim mob As String = PublicInfo.UserName

                ' A user without a company gets one named from a fixed prefix plus the user name.
                ' The new number and name are written back to PublicInfo, so later code such as
                ' the submit handler sees them.
                If compNo = "" Then
                    Dim db_proc As New DA_Proc
                    compName = "试用用户" & mob
                    compNo = db_proc.SaveCompanyInfo(PublicInfo.UserName, compName)
                    PublicInfo.CompanyNo = compNo
                    PublicInfo.CompanyName = compName
                End If

                Me.db_mem.insertUser("[isadmin],code,cname,companyno,company,inptman", "1,'" & SafeSql(mob) & "','" & SafeSql(PublicInfo.Name) & "','" & SafeSql(compNo) & "','" & SafeSql(compName) & "','" & SafeSql(mob) & "'")

                ' The new member row has neither bought nor tried, as the re-query below shows it
                ' (tryTime is unset here, and no date column takes its year 1).
                Me.db_mem.insert("memberno,membername,inptman," & dt.Rows(0).Item("powerFiledName") & "," & dt.Rows(0).Item("buyFiledName") & " ", "'" & SafeSql(compNo) & "','" & SafeSql(compName) & "','" & SafeSql(mob) & "',0,'1900-01-01'")
                ' Instead of reading the new row back, this selects one row of constants: power 0
                ' and both dates 1900-01-01. The constants are aliased to the product's column
                ' names so the lookups below find them by those names.
                dt3 = Me.db_mem.search(" top 1 0 " & dt.Rows(0).Item("powerFiledName") & ",'1900-01-01' " & dt.Rows(0).Item("buyFiledName") & ",'1900-01-01' " & dt.Rows(0).Item("tryFiledName") & ",getDate() myNowDate ", " ", "")
            End If

            If dt3.Rows.Count > 0 Then
                ' The column to read is chosen by name from the product row, e.g. a powerFiledName
                ' value of X reads dt3 column X.
                power = dt3.Rows(0).Item(dt.Rows(0).Item("powerFiledName"))
                Me.buyTime = dt3.Rows(0).Item(dt.Rows(0).Item("buyFiledName"))
                Me.tryTime = dt3.Rows(0).Item(dt.Rows(0).Item("tryFiledName"))
                myNowDate = dt3.Rows(0).Item("myNowDate")
                Select Case power
                    Case 0
                        stateStr = "尚未购买或试用"
                    Case 1
                        If myNowDate > buyTime Then
                            stateStr = "软件已到期"
                        Else
                            stateStr = "已购买"
                        End If
                    Case 2
                        If myNowDate > tryTime Then
                            stateStr = "软件试用期结束"
                        Else
                            stateStr = "试用中"
                        End If
                End Select
            End If

        End If

    End Function

    Private Sub b_Submit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_Submit.Click
        Try
            If Me.t_company.Text.TrimEnd = "" Then
                MsgBox("请输入您的公司名称", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "温馨提示")
                Me.t_company.Focus()
                Exit Sub
            End If
            If Me.t_LinkMan.Text.TrimEnd = "" Then
                MsgBox("请输入联系人", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "温馨提示")
                Me.t_LinkMan.Focus()
                Exit Sub
            End If
            If Me.t_Tel.Text.TrimEnd = "" Then
                MsgBox("请输入您的联系方式", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "温馨提示")
                Me.t_Tel.Focus()
                Exit Sub
            End If
            If c_paytype0.Checked = True Then
                If t_producttime1.SelectedIndex = 0 Then
                    MsgBox("请选择订购时长", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "温馨提示")
                    Me.t_producttime1.Focus()
                    Exit Sub
                End If
            End If
            If c_paytype1.Checked = True Then
                If t_producttime2.SelectedIndex = 0 Then
                    MsgBox("请选择订购时长", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "温馨提示")
                    Me.t_producttime2.Focus()
                    Exit Sub
                End If
            End If
            If t_orderPay.SelectedIndex = 0 Then
                MsgBox("请输入您的支付方式", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "温馨提示")
                Me.t_orderPay.Focus()
                Exit Sub
            End If


            Dim sql As String = ""
            Me.orderno = PublicClass.GetCode("YunOrder")
            Dim subOrderno As String = PublicClass.GetCode("YunSubOrder")
            Dim proNo As String = Me.proNo
            Dim proName As String = Me.proName
            Dim userno As String = PublicInfo.UserNo
            Dim username As String = Me.t_LinkMan.Text
            Dim LinkTel As String = Me.t_Tel.Text

            Dim remark As String = Me.t_remark.Text
            Dim inptman As String = PublicInfo.UserNo
            ' Term code: "0" for monthly, "1" for yearly. With Option Strict Off, the string
            ' compares numerically with 0 below.
            Dim payType As String = IIf(c_paytype0.Checked = True, 0, 1)
            Dim ipaddress As String = PublicInfo.IpAddress
            ' The payment combo's index 0 is a placeholder rejected above, so index 1 gives payway
            ' 0, index 2 gives payway 1, and so on.
            Dim payway As String = Me.t_orderPay.SelectedIndex - 1


            ' The selected index is the number of months or years, because index 0 is the
            ' placeholder. Monthly index 3 gives price 150; yearly index 2 gives price 1000.
            Dim productTime As String
            Dim price As String
            If payType = 0 Then
                productTime = t_producttime1.SelectedIndex
                price = 50 * productTime
            Else
                productTime = t_producttime2.SelectedIndex
                price = 500 * productTime
            End If
            ' The company is created from the typed company name only when the user has none; an
            ' existing company is not renamed.
            If PublicInfo.CompanyNo = "" Then
                Dim db_proc As New DA_Proc
                Dim compNo As String = db_proc.SaveCompanyInfo(PublicInfo.UserName, t_company.Text)
                PublicInfo.CompanyNo = compNo
                PublicInfo.CompanyName = t_company.Text
            End If


            sql = " insert into [braririx].dbo.yunOrder (orderno, subOrderNo, productno, productName, price, productTime, userno, username, linktel, inptman, payType, ipaddress, remark, payway) values ('" & _
            SafeSql(orderno) & "','" & SafeSql(subOrderno) & "','" & SafeSql(proNo) & "','" & SafeSql(proName) & "','" & price & "','" & productTime & "','" & SafeSql(userno) & "','" & SafeSql(username) & "','" & SafeSql(LinkTel) & "','" & SafeSql(inptman) & "','" & payType & "','" & SafeSql(ipaddress) & "','" & SafeSql(remark) & "','" & payway & "') "

            Me.db_order.update(sql)
            ' Only payway 1 (combo index 2) opens the web payment page for the new order number.
            If payway = 1 Then
                PublicClass.OpenUrl("http://shop.example/pay/OrderSusess.aspx?orderno=" & Me.orderno)
            End If
            ' After a successful insert the submit button is hidden and Panel1 is moved to the
            ' left edge, in front of the other controls, keeping its vertical position.
            b_Submit.Visible = False
            Me.Panel1.Location = New System.Drawing.Point(0, Me.Panel1.Location.Y)
            Me.Panel1.BringToFront()

        Catch ex As Exception
            ' Any failure, including a failed insert, only shows the error text; the form stays
            ' open and the submit button stays visible.
            MsgBox(Err.Description)
        End Try
    End Sub
    Private Sub b_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_Cancel.Click
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Setting DialogResult on a form shown with ShowDialog closes it and returns Yes to the
    ''' caller.
    ''' </summary>
    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Me.DialogResult = DialogResult.Yes
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub SimpleButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = DialogResult.Yes
    End Sub

    ''' <summary>
    ''' Only c_paytype0 raises this handler, so both terms are handled here: unchecked means yearly
    ''' is shown. The total is recomputed afterwards.
    ''' </summary>
    Private Sub c_paytype0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c_paytype0.CheckedChanged
        If c_paytype0.Checked = True Then
            l_price.Text = "50"
            l_price2.Text = "元/月"
            t_producttime1.Visible = True
            t_producttime2.Visible = False

        Else
            l_price.Text = "500"
            l_price2.Text = "元/年"
            t_producttime1.Visible = False
            t_producttime2.Visible = True
            t_producttime2.Location = t_producttime1.Location
        End If
        BindTotalPrice()
    End Sub

    Private Sub t_producttime1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_producttime1.SelectedIndexChanged
        BindTotalPrice()
    End Sub

    Private Sub t_producttime2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_producttime2.SelectedIndexChanged
        BindTotalPrice()
    End Sub

    ''' <summary>
    ''' Shows the price total and sets total to a duration in months, then writes the state text
    ''' plus the expiry date that buying would give. Yearly index 2 shows 1000 and adds 24 months.
    ''' While the duration is still the placeholder, total stays 0, so the date shown is the base
    ''' date itself.
    ''' </summary>
    Function BindTotalPrice()
        Dim total As Integer = 0

        If c_paytype0.Checked = True Then
            If t_producttime1.SelectedIndex > 0 Then
                l_total.Text = 50 * t_producttime1.SelectedIndex
                total = t_producttime1.SelectedIndex
            Else
                l_total.Text = "待定"
            End If
        Else
            If t_producttime2.SelectedIndex > 0 Then
                l_total.Text = 500 * t_producttime2.SelectedIndex
                total = t_producttime2.SelectedIndex * 12
            Else
                l_total.Text = "待定"
            End If
        End If

        ' A bought licence that is still valid is extended from its buy date; an expired, trial or
        ' new licence counts from the server time. Any other power value leaves the description
        ' unchanged.
        Select Case power
            Case 0
                l_description.Text = stateStr & "，购买后有效期至" & myNowDate.AddMonths(total).ToString("yyyy-MM-dd")
            Case 1
                If myNowDate > buyTime Then
                    l_description.Text = stateStr & "，续费后有效期至" & myNowDate.AddMonths(total).ToString("yyyy-MM-dd")
                Else
                    l_description.Text = stateStr & "，续费后有效期至" & buyTime.AddMonths(total).ToString("yyyy-MM-dd")
                End If
            Case 2
                l_description.Text = stateStr & "，购买后有效期至" & myNowDate.AddMonths(total).ToString("yyyy-MM-dd")
        End Select
    End Function

    ''' <summary>
    ''' Checks fewer fields than submit (no company name or payment method) and never creates a
    ''' company.
    ''' </summary>
    Private Sub b_carlist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_carlist.Click
        Try

            If Me.t_LinkMan.Text.TrimEnd = "" Then
                MsgBox("请输入联系人", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "温馨提示")
                Me.t_LinkMan.Focus()
                Exit Sub
            End If
            If Me.t_Tel.Text.TrimEnd = "" Then
                MsgBox("请输入联系方式", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "温馨提示")
                Me.t_Tel.Focus()
                Exit Sub
            End If
            If c_paytype0.Checked = True Then
                If t_producttime1.SelectedIndex = 0 Then
                    MsgBox("请选择订购时长", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "温馨提示")
                    Me.t_producttime1.Focus()
                    Exit Sub
                End If
            End If
            If c_paytype1.Checked = True Then
                If t_producttime2.SelectedIndex = 0 Then
                    MsgBox("请选择订购时长", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "温馨提示")
                    Me.t_producttime2.Focus()
                    Exit Sub
                End If
            End If

            Dim sql As String = ""
            Dim proNo As String = Me.proNo
            Dim proName As String = Me.proName
            Dim userno As String = PublicInfo.UserNo
            Dim username As String = Me.t_LinkMan.Text
            Dim LinkTel As String = Me.t_Tel.Text

            Dim remark As String = Me.t_remark.Text
            Dim inptman As String = PublicInfo.UserNo
            Dim payType As String = IIf(c_paytype0.Checked = True, 0, 1)
            Dim ipaddress As String = PublicInfo.IpAddress

            Dim productTime As String
            Dim price As String
            If payType = 0 Then
                productTime = t_producttime1.SelectedIndex
                price = 50 * productTime
            Else
                productTime = t_producttime2.SelectedIndex
                price = 500 * productTime
            End If

            ' Soft-deletes the user's active cart rows for this product, recording who and when,
            ' so that after the insert below the new row is the only active one from this form.
            db_cart.update(" isdel = 1,delMan = '" & SafeSql(PublicInfo.Name) & "',delTime = getdate() ", " isdel= 0 and userNo = '" & SafeSql(PublicInfo.UserNo) & "' and productNo = '" & SafeSql(Me.proNo) & "' ")
            ' The insert statement is passed whole to the cart's update method; term, price and
            ' duration are computed the same way as in the submit handler.
            db_cart.update(" insert into [braririx].dbo.YunStoreCart (productno, productName, PayType, Price, ProductTime, UserNo, UserName, LinkTel, remark, IpAddress, inptMan) values ('" & SafeSql(proNo) & "','" & SafeSql(proName) & "','" & payType & "','" & price & "','" & productTime & "','" & SafeSql(userno) & "','" & SafeSql(username) & "','" & SafeSql(LinkTel) & "','" & SafeSql(remark) & "','" & SafeSql(ipaddress) & "','" & SafeSql(inptman) & "') ")

            ' The message appears only when both cart statements complete without throwing; any
            ' exception skips it and shows the error text.
            MsgBox("已成功添加至购物车！")

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try

    End Sub
    ''' <summary>
    ''' Win32 message API, declared so that a mouse press on the form body can be resent as a
    ''' caption click.
    ''' </summary>
    Public Declare Function SendMessage Lib "user32" Alias "SendMessageA" (ByVal hwnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
    Const WM_NCLBUTTONDOWN As Integer = &HA1
    Const HTCAPTION As Integer = 2

    ''' <summary>
    ''' Releasing the mouse capture first lets the non-client button-down message start the system's
    ''' window-move loop.
    ''' </summary>
    Private Declare Sub ReleaseCapture Lib "User32" ()

    Private Sub frmBuy_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown
        '入力フォームでマウスの左ボタンを押すと呼ばれる
        'タイトルバーでマウスの左ボタンを押したのと同じ動作にする
        ReleaseCapture()
        ' HTCAPTION makes Windows treat the press as a press on the title bar, so dragging moves
        ' the form. The window handle is narrowed to Integer to match the declaration.
        SendMessage(CType(Handle.ToInt64, Integer), WM_NCLBUTTONDOWN, HTCAPTION, 0)
    End Sub

    Private Sub b_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_exit.Click
        Me.Close()
    End Sub

    Private Sub l_myorder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_myorder.Click
        ' Opened modally, so this form waits until the order list is closed.
        Dim form As New frmMyOrder
        form.ShowDialog()
    End Sub

    ''' <summary>
    ''' The text explains the chosen payment method. Index -1 clears it, and the placeholder index 0
    ''' leaves the current text unchanged.
    ''' </summary>
    Private Sub t_orderPay_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_orderPay.SelectedIndexChanged
        Select Case t_orderPay.SelectedIndex
            Case -1
                l_paydesc.Text = ""
            Case 1
                l_paydesc.Text = "直接到示例物流平台现款支付"
            Case 2
                l_paydesc.Text = "通过网上银行支付，推荐方式"
            Case 3
                l_paydesc.Text = "银行转账，帐号联系示例物流客服：02155550100"
            Case 4
                l_paydesc.Text = "银行电汇，帐号联系示例物流客服：02155550100"
        End Select
    End Sub
End Class
