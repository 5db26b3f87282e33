' Drives the cloud tracking management window through three tabs: orders, customers and track
' types. Each menu button selects a tab, records the active button in btnFlag, marks the button
' with an image and reloads that tab's grid. Order and customer queries pass a column list, a
' filter and a sort clause to the data objects, and the company filter is always appended last.
' Dialogs for adding, editing, viewing and searching hand back a result or a filter string, and
' the grid is refreshed afterwards. Deletes set isdel=1 rather than removing rows.
Imports System.Data.SqlClient
Imports _tortaRel
Imports _lanteFen
Imports _lanteFen.PublicInfo
Imports _lanteFen.PublicClass
Imports _56BusinessFacade
Imports System.Data.OleDb
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraTab

Partial Public Class frmYunTrackAdm
    Inherits _lanteFen.FormCss

    Private Sub frmYunTrackAdm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Without a company number every query filter below would be incomplete, so the form
        ' closes before logging or loading anything.
        If CompanyNo = "" Then
            Me.Close()
            Exit Sub
        End If
        proc.Save_WebInfoLog("47", PublicInfo.CompanyName, UserNo, "", PublicInfo.Name, "使用云跟踪管理", "", UserName)
        If TrackPower = 1 Then
            l_state.ImageIndex = 1
        Else
            l_state.ImageIndex = 2
        End If
        ' IsYunTrackUse is set to 1 right after the call, so SaveDefaultTrackType runs on the
        ' first load only, until something else resets the flag.
        If IsYunTrackUse = 0 Then
            proc.SaveDefaultTrackType(UserName, CompanyNo)
            IsYunTrackUse = 1
        End If
        ' The track type table is cached and reloaded when it is missing or has no rows.
        If TrackTypeDT Is Nothing OrElse TrackTypeDT.Rows.Count = 0 Then
            TrackTypeDT = da.Info_TrackType(" id,TypeName 类型名称,displaycon as 信息显示内容,opman as 联系人,optel as 联系电话  ", " and companyno='" & Replace(CompanyNo, "'", "''") & "'", " order by orderIndex asc,id asc ")
        End If
        ' CustomerDT is loaded here only when it is Nothing, so an empty cached table is kept
        ' until SearchCustomer() reloads it.
        If CustomerDT Is Nothing Then
            CustomerDT = da_Customer.Info(" id,userid 客户编号,username as 客户名称,customerno '云跟踪专用帐号',userpwd 查询密码,linktel as 联系方式,remark as 备注  ", " and companyno='" & Replace(CompanyNo, "'", "''") & "'", " order by id desc ")
        End If
        btnFlag = 0
        Try
            ' A missing or unreadable image file only leaves the button without a background; it
            ' does not stop the load.
            B_OrderAdm.BackgroundImage = System.Drawing.Image.FromFile(Application.StartupPath & "\track_dotmn.png")
        Catch ex As Exception
            B_OrderAdm.BackgroundImage = Nothing
        End Try
        ' Opens on the order tab with the newest 100 orders, matching btnFlag = 0 above.
        SearchOrder(False)
        OrderView.OptionsSelection.MultiSelect = True
    End Sub

#Region "菜单"

    ''' <summary>
    ''' Each menu handler selects its tab, sets btnFlag to the button's index (0 to 3) and reloads
    ''' that tab's grid.
    ''' </summary>
    Private Sub B_OrderAdm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_OrderAdm.Click
        tab_trackMain.SelectedTabPageIndex = 0
        ClearAdmImage()
        btnFlag = 0
        Try
            B_OrderAdm.BackgroundImage = System.Drawing.Image.FromFile(Application.StartupPath & "\track_dotmn.png")
        Catch ex As Exception
            B_OrderAdm.BackgroundImage = Nothing
        End Try
        SearchOrder(False)
    End Sub

    Private Sub B_CustomerAdm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_CustomerAdm.Click
        tab_trackMain.SelectedTabPageIndex = 1
        ClearAdmImage()
        btnFlag = 1
        Try
            B_CustomerAdm.BackgroundImage = System.Drawing.Image.FromFile(Application.StartupPath & "\track_dotmn.png")
        Catch ex As Exception
            B_CustomerAdm.BackgroundImage = Nothing
        End Try
        SearchCustomer()
    End Sub

    Private Sub B_TrackTypeAdm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_TrackTypeAdm.Click
        tab_trackMain.SelectedTabPageIndex = 2
        ClearAdmImage()
        btnFlag = 2
        Try
            B_TrackTypeAdm.BackgroundImage = System.Drawing.Image.FromFile(Application.StartupPath & "\track_dotmn.png")
        Catch ex As Exception
            B_TrackTypeAdm.BackgroundImage = Nothing
        End Try
        SearchTrackType()
    End Sub
    Private Sub B_CompanyInfo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles B_CompanyInfo.Click
        ClearAdmImage()
        btnFlag = 3
        Try
            B_CompanyInfo.BackgroundImage = System.Drawing.Image.FromFile(Application.StartupPath & "\track_dotmn.png")
        Catch ex As Exception
            B_CompanyInfo.BackgroundImage = Nothing
        End Try
        ' The company info button sets btnFlag = 3 but does not change the tab; it only opens a
        ' modal dialog.
        Dim frm As New frmAboutYunTrack
        frm.ShowDialog()
    End Sub

