''' <summary>
''' Builds one table style for the grid, with a multi-line text column per DataTable column; each
''' column raises SetCellFormat into FormatGridCells.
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

        Dim dg As New DataGridTableStyle
        ' DataSource must be a DataTable; its TableName becomes the style's MappingName, or the
        ' style won't bind.
        Dim dv As DataTable = grid2.DataSource
        dg.MappingName = dv.TableName
        Dim i As Integer
        For i = 0 To dv.Columns.Count - 1
            Dim ts As New CGridMultiLineTextBoxStyle(i)
            ts.MappingName = dv.Columns(i).ColumnName
            ts.HeaderText = dv.Columns(i).ColumnName
            AddHandler ts.SetCellFormat, handler
            dg.GridColumnStyles.Add(ts)
        Next i
        ' Subclasses may alter or replace the style here, before it is installed.
        dg = tshander(dg)
        ' Clearing first lets this run again; the collection rejects a second style with the same
        ' MappingName.
        grid2.TableStyles.Clear()
        grid2.TableStyles.Add(dg)
        grid = grid2

    End Sub
    Public Overridable Sub FormatGridCells(ByVal sender As Object, ByVal e As DataGridFormatCellEventArgs)
        FormatGridCell(sender, e)
    End Sub
    ''' <summary>
    ''' Override this one; FormatGridCells only forwards to it.
    ''' </summary>
    Public Overridable Sub FormatGridCell(ByVal sender As Object, ByVal e As DataGridFormatCellEventArgs)
        '****overrides and implement here in child classes
    End Sub
    Public Overridable Function tshander(ByVal ts As DataGridTableStyle)
        Return ts
    End Function
End Class
''' <summary>
''' Same as DataGridFormat_M, but with DataGridFormattableTextBoxColumn columns.
''' </summary>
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

        Dim dg As New DataGridTableStyle
        Dim dv As DataTable = grid2.DataSource
        dg.MappingName = dv.TableName
        Dim i As Integer
        For i = 0 To dv.Columns.Count - 1
            Dim ts As New DataGridFormattableTextBoxColumn(i)
            ts.MappingName = dv.Columns(i).ColumnName
            ts.HeaderText = dv.Columns(i).ColumnName
            AddHandler ts.SetCellFormat, handler
            dg.GridColumnStyles.Add(ts)
        Next i
        dg = tshander(dg)
        grid2.TableStyles.Clear()
        grid2.TableStyles.Add(dg)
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
