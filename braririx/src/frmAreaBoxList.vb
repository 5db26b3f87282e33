' Lets the user pick one to three region names from a fixed list of 34 and returns them as a
' comma-separated string. The caller puts any earlier choice in StaStr before the form loads, and
' the load handler ticks the names it finds there. Saving checks the number of ticks, writes the
' ticked names back into StaStr and sets DialogResult to Yes; exiting disposes the form without
' touching StaStr.
Imports _lanteFen
Public Class frmAreaBoxList
    Inherits _lanteFen.FormCss
    Public StaStr As String = ""
    Private Sub frmAreaBoxList_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CheckedListBox1.Items.Clear()
        Dim areaRow As DataRow
        Dim StrList() As String
        Dim dtArea As New DataTable
        dtArea.Columns.Add("id")
        dtArea.Columns.Add("站点名称")
        '添加具体数据行
        With dtArea
            .Rows.Add(New String() {"1", "安徽"})
            .Rows.Add(New String() {"2", "澳门"})
            .Rows.Add(New String() {"3", "北京"})
            .Rows.Add(New String() {"4", "重庆"})
            .Rows.Add(New String() {"5", "福建"})
            .Rows.Add(New String() {"6", "广东"})
            .Rows.Add(New String() {"7", "甘肃"})
            .Rows.Add(New String() {"8", "广西"})
            .Rows.Add(New String() {"9", "贵州"})
            .Rows.Add(New String() {"10", "河北"})
            .Rows.Add(New String() {"11", "湖北"})
            .Rows.Add(New String() {"12", "黑龙江"})
            .Rows.Add(New String() {"13", "海南"})
            .Rows.Add(New String() {"14", "河南"})
            .Rows.Add(New String() {"15", "湖南"})
            .Rows.Add(New String() {"16", "吉林"})
            .Rows.Add(New String() {"17", "江苏"})
            .Rows.Add(New String() {"18", "江西"})
            .Rows.Add(New String() {"19", "辽宁"})
            .Rows.Add(New String() {"20", "内蒙古"})
            .Rows.Add(New String() {"21", "宁夏"})
            .Rows.Add(New String() {"22", "青海"})
            .Rows.Add(New String() {"23", "四川"})
            .Rows.Add(New String() {"24", "山东"})
            .Rows.Add(New String() {"25", "上海"})
            .Rows.Add(New String() {"26", "山西"})
            .Rows.Add(New String() {"27", "陕西"})
            .Rows.Add(New String() {"28", "天津"})
            .Rows.Add(New String() {"29", "台湾"})
            .Rows.Add(New String() {"30", "香港"})
            .Rows.Add(New String() {"31", "新疆"})
            .Rows.Add(New String() {"32", "西藏"})
            .Rows.Add(New String() {"33", "云南"})
            .Rows.Add(New String() {"34", "浙江"})
        End With
        dtArea.AcceptChanges()

        ' StrList stays Nothing when StaStr is empty, so the loop below repeats this test before
        ' reading it.
        If StaStr <> "" Then
            StrList = StaStr.Split(","c)
        End If

        ' Item index equals j because the list was cleared and items go in in row order, so
        ' SetItemChecked(j) ticks the name just added. Example: StaStr "北京,上海" ticks rows 3 and
        ' 25, at indexes 2 and 24.
        For j As Integer = 0 To dtArea.Rows.Count - 1
            areaRow = dtArea.Rows(j)
            CheckedListBox1.Items.Add(areaRow(1))

            If StaStr <> "" Then
                For k As Integer = 0 To StrList.Length - 1
                    ' The match is on exact text, so a name with a space after its comma stays
                    ' unticked.
                    If StrList(k) = areaRow(1) Then
                        CheckedListBox1.SetItemChecked(j, True)
                        Exit For
                    End If
                Next
            End If
            areaRow = Nothing
        Next
        CheckedListBox1.Update()
    End Sub

    Private Sub b_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_exit.Click
        ' Leaves StaStr as the caller gave it and DialogResult unset.
        Me.Dispose()
    End Sub

    Private Sub b_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_save.Click
        ' Both checks exit before StaStr is overwritten, so a rejected save keeps the caller's
        ' earlier value.
        If CheckedListBox1.CheckedItems.Count = 0 Then
            MsgBox("请选择类型!", , "星辰提示")
            Exit Sub
        End If

        If CheckedListBox1.CheckedItems.Count > 3 Then
            MsgBox("最多可以选择3个!", , "星辰提示")
            Exit Sub
        End If
        ' The ticked names go back into StaStr as a comma list; setting Yes closes the modal dialog.
        StaStr = String.Join(",", CheckedListBox1.CheckedItems.Cast(Of Object)().Select(Function(o) CStr(o)).ToArray())
        Me.DialogResult = Windows.Forms.DialogResult.Yes
    End Sub
End Class
