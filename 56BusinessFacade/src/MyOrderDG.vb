' Styles a DataGrid through the base DataGridFormat. FormatGridCell stripes rows, gives the
' current or selected row the selection background, and colours column 7 by its status text.
' tshander sets fixed widths, and nothing here scales with the grid width.
Imports System.Data.SqlClient


Imports _lanteFen
Public Class MyOrderDG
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
		' This is applied after striping, so the selection background overrides the stripe.
		If e.Row = grid.CurrentRowIndex Or grid.IsSelected(e.Row) Then
			e.BackBrush = SelectedBackBrush
		End If


		' This check ignores selection, so a selected row still shows red or blue status text; any
		' other value keeps the incoming ForeBrush.
		If e.Column = 7 Then	 '改变支付状态的文字颜色
			Select Case grid(e.Row, 7)
				Case "待支付"
					e.ForeBrush = Brushes.Red
				Case "已支付"
					e.ForeBrush = Brushes.Blue
			End Select
		End If
	End Sub

	Public Overrides Function tshander(ByVal ts As Windows.Forms.DataGridTableStyle) As Object
		' 得到布局Style			datagrid的列层的属性设置
		' Needs at least fifteen columns. Columns 10 to 14 are hidden at width 0.
		ts.GridColumnStyles(0).Width = 0
		' Visible columns 1 to 9 add up to 90+90+100*4+90+90+90 = 850.
		ts.GridColumnStyles(1).Width = 90		' 序号
		ts.GridColumnStyles(1).Alignment = HorizontalAlignment.Center
		ts.GridColumnStyles(2).Width = 90		' 服务项目
		ts.GridColumnStyles(3).Width = 100		' 服务时长
		ts.GridColumnStyles(4).Width = 100		' 成交价格
		ts.GridColumnStyles(5).Width = 100		' 多次购买扣费
		ts.GridColumnStyles(6).Width = 100		' 应付金额
		ts.GridColumnStyles(7).Width = 90		' 支付状态
		ts.GridColumnStyles(8).Width = 90		' 是否可以多次购买
		ts.GridColumnStyles(9).Width = 90		' 下单时间
		ts.GridColumnStyles(10).Width = 0
		ts.GridColumnStyles(11).Width = 0		' 支付时间
		ts.GridColumnStyles(12).Width = 0
		ts.GridColumnStyles(13).Width = 0
		ts.GridColumnStyles(14).Width = 0
		ts.RowHeadersVisible = False	 ' 不显示选中行的三角形
		ts.PreferredRowHeight = 30	  '单元格行高

		ts.AllowSorting = False			'禁用排序
		' 设置选中行的前景--文字颜色
		ts.SelectionForeColor = System.Drawing.Color.Black
		Return ts
	End Function
End Class
