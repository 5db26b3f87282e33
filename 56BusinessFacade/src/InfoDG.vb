' Lays out and colours a DataGrid through the base DataGridFormat. The constructor computes DevNum
' from the grid width so that tshander can widen the title column 2. FormatGridCell stripes rows,
' marks the current or selected row, and paints the text in column 1 with one fixed brush.
Imports System.Data.SqlClient

Imports _lanteFen

Public Class InfoDG
	Inherits DataGridFormat

	Public DGID As String   ' datagrid 类别  30--
	Public ColumnCount As Integer ' datagrid 栏位数

	Private dgWidth As Integer
	Private DevNum As Double

	Public Sub New(ByVal dg As DataGrid)
		MyBase.New(dg)

		' Widths below 845 count as 845, so DevNum never drops below 1.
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

		' 列-资讯类别用颜色区分
		If e.Column = 1 Then	' 第二列
			' Column 1 gets the selection text brush on selected rows and SkyBlueBrush on all
			' other rows, whatever the cell holds.
			If e.Row = grid.CurrentRowIndex Or grid.IsSelected(e.Row) Then
				e.ForeBrush = SelectedForeBrush
			Else	 ' 非选中行，用颜色显示
				e.ForeBrush = SkyBlueBrush  ' 天蓝
			End If
		End If
	End Sub

	Public Overrides Function tshander(ByVal ts As Windows.Forms.DataGridTableStyle) As Object
		' 得到布局Style			datagrid的列层的属性设置
		' Needs at least five columns. Columns 0 and 4 are hidden.
		ts.GridColumnStyles(0).Width = 0
		ts.GridColumnStyles(1).Width = 80		' 帐户类型
		ts.GridColumnStyles(1).Alignment = HorizontalAlignment.Center
		' Equals 821*DevNum - 235, so at DevNum 1 the visible widths total 80 + 586 + 155 = 821.
		ts.GridColumnStyles(2).Width = 586 * DevNum + 235 * DevNum - 235	' 标题
		ts.GridColumnStyles(2).Alignment = HorizontalAlignment.Left
		ts.GridColumnStyles(3).Width = 155		' 到时间	 赋值给collectRichText变量
		ts.GridColumnStyles(3).Alignment = HorizontalAlignment.Center  '对齐方式
		ts.GridColumnStyles(4).Width = 0 		' 点击这个行时传递的变量 用与断定是否删除过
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
