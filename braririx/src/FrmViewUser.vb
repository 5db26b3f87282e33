' Shows one member's profile and the cloud posts that member has published. Load picks one of two
' lookups: by userno, or, when userno is empty, by the form's ID and mobstr. The first table of
' the returned DataSet fills the profile labels from its first row. The second table is trimmed
' and bound to the grid. Grid style events then colour the rows and switch category icons,
' double-click opens the post, a mouse press on the form body drags the window, and hovering the
' level image shows a popup.
Imports _tortaRel
Imports _56BusinessFacade

Public Class frmViewUser
    Inherits _lanteFen.FormCss

    ''' <summary>
    ''' Used with ReleaseCapture in the MouseDown handler so that a press anywhere on the form drags
    ''' it like a title bar.
    ''' </summary>
    Declare Function SendMessage Lib "user32" Alias "SendMessageA" (ByVal hwnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
    Private Declare Sub ReleaseCapture Lib "User32" ()
    ''' <summary>
    ''' WM_NCLBUTTONDOWN with HTCAPTION makes Windows treat the press as a left click on the
    ''' caption, which starts its built-in window move.
    ''' </summary>
    Private Const WM_NCLBUTTONDOWN As Integer = &HA1
    Private Const HTCAPTION As Integer = 2

    '接收传送过来的参数
    Public userno As String = ""
    ''' <summary>
    ''' Read only when userno is empty, and then passed with the form's ID to the lookup.
    ''' </summary>
    Friend mobstr As String = ""

    Dim proc As New DA_Proc
    Dim bf_user As New BF_User

    ''' <summary>
    ''' Shared by all grid rows. RowCellStyle reassigns the category column's editor to one of these
    ''' two for each cell it styles.
    ''' </summary>
    Dim categoryIcons As New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Dim focusedCategoryIcons As New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox


    Private Sub frmViewUser_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Runs before any data is bound, so both icon lists are filled before the grid first draws
        ' a row.
        LoadGridImage()
        Dim DsUserInfo As New DataSet
        ' An empty userno means a lanlerel member, looked up by ID and mobile. That member has no
        ' level or points, so those labels are filled here.
        If userno = "" Then  '56135的会员
            Label12.Text = "会员来源："
            l_memberlevel.Text = "56135会员"
            l_levelimg.Visible = False
            l_memberscore.Text = "无"
            DsUserInfo = proc.Get56135UserYunInfo(Me.ID, mobstr)
        Else
            DsUserInfo = proc.GetUserYunInfo(userno)
        End If

        ' With fewer than two tables nothing is filled, and the labels keep their designer values
        ' or the ones set above.
        If DsUserInfo.Tables.Count > 1 Then
            '基本信息用第一个表
            InitMyInfo(DsUserInfo.Tables(0)) '名片信息要放在控件创建之后
            '云信息用第二个表
            BindUserYunInfo(DsUserInfo.Tables(1))
        End If
    End Sub

    '用户基本信息
    Function InitMyInfo(ByVal dt As DataTable)
        ' An empty result leaves every label unchanged.
        If dt.Rows.Count = 0 Then
            Exit Function
        End If

        Try
            Dim dr As DataRow = dt.Rows(0)

            Dim memberExp, memberlevel As Integer
            ' Photo, level and score are read only for regular members. lanlerel members keep the
            ' texts set in Load.
            If userno <> "" Then   '56135的会员没有会员级别
                memberExp = dr("memberexp")
                ' The photo column is used as an index into il_Photo. An index out of range throws
                ' to the Catch, and the labels below it stay unfilled.
                p_Photo.BackgroundImage = il_Photo.Images(CInt(dr("photo")))
                l_memberlevel.Text = bf_user.GetMemberLevelName(dr("memberlevel"), memberlevel)
                l_memberscore.Text = dr("memberscore")
                ' Levels are 1-based and the image list is 0-based, so level 3 shows image 2.
                l_levelimg.ImageIndex = dr("memberlevel") - 1
            End If
            l_membername.Text = bf_user.GetMemberName(dr("name"), dr("mob"))
            l_mob.Text = dr("mob")
            ' An empty phone or QQ value shows "无" instead of a blank label.
            l_tel.Text = IIf(dr("tel") = "", "无", dr("tel"))
            l_qq.Text = IIf(dr("qq") = "", "无", dr("qq"))

            dr = Nothing
        Catch ex As Exception
            ' A failure at any step stops the remaining assignments and shows the message.
            MsgBox(Err.Description)
        End Try
    End Function

    Function BindUserYunInfo(ByVal dt As DataTable)
        ' The grid is cleared first, so an empty table leaves it blank while the count label keeps
        ' its earlier text.
        Grid.DataSource = Nothing
        If dt.Rows.Count = 0 Then
            Exit Function
        End If
        ' For example, 12 rows read "该会员发布的云信息 共：12 条记录".
        l_collectnum.Text = "该会员发布的云信息 共：" & dt.Rows.Count & " 条记录"

        ' Edits the rows of dt in place before it becomes the grid's source.
        TransDt(dt)

        Grid.DataSource = dt
    End Function

    Function TransDt(ByVal dt As DataTable)
        Dim dr As DataRow
        For Each dr In dt.Rows
            ' Leading whitespace is removed and one space is added back, so each content cell
            ' starts with exactly one space: "   abc" becomes " abc".
            dr("信息内容") = " " & CType(dr("信息内容"), String).TrimStart()
        Next
    End Function

    Private Sub GridView1_RowCellStyle(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles GridView1.RowCellStyle
        ' The focused row swaps the category column to focusedCategoryIcons, whose icons are 8 to
        ' 15, and uses white text to match its blue highlight. Other rows use categoryIcons (icons
        ' 0 to 7) and a colour per category.
        If GridView1.RowCount = 0 Or e.RowHandle = -1 Then Exit Sub
        If e.Column.FieldName = "类别" Then
            If e.RowHandle = GridView1.FocusedRowHandle Then
                GridView1.Columns("类别").ColumnEdit = focusedCategoryIcons
                e.Appearance.ForeColor = Color.White
            Else
                GridView1.Columns("类别").ColumnEdit = categoryIcons
                ' A category that matches none of the branches below keeps the default text
                ' colour.
                Dim lx As Object = GridView1.GetDataRow(e.RowHandle)("类别")

                If lx = "云资讯" Then
                    e.Appearance.ForeColor = Color.FromArgb(102, 175, 236)
                ElseIf lx = "云货源" Then
                    e.Appearance.ForeColor = Color.OrangeRed
                ElseIf lx = "云车源" Then
                    e.Appearance.ForeColor = Color.DarkOrange
                ElseIf lx = "云交易" Then
                    e.Appearance.ForeColor = Color.FromArgb(153, 153, 0)
                ElseIf lx = "云协作" Then
                    e.Appearance.ForeColor = Color.FromArgb(102, 115, 72)
                ElseIf lx = "云人才" Then
                    e.Appearance.ForeColor = Color.FromArgb(68, 161, 67)
                ElseIf lx = "云曝光" Then
                    e.Appearance.ForeColor = Color.FromArgb(63, 3, 89)
                ElseIf lx = "云知道" Then
                    e.Appearance.ForeColor = Color.Indigo
                End If
            End If
        End If
    End Sub

    Private Sub GridView1_RowStyle(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs) Handles GridView1.RowStyle
        If GridView1.RowCount = 0 Then Exit Sub
        ' Alternating backgrounds by row handle: handles 0 and 2 are white, 1 and 3 are light
        ' grey.
        If e.RowHandle Mod 2 = 0 Then '偶数行
            e.Appearance.BackColor = Color.White
        Else
            e.Appearance.BackColor = Color.FromArgb(248, 248, 248)
        End If
    End Sub


    ''' <summary>
    ''' Must run before any row is drawn. Both lists hold the categories in the same order, with
    ''' focusedCategoryIcons exactly 8 icons after categoryIcons, so img_icon needs at least 16
    ''' images.
    ''' </summary>
    Function LoadGridImage()
        With categoryIcons
            .SmallImages = img_icon
            .Items.AddRange(New Object() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("云车源", "云车源", 0)})
            .Items.AddRange(New Object() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("云协作", "云协作", 1)})
            .Items.AddRange(New Object() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("云曝光", "云曝光", 2)})
            .Items.AddRange(New Object() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("云货源", "云货源", 3)})
            .Items.AddRange(New Object() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("云人才", "云人才", 4)})
            .Items.AddRange(New Object() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("云知道", "云知道", 5)})
            .Items.AddRange(New Object() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("云资讯", "云资讯", 6)})
            .Items.AddRange(New Object() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("云交易", "云交易", 7)})
        End With

        With focusedCategoryIcons
            .SmallImages = img_icon
            .Items.AddRange(New Object() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("云车源", "云车源", 8)})
            .Items.AddRange(New Object() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("云协作", "云协作", 9)})
            .Items.AddRange(New Object() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("云曝光", "云曝光", 10)})
            .Items.AddRange(New Object() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("云货源", "云货源", 11)})
            .Items.AddRange(New Object() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("云人才", "云人才", 12)})
            .Items.AddRange(New Object() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("云知道", "云知道", 13)})
            .Items.AddRange(New Object() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("云资讯", "云资讯", 14)})
            .Items.AddRange(New Object() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("云交易", "云交易", 15)})
        End With
    End Function

    Private Sub GridView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.DoubleClick
        ViewYunInfo()
    End Sub

    '查看当前选择行的云信息
    Function ViewYunInfo()
        ' With no rows there is no focused row to open.
        If GridView1.RowCount < 1 Then
            Exit Function
        End If

        ' Posts in the 云知道 category open in frmAnswer and every other category opens in
        ' frmViewInfo. Both dialogs get the focused row's id and are shown modally.
        If GridView1.GetFocusedRowCellValue("类别") = "云知道" Then
            Dim frm As New frmAnswer
            frm.ID = GridView1.GetFocusedRowCellValue("id")
            frm.ShowDialog()
            Exit Function
        End If

        Dim frm1 As New frmViewInfo
        frm1.ID = GridView1.GetFocusedRowCellValue("id")
        frm1.ShowDialog()
    End Function

    Private Sub b_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_exit.Click
        Me.Close()
        ' The form is disposed right after closing, so it cannot be shown again.
        Me.Dispose()
    End Sub

    Private Sub frmViewUser_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown
        ' The mouse capture the form holds after the press is released first, so the caption
        ' message can start the move.
        ReleaseCapture()
        SendMessage(CInt(Me.Handle.ToInt64), WM_NCLBUTTONDOWN, HTCAPTION, 0)
    End Sub

    Private Sub l_levelimg_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles l_levelimg.MouseLeave
        ' The popup is hidden as soon as the pointer leaves the level image.
        ctlShowInfo.Hide()
    End Sub
    Private Sub l_levelimg_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles l_levelimg.MouseEnter
        With ctlShowInfo
            ' The popup has a fixed size of 300 by 260, and its text is cleared so only the level
            ' picture shows.
            .Size = New Size(300, 260)
            ctlShowInfo.t_showtext.Text = ""

            ' The previous picture is disposed after it is replaced, so repeated hovers do not
            ' hold many images. The file is read again from the startup folder on each hover.
            Dim oldImage As Image = ctlShowInfo.t_showtext.Image
            ctlShowInfo.t_showtext.Image = Image.FromFile(Application.StartupPath & "\images\level\user_level.gif")
            If oldImage IsNot Nothing Then oldImage.Dispose()
            ctlShowInfo.BringToFront()
            ' Placed 100 pixels left of the level image and 5 pixels below its bottom edge: an
            ' image at (400, 50) with height 20 puts the popup at (300, 75).
            .Location = New Point(l_levelimg.Location.X - 100, l_levelimg.Location.Y + l_levelimg.Height + 5)
            ctlShowInfo.Show()

        End With
    End Sub

End Class
