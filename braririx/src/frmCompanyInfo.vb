Imports _lanteFen
Imports _tortaRel


''' <summary>
''' Edits the current company's profile. On load, it reads the company row selected by
''' PublicInfo.CompanyNo into the text boxes. On save, it validates the input, writes the values
''' back to that company row, and copies the new company name to the current user's row and to order
''' rows of the same company. Both handlers rely on the shared PublicInfo values, and saving also
''' updates PublicInfo.CompanyName.
''' </summary>
Public Class frmCompanyInfo
    Inherits _lanteFen.FormCss

    Sub New()
        MyBase.New()

        'Windows 窗体设计器支持所必需的
        InitializeComponent()

    End Sub

    '定义变量
    Private StrOp As _lanteFen.StrOp = New _lanteFen.StrOp
    Private da As _tortaRel.DA_CompanyInfo = New _tortaRel.DA_CompanyInfo
    Private db_user As _tortaRel.DA_UserInfo = New _tortaRel.DA_UserInfo
    Private db_track As _tortaRel.DA_TrackInfo = New _tortaRel.DA_TrackInfo
    Private PI As _lanteFen.PublicInfo = New _lanteFen.PublicInfo     '记录公共信息

    Private Sub frmCompanyInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only these four boxes get a length limit; the phone and email boxes are left unlimited
        ' here.
        t_company.SetTextLength(100)
        t_companyaddr.SetTextLength(200)
        t_web.SetTextLength(50)
        t_fax.SetTextLength(50)
        ' Only the first matching row is shown; when no row matches, the boxes stay empty.
        Dim dt As DataTable = da.Info("*", " and companyno = '" & PublicInfo.CompanyNo & "'", "")
        If dt.Rows.Count > 0 Then
            With dt.Rows(0)
                t_company.SetText(.Item("companyName"))
                t_companyaddr.SetText(.Item("companyaddr"))
                t_tel.SetText(.Item("linktel"))
                t_mail.SetText(.Item("email"))
                t_web.SetText(.Item("weburl"))
                t_fax.SetText(.Item("fax"))
            End With
        End If
    End Sub

    Private Sub b_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_save.Click
        ' Without a logged-in user and company, nothing is written and no message is shown.
        If PublicInfo.UserName = "" OrElse PublicInfo.CompanyNo = "" Then Exit Sub
        If Not IsValid() Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        ' Each field goes through StrOp.ReplaceYH before being put into the update strings; the
        ' same company value is reused in all three updates and in PublicInfo.
        Dim company As String = StrOp.ReplaceYH(t_company.GetText())
        Dim companyaddr As String = StrOp.ReplaceYH(t_companyaddr.GetText())
        Dim tel As String = StrOp.ReplaceYH(t_tel.GetText())
        Dim web As String = StrOp.ReplaceYH(t_web.GetText())
        Dim mail As String = StrOp.ReplaceYH(t_mail.GetText())
        Dim fax As String = StrOp.ReplaceYH(t_fax.GetText())
        ' Only rows not flagged isdel are changed, in the company table first, then the user row
        ' matched by mob, then the orders.
        da.Update("  companyName='" & company & "', companyaddr='" & companyaddr & "', linktel='" & tel & "', weburl='" & web & "', fax='" & fax & "', email='" & mail & "' ", " isdel=0 and companyno='" & PublicInfo.CompanyNo & "'")
        db_user.Update("  company = '" & company & "' ", " isdel = 0 and mob = '" & PublicInfo.UserName & "'")
        db_track.Update_Order(" companyname='" & company & "'", " isdel=0 and companyno='" & PublicInfo.CompanyNo & "'")
        PublicInfo.CompanyName = company
        Me.Cursor = Cursors.Default
        MsgBox("保存成功！", MsgBoxStyle.OkOnly, "56云提示")
        ' With ShowDialog, this closes the form and tells the caller the save succeeded.
        Me.DialogResult = DialogResult.Yes
    End Sub

    ''' <summary>
    ''' Checks run in order and stop at the first failure; company name and phone are required,
    ''' email only when filled.
    ''' </summary>
    Private Function IsValid() As Boolean
        If t_company.GetText().Length = 0 Then
            t_company.Focus()
            MsgBox("公司名称不能为空!", MsgBoxStyle.OkOnly, "56云提示")
            Return False
        End If
        If t_tel.GetText().Length = 0 Then
            t_tel.Focus()
            MsgBox("客服电话不能为空!", MsgBoxStyle.OkOnly, "56云提示")
            Return False
        End If
        ' Always true at this point, since an empty phone already returned False.
        If t_tel.GetText().Length > 0 Then
            If Not StrOp.Vaild(t_tel.GetText(), 4, "客服电话") Then
                Return False
            End If
        End If
        If t_mail.GetText().Length > 0 Then
            If Not StrOp.Vaild(t_mail.GetText(), 2, "公司邮箱") Then
                Return False
            End If
        End If
        Return True
    End Function

    Private Sub b_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_cancel.Click
        Me.Close()
    End Sub
End Class
