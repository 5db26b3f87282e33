Imports System.Data.SqlClient

Imports _lanteFen
Public Class TrackTypeDG
	Inherits DataGridFormat

	Public DGID As String   ' datagrid 类别  30--
	Public ColumnCount As Integer ' datagrid 栏位数

	Public Sub New(ByVal dg As DataGrid)
		MyBase.New(dg)
	End Sub

	''' <summary>
	''' Left empty, so cells keep the grid's default colours.
	''' </summary>
	Public Overrides Sub FormatGridCell(ByVal sender As Object, ByVal e As DataGridFormatCellEventArgs)
	End Sub

	Public Overrides Function tshander(ByVal ts As Windows.Forms.DataGridTableStyle) As Object
		' 得到布局Style			datagrid的列层的属性设置
		' Needs at least three columns. Row height and header colours are not set here.
		ts.GridColumnStyles(0).Width = 0
		ts.GridColumnStyles(1).Width = 80		' 帐户类型
		ts.GridColumnStyles(1).Alignment = HorizontalAlignment.Center
		ts.GridColumnStyles(2).Width = 500	' 标题
		ts.GridColumnStyles(2).Alignment = HorizontalAlignment.Left
		ts.RowHeadersVisible = False	 ' 不显示选中行的三角形
		Return ts
	End Function
End Class
