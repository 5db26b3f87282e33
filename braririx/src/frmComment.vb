' Dialog that posts one comment as a BBS row. The caller sets proNo and proName, and the user
' types text and picks a type in r_type; b_comment then inserts the row and returns Yes. Cancel
' disposes the form without setting a result.
Imports _lanteFen

Public Class frmComment

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

        '在 InitializeComponent() 调用后添加任何初始化

    End Sub

    Public proNo As String
    Public proName As String
    Dim db_bbs As New _tortaRel.DA_BBS

    Private Sub b_comment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_comment.Click
        Try
            ' Input made only of whitespace counts as empty.
            If t_remark.Text.TrimEnd = "" Then
                MsgBox("请输入互动内容", MsgBoxStyle.Information, "温馨提示")
                t_remark.Focus()
                Exit Sub
            End If
            Dim typeno As String
            Dim typename As String
            Dim title As String
            Dim context As String
            Dim opman As String
            Dim istopic As String
            Dim inptman As String
            Dim softNo As String

            ' If no type is selected, this lookup throws and the Catch shows the error.
            typeno = r_type.Properties.Items.Item(r_type.SelectedIndex).Value
            typename = r_type.Properties.Items.Item(r_type.SelectedIndex).Description
            title = t_remark.Text
            context = t_remark.Text
            ' With an empty Name and a UserName of 13800001234, opman names the user with phone
            ' ending 1234.
            opman = IIf(PublicInfo.Name = "", "手机尾号为" & Microsoft.VisualBasic.Right(PublicInfo.UserName, 4) & "的用户", PublicInfo.Name)
            istopic = 1
            inptman = PublicInfo.UserNo
            softNo = ""
            ' Quotes are doubled to keep values inside the SQL literals; title and context both
            ' hold the whole remark.
            db_bbs.update(" insert into [braririx].dbo.BBS (kindNo,kindName,typeno, typename, title, context, opman, istopic, inptman) " & _
            "values ('" & Replace(proNo, "'", "''") & "','" & Replace(proName, "'", "''") & "','" & Replace(typeno, "'", "''") & "','" & Replace(typename, "'", "''") & "','" & Replace(title, "'", "''") & "','" & Replace(context, "'", "''") & "','" & Replace(opman, "'", "''") & "','" & istopic & "','" & Replace(inptman, "'", "''") & "') ")
            MsgBox("添加互动信息成功！")
            ' Setting DialogResult closes the modal dialog and hands Yes to the caller.
            DialogResult = Windows.Forms.DialogResult.Yes
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub b_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_Cancel.Click
        Me.Dispose()
    End Sub
End Class
