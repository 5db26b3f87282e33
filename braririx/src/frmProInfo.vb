' Shows a product's pictures in a sliding strip and a six-tab comment board, all built at run time
' from database rows. LoadImg fills dtImg for proNo, downloads each picture into a PictureBox
' inside p_imgIn, and the arrow buttons with Timer1 slide p_imgIn one slot (perLong) at a time.
' Clicking a picture looks its row up again in dtImg to open frmViewImg. On the board side,
' tb_bbs_SelectedPageChanged points the shared p_bbs, l_pagebar and tb_cur fields at the chosen
' tab's controls, so it must run before RebindBBS and Position3 lay out labels on them.
Imports _lanteFen

Partial Public Class frmProInfo
    Inherits FormCss


#Region "TAB页统计"

    ''' <summary>
    ''' Recovers the image id from the control name set in LoadImg ("pbox_" &amp; id): for
    ''' "pbox_17", Split("_")(1) gives "17". When no dtImg row matches, no viewer opens.
    ''' </summary>
    Private Sub PictureBox_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim PictureBox As System.Windows.Forms.PictureBox = CType(sender, System.Windows.Forms.PictureBox)
        Dim strName As String = PictureBox.Name
        Dim imgId As String = strName.Split("_")(1)
        ' The id is compared as a quoted string literal in the DataTable filter expression.
        Dim arrDR() As DataRow = dtImg.Select("id = '" & imgId & "'")
        If (arrDR.Length > 0) Then
            Dim frm As New frmViewImg
            frm.imgSrc2 = arrDR(0)("imgsrc2")
            frm.imgSrc = arrDR(0)("imgsrc")
            frm.ShowDialog()
        End If
    End Sub

    '加载产品功能图片
    Public Sub LoadImg()

        Try
            '获取图片列表
            dtImg = db_ysImg.Info(" id,imgsrc,imgsrc2 ", " and proNo = '" & Replace(proNo, "'", "''") & "'", " order by id ")
            ' The strip is one perLong slot per picture, so five rows give an inner width of 5 *
            ' perLong, wider than the visible outer panel.
            l_img.Text = dtImg.Rows.Count
            p_imgIn.Width = perLong * dtImg.Rows.Count
            ' Clearing first keeps pictures from an earlier load from staying next to the new
            ' ones.
            p_imgIn.Controls.Clear()

            ' With no rows, the inner panel is sized to the outer one and a centred placeholder
            ' label covers all of it.
            If (dtImg.Rows.Count = 0) Then
                p_imgIn.Width = p_imgOut.Width
                p_imgIn.Height = p_imgOut.Height
                Dim lbl As New System.Windows.Forms.Label()
                lbl.BackColor = Color.Transparent
                lbl.Font = New System.Drawing.Font("宋体", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
                lbl.ForeColor = Color.OrangeRed
                lbl.Location = New System.Drawing.Point(0, 0)
                lbl.Size = New System.Drawing.Size(p_imgIn.Width, p_imgIn.Height)
                lbl.Text = "暂无相关的图片信息！"
                lbl.TextAlign = ContentAlignment.MiddleCenter
                p_imgIn.Controls.Add(lbl)
            End If

            ' The next arrow starts enabled only when there are more than three pictures, matching
            ' the three-slot limit that b_next_Click checks. The previous arrow always starts
            ' disabled.
            If (dtImg.Rows.Count > 3) Then
                b_next.Enabled = True
                b_pre.Enabled = False
            Else
                b_next.Enabled = False
                b_pre.Enabled = False
            End If

            ' A failed download for one row is caught inside the loop, so the other rows still
            ' load. Positions come from intIndex, so a failed row leaves an empty slot, not a
            ' shift.
            For intIndex As Integer = 0 To dtImg.Rows.Count - 1
                Dim objReq As System.Net.HttpWebRequest
                Dim objStream As System.IO.Stream
                Dim Image As System.Drawing.Image
                Dim pbox As System.Windows.Forms.PictureBox
                Try
                    pbox = New System.Windows.Forms.PictureBox()
                    pbox.Name = "pbox_" & dtImg.Rows(intIndex)("id")
                    ' WebRequest.Create picks the request type from the URL scheme in the imgsrc
                    ' column. The CType to HttpWebRequest assumes an http or https address.
                    objReq = System.Net.WebRequest.Create(dtImg.Rows(intIndex)("imgsrc"))

                    objStream = objReq.GetResponse().GetResponseStream()
                    ' The picture is copied into a new Bitmap because an Image built by FromStream
                    ' needs its stream open for its whole life, and the stream is closed right
                    ' after this iteration.
                    Using imgTmp As System.Drawing.Image = System.Drawing.Image.FromStream(objStream)
                        Image = New System.Drawing.Bitmap(imgTmp)
                    End Using
                    pbox.Image = Image
                    pbox.Cursor = System.Windows.Forms.Cursors.Hand
                    ' Slot x = 16 + perLong * index, so the third picture (index 2) sits at 16 + 2
                    ' * perLong, inside a fixed 170x120 box.
                    pbox.Location = New System.Drawing.Point(16 + perLong * intIndex, 8)
                    pbox.Size = New System.Drawing.Size(170, 120)
                    pbox.SizeMode = PictureBoxSizeMode.CenterImage
                    AddHandler pbox.Click, AddressOf PictureBox_Click

                    p_imgIn.Controls.Add(pbox)
                Catch ex As Exception

                End Try
                ' The request is aborted and the stream closed after each attempt, whether the
                ' download worked or not, to release the connection.
                If (Not objReq Is Nothing) Then
                    objReq.Abort()
                End If
                If (Not objStream Is Nothing) Then
                    objStream.Close()
                End If
            Next
        Catch ex As Exception
            ' Errors outside the per-picture loop, such as the query itself failing, end the whole
            ' load with a message.
            MsgBox("加载软件图片失败，请稍候重试！" & Err.Description)
        End Try

    End Sub

    ''' <summary>
    ''' Clicks during a running slide are ignored, so curX always holds the position where the
    ''' current slide began.
    ''' </summary>
    Private Sub b_pre_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_pre.Click
        If (Timer1.Enabled) Then
            Exit Sub
        End If

        curX = p_imgIn.Location.X
        ' Disables the arrow when this move reaches x = 0, the leftmost position: from x =
        ' -perLong, adding perLong gives 0. A direction of 1 moves the strip right.
        If (p_imgIn.Location.X + perLong = 0) Then
            b_pre.Enabled = False
        End If
        b_next.Enabled = True
        moveDirection = 1
        curTime = 0
        Timer1.Interval = interval
        Timer1.Start()

    End Sub

    Private Sub b_next_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_next.Click
        If (Timer1.Enabled) Then
            Exit Sub
        End If

        curX = p_imgIn.Location.X
        ' The last allowed position is -(n - 3) * perLong, leaving three pictures visible. With n
        ' = 5, a click from x = -perLong lands on -2 * perLong, so next is disabled.
        If (p_imgIn.Location.X - perLong = -(dtImg.Rows.Count - 3) * perLong) Then
            b_next.Enabled = False
        End If
        b_pre.Enabled = True
        moveDirection = -1
        curTime = 0
        Timer1.Interval = interval
        Timer1.Start()

    End Sub

    ''' <summary>
    ''' Each tick moves the strip by the elapsed part of moveTime: x = curX + direction * curTime *
    ''' perLong / moveTime. With moveTime 200 and interval 50, ticks place it at 1/4, 1/2, 3/4 and
    ''' all of a slot. The next tick snaps to exactly curX ± perLong and stops, so rounding never
    ''' builds up.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If (curTime >= moveTime) Then
            p_imgIn.Location = New Point(curX + moveDirection * perLong, p_imgIn.Location.Y)
            Timer1.Stop()
        Else
            curTime += interval
            p_imgIn.Location = New Point(curX + moveDirection * curTime * perLong / moveTime, p_imgIn.Location.Y)
        End If
    End Sub

#End Region

#Region "社区"

    ''' <summary>
    ''' Refreshes the count in each of the six tab captions, then selects tb_5. When that changes
    ''' the selected page, tb_bbs_SelectedPageChanged runs and loads the tab.
    ''' </summary>
    Public Function BindComment()
        CmtTypeNum(1)
        CmtTypeNum(2)
        CmtTypeNum(3)
        CmtTypeNum(4)
        CmtTypeNum(5)
        CmtTypeNum(6)

        tb_bbs.SelectedTabPage = tb_5
    End Function

    ''' <summary>
    ''' The topic id comes from the label name built in RebindBBS ("l_reply" &amp; id). A Yes result
    ''' from the reply dialog does not trigger anything here.
    ''' </summary>
    Public Sub l_reply_Clicked(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim lbl As System.Windows.Forms.Label = sender
        Dim bid As String = lbl.Name.Replace("l_reply", "")
        Dim frm As New frmReply()
        frm.ID = bid
        frm.proNo = proNo
        frm.proName = t_proName.Text
        If (frm.ShowDialog() = Windows.Forms.DialogResult.Yes) Then

        End If
    End Sub

    ''' <summary>
    ''' Stacks the controls below the board with 10-pixel gaps, each one placed under the one set
    ''' just before it, then calls PnlHeight. It must run after p_bbs and tb_bbs have their final
    ''' heights.
    ''' </summary>
    Public Function Position3()
        l_pagebar.Location = New Point(l_pagebar.Location.X, p_bbs.Location.Y + p_bbs.Height + 10)
        l_line3.Location = New Point(l_line3.Location.X, tb_bbs.Location.Y + tb_bbs.Height + 10)
        l_version1.Location = New Point(l_version1.Location.X, l_line3.Location.Y + l_line3.Height + 10)
        l_version2.Location = New Point(l_version2.Location.X, l_line3.Location.Y + l_line3.Height + 10)
        t_version.Location = New Point(t_version.Location.X, l_version1.Location.Y + l_version1.Height + 10)
        PnlHeight()
    End Function

    ''' <summary>
    ''' The hint text works as a placeholder. Enter removes it, and Leave puts it back when the box
    ''' is left blank.
    ''' </summary>
    Private Sub t_content_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_content.Enter
        If (t_content.Text = "请输入您要发布的信息（200字以内）") Then
            t_content.Text = ""
        End If
    End Sub

    Private Sub t_content_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles t_content.Leave
        If (t_content.Text.Trim = "") Then
            t_content.Text = "请输入您要发布的信息（200字以内）"
        End If
    End Sub


    ''' <summary>
    ''' Posts a new topic for this product. Both title and context get the full text, and the poster
    ''' is shown as the last four characters of PublicInfo.UserName. Every value has its quotes
    ''' doubled before going into the SQL.
    ''' </summary>
    Private Sub b_comment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_comment.Click

        Dim strTitle As String
        Dim strContext As String
        Dim strOpMan As String
        Dim strIsTopic As String
        Dim strInptMan As String
        Dim strTypeName As String
        Dim strTypeNo As String
        Try
            ' Blank input and the untouched placeholder both count as empty.
            If (t_content.Text.Trim = "" Or t_content.Text = "请输入您要发布的信息（200字以内）") Then
                MsgBox("请输入互动内容", MsgBoxStyle.Information, "温馨提示")
                t_content.Focus()
                Exit Sub
            End If

            ' With no type selected, SelectedIndex is -1, the lookup throws, and the catch shows
            ' the error.
            strTypeNo = CType(rg_type.Properties.Items.Item(rg_type.SelectedIndex).Value, String)
            strTypeName = rg_type.Properties.Items.Item(rg_type.SelectedIndex).Description
            strContext = t_content.Text
            strTitle = t_content.Text
            strOpMan = "手机尾号为" & Strings.Right(PublicInfo.UserName, 4) & "的用户"
            ' "1" marks the row as a topic. CmtTypeNum counts only topic rows, and RebindBBS reads
            ' replies as rows with isTopic = 0.
            strIsTopic = "1"
            strInptMan = PublicInfo.UserNo

            db_bbs.update(" insert into [braririx].dbo.BBS (kindNo,kindName,typeno, typename, title, context, opman, istopic, inptman) " & _
            "values ('" & Replace(proNo, "'", "''") & "','" & Replace(t_proName.Text, "'", "''") & "','" & Replace(strTypeNo, "'", "''") & "','" & Replace(strTypeName, "'", "''") & "','" & Replace(strTitle, "'", "''") & _
             "','" & Replace(strContext, "'", "''") & "','" & Replace(strOpMan, "'", "''") & "','" & Replace(strIsTopic, "'", "''") & "','" & Replace(strInptMan, "'", "''") & "') ")


            MsgBox("添加互动信息成功！")
            ' Only the input is cleared. The tab counts and the board are not reloaded here.
            t_content.Text = ""
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' A null or empty source leaves the labels already drawn unchanged. Any other table replaces
    ''' them.
    ''' </summary>
    Private Sub dg_DataSourceChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dg.DataSourceChanged
        Dim dtBBS As DataTable = CType(dg.DataSource, DataTable)
        If (dtBBS Is Nothing) Then
            Exit Sub
        End If
        If (dtBBS.Rows.Count = 0) Then
            Exit Sub
        End If

        p_bbs.Controls.Clear()
        RebindBBS(dtBBS)
    End Sub

    ''' <summary>
    ''' intTop is a running y cursor. Each topic adds an 8-pixel gap, a header row (poster, reply
    ''' link at x 408, time at x 448), the header height plus 5, and the measured content height.
    ''' Then come its replies and a 1-pixel separator, and the final cursor becomes the panel
    ''' height.
    ''' </summary>
    Public Sub RebindBBS(ByVal dtBBS As DataTable)
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim intTop As Integer = 0
            If (dtBBS.Rows.Count > 0) Then
                Using gp As Graphics = l_content.CreateGraphics()
                Dim intHeight As Integer = 0
                For intIndex As Integer = 0 To dtBBS.Rows.Count - 1

                    Dim dr As DataRow = dtBBS.Rows(intIndex)
                    intTop = intTop + 8

                    Dim lblOpMan As New Label
                    lblOpMan.AutoSize = True
                    lblOpMan.BackColor = Color.Transparent
                    lblOpMan.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
                    lblOpMan.ForeColor = Color.FromArgb(34, 147, 229)
                    lblOpMan.Location = New System.Drawing.Point(8, intTop)
                    lblOpMan.Text = dr("opman")
                    lblOpMan.TextAlign = ContentAlignment.MiddleLeft
                    p_bbs.Controls.Add(lblOpMan)

                    '回复
                    Dim lbl_reply As New Label()
                    lbl_reply.Name = "l_reply" & dr("id")
                    lbl_reply.Location = New System.Drawing.Point(408, intTop)
                    lbl_reply.Size = New System.Drawing.Size(32, 16)
                    lbl_reply.BackColor = Color.Transparent
                    lbl_reply.ForeColor = Color.FromArgb(34, 147, 229)
                    lbl_reply.Text = "回复TA"
                    AddHandler lbl_reply.Click, AddressOf l_reply_Clicked
                    p_bbs.Controls.Add(lbl_reply)

                    '时间
                    Dim lblTime As New Label
                    lblTime.BackColor = Color.Transparent
                    lblTime.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
                    lblTime.ForeColor = Color.FromArgb(191, 191, 191)
                    lblTime.Location = New System.Drawing.Point(448, intTop)
                    lblTime.Size = New System.Drawing.Size(144, 16)
                    lblTime.Text = CType(dr("optime"), Date).ToString("yyyy-MM-dd HH:mm:ss")
                    lblTime.TextAlign = ContentAlignment.MiddleLeft
                    p_bbs.Controls.Add(lblTime)

                    intTop = intTop + lblOpMan.Height
                    intTop = intTop + 5

                    Dim lblContext As New Label
                    lblContext.BackColor = Color.Transparent
                    lblContext.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
                    lblContext.ForeColor = Color.FromArgb(68, 68, 68)
                    lblContext.Location = New System.Drawing.Point(8, intTop)
                    ' MeasureString, given a fixed width and a 1000-pixel limit, returns the
                    ' wrapped text height, so long posts get taller labels.
                    intHeight = gp.MeasureString(dr("context"), l_content.Font, New SizeF(l_content.Width, 1000)).Height
                    lblContext.Size = New System.Drawing.Size(l_content.Width, intHeight)
                    lblContext.Text = dr("context")
                    p_bbs.Controls.Add(lblContext)

                    intTop = intTop + intHeight

                    ' Replies are fetched with one query per topic: non-topic rows with state 1,
                    ' newest first.
                    Dim dt As DataTable = db_bbs.Info("id,opman,optime,context", " and topicid = '" & Replace(CStr(dr("id")), "'", "''") & "' and isTopic = 0 and state = 1 ", " order by id desc ")

                    For intI As Integer = 0 To dt.Rows.Count - 1
                        intTop = intTop + 5

                        Dim lblDot As New Label

                        lblDot.Name = "lbl_dot" & dt.Rows(intI)("id")
                        lblDot.BackColor = Color.Transparent
                        lblDot.Image = System.Drawing.Image.FromFile(Application.StartupPath & "\images\sw_dot.png")
                        lblDot.Location = New System.Drawing.Point(40, intTop)
                        lblDot.Size = New System.Drawing.Size(8, 16)
                        p_bbs.Controls.Add(lblDot)

                        Dim lblReplyMan As New Label
                        lblReplyMan.Name = "lbl_answer" & dt.Rows(intI)("id")
                        ' Replies from the fixed customer-service author name get a 56-pixel red
                        ' badge. Other authors get a 130-pixel plain label.
                        If (dt.Rows(intI)("opman") = "56云客服") Then
                            lblReplyMan.BackColor = Color.FromArgb(207, 72, 52)
                            lblReplyMan.ForeColor = Color.White
                            lblReplyMan.Size = New System.Drawing.Size(56, 16)
                            lblReplyMan.TextAlign = ContentAlignment.MiddleCenter
                        Else
                            lblReplyMan.BackColor = Color.Transparent
                            lblReplyMan.ForeColor = Color.FromArgb(52, 137, 0)
                            lblReplyMan.Size = New System.Drawing.Size(130, 16)
                            lblReplyMan.TextAlign = ContentAlignment.MiddleLeft
                        End If
                        lblReplyMan.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))

                        lblReplyMan.Text = dt.Rows(intI)("opman")
                        lblReplyMan.Location = New System.Drawing.Point(56, intTop)
                        p_bbs.Controls.Add(lblReplyMan)

                        Dim lblAnswer As New Label
                        lblAnswer.Name = "t_answer" & dt.Rows(intI)("id")
                        lblAnswer.BackColor = Color.Transparent
                        lblAnswer.Text = "：" & dt.Rows(intI)("context")
                        lblAnswer.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
                        lblAnswer.ForeColor = Color.FromArgb(68, 68, 68)
                        lblAnswer.Location = New System.Drawing.Point(56 + lblReplyMan.Width, intTop)
                        ' The answer width is t_answer.Width + 130 - author width, so both layouts
                        ' end at the same right edge. A 56-pixel badge starts the text at x 112
                        ' with width t_answer.Width + 74, and a 130-pixel name starts it at x 186
                        ' with width t_answer.Width. Both end at 186 + t_answer.Width.
                        intHeight = gp.MeasureString(lblAnswer.Text, t_answer.Font, New SizeF(t_answer.Width + 130 - lblReplyMan.Width, 1000)).Height
                        lblAnswer.Size = New System.Drawing.Size(t_answer.Width + 130 - lblReplyMan.Width, intHeight)
                        p_bbs.Controls.Add(lblAnswer)
                        lblAnswer.BringToFront()

                        intTop = intTop + intHeight
                    Next


                    intTop = intTop + 5
                    Dim lblLine As New Label

                    lblLine.Image = System.Drawing.Image.FromFile(Application.StartupPath & "\images\sw_line.png")
                    lblLine.Location = New System.Drawing.Point(0, intTop)
                    lblLine.Size = New System.Drawing.Size(598, 1)
                    p_bbs.Controls.Add(lblLine)

                    intTop = intTop + 1
                Next
                End Using
            End If
            p_bbs.Height = intTop
            ' The tab height is the panel plus 10, the page bar, another 10 and 36.
            ' tb_bbs_SelectedPageChanged uses the same sum when it shows a tab that is already
            ' filled.
            tb_bbs.Height = intTop + 10 + l_pagebar.Height + 10 + 36

            Position3()
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
        ' The catch does not rethrow, so the cursor is restored after both success and error.
        Me.Cursor = Cursors.Default
    End Sub

#End Region

#Region "售后"

    '统计评论类型数量
    Public Function CmtTypeNum(ByVal cmtType As Integer)
        Dim intNum As Integer
        ' Counts this product's topic rows of one type that have isdel = 0 and state = 1. A type
        ' outside 1 to 6 is counted but updates no caption.
        intNum = PublicClass.GetCountCache(3, "[braririx].dbo.bbs", " isdel = 0 and kindNo = '" & Replace(proNo, "'", "''") & "' and isTopic = 1 and typeNo = " & cmtType & " and state = 1 ")
        Select Case cmtType
            Case 1
                tb_1.Text = "售前咨询(" & intNum & ")"
            Case 2
                tb_2.Text = "售后支持(" & intNum & ")"
            Case 3
                tb_3.Text = "费用支付(" & intNum & ")"
            Case 4
                tb_4.Text = "使用帮助(" & intNum & ")"
            Case 5
                tb_5.Text = "用户评论(" & intNum & ")"
            Case 6
                tb_6.Text = "使用心得(" & intNum & ")"
        End Select
    End Function

    Private Sub tb_bbs_SelectedPageChanged(ByVal sender As System.Object, ByVal e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles tb_bbs.SelectedPageChanged
        ' The zero-based page index plus one gives the comment type: index 4 gives type 5 and the
        ' *5 controls.
        cmtSelType = tb_bbs.SelectedTabPageIndex + 1
        Select Case cmtSelType
            Case 1
                p_bbs = p_bbs1
                l_pagebar = l_pagebar1
                tb_cur = tb_1
            Case 2
                p_bbs = p_bbs2
                l_pagebar = l_pagebar2
                tb_cur = tb_2
            Case 3
                p_bbs = p_bbs3
                l_pagebar = l_pagebar3
                tb_cur = tb_3
            Case 4
                p_bbs = p_bbs4
                l_pagebar = l_pagebar4
                tb_cur = tb_4
            Case 5
                p_bbs = p_bbs5
                l_pagebar = l_pagebar5
                tb_cur = tb_5
            Case 6
                p_bbs = p_bbs6
                l_pagebar = l_pagebar6
                tb_cur = tb_6
        End Select


        ' An empty panel is loaded through CmtTypeChange. A filled one keeps its labels and only
        ' the heights and positions are recomputed.
        If (p_bbs.Controls.Count = 0) Then
            CmtTypeChange(cmtSelType)
        Else
            tb_bbs.Height = p_bbs.Height + 10 + l_pagebar.Height + 10 + 36
            Position3()
        End If

    End Sub

#End Region

End Class
