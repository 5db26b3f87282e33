Imports System.Data.SqlClient

Imports _lanteFen

''' <summary>
''' Favourites grid with striped rows and category text colours in column 1. Column widths are
''' fixed and do not follow the grid width.
''' </summary>
Public Class CollectDG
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
		' Checks both the current row and IsSelected, so the focused row is highlighted even
		' when it is not selected.
		If e.Row = grid.CurrentRowIndex Or grid.IsSelected(e.Row) Then
			e.BackBrush = SelectedBackBrush
		End If

		' 列-资讯类别用颜色区分
		If e.Column = 1 Then	' 第二列
			If e.Row = grid.CurrentRowIndex Or grid.IsSelected(e.Row) Then
				e.ForeBrush = SelectedForeBrush
			Else	 ' 非选中行，用颜色显示
				' Selected rows skip this and always show dark red. Unmatched categories keep
				' the default colour.
				Select Case grid(e.Row, 1)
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
		' Needs at least six columns. Columns 0, 4 and 5 stay hidden at width 0, but their
		' values can still be read through the grid.
		ts.GridColumnStyles(0).Width = 0
		ts.GridColumnStyles(1).Width = 80		' 资讯类别
		ts.GridColumnStyles(1).Alignment = HorizontalAlignment.Center
		' Fixed at 560, unlike the scaled title in BusiDG.
		ts.GridColumnStyles(2).Width = 560		'标题
		ts.GridColumnStyles(2).Alignment = HorizontalAlignment.Left
		ts.GridColumnStyles(3).Width = 155 '到时间  赋值给collectRichText变量
		ts.GridColumnStyles(3).Alignment = HorizontalAlignment.Center
		ts.GridColumnStyles(4).Width = 0  '用于保存键值,该值用来反查collect表，以获知信息的发布者user_id，
		ts.GridColumnStyles(5).Width = 0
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
