Option Explicit On 

Partial Public Class myDataGrid
    ''' <summary>
    ''' Row indexes picked with Ctrl or Shift clicks; MultiSelectedIndex returns them as an Integer
    ''' array.
    ''' </summary>
    Private m As New ArrayList

    Public ReadOnly Property MultiSelectedIndex() As Integer()
        Get
            Return m.ToArray(GetType(Integer))
        End Get
    End Property

    ''' <summary>
    ''' -1 while the grid has no row, as the forms check (Mono's DataGrid gives 0 then).
    ''' </summary>
    Public Shadows ReadOnly Property CurrentRowIndex() As Integer
        Get
            If ListManager Is Nothing OrElse ListManager.Count = 0 Then Return -1
            Return MyBase.CurrentRowIndex
        End Get
    End Property

    Public Sub New()

        MyBase.New()
        InitializeComponent()

    End Sub

    Private Sub MouseDown1(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown

        ' Runs only for plain clicks, since OnMouseDown skips the base call when Ctrl or Shift is
        ' held.
        If Me.VisibleRowCount > 0 And Not Me.DataSource Is Nothing Then
            Me.ResetSelection()
            Me.Select(Me.CurrentRowIndex)
        End If
    End Sub

    Private Sub MouseUp1(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp
        If Me.VisibleRowCount > 0 And Not Me.DataSource Is Nothing Then
            Me.Select(Me.CurrentRowIndex)
        End If
    End Sub

    Private Sub me_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint

    End Sub

    Private Sub mykeydown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        '处理单元选择事件
        Dim i As Integer
        Dim CurrentItemIndex As Integer

        CurrentItemIndex = CurrentRowIndex

        Select Case e.KeyValue
            Case Keys.ControlKey
                If m.Contains(CurrentItemIndex) Then
                    UnSelect(CurrentItemIndex)
                    m.Remove(CurrentItemIndex)
                Else
                    m.Add(CurrentItemIndex)
                End If

                For i = 0 To m.Count - 1
                    Me.Select(CType(m(i), Integer))
                Next
            Case Else

        End Select

    End Sub

    ''' <summary>
    ''' Base handling, which moves the current row, runs only when HitDataGrid returns True.
    ''' </summary>
    Protected Overrides Sub OnMouseDown(ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim pt As New Point(e.X, e.Y)
        Dim hit As HitTestInfo = HitTest(pt)
        If HitDataGrid(hit) Then
            MyBase.OnMouseDown(e)
        End If
    End Sub

    Private Function HitDataGrid(ByVal Hit As HitTestInfo) As Boolean
        Dim inc As Integer
        Dim i As Integer
        Try
            ' ModifierKeys must match exactly, so Ctrl and Shift held together fall to Case Else.
            Select Case ModifierKeys
                ' Ctrl click toggles the row in m and its highlight; the current row stays put.
                Case Keys.Control
                    If Hit.Row > -1 Then
                        If m.IndexOf(Hit.Row) > -1 Then
                            m.Remove(Hit.Row)
                            UnSelect(Hit.Row)
                        Else
                            m.Add(Hit.Row)
                            Me.Select(Hit.Row)
                        End If
                    End If
                    Return False
                ' Shift click replaces m with the inclusive range from the current row to the
                ' clicked one: current 2, click 5 gives 2, 3, 4, 5. With no Return here the
                ' function yields False.
                Case Keys.Shift
                    If Hit.Row > -1 Then
                        For Each i In m
                            UnSelect(i)
                        Next
                        m.Clear()
                        If Hit.Row > CurrentRowIndex Then
                            inc = 1
                        Else
                            inc = -1
                        End If
                        For i = CurrentRowIndex To Hit.Row Step inc
                            m.Add(i)
                            Me.Select(i)
                        Next
                    End If

                ' A plain click clears m; a row-header click records just that row.
                Case Else
                    m.Clear()
                    If Hit.Type = HitTestType.RowHeader Then
                        m.Add(Hit.Row)
                    End If
                    Return True

            End Select

        Catch ex As Exception
            ' After an exception the function returns False, so the base mouse-down is skipped.
            Debug.WriteLine(ex.ToString)
        End Try

    End Function

    ''' <summary>
    ''' Mono's DataGrid edits the current cell once it has raised Enter: an empty grid has no row to edit,
    ''' so it is left not editing (its Leave would end the edit of that row).
    ''' </summary>
    Protected Overrides Sub OnEnter(ByVal e As System.EventArgs)
        Try
            MyBase.OnEnter(e)
        Catch ex As IndexOutOfRangeException
            CancelEditing()
        End Try
    End Sub

    ''' <summary>
    ''' Any current-cell move reduces the highlight to one row; m is left as it is.
    ''' </summary>
    Private Sub CurrentCellChanged1(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.CurrentCellChanged

        If Me.VisibleRowCount > 0 Then
            Me.ResetSelection()
            Me.Select(Me.CurrentRowIndex)
        End If

    End Sub

End Class
