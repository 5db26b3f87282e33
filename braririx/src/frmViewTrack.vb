Imports System.Runtime.InteropServices
Imports _tortaRel
Imports _lanteFen
''' <summary>
''' Shows the tracking records of one order and lets the user add, edit, soft-delete or send an SMS
''' notice for them, or copy one record's state onto the order. The caller sets viewtransno before
''' the form is shown, and Load passes it to SearchOrderInfo. SearchOrderInfo reads the rows through
''' da, pads them with TransDt and binds them to the grid. Adding, editing and deleting each call
''' SearchOrderInfo again afterwards, so the grid always reloads from the database rather than being
''' patched. A mouse press anywhere on the form body drags the borderless window.
''' </summary>
Public Class frmViewTrack
    Inherits _lanteFen.FormCss
#Region "窗体移动部分代码"
    Private Const WM_NCLBUTTONDOWN As Integer = &HA1
    Private Const HTCAPTION As Integer = 2

    Public Declare Function SendMessage Lib "user32" Alias "SendMessageA" _
    (ByVal hwnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, _
    ByVal lParam As Integer) As Integer

    Private Declare Sub ReleaseCapture Lib "User32" ()

    ''' <summary>
    ''' ReleaseCapture ends the mouse capture the form took on the click. Windows then treats the
    ''' WM_NCLBUTTONDOWN with HTCAPTION as a press on a title bar and starts a window move.
    ''' </summary>
    Private Sub frmViewTrack_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown
        ReleaseCapture()
        SendMessage(Me.Handle.ToInt64, WM_NCLBUTTONDOWN, HTCAPTION, 0&)
    End Sub
