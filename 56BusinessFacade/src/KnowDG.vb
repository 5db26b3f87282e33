Imports System.Data.SqlClient

Imports _lanteFen
Public Class KnowDG
	Inherits DataGridFormat

	Public Sub New(ByVal dg As DataGrid)
		MyBase.New(dg)
	End Sub

	''' <summary>
	''' Only the current row is coloured. Other selected rows and the rest keep the default
	''' colours.
	''' </summary>
	Public Overrides Sub FormatGridCell(ByVal sender As Object, ByVal e As DataGridFormatCellEventArgs)
		' 给单元格设定底色
		If e.Row = grid.CurrentRowIndex Then
			e.BackBrush = System.Drawing.Brushes.LightSteelBlue
		End If
	End Sub

	Public Overrides Function tshander(ByVal ts As Windows.Forms.DataGridTableStyle) As Object
		' 得到布局Style			datagrid的列层的属性设置
		' Needs at least three columns. Row headers stay visible here.
		ts.GridColumnStyles(0).Width = 0
		ts.GridColumnStyles(1).Width = 360		'标题
		ts.GridColumnStyles(2).Width = 110		'到时间  赋值给collectRichText变量
		ts.PreferredRowHeight = 27	  '单元格行高
		ts.AllowSorting = False			'禁用排序
		Return ts
	End Function
End Class
