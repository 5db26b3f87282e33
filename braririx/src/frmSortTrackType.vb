' Shows the current company's track types in a grid, lets the user move one selected row up or
' down, and saves the order shown. Loading the form and clicking refresh both call
' SearchTrackType. SearchTrackType queries through da, renumbers orderindex with TransDt and binds
' the table. The move handlers reorder rows inside that bound DataTable. Save writes each grid
' row's position back through da.Update in a single batch.
Imports _lanteFen
Imports _56BusinessFacade
Imports _tortaRel
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.XtraEditors.Repository
Imports KHVbLibrary
Imports DevExpress.XtraEditors

Public Class frmSortTrackType
    Inherits _lanteFen.FormCss
    ''' <summary>
    ''' Data-access object shared by the load query and the save, kept for the form's lifetime.
    ''' </summary>
    Dim da As New _tortaRel.DA_TrackInfo

#Region " Windows 窗体设计器生成的代码 "

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private components As System.ComponentModel.IContainer
    Private PI As _lanteFen.PublicInfo

#End Region

    Private Sub frmSortTrackType_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SearchTrackType()
    End Sub

    Private Sub b_Refresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_Refresh.Click
        SearchTrackType()
    End Sub

    Function SearchTrackType()
        Try
            Me.Cursor = Cursors.WaitCursor
            ' The grid is cleared first, so an empty result returns early and leaves the grid
            ' blank rather than showing stale rows.
            TypeGrid.DataSource = Nothing
            ' Single quotes in the company number are doubled so the value stays inside the quoted
            ' literal.
            Dim otherstr As String = " and companyno ='" & Replace(PublicInfo.CompanyNo, "'", "''") & "'"
            ' Ordering by orderindex and then id gives ties a stable order before TransDt
            ' renumbers them.
            Dim dt As DataTable = da.Info_TrackType(" id,orderindex,typename", otherstr, " order by orderindex asc,id asc ")
            Me.Cursor = Cursors.Default
            If dt.Rows.Count = 0 Then
                Exit Function
            End If
            ' Renumbering replaces stored values with positions from 1. For example, stored values
            ' 0, 5, 5 become 1, 2, 3.
            TransDt(dt)
            TypeGrid.DataSource = dt
        Catch ex As Exception
            ' Only this exact connection message shows the network notice; any other exception
            ' shows its own message.
            If ex.Message = "SQL Server 不存在或访问被拒绝。" Then
                MsgBox("使用56云平台需要连接互联网，请检查网络是否正确连接。", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "56云提示")
            Else
                MsgBox(ex.Message)
            End If
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function

    Function TransDt(ByVal dt As DataTable)
        Dim iCount As Integer = 0
        For Each dr As DataRow In dt.Rows
            iCount = iCount + 1
            dr.Item("orderindex") = iCount
        Next
    End Function
    ''' <summary>
    ''' 上移
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub b_MoveUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_MoveUp.Click
        If TypeView.RowCount < 1 Then
            Exit Sub
        End If
        Dim ary() As Integer = TypeView.GetSelectedRows()
        ' Exactly one selected row is required, so the loop below runs at most once.
        If ary.Length <> 1 Then
            MsgBox("请选择一条需要改变顺序的跟踪类型！", MsgBoxStyle.OkOnly, "56云提示")
            Exit Sub
        End If
        Dim dt As DataTable = TypeGrid.DataSource
        For i As Integer = 0 To ary.Length - 1
            ' The top row has nothing above it, so it is left unchanged.
            If ary(i) <> 0 Then
                ' The selected row is copied column by column because the original row is removed
                ' before the copy is inserted one place higher.
                Dim drNew As DataRow = dt.NewRow
                For j As Integer = 0 To dt.Columns.Count - 1
                    drNew(j) = dt.Rows(ary(i))(j)
                Next
                ' For example, a row at index 3 with orderindex 4 becomes 3, and the row above
                ' goes from 3 to 4.
                drNew("orderIndex") -= 1
                dt.Rows(ary(i) - 1)("orderIndex") += 1
                dt.Rows.RemoveAt(ary(i))
                dt.Rows.InsertAt(drNew, ary(i) - 1)
                ' Accepting changes leaves the reordered rows with no pending row states.
                dt.AcceptChanges()
            End If
        Next
        TypeGrid.DataSource = dt
        ' Selection follows the moved row to its new index.
        If ary(0) > 0 Then
            TypeView.ClearSelection()
            TypeView.SelectRow(ary(0) - 1)
        End If
    End Sub
    ''' <summary>
    ''' 下移
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub b_MoveDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_MoveDown.Click
        If TypeView.RowCount < 1 Then
            Exit Sub
        End If
        Dim ary() As Integer = TypeView.GetSelectedRows()
        If ary.Length <> 1 Then
            MsgBox("请选择一条需要改变顺序的跟踪类型！", MsgBoxStyle.OkOnly, "56云提示")
            Exit Sub
        End If
        Dim dt As DataTable = TypeGrid.DataSource
        For i As Integer = 0 To ary.Length - 1
            ' The last row has nothing below it, so it is skipped.
            If ary(i) <> dt.Rows.Count - 1 Then
                Dim drNew As DataRow = dt.NewRow
                For j As Integer = 0 To dt.Columns.Count - 1
                    drNew(j) = dt.Rows(ary(i))(j)
                Next
                drNew("orderindex") += 1
                dt.Rows(ary(i) + 1)("orderindex") -= 1
                dt.Rows.RemoveAt(ary(i))
                dt.Rows.InsertAt(drNew, ary(i) + 1)
                dt.AcceptChanges()
            End If
        Next
        TypeGrid.DataSource = dt
        ' If the last row was selected, nothing moved and the selection stays where it was.
        If ary(0) < dt.Rows.Count - 1 Then
            TypeView.ClearSelection()
            TypeView.SelectRow(ary(0) + 1)
        End If
    End Sub
    ''' <summary>
    ''' 保存排序
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub b_Save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_Save.Click
        Try
            Dim sqlText As String = ""
            ' Each row is saved with its zero-based grid position, not the orderindex column. For
            ' example, three rows are saved as 0, 1 and 2.
            For i As Integer = 0 To TypeView.RowCount - 1
                sqlText += " update [braririx].dbo.tracktype set orderindex='" & CStr(i) & "' where id=" & TypeView.GetRowCellValue(i, "id")
            Next
            ' All update statements are concatenated and sent in one call.
            da.Update(sqlText)
            MsgBox("跟踪类型排序已成功保存！", MsgBoxStyle.OkOnly, "56云提示")
            ' Returning Yes tells the caller that the order was saved.
            Me.DialogResult = DialogResult.Yes
        Catch ex As Exception
            ' On failure, Err.Description shows the caught error's message, and the dialog result
            ' is left unchanged.
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub b_close_Click(ByVal sender As System.Object, _
                          ByVal e As System.EventArgs) Handles b_close.Click
        Me.Close()
    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.TypeView.MoveNext()
    End Sub
End Class
