Imports System.Data.SqlClient


Imports _lanteFen
''' <summary>
''' Personal message grid with striped rows and the same category text colours in column 1 as
''' CollectDG.
''' </summary>
Public Class MyInfoDG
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
		' Placed after the stripe, so selection always wins.
		If e.Row = grid.CurrentRowIndex Or grid.IsSelected(e.Row) Then
			e.BackBrush = SelectedBackBrush
		End If

		' 列-资讯类别用颜色区分
		If e.Column = 1 Then	' 第二列
			If e.Row = grid.CurrentRowIndex Or grid.IsSelected(e.Row) Then
				e.ForeBrush = SelectedForeBrush
			Else	 ' 非选中行，用颜色显示
				' Unmatched categories keep the default colour, and selected rows show dark
				' red instead.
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
		' Needs at least five columns, and only column 0 is hidden. The visible widths add up
		' to 80 + 500 + 60 + 155 = 795 and do not scale with the grid.
		ts.GridColumnStyles(0).Width = 0
		ts.GridColumnStyles(1).Width = 80		' 主题
		ts.GridColumnStyles(1).Alignment = HorizontalAlignment.Center
		ts.GridColumnStyles(2).Width = 500		' 系统提示信息
		ts.GridColumnStyles(2).Alignment = HorizontalAlignment.Left
		ts.GridColumnStyles(3).Width = 60		' 状态
		ts.GridColumnStyles(4).Width = 155		' 到时间
		ts.GridColumnStyles(4).Alignment = HorizontalAlignment.Center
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
