Partial Public Class myDataGrid
    Inherits DataGrid

    Private Sub InitializeComponent()

        AddHandler MouseUp, AddressOf Me.MouseUp1
        AddHandler CurrentCellChanged, AddressOf Me.CurrentCellChanged1

    End Sub

End Class
