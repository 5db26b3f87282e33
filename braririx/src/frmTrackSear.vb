' Collects search criteria from the text boxes into a SQL condition fragment held in a public
' string, which the caller reads once the dialog closes with Yes. Each filled field adds one
' clause with its single quotes doubled.
Imports DevExpress.XtraEditors.Controls
Public Class frmTrackSear
    Inherits _lanteFen.FormCss
#Region " Windows 窗体设计器生成的代码 "

    Public Sub New()
        MyBase.New()
        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()
        'Windows 窗体设计器生成的代码在 InitializeComponent() 调用之后添加。
    End Sub

#End Region

    ''' <summary>
    ''' Starts empty and is only ever appended to. Each clause begins with " and ", so the text fits
    ''' only after an existing condition.
    ''' </summary>
    Public selstr As String = ""

    Private Sub frmTrackSear_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub


    Private Sub b_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_save.Click
        If t_transno.Text <> "" Then
            selstr = selstr & " and transno='" & t_transno.Text.Replace("'", "''") & "'"
        End If

        If t_userid.Text.Trim() <> "" Then
            selstr = selstr & " and userid='" & t_userid.Text.Replace("'", "''") & "'"
        End If
        If t_customername.Text.Trim() <> "" Then
            ' The name matches anywhere in the column through LIKE with wildcards on both sides.
            ' The other text fields are exact matches.
            selstr = selstr & " and username like '%" & t_customername.Text.Replace("'", "''") & "%'"
        End If

        If t_customertel.Text <> "" Then
            selstr = selstr & " and usertel='" & t_customertel.Text.Replace("'", "''") & "'"
        End If

        If t_inptDate1.Text <> "" Then
            selstr = selstr & " and inpttime >= '" & t_inptDate1.Text.Replace("'", "''") & "'"
        End If

        If t_inptDate2.Text <> "" Then
            ' Adding a day and comparing with < takes in the whole end day. An end date at
            ' midnight becomes midnight of the following day.
            selstr = selstr & " and inpttime < '" & t_inptDate2.DateTime.AddDays(1).ToString("yyyyMMdd HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "'"
        End If
        Me.DialogResult = DialogResult.Yes
    End Sub

    Private Sub b_quit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_quit.Click
        ' Closes the dialog without setting a Yes result.
        Me.DialogResult = DialogResult.No
    End Sub
End Class
