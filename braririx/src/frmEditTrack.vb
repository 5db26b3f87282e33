Imports _lanteFen

''' <summary>
''' Edits one tracking record identified by ID. On load, the type list is filled through the
''' business facade, then the record's row is read through the data-access object and copied into
''' the controls. Choosing a type copies that type's default content, contact person and phone from
''' the shared PublicInfo.TrackTypeDT table. Saving checks the input, joins the date and time
''' controls into one value and writes all fields back in one update, returning DialogResult.Yes on
''' success.
''' </summary>
Public Class frmEditTrack
    Inherits _lanteFen.FormCss
    Dim da As New _tortaRel.DA_TrackInfo
    Dim bf_trackinfo As New _56BusinessFacade.BF_TrackInfo
    Dim pi As PublicInfo
    Dim strOpInstance As StrOp

#Region " Windows 窗体设计器生成的代码 "

    Public Sub New()
        MyBase.New()

        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

        '在 InitializeComponent() 调用之后添加任何初始化

    End Sub

#End Region

    Private Sub frmEditTrack_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The list is filled before the record is read, so the stored type name can be shown in
        ' it.
        bf_trackinfo.DefaultTrackType(t_type)

        Try
            If ID <> "" Then
                Dim dt As DataTable = da.Info("*", " and id=" & ID, "")
                If dt.Rows.Count > 0 Then
                    Dim dr As DataRow = dt.Rows(0)
                    t_transno.Text = dr("transno")
                    t_type.Text = dr("typename")
                    ' Content is set after the type, so if setting the type runs the selection
                    ' handler, the stored values replace its defaults.
                    t_content.Text = dr("infocontent")
                    t_inptdate1.DateTime = dr("optime")
                    ' Both controls take the same stored time, and saving joins them again.
                    t_inptTime1.Time = dr("optime")
                    t_opman.Text = dr("opman")
                    t_optel.Text = dr("optel")
                    dr = Nothing
                End If
            End If
        Catch ex As Exception
            ' Saving is turned off after a failed load, so empty fields cannot be written over the
            ' record.
            b_save.Enabled = False
            MsgBox("加载信息失败：" & ex.Message, 0, "Velmora提示")
        End Try

    End Sub

    Private Sub b_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_save.Click
        If ID = "" Then
            Exit Sub
        End If
        If IsValid() = False Then Exit Sub
        Dim [type] As String = StrOp.ReplaceYH(t_type.Text)
        Dim content As String = StrOp.ReplaceYH(t_content.Text.Trim)
        Dim opman As String = StrOp.ReplaceYH(t_opman.Text.Trim)
        ' The two control texts are joined with one space, and IsDate below rejects any joined
        ' value that does not parse.
        Dim optime As String = t_inptdate1.Text & " " & t_inptTime1.Text
        Dim optel As String = StrOp.ReplaceYH(t_optel.Text)

        If IsDate(optime) = False Then
            MsgBox("操作时间格式不正确", 0, "Velmora提示")
            Exit Sub
        End If
        ' An empty operator is stored as "系统" instead of an empty string.
        If opman = "" Then opman = "系统"
        Try
            ' The first argument is the list of columns to set and the second is the row
            ' condition.
            da.Update("typename='" & [type] & "',infocontent='" & content & "',opman='" & opman & "',optel='" & optel & "',optime='" & optime & "'", " id='" & ID & "'")
            MsgBox("编辑成功！", 0, "Velmora提示")
            Me.DialogResult = DialogResult.Yes
        Catch ex As Exception
            MsgBox("编辑失败：" & ex.Message, 0, "Velmora提示")
        End Try
    End Sub
    Private Function IsValid() As Boolean
        If t_content.Text.Trim = "" Then
            t_content.Focus()
            MsgBox("信息内容不能为空", 0, "Velmora提示")
            Return False
        End If
        ' A phone number is optional and is checked only when one is entered.
        If t_optel.Text <> "" Then
            If _lanteFen.StrOp.Vaild(t_optel.Text, 4, "联系方式") = False Then
                Return False
            End If
        End If

        Return True
    End Function

    Private Sub b_quit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_quit.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub t_type_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_type.SelectedIndexChanged
        ' An index of -1 means nothing is selected, and the fields are then left as they are.
        If t_type.SelectedIndex = -1 Then
            Exit Sub
        End If
        If t_type.Text = "" Then
            Exit Sub
        End If
        If PublicInfo.TrackTypeDT Is Nothing OrElse PublicInfo.TrackTypeDT.Rows.Count = 0 Then
            Exit Sub
        End If
        ' Only the first row that matches the type name is used.
        Dim dra() As DataRow = PublicInfo.TrackTypeDT.Select("类型名称='" & t_type.Text & "'")
        If dra.Length > 0 Then
            t_content.Text = dra(0)("信息显示内容")
            t_opman.Text = dra(0)("联系人")
            t_optel.Text = dra(0)("联系电话")
        End If
    End Sub
End Class
