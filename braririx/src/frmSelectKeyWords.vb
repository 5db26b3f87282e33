' Builds a keyword picker dialog. The caller sets typestr before the form loads. Load lays out one
' checkbox per keyword of that type, plus an extra "other" box, and OK joins the checked captions
' into keystr. The dialog returns Yes only when one to three boxes are checked, so keystr should
' be read after Yes.
Imports _lanteFen
Public Class frmSelectKeyWords
    Inherits _lanteFen.FormCss
    Dim PI As _lanteFen.PublicInfo
    Public typestr, keystr As String

    Private Sub frmSelectKeyWords_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        g1.Controls.Clear()
        ' Single quotes are doubled so typestr cannot close the filter's string literal; rows are
        ' ordered by orderbyno.
        Dim drs() As DataRow = PublicInfo.KeyWordsDT.Select("type='" & Replace(typestr, "'", "''") & "'", "orderbyno asc")
        Dim i As Short = 0
        Dim cb_one, cb As CheckBox
        For i = 0 To drs.Length - 1
            Dim dr As DataRow = drs(i)
            cb_one = New CheckBox
            cb_one.Name = "c_info_" & CStr(i)
            cb_one.Size = New Size(74, 24)
            cb_one.Text = dr("keywords")
            ' Five columns 80 pixels apart, rows 32 apart: the eighth keyword (i = 7) sits at
            ' (176, 64).
            cb_one.Location = New Point(16 + 80 * (i Mod 5), 32 + 32 * (i \ 5))
            cb_one.ForeColor = System.Drawing.Color.FromArgb(51, 51, 51)
            g1.Controls.Add(cb_one)
            dr = Nothing
        Next
        ' After the loop i equals the row count, so the extra box takes the next free slot; with
        ' no rows it is skipped and fixed sizes apply.
        If i > 0 Then
            cb = New CheckBox
            cb.Name = "c_info_" & CStr(i)
            cb.Size = New Size(74, 24)
            cb.Text = "其他"
            cb.ForeColor = System.Drawing.Color.FromArgb(51, 51, 51)
            cb.Location = New Point(16 + 80 * (i Mod 5), 32 + 32 * (i \ 5))
            g1.Controls.Add(cb)
            g1.Height = 72 + 32 * (i \ 5)
            g2.Location = New Point(0, 80 + 32 * (i \ 5))
            Me.Height = 168 + 32 * (i \ 5)
        Else
            g1.Height = 72
            g2.Location = New Point(0, 80)
            Me.Height = 168
        End If
    End Sub

    Private Sub b_ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_ok.Click
        keystr = ""
        Dim current As Integer = 0
        Dim cb As Control
        ' Captions join in control order, e.g. "a,b"; keystr keeps this value even when the count
        ' check fails.
        For Each cb In g1.Controls
            If TypeName(cb) = "CheckBox" Then
                If DirectCast(cb, CheckBox).Checked = True Then
                    If keystr = "" Then
                        keystr = cb.Text
                    Else
                        keystr += "," & cb.Text
                    End If
                    current += 1
                End If
            End If
        Next
        If current = 0 Then
            MsgBox("至少选择1个标签信息！", MsgBoxStyle.OkOnly, "汇通提示")
        ElseIf current > 3 Then
            MsgBox("最多可以选择3个标签信息！", MsgBoxStyle.OkOnly, "汇通提示")
        Else
            Me.DialogResult = Windows.Forms.DialogResult.Yes
        End If
    End Sub

    Private Sub b_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_cancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.No
    End Sub
End Class
