' Stand-in for the DevExpress XtraTab (XtraTabControl, XtraTabPage), written from the project's calls: a TabControl
' and its TabPages.
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.XtraTab
    Public Enum TabButtonShowMode
        [Default]
        Always
    End Enum

    Public Class PageAppearance
        Public ReadOnly Property PageClient As New AppearanceObject
    End Class

    Public Class XtraTabPage
        Inherits TabPage
        Public ReadOnly Property Appearance As New PageAppearance
        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            Appearance.PageClient.ApplyTo(Me)
        End Sub
    End Class

    Public Class TabPageChangedEventArgs
        Inherits EventArgs
        Public Sub New(prevPage As XtraTabPage, page As XtraTabPage)
            Me.PrevPage = prevPage : Me.Page = page
        End Sub
        Public ReadOnly Property PrevPage As XtraTabPage
        Public ReadOnly Property Page As XtraTabPage
    End Class
    Public Delegate Sub TabPageChangedEventHandler(sender As Object, e As TabPageChangedEventArgs)

    Public Class XtraTabControl
        Inherits TabControl
        Implements ISupportInitialize
        Private _prev As XtraTabPage, _multiLine As DefaultBoolean = DefaultBoolean.Default, _showHeader As DefaultBoolean = DefaultBoolean.Default
        Public Shadows ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
        ''' <summary>
        ''' BorderStyle, BorderStylePage, HeaderButtonsShowMode, PaintStyleName and LookAndFeel are
        ''' only stored in this stub and nothing here reads them, whereas the DevExpress control
        ''' uses such settings when it paints.
        ''' </summary>
        Public Property BorderStyle As BorderStyles
        Public Property BorderStylePage As BorderStyles
        Public Property HeaderButtonsShowMode As TabButtonShowMode
        Public Property PaintStyleName As String = ""
        Public Event SelectedPageChanged As TabPageChangedEventHandler

        ''' <summary>
        ''' BeginInit and EndInit do nothing in this stub, so changes made between them apply at
        ''' once rather than being deferred until EndInit as in DevExpress.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        Public Shadows Property MultiLine As DefaultBoolean
            Get
                Return _multiLine
            End Get
            Set(value As DefaultBoolean)
                _multiLine = value : MyBase.Multiline = value = DefaultBoolean.True
            End Set
        End Property
        ''' <summary>False hides the tab headers: the pages are switched by code.</summary>
        Public Property ShowTabHeader As DefaultBoolean
            Get
                Return _showHeader
            End Get
            Set(value As DefaultBoolean)
                _showHeader = value
                If value = DefaultBoolean.False Then
                    MyBase.Appearance = TabAppearance.FlatButtons : ItemSize = New Size(0, 1) : SizeMode = TabSizeMode.Fixed
                End If
            End Set
        End Property
        Public Property SelectedTabPage As XtraTabPage
            Get
                Return TryCast(SelectedTab, XtraTabPage)
            End Get
            Set(value As XtraTabPage)
                SelectedTab = value
            End Set
        End Property
        Public Property SelectedTabPageIndex As Integer
            Get
                Return SelectedIndex
            End Get
            Set(value As Integer)
                SelectedIndex = value
            End Set
        End Property
        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            If _prev Is Nothing Then _prev = SelectedTabPage
        End Sub
        Protected Overrides Sub OnSelectedIndexChanged(e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            Dim page = SelectedTabPage
            If page Is _prev Then Return
            RaiseEvent SelectedPageChanged(Me, New TabPageChangedEventArgs(_prev, page))
            _prev = page
        End Sub
    End Class
End Namespace
