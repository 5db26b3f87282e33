''' <summary>
''' Grid formatter that applies no per-cell formatting and, when handed a table style, hides the
''' first column by setting its width to zero and sets the second column to 112 pixels.
''' </summary>
Public Class BaseDG
    Inherits DataGridFormat

    Private RedCell As Integer
    Private DelCell As Integer

    Public Sub New(ByVal dg As DataGrid)
        MyBase.New(dg)
    End Sub

    Public Overrides Sub FormatGridCells(ByVal sender As Object, ByVal e As DataGridFormatCellEventArgs)

    End Sub

    Public Overrides Function tshander(ByVal ts As System.Windows.Forms.DataGridTableStyle) As Object
        ts.GridColumnStyles(0).Width = 0

        ts.GridColumnStyles(1).Width = 112
        Return ts
    End Function

End Class
