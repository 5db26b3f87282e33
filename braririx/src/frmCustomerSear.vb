''' <summary>
''' Search dialog that turns customer filter fields into a SQL condition fragment. Save appends one
''' " and ..." clause per non-empty field to the public selstr, doubling single quotes in the typed
''' text, then closes with DialogResult.Yes. Quit closes with No. Nothing resets selstr, so repeated
''' saves keep adding clauses.
''' </summary>
Public Class frmCustomerSear
    Inherits _lanteFen.FormCss
    Public selstr As String = ""
    Private Sub frmCustomerSear_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub b_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_save.Click
        '编号
        If Not t_userid.Text.Trim = "" Then
            selstr += " and userid='" & t_userid.Text.Replace("'", "''") & "'"
        End If
        '客户名称
        If Not t_customername.Text.Trim = "" Then
            ' Name matches anywhere in username, e.g. "li" becomes like '%li%'.
            selstr += " and username like '%" & t_customername.Text.Replace("'", "''") & "%'"
        End If
        '客户手机
        If Not t_customertel.Text = "" Then
            selstr += " and linktel='" & t_customertel.Text.Replace("'", "''") & "'"
        End If
        '录入日期
        If Not t_inptDate1.Text = "" Then
            selstr += " and inpttime >= '" & t_inptDate1.Text.Replace("'", "''") & "'"
        End If
        If Not t_inptDate2.Text = "" Then
            ' Adding one day with a strict less-than keeps the whole end day inside the range.
            selstr += " and inpttime < '" & t_inptDate2.DateTime.AddDays(1).ToString("yyyyMMdd HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "'"
        End If
        Me.DialogResult = Windows.Forms.DialogResult.Yes
    End Sub

    Private Sub b_quit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_quit.Click
        Me.DialogResult = Windows.Forms.DialogResult.No
    End Sub
End Class
