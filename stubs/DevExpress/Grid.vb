' Stand-in for the DevExpress XtraGrid (GridControl, GridView, GridColumn), written from the project's calls:
' GridControl is a DataGridView bound to its data source's DataView; its GridView lays out the columns, keeps the
' row handles (positions in that DataView) and the focused row, raises the row events and paints each cell.
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Namespace DevExpress.XtraGrid
    Public Class EmbeddedNavigator
        Public Property Name As String = ""
    End Class

    Public Class ViewCollection
        Inherits NotifyingCollection(Of BaseView)
    End Class

    Public Class GridControl
        Inherits DataGridView
        Private _view As BaseView, _source As Object
        Public ReadOnly Property EmbeddedNavigator As New EmbeddedNavigator
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
        Public ReadOnly Property RepositoryItems As New RepositoryItemCollection
        Public ReadOnly Property ViewCollection As New ViewCollection

        Public Sub New()
            AutoGenerateColumns = False : Me.ReadOnly = True : AllowUserToAddRows = False : AllowUserToDeleteRows = False
            SelectionMode = DataGridViewSelectionMode.FullRowSelect : MultiSelect = False
            BackgroundColor = SystemColors.Window
        End Sub

        Public Property MainView As BaseView
            Get
                Return _view
            End Get
            Set(value As BaseView)
                _view = value
                If value IsNot Nothing AndAlso value.GridControl IsNot Me Then value.GridControl = Me Else View?.Bind()
            End Set
        End Property

        Private ReadOnly Property View As GridView
            Get
                Return TryCast(_view, GridView)
            End Get
        End Property

        ''' <summary>A DataTable, DataView or DataSet (its first table); the view shows its rows.</summary>
        Public Shadows Property DataSource As Object
            Get
                Return _source
            End Get
            Set(value As Object)
                _source = value
                If View Is Nothing Then MyBase.DataSource = value Else View.Bind()
                _view?.RaiseDataSourceChanged()
            End Set
        End Property

        Friend Sub BindList(list As Object)
            MyBase.DataSource = Nothing
            MyBase.DataSource = list
        End Sub

        Protected Overrides Sub OnCellPainting(e As DataGridViewCellPaintingEventArgs)
            If View IsNot Nothing AndAlso e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0 AndAlso TypeOf Columns(e.ColumnIndex).Tag Is GridColumn Then
                View.PaintCell(e) : e.Handled = True
            Else
                MyBase.OnCellPainting(e)
            End If
        End Sub
        Protected Overrides Sub OnCurrentCellChanged(e As EventArgs)
            MyBase.OnCurrentCellChanged(e)
            View?.FocusFromGrid()
        End Sub
        Protected Overrides Sub OnSelectionChanged(e As EventArgs)
            MyBase.OnSelectionChanged(e)
            View?.TakeSelection()
        End Sub
        Protected Overrides Sub OnCellMouseClick(e As DataGridViewCellMouseEventArgs)
            MyBase.OnCellMouseClick(e)
            If View IsNot Nothing AndAlso e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0 Then View.CellClick(e.RowIndex, e.ColumnIndex, e.Location)
        End Sub
        Protected Overrides Sub OnDoubleClick(e As EventArgs)
            MyBase.OnDoubleClick(e)
            _view?.RaiseDoubleClick(e)
        End Sub
        Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            _view?.RaiseMouseMove(e)
        End Sub
        Protected Overrides Sub OnClick(e As EventArgs)
            MyBase.OnClick(e)
            _view?.RaiseClick(e)
        End Sub
        Protected Overrides Sub OnGotFocus(e As EventArgs)
            MyBase.OnGotFocus(e)
            _view?.RaiseGotFocus(e)
        End Sub
        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            _view?.RaiseKeyDown(e)
            If Not e.Handled Then MyBase.OnKeyDown(e)
        End Sub
        ''' <summary>Values the grid cannot format are painted by the view; no error dialog.</summary>
        Protected Overrides Sub OnDataError(displayErrorDialogIfNoHandler As Boolean, e As DataGridViewDataErrorEventArgs)
            e.ThrowException = False
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Views.Base
    Public Class BaseView
        Inherits Component
        Private _grid As GridControl
        Public Property Name As String = ""
        Public Event DataSourceChanged As EventHandler
        Public Event DoubleClick As EventHandler
        Public Event MouseMove As MouseEventHandler
        Public Event Click As EventHandler
        Public Event GotFocus As EventHandler
        Public Event KeyDown As KeyEventHandler

        Public Property GridControl As GridControl
            Get
                Return _grid
            End Get
            Set(value As GridControl)
                _grid = value
                If value IsNot Nothing AndAlso value.MainView Is Nothing Then value.MainView = Me Else Bind()
            End Set
        End Property
        Friend Overridable Sub Bind()
        End Sub
        Friend Sub RaiseDataSourceChanged()
            RaiseEvent DataSourceChanged(Me, EventArgs.Empty)
        End Sub
        Friend Sub RaiseDoubleClick(e As EventArgs)
            RaiseEvent DoubleClick(Me, e)
        End Sub
        Friend Sub RaiseMouseMove(e As MouseEventArgs)
            RaiseEvent MouseMove(Me, e)
        End Sub
        Friend Sub RaiseClick(e As EventArgs)
            RaiseEvent Click(Me, e)
        End Sub
        Friend Sub RaiseGotFocus(e As EventArgs)
            RaiseEvent GotFocus(Me, e)
        End Sub
        Friend Sub RaiseKeyDown(e As KeyEventArgs)
            RaiseEvent KeyDown(Me, e)
        End Sub
    End Class

    Public Class FocusedRowChangedEventArgs
        Inherits EventArgs
        Public Sub New(prevFocusedRowHandle As Integer, focusedRowHandle As Integer)
            Me.PrevFocusedRowHandle = prevFocusedRowHandle : Me.FocusedRowHandle = focusedRowHandle
        End Sub
        Public ReadOnly Property PrevFocusedRowHandle As Integer
        Public ReadOnly Property FocusedRowHandle As Integer
    End Class
    Public Delegate Sub FocusedRowChangedEventHandler(sender As Object, e As FocusedRowChangedEventArgs)
