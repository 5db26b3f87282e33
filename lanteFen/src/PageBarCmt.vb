''' <summary>
''' The page bar under each comment list of frmProInfo (l_pagebar1..6). It pages the approved topics
''' of one product (KindNo) and comment type (TypeNo) in [braririx].dbo.BBS, newest first, and hands
''' each page's rows (id, opman, optime, context) to the hidden grid dg as its DataSource; the form
''' builds the list from there. Search counts the topics and shows page 1; the links turn pages.
''' </summary>
Public Class PageBarCmt
    Inherits UserControl

    Public dg As DataGrid
    Public KindNo As String = ""
    Public TypeNo As Integer
    Public PageSize As Integer = 10
    Public ItemCount As Integer
    Public CurPage As Integer = 1
    Private bar As New FlowLayoutPanel
    Private Const Filter As String = " and kindNo = @kindNo and typeNo = @typeNo and isTopic = 1 and state = 1"

    Public Sub New()
        bar.Dock = DockStyle.Fill
        bar.WrapContents = False
        Controls.Add(bar)
    End Sub

    Public ReadOnly Property PageCount() As Integer
        Get
            If ItemCount <= 0 Then Return 1
            Return CInt(Math.Ceiling(ItemCount / PageSize))
        End Get
    End Property

    Public Sub Search()
        ItemCount = CInt(Rows("select count(*) from [braririx].dbo.BBS where isdel = 0" & Filter).Rows(0)(0))
        GoPage(1)
    End Sub

    ''' <summary>Reads the first page * PageSize topics and keeps the last page's share of them.</summary>
    Public Sub GoPage(ByVal page As Integer)
        CurPage = Math.Max(1, Math.Min(page, PageCount))
        Dim dt As DataTable = Rows("select top " & (CurPage * PageSize) & " id,opman,optime,context from [braririx].dbo.BBS where isdel = 0" & Filter & " order by id desc")
        For i As Integer = 1 To Math.Min((CurPage - 1) * PageSize, dt.Rows.Count)
            dt.Rows.RemoveAt(0)
        Next
        dt.AcceptChanges()
        If dg IsNot Nothing Then dg.DataSource = dt
        bar.Controls.Clear()
        AddLink("上页", CurPage - 1, CurPage > 1)
        Dim l As New Label
        l.AutoSize = True
        l.Text = CurPage & "/" & PageCount
        bar.Controls.Add(l)
        AddLink("下页", CurPage + 1, CurPage < PageCount)
    End Sub

    Private Sub AddLink(ByVal text As String, ByVal page As Integer, ByVal enabled As Boolean)
        Dim l As New LinkLabel
        l.Text = text
        l.AutoSize = True
        l.Enabled = enabled
        l.Tag = page
        AddHandler l.LinkClicked, Sub(sender As Object, e As LinkLabelLinkClickedEventArgs) GoPage(CInt(CType(sender, LinkLabel).Tag))
        bar.Controls.Add(l)
    End Sub

    Private Function Rows(ByVal sql As String) As DataTable
        Return _tortaRel.TextRun(sql, "@kindNo", KindNo, "@typeNo", TypeNo).Tables(0)
    End Function
End Class
