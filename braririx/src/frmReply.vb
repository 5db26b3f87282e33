' Form that posts a reply under a product's forum topic: the caller sets proNo and proName, and
' the form's ID supplies the topic id. On submit it builds one BBS insert statement from those
' values and the current user, runs it through db_bbs, and returns DialogResult.Yes.
Partial Public Class frmReply

    Public Sub New()
        MyBase.New()

        '该调用是 Windows Form 设计器所必需的。
        InitializeComponent()

        '在 InitializeComponent() 调用之后添加任何初始化
    End Sub

    Public proNo As String  '上一个窗体传过来的产品编号
    Public proName As String    '上一个窗体传过来的产品名称
    Private db_bbs As New _tortaRel.DA_BBS  '操作论坛表

    ''' <summary>
    ''' Doubles single quotes so a value can sit inside a quoted SQL literal, e.g. O'Neil becomes
    ''' O''Neil.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

    Private Sub b_comment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_comment.Click
        Try
            If t_remark.Text.Trim = "" Then
                MsgBox("请输入回复内容", MsgBoxStyle.Information, "温馨提示")
                t_remark.Focus()
                Exit Sub
            End If

            Dim type, typename, title, context, opman, istopic, topicid, inptman As String
            type = ""
            typename = ""
            title = t_remark.Text
            context = t_remark.Text
            ' Right keeps the last four characters of the user name, or the whole name if it is
            ' shorter.
            opman = "手机尾号为" + Microsoft.VisualBasic.Right(_lanteFen.PublicInfo.UserName, 4) + "的用户"
            istopic = 0
            topicid = Me.ID
            inptman = _lanteFen.PublicInfo.UserNo
            ' Title and context both hold the reply text, and every value is quoted through
            ' SqlText first.
            db_bbs.update(" insert into [braririx].dbo.BBS (kindNo,kindName,typeno, typename, title, context, opman, istopic, topicid, inptman) values ('" + SqlText(proNo) + "','" + SqlText(proName) + "','" + SqlText(type) + "','" + SqlText(typename) + "','" + SqlText(title) + "','" + SqlText(context) + "','" + SqlText(opman) + "','" + SqlText(istopic) + "','" + SqlText(topicid) + "','" + SqlText(inptman) + "') ")
            MsgBox("回复成功！")
            ' Setting DialogResult closes a modal form and tells the caller the reply was saved.
            DialogResult = DialogResult.Yes
        Catch ex As Exception
            ' Any failure, including the insert, shows the error and leaves the form open.
            MsgBox(Err.Description)
        End Try

    End Sub

    Private Sub b_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_Cancel.Click
        ' Disposes the form without setting DialogResult.
        Me.Dispose()
    End Sub
End Class
