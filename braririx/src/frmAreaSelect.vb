''' <summary>
''' The area picker of frmAddInfo (信息有效地区): frmAreaBoxList's province list, pre-ticked from
''' OldStr, with the ticked areas (one to three, comma-separated) in AreaStr after Yes.
''' </summary>
Public Class frmAreaSelect
    Inherits frmAreaBoxList

    Public Sub New()
        MyBase.New()
        Me.Name = "frmAreaSelect"
    End Sub

    Public Property OldStr() As String
        Get
            Return StaStr
        End Get
        Set(ByVal value As String)
            StaStr = value
        End Set
    End Property

    Public ReadOnly Property AreaStr() As String
        Get
            Return StaStr
        End Get
    End Property
End Class
