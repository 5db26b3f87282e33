' Edits one existing shopping-cart order for a product. On load it reads the cart row matching the
' form's ID, fills the fields, and calls BindPower to fetch the company's access level, purchase
' expiry, trial expiry and the database clock for that product. BindTotalPrice reads those four
' fields whenever the pay type or duration changes, to show the total price and the projected
' expiry. Saving validates the inputs, writes price, duration, contact and pay type back to the
' same cart row, and returns Yes as the dialog result.
Imports _lanteFen
Imports _tortaRel
Imports _56BusinessFacade
Public Class frmBuyEdit
    Inherits _lanteFen.FormCss

    Public proNo As String
    Public proName As String
    Dim db_cart As New DA_YunCarList
    Dim db_ysPro As New DA_YunStorePro
    Dim db_mem As New DA_MemberInfo
    ''' <summary>
    ''' Stays -100 unless BindPower finds both the product row and the member row, so the load
    ''' handler closes the form when no status could be read.
    ''' </summary>
    Dim power As Int16 = -100
    Dim buyTime As DateTime
    Dim tryTime As DateTime
    ''' <summary>
    ''' Comes from the database's getDate() rather than the local clock, so expiry comparisons use
    ''' server time.
    ''' </summary>
    Dim myNowDate As DateTime
    Private Sub frmBuyEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        l_description.Text = ""
        l_description2.Text = ""
        ' Single quotes in ID are doubled before it goes into the filter. If no row matches, the
        ' form disposes itself.
        Dim dt_cart As DataTable = db_cart.Info("*", " and id = '" & Replace(ID, "'", "''") & "'", "")
        If dt_cart.Rows.Count > 0 Then
            Dim dr_cart As DataRow = dt_cart.Rows(0)
            proNo = dr_cart.Item("productNo")
            proName = dr_cart.Item("productName")
            ' Runs before the pay-type controls are set below, because setting them can raise the
            ' change handlers that call BindTotalPrice, which needs power and the dates already
            ' loaded.
            BindPower(proNo)
            t_proname.Text = dr_cart.Item("productName")
            If dr_cart.Item("paytype") = 0 Then
                c_paytype0.Checked = True
                l_price.Text = "￥50元/月"
                ' The stored producttime is used directly as the list index, so index n means n
                ' months here and n years in the yearly box.
                t_producttime1.SelectedIndex = dr_cart.Item("producttime")
            Else
                c_paytype1.Checked = True
                l_price.Text = "￥500元/年"
                t_producttime2.SelectedIndex = dr_cart.Item("producttime")
            End If
            t_LinkMan.Text = dr_cart.Item("userName")
            t_Tel.Text = dr_cart.Item("linktel")
            t_remark.Text = dr_cart.Item("remark")
            dr_cart = Nothing
        Else
            Me.Dispose()
        End If
        If power = -100 Then
            Me.Dispose()
        End If
    End Sub
    Public Function BindPower(ByVal myprono As String)
        ' The product row names the member columns that hold this product's level, purchase expiry
        ' and trial expiry. The member query selects exactly those columns plus the server time,
        ' and each value is read back by the same stored name.
        Dim dt_pro As DataTable = db_ysPro.Info("powerFiledName,buyFiledName,tryFiledName", " and prono = '" & Replace(myprono, "'", "''") & "' ", "")
        If dt_pro.Rows.Count > 0 Then
            Dim dt As DataTable = db_mem.search(dt_pro.Rows(0).Item("powerFiledName") _
                                            & "," & dt_pro.Rows(0).Item("buyFiledName") _
                                            & "," & dt_pro.Rows(0).Item("tryFiledName") _
                                            & "," & "getDate() myNowDate ", " and memberno = '" & Replace(PublicInfo.CompanyNo, "'", "''") & "'", "")
            If dt.Rows.Count > 0 Then
                power = dt.Rows(0).Item(dt_pro.Rows(0).Item("powerFiledName"))
                buyTime = dt.Rows(0).Item(dt_pro.Rows(0).Item("buyFiledName"))
                tryTime = dt.Rows(0).Item(dt_pro.Rows(0).Item("tryFiledName"))
                myNowDate = dt.Rows(0).Item("myNowDate")
                ' Level 0 shows not bought or tried, 1 is checked against the purchase expiry, and
                ' 2 against the trial expiry. Any other level leaves the description empty.
                Select Case power
                    Case 0
                        l_description.Text = "您目前尚未购买或试用此产品"
                    Case 1
                        If myNowDate > buyTime Then
                            l_description.Text = "您的本产品已于" & buyTime.ToString("yyyy-MM-dd") & "到期"
                        Else
                            l_description.Text = "您的本产品有效期至" & buyTime.ToString("yyyy-MM-dd")
                        End If
                    Case 2
                        If myNowDate > tryTime Then
                            l_description.Text = "您本产品的试用期已结束"
                        Else
                            l_description.Text = "您目前正在试用此产品"
                        End If
                End Select
            End If
        End If
    End Function
    Private Sub b_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_Cancel.Click
        Me.Dispose()
    End Sub
    Private Sub c_paytype0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c_paytype0.CheckedChanged
        If c_paytype0.Checked = True Then
            l_price.Text = "￥50元/月"
            t_producttime1.Visible = True
            t_producttime2.Visible = False
            ' Both boxes share the monthly one's spot, where the form's scaling placed it (the
            ' yearly one moves there when chosen), and only the one for the chosen pay type is shown.
        Else
            l_price.Text = "￥500元/年"
            t_producttime1.Visible = False
            t_producttime2.Visible = True
            t_producttime2.Location = t_producttime1.Location
        End If
        BindTotalPrice()
    End Sub
    Private Sub t_producttime1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_producttime1.SelectedIndexChanged
        BindTotalPrice()
    End Sub

    Private Sub t_producttime2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_producttime2.SelectedIndexChanged
        BindTotalPrice()
    End Sub
    Public Function BindTotalPrice()
        ' Price is the selected index times the unit price: monthly index 3 gives ￥150 and 3
        ' months, and yearly index 2 gives ￥1000 and 24 months. Index 0 or -1 shows 待定 and keeps
        ' months at 0, so the projected expiry equals its base date.
        Dim myMonths As Integer = 0
        If c_paytype0.Checked = True Then
            If t_producttime1.SelectedIndex > 0 Then
                l_total.Text = "￥" & 50 * t_producttime1.SelectedIndex & "元"
                myMonths = t_producttime1.SelectedIndex
            Else
                l_total.Text = "待定"
            End If
        Else
            If t_producttime2.SelectedIndex > 0 Then
                l_total.Text = "￥" & 500 * t_producttime2.SelectedIndex & "元"
                myMonths = t_producttime2.SelectedIndex * 12
            Else
                l_total.Text = "待定"
            End If
        End If
        ' The extension counts from now, except when a purchase is still running, in which case it
        ' counts from the current purchase expiry. If power is still -100, no case matches and
        ' nothing is written.
        Select Case power
            Case 0
                l_description2.Text = "购买后有效期至" & myNowDate.AddMonths(myMonths).ToString("yyyy-MM-dd")
            Case 1
                If myNowDate > buyTime Then
                    l_description2.Text = "购买后有效期至" & myNowDate.AddMonths(myMonths).ToString("yyyy-MM-dd")
                Else
                    l_description2.Text = "购买后有效期至" & buyTime.AddMonths(myMonths).ToString("yyyy-MM-dd")
                End If
            Case 2
                l_description2.Text = "购买后有效期至" & myNowDate.AddMonths(myMonths).ToString("yyyy-MM-dd")
        End Select
    End Function

    Private Sub b_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_save.Click
        Try
            If t_LinkMan.Text.TrimEnd = "" Then
                MsgBox("请输入联系人", MsgBoxStyle.Information, "温馨提示")
                t_LinkMan.Focus()
                Exit Sub
            End If
            If t_Tel.Text.TrimEnd = "" Then
                MsgBox("请输入联系方式", MsgBoxStyle.Information, "温馨提示")
                t_Tel.Focus()
                Exit Sub
            End If
            ' Index 0 is rejected as no duration chosen, and only the box for the selected pay
            ' type is checked.
            If c_paytype0.Checked = True Then
                If t_producttime1.SelectedIndex = 0 Then
                    MsgBox("请选择订购时长", MsgBoxStyle.Information, "温馨提示")
                    t_producttime1.Focus()
                    Exit Sub
                End If
            End If
            If c_paytype1.Checked = True Then
                If t_producttime2.SelectedIndex = 0 Then
                    MsgBox("请选择订购时长", MsgBoxStyle.Information, "温馨提示")
                    t_producttime2.Focus()
                    Exit Sub
                End If
            End If
            Dim currno As String = ""
            Dim memno As String = PublicInfo.UserName
            Dim linkman As String = t_LinkMan.Text
            Dim linktel As String = t_Tel.Text
            Dim remark As String = t_remark.Text
            ' Pay type 0 is monthly at 50 per unit and 1 is yearly at 500. Both values are held as
            ' strings and converted implicitly in the comparison and multiplication below.
            Dim paytype As String = IIf(c_paytype0.Checked = True, 0, 1)
            Dim producttime As String
            Dim price As String
            If paytype = 0 Then
                producttime = t_producttime1.SelectedIndex
                price = 50 * producttime
            Else
                producttime = t_producttime2.SelectedIndex
                price = 500 * producttime
            End If
            ' Only these six columns of the cart row matching ID change, and the free-text inputs
            ' have their single quotes doubled.
            db_cart.update("price='" & price & "',productTime='" & producttime & "',username = '" & Replace(linkman, "'", "''") & "',linktel='" & Replace(linktel, "'", "''") & "',payType='" & paytype & "',remark='" & Replace(remark, "'", "''") & "'", " id = '" & Replace(ID, "'", "''") & "'")
            ' When the form is shown with ShowDialog, this closes it and tells the caller the row
            ' was saved. On an exception the error text is shown instead and the result stays
            ' unset.
            Me.DialogResult = DialogResult.Yes

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try

    End Sub

End Class
