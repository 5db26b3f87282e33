Imports System.Data.SqlClient
Imports _lanteFen
Public Class frmSetCustomer

    Private da As New _tortaRel.DA_TrackInfo
    Private pi As _lanteFen.PublicInfo
    Private pc As New _lanteFen.PublicClass
    Private strop As _lanteFen.StrOp
    Private bf_trackinfo As New _56BusinessFacade.BF_TrackInfo
    ''' <summary>
    ''' Appended verbatim after "where isdel=0" in both updates, so it must be empty or begin with a
    ''' joining condition; when empty, every row with isdel=0 in both tables is changed.
    ''' </summary>
    Public selstr As String = ""

    Public Sub New()
        MyBase.New()

        '该调用是 Windows Form 设计器所必需的。
        InitializeComponent()

        '在 InitializeComponent() 调用之后添加任何初始化

    End Sub 'New

    Private Sub frmSetCustomer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        bf_trackinfo.InitCustomer(t_customer)
    End Sub

    Private Sub b_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_save.Click
        If t_customer.Text = "" Then
            t_customer.Focus()
            MsgBox("客户信息不能为空", , "系统提示")
            Exit Sub
        End If

        Dim customerno As String = ""
        Dim userid As String = ""
        Dim username As String = ""
        Dim usertel As String = ""
        Dim userpwd As String = ""

        ' Combo items are built as "code/name" in DisplayCombox_Customer; the code part is the key
        ' for the lookup below and the name part is written to username.
        userid = strop.LeftStr(t_customer.Text)
        username = strop.RightStr(t_customer.Text)

        Dim rows() As DataRow
        ' Single quotes are doubled so the id cannot break the filter, e.g. O'Neil becomes
        ' 'O''Neil'; only the first matching row is used.
        rows = PublicInfo.CustomerDT.Select("客户编号='" & Replace(userid, "'", "''") & "'")

        If rows.Length > 0 Then
            customerno = rows(0)("云跟踪专用帐号").ToString()
            userpwd = rows(0)("查询密码").ToString()
            usertel = rows(0)("联系方式").ToString()
        Else
            ' No matching code means typed text did not come from the list, so nothing is written.
            MsgBox("客户信息不正确，请重新输入客户信息", , "系统提示")
            Exit Sub
        End If

        Dim strSql As String = ""
        ' Both statements go into one batch with the same values and the same selstr filter, so
        ' trackdetail and trackorder are sent to da.Update together.
        strSql = " update [braririx].dbo.trackdetail set customerno='" & Replace(customerno, "'", "''") & _
            "',userid='" & Replace(userid, "'", "''") & _
            "',username='" & Replace(username, "'", "''") & _
            "',usertel='" & Replace(usertel, "'", "''") & _
            "',userpwd='" & Replace(userpwd, "'", "''") & _
            "' where isdel=0 " & selstr

        strSql += " update [braririx].dbo.trackorder set customerno='" & Replace(customerno, "'", "''") & _
            "',userid='" & Replace(userid, "'", "''") & _
            "',username='" & Replace(username, "'", "''") & _
            "',usertel='" & Replace(usertel, "'", "''") & _
            "',userpwd='" & Replace(userpwd, "'", "''") & _
            "' where isdel=0 " & selstr

        da.Update(strSql)
        ' Yes is set only after the update call, so the caller can treat Yes as "saved"; quit
        ' returns No.
        Me.DialogResult = DialogResult.Yes

    End Sub

    Private Sub b_quit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_quit.Click
        Me.DialogResult = DialogResult.No
    End Sub

    Private Sub t_customer_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles t_customer.KeyUp
        pc.SelectPopMenu(t_customer)

    End Sub

    Public Function DisplayCombox_Customer()

        ' Cleared first so repeated calls do not duplicate items.
        t_customer.Properties.Items.Clear()

        If Not PublicInfo.CustomerDT Is Nothing Then
            For i As Integer = 0 To PublicInfo.CustomerDT.Rows.Count - 1
                Dim dr As DataRow
                dr = PublicInfo.CustomerDT.Rows(i)
                t_customer.Properties.Items.Add(dr("客户编号") & "/" & dr("客户名称"))
                dr = Nothing
            Next
            ' Selects the first customer from the refilled list.
            t_customer.SelectedIndex = 0
        End If

    End Function

End Class
