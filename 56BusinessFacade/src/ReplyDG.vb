Imports System.Data.SqlClient

Imports _lanteFen
''' <summary>
''' Reply list that derives from DataGridFormat_M rather than DataGridFormat.
''' </summary>
Public Class ReplyDG
	Inherits DataGridFormat_M

	Public Sub New(ByVal dg As DataGrid)
		MyBase.New(dg)
	End Sub

	''' <summary>
	''' Only the current row changes colour.
	''' </summary>
	Public Overrides Sub FormatGridCell(ByVal sender As Object, ByVal e As DataGridFormatCellEventArgs)
		' 给单元格设定底色
		If e.Row = grid.CurrentRowIndex Then
			e.BackBrush = System.Drawing.Brushes.LightSteelBlue '设置蓝色背景 仿windows界面
		End If
	End Sub

	Public Overrides Function tshander(ByVal ts As Windows.Forms.DataGridTableStyle) As Object
		' 得到布局Style  datagrid的列层的属性设置   
		' Needs at least four columns. Column 0 is hidden, and the rest use fixed widths.
		ts.GridColumnStyles(0).Width = 0
		ts.GridColumnStyles(1).Width = 80 	 ' 第一列	来自
		ts.GridColumnStyles(2).Width = 300	' 第二列 	人姓名
		ts.GridColumnStyles(3).Width = 130		'到时间
		ts.PreferredRowHeight = 27	  '单元格行高
		Return ts
	End Function
End Class
