''' <summary>
''' Form that creates or edits a customer record through DA_Customer and DA_Proc. On load, a
''' non-empty ID fills the text boxes from the matching row and locks the user id box. The save
''' handler validates the inputs and checks for a duplicate user id only when ID is empty, then
''' either inserts through SaveCustomer or updates the row matching ID. The c_auto check box decides
''' whether the user id is typed in, and a successful save sets DialogResult to Yes for the caller.
''' </summary>
Public Class frmAddCustomer
    Inherits _lanteFen.FormCss

    Dim pi As _lanteFen.PublicInfo
    Dim strop As _lanteFen.StrOp
    Dim da As New _tortaRel.DA_Customer
    Dim proc As New _tortaRel.DA_Proc

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub frmAddCustomer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            If ID <> "" Then
                Dim ds As DataTable = da.Info("*", " and id=" & ID, "")
                If ds.Rows.Count > 0 Then
                    With ds.Rows(0)
                        t_userid.Text = .Item("userid").ToString
                        t_userid.ReadOnly = True
                        t_userpwd.Text = .Item("userpwd").ToString
                        t_customername.Text = .Item("username").ToString
                        t_customertel.Text = .Item("linktel").ToString
                        t_content.Text = .Item("remark").ToString
                    End With

                End If
            End If
        Catch ex As Exception
            ' After a failed load, saving stays disabled, and only the save handler's Finally
            ' block turns it back on.
            b_save.Enabled = False
            MsgBox("读取客户信息失败！" & ex.Message, 0, "56云提示")
        End Try

    End Sub

    Private Sub b_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_save.Click
        Dim userid As String = t_userid.Text.Trim.ToLower
        Dim userpwd As String = t_userpwd.Text.Trim
        Dim customername As String = t_customername.Text.Trim
        Dim customertel As String = t_customertel.Text.Trim
        Dim remark As String = t_content.Text.Trim

        ' Name and remark pass through both filters here, while the update further down doubles
        ' single quotes only for password and phone.
        customername = _lanteFen.StrOp.UrlFilter(_lanteFen.StrOp.ReplaceYH(customername))
        remark = _lanteFen.StrOp.UrlFilter(_lanteFen.StrOp.ReplaceYH(remark))

        Dim isAuto As Integer
        ' IIf returns the string "1" or "0", which is converted to Integer on assignment.
        isAuto = IIf(c_auto.Checked, "1", "0")
        If isAuto = 0 Then
            If userid = "" Then
                MsgBox("客户编号不能为空！", 0, "56云提示")
                Exit Sub
            Else
                If _lanteFen.StrOp.Vaild(userid, 7, "客户编号") = False Then Exit Sub
            End If
            ' The duplicate check runs only for a new record, since the update never writes the
            ' user id.
            If ID = "" Then
                If proc.Get_CompanyCustomer(_lanteFen.PublicInfo.CompanyNo, userid) = 1 Then
                    t_userid.Focus()
                    MsgBox("客户编号已经存在，不能重复！", 0, "56云提示")
                    Exit Sub
                End If
            End If
        Else
            ' With c_auto checked, the user id checks are skipped and the string "1" is passed as
            ' the user id.
            userid = 1
        End If

        If customername = "" Then
            MsgBox("客户名称不能为空！", 0, "提示")
            Exit Sub
        End If

        If _lanteFen.StrOp.Vaild(customertel, 4, "客户手机") = False Then
            Exit Sub
        End If
        ' An empty password becomes a random six-digit number: four random bytes form a UInt32,
        ' mod 899999 gives 0 to 899998, plus 100000 gives 100000 to 999998. For example, 1000000
        ' mod 899999 is 100001, giving 200001.
        If userpwd = "" Then
            Dim rng As New System.Security.Cryptography.RNGCryptoServiceProvider
            Dim buf(3) As Byte
            rng.GetBytes(buf)
            userpwd = CStr(100000 + (BitConverter.ToUInt32(buf, 0) Mod 899999UI))
        Else
            If _lanteFen.StrOp.Vaild(userpwd, 8, "查询密码") = False Then Exit Sub
        End If

        Me.Cursor = Windows.Forms.Cursors.WaitCursor
        ' The Finally block always restores the button and cursor, even when saving throws.
        b_save.Enabled = False
        Try
            If ID = "" Then
                Dim res As Integer
                res = da.SaveCustomer(userid, userpwd, customername, customertel, remark, _lanteFen.PublicInfo.CompanyNo, _lanteFen.PublicInfo.CompanyName, _lanteFen.PublicInfo.UserName)
                ' Only a result of 1 counts as success; any other value leaves the dialog open.
                If res = 1 Then
                    MsgBox("保存成功！", 0, "56云提示")
                    Me.DialogResult = DialogResult.Yes
                Else
                    MsgBox("保存失败！", 0, "56云提示")
                End If
            Else
                ' The update's result is not checked, so reaching the next line without an
                ' exception counts as success.
                da.Update("username='" & customername & "',userpwd='" & Replace(userpwd, "'", "''") & "',linktel='" & Replace(customertel, "'", "''") & "',remark='" & remark & "'", " id='" & ID & "'")
                MsgBox("保存成功！", 0, "56云提示")
                Me.DialogResult = DialogResult.Yes
            End If
        Catch ex As Exception
            MsgBox("保存失败！" & ex.Message, 0, "56云提示")
        Finally
            b_save.Enabled = True
            Me.Cursor = Windows.Forms.Cursors.Default
        End Try

    End Sub

    Private Sub b_quit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_quit.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub c_auto_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c_auto.CheckedChanged
        ' Only a new record reacts to the check box, so a loaded user id stays read-only.
        If ID = "" Then
            If c_auto.Checked Then
                t_userid.Text = ""
                t_userid.ReadOnly = True
            Else
                t_userid.ReadOnly = False
            End If
        End If
    End Sub
End Class
