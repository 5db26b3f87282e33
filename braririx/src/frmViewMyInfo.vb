Imports System.Runtime.InteropServices
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports _tortaRel
''' <summary>
''' Lists the current user's own posted items in a grid, filtered by type and date range, and
''' supports reposting, soft deletion and opening a detail view. search builds a SQL where-clause
''' fragment and passes it to da.Info. The buttons and grid events act on the rows that search
''' loaded, and the repost and delete actions call search again to refresh.
''' </summary>
Public Class frmViewMyInfo
    Inherits _lanteFen.FormCss

    ''' <summary>
    ''' PI supplies the logged-in user's details, the time of the last successful repost (used as a
    ''' throttle) and the running count in myAdd. PC supplies the delete confirmation and success
    ''' dialogs.
    ''' </summary>
    Dim PI As _lanteFen.PublicInfo
    Dim PC As _lanteFen.PublicClass
    Dim da As New DA_Info
    Dim code As New _56BusinessFacade.BF_Code
    Dim proc As New _tortaRel.DA_Proc
  Dim bf_user As New _56BusinessFacade.BF_User
    ''' <summary>
    ''' Two icon editors for the typename column: one for ordinary rows and one for the focused row.
    ''' LoadGridImage fills them before any data is bound.
    ''' </summary>
    Dim categoryIcons As New RepositoryItemImageComboBox
    Dim focusedCategoryIcons As New RepositoryItemImageComboBox

    ''' <summary>
    ''' Win32 message and hit-test code. ReleaseCapture followed by this message makes Windows treat
    ''' a click on the form body as a click on the title bar, so the form can be dragged.
    ''' </summary>
    Private Const WM_NCLBUTTONDOWN As Integer = 161
    Private Const HTCAPTION As Integer = 2
    Public Declare Function SendMessage Lib "user32" Alias "SendMessageA" (ByVal hwnd As Integer, _
    ByVal wMsg As Integer, _
    ByVal wParam As Integer, _
    ByVal lParam As Integer) As Integer
    Private Declare Sub ReleaseCapture Lib "User32" ()
    Private Sub frmViewMyInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    ' The icons are registered first so the typename column can render images as soon as search
    ' binds data.
    LoadGridImage()
        search()
    End Sub

    ''' <summary>
    ''' 查询
    ''' </summary>
    ''' <remarks></remarks>
    Public Function search()
        Try
            Me.Cursor = Cursors.WaitCursor
            Dim dt As DataTable
            Dim whereString As String
            Me.Grid.DataSource = Nothing
            ' The base filter keeps rows with isstate 0 or 1 that belong to the current user.
            ' Every extra clause starts with " and ", so the clauses can be appended in any
            ' combination.
            whereString = " and isstate in(0,1) and UserNo='" & PI.UserNo & "'"
            ' Index 0 means no type filter. Any other selected index is used directly as the
            ' stored type code, so the combo's item order must match those codes.
            If t_type.SelectedIndex > 0 Then
                whereString += " and type = '" & t_type.SelectedIndex & "' "
            End If
      If t_date1.Text <> "" Then
        whereString += " and inpttime >= '" & t_date1.DateTime.ToString("yyyyMMdd HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "' "
      End If
            ' AddDays(1) with a strict "<" makes the end day inclusive. For example, an end date
            ' picked at midnight admits everything up to, but not including, midnight of the
            ' following day.
            If t_date2.Text <> "" Then
              whereString += " and inpttime < '" & t_date2.DateTime.AddDays(1).ToString("yyyyMMdd HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "' "
            End If
            ' The column order matters: typename is column index 1, and the styling handlers read
            ' it by position through Columns(1) and GetDataRow(...)(1).
            dt = da.Info(" id,typename,contenthead,replynum,inpttime", whereString, " order by id desc ")
            l_num.Text = "我发布的信息  共：" + CStr(dt.Rows.Count) + " 条记录"
            ' With no rows, the grid stays empty because DataSource was cleared above, and the
            ' label reports 0 records.
            If dt.Rows.Count = 0 Then
                Exit Function
            Else
                Me.Grid.DataSource = dt
                Me.GridView1.ClearSelection()
                ' Because of "order by id desc", row 0 is the newest item, so it becomes the
                ' initial selection.
                Me.GridView1.SelectRow(0)
            End If

        Catch ex As Exception
            MsgBox(ex.Message, , "56云提示")
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function
    ''' <summary>
    ''' Reposts one selected item. The checks run in this order: a row exists, exactly one is
    ''' selected, the throttle has passed, and the record still exists. Only then are the full
    ''' fields loaded and sent to SaveReYunInfo.
    ''' </summary>
    Private Sub b_readd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_readd.Click
        '再次发布
    If Me.GridView1.RowCount < 1 Then Exit Sub
      Dim row() As Integer
      Dim area As String
      Dim mob As String
      Dim [type] As String
      Dim ishide As String
      Dim contents As String
      Dim name As String
      Dim tel As String
      Dim qq As String
      Dim mobArea As String
      Dim station As String
      Dim    pid As String
      Dim id As String
      Dim save As String
      row = Me.GridView1.GetSelectedRows
      If row.Length <> 1 Then
         MsgBox("请先选择一条记录，然后点击再次发布！", , "56云提示")
            Exit Sub
        End If
      If PI.YunInptTime <> "" Then
        ' The throttle measures the time since the last successful repost (set in the "1" branch
        ' below). At 30 seconds the repost is refused; at 31 it is allowed.
        If DateDiff(DateInterval.Second, CDate(PI.YunInptTime), Now) < 31 Then
            MsgBox("您发布的云信息过快，请休息一会儿再发！", , "56云提示")
            Exit Sub
        End If
      End If
      id = Me.GridView1.GetRowCellValue(row(0), "id")
      Dim dtYunInfo As DataTable = proc.Get_YunInfo(id)
      If dtYunInfo.Rows.Count > 0 Then

        Dim dr As DataRow = dtYunInfo.Rows(0)
      contents = dr("contents")
      name = dr("name")
      mob = dr("mob")
      tel = dr("tel")
      qq = dr("qq")
      area = dr("area")
      ishide = dr("ishide")
      [type] = dr("type")
      mobArea = dr("MobArea")
      station = dr("Station")
      pid = dr("pid")
      ' When the record has no Station, the station values are collected from the relation table
      ' and joined with commas. For example, rows A, B and C give "A,B,C".
      If station = "" Then
        Dim dtsta As DataTable = proc.Get_InfoStationRel(dr("infono"))
        Dim i As Integer
        For i = 0 To dtsta.Rows.Count - 1
          If i = 0 Then
            station = dtsta.Rows(i)("station")
          Else
            station = station + ("," & dtsta.Rows(i)("station"))
          End If
        Next
      End If
      Else
        MsgBox("该云信息已不存在，无法再次发布！", , "56云提示")
        Exit Sub
      End If

      ' save starts at "0" and is reset to "0" on any exception, so a failed call always reaches
      ' the failure message.
      save = "0"
            Try

        Me.Cursor = Cursors.WaitCursor
        save = da.SaveReYunInfo([type], area, contents, name, mob, mobArea, tel, qq, station, PI.IpAddress, PI.IpArea, ishide, PI.UserName, PI.SpreadMan, PI.Mac, PI.UserNo, pid, 0)
            Catch ex As Exception
        save = "0"
            Finally
        Me.Cursor = Cursors.Default
            End Try

      ' Result codes from SaveReYunInfo: "1" is success, "2" means the item was posted today and
      ' is refused, and "0" or any other value is a failure.
      Select Case save
    Case "0"
            MsgBox("再次发布失败！", , "56云提示")
        Case "1"
      ' On success, the original row is marked isdel='1' so the list shows only the new copy. The
      ' throttle time is set before the list is refreshed.
      da.Update("isdel='1'", " id='" & id & "'")
      PI.YunInptTime = Now
            MsgBox("再次发布成功！", , "56云提示")
            search()
    Case "2"
      MsgBox("该云信息为当天发布的，不能再次发布！", , "56云提示")
    Case Else
      MsgBox("再次发布失败！", , "56云提示")
  End Select
  End Sub
    Private Sub GridView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.DoubleClick
        ViewInfo()
    End Sub

    ''' <summary>
    ''' Uses the focused row, not the selection. Rows whose typename matches the one checked here
    ''' open frmAnswer, and all other rows open frmViewInfo. Both dialogs are modal and take the row
    ''' id.
    ''' </summary>
    Public Function ViewInfo()
    If Me.GridView1.RowCount < 1 Then Exit Function
    If Me.GridView1.GetFocusedRowCellValue("typename") = "云知道" Then
      Dim answerForm As New frmAnswer
      answerForm.ID = Me.GridView1.GetFocusedRowCellValue("id")
    answerForm.ShowDialog()
    Else
    Dim infoForm As New frmViewInfo
    infoForm.ID = Me.GridView1.GetFocusedRowCellValue("id")
    infoForm.ShowDialog()
    End If
  End Function

    Private Sub b_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_exit.Click
        ' The exit button closes and also disposes the form, while b_exitsys below only closes it.
        Me.Close()
        Me.Dispose()
    End Sub
    Private Sub b_exitsys_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_exitsys.Click
        Me.Close()
    End Sub

    Private Sub b_search_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_search.Click
        search()
    End Sub

    Private Sub b_godalmeMex_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_godalmeMex.Click
        _lanteFen.PublicClass.OpenUrl("http://www.shop.example")
    End Sub

    Private Sub b_add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_add.Click
    Dim add As New frmAddInfo
    add.yunType = PI.InfoType
    add.ShowDialog()
    End Sub


  ''' <summary>
  ''' Soft-deletes every selected row after confirmation, recording who deleted it and the server
  ''' time via getdate().
  ''' </summary>
  Private Sub b_del_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_del.Click
        If Me.GridView1.RowCount < 1 Then Exit Sub
        If PC.DeleteYesNo = False Then Exit Sub
        Dim rows() As Integer
        Dim i As Integer
        Dim s As String = ""
        rows = Me.GridView1.GetSelectedRows
        If rows.Length = 0 Then
            Exit Sub
        End If
    ' Builds an IN list from the selected ids. For example, ids 5 and 9 give " id in('5' ,'9')",
    ' and the closing parenthesis is added after the loop.
    For i = 0 To rows.Length - 1
    If s = "" Then
      s = " id in('" & Me.GridView1.GetRowCellValue(rows(i), "id") & "'"
    Else
      s += " ,'" & Me.GridView1.GetRowCellValue(rows(i), "id") & "'"
    End If
    Next
    s = s + ")"
    da.Update("isdel=1,delman='" & PI.UserName & "',deltime=getdate()", s)
        PC.DeleteSuccess()
        ' Lowers the user's running count by the number of rows deleted, clamped at zero. For
        ' example, a count of 2 with 3 rows deleted gives 0.
        If PI.myAdd > 0 Then PI.myAdd = Math.Max(0, PI.myAdd - rows.Length)
            search()
    End Sub

    ''' <summary>
    ''' Sets the font colour of the typename cell by category. The focused row's text is always
    ''' white. Row handle -1 is excluded, so GetDataRow is only called for data rows.
    ''' </summary>
    Private Sub GridView1_RowCellStyle(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles GridView1.RowCellStyle
        '改变类型鱼字体颜色
        If Me.GridView1.RowCount > 0 And e.RowHandle <> -1 And e.Column.FieldName = "typename" Then
                If e.RowHandle = Me.GridView1.FocusedRowHandle Then
                    e.Appearance.ForeColor = Color.White
                Else
                    Dim s As Object
                    ' Index 1 of the underlying DataRow is typename because of the column list in
                    ' search. Any category not listed here keeps its default colour.
                    s = Me.GridView1.GetDataRow(e.RowHandle)(1)
                    If s = "云资讯" Then
                        e.Appearance.ForeColor = Color.FromArgb(102, 175, 236)
                    ElseIf s = "云货源" Then
                        e.Appearance.ForeColor = Color.OrangeRed
                    ElseIf s = "云车源" Then
                        e.Appearance.ForeColor = Color.DarkOrange
                    ElseIf s = "云交易" Then
                        e.Appearance.ForeColor = Color.FromArgb(153, 153, 0)
                    ElseIf s = "云协作" Then
                        e.Appearance.ForeColor = Color.FromArgb(102, 115, 72)
                    ElseIf s = "云人才" Then
            e.Appearance.ForeColor = Color.FromArgb(68, 161, 67)
                    ElseIf s = "云曝光" Then
                        e.Appearance.ForeColor = Color.FromArgb(63, 3, 89)
                    ElseIf s = "云知道" Then
                        e.Appearance.ForeColor = Color.Indigo
                    End If
                End If
        End If
    End Sub

    ''' <summary>
    ''' Alternates the background by even or odd row handle. It also swaps column 1's editor between
    ''' the two icon sets, depending on whether the row being drawn is the focused one.
    ''' </summary>
    Private Sub GridView1_RowStyle(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs) Handles GridView1.RowStyle
        '奇偶行的背景颜色
        If Me.GridView1.RowCount < 1 Or e.RowHandle = -1 Then Exit Sub
        If e.RowHandle Mod 2 = 0 Then
            e.Appearance.BackColor = Color.White
        Else
            e.Appearance.BackColor = Color.FromArgb(248, 248, 248)
        End If
        If e.RowHandle = Me.GridView1.FocusedRowHandle Then
            Me.GridView1.Columns(1).ColumnEdit = focusedCategoryIcons
        Else
            Me.GridView1.Columns(1).ColumnEdit = categoryIcons
        End If
    End Sub
  ''' <summary>
  ''' Both editors map the same eight category values in the same order. The focused set's image
  ''' index is offset by 8, so img_icon must hold 16 images: 0–7 ordinary and 8–15 focused, in
  ''' matching order.
  ''' </summary>
  Public Function LoadGridImage()
    categoryIcons.SmallImages = img_icon
    categoryIcons.Items.AddRange(New Object() {New ImageComboBoxItem("云车源", "云车源", 0)})
    categoryIcons.Items.AddRange(New Object() {New ImageComboBoxItem("云协作", "云协作", 1)})
    categoryIcons.Items.AddRange(New Object() {New ImageComboBoxItem("云曝光", "云曝光", 2)})
    categoryIcons.Items.AddRange(New Object() {New ImageComboBoxItem("云货源", "云货源", 3)})
    categoryIcons.Items.AddRange(New Object() {New ImageComboBoxItem("云人才", "云人才", 4)})
    categoryIcons.Items.AddRange(New Object() {New ImageComboBoxItem("云知道", "云知道", 5)})
    categoryIcons.Items.AddRange(New Object() {New ImageComboBoxItem("云资讯", "云资讯", 6)})
    categoryIcons.Items.AddRange(New Object() {New ImageComboBoxItem("云交易", "云交易", 7)})
    focusedCategoryIcons.SmallImages = img_icon
    focusedCategoryIcons.Items.AddRange(New Object() {New ImageComboBoxItem("云车源", "云车源", 8)})
    focusedCategoryIcons.Items.AddRange(New Object() {New ImageComboBoxItem("云协作", "云协作", 9)})
    focusedCategoryIcons.Items.AddRange(New Object() {New ImageComboBoxItem("云曝光", "云曝光", 10)})
    focusedCategoryIcons.Items.AddRange(New Object() {New ImageComboBoxItem("云货源", "云货源", 11)})
    focusedCategoryIcons.Items.AddRange(New Object() {New ImageComboBoxItem("云人才", "云人才", 12)})
    focusedCategoryIcons.Items.AddRange(New Object() {New ImageComboBoxItem("云知道", "云知道", 13)})
    focusedCategoryIcons.Items.AddRange(New Object() {New ImageComboBoxItem("云资讯", "云资讯", 14)})
    focusedCategoryIcons.Items.AddRange(New Object() {New ImageComboBoxItem("云交易", "云交易", 15)})
    End Function

    Private Sub frmViewMyInfo_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
    ' Any mouse-down on the form surface starts a window drag, as described at the constants
    ' above.
    ReleaseCapture()
        SendMessage(Me.Handle.ToInt64, WM_NCLBUTTONDOWN, HTCAPTION, 0)
    End Sub
End Class
