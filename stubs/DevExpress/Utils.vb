' Stand-in for the DevExpress WinForms library (DevExpress.Utils, .LookAndFeel, .Data), written from the project's calls.
Namespace DevExpress.Utils
    Public Enum HorzAlignment
        [Default]
        Near
        Center
        Far
    End Enum
    Public Enum DefaultBoolean
        [True]
        [False]
        [Default]
    End Enum
    ''' <summary>
    ''' Only None and DateTime exist here, while DevExpress also has Numeric and Custom, so DateTime
    ''' has a different numeric value here.
    ''' </summary>
    Public Enum FormatType
        None
        DateTime
    End Enum
    ''' <summary>
    ''' Lacks the NoWrap member that DevExpress has.
    ''' </summary>
    Public Enum WordWrap
        [Default]
        Wrap
    End Enum

    Public Class AppearanceOptions
        Public Property UseBackColor As Boolean
        Public Property UseBorderColor As Boolean
        Public Property UseFont As Boolean
        Public Property UseForeColor As Boolean
        Public Property UseTextOptions As Boolean
    End Class

    Public Class TextOptions
        Public Property HAlignment As HorzAlignment
        Public Property WordWrap As WordWrap
    End Class

    ''' <summary>Colours and font; an empty colour or Nothing font means "not set".</summary>
    Public Class AppearanceObject
        ''' <summary>
        ''' Setting a colour or the font here leaves the matching Options flag as it was, unlike
        ''' DevExpress, which turns UseBackColor and the like on when the property is assigned.
        ''' </summary>
        Public Property BackColor As Color
        Public Property BorderColor As Color
        Public Property ForeColor As Color
        Public Property Font As Font
        Public ReadOnly Property Options As New AppearanceOptions
        Public ReadOnly Property TextOptions As New TextOptions

        ''' <summary>Takes over what the other appearance sets.</summary>
        Friend Sub Merge(a As AppearanceObject)
            If Not a.BackColor.IsEmpty Then BackColor = a.BackColor
            If Not a.ForeColor.IsEmpty Then ForeColor = a.ForeColor
            If a.Font IsNot Nothing Then Font = a.Font
        End Sub

        Friend Sub ApplyTo(c As Control)
            Try
                If Not BackColor.IsEmpty Then c.BackColor = BackColor ' a control without transparency keeps its own
            Catch ex As ArgumentException
            End Try
            If Not ForeColor.IsEmpty Then c.ForeColor = ForeColor
            If Font IsNot Nothing Then c.Font = Font
        End Sub
    End Class

    Public Class SerializableAppearanceObject
        Inherits AppearanceObject
    End Class

    Public Class KeyShortcut
        Public Sub New(key As Keys)
            Me.Key = key
        End Sub
        Public ReadOnly Property Key As Keys
    End Class

    Public Class FormatInfo
        Public Property FormatString As String = ""
        Public Property FormatType As FormatType

        Friend Function Format(v As Object) As String
            If v Is Nothing OrElse IsDBNull(v) Then Return ""
            If FormatString = "" OrElse Not TypeOf v Is IFormattable Then Return v.ToString()
            If FormatString.Contains("{") Then Return String.Format(FormatString, v)
            Return DirectCast(v, IFormattable).ToString(FormatString, Nothing)
        End Function
    End Class

    ''' <summary>A list whose changes are raised as Changed and, when Mirror is set, copied to that list.</summary>
    Public Class NotifyingCollection(Of T)
        Inherits Collections.ObjectModel.Collection(Of T)
        Friend Mirror As Collections.IList
        Public Event Changed As EventHandler

        Public Sub AddRange(items As T())
            For Each x In items
                Add(x)
            Next
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As T)
            MyBase.InsertItem(index, item)
            If Mirror IsNot Nothing Then Mirror.Insert(index, item)
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub SetItem(index As Integer, item As T)
            MyBase.SetItem(index, item)
            If Mirror IsNot Nothing Then Mirror(index) = item
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            If Mirror IsNot Nothing Then Mirror.RemoveAt(index)
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            If Mirror IsNot Nothing Then Mirror.Clear()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
    End Class
End Namespace

Namespace DevExpress.LookAndFeel
    ''' <summary>
    ''' Lacks DevExpress's Style3D and Office2003 members, so Skin has a different numeric value
    ''' here.
    ''' </summary>
    Public Enum LookAndFeelStyle
        Flat
        UltraFlat
        Skin
    End Enum

    ''' <summary>Skin settings; kept, not drawn.</summary>
    Public Class UserLookAndFeel
        Public Property SkinName As String = ""
        Public Property Style As LookAndFeelStyle = LookAndFeelStyle.Skin
        Public Property UseDefaultLookAndFeel As Boolean = True
        Public Property UseWindowsXPTheme As Boolean
    End Class
End Namespace

Namespace DevExpress.Data
    Public Enum UnboundColumnType
        Bound
        [Integer]
        [String]
        [Boolean]
    End Enum
End Namespace
