Imports System.Data.SqlClient
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views

Partial Public Class frmTrackSearResult

    ''' <summary>
    ''' Shows the results of an order search and the shipper details for the focused result. On load
    ''' the form sets a greeting and calls Search. Search builds a filter from type, keystr and
    ''' selstr2, loads matching orders into the grid, then loads the companies of those orders into
    ''' companyDT. DisplayCompanyInfo reads companyDT whenever the focused row changes. Callers must
    ''' set type, keystr and selstr2 before the form loads. The Win32 declarations let the user drag
    ''' the form by clicking anywhere on its surface.
    ''' </summary>
    Public Declare Function SendMessage Lib "user32" Alias "SendMessageA" (ByVal hwnd As Int32, ByVal wMsg As Int32, ByVal wParam As Int32, ByVal lParam As Int32) As Int32
    Private Declare Sub ReleaseCapture Lib "User32" ()

    ''' <summary>
    ''' Sending WM_NCLBUTTONDOWN with HTCAPTION makes Windows treat a client-area click as a click
    ''' on the title bar, which starts a window drag.
    ''' </summary>
    Private Const WM_NCLBUTTONDOWN As Integer = 161
    Private Const HTCAPTION As Integer = 2

    Public Sub New()
        MyBase.New()

        'Windows 窗体设计器所必需的
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' da supplies the order rows for Search, and db_company supplies the company rows that are
    ''' cached in companyDT.
    ''' </summary>
    Private da As New _tortaRel.DA_TrackInfo
    Private db_company As New _tortaRel.DA_CompanyInfo
    Private PI As _lanteFen.PublicInfo
    Private PC As _lanteFen.PublicClass
    ''' <summary>
    ''' type picks the search key: 0 is the order number, 1 is the phone number (limited to
    ''' needpwd=0), and 2 is the customer number. Any other value makes Search return without
    ''' querying.
    ''' </summary>
    Public type As Integer = 0
    Public keystr As String = ""
    ''' <summary>
    ''' selstr2 is appended as-is to the filter for types 1 and 2 only.
    ''' </summary>
    Public selstr2 As String = ""
    ''' <summary>
    ''' companyDT stays Nothing until a Search returns rows, and it is replaced by each later Search
    ''' that returns rows.
    ''' </summary>
    Private companyDT As DataTable
    Private Sub frmTrackSearResult_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        UpdateTitle()
        Search()
    End Sub

    ''' <summary>
    ''' Search returns Nothing on every path, and its results reach the user only through the grid,
    ''' the labels and the company fields.
    ''' </summary>
    Public Function Search()
        Try
            Me.Cursor = Cursors.WaitCursor
            ' The grid is cleared and the empty-result panel is hidden first, so a failed or empty
            ' search does not leave old rows on screen.
            Grid.DataSource = Nothing
            p_title.Visible = False
            Dim fil As String = ""
            Dim msg As String = ""
            Select Case type
                Case 0
                    ' Doubling single quotes keeps keystr inside the SQL literal, so O'Neil
                    ' becomes 'O''Neil'.
                    fil = fil & " and transno='" & Replace(keystr, "'", "''") & "'"
                    msg = "通过订单编号【" & keystr & "】 查询到的订单信息"
                Case 1
                    fil = fil & "  and needpwd=0 and usertel='" & Replace(keystr, "'", "''") & "'" & selstr2
                    msg = "通过手机号码【" & keystr & "】 查询到的订单信息"
                Case 2
                    fil = fil & " and customerno='" & Replace(keystr, "'", "''") & "'" & selstr2
                    msg = "通过56135专用ID【" & keystr & "】 查询到的订单信息"
                Case Else
                    Return Nothing
            End Select
            Dim dt As DataTable
            dt = da.Info_Order("companyname,transno,username,typename,optime,companyno,usertel,ordername", fil, "")
            Me.Cursor = Cursors.Default
            msg = msg & "共有 " & dt.Rows.Count & " 条记录"
            l_description.Text = msg
            ' When nothing matches, only the count message and p_title are shown, and companyDT
            ' keeps its earlier contents.
            If dt.Rows.Count = 0 Then
                p_title.Visible = True
                Return Nothing
            End If
            Grid.DataSource = dt

            '显示发货人
            Dim companystr As String = ""
            ' This loop builds a de-duplicated IN list. For example, rows with companyno A, B, A
            ' give " and companyno in('A','B'". Because the search includes the quotes, 'A' is not
            ' found inside 'AB'.
            For i As Integer = 0 To dt.Rows.Count - 1
                Dim dr1 As DataRow = dt.Rows(i)
                Dim cno As String = Replace(Convert.ToString(dr1("companyno")), "'", "''")
                If companystr = "" Then
                    companystr = " and companyno in('" & cno & "'"
                Else
                    If companystr.IndexOf("'" & cno & "'") = -1 Then
                        companystr = companystr + ",'" & cno & "'"
                    End If
                End If
                dr1 = Nothing
            Next
            ' At least one row exists at this point, so the list always has an opening "in(" and
            ' one value before the bracket is closed.
            companystr = companystr + ")"
            companyDT = db_company.Info("companyno,companyname,companyaddr,linktel,fax,email", companystr, "")

            ' This fills the company fields for the row focused after binding, because any
            ' FocusedRowChanged raised during binding ran before companyDT was refreshed.
            DisplayCompanyInfo(GridView1.GetFocusedRowCellValue("companyno"))
        Catch ex As Exception
            ' Only this exact connection-failure message gets the network hint. Every other error
            ' shows its own description.
            If ex.Message = "SQL Server 不存在或访问被拒绝。" Then
                MsgBox("使用56云平台需要连接互联网，请检查网络是否正确连接。", MsgBoxStyle.Information, "56云提示")
            Else
                MsgBox(Err.Description)
            End If
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function

    ''' <summary>
    ''' DisplayCompanyInfo finds the company in the cached table. It does nothing when the table is
    ''' missing or empty or has no match, and in those cases the fields keep their previous text.
    ''' </summary>
    Public Function DisplayCompanyInfo(ByVal companyno As String)
        If companyDT Is Nothing Then Exit Function
        If companyDT.Rows.Count = 0 Then Exit Function
        ' The quotes are doubled because DataTable.Select parses the filter as an expression with
        ' quoted string literals.
        Dim dr() As DataRow = companyDT.Select("companyno='" & Replace(companyno, "'", "''") & "'")
        If dr.Length > 0 Then
            t_companyname.Text = Convert.ToString(dr(0).Item("companyname"))
            t_companyaddr.Text = Convert.ToString(dr(0).Item("companyaddr"))
            t_companytel.Text = Convert.ToString(dr(0).Item("linktel"))
            t_companyemail.Text = Convert.ToString(dr(0).Item("email"))
            t_companyfax.Text = Convert.ToString(dr(0).Item("fax"))
        End If
    End Function

    ''' <summary>
    ''' Guests get a generic greeting. A signed-in name is masked to its first two characters, "***"
    ''' and its last three, so "13812345678" shows as "13***678".
    ''' </summary>
    Public Function UpdateTitle()
        If _lanteFen.PublicInfo.UserName = "" Then
            l_title.Text = "系统提示：尊敬的用户，您目前是游客身份，欢迎使用56云跟踪客户查询，您可以根据供应商提供的订单编号，手机号码以及56135专用ID进行查询。"
        Else
            l_title.Text = "系统提示：尊敬的 " & Microsoft.VisualBasic.Left(_lanteFen.PublicInfo.UserName, 2) & "***" & Microsoft.VisualBasic.Right(_lanteFen.PublicInfo.UserName, 3) & " 用户，欢迎使用56云跟踪客户查询，您可以根据供应商提供的订单编号，手机号码以及56135专用ID进行查询。"
        End If

    End Function

    ''' <summary>
    ''' viewdetail opens a modal detail form for the focused row, placed 100,63 from this form's
    ''' location, and disposes it after it closes. With no rows it does nothing.
    ''' </summary>
    Public Function viewdetail()
        If GridView1.RowCount < 1 Then Exit Function
        Dim frm As New frmTrackSearDetail
        frm.transno = GridView1.GetFocusedRowCellValue("transno")
        frm.companyno = GridView1.GetFocusedRowCellValue("companyno")
        frm.px = Me.Location.X + 100
        frm.py = Me.Location.Y + 63
        frm.ShowDialog()
        frm.Dispose()
    End Function

    Private Sub b_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub GridView1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridView1.DoubleClick
        viewdetail()
    End Sub

    Private Sub operate_Track_ButtonClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles operate_Track.ButtonClick
        viewdetail()
    End Sub

    Private Sub b_exit_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_exit.Click
        Me.Close()
    End Sub

    Private Sub GridView1_RowStyle(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs) Handles GridView1.RowStyle
        ' Handle -1 is skipped. Even handles get a white background and odd handles get a light
        ' grey background.
        If GridView1.RowCount < 1 Or e.RowHandle = -1 Then Exit Sub
        If (e.RowHandle Mod 2 = 0) Then
            e.Appearance.BackColor = Color.White
        Else
            e.Appearance.BackColor = Color.FromArgb(248, 248, 248)
        End If
    End Sub

    Private Sub GridView1_FocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridView1.FocusedRowChanged
        ' This keeps the company fields in step with the selected order.
        If GridView1.RowCount < 1 Then Exit Sub
        DisplayCompanyInfo(GridView1.GetFocusedRowCellValue("companyno"))
    End Sub

    Private Sub GridView1_DataSourceChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.DataSourceChanged
        If GridView1.RowCount < 1 Then Exit Sub
        ' The focused-row highlight is turned on only when the grid holds more than one row.
        If GridView1.RowCount = 1 Then
            GridView1.OptionsSelection.EnableAppearanceFocusedRow = False
        Else
            GridView1.OptionsSelection.EnableAppearanceFocusedRow = True
        End If
    End Sub
    '窗体移动
    Private Sub frmTrackSearResult_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown
        ' Mouse capture is released before the message is sent, so the window manager can take
        ' over the drag.
        Call ReleaseCapture()
        Call SendMessage(Me.Handle.ToInt64(), WM_NCLBUTTONDOWN, HTCAPTION, 0)
    End Sub

    Private Sub b_back_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_back.Click
        Me.Close()
    End Sub

    Private Sub GridView1_RowCellStyle(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles GridView1.RowCellStyle
        ' In the typename column the text is orange, except on the focused row, where it is white.
        If GridView1.RowCount > 0 And e.RowHandle <> -1 Then
            If e.Column.FieldName = "typename" Then
                If e.RowHandle = GridView1.FocusedRowHandle Then
                    e.Appearance.ForeColor = Color.White
                Else
                    e.Appearance.ForeColor = Color.FromArgb(255, 127, 2)
                End If
            End If
        End If
    End Sub

    Private Sub lnk_sendmsg_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnk_sendmsg.LinkClicked
        ' Guests are asked to log in first. The notice form opens only if frmLogin2 returns Yes.
        ' sendtype 0 is the notice type for this link.
        If _lanteFen.PublicInfo.UserName = "" Then
            MsgBox("使用该功能请先登录！", MsgBoxStyle.OkOnly, "56云提示")
            Dim frm As New frmLogin2
            If frm.ShowDialog <> Windows.Forms.DialogResult.Yes Then
                Exit Sub
            End If
        End If

        Dim frm1 As New frmNoticeSupplier
        frm1.sendtype = 0
        frm1.ShowDialog()
    End Sub

    Private Sub lnk_sendmail_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lnk_sendmail.LinkClicked
        ' The login gate is the same as for the other link, but this link opens the notice form
        ' with sendtype 1.
        If _lanteFen.PublicInfo.UserName = "" Then
            MsgBox("使用该功能请先登录！", MsgBoxStyle.OkOnly, "56云提示")
            Dim frm As New frmLogin2
            If frm.ShowDialog <> Windows.Forms.DialogResult.Yes Then
                Exit Sub
            End If
        End If

        Dim frm1 As New frmNoticeSupplier
        frm1.sendtype = 1
        frm1.ShowDialog()
    End Sub
End Class
