' Stand-in for the Excel automation types (Excel COM type library, namespace Excel), written from
' the project's calls (004 frmYunTrackAdm.b_preView_Click, which makes it with New Excel.Application).
' Workbooks.Open reads the whole .xls/.xlsx through the NuGet package ExcelDataReader; cells are
' addressed 1-based by row and column, as in Excel, and give the values the file holds (Nothing for
' an empty cell, Double for numbers, DateTime for date-formatted cells, String, Boolean).
Imports System.IO
Imports ExcelDataReader

Namespace Excel
    Public Class Application
        Public Property Visible As Boolean
        Public ReadOnly Property Workbooks As New Workbooks
        Public Sub Quit()
        End Sub
    End Class

    Public Class Workbooks
        Public Function Open(Filename As String) As Workbook
            Dim sheets As New List(Of Worksheet)
            Using fs As New FileStream(Filename, FileMode.Open, FileAccess.Read, FileShare.ReadWrite),
                  r = ExcelReaderFactory.CreateReader(fs)
                Do
                    Dim rows As New List(Of Object())
                    While r.Read()
                        Dim row(r.FieldCount - 1) As Object
                        For j = 0 To r.FieldCount - 1 : row(j) = r.GetValue(j) : Next
                        rows.Add(row)
                    End While
                    sheets.Add(New Worksheet(rows))
                Loop While r.NextResult()
            End Using
            Return New Workbook(sheets)
        End Function
    End Class

    Public Class Workbook
        Private ReadOnly sheets As List(Of Worksheet)
        Friend Sub New(sheets As List(Of Worksheet))
            Me.sheets = sheets
        End Sub
        ' The sheet Excel shows on opening; the first one here.
        Public ReadOnly Property ActiveSheet As Object
            Get
                Return sheets(0)
            End Get
        End Property
        Public Sub Close()
        End Sub
    End Class

    Public Class Worksheet
        Private ReadOnly rows As List(Of Object())
        Friend Sub New(rows As List(Of Object()))
            Me.rows = rows
        End Sub
        Friend Function CellValue(row As Integer, col As Integer) As Object
            If row < 1 OrElse row > rows.Count OrElse col < 1 OrElse col > rows(row - 1).Length Then Return Nothing
            Dim v = rows(row - 1)(col - 1)
            Return If(TypeOf v Is DBNull, Nothing, v)
        End Function
        Public ReadOnly Property Cells As Range
            Get
                Return New Range(Me, 1, 1, 1048576, 16384, False)
            End Get
        End Property
        ' The block from the first to the last row and column holding a value.
        Public ReadOnly Property UsedRange As Range
            Get
                Dim r1 = 0, r2 = 0, c1 = Integer.MaxValue, c2 = 0
                For i = 1 To rows.Count
                    For j = 1 To rows(i - 1).Length
                        Dim v = CellValue(i, j)
                        If v IsNot Nothing AndAlso Not (TypeOf v Is String AndAlso CStr(v) = "") Then
                            If r1 = 0 Then r1 = i
                            r2 = i : c1 = Math.Min(c1, j) : c2 = Math.Max(c2, j)
                        End If
                    Next
                Next
                If r1 = 0 Then Return New Range(Me, 1, 1, 1, 1, False)
                Return New Range(Me, r1, c1, r2, c2, False)
            End Get
        End Property
    End Class

    ' A block of cells, rows r1..r2 and columns c1..c2 of a sheet (1-based, inclusive).
    Public Class Range
        Private ReadOnly sheet As Worksheet, r1, c1, r2, c2 As Integer, byRows As Boolean
        Friend Sub New(sheet As Worksheet, r1 As Integer, c1 As Integer, r2 As Integer, c2 As Integer, byRows As Boolean)
            Me.sheet = sheet : Me.r1 = r1 : Me.c1 = c1 : Me.r2 = r2 : Me.c2 = c2 : Me.byRows = byRows
        End Sub
        Public ReadOnly Property Rows As Range
            Get
                Return New Range(sheet, r1, c1, r2, c2, True)
            End Get
        End Property
        ' Rows for a Rows range, else cells.
        Public ReadOnly Property Count As Integer
            Get
                Return If(byRows, r2 - r1 + 1, (r2 - r1 + 1) * (c2 - c1 + 1))
            End Get
        End Property
        ' The cell at row and column counted from this block's top left cell.
        Default Public ReadOnly Property Item(RowIndex As Object, ColumnIndex As Object) As Range
            Get
                Dim r = r1 + CInt(RowIndex) - 1, c = c1 + CInt(ColumnIndex) - 1
                Return New Range(sheet, r, c, r, c, False)
            End Get
        End Property
        ' The value of the block's top left cell (the code reads single cells only).
        Public ReadOnly Property Value As Object
            Get
                Return sheet.CellValue(r1, c1)
            End Get
        End Property
    End Class
End Namespace
