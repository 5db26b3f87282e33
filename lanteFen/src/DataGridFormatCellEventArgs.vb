''' <summary>
''' The cell being painted by a formattable grid column: its row and column, and the brushes a
''' SetCellFormat handler may replace before the column paints with them.
''' </summary>
Public Class DataGridFormatCellEventArgs
    Inherits EventArgs
    Private _row As Integer
    Private _column As Integer
    Public TextFont As Font
    Public BackBrush As Brush
    Public ForeBrush As Brush

    Public Sub New(ByVal row As Integer, ByVal col As Integer, ByVal font As Font, ByVal backBrush As Brush, ByVal foreBrush As Brush)
        _row = row
        _column = col
        TextFont = font
        Me.BackBrush = backBrush
        Me.ForeBrush = foreBrush
    End Sub

    Public ReadOnly Property Row() As Integer
        Get
            Return _row
        End Get
    End Property

    Public ReadOnly Property Column() As Integer
        Get
            Return _column
        End Get
    End Property
End Class
