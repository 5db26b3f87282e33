''' <summary>
''' A text column that wraps its text over several lines; each cell raises SetCellFormat so that
''' handlers choose its brushes, as DataGridFormattableTextBoxColumn does.
''' </summary>
Public Class CGridMultiLineTextBoxStyle
    Inherits DataGridTextBoxColumn

    ''' <summary>
    ''' With no handler attached, the cell keeps the brushes the grid passed to Paint.
    ''' </summary>
    Public Event SetCellFormat As FormatCellEventHandler
    Dim _col As Integer

    Public Sub New(ByVal col As Integer)
        ' This index is what handlers see as Column. It is not taken from the column's position,
        ' so the caller must pass the matching index.
        _col = col
        Me.TextBox.Multiline = True
        Me.TextBox.WordWrap = True
    End Sub

    Protected Overrides Sub Paint(ByVal g As Graphics, ByVal bounds As Rectangle, ByVal source As CurrencyManager, ByVal rowNum As Integer, ByVal backBrush As Brush, ByVal foreBrush As Brush, ByVal alignToRight As Boolean)
        Dim args As New DataGridFormatCellEventArgs(rowNum, _col, Me.DataGridTableStyle.DataGrid.Font, backBrush, foreBrush)
        RaiseEvent SetCellFormat(Me, args)
        g.FillRectangle(args.BackBrush, bounds)
        Dim value As Object = Me.GetColumnValueAtRow(source, rowNum)
        ' Nothing and DBNull both paint as an empty cell.
        Dim text As String = If(value Is Nothing OrElse IsDBNull(value), "", value.ToString)
        Dim format As New StringFormat
        format.Alignment = If(Me.Alignment = HorizontalAlignment.Center, StringAlignment.Center, If(Me.Alignment = HorizontalAlignment.Right, StringAlignment.Far, StringAlignment.Near))
        ' A 2-pixel inset on each side: a 100×20 cell draws its text in a 96×16 box.
        g.DrawString(text, Me.TextBox.Font, args.ForeBrush, New RectangleF(bounds.X + 2, bounds.Y + 2, bounds.Width - 4, bounds.Height - 4), format)
    End Sub
End Class
