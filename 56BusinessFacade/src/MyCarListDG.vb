Imports System.Data.SqlClient


Imports _lanteFen
''' <summary>
''' Vehicle list with striped rows and a selection highlight, but no per-column text colours.
''' </summary>
Public Class MyCarListDG
	Inherits DataGridFormat

	Public DGID As String   ' datagrid 类别  30--
	Public ColumnCount As Integer ' datagrid 栏位数

	Public Sub New(ByVal dg As DataGrid)
		MyBase.New(dg)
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

	End Sub

	Public Overrides Function tshander(ByVal ts As Windows.Forms.DataGridTableStyle) As Object
		' 得到布局Style			datagrid的列层的属性设置
		' Needs at least eight columns. The five visible columns of 150 take 750, and columns
		' 0, 6 and 7 are hidden.
		ts.GridColumnStyles(0).Width = 0
		ts.GridColumnStyles(1).Width = 150
		ts.GridColumnStyles(2).Width = 150
		ts.GridColumnStyles(3).Width = 150		' 发布时间
		ts.GridColumnStyles(4).Width = 150
		ts.GridColumnStyles(5).Width = 150
		ts.GridColumnStyles(6).Width = 0
		ts.GridColumnStyles(7).Width = 0
		ts.RowHeadersVisible = False	 ' 不显示选中行的三角形
		ts.PreferredRowHeight = 30	  '单元格行高

		ts.AllowSorting = False			'禁用排序
		' 设置选中行的前景--文字颜色
		ts.SelectionForeColor = System.Drawing.Color.Black
		Return ts
	End Function
End Class
