''' <summary>
''' Installs a table style on a DataGrid bound to a DataTable, making one column style per table
''' column and wiring each column's SetCellFormat event back to this object. getFormatDataGrid
''' drives the work; subclasses override FormatGridCell to format cells and tshander to adjust the
''' style before it is installed. DataGridFormat below repeats this with a different column style
''' class.
''' </summary>
Public Class DataGridFormat_M
    Public grid As New DataGrid
    Public Sub New(ByVal grid1 As DataGrid)
        grid = grid1
    End Sub
    Public Function getFormatDataGrid() As DataGrid
        AddCellFormattingColumnStyles(grid, New FormatCellEventHandler(AddressOf Me.FormatGridCells))
        Return grid
    End Function
    Public Sub AddCellFormattingColumnStyles(ByVal grid2 As DataGrid, ByVal handler As FormatCellEventHandler)

        Dim tableStyle As New DataGridTableStyle
        ' DataSource must hold a DataTable; a null source fails at the TableName read and other
        ' source types fail this conversion.
        Dim dt As DataTable = grid2.DataSource
        ' The style only applies when its MappingName equals the bound table's name.
        tableStyle.MappingName = dt.TableName
        Dim i As Integer
        For i = 0 To dt.Columns.Count - 1
            ' Each style receives its column index, so a 3-column table yields styles built with
            ' 0, 1 and 2.
            Dim column As New CGridMultiLineTextBoxStyle(i)
            column.MappingName = dt.Columns(i).ColumnName
            column.HeaderText = dt.Columns(i).ColumnName
            AddHandler column.SetCellFormat, handler
            tableStyle.GridColumnStyles.Add(column)
        Next i
        ' The hook runs after every column is added, so overrides see the complete style.
        tableStyle = tshander(tableStyle)
        ' Clearing first lets repeated calls succeed, since the grid rejects a second style with
        ' the same MappingName.
        grid2.TableStyles.Clear()
        grid2.TableStyles.Add(tableStyle)
        grid = grid2

    End Sub
    Public Overridable Sub FormatGridCells(ByVal sender As Object, ByVal e As DataGridFormatCellEventArgs)
        ' Every column's format event is forwarded to the per-cell hook, which does nothing unless
        ' overridden.
        FormatGridCell(sender, e)
    End Sub
    Public Overridable Sub FormatGridCell(ByVal sender As Object, ByVal e As DataGridFormatCellEventArgs)
        '****overrides and implement here in child classes
    End Sub
    Public Overridable Function tshander(ByVal ts As DataGridTableStyle)
        Return ts
    End Function
End Class
Public Class DataGridFormat
    Public grid As New DataGrid
    Public Sub New(ByVal grid1 As DataGrid)
        grid = grid1
    End Sub
    Public Function getFormatDataGrid() As DataGrid
        AddCellFormattingColumnStyles(grid, New FormatCellEventHandler(AddressOf Me.FormatGridCells))
        Return grid
    End Function
    Public Sub AddCellFormattingColumnStyles(ByVal grid2 As DataGrid, ByVal handler As FormatCellEventHandler)

        Dim tableStyle As New DataGridTableStyle
        Dim dt As DataTable = grid2.DataSource
        tableStyle.MappingName = dt.TableName
        Dim i As Integer
        For i = 0 To dt.Columns.Count - 1
            Dim column As New DataGridFormattableTextBoxColumn(i)
            column.MappingName = dt.Columns(i).ColumnName
            column.HeaderText = dt.Columns(i).ColumnName
            AddHandler column.SetCellFormat, handler
            tableStyle.GridColumnStyles.Add(column)
        Next i
        tableStyle = tshander(tableStyle)
        grid2.TableStyles.Clear()
        grid2.TableStyles.Add(tableStyle)
        grid = grid2

    End Sub
    Public Overridable Sub FormatGridCells(ByVal sender As Object, ByVal e As DataGridFormatCellEventArgs)
        FormatGridCell(sender, e)
    End Sub
    Public Overridable Sub FormatGridCell(ByVal sender As Object, ByVal e As DataGridFormatCellEventArgs)
        '****overrides and implement here in child classes
    End Sub
    Public Overridable Function tshander(ByVal ts As DataGridTableStyle)
        Return ts
    End Function
End Class
