''' <summary>
''' Declares the handler signature taking a sender object and DataGridFormatCellEventArgs.
''' </summary>
Public Delegate Sub FormatCellEventHandler(ByVal sender As Object, ByVal e As _lanteFen.DataGridFormatCellEventArgs)