End Namespace

Namespace DevExpress.XtraGrid.Columns
    Public Class OptionsColumn
        Public Property AllowEdit As Boolean = True
        Public Property AllowFocus As Boolean = True
        Public Property AllowGroup As DefaultBoolean = DefaultBoolean.Default
        Public Property AllowIncrementalSearch As Boolean = True
        Public Property AllowMerge As DefaultBoolean = DefaultBoolean.Default
        Public Property AllowMove As Boolean = True
        Public Property AllowSize As Boolean = True
        Public Property AllowSort As DefaultBoolean = DefaultBoolean.Default
        Public Property FixedWidth As Boolean
        Public Property [ReadOnly] As Boolean
        Public Property ShowCaption As Boolean = True
    End Class

    Public Class OptionsColumnFilter
        Public Property AllowAutoFilter As Boolean = True
        Public Property AllowFilter As Boolean = True
    End Class

    ''' <summary>A column shows the data field FieldName; VisibleIndex below 0 hides it (the default, as in the designers).</summary>
    Public Class GridColumn
        Inherits Component
        Friend View As GridView
        Private _caption As String = "", _visibleIndex As Integer = -1, _width As Integer = 75
        Public Property FieldName As String = ""
        Public Property Name As String = ""
        Public Property ColumnEdit As RepositoryItem
        ''' <summary>
        ''' MinWidth is only kept: the user can drag a column down to the DataGridView's own 5-pixel
        ''' minimum, unlike DevExpress.
        ''' </summary>
        Public Property MinWidth As Integer = 20
        ''' <summary>
        ''' Unbound columns get no values here, since GetRowCellValue gives Nothing for a field not
        ''' in the table, while DevExpress fills them through its CustomUnboundColumnData event.
        ''' </summary>
        Public Property UnboundType As Data.UnboundColumnType
        Public ReadOnly Property AppearanceCell As New AppearanceObject
        Public ReadOnly Property AppearanceHeader As New AppearanceObject
        Public ReadOnly Property DisplayFormat As New FormatInfo
        Public ReadOnly Property OptionsColumn As New OptionsColumn
        Public ReadOnly Property OptionsFilter As New OptionsColumnFilter

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = value : View?.LayoutColumns()
            End Set
        End Property
        ''' <summary>
        ''' Columns the user moves or resizes in the grid don't update VisibleIndex or Width, and
        ''' the next LayoutColumns puts them back, whereas DevExpress keeps these in step with the
        ''' user.
        ''' </summary>
        Public Property VisibleIndex As Integer
            Get
                Return _visibleIndex
            End Get
            Set(value As Integer)
                _visibleIndex = If(value < 0, -1, value) : View?.LayoutColumns()
            End Set
        End Property
        ''' <summary>Showing a hidden column puts it after the visible ones.</summary>
        Public Property Visible As Boolean
            Get
                Return _visibleIndex >= 0
            End Get
            Set(value As Boolean)
                If value <> Visible Then VisibleIndex = If(Not value, -1, If(View Is Nothing, 0, View.Columns.Where(Function(c) c.Visible).Count()))
            End Set
        End Property
        Public Property Width As Integer
            Get
                Return _width
            End Get
            Set(value As Integer)
                _width = value : View?.LayoutColumns()
            End Set
        End Property
    End Class

    Public Class GridColumnCollection
        Inherits NotifyingCollection(Of GridColumn)
        Private ReadOnly _view As GridView
        Friend Sub New(view As GridView)
            _view = view
        End Sub
        ''' <summary>The column showing that field (or so named).</summary>
        Default Public Overloads ReadOnly Property Item(fieldName As String) As GridColumn
            Get
                ' Matches Name as well as FieldName, where the string indexer in DevExpress looks
                ' up by field name alone.
                Return Me.FirstOrDefault(Function(c) c.FieldName = fieldName OrElse c.Name = fieldName)
            End Get
        End Property
        Protected Overrides Sub InsertItem(index As Integer, item As GridColumn)
            item.View = _view
            MyBase.InsertItem(index, item)
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraGrid.Views.Grid
    Public Enum DrawFocusRectStyle
        CellFocus
        RowFocus
        None
    End Enum

    Public Class GridOptionsBehavior
        Public Property Editable As Boolean = True
        Public Property KeepGroupExpandedOnSorting As Boolean = True
    End Class
    Public Class GridOptionsCustomization
        Public Property AllowColumnMoving As Boolean = True
        Public Property AllowColumnResizing As Boolean = True
        Public Property AllowFilter As Boolean = True
        Public Property AllowGroup As Boolean = True
        Public Property AllowSort As Boolean = True
    End Class
    ''' <summary>
    ''' The filter, hint and menu options, like OptionsColumnFilter, are only kept: the grid has no
    ''' filter popups, hints or column menus, which DevExpress offers by default.
    ''' </summary>
    Public Class GridOptionsFilter
        Public Property AllowColumnMRUFilterList As Boolean = True
        Public Property AllowMRUFilterList As Boolean = True
        Public Property ColumnFilterPopupRowCount As Integer = 20
        Public Property MRUColumnFilterListCount As Integer = 5
        Public Property MRUFilterListCount As Integer = 10
        Public Property MRUFilterListPopupCount As Integer = 7
    End Class
    Public Class GridOptionsHint
        Public Property ShowCellHints As Boolean = True
        Public Property ShowColumnHeaderHints As Boolean = True
    End Class
    Public Class GridOptionsMenu
        Public Property EnableColumnMenu As Boolean = True
        Public Property EnableFooterMenu As Boolean = True
        Public Property EnableGroupPanelMenu As Boolean = True
    End Class
    Public Class GridOptionsSelection
        Public Property EnableAppearanceFocusedCell As Boolean = True
        Public Property EnableAppearanceFocusedRow As Boolean = True
        Public Property MultiSelect As Boolean
    End Class
    Public Class GridOptionsView
        ''' <summary>
        ''' RowAutoHeight is ignored, and no group panel, filter panel or detail buttons are ever
        ''' drawn whatever these say, while DevExpress shows a group panel by default.
        ''' </summary>
        Public Property RowAutoHeight As Boolean
        Public Property ShowColumnHeaders As Boolean = True
        Public Property ShowDetailButtons As Boolean = True
        Public Property ShowFilterPanel As Boolean = True
        Public Property ShowGroupPanel As Boolean = True
        Public Property ShowIndicator As Boolean = True
    End Class
    Public Class GridViewAppearances
        Public ReadOnly Property FocusedCell As New AppearanceObject
        Public ReadOnly Property FocusedRow As New AppearanceObject
        Public ReadOnly Property Row As New AppearanceObject
        Public ReadOnly Property SelectedRow As New AppearanceObject
    End Class

    Public Class RowStyleEventArgs
        Inherits EventArgs
        Public Sub New(rowHandle As Integer, appearance As AppearanceObject)
            Me.RowHandle = rowHandle : Me.Appearance = appearance
        End Sub
        Public ReadOnly Property RowHandle As Integer
        Public ReadOnly Property Appearance As AppearanceObject
    End Class
    Public Delegate Sub RowStyleEventHandler(sender As Object, e As RowStyleEventArgs)

    Public Class RowCellStyleEventArgs
        Inherits RowStyleEventArgs
        Public Sub New(rowHandle As Integer, column As GridColumn, appearance As AppearanceObject)
            MyBase.New(rowHandle, appearance)
            Me.Column = column
        End Sub
        Public ReadOnly Property Column As GridColumn
    End Class
    Public Delegate Sub RowCellStyleEventHandler(sender As Object, e As RowCellStyleEventArgs)

    Public Class GridView
        Inherits BaseView
        Implements ISupportInitialize
        Public Const InvalidRowHandle As Integer = Integer.MinValue
        Private _data As DataView, _focused As Integer = InvalidRowHandle, _selected As New List(Of Integer)
        Private _init, _autoColumns, _painting, _layout As Boolean
        Public ReadOnly Property Columns As New GridColumnCollection(Me)
        Public ReadOnly Property Appearance As New GridViewAppearances
        Public ReadOnly Property OptionsBehavior As New GridOptionsBehavior
        Public ReadOnly Property OptionsCustomization As New GridOptionsCustomization
        Public ReadOnly Property OptionsFilter As New GridOptionsFilter
        Public ReadOnly Property OptionsHint As New GridOptionsHint
        Public ReadOnly Property OptionsMenu As New GridOptionsMenu
        Public ReadOnly Property OptionsSelection As New GridOptionsSelection
        Public ReadOnly Property OptionsView As New GridOptionsView
        ''' <summary>
        ''' FocusRectStyle and Appearance.FocusedCell are only kept: PaintCell draws no focus
        ''' rectangle and no focused-cell look, unlike DevExpress.
        ''' </summary>
        Public Property FocusRectStyle As DrawFocusRectStyle
        Public Property GroupPanelText As String = ""
        Public Property RowHeight As Integer = -1
        Public Event FocusedRowChanged As FocusedRowChangedEventHandler
        Public Event RowStyle As RowStyleEventHandler
        Public Event RowCellStyle As RowCellStyleEventHandler

        Public Sub New()
            AddHandler Columns.Changed, Sub(s, e) LayoutColumns()
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _init = True
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _init = False : LayoutColumns()
        End Sub

        ''' <summary>Takes up the grid's data source: its rows, columns for its fields when the view has none, row 0 focused.</summary>
        Friend Overrides Sub Bind()
            Dim g = GridControl
            If g Is Nothing Then Return
            Dim src = g.DataSource
            If TypeOf src Is DataSet AndAlso DirectCast(src, DataSet).Tables.Count > 0 Then src = DirectCast(src, DataSet).Tables(0)
            If TypeOf src Is DataTable Then src = DirectCast(src, DataTable).DefaultView
            _data = TryCast(src, DataView)
            If _data IsNot Nothing AndAlso (Columns.Count = 0 OrElse _autoColumns) Then
                Dim names = _data.Table.Columns.Cast(Of DataColumn)().Select(Function(c) c.ColumnName).ToList()
                If Not names.SequenceEqual(Columns.Select(Function(c) c.FieldName)) Then
                    _init = True
                    Columns.Clear()
                    For i = 0 To names.Count - 1
                        Columns.Add(New GridColumn With {.FieldName = names(i), .Name = "col" & names(i), .Caption = names(i), .VisibleIndex = i})
                    Next
                    _init = False : _autoColumns = True
                End If
            End If
            _selected.Clear()
            _focused = InvalidRowHandle
            LayoutColumns()
            ' RowHeight is read only here, when binding, so a later change shows only after the
            ' next bind, while DevExpress applies it at once.
            If RowHeight > 0 Then g.RowTemplate.Height = RowHeight
            _layout = True
            g.BindList(If(_data, g.DataSource))
            _layout = False
            FocusedRowHandle = 0
        End Sub

        ''' <summary>Builds the grid's columns from the visible ones, in VisibleIndex order; those not FixedWidth share the
        ''' grid's free width in proportion to their widths (the view's ColumnAutoWidth).</summary>
        Friend Sub LayoutColumns()
            Dim g = GridControl
            If g Is Nothing OrElse _init OrElse _painting Then Return
            _layout = True
            g.Columns.Clear()
            For Each c In Columns.Where(Function(x) x.Visible).OrderBy(Function(x) x.VisibleIndex)
                ' Every column is read-only whatever OptionsBehavior.Editable or
                ' OptionsColumn.AllowEdit say. No cell is edited in place, and ColumnEdit only
                ' sets how a cell is drawn (and, for button edits, raises ButtonClick). DevExpress
                ' lets cells be edited by default.
                Dim dc As New DataGridViewTextBoxColumn With {.DataPropertyName = c.FieldName, .Name = c.Name,
                    .HeaderText = If(c.OptionsColumn.ShowCaption, If(c.Caption <> "", c.Caption, c.FieldName), ""),
                    .Width = Math.Max(c.Width, 5), .Tag = c, .ReadOnly = True, .FillWeight = Math.Max(c.Width, 5),
                    .AutoSizeMode = If(c.OptionsColumn.FixedWidth, DataGridViewAutoSizeColumnMode.None, DataGridViewAutoSizeColumnMode.Fill),
                    .SortMode = If(OptionsCustomization.AllowSort AndAlso c.OptionsColumn.AllowSort <> DefaultBoolean.False, DataGridViewColumnSortMode.Automatic, DataGridViewColumnSortMode.NotSortable),
                    .Resizable = If(OptionsCustomization.AllowColumnResizing AndAlso c.OptionsColumn.AllowSize, DataGridViewTriState.True, DataGridViewTriState.False)}
                dc.HeaderCell.Style.Alignment = Align(c.AppearanceHeader.TextOptions.HAlignment)
                g.Columns.Add(dc)
            Next
            g.ColumnHeadersVisible = OptionsView.ShowColumnHeaders
            g.RowHeadersVisible = OptionsView.ShowIndicator
            g.MultiSelect = OptionsSelection.MultiSelect
            g.AllowUserToResizeColumns = OptionsCustomization.AllowColumnResizing
            g.AllowUserToOrderColumns = OptionsCustomization.AllowColumnMoving
            _layout = False
            If GridRows AndAlso Valid(_focused) AndAlso g.Columns.Count > 0 Then g.CurrentCell = g.Rows(_focused).Cells(0)
        End Sub

        ''' <summary>The grid's current row (moved by mouse or keys) becomes the focused row.</summary>
        Friend Sub FocusFromGrid()
            If Not _layout AndAlso GridControl.CurrentCell IsNot Nothing Then FocusedRowHandle = GridControl.CurrentCell.RowIndex
        End Sub

        Private Shared Function Align(h As HorzAlignment) As DataGridViewContentAlignment
            Return If(h = HorzAlignment.Center, DataGridViewContentAlignment.MiddleCenter, If(h = HorzAlignment.Far, DataGridViewContentAlignment.MiddleRight, DataGridViewContentAlignment.MiddleLeft))
        End Function

        Private ReadOnly Property GridRows As Boolean
            Get
                Return GridControl IsNot Nothing AndAlso GridControl.Rows.Count = RowCount
            End Get
        End Property

        Public ReadOnly Property RowCount As Integer
            Get
                Return If(_data Is Nothing, 0, _data.Count)
            End Get
        End Property

        Private Function Valid(rowHandle As Integer) As Boolean
            Return rowHandle >= 0 AndAlso rowHandle < RowCount
        End Function

        Public Property FocusedRowHandle As Integer
            Get
                Return _focused
            End Get
            Set(value As Integer)
                If Not Valid(value) Then Return
                If value <> _focused Then SetFocus(value)
                If GridRows AndAlso GridControl.Columns.Count > 0 AndAlso (GridControl.CurrentCell Is Nothing OrElse GridControl.CurrentCell.RowIndex <> value) Then
                    GridControl.CurrentCell = GridControl.Rows(value).Cells(If(GridControl.CurrentCell Is Nothing, 0, GridControl.CurrentCell.ColumnIndex))
                End If
            End Set
        End Property

        Private Sub SetFocus(value As Integer)
            Dim old = _focused
            _focused = value
            GridControl?.Invalidate()
            If old <> value Then RaiseEvent FocusedRowChanged(Me, New FocusedRowChangedEventArgs(old, value))
        End Sub

        Public Property FocusedColumn As GridColumn
            Get
                Dim cell = GridControl?.CurrentCell
                If cell IsNot Nothing Then Return TryCast(GridControl.Columns(cell.ColumnIndex).Tag, GridColumn)
                Return Columns.Where(Function(c) c.Visible).OrderBy(Function(c) c.VisibleIndex).FirstOrDefault()
            End Get
            Set(value As GridColumn)
                If Not GridRows OrElse Not Valid(_focused) Then Return
                For Each dc As DataGridViewColumn In GridControl.Columns
                    If dc.Tag Is value Then GridControl.CurrentCell = GridControl.Rows(_focused).Cells(dc.Index)
                Next
            End Set
        End Property

        Public Function GetDataRow(rowHandle As Integer) As DataRow
            Return If(Valid(rowHandle), _data(rowHandle).Row, Nothing)
        End Function
        Public Function GetFocusedDataRow() As DataRow
            Return GetDataRow(_focused)
        End Function
        Public Function GetRowCellValue(rowHandle As Integer, fieldName As String) As Object
            If Not Valid(rowHandle) OrElse Not _data.Table.Columns.Contains(fieldName) Then Return Nothing
            Return _data(rowHandle)(fieldName)
        End Function
        Public Function GetRowCellValue(rowHandle As Integer, column As GridColumn) As Object
            Return If(column Is Nothing, Nothing, GetRowCellValue(rowHandle, column.FieldName))
        End Function
        Public Function GetFocusedRowCellValue(fieldName As String) As Object
            Return GetRowCellValue(_focused, fieldName)
        End Function
        Public Function GetFocusedRowCellValue(column As GridColumn) As Object
            Return GetRowCellValue(_focused, column)
        End Function
        Public Sub MoveNext()
            FocusedRowHandle = _focused + 1
        End Sub

        ''' <summary>The selected rows in ascending order; without a selection, the focused row.</summary>
        Public Function GetSelectedRows() As Integer()
            If _selected.Count > 0 Then Return _selected.OrderBy(Function(i) i).ToArray()
            Return If(Valid(_focused), {_focused}, New Integer() {})
        End Function
        Public Sub SelectRow(rowHandle As Integer)
            If Not Valid(rowHandle) Then Return
            If Not _selected.Contains(rowHandle) Then _selected.Add(rowHandle)
            If GridRows Then GridControl.Rows(rowHandle).Selected = True
        End Sub
        Public Sub ClearSelection()
            _selected.Clear()
            GridControl?.ClearSelection()
        End Sub
        Friend Sub TakeSelection()
            If Not GridRows Then Return
            _selected = GridControl.SelectedRows.Cast(Of DataGridViewRow)().Select(Function(r) r.Index).ToList()
        End Sub

        ''' <summary>A click on a button column raises its ButtonClick.</summary>
        Friend Sub CellClick(row As Integer, col As Integer, p As Point)
            Dim rep = TryCast(TryCast(GridControl.Columns(col).Tag, GridColumn)?.ColumnEdit, RepositoryItemButtonEdit)
            If rep Is Nothing OrElse TypeOf rep Is RepositoryItemComboBox Then Return
            Dim cell = GridControl.GetCellDisplayRectangle(col, row, False)
            For Each b In ButtonRects(rep, New Rectangle(0, 0, cell.Width, cell.Height))
                If b.Value.Contains(p) Then rep.RaiseButtonClick(GridControl, b.Key) : Return
            Next
        End Sub

        Private Shared Function ButtonRects(rep As RepositoryItemButtonEdit, r As Rectangle) As List(Of KeyValuePair(Of EditorButton, Rectangle))
            Dim list As New List(Of KeyValuePair(Of EditorButton, Rectangle)), bs = rep.Buttons.Where(Function(b) b.Visible).ToList()
            Dim x = r.Right
            For Each b In bs
                Dim w = If(rep.TextEditStyle = TextEditStyles.HideTextEditor AndAlso b.Width <= 0, r.Width \ bs.Count, If(b.Width > 0, b.Width, 18))
                x -= w
                list.Add(New KeyValuePair(Of EditorButton, Rectangle)(b, New Rectangle(Math.Max(x, r.X), r.Y + 1, Math.Min(w, r.Width), r.Height - 2)))
            Next
            Return list
        End Function

        ''' <summary>Paints one cell: appearances (row, column, RowStyle, selection, focus, RowCellStyle) then its editor's look.</summary>
        Friend Sub PaintCell(e As DataGridViewCellPaintingEventArgs)
            Dim g = GridControl, row = e.RowIndex, col = DirectCast(g.Columns(e.ColumnIndex).Tag, GridColumn)
            Dim ap As New AppearanceObject With {.BackColor = e.CellStyle.BackColor, .ForeColor = e.CellStyle.ForeColor, .Font = e.CellStyle.Font}
            ap.Merge(Appearance.Row) : ap.Merge(col.AppearanceCell)
            _painting = True
            Try
                RaiseEvent RowStyle(Me, New RowStyleEventArgs(row, ap))
                Dim focused = row = _focused AndAlso OptionsSelection.EnableAppearanceFocusedRow
                If focused OrElse g.Rows(row).Selected Then
                    ap.BackColor = e.CellStyle.SelectionBackColor : ap.ForeColor = e.CellStyle.SelectionForeColor
                    ap.Merge(Appearance.SelectedRow)
                    If focused Then ap.Merge(Appearance.FocusedRow)
                End If
                RaiseEvent RowCellStyle(Me, New RowCellStyleEventArgs(row, col, ap))
            Finally
                _painting = False
            End Try
            Dim r = e.CellBounds, gr = e.Graphics
            Using b As New SolidBrush(ap.BackColor), p As New Pen(g.GridColor)
                gr.FillRectangle(b, r)
                gr.DrawLine(p, r.Left, r.Bottom - 1, r.Right - 1, r.Bottom - 1)
                gr.DrawLine(p, r.Right - 1, r.Top, r.Right - 1, r.Bottom - 1)
            End Using
            Dim value = GetRowCellValue(row, col), text = col.DisplayFormat.Format(value), rep = col.ColumnEdit
            Dim textRect = New Rectangle(r.X + 2, r.Y, r.Width - 4, r.Height - 1)
            If TypeOf rep Is RepositoryItemCheckEdit Then
                Dim checked = value IsNot Nothing AndAlso Not IsDBNull(value) AndAlso (value.ToString() = "1" OrElse String.Equals(value.ToString(), "True", StringComparison.OrdinalIgnoreCase))
                ControlPaint.DrawCheckBox(gr, r.X + (r.Width - 13) \ 2, r.Y + (r.Height - 13) \ 2, 13, 13, If(checked, ButtonState.Checked, ButtonState.Normal))
                Return
            ElseIf TypeOf rep Is RepositoryItemImageComboBox Then
                Dim it = DirectCast(rep, RepositoryItemImageComboBox).Find(value), il = TryCast(DirectCast(rep, RepositoryItemImageComboBox).SmallImages, ImageList)
                If it IsNot Nothing Then
                    text = it.Description
                    If il IsNot Nothing AndAlso it.ImageIndex >= 0 AndAlso it.ImageIndex < il.Images.Count Then
                        Dim img = il.Images(it.ImageIndex)
                        gr.DrawImage(img, r.X + 2, r.Y + (r.Height - img.Height) \ 2, img.Width, img.Height)
                        textRect = New Rectangle(textRect.X + img.Width + 2, textRect.Y, textRect.Width - img.Width - 2, textRect.Height)
                    End If
                End If
            ElseIf TypeOf rep Is RepositoryItemButtonEdit AndAlso Not TypeOf rep Is RepositoryItemComboBox Then
                Dim be = DirectCast(rep, RepositoryItemButtonEdit)
                For Each kv In ButtonRects(be, r)
                    ControlPaint.DrawButton(gr, kv.Value, ButtonState.Normal)
                    If kv.Key.Image IsNot Nothing Then gr.DrawImage(kv.Key.Image, kv.Value.X + (kv.Value.Width - kv.Key.Image.Width) \ 2, kv.Value.Y + (kv.Value.Height - kv.Key.Image.Height) \ 2)
                    TextRenderer.DrawText(gr, kv.Key.Label, g.Font, kv.Value, SystemColors.ControlText, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.SingleLine)
                    textRect.Width = kv.Value.X - textRect.X
                Next
                If be.TextEditStyle = TextEditStyles.HideTextEditor Then Return
            End If
            Dim flags = TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis Or TextFormatFlags.NoPrefix
            Dim h = col.AppearanceCell.TextOptions.HAlignment
            If h = HorzAlignment.Center Then flags = flags Or TextFormatFlags.HorizontalCenter
            If h = HorzAlignment.Far Then flags = flags Or TextFormatFlags.Right
            flags = flags Or If(col.AppearanceCell.TextOptions.WordWrap = WordWrap.Wrap, TextFormatFlags.WordBreak, TextFormatFlags.SingleLine)
            TextRenderer.DrawText(gr, text, ap.Font, textRect, ap.ForeColor, flags)
        End Sub
    End Class
End Namespace
