Imports System.Data.SqlClient

Imports _lanteFen

''' <summary>
''' Styles the information search grid. Only column 1 gets a text colour.
''' </summary>
Public Class Info_SearDG
	Inherits DataGridFormat

	Public DGID As String   ' datagrid 类别  30--信息
	Public ColumnCount As Integer ' datagrid 栏位数

	Private dgWidth As Integer
	Private DevNum As Double

	' 主状态栏多余空间自适应
	Public Sub New(ByVal dg As DataGrid)
		MyBase.New(dg)

		' Widths below 845 count as 845, so DevNum is at least 1.0. It is set only here, so a
		' later resize is not picked up.
		dgWidth = CType(IIf(dg.Width > 845, dg.Width, 845), Integer)
		DevNum = Math.Round(dgWidth / 845, 4)
	End Sub

	Public Overrides Sub FormatGridCell(ByVal sender As Object, ByVal e As DataGridFormatCellEventArgs)
		' 给单元格设定底色
		If e.Row Mod 2 = 0 Then
			e.BackBrush = System.Drawing.Brushes.White
		Else	 ' 表示浅灰色
			e.BackBrush = StripeBrush
		End If

		If e.Row = grid.CurrentRowIndex Or grid.IsSelected(e.Row) Then
			e.BackBrush = SelectedBackBrush
		End If

		' Selected rows show column 1 in dark red, and all other rows show it in light blue.
		If e.Column = 1 Then	' 第二列
			If e.Row = grid.CurrentRowIndex Or grid.IsSelected(e.Row) Then
				e.ForeBrush = SelectedForeBrush
			Else
				e.ForeBrush = SkyBlueBrush
			End If
		End If
	End Sub

	Public Overrides Function tshander(ByVal ts As Windows.Forms.DataGridTableStyle) As Object
		' 得到布局Style			datagrid的列层的属性设置
		' Needs at least six columns. Columns 0, 2 and 4 stay hidden at width 0.
		ts.GridColumnStyles(0).Width = 0
		ts.GridColumnStyles(1).Width = 80		' 序号
		ts.GridColumnStyles(1).Alignment = HorizontalAlignment.Center
		ts.GridColumnStyles(2).Width = 0		' 第二列隐藏  操作正在进行中的号码
		' 821 * DevNum - 235 gives 586 at DevNum 1.0 and 750 at 1.2.
		ts.GridColumnStyles(3).Width = 586 * DevNum + 235 * DevNum - 235	' 标题
		ts.GridColumnStyles(3).Alignment = HorizontalAlignment.Left
		ts.GridColumnStyles(4).Width = 0		' 文件名
		ts.GridColumnStyles(5).Width = 155		' 发布时间	'信息发布的时间
		ts.GridColumnStyles(5).Alignment = HorizontalAlignment.Center  '对齐方式
		ts.RowHeadersVisible = False	 ' 不显示选中行的三角形
		ts.PreferredRowHeight = 30	  '单元格行高
		' 设置头颜色 windows xp 的主题颜色  6, 174, 228
		ts.HeaderBackColor = Color.FromArgb(6, 174, 228)
		ts.HeaderForeColor = Color.White
		ts.AllowSorting = False			'禁用排序
		' 设置选中行的前景--文字颜色
		ts.SelectionForeColor = System.Drawing.Color.Black
		Return ts
	End Function
End Class
