''' <summary>
''' Shows a pick-list of delivery carriers as clickable labels and returns the one the user chooses.
''' A caller sets curCom to a carrier name before the form loads. Loading lays out one label per
''' entry of arrComTrack and highlights the label whose name matches curCom. Hover handlers tint the
''' other labels, and a click stores the chosen name in curCom and ends the dialog with Yes.
''' RemoveSelected clears the highlight from the label matching curCom.
''' </summary>
Public Class frmSupplier
    Inherits _lanteFen.FormCss

    ''' <summary>
    ''' Each entry has the form "code/Letter Name". Only the text after the slash is read here; it
    ''' is split at the space into an initial letter, used for row grouping, and a carrier name,
    ''' compared with curCom. Entries must stay sorted by initial letter so the letter groups come
    ''' out in order.
    ''' </summary>
    Friend Shared arrComTrack() As String = {"anxindakuaixi/A 安信达", "youzhengguonei/B 包裹平邮", "bangsongwuliu/B 邦送物流", "chuanxiwuliu/C 传喜物流", "dhl/D DHL快递", "datianwuliu/D 大田物流", "debangwuliu/D 德邦物流", "ems/E EMS快递", "ems/E E邮宝", "emsen/E EMS国际", "feikangda/F 飞康达", "fedex/F FedEx(国际)", "rufengda/F 凡客如风达", "ganzhongnengda/G 港中能达", "youzhengguonei/G 挂号信", "gongsuda/G 共速达", "huitongkuaidi/H 汇通快递", "tiandihuayu/H 华宇物流", "jiajiwuliu/J 佳吉快运", "jiayiwuliu/J 佳怡物流", "jixianda/J 急先达", "kuaijiesudi/K 快捷速递", "longbanwuliu/L 龙邦快递", "lianbangkuaidi/L 联邦快递", "lianhaowuliu/L 联昊通", "quanyikuaidi/Q 全一快递", "quanfengkuaidi/Q 全峰快递", "quanritongkuaidi/Q 全日通", "shentong/S 申通快递", "shunfeng/S 顺丰快递", "suer/S 速尔快递", "tnt/T TNT快递", "tiantian/T 天天快递", "tiandihuayu/T 天地华宇", "ups/U UPS快递", "usps/U USPS", "xinbangwuliu/X 新邦物流", "neweggozzo/X 新蛋物流", "yuantong/Y 圆通快递", "yunda/Y 韵达快递", "youzhengguonei/Y 邮政包裹", "youshuwuliu/Y 优速快递", "zhongtong/Z 中通快递", "zhongtiewuliu/Z 中铁快运", "zhaijisong/Z 宅急送", "zhongyouwuliu/Z 中邮物流"}
    ''' <summary>
    ''' Holds the carrier name without its letter prefix, for example "顺丰快递". Any text that matches
    ''' no label highlights nothing.
    ''' </summary>
    Public curCom As String = ""

    '-----------------------------------------------------------------------
    ' 函数名: frmSupplier_Load
    ' 功  能: 选择物流公司窗口载入事件
    ' 参  数: sender   事件对象
    '         e        事件参数
    ' 返回值:
    '-----------------------------------------------------------------------
    Private Sub frmSupplier_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' curCom must already hold the caller's choice here, because highlighting happens only
        ' while the labels are built.
        BindComTrack()
    End Sub

    '-----------------------------------------------------------------------
    ' 函数名: BindComTrack
    ' 功  能: 绑定物流公司数组
    ' 参  数:  
    ' 返回值: 
    '-----------------------------------------------------------------------
    Public Function BindComTrack()
        ' The cursor is restored after the Try block, because the Catch handler reports errors and
        ' then continues.
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim groupIndex As Integer = 0
            ' Carriers are split into these four letter ranges, and each range starts a new row.
            Dim letterGroups As String() = {"abcdefg", "hijklmn", "opqrst", "uvwxyz"}
            Dim comName As String
            Dim comEN As String
            Dim comTop As Integer
            Dim comLeft As Integer
            Dim k As Integer

            ' Clearing first lets the method be called again without duplicating labels.
            g_com.Controls.Clear()
            For k = 0 To arrComTrack.Length - 1
                comName = arrComTrack(k).Split("/")(1)
                comEN = comName.Split(" ")(0)
                ' The group index moves forward only when the initial leaves the current range.
                ' For example, "H 汇通快递" falls outside "abcdefg", so it moves to "hijklmn" and a
                ' new row starts 24 pixels lower.
                If letterGroups(groupIndex).IndexOf(comEN.ToLower) < 0 Then
                    groupIndex = groupIndex + 1
                    comLeft = 0
                    comTop = comTop + 24
                End If
                ' A 5-pixel gap is added before every label.
                comLeft = comLeft + 5

                Dim lbl_Track As New Label
                lbl_Track.Name = "lbl_track_" & CStr(k)
                lbl_Track.Text = comName
                ' The text after the space is what curCom stores, so this marks the carrier chosen
                ' last time.
                If comName.Split(" ")(1) = curCom Then
                    lbl_Track.BackColor = Color.FromArgb(255, 130, 0)
                    lbl_Track.ForeColor = Color.White
                End If
                lbl_Track.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
                AddHandler lbl_Track.Click, AddressOf Lbl_Track_Click
                AddHandler lbl_Track.MouseEnter, AddressOf Lbl_Track_MouseEnter
                AddHandler lbl_Track.MouseLeave, AddressOf Lbl_Track_MouseLeave
                g_com.Controls.Add(lbl_Track)
                lbl_Track.Size = New Size(90, 20)
                ' Labels wrap when a row is full. With a 400-pixel box, labels sit at 5, 100, 195
                ' and 290; the next would end at 475, so it wraps to x 5 on the next row.
                If comLeft + lbl_Track.Width > g_com.Width Then
                    comLeft = 5
                    comTop = comTop + 24
                End If
                lbl_Track.Location = New System.Drawing.Point(comLeft, comTop)
                comLeft = comLeft + lbl_Track.Width
            Next
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
        Me.Cursor = Cursors.Default
    End Function

    '-----------------------------------------------------------------------
    ' 函数名: Lbl_Track_Click
    ' 功  能: 选择物流公司事件
    ' 参  数:  sender   事件对象
    '          e        事件参数
    ' 返回值:
    '-----------------------------------------------------------------------
    Private Sub Lbl_Track_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            CType(sender, Label).BackColor = Color.FromArgb(255, 130, 0)
            CType(sender, Label).ForeColor = Color.White
            ' Stores only the name after the letter prefix, matching the format checked in the
            ' other handlers.
            curCom = CType(sender, Label).Text.Split(" ")(1)

            ' Setting DialogResult on a form shown modally closes it, so the caller can read
            ' curCom afterwards.
            Me.DialogResult = Windows.Forms.DialogResult.Yes
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    '-----------------------------------------------------------------------
    ' 函数名: Lbl_Track_MouseEnter
    ' 功  能: 移入设置背景色
    ' 参  数:  sender   事件对象
    '          e        事件参数
    ' 返回值:
    '-----------------------------------------------------------------------
    Private Sub Lbl_Track_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Cursor = Cursors.Hand
        Dim lbl As Label
        Try
            lbl = sender
            ' The selected label keeps its orange highlight and gets no hover tint.
            If lbl.Text.Split(" ")(1) = curCom Then Return

            lbl.BackColor = Color.FromArgb(211, 223, 228)
            lbl.ForeColor = Color.Black
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    '-----------------------------------------------------------------------
    ' 函数名: Lbl_Track_MouseLeave
    ' 功  能: 移出设置背景色
    ' 参  数:  sender   事件对象
    '          e        事件参数
    ' 返回值:
    '-----------------------------------------------------------------------
    Private Sub Lbl_Track_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Cursor = Cursors.Default
        Dim lbl As Label
        Try
            lbl = sender
            ' The selected label is skipped so that leaving it does not undo its highlight.
            If lbl.Text.Split(" ")(1) = curCom Then Return

            lbl.BackColor = Color.White
            lbl.ForeColor = Color.Black
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    '-----------------------------------------------------------------------
    ' 函数名: RemoveSelected
    ' 功  能: 去掉选中的物流商背景色
    ' 参  数: 
    ' 返回值: 
    '-----------------------------------------------------------------------
    Public Function RemoveSelected()
        ' This particular curCom value skips the search entirely and leaves every label as it is.
        If curCom = "56云跟踪" Then Return Nothing
        Dim i As Integer
        Try
            For i = 0 To g_com.Controls.Count - 1
                ' Only the first matching label is reset, which is enough because carrier names in
                ' the list are distinct.
                If g_com.Controls.Item(i).Text.Split(" ")(1) = curCom Then
                    g_com.Controls.Item(i).BackColor = Color.White
                    g_com.Controls.Item(i).ForeColor = Color.Black
                    Exit For
                End If
            Next
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Function

    Private Sub l_close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles l_close.Click
        ' Closing this way leaves DialogResult unset by the click handler, so the caller can tell
        ' that no carrier was chosen.
        Me.Close()
    End Sub
End Class
