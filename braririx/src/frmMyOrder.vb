' Shows the signed-in user's orders in a grid and lets them pay for or cancel a selected order.
' search builds a SQL filter from the user number and the optional name and date boxes, fetches
' rows through db_order, then has TransDt fill the display columns before binding and formatting
' the grid. The pay and cancel handlers re-read the order's paystate from the database, so they
' act on its current state rather than on the grid's copy. Pressing the mouse anywhere on the form
' drags the window.
Imports _lanteFen.PublicClass
Imports System.Data.SqlClient
Imports _56BusinessFacade

Public Class frmMyOrder

#Region "声明区"
    Dim PI As _lanteFen.PublicInfo
    Dim PC As _lanteFen.PublicClass
    ''' <summary>
    ''' Single data-access object shared by search, b_pay_Click and b_cancel_Click.
    ''' </summary>
    Private db_order As _tortaRel.DA_YunOrder = New _tortaRel.DA_YunOrder
#End Region

    Public Declare Function SendMessage Lib "user32" Alias "SendMessageA" (ByVal hwnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
    Private Declare Sub ReleaseCapture Lib "User32" ()
    Const WM_NCLBUTTONDOWN As Integer = &HA1&
    Const HTCAPTION As Integer = 2

    Public Sub New()
        MyBase.New()

        InitializeComponent()

    End Sub

    Private Sub frmMyOrder_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        search()
    End Sub

    Function search()
        Try
            Me.Cursor = Cursors.WaitCursor
            DG.DataSource = Nothing
            Dim i_where As String

            ' Every fragment starts with " and ", so the optional filters below can be appended in
            ' any combination.
            i_where = " and UserNo='" & _lanteFen.PublicInfo.UserNo & "'"

            If t_proname.Text <> "" Then
                ' Single quotes are doubled so the typed text stays inside the SQL string literal.
                i_where = i_where & " and productName like '%" & t_proname.Text.Replace("'", "''") & "%' "
            End If
            If t_date1.Text <> "" Then
                i_where = i_where & " and inpttime >= '" & t_date1.Text.Replace("'", "''") & "' "
            End If
            If t_date2.Text <> "" Then
                ' The end date is made exclusive of the following day: with the picker at midnight
                ' on day D, the filter becomes inpttime < D+1 00:00:00, so orders from all of day
                ' D are kept.
                i_where = i_where & " and inpttime < '" & t_date2.DateTime.AddDays(1).ToString("yyyyMMdd HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "' "
            End If

            ' The empty-string columns under display headers are placeholders that TransDt fills.
            ' The raw payType, productTime, paystate, payway and inpttime columns are selected as
            ' their sources. Rows come newest id first.
            Dim dt As DataTable = db_order.Info(" id,orderno 订单编号,subOrderNo 子单编号,productName 产品名称,'' 付费模式,'' 订购时长,price 金额,'' 付款状态,'' 付款方式,'' 订单日期,payType,productTime,paystate,payway,inpttime", i_where, " order by id desc ")
            l_num.Text = "我的订单信息 共：" & dt.Rows.Count & " 条记录"
            ' Must run before binding so the grid shows the filled columns.
            Me.TransDt(dt)
            DG.DataSource = dt

            Dim dgf As New _56BusinessFacade.MyOrderDG(DG)
            dgf.getFormatDataGrid()
        Catch ex As Exception
            ' The cursor is reset after the Try block, so it is restored on failure as well.
            l_num.Text = "我的订单信息 共：0 条记录"
            MsgBox(ex.Message)
        End Try

        Me.Cursor = Cursors.Default
    End Function

    ''' <summary>
    ''' Turns code columns into display text row by row. For example, payType "1" with productTime 2
    ''' gives 按年付费 and "2年". An unknown payType falls back to monthly, and an unknown payway falls
    ''' back to 现金. Any paystate other than 0 or 1 shows as cancelled, which covers the 2 written by
    ''' b_cancel_Click.
    ''' </summary>
    Function TransDt(ByVal dt As DataTable)
        For i As Integer = 0 To dt.Rows.Count - 1 Step 1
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

                Dim paystate As Object = .Item("paystate")
                If paystate = "0" Then
                    .Item("付款状态") = "待支付"
                ElseIf paystate = "1" Then
                    .Item("付款状态") = "已支付"
                Else
                    .Item("付款状态") = "已取消"
                End If

                Dim payway As Object = .Item("payway")
                If payway = "0" Then
                    .Item("付款方式") = "现金"
                ElseIf payway = "1" Then
                    .Item("付款方式") = "在线支付"
                ElseIf payway = "2" Then
                    .Item("付款方式") = "银行转账"
                Else
                    .Item("付款方式") = "现金"
                End If

                ' A null inpttime leaves the order date blank instead of making CDate throw.
                If Not IsDBNull(.Item("inpttime")) Then
                    .Item("订单日期") = CDate(.Item("inpttime")).ToString("yyyy-MM-dd")
                End If
            End With
        Next

        ' Marks the filled-in values as unchanged, so the bound table carries no pending edits.
        dt.AcceptChanges()
    End Function

    Private Sub DG_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DG.DoubleClick

    End Sub

    Function ViewInfo()

    End Function

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub b_search_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_search.Click
        Me.search()
    End Sub

    Private Sub b_godalmeMex_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        _lanteFen.PublicClass.OpenUrl("http://www.mall.example")
    End Sub

    ''' <summary>
    ''' Releasing capture and sending a non-client button-down on HTCAPTION makes Windows start a
    ''' window move, as if the title bar were being dragged.
    ''' </summary>
    Private Sub frmMyOrder_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown
        ReleaseCapture()
        SendMessage(CType(Me.Handle.ToInt64, Integer), WM_NCLBUTTONDOWN, HTCAPTION, 0)
    End Sub

    Private Sub b_pay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_pay.Click


        If Not isDGSelected(DG) Then
            Exit Sub
        End If

        Dim dt As DataTable = DG.DataSource
        Dim cri As Integer = DG.CurrentRowIndex
        ' Reading through DefaultView with CurrentRowIndex picks the row in the order the grid
        ' displays it.
        Dim orderno As String = dt.DefaultView.Item(cri).Item("订单编号")

        Dim rstmp As DataTable = db_order.Info("paystate", " and orderno = '" & orderno.Replace("'", "''") & "'", "")
        If rstmp.Rows.Count > 0 Then
            ' Only a pending order (paystate 0) may be paid. Its payway is set to 1, which TransDt
            ' shows as 在线支付, and then the payment page opens for that order number.
            If rstmp.Rows(0).Item(0) = 0 Then
                db_order.update(" payway = 1 ", " isdel = 0 and orderno = '" & orderno.Replace("'", "''") & "'")
                _lanteFen.PublicClass.OpenUrl("http://orders.example/pay/OrderSusess.aspx?orderno=" & orderno)
                MsgBox("请您在完成支付后，点击确认")
            Else
                MsgBox("您选定的订单已支付或已取消，无需再支付！")
            End If
        Else

        End If

    End Sub

    Private Sub b_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_cancel.Click

        If Not isDGSelected(DG) Then
            Exit Sub
        End If

        ' Nothing is read or changed unless the user confirms with OK.
        If MsgBox("确认要取消选定的订单吗？", MsgBoxStyle.OKCancel, "") <> MsgBoxResult.OK Then Exit Sub
        Dim dt As DataTable = DG.DataSource
        Dim cri As Integer = DG.CurrentRowIndex
        Dim orderno As String = dt.DefaultView.Item(cri).Item("订单编号")

        Dim rstmp As DataTable = db_order.Info("paystate", " and orderno = '" & orderno.Replace("'", "''") & "'", "")
        If rstmp.Rows.Count > 0 Then
            If rstmp.Rows(0).Item(0) = 0 Then
                ' Unlike b_pay_Click, this update passes a whole UPDATE statement. paystate 2 is
                ' shown as 已取消, and search reloads the grid to reflect it.
                db_order.update(" update [braririx].dbo.yunorder set paystate = 2 where isdel = 0 and orderno = '" & orderno.Replace("'", "''") & "' ")
                search()
            Else
                MsgBox("您选定的订单已支付或已取消，无法再取消！")
            End If
        Else

        End If
    End Sub

End Class
