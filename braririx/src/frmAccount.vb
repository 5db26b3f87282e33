#Region " 注册用户界面  "

''' <summary>
''' Form where the signed-in user edits a personal profile and, separately, a company profile. Each
''' part has its own save button. Province, city and county are chosen through three combos, and
''' each choice refills the list below it.
''' </summary>
Public Class frmAccount
    Inherits _lanteFen.FormCss
    Private StrOp As New _lanteFen.StrOp
#Region " xpTech Code "

#End Region

#Region "Private use"
    Private area As New _56BusinessFacade.BF_Area
    Private da As New _tortaRel.DA_UserInfo
    Private db_company As New _tortaRel.DA_CompanyInfo
    Private db_track As New _tortaRel.DA_TrackInfo
    Private PI As New _lanteFen.PublicInfo
    ''' <summary>
    ''' Shared by the load handler and both area handlers, so it holds the result of whichever area
    ''' lookup ran last.
    ''' </summary>
    Private dtArea As DataTable = New DataTable
    Private idStr As String = ""
#End Region
    Private yunmsg As New yunmessage1.Message
    Private Sub frmAccount_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Caps how much text each box accepts before any stored values are written into them.
        t_company.SetTextLength(100)
        t_companyaddr.SetTextLength(200)
        t_web.SetTextLength(50)
        t_fax.SetTextLength(50)
        t_name.SetTextLength(8)
        ' An empty entry is put at index 0 and the box shows the province placeholder, because
        ' IsValid treats that exact text as "not chosen".
        dtArea = area.initProvince
        StrOp.InitComBox(c_DeptProvince, dtArea, 0)
        c_DeptProvince.Properties.Items.Insert(0, "")
        c_DeptProvince.Text = "--省份--"
        ' Looks up the user row whose mob column equals PI.UserName and uses only the first match.
        ' If nothing matches, the profile fields stay blank.
        Dim dtInfo As DataTable = da.Info("*", " and mob = '" & PI.UserName & "'", "")
        If dtInfo.Rows.Count > 0 Then
            Dim drInfo As DataRow = dtInfo.Rows(0)
            t_name.SetText(drInfo("name"))
            t_mob.Text = drInfo("mob")
            t_tel.SetText(drInfo("tel"))
            t_mail.SetText(drInfo("email"))
            t_qq.SetText(drInfo("qq"))
            t_opmain.Text = drInfo("mainop")
            ' A stored 0 ticks the first radio and any other value ticks the second. b_reg_Click
            ' writes the same 0/1 mapping back.
            If drInfo("membertype") = 0 Then
                r_membertype1.Checked = True
            Else
                r_membertype2.Checked = True
            End If
            ' A stored value that matches neither literal leaves both radios unchecked. Saving
            ' then stores the second literal, because the save only tests r_man.
            r_man.Checked = IIf(drInfo("sex") = "先生", True, False)
            r_woman.Checked = IIf(drInfo("sex") = "女士", True, False)
            c_DeptProvince.Text = drInfo("province")
            c_DeptPrefecture.Text = drInfo("prefecture")
            c_DeptCounty.Text = drInfo("county")
            drInfo = Nothing
        End If
        ' The company panel is shown and filled only when a company number is already set.
        If _lanteFen.PublicInfo.CompanyNo = "" Then
            x_company.Visible = False
        Else
            x_company.Visible = True
            Dim dtCompany As DataTable = db_company.Info("*", " and companyno = '" & _lanteFen.PublicInfo.CompanyNo & "'", "")
            If dtCompany.Rows.Count > 0 Then
                Dim drInfo As DataRow = dtCompany.Rows(0)
                t_company.SetText(drInfo("companyName"))
                t_companyaddr.SetText(drInfo("companyaddr"))
                t_companytel.SetText(drInfo("linktel"))
                t_companymail.SetText(drInfo("email"))
                t_web.SetText(drInfo("weburl"))
                t_fax.SetText(drInfo("fax"))
                drInfo = Nothing
            End If
        End If
    End Sub

    Private Sub b_reg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_reg.Click
        If Not IsValid() Then
            Return
        End If
        Me.Cursor = Cursors.WaitCursor
        Dim Membertype As String
        ' The name goes through UrlFilter and has its quotes doubled at each place it is used.
        ' PI.Name receives the filtered but undoubled value.
        Dim name As String = t_name.GetText.Trim
        Dim company As String
        Dim sex As String = IIf(r_man.Checked, "先生", "女士")
        ' Doubling single quotes lets each value sit inside the quoted string literals of the
        ' update text built below.
        Dim tel As String = t_tel.GetText.Replace("'", "''")
        Dim qq As String = t_qq.GetText.Replace("'", "''")
        Dim mail As String = t_mail.GetText.Replace("'", "''")
        Dim province As String = c_DeptProvince.Text.Replace("'", "''")
        Dim prefecture As String = c_DeptPrefecture.Text.Replace("'", "''")
        Dim county As String = c_DeptCounty.Text.Replace("'", "''")
        Dim mainop As String = t_opmain.Text.Replace("'", "''")
        name = _lanteFen.StrOp.UrlFilter(name)
        ' The company label is the province, then the role word, then the name. For example,
        ' province "A" and name "Li" with the first radio checked give "A车主Li".
        If r_membertype1.Checked Then '车主
            Membertype = 0
            company = province & "车主" & name.Replace("'", "''")
        Else '货主
            Membertype = 1
            company = province & "货主" & name.Replace("'", "''")
        End If
        ' Two records are updated with the same field values, each filtered by isdel = 0 and the
        ' current userno. The first is the user row; the second names the company as Company and
        ' the person as LinkMan. Membertype is a String, so it holds "0" or "1".
        da.Update(" name = '" & name.Replace("'", "''") & "',sex = '" & sex & "', tel = '" & tel & "', qq = '" & qq & "', email  = '" & mail & "', province = '" & province & "', prefecture = '" & prefecture & "' ,county  = '" & county & "' ,membertype  = '" & Membertype & "' ,mainop  = '" & mainop & "' ", " isdel = 0 and userno = '" & PI.UserNo & "'")
        da.UpdateYunMember("Company = '" & company & "',LinkMan = '" & name.Replace("'", "''") & "', tel = '" & tel & "', qq = '" & qq & "', email  = '" & mail & "', province = '" & province & "', prefecture = '" & prefecture & "' ,county  = '" & county & "' ,membertype  = '" & Membertype & "' ,mainop  = '" & mainop & "' ", " isdel=0 and userno='" & PI.UserNo & "'")
        Me.Cursor = Cursors.Default
        PI.Name = name
        MsgBox("修改成功！", MsgBoxStyle.OkOnly, "56云提示")
        ' Setting DialogResult closes the form when it is shown modally and tells the caller the
        ' profile was saved.
        Me.DialogResult = Windows.Forms.DialogResult.Yes
    End Sub

    Private Sub b_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_cancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.No
    End Sub
    Private Function IsValid() As Boolean


        ' Fails only when the location is partly filled. At least one box must show its
        ' placeholder while not all three do. For example, province chosen with city still
        ' "--城市--" is rejected. All three placeholders pass, and so do three real values. An empty
        ' city or county text is not a placeholder, so it counts as filled.
        If (c_DeptProvince.Text = "--省份--" Or c_DeptPrefecture.Text = "--城市--" Or c_DeptCounty.Text = "--地区--") And (c_DeptProvince.Text <> "--省份--" Or c_DeptPrefecture.Text <> "--城市--" Or c_DeptCounty.Text <> "--地区--") Then
            MsgBox("请正确填写完整所在地！", MsgBoxStyle.OkOnly, "56云提示")
            Return False
        End If
        If t_tel.Text.Trim.Length > 0 Then
            ' Focus moves to the field before the check, so a failing value is left focused. An
            ' empty field skips the check entirely.
            t_tel.Focus()
            If Not StrOp.Vaild(t_tel.Text, 4, "联系方式") Then
                Return False
            End If
        End If
        If Not String.IsNullOrEmpty(t_qq.Text.Trim()) Then
            t_qq.Focus()
            If Not StrOp.Vaild(t_qq.Text, 5, "QQ号码") Then
                Return False
            End If
        End If

        Return True
    End Function

    Private Sub c_DeptProvince_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c_DeptProvince.SelectedIndexChanged
        Try
            ' Reloads the city list for the chosen province, puts the city placeholder at index 0
            ' and selects it. A lookup error is shown as a message and the old list stays.
            dtArea = area.initPrefecture(c_DeptProvince.Text)
            StrOp.InitComBox(c_DeptPrefecture, dtArea, 0)
            c_DeptPrefecture.Properties.Items.Insert(0, "--城市--")
            c_DeptPrefecture.Text = "--城市--"
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub c_DeptPrefecture_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c_DeptPrefecture.SelectedIndexChanged
        Try
            ' Counties are looked up by both the province text and the city text.
            dtArea = area.initCounty(c_DeptProvince.Text, c_DeptPrefecture.Text)
            StrOp.InitComBox(c_DeptCounty, dtArea, 0)
            c_DeptCounty.Properties.Items.Insert(0, "--地区--")
            c_DeptCounty.Text = "--地区--"
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub b_SaveCompany_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_SaveCompany.Click
        ' Without a signed-in user name, nothing is saved and no message is shown.
        If _lanteFen.PublicInfo.UserName = "" Then Return
        If Not IsValidCompany() Then Return
        ' Each field passes through StrOp.ReplaceYH before it is placed in the update text.
        Dim CompanyName As String = _lanteFen.StrOp.ReplaceYH(t_company.GetText())
        Dim companyaddr As String = _lanteFen.StrOp.ReplaceYH(t_companyaddr.GetText())
        Dim companytel As String = _lanteFen.StrOp.ReplaceYH(t_companytel.GetText())
        Dim companyweb As String = _lanteFen.StrOp.ReplaceYH(t_web.GetText())
        Dim companymail As String = _lanteFen.StrOp.ReplaceYH(t_companymail.GetText())
        Dim companyfax As String = _lanteFen.StrOp.ReplaceYH(t_fax.GetText())
        Try
            Me.Cursor = Cursors.WaitCursor
            ' When no company exists yet, one is created from the user name and company name. The
            ' returned number becomes the shared CompanyNo. An empty result aborts, and Finally
            ' still resets the cursor.
            If _lanteFen.PublicInfo.CompanyNo = "" Then
                Dim proc As New _tortaRel.DA_Proc
                _lanteFen.PublicInfo.CompanyNo = proc.SaveCompanyInfo(PI.UserName, CompanyName)
                If _lanteFen.PublicInfo.CompanyNo = "" Then
                    MsgBox("对不起，无法生成公司信息！", MsgBoxStyle.Information, "温馨提示")
                    Return
                End If
            End If
            ' Three updates run in order: the company row, the companyname on track orders with
            ' the same company number, and the company column of the user row matched by mob.
            db_company.Update("  companyName='" & CompanyName & "', companyaddr='" & companyaddr & "', linktel='" & companytel & "', weburl='" & companyweb & "', fax='" & companyfax & "', email='" & companymail & "' ", " isdel=0 and companyno='" & _lanteFen.PublicInfo.CompanyNo & "'")
            db_track.Update_Order(" companyname='" & CompanyName & "'", " isdel=0 and companyno='" & _lanteFen.PublicInfo.CompanyNo & "'")
            da.Update("  company = '" & CompanyName & "' ", " isdel = 0 and mob = '" & _lanteFen.PublicInfo.UserName & "'")
            _lanteFen.PublicInfo.CompanyName = CompanyName
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "温馨提示")
            ' Returning here skips the success message and the dialog result. The Finally block
            ' still runs.
            Return

        Finally
            Me.Cursor = Cursors.Default
        End Try
        MsgBox("保存成功！", MsgBoxStyle.OkOnly, "56云提示")
        Me.DialogResult = Windows.Forms.DialogResult.Yes
    End Sub
    Private Function IsValidCompany() As Boolean
        ' Company name and service phone are required. The email is validated only when something
        ' was entered.
        If t_company.GetText.Length = 0 Then
            t_company.Focus()
            MsgBox("公司名称不能为空!", MsgBoxStyle.OkOnly, "56云提示")
            Return False
        End If
        If t_companytel.GetText.Length = 0 Then
            t_companytel.Focus()
            MsgBox("客服电话不能为空!", MsgBoxStyle.OkOnly, "56云提示")
            Return False
        End If
        If t_companytel.GetText.Length > 0 Then
            If Not StrOp.Vaild(t_companytel.GetText, 4, "客服电话") Then
                Return False
            End If
        End If
        If t_companymail.GetText.Length > 0 Then
            If Not StrOp.Vaild(t_companymail.GetText, 2, "公司邮箱") Then
                Return False
            End If
        End If
        Return True
    End Function

    Private Sub b_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_Exit.Click
        ' Closes the form without setting a dialog result, unlike the two save buttons.
        Me.Close()
    End Sub
End Class
#End Region
