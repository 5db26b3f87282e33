Imports _lanteFen
''' <summary>
''' The keyword picker of the searches (更多 in frmSearchYunInfo; 地区导航, 分类导航 and
''' 更多分类和地区 in frmMain): frmSelectKeyWords' tag list for the info type InitType (-1, 地区导航,
''' lists the stations). After Yes the ticked keywords are in SearKey, separated
''' by spaces, and SearType is the type to search them in.
''' </summary>
Public Class frmMoreKeyWords
    Inherits frmSelectKeyWords

    Public SearType As Integer

    Public Sub New()
        MyBase.New()
        Me.Name = "frmMoreKeyWords"
        If PublicInfo.KeyWordsDT Is Nothing OrElse PublicInfo.KeyWordsDT.Rows.Count = 0 Then
            PublicInfo.KeyWordsDT = (New _tortaRel.DA_Proc).Get_YunKeyWordsDt()
        End If
    End Sub

    Public Property InitType() As Integer
        Get
            Return CInt(Val(typestr))
        End Get
        Set(ByVal value As Integer)
            typestr = CStr(value)
        End Set
    End Property

    Public Property SearKey() As String
        Get
            Return Convert.ToString(keystr).Replace(",", " ")
        End Get
        Set(ByVal value As String)
            keystr = value
        End Set
    End Property
End Class
