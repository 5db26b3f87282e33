' Stand-in for the DevExpress WinForms library (DevExpress.XtraEditors and its Controls and Repository namespaces),
' written from the project's calls: each editor is the WinForms control it resembles, set up from its Properties.
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors.Controls
    Public Enum BorderStyles
        [Default]
        NoBorder
        Simple
    End Enum
    Public Enum TextEditStyles
        Standard
        DisableTextEditor
        HideTextEditor
    End Enum
    Public Enum ButtonPredefines
        Ellipsis
        Combo
        Glyph
    End Enum

    Public Class EditorButton
        Public Sub New()
            Me.New(ButtonPredefines.Ellipsis)
        End Sub
        Public Sub New(kind As ButtonPredefines)
            Me.New(kind, "", -1, True, True, False, HorzAlignment.Center, Nothing)
        End Sub
        Public Sub New(kind As ButtonPredefines, caption As String, width As Integer, enabled As Boolean, visible As Boolean,
                       isLeft As Boolean, imageAlignment As HorzAlignment, image As Image)
            Me.Kind = kind : Me.Caption = caption : Me.Width = width : Me.Enabled = enabled : Me.Visible = visible
            Me.IsLeft = isLeft : Me.ImageAlignment = imageAlignment : Me.Image = image
        End Sub
        Public Sub New(kind As ButtonPredefines, caption As String, width As Integer, enabled As Boolean, visible As Boolean,
                       isLeft As Boolean, imageAlignment As HorzAlignment, image As Image, shortcut As KeyShortcut, appearance As AppearanceObject)
            Me.New(kind, caption, width, enabled, visible, isLeft, imageAlignment, image)
            Me.Shortcut = shortcut : Me.Appearance = appearance
        End Sub
        Public Property Kind As ButtonPredefines
        Public Property Caption As String
        Public Property Width As Integer
        Public Property Enabled As Boolean
        Public Property Visible As Boolean
        Public Property IsLeft As Boolean
        ''' <summary>
        ''' ImageAlignment, Shortcut and Appearance are only kept here. A button's image is always
        ''' centred and no key presses the button. In DevExpress, ImageAlignment places the image
        ''' and the shortcut clicks the button.
        ''' </summary>
        Public Property ImageAlignment As HorzAlignment
        Public Property Image As Image
        Public Property Shortcut As KeyShortcut
        Public Property Appearance As AppearanceObject

        ''' <summary>The text the button shows: its caption for a glyph button, else an arrow or dots.</summary>
        Friend ReadOnly Property Label As String
            Get
                Return If(Kind = ButtonPredefines.Glyph, Caption, If(Kind = ButtonPredefines.Combo, "▼", "..."))
            End Get
        End Property
    End Class

    Public Class EditorButtonCollection
        Inherits NotifyingCollection(Of EditorButton)
    End Class

    Public Class ComboBoxItemCollection
        Inherits NotifyingCollection(Of Object)
    End Class

    Public Class ImageComboBoxItem
        Public Sub New(description As String, value As Object, imageIndex As Integer)
            Me.Description = description : Me.Value = value : Me.ImageIndex = imageIndex
        End Sub
        Public Property Description As String
        Public Property Value As Object
        Public Property ImageIndex As Integer
        Public Overrides Function ToString() As String
            Return Description
        End Function
    End Class

    Public Class RadioGroupItem
        Public Sub New(value As Object, description As String)
            Me.Value = value : Me.Description = description
        End Sub
        Public Property Value As Object
        Public Property Description As String
    End Class

    Public Class RadioGroupItemCollection
        Inherits NotifyingCollection(Of RadioGroupItem)
    End Class

    Public Class ButtonPressedEventArgs
        Inherits EventArgs
        Public Sub New(button As EditorButton)
            Me.Button = button
        End Sub
        Public ReadOnly Property Button As EditorButton
    End Class
    Public Delegate Sub ButtonPressedEventHandler(sender As Object, e As ButtonPressedEventArgs)
End Namespace

