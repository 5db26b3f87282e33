' Shows the signed-in user's shopping cart as a grid, turning the stored pay type into readable
' mode and duration text and totalling the prices whenever the grid's data source changes. search
' is the single refresh path: it runs on load and again after an edit, a checkout or a delete.
' Checkout copies every cart row into order rows under one shared order number and then
' soft-deletes the cart. Deleting soft-deletes only the selected rows. All SQL is built as text,
' with values passed through SqlText.
Imports System.Windows.Forms
Imports _lanteFen
Imports _tortaRel
Imports _56BusinessFacade
Public Class frmCarList
    Inherits _lanteFen.FormCss

    Dim PI As _lanteFen.PublicInfo
    Dim PC As _lanteFen.PublicClass
    ''' <summary>
    ''' Info is called with a column list, a condition starting with "and", and an ordering; update
    ''' takes a SET fragment and a WHERE fragment.
    ''' </summary>
    Dim db_car As New _tortaRel.DA_YunCarList
    Dim db_order As New _tortaRel.DA_YunOrder


    ''' <summary>
    ''' Standard Win32 values: a non-client left-button-down message aimed at the title-bar hit
    ''' area.
    ''' </summary>
    Private Const WM_NCLBUTTONDOWN As Integer = &HA1
    Private Const HTCAPTION As Integer = 2

    Declare Function SendMessage Lib "user32" Alias "SendMessageA" (ByVal hwnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer

    Private Declare Sub ReleaseCapture Lib "User32" ()

    ''' <summary>
    ''' Doubles single quotes so a value fits inside a '...' SQL literal, e.g. O'Neil becomes
    ''' O''Neil.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

    Private Sub frmCarList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        search()
    End Sub
    Function search()
        Try
            Cursor = Cursors.WaitCursor
            ' Clearing first makes the total show ￥0元 if the query below throws.
            DG.DataSource = Nothing
            Dim dt As DataTable
            Dim sql_pop As String
            sql_pop = " and UserNo = '" & SqlText(PublicInfo.UserNo) & "'"

            ' The two empty-string columns are placeholders that TransDt fills; payType and
            ' productTime are fetched only so it can build that text.
            dt = db_car.Info(" id,productNo 产品编号,productName 产品名称,'' 付费模式,'' 订购时长,price 金额,payType,productTime ", sql_pop, " order by id desc ")
            l_num.Text = "我的购物车产品 共：" & dt.Rows.Count.ToString & " 件"
            TransDt(dt)
            ' Setting DataSource fires DG_DataSourceChanged, which recomputes the total.
            Me.DG.DataSource = dt
            Dim Grid As New MyCarListDG(DG)
            Grid.getFormatDataGrid()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Cursor = Cursors.Default
    End Function
    ''' <summary>
    ''' Pay type "1" means yearly; "0" and any other value mean monthly. For example, productTime 3
    ''' with payType "1" gives "按年付费" and "3年".
    ''' </summary>
    Function TransDt(ByVal dt As DataTable)
        For i = 0 To dt.Rows.Count - 1
            With dt.Rows(i)
                Dim paytype As Object = .Item("payType")
                If paytype = "0" Then
                    .Item("付费模式") = "按月付费"
                    .Item("订购时长") = .Item("productTime") & "个月"
                ElseIf paytype = "1" Then
                    .Item("付费模式") = "按年付费"
                    .Item("订购时长") = .Item("productTime") & "年"
                Else
                    .Item("付费模式") = "按月付费"
                    .Item("订购时长") = .Item("productTime") & "个月"
                End If

            End With
        Next
        ' Marks the filled-in rows as unchanged, so the grid shows them as original data rather
        ' than pending edits.
        dt.AcceptChanges()
    End Function
    Private Sub DG_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles DG.DoubleClick
        If DG.CurrentRowIndex < 0 Then Exit Sub
        Dim frm_edit As New frmBuyEdit
        ' Column 0 holds id because the query selects it first; the list is refreshed only when
        ' the dialog returns Yes.
        frm_edit.ID = DG.Item(DG.CurrentRowIndex, 0)
        If frm_edit.ShowDialog = DialogResult.Yes Then
            search()
        End If
    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub b_go560Mall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_go560Mall.Click
        PublicClass.OpenUrl("http://mall.example")
    End Sub

    Private Sub frmCarList_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown
        ' Releasing mouse capture and faking a title-bar click lets Windows drag the window from
        ' anywhere on its body.
        ReleaseCapture()
        SendMessage(Me.Handle.ToInt64, WM_NCLBUTTONDOWN, HTCAPTION, 0)
    End Sub

    Private Sub b_pay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_pay.Click
        ' A current row is only checked as a gate; every cart row for the user is ordered.
        If DG.CurrentRowIndex < 0 Then Exit Sub

        Dim sql_insert As String = ""
        Dim dt As DataTable = db_car.Info(" * ", " and UserNo = '" & SqlText(PublicInfo.UserNo) & "' ", "")
        If dt.Rows.Count = 0 Then
            Exit Sub
        End If
        ' One order number is shared by all rows, while each row gets its own sub-order number.
        Dim OrderNo As String = PublicClass.GetCode("YunOrder")
        For n As Integer = 0 To dt.Rows.Count - 1
            With dt.Rows(n)
                Dim SubOrderNo As String = PublicClass.GetCode("YunSubOrder")
                Dim productNo As String = SqlText(.Item("productNo"))
                Dim productName As String = SqlText(.Item("productName"))
                Dim userno As String = SqlText(.Item("userno"))
                Dim username As String = SqlText(.Item("userName"))
                Dim linktel As String = SqlText(.Item("LinkTel"))
                Dim remark As String = SqlText(.Item("remark"))
                Dim inptman As String = SqlText(.Item("inptman"))
                Dim paytype As String = SqlText(.Item("paytype"))
                Dim ipaddress As String = SqlText(.Item("ipaddress"))
                Dim productTime As String = SqlText(.Item("productTime"))
                Dim price As String = SqlText(.Item("price"))

                ' Statements are appended into one batch and sent in a single update call.
                sql_insert = sql_insert & " insert into [braririx].dbo.yunOrder (orderno, subOrderNo, productno, productName, price, productTime, userno, username, linktel, inptman, payType, ipaddress, remark) values ('" & OrderNo & "','" & SubOrderNo & "','" & productNo & "','" & productName & "','" & price & "','" & productTime & "','" & userno & "','" & username & "','" & linktel & "','" & inptman & "','" & paytype & "','" & ipaddress & "','" & remark & "') "
            End With
        Next
        '保存订单信息
        db_order.update(sql_insert)

        '删除购物车信息
        db_car.update("isdel = 1,delMan = '" & SqlText(PublicInfo.Name) & "',delTime = getdate() ", " isdel = 0 and userNo = '" & SqlText(PublicInfo.UserNo) & "'")

        ' The cart is read before it is soft-deleted; refreshing afterwards empties the grid and
        ' resets the total to ￥0元.
        search()

        PublicClass.OpenUrl("http://pay.example/cloud/pay/OrderSusess.aspx?orderno=" & OrderNo)
    End Sub

    Private Sub DG_DataSourceChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DG.DataSourceChanged
        ' A null source and an empty table both show ￥0元; otherwise each 金额 value is added into an
        ' Integer.
        Dim dt As DataTable = DG.DataSource
        If dt Is Nothing Then
            l_total.Text = "￥0元"
            Exit Sub
        ElseIf dt.Rows.Count = 0 Then
            l_total.Text = "￥0元"
            Exit Sub
        End If
        Dim total As Integer = 0
        For i As Integer = 0 To dt.Rows.Count - 1
            Dim price As Object = dt.Rows(i).Item("金额")
            total += price
        Next
        l_total.Text = "￥" & total.ToString & "元"
    End Sub

    Private Sub b_del_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_del.Click
        If Not PublicClass.isDGSelected(DG) Then Exit Sub
        If MsgBox("是否从购物车中删除选定的产品？", MsgBoxStyle.OKCancel, "") <> MsgBoxResult.Ok Then Exit Sub

        Dim dt As DataTable = DG.DataSource
        ' The leading 0 keeps the IN list valid. Selecting ids 5 and 7 gives (0,'5','7').
        Dim id As String = "(0"
        For i As Integer = 0 To dt.Rows.Count - 1
            ' Row i is read through DefaultView, so the id matches the grid's display order.
            If DG.IsSelected(i) Then
                id += ",'" & SqlText(Convert.ToString(dt.DefaultView.Item(i).Item("id"))) & "'"
            End If
        Next
        id &= ")"
        db_car.update(" isdel = 1,delMan = '" & SqlText(PublicInfo.Name) & "',delTime = getdate() ", " id in " & id)
        search()
    End Sub
End Class
