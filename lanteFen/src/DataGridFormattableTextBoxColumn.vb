' Paints grid text cells whose colors come from subscribers of SetCellFormat, optionally with a
' small icon before the text. The constructor records the column index. Paint uses that index both
' in the event arguments and to read the column's alignment from the table style. It then fills
' the background, places the icon and text for that alignment, and draws a white line along the
' cell's top edge. Edit defers to the base column.
Imports KHVbLibrary.DataGridEx

' This class defines a customized DataGridTextColumn in which 
' you can control each cell's colors by handling the 
' SetCellFormat event and setting the foreground and background 
' brushes for the cell being painted.
Public Class DataGridFormattableTextBoxColumn
    Inherits DataGridTextBoxButtonColumn

    Public Event SetCellFormat As FormatCellEventHandler
    ''' <summary>
    ''' _col must match this column's position in GridColumnStyles, because Paint indexes the table
    ''' style with it to find the alignment.
    ''' </summary>
    Dim _col As Integer
    Public Sub New(ByVal col As Integer)
        _col = col
    End Sub

    Protected Overrides Sub Paint(ByVal g As Graphics, _
         ByVal bounds As Rectangle, _
         ByVal source As CurrencyManager, _
         ByVal rowNum As Integer, _
         ByVal backBrush As Brush, _
         ByVal foreBrush As Brush, _
         ByVal alignToRight As Boolean)

        Dim totcolwidth As Integer
        totcolwidth = bounds.Width

        ' The grid's own brushes go in as defaults, and whatever brushes the args hold after the
        ' event returns are the ones used, so with no subscriber the cell paints in the grid's
        ' colors.
        Dim args As DataGridFormatCellEventArgs = _
              New DataGridFormatCellEventArgs(rowNum, _col, _
              Me.DataGridTableStyle.DataGrid.Font, backBrush, _
              foreBrush)

        ' Raise the SetCellFormat event to determine the foreground
        ' and background brushes to use to paint this cell.
        RaiseEvent SetCellFormat(Me, args)

        ' Fill the background color of the bounding rectangle 
        ' by using the backBrush built by the event handler. 
        g.FillRectangle(args.BackBrush, bounds)

        ' Do the rest of the painting.
        Dim myY As Integer
        myY = bounds.Y + 8
        totcolwidth = bounds.Width
        Dim displaystringlen As Integer = 0
        ' The measured width is rounded to a whole pixel and drives the centered and right-aligned
        ' layouts below.
        displaystringlen = g.MeasureString((Me.GetColumnValueAtRow(source, rowNum)).ToString, Me.TextBox.Font).Width

        Dim myString As String
        myString = (Me.GetColumnValueAtRow(source, rowNum)).ToString

        Dim myHead As String
        Dim myheadlen As Integer
        Dim iconX, iconY As Integer

        iconX = 5
        iconY = bounds.Y + 10

        myHead = ""
        myheadlen = 0
        ' Only column 1 gets an icon, and only when its text matches one of these labels exactly;
        ' otherwise myHead stays empty, myheadlen stays 0 and the text uses the full width.
        If _col = 1 Then
            Select Case myString
                Case "云知道"
                    myHead = "dot_know.gif"
                    myheadlen = 15
                Case "云交易"
                    myHead = "dot_trade.gif"
                    myheadlen = 15
                Case "云货源"
                    myHead = "dot_good.gif"
                    myheadlen = 15
                Case "云车源"
                    myHead = "dot_car.gif"
                    myheadlen = 15
                Case "云协作"
                    myHead = "dot_cooperate.gif"
                    myheadlen = 15
                Case "云人才"
                    myHead = "dot_hr.gif"
                    myheadlen = 15
                Case "云曝光"
                    myHead = "dot_exposure.gif"
                    myheadlen = 15
                Case "云资讯"
                    myHead = "dot_news.gif"
                    myheadlen = 15
            End Select
        End If

        Dim textx As Integer
        If Me.DataGridTableStyle.GridColumnStyles(_col).Alignment = HorizontalAlignment.Left Then
            textx = bounds.X + myheadlen + 5
            iconX = bounds.X + 5 + 3
        ElseIf Me.DataGridTableStyle.GridColumnStyles(_col).Alignment = HorizontalAlignment.Center Then
            ' The / operator yields a Double that is rounded back to Integer; with bounds.X 0,
            ' width 200, text 60 and icon 15 the offset is 62.5, so the text lands at 77.5 rounded
            ' to 78 and the icon at 65.5 rounded to 66.
            textx = bounds.X + (totcolwidth - displaystringlen - myheadlen) / 2 + myheadlen
            iconX = bounds.X + (totcolwidth - displaystringlen - myheadlen) / 2 + 3
        ElseIf Me.DataGridTableStyle.GridColumnStyles(_col).Alignment = HorizontalAlignment.Right Then
            textx = bounds.X + totcolwidth - displaystringlen - 5
            iconX = bounds.X + totcolwidth - displaystringlen - 5 - myheadlen + 3
        End If
        If myHead <> "" Then
            ' The file name is relative, so it resolves against the process's current directory,
            ' and the image is loaded and disposed again on every paint.
            Using headImage As Image = Image.FromFile(myHead)
                g.DrawImage(headImage, iconX, iconY)
            End Using
        End If
        g.DrawString(myString, _
            Me.TextBox.Font, args.ForeBrush, textx, myY)

        ' This is drawn last so it sits over the background and the text, which leaves a white
        ' separator along the top of each row.
        g.FillRectangle(Brushes.White, _
            bounds.X, bounds.Y, _
            bounds.Width, 1)

    End Sub 'Paint


    Protected Overrides Sub Edit(ByVal source As CurrencyManager, _
       ByVal rowNum As Integer, ByVal bounds As Rectangle, _
       ByVal [readOnly] As Boolean, ByVal instantText As String, _
       ByVal cellIsVisible As Boolean)

        MyBase.Edit(source, rowNum, bounds, [readOnly], instantText, cellIsVisible)

    End Sub 'Edit

End Class 'DataGridFormattableTextBoxColumn