#End Region

#Region "订单跟踪"

    Private Sub b_searchorder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_searchorder.Click
        Dim frmTrackSer As New frmTrackSear
        ' Only a Yes result applies the filter from the dialog, and the search then runs without
        ' the 100-row cap.
        If frmTrackSer.ShowDialog = DialogResult.Yes Then
            SearchOrder(True, frmTrackSer.selstr)
        End If
    End Sub

    Private Sub b_SearAllOrder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_SearAllOrder.Click
        SearchOrder(True)
    End Sub

    ''' <summary>
    ''' isAll = False prepends " top 100 " to the column list. The caller's filter comes first and
    ''' the company filter is added after it, e.g. selstr " and ordername='X'" becomes " and
    ''' ordername='X' and companyno ='C'". An empty result shows the p_order panel and leaves the
    ''' grid unbound.
    ''' </summary>
    Function SearchOrder(ByVal isAll As Boolean, Optional ByVal selstr As String = "")
        Try
            Me.Cursor = Cursors.WaitCursor
            p_order.Visible = False
            ' Clearing the binding first means a failed query leaves an empty grid rather than
            ' stale rows from another search.
            OrderGrid.DataSource = Nothing

            selstr = selstr & " and companyno ='" & Replace(PublicInfo.CompanyNo, "'", "''") & "'"
            Dim top As String = ""
            If isAll = False Then
                top = " top 100 "
            End If
            Dim dt As DataTable
            '订单编号,状态,客户,订单类型,联系人,寄件人电话,提交时间
            dt = da.Info_Order(top & " transno 订单编号,'' SMS,ordername,typename,username,usertel,inpttime,id,SMSState,customerno", selstr, " order by id desc ")
            ' The cursor is reset before the row check, so the early exit and the normal path both
            ' restore it.
            Me.Cursor = Cursors.Default
            If dt.Rows.Count = 0 Then
                p_order.Visible = True
                Exit Function
            End If
            TransDt(dt)
            OrderGrid.DataSource = dt
            ' MultiSelect is on, so the previous selection is cleared before the first row is
            ' selected.
            OrderView.ClearSelection()
            OrderView.SelectRow(0)
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            ' Only this exact exception text gets the network hint; every other error shows its
            ' raw message.
            If ex.Message = "SQL Server 不存在或访问被拒绝。" Then
                MsgBox("使用56云平台需要连接互联网，请检查网络是否正确连接。", MsgBoxStyle.Information, "56云提示")
            Else
                MsgBox(ex.Message, MsgBoxStyle.OkOnly, "56云提示")
            End If
        End Try
    End Function

    ''' <summary>
    ''' Rows with SMSState 0, 1 or 2 get the matching status text; any other value leaves SMS as the
    ''' empty string from the query.
    ''' </summary>
    Function TransDt(ByVal dt As DataTable)
        For Each dr As DataRow In dt.Rows
            Dim state As Object = dr("SMSState")
            If state = 0 Then
                dr("SMS") = "未发送"
            ElseIf state = 1 Then
                dr("SMS") = "待发送"
            ElseIf state = 2 Then
                dr("SMS") = "已发送"
            End If
        Next
    End Function

    Private Sub b_addorder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_addorder.Click
        AddOrder()
    End Sub

    Private Sub lnk_addorder_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnk_addorder.LinkClicked
        AddOrder()
    End Sub

    ''' <summary>
    ''' The grid is refreshed only when the add dialog returns Yes.
    ''' </summary>
    Function AddOrder()
        Dim frmAOT As New frmAddTrackOrder
        If frmAOT.ShowDialog = DialogResult.Yes Then
            SearchOrder(False)
        End If
    End Function

    Private Sub lnk_importorder_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnk_importorder.LinkClicked
        ' A TrackPower of 2 is turned away from the import tab with the trial-user message; the
        ' button handler below applies the same check.
        If PublicInfo.TrackPower = 2 Then
            MsgBox("对不起，试用用户无法使用订单导入功能！", MsgBoxStyle.OkOnly, "提示")
        Else
            tab_trackMain.SelectedTabPage = x_importorder
        End If
    End Sub

    Private Sub b_vieworder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_vieworder.Click
        ViewOrderTrack()
    End Sub

    Private Sub OrderView_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles OrderView.DoubleClick
        ViewOrderTrack()
    End Sub

    Private Sub b_importorder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_importorder.Click
        If PublicInfo.TrackPower = 2 Then
            MsgBox("对不起，试用用户无法使用订单导入功能！", MsgBoxStyle.OkOnly, "提示")
        Else
            tab_trackMain.SelectedTabPage = x_importorder
        End If
    End Sub

    Private Sub lnk_importorder2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        tab_trackMain.SelectedTabPage = x_importorder
    End Sub
    ''' <summary>
    ''' The viewer gets the focused row's order number. The list is reloaded after the dialog
    ''' closes, whatever its result.
    ''' </summary>
    Function ViewOrderTrack()
        If OrderView.RowCount < 1 Then Exit Function
        Dim frmOT As New frmViewTrack
        frmOT.viewtransno = OrderView.GetFocusedRowCellValue("订单编号")
        frmOT.ShowDialog()
        SearchOrder(False)
    End Function

    Private Sub b_editOrder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_editOrder.Click
        If OrderView.RowCount < 1 Then Exit Sub
        Dim frmAOT As New frmAddTrackOrder
        ' The edit dialog receives the row's id and is opened in the same form used for adding.
        frmAOT.ID = OrderView.GetFocusedRowCellValue("id")
        If frmAOT.ShowDialog = DialogResult.Yes Then
            SearchOrder(False)
        End If
    End Sub

    Private Sub b_delorder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_delorder.Click
        If OrderView.RowCount < 1 Then Exit Sub
        If DeleteYesNo() = True Then
            ' Deletion covers every selected row, not just the focused one.
            Dim Rows As Integer() = OrderView.GetSelectedRows()
            If Rows.Length = 0 Then
                MsgBox("请选择要删除的订单", MsgBoxStyle.OkOnly, "56云提示")
                Exit Sub
            End If
            Dim strSelOrder As String = ""
            ' Builds one IN list with each order number's quotes doubled, e.g. A1 and B'2 give "
            ' and transno in('A1' ,'B''2'", which is closed below and scoped to the company.
            For r As Integer = 0 To Rows.Length - 1
                If strSelOrder = "" Then
                    strSelOrder = " and transno in('" & Replace(OrderView.GetRowCellValue(Rows(r), "订单编号") & "", "'", "''") & "'"
                Else
                    strSelOrder = strSelOrder & " ,'" & Replace(OrderView.GetRowCellValue(Rows(r), "订单编号") & "", "'", "''") & "'"
                End If
            Next
            strSelOrder = strSelOrder & ") and companyno='" & Replace(CompanyNo, "'", "''") & "'"
            Dim sql As String = ""
            ' Both statements go in a single batch, detail rows before their orders. The isdel=0
            ' condition keeps the delman and deltime of rows that were already deleted.
            sql = " update [braririx].dbo.trackdetail set isdel=1,delman='" & Replace(UserName, "'", "''") & "',deltime=getdate() where isdel=0 " & strSelOrder
            sql = sql & " update [braririx].dbo.trackorder set isdel=1,delman='" & Replace(UserName, "'", "''") & "',deltime=getdate() where isdel=0 " & strSelOrder
            da.Update(sql)
            DeleteSuccess()
            SearchOrder(False)
        End If
    End Sub

    Private Sub OrderView_RowCellStyle(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles OrderView.RowCellStyle
        ' Handle -1 is skipped, so only data rows get coloured.
        If OrderView.RowCount = 0 Or e.RowHandle = -1 Then Exit Sub
        If e.Column.FieldName = "typename" Then
            ' The focused row's text is drawn white, presumably to stay readable on the selection
            ' highlight; other rows get the orange or status colour.
            If e.RowHandle = OrderView.FocusedRowHandle Then
                e.Appearance.ForeColor = System.Drawing.Color.White
            Else
                e.Appearance.ForeColor = System.Drawing.Color.FromArgb(255, 127, 2)
            End If
        End If
        If e.Column.FieldName = "SMS" Then
            If e.RowHandle = OrderView.FocusedRowHandle Then
                e.Appearance.ForeColor = System.Drawing.Color.White
            Else
                ' The colour is chosen from the translated text written by TransDt, so these
                ' strings must stay in step with it.
                Dim v As Object = OrderView.GetDataRow(e.RowHandle)("SMS")
                If v = "未发送" Then
                    e.Appearance.ForeColor = System.Drawing.Color.Red
                ElseIf v = "待发送" Then
                    e.Appearance.ForeColor = System.Drawing.Color.FromArgb(255, 127, 2)
                ElseIf v = "已发送" Then
                    e.Appearance.ForeColor = System.Drawing.Color.Blue
                End If
            End If
        End If
    End Sub

    Private Sub b_SendSMS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_SendSMS.Click
        If OrderView.RowCount = 0 Then Exit Sub
        Dim Rows As Integer() = OrderView.GetSelectedRows()
        If Rows.Length = 0 Then
            MsgBox("请选择要发送通知短信的订单", MsgBoxStyle.OkOnly, "56云提示")
            Exit Sub
        End If
        Dim sms As New BF_SMSLog
        Dim smsNum As Integer = 0
        ' The first pass only counts messages for the confirmation prompt. For example, a total of
        ' 5 shows a fee of 5 * 0.1 = 0.5.
        For r As Integer = 0 To Rows.Length - 1
            smsNum += sms.GetMsgNum(sms.GetContent(2, PublicInfo.CompanyName, OrderView.GetRowCellValue(Rows(r), "customerno"), OrderView.GetRowCellValue(Rows(r), "userpwd"), OrderView.GetRowCellValue(Rows(r), "订单编号"), ""))
        Next
        If MsgBox("您选择了" & Rows.Length & "条记录，需要通过" & smsNum & "条短信进行发送，账户余额将自动扣除费用" & smsNum * 0.1 & "元，是否继续发送短信？", MsgBoxStyle.YesNo, "提示") = MsgBoxResult.No Then Exit Sub
        For r As Integer = 0 To Rows.Length - 1
            ' Rows with an empty phone number are skipped silently.
            If OrderView.GetRowCellValue(Rows(r), "usertel") <> "" Then
                Select Case sms.Add(UserName, 2, CompanyNo, PublicInfo.CompanyName, OrderView.GetRowCellValue(Rows(r), "customerno"), _
                           "", OrderView.GetRowCellValue(Rows(r), "订单编号"), OrderView.GetRowCellValue(Rows(r), "id"), _
                           OrderView.GetRowCellValue(Rows(r), "usertel"), "")
                    ' Code 1 means success. Codes 2, 3, 4 and any other value stop the loop with a
                    ' message, so later rows are not sent and the grid is not refreshed.
                    Case 1
                    Case 2
                        MsgBox("发送失败，未能成功生成发送短信！", MsgBoxStyle.OkOnly, "56云提示")
                        Exit Sub
                    Case 3
                        MsgBox("发送失败，公司信息不存在！", MsgBoxStyle.OkOnly, "56云提示")
                        Exit Sub
                    Case 4
                        MsgBox("发送失败，账户余额不足！", MsgBoxStyle.OkOnly, "56云提示")
                        Exit Sub
                    Case Else
                        MsgBox("发送失败！", MsgBoxStyle.OkOnly, "56云提示")
                        Exit Sub
                End Select
                ' This notice appears once for each row that was sent successfully.
                MsgBox("通知短信将在10分钟内发送到客户手机！", MsgBoxStyle.SystemModal, "56云提示")
            End If
        Next

        SearchOrder(False)
    End Sub

#End Region

#Region "客户管理"

    Private Sub b_searchcustomer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_searchcustomer.Click
        Dim frmtsc As New frmCustomerSear
        If frmtsc.ShowDialog = DialogResult.Yes Then
            SearchCustomer(frmtsc.selstr)
        End If
    End Sub

    Private Sub b_SearAllCustomer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_SearAllCustomer.Click
        SearchCustomer()
    End Sub

    ''' <summary>
    ''' The filtered search binds a local table and leaves CustomerDT untouched; only the
    ''' parameterless overload below replaces the cached table.
    ''' </summary>
    Function SearchCustomer(ByVal selstr As String)
        Try
            Me.Cursor = Cursors.WaitCursor
            p_customer.Visible = False
            CustomerGrid.DataSource = Nothing

            selstr = selstr & " and companyno ='" & Replace(PublicInfo.CompanyNo, "'", "''") & "'"
            Dim dt As DataTable = da_Customer.Info(" id,userid 客户编号,username as 客户名称,customerno '云跟踪专用帐号',userpwd 查询密码,linktel as 联系方式,remark as 备注  ", selstr, " order by id desc ")
            Me.Cursor = Cursors.Default
            If dt.Rows.Count = 0 Then
                p_customer.Visible = True
                Exit Function
            End If
            CustomerGrid.DataSource = dt
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            If ex.Message = "SQL Server 不存在或访问被拒绝。" Then
                MsgBox("使用56云平台需要连接互联网，请检查网络是否正确连接。", MsgBoxStyle.Information, "56云提示")
            Else
                MsgBox(ex.Message, MsgBoxStyle.OkOnly, "56云提示")
            End If
        End Try
    End Function

    ''' <summary>
    ''' Reloads every customer of the company into CustomerDT, so the add, edit and delete paths all
    ''' refresh the shared cache.
    ''' </summary>
    Function SearchCustomer()
        Try
            Me.Cursor = Cursors.WaitCursor
            p_customer.Visible = False
            CustomerGrid.DataSource = Nothing

            Dim selstr As String = ""
            selstr = selstr & " and companyno ='" & Replace(PublicInfo.CompanyNo, "'", "''") & "'"
            ' This column list matches the one in the load handler and the column indexes used by
            ' CustomerViewStyle.
            CustomerDT = da_Customer.Info(" id,userid 客户编号,username as 客户名称,customerno '云跟踪专用帐号',userpwd 查询密码,linktel as 联系方式,remark as 备注  ", selstr, " order by id desc ")
            Me.Cursor = Cursors.Default
            If CustomerDT.Rows.Count = 0 Then
                p_customer.Visible = True
                Exit Function
            End If
            CustomerGrid.DataSource = CustomerDT
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            If ex.Message = "SQL Server 不存在或访问被拒绝。" Then
                MsgBox("使用56云平台需要连接互联网，请检查网络是否正确连接。", MsgBoxStyle.Information, "56云提示")
            Else
                MsgBox(ex.Message, MsgBoxStyle.OkOnly, "56云提示")
            End If
        End Try
    End Function

    Private Sub b_addcustomer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_addcustomer.Click
        AddCustomer()
    End Sub

    Private Sub lnk_addcustomer_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnk_addcustomer.LinkClicked
        AddCustomer()
    End Sub

    Function AddCustomer()
        Dim frmaddCus As New frmAddCustomer
        ' The grid is refreshed only when the add dialog returns Yes.
        If frmaddCus.ShowDialog = DialogResult.Yes Then
            SearchCustomer()
        End If
    End Function

    Private Sub b_editcustomer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_editcustomer.Click
        ViewCustomer()
    End Sub
    Private Sub CustomerView_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles CustomerView.DoubleClick
        ViewCustomer()
    End Sub

    Function ViewCustomer()
        If CustomerView.RowCount < 1 Then Exit Function
        Dim frmaddCus As New frmAddCustomer
        ' Editing reuses the add dialog with the focused row's id.
        frmaddCus.ID = CustomerView.GetFocusedRowCellValue("id")
        If frmaddCus.ShowDialog = DialogResult.Yes Then
            SearchCustomer()
        End If
    End Function

    Private Sub b_delcustomer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_delcustomer.Click
        If CustomerView.RowCount < 1 Then Exit Sub
        If DeleteYesNo() Then
            ' Only the focused customer is soft-deleted, even if the view allows more to be
            ' selected.
            da_Customer.Update(" isdel=1,deltime=getdate(),delman='" & Replace(UserName, "'", "''") & "'", " id='" & Replace(CustomerView.GetFocusedRowCellValue("id") & "", "'", "''") & "'")
            DeleteSuccess()
            SearchCustomer()
        End If
    End Sub

    Private Sub CustomerView_DataSourceChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CustomerView.DataSourceChanged
        ' Rebinding to an empty table skips styling, because the positional column indexes need
        ' the columns to exist.
        If CustomerView.RowCount < 1 Then Exit Sub
        CustomerViewStyle()
    End Sub

    ''' <summary>
    ''' Columns are addressed by position in the select list: 0 is id (hidden), then customer
    ''' number, name, tracking account, password, contact and remark. Reordering the query columns
    ''' would move these widths onto other fields.
    ''' </summary>
    Function CustomerViewStyle()
        CustomerView.Columns.Item(0).Visible = False
        CustomerView.Columns.Item(1).Width = 75
        CustomerView.Columns.Item(2).Width = 180
        CustomerView.Columns.Item(3).Width = 100
        CustomerView.Columns.Item(4).Width = 90
        CustomerView.Columns.Item(5).Width = 90
        CustomerView.Columns.Item(6).Width = 230
    End Function

#End Region

End Class
