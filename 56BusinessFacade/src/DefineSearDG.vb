Imports System.Data.SqlClient

Imports _lanteFen
'关键词仓储
Public Class DefineSearDG
	Inherits DataGridFormat

	Public Sub New(ByVal dg As DataGrid)
		MyBase.New(dg)
	End Sub

	''' <summary>
	''' Only the current row is tinted, and other rows keep the default background.
	''' </summary>
	Public Overrides Sub FormatGridCell(ByVal sender As Object, ByVal e As DataGridFormatCellEventArgs)
		' 给单元格设定底色
		If e.Row = grid.CurrentRowIndex Then
			e.BackBrush = System.Drawing.Brushes.LightSteelBlue
		End If

	End Sub

	Public Overrides Function tshander(ByVal ts As Windows.Forms.DataGridTableStyle) As Object
		' 得到布局Style			datagrid的列层的属性设置
		' Needs at least two columns, and column 0 is hidden.
		ts.GridColumnStyles(0).Width = 0
		ts.GridColumnStyles(1).Width = 550		' 第二列
		' Selected rows that are not current show a white background.
		ts.SelectionBackColor = Color.White    ' 选中单元格背景色
		ts.SelectionForeColor = Color.Black '选中文字前景色
		ts.PreferredRowHeight = 24	  '单元格行高
		ts.AllowSorting = False			'禁用排序
		Return ts
	End Function
End Class
