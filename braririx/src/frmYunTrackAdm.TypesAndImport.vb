' Runs several screens of one form. It sends a notice SMS to a single selected customer. It
' manages tracking types (search, add, edit, soft-delete, sort), keeping the current list in the
' shared PublicInfo.TrackTypeDT. It imports orders from an Excel sheet in two steps: b_preView
' reads and checks the rows into a DataTable bound to ImportOrderGrid, then b_uploadAll reads that
' same table back and sends one batch of stored-procedure calls per order. The navigation buttons
' get hover images and the form can be dragged, with btnFlag deciding which button ignores hover.
Imports _braririx.DA
Imports _lanteFen
Imports _56BusinessFacade
Imports System.Net
Imports System.Data.SqlClient
Partial Public Class frmYunTrackAdm
    Inherits FormCss
    ''' <summary>
    ''' Needs exactly one selected customer row. It estimates the SMS segment count, asks for
    ''' confirmation, then has BF_SMSLog.Add queue the notice, using the row's account, password, id
    ''' and contact.
    ''' </summary>
    Private Sub b_SendCustomer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles b_SendCustomer.Click
        If CustomerView.RowCount = 0 Then Exit Sub
        Dim row As Integer() = CustomerView.GetSelectedRows()
        If row.Length <> 1 Then
            MsgBox("请选择一条要发送通知短信的客户", MsgBoxStyle.OkOnly, "56云提示")
            Exit Sub
        End If
        Dim bfslog As New BF_SMSLog
        Dim smsNum As Integer = 0
        Dim i As Integer
        For i = 0 To row.Length - 1
            ' The check above allows exactly one selected row, so this loop runs once. smsNum
            ' becomes the number of SMS segments needed for that customer's notice text.
            smsNum = smsNum + bfslog.GetMsgNum(bfslog.GetContent("1", PublicInfo.CompanyName, CustomerView.GetRowCellValue(row(0), "云跟踪专用帐号"), CustomerView.GetRowCellValue(row(0), "查询密码"), , ))
        Next
        ' Cost is shown at 0.1 per segment, e.g. smsNum 3 gives "3条短信" and 0.3元. Answering No
        ' returns before anything is queued.
        If MsgBox("您选择了" & row.Length & "条记录，需要通过" & smsNum & "条短信进行发送，账户余额将自动扣除费用" & smsNum * 0.1 & "元，是否继续发送短信？", MsgBoxStyle.YesNo, "提示") = MsgBoxResult.No Then Exit Sub
        ' When the contact field is empty, nothing is queued and no message appears.
        If CustomerView.GetRowCellValue(row(0), "联系方式") = "" Then
        Else
            ' Add returns a status code. Only 1 reaches the final confirmation. Codes 2, 3 and 4
            ' each have their own message, any other value gets a generic failure, and every
            ' failure exits first.
            Select Case bfslog.Add(PublicInfo.UserName, "1", PublicInfo.CompanyNo, PublicInfo.CompanyName, CustomerView.GetRowCellValue(row(0), "云跟踪专用帐号"), CustomerView.GetRowCellValue(row(0), "查询密码"), , CustomerView.GetRowCellValue(row(0), "id"), CustomerView.GetRowCellValue(row(0), "联系方式"))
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
            ' SystemModal keeps the confirmation on top of other windows.
            MsgBox("通知短信将在10分钟内发送到客户手机！", MsgBoxStyle.SystemModal, "56云提示")
        End If

    End Sub
#Region "类型管理"
    Private Sub b_searchtype_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_searchtype.Click
        SearchTrackType()
    End Sub
    ''' <summary>
    ''' The placeholder panel is hidden and the grid cleared before the query, so a failed query
    ''' leaves an empty grid. Rows are limited to the current company, and the company number has
    ''' its quotes doubled to fit the SQL literal. The result replaces the shared
    ''' PublicInfo.TrackTypeDT, sorted by orderindex and then id. When the result is empty,
    ''' p_tracktype is shown instead of the grid.
    ''' </summary>
    Public Function SearchTrackType()
        Try
            Me.Cursor = Cursors.WaitCursor
            p_tracktype.Visible = False
            TypeGrid.DataSource = Nothing
            Dim str As String = " and companyno ='" & Replace(PublicInfo.CompanyNo, "'", "''") & "'"
            ' The select list sets the grid's column order: id first, which TypeViewStyle hides,
            ' then name, display content, contact and phone. ViewTrackType and the delete button
            ' read the id column by name.
            PublicInfo.TrackTypeDT = da.Info_TrackType(" id,TypeName 类型名称,displaycon as 信息显示内容,opman as 联系人,optel as 联系电话 ", str, " order by orderindex asc,id asc ")
            Me.Cursor = Cursors.Default
            If PublicInfo.TrackTypeDT.Rows.Count = 0 Then
                p_tracktype.Visible = True
            Else
                TypeGrid.DataSource = PublicInfo.TrackTypeDT
            End If
        Catch ex As Exception
            ' Only this exact server message produces a network hint. Every other exception is
            ' shown with its own message.
            If ex.Message = "SQL Server 不存在或访问被拒绝。" Then
                MsgBox("使用56云平台需要连接互联网，请检查网络是否正确连接。", MsgBoxStyle.Information, "56云提示")
            Else
                MsgBox(ex.Message, MsgBoxStyle.OkOnly, "56云提示")
            End If
        Finally
            ' The cursor reset inside Try only runs on success; this one also covers the exception
            ' path.
            Me.Cursor = Cursors.Default
        End Try

    End Function
    Private Sub b_addtype_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_addtype.Click
        AddType()
    End Sub

    Private Sub lbk_addtype_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lbk_addtype.LinkClicked
        AddType()
    End Sub
    ''' <summary>
    ''' Only a Yes result from the dialog reloads the list. Any other result leaves the grid as it
    ''' is.
    ''' </summary>
    Public Function AddType()
        Dim fat As New frmAddTrackType
        If fat.ShowDialog = Windows.Forms.DialogResult.Yes Then
            SearchTrackType()
        End If
    End Function
    Private Sub b_edittype_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_edittype.Click
        ViewTrackType()
    End Sub
    Private Sub TypeView_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TypeView.DoubleClick
        ViewTrackType()
    End Sub
    ''' <summary>
    ''' Opens the same dialog as AddType, but passes it the focused row's id. With no rows it
    ''' returns before creating the dialog.
    ''' </summary>
    Public Function ViewTrackType()
        If TypeView.RowCount < 1 Then Exit Function
        Dim fat As New frmAddTrackType
        fat.ID = TypeView.GetFocusedRowCellValue("id")
        If fat.ShowDialog = Windows.Forms.DialogResult.Yes Then
            SearchTrackType()
        End If
    End Function

    ''' <summary>
    ''' Performs a soft delete after confirmation: isdel is set, along with the server time and the
    ''' current user, matched on the focused row's id. The list is then reloaded.
    ''' </summary>
    Private Sub b_deltype_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_deltype.Click
        If TypeView.RowCount < 1 Then Exit Sub
        If PublicClass.DeleteYesNo() Then
            da.Update_TrackType(" isdel=1,deltime=getdate(),delman='" & Replace(PublicInfo.UserName, "'", "''") & "'", " id='" & Replace(Convert.ToString(TypeView.GetFocusedRowCellValue("id")), "'", "''") & "'")
            PublicClass.DeleteSuccess()
            SearchTrackType()
        End If
    End Sub

    ''' <summary>
    ''' Styling is skipped for an empty view. TypeViewStyle addresses five columns by position,
    ''' matching the select list in SearchTrackType.
    ''' </summary>
    Private Sub TypeView_DataSourceChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TypeView.DataSourceChanged
        If TypeView.RowCount < 1 Then Exit Sub
        TypeViewStyle()
    End Sub
    Public Function TypeViewStyle()
        TypeView.Columns(0).Visible = False
        TypeView.Columns(1).Width = 150
        TypeView.Columns(2).Width = 550
        TypeView.Columns(3).Width = 75
        TypeView.Columns(4).Width = 100
    End Function
