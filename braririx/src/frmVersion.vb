' About box that shows the current version from the shared PublicInfo value when it loads, and
' opens the product page through PublicClass.OpenUrl when its link is clicked.
Imports _lanteFen
Imports System.Windows.Forms


Public Class frmVersion
    Inherits _lanteFen.FormCss

    Dim PI As New PublicInfo

    Private Sub frmVersion_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        l_Version.Text = "当前版本：" & PublicInfo.CurVersion
    End Sub

    Private Sub b_Submit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_Submit.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub l_Url_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles l_Url.LinkClicked
        PublicClass.OpenUrl("http://www.freightcloud.example/product/platform.html")
    End Sub

End Class