Namespace DevExpress.XtraEditors.Repository
    Public Class MaskProperties
        Public Property EditMask As String = ""
    End Class

    ''' <summary>An editor's settings; Changed tells the editor (after EndInit when initialising) to take them up.</summary>
    Public Class RepositoryItem
        Inherits Component
        Implements ISupportInitialize
        Private _readOnly, _init As Boolean
        Public Event Changed As EventHandler
        Public ReadOnly Property Appearance As New AppearanceObject
        ''' <summary>
        ''' LookAndFeel, AutoHeight and BorderStyle are only kept: each editor keeps its WinForms
        ''' control's own height and border, so NoBorder still shows a border, unlike DevExpress.
        ''' </summary>
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
        Public Property AutoHeight As Boolean = True
        Public Property BorderStyle As BorderStyles
        Public Property Name As String = ""
        Public Property [ReadOnly] As Boolean
            Get
                Return _readOnly
            End Get
            Set(value As Boolean)
                _readOnly = value : OnChanged()
            End Set
        End Property
        Protected Friend Sub OnChanged()
            If Not _init Then RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _init = True
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _init = False : OnChanged()
        End Sub
    End Class

    Public Class RepositoryItemCollection
        Inherits NotifyingCollection(Of RepositoryItem)
    End Class

    Public Class RepositoryItemTextEdit
        Inherits RepositoryItem
        Private _maxLength As Integer
        Public Property AllowFocused As Boolean = True
        ''' <summary>
        ''' HideSelection, like Appearance, reaches the TextBox only when Changed is raised (by
        ''' EndInit or a setter that calls OnChanged), so setting it alone after that shows nothing,
        ''' while DevExpress applies it at once.
        ''' </summary>
        Public Property HideSelection As Boolean = True
        ''' <summary>
        ''' Only TimeEdit reads Mask.EditMask, as its display pattern; no input mask is applied and
        ''' NullText is never shown, unlike DevExpress.
        ''' </summary>
        Public ReadOnly Property Mask As New MaskProperties
        Public Property NullText As String = ""
        Public Property MaxLength As Integer
            Get
                Return _maxLength
            End Get
            Set(value As Integer)
                _maxLength = value : OnChanged()
            End Set
        End Property
    End Class

    Public Class RepositoryItemMemoEdit
        Inherits RepositoryItemTextEdit
        Private _scrollBars As ScrollBars = ScrollBars.Vertical
        Public Property ScrollBars As ScrollBars
            Get
                Return _scrollBars
            End Get
            Set(value As ScrollBars)
                _scrollBars = value : OnChanged()
            End Set
        End Property
    End Class

    Public Class RepositoryItemButtonEdit
        Inherits RepositoryItemTextEdit
        Private _style As TextEditStyles
        Public Event ButtonClick As ButtonPressedEventHandler
        Public ReadOnly Property Buttons As New EditorButtonCollection
        Public Sub New()
            AddHandler Buttons.Changed, Sub(s, e) OnChanged()
        End Sub
        Public Property TextEditStyle As TextEditStyles
            Get
                Return _style
            End Get
            Set(value As TextEditStyles)
                _style = value : OnChanged()
            End Set
        End Property
        Friend Sub RaiseButtonClick(sender As Object, button As EditorButton)
            RaiseEvent ButtonClick(sender, New ButtonPressedEventArgs(button))
        End Sub
    End Class

    Public Class RepositoryItemComboBox
        Inherits RepositoryItemButtonEdit
        Public ReadOnly Property Items As New ComboBoxItemCollection
    End Class

    ''' <summary>Items are ImageComboBoxItems; SmallImages is the ImageList their ImageIndex points into.</summary>
    Public Class RepositoryItemImageComboBox
        Inherits RepositoryItemComboBox
        Public Property SmallImages As Object

        Friend Function Find(value As Object) As ImageComboBoxItem
            For Each it In Items.OfType(Of ImageComboBoxItem)()
                If Object.Equals(it.Value, value) OrElse (value IsNot Nothing AndAlso it.Value IsNot Nothing AndAlso it.Value.ToString() = value.ToString()) Then Return it
            Next
            Return Nothing
        End Function
    End Class

    Public Class RepositoryItemDateEdit
        Inherits RepositoryItemButtonEdit
    End Class

    Public Class RepositoryItemTimeEdit
        Inherits RepositoryItemDateEdit
        Public Property UseCtrlIncrement As Boolean
    End Class

    Public Class RepositoryItemCheckEdit
        Inherits RepositoryItem
        Private _caption As String = ""
        ''' <summary>
        ''' RadioGroupIndex is only kept: check edits sharing an index don't clear one another, as
        ''' they do in DevExpress.
        ''' </summary>
        Public Property RadioGroupIndex As Integer = -1
        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = value : OnChanged()
            End Set
        End Property
    End Class

    Public Class RepositoryItemRadioGroup
        Inherits RepositoryItem
        Private _columns As Integer
        Public ReadOnly Property Items As New RadioGroupItemCollection
        Public Sub New()
            AddHandler Items.Changed, Sub(s, e) OnChanged()
        End Sub
        Public Property Columns As Integer
            Get
                Return _columns
            End Get
            Set(value As Integer)
                _columns = value : OnChanged()
            End Set
        End Property
    End Class
End Namespace

Namespace DevExpress.XtraEditors
    ''' <summary>A TextBox set up from its Properties.</summary>
    Public Class TextEdit
        Inherits TextBox
        Protected ReadOnly Repo As RepositoryItemTextEdit
        Public Property ToolTipTitle As String = ""
        Public Sub New()
            Repo = NewRepo()
            AddHandler Repo.Changed, Sub(s, e) ApplyRepo()
            ApplyRepo()
        End Sub
        Protected Overridable Function NewRepo() As RepositoryItemTextEdit
            Return New RepositoryItemTextEdit
        End Function
        Public ReadOnly Property Properties As RepositoryItemTextEdit
            Get
                Return Repo
            End Get
        End Property
        Public Property EditValue As Object
            Get
                ' Reads back as the text, a String, whatever object was set, while DevExpress
                ' returns the object set; Nothing reads back as an empty string.
                Return Text
            End Get
            Set(value As Object)
                Text = If(value Is Nothing, "", value.ToString())
            End Set
        End Property
        Protected Overridable Sub ApplyRepo()
            Me.ReadOnly = Repo.ReadOnly
            ' A MaxLength of 0 caps the text at 32767, the TextBox default, whereas in DevExpress
            ' 0 means no limit.
            MaxLength = If(Repo.MaxLength > 0, Repo.MaxLength, 32767)
            HideSelection = Repo.HideSelection
            Repo.Appearance.ApplyTo(Me)
        End Sub
    End Class

    Public Class MemoEdit
        Inherits TextEdit
        Public Sub New()
            Multiline = True : AcceptsReturn = True
        End Sub
        Protected Overrides Function NewRepo() As RepositoryItemTextEdit
            Return New RepositoryItemMemoEdit
        End Function
        Public Shadows ReadOnly Property Properties As RepositoryItemMemoEdit
            Get
                Return DirectCast(Repo, RepositoryItemMemoEdit)
            End Get
        End Property
        Protected Overrides Sub ApplyRepo()
            MyBase.ApplyRepo()
            ScrollBars = Properties.ScrollBars
        End Sub
    End Class

    ''' <summary>A TextBox with its Properties.Buttons as buttons at its edge; a click raises Properties.ButtonClick.</summary>
    Public Class ButtonEdit
        Inherits TextEdit
        Protected Overrides Function NewRepo() As RepositoryItemTextEdit
            Return New RepositoryItemButtonEdit
        End Function
        Public Shadows ReadOnly Property Properties As RepositoryItemButtonEdit
            Get
                Return DirectCast(Repo, RepositoryItemButtonEdit)
            End Get
        End Property
        Protected Overrides Sub ApplyRepo()
            MyBase.ApplyRepo()
            Dim p = Properties
            ' Both other styles only make the box read-only: HideTextEditor still shows the text
            ' beside the buttons, unlike DevExpress, which hides the text area.
            If p.TextEditStyle <> TextEditStyles.Standard Then Me.ReadOnly = True
            Controls.Clear()
            For Each b In p.Buttons.Where(Function(x) x.Visible)
                Dim eb = b
                Dim btn As New EdgeButton With {.Width = If(b.Width > 0, b.Width, 18), .Text = b.Label, .Image = b.Image, .Enabled = b.Enabled, .Tag = b}
                AddHandler btn.Click, Sub(s, e) p.RaiseButtonClick(Me, eb)
                Controls.Add(btn)
            Next
            PlaceButtons()
        End Sub
        ''' <summary>Buttons stand at the right edge (IsLeft ones at the left), full height.</summary>
        Private Sub PlaceButtons()
            Dim l = 0, r = ClientSize.Width
            For Each btn As Control In Controls
                If DirectCast(btn.Tag, EditorButton).IsLeft Then
                    btn.SetBounds(l, 0, btn.Width, ClientSize.Height) : l += btn.Width
                Else
                    r -= btn.Width : btn.SetBounds(r, 0, btn.Width, ClientSize.Height)
                End If
            Next
        End Sub
        Protected Overrides Sub OnResize(e As EventArgs)
            MyBase.OnResize(e)
            PlaceButtons()
        End Sub
        ''' <summary>A button drawn whole even when low (inside a one-line text box).</summary>
        Private Class EdgeButton
            Inherits Button
            Protected Overrides Sub OnPaint(e As PaintEventArgs)
                ControlPaint.DrawButton(e.Graphics, ClientRectangle, If(Enabled, ButtonState.Normal, ButtonState.Inactive))
                If Image IsNot Nothing Then e.Graphics.DrawImage(Image, (Width - Image.Width) \ 2, (Height - Image.Height) \ 2)
                TextRenderer.DrawText(e.Graphics, Text, Font, ClientRectangle, SystemColors.ControlText, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.SingleLine)
            End Sub
        End Class
    End Class

    ''' <summary>A ComboBox whose list is Properties.Items; DisableTextEditor stops typing. A value set before the items
    ''' came selects its item once it is there.</summary>
    Public Class ComboBoxEdit
        Inherits ComboBox
        Public ReadOnly Property Properties As New RepositoryItemComboBox
        Public Sub New()
            Properties.Items.Mirror = Items
            AddHandler Properties.Changed, Sub(s, e) Properties.Appearance.ApplyTo(Me)
            AddHandler Properties.Items.Changed, Sub(s, e) If SelectedIndex < 0 AndAlso FindStringExact(Text) >= 0 Then SelectedIndex = FindStringExact(Text)
        End Sub
        ''' <summary>An index outside the list selects nothing instead of failing.</summary>
        Public Overrides Property SelectedIndex As Integer
            Get
                Return MyBase.SelectedIndex
            End Get
            Set(value As Integer)
                MyBase.SelectedIndex = If(value >= 0 AndAlso value < Items.Count, value, -1)
            End Set
        End Property
        Public Property EditValue As Object
            Get
                Return If(SelectedIndex >= 0, SelectedItem, Text)
            End Get
            Set(value As Object)
                Text = If(value Is Nothing, "", value.ToString())
            End Set
        End Property
        Public Sub ShowPopup()
            DroppedDown = True
        End Sub
        Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
            ' Typed characters are all that ReadOnly stops here: an item can still be picked from
            ' the list, which ReadOnly prevents in DevExpress.
            If Properties.TextEditStyle <> TextEditStyles.Standard OrElse Properties.ReadOnly Then e.Handled = True
            MyBase.OnKeyPress(e)
        End Sub
    End Class

    ''' <summary>A DateTimePicker that can be empty (Text "", EditValue Nothing) and shows yyyy-MM-dd. Empty, it holds a
    ''' date alone, so that a date picked from its calendar has no time of day; dropping the calendar down shows the date.</summary>
    Public Class DateEdit
        Inherits DateTimePicker
        Protected ReadOnly Repo As RepositoryItemDateEdit
        Private _empty, _busy As Boolean
        Public Sub New()
            Repo = NewRepo()
            Format = DateTimePickerFormat.Custom
            ' Properties.ReadOnly never reaches the picker (nor the CheckEdit and RadioGroup boxes
            ' below), so these can still be changed by the user, unlike DevExpress.
            AddHandler Repo.Changed, Sub(s, e)
                                         If Not _empty Then CustomFormat = Pattern
                                         Repo.Appearance.ApplyTo(Me)
                                     End Sub
            AddHandler DropDown, Sub(s, e) If _empty Then _empty = False : CustomFormat = Pattern : Invalidate()
            Clear()
        End Sub
        Protected Overridable Function NewRepo() As RepositoryItemDateEdit
            Return New RepositoryItemDateEdit
        End Function
        Protected Overridable ReadOnly Property Pattern As String
            Get
                ' Always yyyy-MM-dd, whatever the culture or mask, where DevExpress by default
                ' shows the culture's short date pattern.
                Return "yyyy-MM-dd"
            End Get
        End Property
        Protected Overridable Function Fit(d As Date) As Date
            ' Dates outside the DateTimePicker range (years 1753 to 9998) are clamped, so DateTime
            ' can read back other than what was set, where DevExpress keeps the date set in its
            ' EditValue.
            Return If(d < MinDate, MinDate, If(d > MaxDate, MaxDate, d))
        End Function
        Public ReadOnly Property Properties As RepositoryItemDateEdit
            Get
                Return Repo
            End Get
        End Property
        Public Property DateTime As Date
            Get
                Return If(_empty, Date.MinValue, Value)
            End Get
            Set(value As Date)
                _busy = True
                Me.Value = Fit(value)
                _busy = False
                _empty = False : CustomFormat = Pattern
            End Set
        End Property
        Public Property EditValue As Object
            Get
                Return If(_empty, Nothing, CObj(Value))
            End Get
            Set(value As Object)
                Dim d As Date
                If TypeOf value Is Date Then
                    DateTime = CDate(value)
                ElseIf value IsNot Nothing AndAlso Date.TryParse(value.ToString(), d) Then
                    DateTime = d
                Else
                    Clear()
                End If
            End Set
        End Property
        Public Overrides Property Text As String
            Get
                Return If(_empty, "", Value.ToString(Pattern, Globalization.CultureInfo.InvariantCulture))
            End Get
            Set(value As String)
                EditValue = value
            End Set
        End Property
        Private Sub Clear()
            _empty = True : CustomFormat = " "
            _busy = True : Value = Value.Date : _busy = False
        End Sub
        Protected Overrides Sub OnValueChanged(e As EventArgs)
            If Not _busy AndAlso _empty Then _empty = False : CustomFormat = Pattern
            MyBase.OnValueChanged(e)
        End Sub
    End Class

    ''' <summary>A DateEdit with up/down buttons showing the time (Properties.Mask.EditMask, else HH:mm:ss).</summary>
    Public Class TimeEdit
        Inherits DateEdit
        Public Sub New()
            ShowUpDown = True
        End Sub
        Protected Overrides Function NewRepo() As RepositoryItemDateEdit
            Return New RepositoryItemTimeEdit
        End Function
        Protected Overrides ReadOnly Property Pattern As String
            Get
                Return If(Repo.Mask.EditMask <> "", Repo.Mask.EditMask, "HH:mm:ss")
            End Get
        End Property
        Protected Overrides Function Fit(d As Date) As Date
            Return Date.Today.Add(d.TimeOfDay)
        End Function
        Public Shadows ReadOnly Property Properties As RepositoryItemTimeEdit
            Get
                Return DirectCast(Repo, RepositoryItemTimeEdit)
            End Get
        End Property
        Public Property Time As Date
            Get
                Return DateTime
            End Get
            Set(value As Date)
                DateTime = value
            End Set
        End Property
    End Class

    ''' <summary>A CheckBox whose text is Properties.Caption.</summary>
    Public Class CheckEdit
        Inherits CheckBox
        Public ReadOnly Property Properties As New RepositoryItemCheckEdit
        Public Sub New()
            AddHandler Properties.Changed, Sub(s, e)
                                               Text = Properties.Caption
                                               Properties.Appearance.ApplyTo(Me)
                                           End Sub
        End Sub
        Public Property EditValue As Object
            Get
                Return Checked
            End Get
            Set(value As Object)
                Checked = value IsNot Nothing AndAlso Not IsDBNull(value) AndAlso CBool(value)
            End Set
        End Property
    End Class

    ''' <summary>A panel of radio buttons, one per Properties.Items entry, laid out in Properties.Columns columns. Its
    ''' text is drawn in the editor's own colour, not its parent's.</summary>
    Public Class RadioGroup
        Inherits Panel
        Private _value As Object, _busy As Boolean
        Public ReadOnly Property Properties As New RepositoryItemRadioGroup
        Public Event SelectedIndexChanged As EventHandler
        Public Sub New()
            ForeColor = SystemColors.ControlText
            AddHandler Properties.Changed, Sub(s, e) Build()
        End Sub
        Public Property EditValue As Object
            Get
                Return _value
            End Get
            Set(value As Object)
                Dim old = SelectedIndex
                _value = value
                _busy = True
                For Each rb In Controls.OfType(Of RadioButton)()
                    rb.Checked = CInt(rb.Tag) = SelectedIndex
                Next
                _busy = False
                If SelectedIndex <> old Then RaiseEvent SelectedIndexChanged(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property SelectedIndex As Integer
            Get
                If _value Is Nothing Then Return -1
                For i = 0 To Properties.Items.Count - 1
                    Dim v = Properties.Items(i).Value
                    If v IsNot Nothing AndAlso v.ToString() = _value.ToString() Then Return i
                Next
                Return -1
            End Get
            Set(value As Integer)
                EditValue = If(value >= 0 AndAlso value < Properties.Items.Count, Properties.Items(value).Value, Nothing)
            End Set
        End Property
        Private Sub Build()
            Controls.Clear()
            Dim n = Properties.Items.Count
            If n = 0 Then Return
            Dim cols = If(Properties.Columns > 0, Properties.Columns, n), rows = (n + cols - 1) \ cols
            Dim w = ClientSize.Width \ cols, h = Math.Max(ClientSize.Height \ rows, 16)
            For i = 0 To n - 1
                Dim rb As New RadioButton With {.Text = Properties.Items(i).Description, .Tag = i, .Checked = i = SelectedIndex,
                    .Bounds = New Rectangle((i Mod cols) * w, (i \ cols) * h, w, h)}
                AddHandler rb.CheckedChanged, Sub(s, e)
                                                  Dim r = DirectCast(s, RadioButton)
                                                  If r.Checked AndAlso Not _busy Then SelectedIndex = CInt(r.Tag)
                                              End Sub
                Controls.Add(rb)
            Next
        End Sub
        Protected Overrides Sub OnResize(e As EventArgs)
            MyBase.OnResize(e)
            Build()
        End Sub
    End Class

    ''' <summary>A Button; Appearance is applied when it is shown.</summary>
    Public Class SimpleButton
        Inherits Button
        Private _align As HorzAlignment
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
        Public Property ToolTipTitle As String = ""
        Public Property ImageAlignment As HorzAlignment
            Get
                Return _align
            End Get
            Set(value As HorzAlignment)
                _align = value
                ImageAlign = If(value = HorzAlignment.Center, ContentAlignment.MiddleCenter, If(value = HorzAlignment.Far, ContentAlignment.MiddleRight, ContentAlignment.MiddleLeft))
            End Set
        End Property
        ''' <summary>
        ''' Appearance is applied once, when the handle is created; later changes don't show,
        ''' whereas DevExpress repaints with them.
        ''' </summary>
        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            Appearance.ApplyTo(Me)
        End Sub
    End Class

    Public Class GroupControl
        Inherits GroupBox
        Implements ISupportInitialize
        ''' <summary>
        ''' Appearance and LookAndFeel are only kept and BeginInit and EndInit do nothing, so no
        ''' caption font or colour set here shows, unlike DevExpress.
        ''' </summary>
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
