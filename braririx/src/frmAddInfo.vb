''' <summary>
''' Lets the user compose and save an information entry, either typed freely or filled in from a
''' template. Load fills the contact boxes from the user's saved contact string and wires the eight
''' type radio buttons to BindModel, then checks r_1 so the first list is built at once. BindModel
''' lists the templates of the chosen type in r_model; picking one calls GenerateInfo, which lays
''' out labels and text boxes, and each box edit makes DisplayModelContent rebuild t_content from
''' them. Save validates the input, throttles repeat posts, picks keywords and trims the areas, then
''' stores the entry and sets DialogResult from the result code. dtModel, drModel, yunType and
''' modelControlCount are shared by these steps.
''' </summary>
Public Class frmAddInfo
    Inherits _lanteFen.FormCss
    Dim PI As New _lanteFen.PublicInfo
    Dim myStrOp As New _lanteFen.StrOp
    Dim da As New _tortaRel.DA_Info
    Dim code As New _56BusinessFacade.BF_Code
    Dim YunBF As New _56BusinessFacade.BF_YunInfo
    Dim proc As New _tortaRel.DA_Proc
    Dim db_model As New _tortaRel.DA_YunInfoModel
    ''' <summary>
    ''' Every template row for every type, loaded once in Load; BindModel and GenerateInfo only
    ''' filter it in memory.
    ''' </summary>
    Dim dtModel As DataTable
    ''' <summary>
    ''' Shared by BindModel and GenerateInfo: it holds the type's template list until a template is
    ''' picked, then GenerateInfo overwrites it with the one matching row.
    ''' </summary>
    Dim drModel() As DataRow
    ''' <summary>
    ''' Set in BindModel from the checked button's name, e.g. "r_3" gives "3". It is a string, but
    ''' IsValid and save compare it with integers through VB conversion.
    ''' </summary>
    Public yunType As String
    Dim arr(6) As String
    ''' <summary>
    ''' How many controls GenerateInfo put into p_modelControl; DisplayModelContent reads exactly
    ''' this many numbered controls.
    ''' </summary>
    Dim modelControlCount As Integer = 0

    ''' <summary>
    ''' Sending WM_NCLBUTTONDOWN with HTCAPTION makes Windows treat a click on the form body as a
    ''' click on the title bar, so the borderless form can be dragged.
    ''' </summary>
    Private Const WM_NCLBUTTONDOWN As Integer = &HA1
    Private Const HTCAPTION As Integer = &H2
    Public Declare Function SendMessage Lib "user32" Alias "SendMessageA" (ByVal hwnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
    Private Declare Sub ReleaseCapture Lib "User32" ()

    Private Sub frmAddInfo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim sarr() As String
        Dim codestr As String
        Try
            ' The keyword table is fetched only when it is missing or empty, and both save and
            ' DisplayYunKeywords read it.
            If PI.KeyWordsDT Is Nothing OrElse PI.KeyWordsDT.Rows.Count = 0 Then PI.KeyWordsDT = proc.Get_YunKeyWordsDt()
            '获取56云信息模版数据
            dtModel = db_model.Info("id,yunTypeNo,modelName,InfoContent,orderByNo", "", "")
            '绑定云信息类型radioButton选择改变的事件
            AddHandler r_1.CheckedChanged, AddressOf BindModel
            AddHandler r_2.CheckedChanged, AddressOf BindModel
            AddHandler r_3.CheckedChanged, AddressOf BindModel
            AddHandler r_4.CheckedChanged, AddressOf BindModel
            AddHandler r_5.CheckedChanged, AddressOf BindModel
            AddHandler r_6.CheckedChanged, AddressOf BindModel
            AddHandler r_7.CheckedChanged, AddressOf BindModel
            AddHandler r_8.CheckedChanged, AddressOf BindModel
            ' The saved contact string is split on "|" and used only when it has exactly four
            ' parts, in the order mobile, name, phone, QQ; "a|b|c|d" fills all four boxes, while
            ' any other count leaves them blank.
            codestr = code.ReadLinkInfo(PI.UserName)
            sarr = codestr.Split("|"c)
            If sarr.Length = 4 Then
                t_mob.Text = sarr(0)
                t_name.Text = sarr(1)
                t_tel.Text = sarr(2)
                t_qq.Text = sarr(3)
            End If
            ' An empty mobile box falls back to the user name. The default type is checked only
            ' after every handler is attached, so that check runs BindModel and builds the first
            ' template list.
            If t_mob.Text = "" Then t_mob.Text = PI.UserName
            '默认值
            r_1.Checked = True
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try

    End Sub
    ''' <summary>
    ''' 根据选择不动的云信息类型，动态加载可用的模板信息
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Public Sub BindModel(ByVal sender As Object, ByVal e As EventArgs)
        ' CheckedChanged fires both on the button losing its check and on the one gaining it; only
        ' the newly checked one rebuilds the lists.
        If Not CType(sender, RadioButton).Checked Then Exit Sub '单选按钮只触发选中的，没选中的不管
        t_modelcontent.Text = ""
        t_content.Text = ""
        p_modelControl.Controls.Clear()
        ' Setting -1 raises SelectedIndexChanged, which r_model_SelectedIndexChanged ignores, so
        ' no editor is built for a stale item while the items are replaced.
        r_model.SelectedIndex = -1
        Me.yunType = CType(sender, RadioButton).Name.Replace("r_", "")
        ' Templates of this type only, in ascending orderByNo, so "模板1" is always the lowest
        ' orderByNo.
        drModel = dtModel.Select("yunTypeNo = '" & yunType & "'", " orderByNo asc ")
        ' 140 pixels per template, e.g. three templates give a width of 420. With none the width
        ' stays as it was.
        If drModel.Length > 0 Then r_model.Width = 140 * drModel.Length '根据模板数量，自动调整模板宽度
        r_model.Properties.Items.Clear()
        For i As Integer = 0 To drModel.Length - 1
            Dim dr As DataRow = drModel(i)
            ' The item value is the template id, which r_model_SelectedIndexChanged later passes
            ' to GenerateInfo.
            Dim value As String = dr("id")
            ' Captions count from 1 and add the name only when one is set, e.g. "模板2" or
            ' "模板2：name".
            Dim itemText As String = "模板" & i + 1
            If dr("modelName") <> "" Then itemText += "：" & dr("modelName")
            r_model.Properties.Items.Add(New DevExpress.XtraEditors.Controls.RadioGroupItem(value, itemText))
            dr = Nothing
        Next
        ' Selecting the first item raises SelectedIndexChanged and so builds its editor. A type
        ' with no templates leaves the panel empty.
        If drModel.Length > 0 Then r_model.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' 模版类型radioGroup选择改变
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub r_model_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles r_model.SelectedIndexChanged
        ' Skips the -1 that BindModel sets while it clears the items.
        If r_model.SelectedIndex < 0 Then Exit Sub
        t_content.Text = ""
        GenerateInfo(r_model.Properties.Items(r_model.SelectedIndex).Value)  '生成模版内容
    End Sub
    ''' <summary>
    ''' Builds the fill-in editor from the template text. "∽" separates lines, and each 【...】
    ''' becomes a text box while the text around it becomes labels. Every control is named with the
    ''' running counter modelControlCount, so reading them in counter order rebuilds the content.
    ''' Example: "从【起点】到【终点】" gives lbl 1 "从", txt 2, lbl 3 "到", txt 4.
    ''' </summary>
    Public Function GenerateInfo(ByVal mdlID As String)
        '获取选择的模板信息内容
        drModel = dtModel.Select(" ID = '" & mdlID & "'")
        ' No matching id leaves the panel as BindModel cleared it.
        If drModel.Length = 0 Then Exit Function
        Dim strContent As String = drModel(0)("InfoContent")
        t_modelcontent.Text = strContent.Replace("∽", vbNewLine)
        p_modelControl.Controls.Clear()
        If strContent = "" Then Exit Function '如果模板为空不再继续动态创建页面
        Dim contarr() As String = strContent.Split("∽"c)
        ' Used only to measure text widths for sizing the controls, and disposed at the end.
        Dim g As Graphics = p_modelControl.CreateGraphics()
        Dim fn As New Font("宋体", 9)
        Dim strs As String '每个小块的内容
        Dim b, c As Integer
        Dim x As Integer
        Dim j, o As Integer
        Dim rowNum As Integer = 0
        Dim maxRowWidth As Integer = 700
        Dim tview As SizeF
        modelControlCount = 0 '创建新模版的时候清除控件总计数
        ' c is the next x position in the row; every row starts 8 pixels from the left.
        c = 8
        For i As Integer = 0 To contarr.Length - 1
            strs = contarr(i)
            ' Each "∽" segment after the first starts on a new row.
            If i > 0 Then
                rowNum = rowNum + 1
                c = 8
            End If
            b = strs.IndexOf("【")
            j = strs.IndexOf("】", b + 1)
            ' A pair counts only if "】" follows "【". A segment with no closing bracket skips the
            ' loop and becomes one plain label.
            If j = -1 Then b = -1
            While b <> -1
                '放进label
                Dim Key As String = Strings.Left(strs, b)
                tview = g.MeasureString(Key, fn)
                x = tview.Width + 3
                ' The label wraps when its width plus 20 pixels of room would pass 700. For
                ' example, at c = 650 with x = 40 the total is 710, so it starts a new row at x 8.
                If x + c + 20 > maxRowWidth Then '超过最大长度
                    '另起一行
                    rowNum = rowNum + 1
                    c = 8
                End If
                modelControlCount = modelControlCount + 1
                Dim lbl As New Label
                lbl.Name = "lbl_model_" & modelControlCount
                lbl.Font = fn
                lbl.ForeColor = Color.Black
                lbl.Size = New System.Drawing.Size(x, 16)
                ' Labels sit at y 14 + row × 24 and boxes at 8 + row × 24, so on row 2 the label
                ' is at 62 and its box at 56, putting the text on one line.
                lbl.Location = New System.Drawing.Point(c, 14 + rowNum * 24)
                lbl.Text = Key
                p_modelControl.Controls.Add(lbl)
                c = c + x
                ' The box width is measured from the placeholder itself, brackets included, so a
                ' longer placeholder gives a wider box.
                tview = g.MeasureString(strs.Substring(b, j - b + 1), fn)
                x = tview.Width
                If x + c > maxRowWidth Then '超过最大长度
                    '另起一行
                    rowNum = rowNum + 1
                    c = 8
                End If
                modelControlCount = modelControlCount + 1
                Dim t As New TextBox
                t.Name = "txt_model_" & modelControlCount
                t.BorderStyle = BorderStyle.FixedSingle
                t.ForeColor = Color.Black
                t.MaxLength = 60
                t.Size = New System.Drawing.Size(x, 21)
                t.Location = New System.Drawing.Point(c, 8 + rowNum * 24)
                t.Text = ""
                p_modelControl.Controls.Add(t)
                t.BringToFront()
                '动态绑定text事件，如果修改就更新信息内容框
                AddHandler t.TextChanged, AddressOf ModelInfoTextChanged
                c = c + (x + 3)
                ' Continues with the text after "】" to look for the next pair.
                strs = strs.Substring(j + 1)
                b = strs.IndexOf("【")
                j = strs.IndexOf("】", b + 1)
                If j = -1 Then b = -1
            End While
            '针对没有【】的长串，增加默认label的处理
            If strs.Length > 0 Then
                tview = g.MeasureString(strs, fn)
                x = tview.Width + 3
                If x + c > maxRowWidth Then '超过最大长度
                    '另起一行
                    rowNum = rowNum + 1
                    c = 8
                End If
                modelControlCount = modelControlCount + 1
                Dim lblKey As New Label
                lblKey.Name = "lbl_model_" & modelControlCount
                lblKey.Font = fn
                lblKey.ForeColor = Color.Black
                lblKey.Size = New System.Drawing.Size(x, 16)
                lblKey.Location = New System.Drawing.Point(c, 14 + rowNum * 24)
                lblKey.Text = strs
                p_modelControl.Controls.Add(lblKey)
                c = c + (x + 3)
            End If
            ' Between segments, a 1-pixel transparent label holding vbNewLine carries the line
            ' break into the rebuilt content. Example: "A∽B" gives lbl 1 "A", lbl 2 newline, lbl 3
            ' "B", and the content "A", a newline, then "B".
            If i <> contarr.Length - 1 Then
                modelControlCount = modelControlCount + 1
                Dim l1 As New Label
                l1.Name = "lbl_model_" & modelControlCount
                l1.Font = fn
                l1.ForeColor = Color.Transparent
                l1.Size = New System.Drawing.Size(1, 16)
                l1.Location = New System.Drawing.Point(c, 14 + rowNum * 24)
                l1.Text = vbNewLine
                p_modelControl.Controls.Add(l1)
            End If
        Next
        g.Dispose()
    End Function
    Public Function CreateModelControl(ByVal num As Integer)
    End Function
    '改变模板类型
    Public Sub YunModelChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    ''' <summary>
    ''' 如果模版信息框内容被修改，则自动更新信息内容框与之对应
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Public Sub ModelInfoTextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        DisplayModelContent()
    End Sub
    ''' <summary>
    ''' 显示模板内容到信息内容
    ''' </summary>
    ''' <remarks></remarks>
    Public Function DisplayModelContent()
        Dim str As String = ""

        ' Walks the controls in creation order, 1 to modelControlCount. A number with no matching
        ' control adds "", so modelControlCount must equal the number of controls created.
        For j As Integer = 1 To modelControlCount
            ' j becomes the string that Get_myControlText matches against the control name's
            ' number.
            str += Get_myControlText(p_modelControl, j)
        Next
        t_content.Text = str
    End Function
    ''' <summary>
    ''' 获取指定控件的text
    ''' </summary>
    ''' <param name="w"></param>
    ''' <param name="findName"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Get_myControlText(ByVal w As Control, ByVal findName As String) As String
        Dim returnStr As String = ""
        For Each c As Control In w.Controls
            ' Removing both prefixes leaves only the counter number. Labels and boxes share one
            ' counter, so at most one control matches; with no match the result is "".
            If c.Name.Replace("txt_model_", "").Replace("lbl_model_", "") = findName Then
                returnStr = c.Text
                Exit For
            End If
        Next
        Return returnStr
    End Function
    Private Function IsValid() As Boolean
        ' Types 1 to 4 require a mobile number; the other types only check it when it is given.
        If yunType = 1 OrElse yunType = 2 OrElse yunType = 3 OrElse yunType = 4 Then
            If t_mob.Text.Trim() = "" Then t_mob.Focus() : MsgBox("手机号码不能为空！", , "56云提示") : Return False
        End If
        If t_mob.Text.Length > 0 Then
            If _lanteFen.StrOp.Vaild(t_mob.Text, 1, "手机号码") = False Then
                Return False
            End If
        End If
        If t_tel.Text.Length > 0 Then
            ' The phone and QQ boxes are focused before their format check, so a failed check
            ' leaves the cursor on that box.
            t_tel.Focus()
            If _lanteFen.StrOp.Vaild(t_tel.Text, 4, "联系方式") = False Then
                Return False
            End If
        End If
        If t_qq.Text.Trim.Length > 0 Then
            t_qq.Focus()
            If _lanteFen.StrOp.Vaild(t_qq.Text, 5, "QQ号码") = False Then
                Return False
            End If
        End If
        If t_content.Text.Trim() = "" Then t_content.Focus() : MsgBox("信息内容不能为空", , "56云提示") : Return False

        ' Content containing "www", "<a", "http" or "com" in any letter case is rejected.
        If t_content.Text.ToLower.IndexOf("www") > -1 OrElse t_content.Text.ToLower.IndexOf("<a") > -1 OrElse t_content.Text.ToLower.IndexOf("http") > -1 OrElse t_content.Text.ToLower.IndexOf("com") > -1 Then t_content.Focus() : MsgBox("信息内容不能包含链接", , "56云提示") : Return False
        If t_Area.Text.Trim.Length = 0 Then t_Area.Focus() : MsgBox("信息有效地区不能为空", , "56云提示") : Return False
        Return True
    End Function
    Private Sub b_quit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_quit.Click
        Me.Close()
        Me.Dispose()
    End Sub
    Private Sub t_Area_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_Area.Click
        Try
            Dim obj As New frmAreaSelect
            obj.OldStr = t_Area.Text
            ' The current area text is passed in, and only a Yes result replaces it.
            If obj.ShowDialog() = Windows.Forms.DialogResult.Yes Then
                t_Area.Text = obj.AreaStr
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    Private Sub b_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_save.Click
        If IsValid() = False Then Exit Sub
        ' A new post is refused within 10 seconds of the last successful save; a retry 7 seconds
        ' later stops here.
        If PI.YunInptTime <> "" Then
            If DateDiff(DateInterval.Second, CDate(PI.YunInptTime), Now) < 10 Then
                MsgBox("您发布的云信息过快，请休息一会儿再发！", , "56云提示")
                Exit Sub
            End If
        End If
        ' The content is passed through ReplaceYH and then UrlFilter, and this filtered text is
        ' what is matched against keywords and stored.
        Dim Info As String = _lanteFen.StrOp.UrlFilter(_lanteFen.StrOp.ReplaceYH(t_content.Text))
        Dim linkName As String '联系人
        Dim keylabel As String '关键字
        Dim mob As String '手机
        Dim tel As String '联系方式
        Dim qq As String
        Dim area As String '信息有效地区
        Dim ishide As String '手机保密
        '获取字段值
        linkName = t_name.Text
        mob = t_mob.Text
        tel = t_tel.Text
        qq = t_qq.Text
        area = t_Area.Text
        keylabel = t_keylabel.Text '获取关键字
        ishide = IIf(c_hide.Checked = True, "1", "0")
        ' Types 1 to 4 always store ishide as "0", whatever the checkbox says.
        If yunType = 1 OrElse yunType = 2 OrElse yunType = 3 OrElse yunType = 4 Then ishide = "0"
        If linkName.Length > 0 Then linkName = _lanteFen.StrOp.UrlFilter(_lanteFen.StrOp.ReplaceYH(linkName.Trim()))
        Dim i As Integer

        ' With no keyword chosen, the type's keywords are tried in table order and the first three
        ' found in the content are kept. If all of "a", "b", "c" and "d" appear, keylabel becomes
        ' "a,b,c".
        If keylabel = "" Then
            '未选择关键词，后台自动匹配
            Dim Drkey() As DataRow = PI.KeyWordsDT.Select("type='" & yunType & "'")
            If Drkey.Length > 0 Then
                Dim i3 As Int16
                For i3 = 0 To Drkey.Length - 1
                    Dim drk As DataRow = Drkey(i3)
                    If Info.IndexOf(drk("keywords")) > -1 Then
                        i += 1
                        If keylabel = "" Then keylabel = drk("keywords") Else keylabel += "," & drk("keywords")
                        If i = 3 Then Exit For '每条信息最多可以返回3个关键词
                    End If
                    drk = Nothing
                Next
            End If
        End If
        Dim arr() As String
        arr = area.Split(","c)
        ' Areas are comma-separated; six or more parts are refused. IsValid has already made sure
        ' the area text is not empty.
        If arr.Length > 5 Then
            MsgBox("信息有效地区最多可以选择5个！", , "56云提示")
            Exit Sub
        End If
        Dim j As Int16
        Dim row As String
        '验证地区，如果此地区不在此信息中，则不能在此地区类中显示
        row = ""
        ' For types 1 and 2, only areas named in the content are kept. With area "X,Y" and only Y
        ' in the text, area becomes "Y"; if neither appears, the full list is kept.
        If yunType = 1 OrElse yunType = 2 Then
            For j = 0 To arr.Length - 1 '验证设置显示的地区，不是信息中的则被淘汰
                If Info.IndexOf(arr(j)) >= 0 Then
                    If row = "" Then row = arr(j) Else row = row & "," & arr(j)
                End If
            Next
            If row <> "" Then
                area = row
            End If
        End If

        '正式存储
        Me.Cursor = Cursors.WaitCursor
        ' Blocks a second click while saving; Finally turns the button back on in every case.
        Me.b_save.Enabled = False
        Try
            Dim mobArea As String
            '获取会员手机号码的地区
            Dim objGetArea As New _56BusinessFacade.GetArea
            mobArea = objGetArea.GetMobArea(mob)
            ' The stored content is trimmed and then given four leading spaces.
            Info = "    " & Info.Trim
            Dim r As Int16 = da.SaveInfo(Me.yunType, PI.YunArea, Info, linkName, mob, mobArea, tel, qq, area, PI.IpAddress, PI.IpArea, ishide, PI.UserName, PI.SpreadMan, PI.Mac, PI.UserNo, keylabel)
            ' 1 means saved, 0 means the same content was already posted that day, and any other
            ' value is a failure.
            If r = 1 Then
                MsgBox("发布成功！", , "56云提示")
                '保存成功保存联系方式为默认联系方式
                code.SaveLinkInfo(mob, linkName, tel, qq)
                PI.myAdd += 1 '增加了1条信息数，数量条件增加
                PI.YunInptTime = Now()
                Dim bfmember As New _56BusinessFacade.BF_User
                bfmember.SaveMemberScoreRecord(PI.UserNo, PI.UserName, "2", "发布56云信息", 3)
                ' If the form was opened with ShowDialog, setting DialogResult also closes it.
                Me.DialogResult = Windows.Forms.DialogResult.Yes
            ElseIf r = 0 Then
                MsgBox("请不要在同一天内发布同样内容的信息！", , "56云提示")
                Me.DialogResult = Windows.Forms.DialogResult.No
            Else
                MsgBox("发布失败！", , "56云提示")
                Me.DialogResult = Windows.Forms.DialogResult.No
            End If

        Catch ex As Exception
            MsgBox(Err.Description)
            Me.DialogResult = Windows.Forms.DialogResult.No
        Finally
            Me.b_save.Enabled = True
            Me.Cursor = Cursors.Default
        End Try
    End Sub
    Private Sub b_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_exit.Click
        Me.Close()
        Me.Dispose()
    End Sub
    Public Function DisplayYunKeywords()
        ' The keyword box is cleared, then it and its labels are shown only when the keyword table
        ' has rows for the current yunType.
        Me.t_keylabel.Text = ""
        '显示信息标签
        If PI.KeyWordsDT Is Nothing OrElse PI.KeyWordsDT.Rows.Count = 0 Then
            l_labelmust.Visible = False
            l_keylabel.Visible = False
            t_keylabel.Visible = False
        Else
            Dim Drkey() As DataRow = PI.KeyWordsDT.Select("type='" & yunType & "'")
            If Drkey.Length = 0 Then
                l_labelmust.Visible = False
                l_keylabel.Visible = False
                t_keylabel.Visible = False
            Else
                l_labelmust.Visible = True
                l_keylabel.Visible = True
                t_keylabel.Visible = True
            End If
        End If
    End Function

    Private Sub frmAddInfo_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown
        ReleaseCapture()
        ' The handle is cut down to Int32 to fit the Integer parameter of the declared
        ' SendMessage.
        SendMessage(CInt(Me.Handle.ToInt64), WM_NCLBUTTONDOWN, HTCAPTION, 0)
    End Sub

    Private Sub t_keylabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_keylabel.Click
        Try
            Dim obj As New frmSelectKeyWords
            ' The current type goes to the dialog as typestr, and only a Yes result copies back
            ' its keystr.
            obj.typestr = Me.yunType
            If obj.ShowDialog() = Windows.Forms.DialogResult.Yes Then
                t_keylabel.Text = obj.keystr
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

End Class
