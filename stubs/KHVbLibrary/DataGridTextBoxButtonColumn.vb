' Stand-in for the KHVbLibrary library, written from the project's calls: the one column type the code derives from.
Namespace KHVbLibrary.DataGridEx
    ''' <summary>A DataGrid text column; the project's subclass paints its cells and edits through it.</summary>
    Public Class DataGridTextBoxButtonColumn
        Inherits System.Windows.Forms.DataGridTextBoxColumn
    End Class
End Namespace
