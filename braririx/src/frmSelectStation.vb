Imports _lanteFen
''' <summary>
''' The followed-stations picker (管理>我关注的站点, 修改我关注的分类和地区, and the first start
''' without stations): frmAreaBoxList's province list, pre-ticked with the followed stations. On
''' Yes the ticked stations become PublicInfo.MyAttentArea (the first one YunArea), are saved for
''' the member (BF_Code.SaveStationToDB, for a guest the INI) and stay in t_Station.Text.
''' </summary>
Public Class frmSelectStation
    Inherits frmAreaBoxList

    ''' <summary>
    ''' The chosen stations as a comma list, such as "上海,江苏".
    ''' </summary>
    Friend t_Station As New TextBox

    Public Sub New()
        MyBase.New()
        Me.Name = "frmSelectStation"
        Me.Text = "我关注的站点"
        StaStr = PublicInfo.MyAttentArea
    End Sub

    Private Sub frmSelectStation_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        If Me.DialogResult <> DialogResult.Yes Then Return
        t_Station.Text = StaStr
        PublicInfo.MyAttentArea = StaStr
        PublicInfo.YunArea = StaStr.Split(","c)(0)
        Dim code As New _56BusinessFacade.BF_Code
        If PublicInfo.UserName <> "" Then
            code.SaveStationToDB(StaStr, PublicInfo.UserName)
        Else
            code.SaveStationToINI(StaStr)
        End If
    End Sub
End Class