#End Region
    Dim da As New DA_TrackInfo
    Dim PI As PublicInfo
    Dim PC As PublicClass
    ''' <summary>
    ''' The order number on display. AddTrackDetail does nothing while it is empty, and every reload
    ''' reads it back.
    ''' </summary>
    Public viewtransno As String = ""
    Private Sub frmViewTrack_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SearchOrderInfo(Me.viewtransno)

    End Sub
    ''' <summary>
    ''' Hides the "no records" panel and clears the grid before querying. On zero rows it shows that
    ''' panel and leaves the grid unbound. Any exception ends in a message box, and Finally resets
    ''' the cursor even after the early Exit Function.
    ''' </summary>
    Function SearchOrderInfo(ByVal transno As String)
        Try
            Me.Cursor = Cursors.WaitCursor
            Dim sql As String
            Dim dt As DataTable
            Me.viewtransno = transno
            l_orderinfoTitle.Text = "订单编号 " + transno + " 的跟踪记录"
            Me.p_orderdetail.Visible = False

            '设置跟踪信息列表数据源
            OrderInfoGrid.DataSource = Nothing
            ' The company number and order number fence the query; single quotes in the order
            ' number are doubled so the literal stays closed.
            sql = " and companyno ='" + PublicInfo.CompanyNo + "' and transno='" & Replace(transno, "'", "''") & "'"

            ' The column order matters: TransDt reaches typename and infocontent by position 2 and
            ' 3. Rows come newest first.
            dt = da.Info(" id,transno,typename,infocontent,opman,optime,optel", sql, " order by optime desc ")
            Me.Cursor = Cursors.Default
            If dt.Rows.Count = 0 Then
                ' 显示无信息提示页
                Me.p_orderdetail.Visible = True
                Exit Function
            End If
            TransDt(dt)
            OrderInfoGrid.DataSource = dt
        Catch ex As Exception
            ' Only this exact connection-failure text gets the network hint; every other error
            ' shows its raw message.
            If ex.Message = "SQL Server 不存在或访问被拒绝。" Then
                MsgBox("使用56云平台需要连接互联网，请检查网络是否正确连接。", MsgBoxStyle.Information, "56云提示")
            Else
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, "56云提示")
            End If
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function
    ''' <summary>
    ''' Edits the rows in place before binding. It prefixes a space to the type and content, and an
    ''' empty or null type becomes " 普通跟踪". For example, a type of "已发货" becomes " 已发货".
    ''' </summary>
    Function TransDt(ByVal dt As DataTable)
        Dim dr As DataRow
        For Each dr In dt.Rows
            If IsDBNull(dr(2)) OrElse dr(2) = "" Then
                dr(2) = " 普通跟踪"
            Else
                dr(2) = " " & dr(2)
            End If
            dr(3) = " " & dr(3)
        Next

    End Function
    Private Sub b_addOrderInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_addOrderInfo.Click
        AddTrackDetail()
    End Sub
    ''' <summary>
    ''' The list reloads only when the add dialog returns Yes. Cancelling leaves the grid as it was.
    ''' </summary>
    Function AddTrackDetail()
        If Me.viewtransno = "" Then
            Exit Function
        End If

        Dim trackForm As frmAddTrack
        trackForm = New frmAddTrack
        trackForm.transno = viewtransno
        If trackForm.ShowDialog() = Windows.Forms.DialogResult.Yes Then
            Call SearchOrderInfo(Me.viewtransno)
        End If
    End Function
    Private Sub OrderInfoView_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles OrderInfoView.DoubleClick
        Call ViewOrderInfo()
    End Sub
    Private Sub b_editOrderInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_editOrderInfo.Click
        Call ViewOrderInfo()
    End Sub

    ''' <summary>
    ''' Serves both a double-click and the edit button. The focused row's id goes to the edit
    ''' dialog, and a Yes result triggers a reload.
    ''' </summary>
    Function ViewOrderInfo()
        Dim editForm As frmEditTrack
        If OrderInfoView.RowCount < 1 Then
            Exit Function
        End If


        editForm = New frmEditTrack
        editForm.ID = OrderInfoView.GetFocusedRowCellValue("id")
        If editForm.ShowDialog() = Windows.Forms.DialogResult.Yes Then
            Call SearchOrderInfo(Me.viewtransno)
        End If
    End Function
    ''' <summary>
    ''' Marks the selected rows as deleted, with user and server time, instead of removing them.
    ''' Selected ids 5 and 7 give the filter " id in('5' ,'7')".
    ''' </summary>
    Private Sub b_delOrderInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_delOrderInfo.Click
        If OrderInfoView.RowCount < 1 Then
            Exit Sub
        End If

        If PublicClass.DeleteYesNo() = False Then
            Exit Sub
        End If

        Dim t As Integer
        Dim rowIndex() As Integer
        rowIndex = OrderInfoView.GetSelectedRows
        Dim tmpStr As String = ""
        For t = 0 To rowIndex.Length - 1
            If tmpStr = "" Then
                tmpStr = " id in('" & Replace(OrderInfoView.GetRowCellValue(rowIndex(t), "id"), "'", "''") & "'"
            Else
                tmpStr = tmpStr + (" ,'" & Replace(OrderInfoView.GetRowCellValue(rowIndex(t), "id"), "'", "''") & "'")
            End If
        Next
        tmpStr = tmpStr + ")"

        da.Update("isdel=1,delman='" + PublicInfo.UserName + "',deltime=getdate()", tmpStr)

        PublicClass.DeleteSuccess()
        SearchOrderInfo(Me.viewtransno)
    End Sub
    ''' <summary>
    ''' Needs exactly one selected row. Its type and time are written onto the order's live record
    ''' for this company and order number.
    ''' </summary>
    Private Sub b_setOrderState_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_setOrderState.Click

        If OrderInfoView.RowCount < 1 Then
            Exit Sub
        End If

        Dim rowIndex() As Integer
        rowIndex = OrderInfoView.GetSelectedRows

        If rowIndex.Length <> 1 Then
            MsgBox("请选择一条需要更改状态的订单信息！", MsgBoxStyle.OkOnly, "56云提示")
            Exit Sub
        End If
        ' Trim strips the leading space TransDt added, so the order stores the type as it was
        ' read.
        da.Update_Order(" typename='" + Replace(Trim(OrderInfoView.GetFocusedRowCellValue("typename")), "'", "''") + "',optime='" & Replace(OrderInfoView.GetFocusedRowCellValue("optime"), "'", "''") & "'", " isdel=0 and transno='" & Replace(OrderInfoView.GetFocusedRowCellValue("transno"), "'", "''") & "' and companyno='" & PublicInfo.CompanyNo & "'")
        MsgBox("已成功设置该订单信息的最新状态！", MsgBoxStyle.OkOnly, "56云提示")
    End Sub
    Private Sub b_backorder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_backorder.Click
        Me.Close()
    End Sub
    Private Sub b_addOrderInfo2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles b_addOrderInfo2.LinkClicked
        Call AddTrackDetail()
    End Sub
    ''' <summary>
    ''' Colours the type column orange, or white on the focused row so it stays readable on the
    ''' highlight.
    ''' </summary>
    Private Sub OrderInfoView_RowCellStyle(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles OrderInfoView.RowCellStyle
        If OrderInfoView.RowCount > 0 And e.RowHandle <> -1 And e.Column.FieldName = "typename" Then
            If e.RowHandle = OrderInfoView.FocusedRowHandle Then
                e.Appearance.ForeColor = System.Drawing.Color.White
            Else
                e.Appearance.ForeColor = System.Drawing.Color.FromArgb(255, 127, 2)
            End If
        End If
    End Sub
    Private Sub b_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_exit.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Works only when exactly one track row is selected. The customer number, phone and password
    ''' come from the order's first matching row.
    ''' </summary>
    Private Sub b_SendTrackDetail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_SendTrackDetail.Click
        If OrderInfoView.RowCount = 0 Then
            Exit Sub
        End If

        Dim rowIndex() As Integer
        rowIndex = OrderInfoView.GetSelectedRows

        If rowIndex.Length <> 1 Then
            MsgBox("请选择一条要发送通知短信的订单跟踪信息", MsgBoxStyle.OkOnly, "56云提示")
            Exit Sub
        End If

        '获取客户编号，电话号码，密码
        Dim tmpdt As DataTable
        tmpdt = da.Info_Order("customerno,usertel,userpwd", " and companyno='" & PublicInfo.CompanyNo & "'  and transno='" + Replace(viewtransno, "'", "''") + "'", "")
        Dim dr As DataRow
        dr = tmpdt.Rows(0)
        Dim customerno, customertel, customerpwd As String
        customerno = dr("customerno")
        customertel = dr("usertel")
        customerpwd = dr("userpwd")
        dr = Nothing
        Dim pbs As New _56BusinessFacade.BF_SMSLog
        '总共发送短信的数量
        Dim totalsmsnum As Integer = 0
        Dim i As Integer
        ' With one selected row this loop runs once. GetMsgNum turns the generated text into the
        ' number of SMS parts it needs.
        For i = 0 To rowIndex.Length - 1
            totalsmsnum = totalsmsnum + pbs.GetMsgNum(pbs.GetContent(3, PublicInfo.CompanyName, customerno, customerpwd, viewtransno, OrderInfoView.GetRowCellValue(rowIndex(0), "typename")))
        Next
        ' The fee shown is the part count times 0.1, so 2 parts show "0.2". Answering No sends
        ' nothing.
        If MsgBox("您选择了" + rowIndex.Length.ToString + "条记录，需要通过" + totalsmsnum.ToString + "条短信进行发送，账户余额将自动扣除费用" + CStr(totalsmsnum * 0.1) + "元，是否继续发送短信？", MsgBoxStyle.YesNo, "提示") = MsgBoxResult.No Then
            Exit Sub
        End If
        ' With no phone on the order, nothing is sent and no message appears.
        If customertel <> "" Then
            ' Return code 1 means the SMS was queued; 2 means it could not be generated, 3 that
            ' the company is missing, and 4 that the balance is too low. Any other code gets a
            ' generic failure message.
            Select Case pbs.Add(PublicInfo.UserName, 3, PublicInfo.CompanyNo, PublicInfo.CompanyName, customerno, customerpwd, viewtransno, OrderInfoView.GetRowCellValue(rowIndex(0), "id"), customertel, OrderInfoView.GetRowCellValue(rowIndex(0), "typename"))
                Case 1
                    MsgBox("通知短信将在10分钟内发送到客户手机！", MsgBoxStyle.SystemModal, "56云提示")
                Case 2
                    MsgBox("发送失败，未能成功生成发送短信！", MsgBoxStyle.OkOnly, "56云提示")
                Case 3
                    MsgBox("发送失败，公司信息不存在！", MsgBoxStyle.OkOnly, "56云提示")
                Case 4
                    MsgBox("发送失败，账户余额不足！", MsgBoxStyle.OkOnly, "56云提示")
                Case Else
                    MsgBox("发送失败！", MsgBoxStyle.OkOnly, "56云提示")
            End Select
        End If


    End Sub
End Class
