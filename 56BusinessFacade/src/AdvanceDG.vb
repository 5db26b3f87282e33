' Lays out and colours a DataGrid through the base DataGridFormat. The constructor turns the grid
' width into a factor DevNum that tshander uses to widen column 4. FormatGridCell stripes rows,
' highlights the current or selected row, and colours the text in column 3 by category.
Imports System.Data.SqlClient

Imports _lanteFen

Public Class AdvanceDG
	Inherits DataGridFormat

	Public DGID As String   ' datagrid 类别  30--
	Public ColumnCount As Integer ' datagrid 栏位数

	Private dgWidth As Integer
	Private DevNum As Double

	Public Sub New(ByVal dg As DataGrid)
		MyBase.New(dg)

		' Widths under 845 count as 845, so DevNum is at least 1; a grid 1000 wide gives 1000/845
		' rounded to 1.1834.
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
		' This runs after the striping, so the selected colour overrides the stripe.
		If e.Row = grid.CurrentRowIndex Or grid.IsSelected(e.Row) Then
			e.BackBrush = SelectedBackBrush
		End If

		' 列-资讯类别用颜色区分
		If e.Column = 3 Then	' 第四列
			' Selected rows use the selection text brush instead of a category colour.
			If e.Row = grid.CurrentRowIndex Or grid.IsSelected(e.Row) Then
				e.ForeBrush = SelectedForeBrush
			Else ' 非选中行，用颜色显示
				' Any other value keeps the incoming ForeBrush.
				Select Case grid(e.Row, 3)
					Case "云货源" : e.ForeBrush = Brushes.OrangeRed
					Case "云车源" : e.ForeBrush = Brushes.DarkOrange
					Case "云交易" : e.ForeBrush = TradeBrush	' 暗黄
					Case "云协作" : e.ForeBrush = CooperateBrush	' 暗绿
					Case "云人才" : e.ForeBrush = TalentBrush
					Case "云曝光" : e.ForeBrush = ExposureBrush
					Case "云知道" : e.ForeBrush = Brushes.Indigo  ' 茄色
				End Select


			End If
		End If
	End Sub

	Public Overrides Function tshander(ByVal ts As Windows.Forms.DataGridTableStyle) As Object
		' 得到布局Style			datagrid的列层的属性设置
		' Width = 0  表示隐藏列
		' The table style needs at least seven columns, because indexes 0 to 6 are set
		' directly.
		ts.GridColumnStyles(0).Width = 0
		ts.GridColumnStyles(1).Width = 0
		ts.GridColumnStyles(2).Width = 0
		ts.GridColumnStyles(3).Width = 80		' 资讯类别
		' Equals 826*DevNum - 216, which is 610 at DevNum 1; at 1.1834 it gives 761.49, stored as
		' 761.
		ts.GridColumnStyles(4).Width = 610 * DevNum + 216 * DevNum - 216
		ts.GridColumnStyles(5).Width = 140 			' 到时间
		ts.GridColumnStyles(6).Width = 0
		ts.RowHeadersVisible = False	 ' 不显示选中行的三角形
		ts.PreferredRowHeight = 26	  '单元格行高

		' 设置头颜色 windows xp 的主题颜色  6, 174, 228
		ts.HeaderBackColor = System.Drawing.Color.FromArgb(6, 174, 228)
		ts.HeaderForeColor = Color.White
		ts.AllowSorting = False			'禁用排序
		' 设置选中行的前景--文字颜色
		ts.SelectionForeColor = System.Drawing.Color.Black
		Return ts
	End Function
End Class