#End Region

    ''' <summary>
    ''' A Yes result reloads the list, so the new orderindex order shows.
    ''' </summary>
    Private Sub b_Sort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_Sort.Click
        Dim fst As New frmSortTrackType
        If fst.ShowDialog = Windows.Forms.DialogResult.Yes Then
            SearchTrackType()
        End If
    End Sub

#Region "Excel文件导入"

    ''' <summary>
    ''' Clicking the path box opens the picker, which only offers .xls files.
    ''' </summary>
    Private Sub t_src_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_src.Click
        OpenFileDialog1.Filter = "*.Excel文件|*.xls"
        If (OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            t_src.Text = OpenFileDialog1.FileName
        End If
    End Sub

    Private Sub b_backorder2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_backorder2.Click
        tab_trackMain.SelectedTabPage = x_order
        SearchOrder(False, "")
    End Sub

    ''' <summary>
    ''' Opens the file in a hidden Excel instance and reads the active sheet from row 2 (row 1 is
    ''' the header), columns 1 to 9, into a table with the same column order. The scan stops at the
    ''' first empty order number or the first row that fails a check. Rows accepted before that
    ''' point are still bound and shown.
    ''' </summary>
    Private Sub b_preView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_preView.Click
        Dim myExcelApp As Excel.Application = Nothing
        Dim myWorkBook As Excel.Workbook = Nothing
        Dim mySheet As Excel.Worksheet = Nothing
        Dim filename As String
        Dim dt As DataTable
        Dim i As Integer
        Try
            If t_src.Text = "" Then
                MsgBox("请选择上传文件！", MsgBoxStyle.OkOnly, "56云提示")
                Exit Sub
            End If
            ImportOrderGrid.DataSource = Nothing
            Me.Cursor = Cursors.WaitCursor
            filename = t_src.Text
            myExcelApp = New Excel.Application
            myExcelApp.Visible = False
            myWorkBook = myExcelApp.Workbooks().Open(filename)
            mySheet = myWorkBook.ActiveSheet
            dt = New DataTable
            dt.Columns.Clear()
            dt.Columns.Add("订单编号")
            dt.Columns.Add("订单名称")
            dt.Columns.Add("状态类型")
            dt.Columns.Add("信息显示内容")
            dt.Columns.Add("客户姓名")
            dt.Columns.Add("客户手机")
            dt.Columns.Add("操作时间")
            dt.Columns.Add("操作人")
            dt.Columns.Add("联系方式")
            dt.Rows.Clear()
            ' Nine elements (0 to 8), one per sheet column, so Rows.Add maps them to the nine
            ' table columns by position.
            Dim simport(8) As String
            For i = 2 To mySheet.UsedRange.Rows.Count
                If mySheet.Cells(i, 1).value = "" Then Exit For
                simport(0) = Trim(mySheet.Cells(i, 1).value)
                simport(1) = StrOp.ReplaceYH(Trim(mySheet.Cells(i, 2).value))
                simport(2) = StrOp.ReplaceYH(Trim(mySheet.Cells(i, 3).value))
                simport(3) = StrOp.ReplaceYH(Trim(mySheet.Cells(i, 4).value))
                simport(4) = StrOp.ReplaceYH(Trim(mySheet.Cells(i, 5).value))
                simport(5) = Trim(mySheet.Cells(i, 6).value)
                simport(6) = Trim(mySheet.Cells(i, 7).value)
                simport(7) = StrOp.ReplaceYH(Trim(mySheet.Cells(i, 8).value))
                simport(8) = Trim(mySheet.Cells(i, 9).value)
                ' Each failed check uses Exit For, ending the whole scan at this row rather than
                ' skipping it.
                If StrOp.Vaild(simport(0), 7, "订单编号") = False Then
                    Exit For
                End If
                If StrOp.Vaild(simport(5), 4, "客户手机") = False Then
                    Exit For
                End If
                ' Contact is optional and is only validated when it is not empty.
                If simport(8) <> "" Then
                    If StrOp.Vaild(simport(8), 4, "联系方式") = False Then
                        Exit For
                    End If
                End If
                If simport(3).Trim = "" Then
                    MsgBox("信息显示内容不能为空！", MsgBoxStyle.OkOnly, "56云提示")
                    Exit For
                End If
                ' The limits of 100 and 300 characters apply after trimming.
                If simport(1).Length > 100 Then
                    MsgBox("订单名称内容过长！", MsgBoxStyle.OkOnly, "56云提示")
                    Exit For
                End If
                If simport(3).Length > 300 Then
                    MsgBox("导入的信息显示内容过长！", MsgBoxStyle.OkOnly, "56云提示")
                    Exit For
                End If
                ' Excel date cells arrive as serial numbers, e.g. 41264.625 becomes 2012-12-21
                ' 15:00. A text cell makes the conversion throw, which is ignored, and the text
                ' goes on to the IsDate check below.
                Try
                    simport(6) = Date.FromOADate(simport(6))
                Catch ex As Exception

                End Try
                If IsDate(simport(6)) = False Then
                    MsgBox("操作日期格式不正确，请输入如""2012-12-21 15:00:00""", MsgBoxStyle.OkOnly, "56云提示")
                    Exit For
                End If

                ' A row is added only after every check has passed.
                dt.Rows.Add(simport)
            Next
            ImportOrderGrid.DataSource = dt
            ImportGridViewStyle()
        Catch ex As Exception
            MsgBox(Err.Description)
        Finally
            ' The workbook is closed and Excel quit before each COM reference is released, so the
            ' hidden Excel instance can end even after an exception.
            If myWorkBook IsNot Nothing Then myWorkBook.Close()
            If myExcelApp IsNot Nothing Then myExcelApp.Quit()
            If mySheet IsNot Nothing AndAlso System.Runtime.InteropServices.Marshal.IsComObject(mySheet) Then System.Runtime.InteropServices.Marshal.ReleaseComObject(mySheet)
            If myWorkBook IsNot Nothing AndAlso System.Runtime.InteropServices.Marshal.IsComObject(myWorkBook) Then System.Runtime.InteropServices.Marshal.ReleaseComObject(myWorkBook)
            If myExcelApp IsNot Nothing AndAlso System.Runtime.InteropServices.Marshal.IsComObject(myExcelApp) Then System.Runtime.InteropServices.Marshal.ReleaseComObject(myExcelApp)
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Works from the preview table. It first builds a distinct, first-seen list of order numbers,
    ''' e.g. rows A1, A2, A1 give "A1,A2". For each number it generates a new code with
    ''' PublicClass.GetCode, and all rows sharing that sheet number are stored under that one code.
    ''' </summary>
    Private Sub b_uploadAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_uploadAll.Click
        If ImportOrderView.RowCount < 1 Then
            MsgBox("请先预览需导入的文件！", MsgBoxStyle.OkOnly, "56云提示")
            Exit Sub
        End If
        Dim sql As String = ""
        Dim tCom As String = Replace(PublicInfo.CompanyNo, "'", "''")
        Dim tComName As String = Replace(PublicInfo.CompanyName, "'", "''")
        Dim tMan As String = Replace(PublicInfo.UserName, "'", "''")
        Dim orderNos As String = ""
        Dim dt As DataTable = ImportOrderGrid.DataSource
        Dim tord As String
        Dim i, j As Integer
        For i = 0 To dt.Rows.Count - 1
            tord = ImportOrderView.GetRowCellValue(i, "订单编号")
            If orderNos = "" Then
                orderNos = tord
            Else
                ' Commas are wrapped around both sides so only whole values match: "A1" is not
                ' found inside "A10".
                If ("," & orderNos & ",").IndexOf("," & tord & ",") = -1 Then
                    orderNos = orderNos & "," & tord
                End If
            End If
        Next
        Dim anum() As String = orderNos.Split(",")
        Dim td() As DataRow
        For i = 0 To anum.Length - 1
            ' One code is generated per distinct order number, before that order's batch is built.
            tord = PublicClass.GetCode("TrackOrder")
            td = dt.Select(" 订单编号='" & anum(i) & "'")
            sql = ""
            For j = 0 To td.Length - 1
                ' The argument order is company number, company name, generated code, name, status
                ' type, display content, customer name, phone, operator, time, contact and current
                ' user. Each text value has its quotes doubled.
                sql = sql + " exec [braririx].dbo.ImportTrackDetail '" & tCom & "','" & tComName & "','" & tord & "','" & Replace(td(j)("订单名称").ToString, "'", "''") & _
                    "','" & Replace(td(j)("状态类型").ToString, "'", "''") & "','" & Replace(td(j)("信息显示内容").ToString, "'", "''") & "','" & Replace(td(j)("客户姓名").ToString, "'", "''") & "','" & Replace(td(j)("客户手机").ToString, "'", "''") & _
                    "','" & Replace(td(j)("操作人").ToString, "'", "''") & "','" & Replace(td(j)("操作时间").ToString, "'", "''") & "','" & Replace(td(j)("联系方式").ToString, "'", "''") & "','" & tMan & "'"
            Next
            ' Each order's batch is sent as one da.Update call.
            If sql.Length > 0 Then
                da.Update(sql)
            End If
        Next
        ' After the upload the path and preview are cleared, so pressing again hits the
        ' empty-preview check above.
        MsgBox("信息导入成功！", MsgBoxStyle.OkOnly, "56云提示")
        t_src.Text = ""
        ImportOrderGrid.DataSource = Nothing
    End Sub

    ''' <summary>
    ''' Downloads the sample workbook from My.Settings.YunDemoUrl to the chosen path. The folder and
    ''' file name are preset.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Dim filename As String
        SaveFileDialog1.Filter = "*.Excel文件|*.xls"
        SaveFileDialog1.InitialDirectory = "D:\"
        SaveFileDialog1.FileName = "YunDemo.xls"
        If (SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            filename = SaveFileDialog1.FileName
            Dim myhttp As WebClient = New WebClient()
            myhttp.DownloadFile(My.Settings.YunDemoUrl, filename)
            MsgBox("下载成功！", MsgBoxStyle.OkOnly, "提示")
        End If
    End Sub

    ''' <summary>
    ''' Column widths are only applied once rows exist.
    ''' </summary>
    Private Sub ImportOrderView_DataSourceChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportOrderView.DataSourceChanged
        If ImportOrderView.RowCount < 1 Then Exit Sub
        ImportGridViewStyle()
    End Sub
    ''' <summary>
    ''' The nine widths follow the sheet's column order set in b_preView.
    ''' </summary>
    Public Function ImportGridViewStyle()
        ImportOrderView.Columns(0).Width = 90
        ImportOrderView.Columns(1).Width = 140
        ImportOrderView.Columns(2).Width = 70
        ImportOrderView.Columns(3).Width = 170
        ImportOrderView.Columns(4).Width = 100
        ImportOrderView.Columns(5).Width = 100
        ImportOrderView.Columns(6).Width = 140
        ImportOrderView.Columns(7).Width = 80
        ImportOrderView.Columns(8).Width = 100
    End Function
#End Region

#Region "首页按钮设置"
    ''' <summary>
    ''' Releasing capture and sending WM_NCLBUTTONDOWN with HTCAPTION makes Windows treat the press
    ''' as a title-bar drag, so the borderless form moves with the mouse.
    ''' </summary>
    Private Sub frmYunTrackAdm_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        ReleaseCapture()
        SendMessage(Me.Handle.ToInt32, WM_NCLBUTTONDOWN, HTCAPTION, 0)
    End Sub
    ''' <summary>
    ''' Holds the hover image once it has been loaded; all five buttons share this one bitmap.
    ''' </summary>
    Private hoverImage As Image
    Private Function GetHoverImage() As Image
        If hoverImage Is Nothing Then
            ' Copying into a new Bitmap and disposing the loaded image releases the file lock that
            ' Image.FromFile holds. If the file is missing, the exception reaches the caller's
            ' Catch, which clears the background.
            Using img As Image = Image.FromFile(Application.StartupPath & "\track_dotmn.png")
                hoverImage = New Bitmap(img)
            End Using
        End If
        Return hoverImage
    End Function
    ''' <summary>
    ''' When btnFlag matches this button's number (0 here, 1 to 3 for the others), both enter and
    ''' leave return early and leave its background untouched.
    ''' </summary>
    Private Sub B_OrderAdm_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles B_OrderAdm.MouseEnter
        If btnFlag = 0 Then Exit Sub
        Try
            B_OrderAdm.BackgroundImage = GetHoverImage()
        Catch ex As Exception
            B_OrderAdm.BackgroundImage = Nothing
        End Try
    End Sub
    Private Sub B_OrderAdm_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles B_OrderAdm.MouseLeave
        If btnFlag = 0 Then Exit Sub
        B_OrderAdm.BackgroundImage = Nothing
    End Sub
    Private Sub B_CustomerAdm_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles B_CustomerAdm.MouseEnter
        If btnFlag = 1 Then Exit Sub
        Try
            B_CustomerAdm.BackgroundImage = GetHoverImage()
        Catch ex As Exception
            B_CustomerAdm.BackgroundImage = Nothing
        End Try
    End Sub
    Private Sub B_CustomerAdm_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles B_CustomerAdm.MouseLeave
        If btnFlag = 1 Then Exit Sub
        B_CustomerAdm.BackgroundImage = Nothing
    End Sub
    Private Sub B_TrackTypeAdm_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles B_TrackTypeAdm.MouseEnter
        If btnFlag = 2 Then Exit Sub
        Try
            B_TrackTypeAdm.BackgroundImage = GetHoverImage()
        Catch ex As Exception
            B_TrackTypeAdm.BackgroundImage = Nothing
        End Try
    End Sub
    Private Sub B_TrackTypeAdm_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles B_TrackTypeAdm.MouseLeave
        If btnFlag = 2 Then Exit Sub
        B_TrackTypeAdm.BackgroundImage = Nothing
    End Sub
    Private Sub B_CompanyInfo_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles B_CompanyInfo.MouseEnter
        If btnFlag = 3 Then Exit Sub
        Try
            B_CompanyInfo.BackgroundImage = GetHoverImage()
        Catch ex As Exception
            B_CompanyInfo.BackgroundImage = Nothing
        End Try
    End Sub
    Private Sub B_CompanyInfo_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles B_CompanyInfo.MouseLeave
        If btnFlag = 3 Then Exit Sub
        B_CompanyInfo.BackgroundImage = Nothing
    End Sub
    ''' <summary>
    ''' The exit button has no btnFlag check, so it always shows hover.
    ''' </summary>
    Private Sub B_exitsys_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles B_exitsys.MouseEnter
        Try
            B_exitsys.BackgroundImage = GetHoverImage()
        Catch ex As Exception
            B_exitsys.BackgroundImage = Nothing
        End Try
    End Sub
    Private Sub B_exitsys_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles B_exitsys.MouseLeave
        B_exitsys.BackgroundImage = Nothing
    End Sub
    ''' <summary>
    ''' Clears the four section buttons only; the exit button is not touched.
    ''' </summary>
    Public Function ClearAdmImage()
        B_OrderAdm.BackgroundImage = Nothing
        B_CustomerAdm.BackgroundImage = Nothing
        B_TrackTypeAdm.BackgroundImage = Nothing
        B_CompanyInfo.BackgroundImage = Nothing
    End Function
#End Region


    ''' <summary>
    ''' Tab pages 3 and 4 return to the order tab and reload it. Any other tab closes the form.
    ''' </summary>
    Private Sub b_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_exit.Click
        Select Case tab_trackMain.SelectedTabPageIndex
            Case 3, 4
                tab_trackMain.SelectedTabPage = x_order
                SearchOrder(False, "")
            Case Else
                Me.Close()
        End Select

    End Sub

    Private Sub B_exitsys_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_exitsys.Click
        Me.Close()
    End Sub
End Class
