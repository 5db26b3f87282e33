Imports System.Data.SqlClient
Imports _lanteFen
''' <summary>
''' Form for adding a new track order or editing an existing one, chosen by whether ID is empty. On
''' load it fills the customer lookup, and in edit mode it copies the stored order into the
''' controls. Saving validates the input and splits the customer box into code and name. It looks up
''' the cloud-tracking account and query password in the shared PublicInfo.CustomerDT, then either
''' calls SaveTrackOrder or runs a hand-built UPDATE. Customer-box events and the add-customer link
''' keep that box, the phone box and CustomerDT in step.
''' </summary>
Public Class frmAddTrackOrder
    Dim da As New _tortaRel.DA_TrackInfo
    Dim da_Customer As New _tortaRel.DA_Customer
    Dim bf_trackinfo As New _56BusinessFacade.BF_TrackInfo
    Dim pi As _lanteFen.PublicInfo
    Dim pc As New _lanteFen.PublicClass
    Dim strop As New _lanteFen.StrOp

	Public Sub New()
		MyBase.New()

		'This call is required by the Windows Form Designer.
		InitializeComponent()

		'Add any initialization after the InitializeComponent() call

	End Sub

    Private Sub frmAddTrackOrder_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        bf_trackinfo.InitCustomer(t_customer)
        If ID = "" Then
            Me.Text = "新增订单信息"
        Else
            Me.Text = "编辑订单信息"
            ' The ID is appended to the filter text, and only the first returned row is used.
            Dim dt As DataTable = da.Info_Order("*", " and id=" & ID, "")
            If dt.Rows.Count > 0 Then
                With dt.Rows(0)
                    t_transno.Text = .Item("transno")
                    t_ordername.Text = .Item("ordername")
                    ' Uses the "code/name" form that the save and Leave handlers split back with
                    ' StrOp.LeftStr and RightStr.
                    t_customer.Text = .Item("userid") & "/" & .Item("username")
                    t_customertel.Text = .Item("usertel")
                    t_remark.Text = .Item("remark")
                    c_needPwd.Checked = CBool(.Item("needpwd"))
                End With
            End If
        End If
    End Sub
    
    Private Sub b_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_save.Click
        If Not IsValid() Then
            Exit Sub
        End If
        ' TransNo is never filled here, so a new order is always sent an empty transport number.
        Dim TransNo As String = ""
        Dim CustomerNo, CustomerPW, needpwd As String
        
        Dim OrderName As String = t_ordername.Text
        Dim UserId As String = strop.LeftStr(t_customer.Text)
        Dim UserName As String = strop.RightStr(t_customer.Text)
        Dim UserTel As String = t_customertel.Text
        ' The flag is stored as the string "1" or "0".
        needpwd = IIf(c_needPwd.Checked, "1", "0")
        ' If no customer row matches, CustomerNo and CustomerPW are left as Nothing.
        Dim arr_cust() As DataRow = PublicInfo.CustomerDT.Select("客户编号='" & UserId & "'")
        If arr_cust.Length > 0 Then
            CustomerNo = arr_cust(0).Item("云跟踪专用帐号")
            CustomerPW = arr_cust(0).Item("查询密码")
        End If
        Dim [Operator] As String = PublicInfo.UserName
        Dim Remark As String = t_remark.Text
        ' Only OrderName and Remark go through ReplaceYH; the other text fields are escaped in the
        ' UPDATE by doubling single quotes.
        OrderName = StrOp.ReplaceYH(OrderName)
        Remark = StrOp.ReplaceYH(Remark)
        If OrderName Is Nothing Then OrderName = ""
        If Remark Is Nothing Then Remark = ""
        ' The button stays disabled until the Finally block runs, which blocks a second click
        ' while saving. Finally also runs on the Exit Sub below.
        Cursor = Cursors.WaitCursor
        b_save.Enabled = False
        Try
            If ID = "" Then '新增
                Dim result As String = da.SaveTrackOrder(PublicInfo.CompanyNo, PublicInfo.CompanyName, OrderName, TransNo, CustomerNo, UserId, CustomerPW, UserName, UserTel, Remark, [Operator], needpwd)
                ' Only the exact result "1" counts as success. Anything else leaves DialogResult
                ' unset, so the form stays open for a retry.
                Select Case result
                    Case "1"
                        MsgBox("保存成功！", MsgBoxStyle.DefaultButton1, "货讯提示")
                        Me.DialogResult = DialogResult.Yes
                    Case Else
                        MsgBox("发布失败，请重新发布！", MsgBoxStyle.DefaultButton1, "货讯提示")
                        Exit Sub
                End Select
            Else
                ' Rows with isdel other than 0 are not updated.
                Dim strSql As String = " update [braririx].dbo.trackorder set customerno='" & Replace(CustomerNo, "'", "''") & "',ordername='" & OrderName & "',remark='" & Remark & "',userid='" & Replace(UserId, "'", "''") & "',username='" & Replace(UserName, "'", "''") & "',usertel='" & Replace(UserTel, "'", "''") & "',userpwd='" & Replace(CustomerPW, "'", "''") & "',needpwd='" & needpwd & "' where isdel=0 and id='" & ID & "'"
                da.Update(strSql)
                Dim bf As New _56BusinessFacade.BF_User
                ' An edit also writes a member score record, which the add branch does not do.
                bf.SaveMemberScoreRecord(PublicInfo.UserNo, PublicInfo.UserName, "5", "录入云跟踪信息", 3)
                MsgBox("编辑成功！", MsgBoxStyle.DefaultButton1, "货讯提示")
                Me.DialogResult = DialogResult.Yes
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.DefaultButton1, "货讯提示")
        Finally
            b_save.Enabled = True
            Cursor = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' Checks run in order and stop at the first failure, focusing the offending box. The phone is
    ''' checked only when it is non-empty.
    ''' </summary>
    Private Function IsValid() As Boolean
        If t_ordername.Text.Trim = "" Then
            t_ordername.Focus()
            MsgBox("订单名称不能为空", MsgBoxStyle.OKOnly, "货讯提示")
            Return False
        End If
        If t_customer.Text.Trim = "" Then
            t_customer.Focus()
            MsgBox("订单客户不能为空", MsgBoxStyle.OKOnly, "货讯提示")
            Return False
        End If
        If t_customertel.Text <> "" Then
            If strop.Vaild(t_customertel.Text, 4, "客户手机") = False Then
                Return False
            End If
        End If
        Return True
    End Function
    Private Sub b_quit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_quit.Click
        Me.Close()
        ' The form is disposed right after closing, so it cannot be shown again.
        Me.Dispose()
    End Sub

    Private Sub t_customer_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles t_customer.KeyUp
        ' The popup menu is refreshed on every key release in the customer box.
        pc.SelectPopMenu(t_customer)
    End Sub

    Private Sub t_customer_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_customer.Leave
        If t_customer.Text.Trim = "" Then Exit Sub
        ' An unknown customer code clears both boxes. IsValid then rejects the empty customer when
        ' saving.
        Dim arr() As DataRow = PublicInfo.CustomerDT.Select("客户编号='" & strop.LeftStr(t_customer.Text) & "'")
        If arr.Length > 0 Then
            Me.t_customertel.Text = arr(0).Item("联系方式")
        Else
            t_customer.Text = ""
            t_customertel.Text = ""
            Exit Sub
        End If
    End Sub

    Private Sub b_addcustomer_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles b_addcustomer.LinkClicked
        Dim f As New frmAddCustomer
        If f.ShowDialog() = DialogResult.Yes Then
            ' The column aliases must match the names that the Select filters and Item lookups in
            ' this form use. Because rows are ordered by id descending, Rows(0) is taken to be the
            ' customer just added.
            PublicInfo.CustomerDT = da_Customer.Info(" id,userid 客户编号,username as 客户名称,customerno '云跟踪专用帐号',userpwd 查询密码,linktel as 联系方式,remark as 备注  ", " and companyno ='" & PublicInfo.CompanyNo & "'", " order by id desc ")
            bf_trackinfo.InitCustomer(t_customer)
            With PublicInfo.CustomerDT.Rows(0)
                t_customer.Text = .Item("客户编号") & "/" & .Item("客户名称")
            End With
        End If
    End Sub
End Class
