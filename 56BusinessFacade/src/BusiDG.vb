' Lays out and colours a DataGrid through the base DataGridFormat. The constructor derives a width
' factor DevNum from the grid width, and tshander uses it to widen the title column 2.
' FormatGridCell stripes rows, highlights the current or selected row, and colours the text in
' column 1 by category.
Imports System.Data.SqlClient

Imports _lanteFen

'业务 ——全部业务
Public Class BusiDG
	Inherits DataGridFormat

	Public DGID As String   ' datagrid 类别  30--
	Public ColumnCount As Integer ' datagrid 栏位数

	Private dgWidth As Integer
	Private DevNum As Double

	Public Sub New(ByVal dg As DataGrid)
		MyBase.New(dg)

		' Grids narrower than 845 are treated as 845, which keeps DevNum at least 1; a grid 1000
		' wide gives 1000/845 rounded to four places, 1.1834.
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
		' Or evaluates both sides. This check follows the striping, so a selected row always shows
		' the selection brush.
		If e.Row = grid.CurrentRowIndex Or grid.IsSelected(e.Row) Then
			e.BackBrush = SelectedBackBrush
		End If

		' 列-资讯类别用颜色区分
		If e.Column = 1 Then	' 第二列
			If e.Row = grid.CurrentRowIndex Or grid.IsSelected(e.Row) Then
				e.ForeBrush = SelectedForeBrush
			Else	 ' 非选中行，用颜色显示
				' Values not listed leave ForeBrush unchanged.
				Select Case grid(e.Row, 1)
					Case "云资讯" : e.ForeBrush = Brushes.Blue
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
		' Needs at least four columns, and only column 0 is hidden.
		ts.GridColumnStyles(0).Width = 0
		ts.GridColumnStyles(1).Width = 80		' 资讯类别
		ts.GridColumnStyles(1).Alignment = HorizontalAlignment.Center '列中对齐方式
		' Equals 821*DevNum - 235, which is 586 at DevNum 1; at 1.1834 it gives 736.57, stored as
		' 737.
		ts.GridColumnStyles(2).Width = 586 * DevNum + 235 * DevNum - 235 '标题
		ts.GridColumnStyles(2).Alignment = HorizontalAlignment.Left    '列中对齐方式
		ts.GridColumnStyles(3).Width = 155	     '到时间 点击这个行时传递的变量
		ts.GridColumnStyles(3).Alignment = HorizontalAlignment.Center    '列中对齐方式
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
