' Scrolls the main form's left menu with a vertical bar, recolours a hovered keyword label, and
' wires buttons that publish or open a profile dialog. The bar's range is rebuilt when it resizes,
' and its value moves the menu panel inside its background panel. GetNum looks up a count by type
' in a DataTable.
Imports System.Data.SqlDbType

Partial Public Class frmMain
    Inherits _lanteFen.FormCss

#Region "菜单交互效果"
    Public Sub Keyword_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles l_keywordAll.MouseEnter
        ' Only a label with a transparent background turns orange; its background stays
        ' transparent.
        If CType(sender, Label).BackColor.Equals(Color.Transparent) Then
            CType(sender, Label).ForeColor = Color.FromArgb(255, 119, 0)
            CType(sender, Label).BackColor = Color.Transparent
        End If
    End Sub

#End Region

    Public Function GetNum(ByVal type As String, ByVal dt As DataTable) As String
        ' Doubling single quotes keeps the type value from ending the filter's string literal. The
        ' result is column 1 of the first match, or "0" when nothing matches.
        Dim dr() As DataRow = dt.Select("type='" & Replace(type, "'", "''") & "'")
        If dr.Length > 0 Then
            Return CStr(dr(0).Item(1))
        Else
            Return "0"
        End If
    End Function


    Private Sub v_bar_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles v_bar.Scroll
        ' The value is negated so the menu slides up: a value of 100 puts its top at -100.
        p_leftMenu.Location = New Point(p_leftMenu.Location.X, -v_bar.Value)
    End Sub

    Private Sub v_bar_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles v_bar.SizeChanged

        If p_leftMenu.Height > p_leftMenuBG.Height Then
            v_bar.Visible = True
            v_bar.LargeChange = p_leftMenuBG.Height
            v_bar.SmallChange = 32
            ' WinForms lets dragging reach only Maximum minus LargeChange plus one. With a menu of
            ' 800 and a background of 500, Maximum is 800, and the menu can move up by about 300.
            v_bar.Maximum = p_leftMenu.Height - p_leftMenuBG.Height + v_bar.LargeChange
        Else
            v_bar.Visible = False
        End If
    End Sub

    Private Sub b_add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_add.Click
        AddYunInfo()
    End Sub


    Private Sub b_myinfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_myinfo.Click
        ' Nothing opens when IsLogin returns False.
        If Not IsLogin() Then Exit Sub
        Using ff As New frmViewMyInfo
            ff.ShowDialog()
        End Using

    End Sub

    ''' <summary>
    ''' 发布
    ''' </summary>
    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click
        AddYunInfo()
    End Sub

    Private Sub AdvView_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles AdvView.MouseMove

        ' Moving the mouse over AdvView stops the t_autopage timer.
        PageYuninfo1.t_autopage.Stop()

    End Sub

End Class
