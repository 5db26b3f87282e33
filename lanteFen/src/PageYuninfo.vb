Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

''' <summary>
''' The pager under the info list: it runs one of the Page* procedures through DBOPYun or DBOP247
''' (db), whose last value is the page to show, and binds the page's rows to dg in dgView.
''' SetParams takes the procedure and its values as exePro does; Search shows the page they name.
''' ItemCount / PageSize gives the number of pages; LargePageSize page numbers are offered at once.
''' t_autopage turns to the next page by itself while more than one page exists.
''' </summary>
Public Class PageYuninfo
    Inherits UserControl

    Public db As String = "DBOPYun"
    Public dg As GridControl
    Public dgView As GridView
    Public PageSize As Integer = 200
    Public LargePageSize As Integer = 5
    Public ItemCount As Integer
    Public WithEvents t_autopage As New Timer
    Private procName As String
    Private num As Integer
    Private values(10) As Object
    Private bar As New FlowLayoutPanel

    Public Sub New()
        bar.Dock = DockStyle.Fill
        bar.WrapContents = False
        Controls.Add(bar)
        t_autopage.Interval = 30000
    End Sub

    Public Sub SetParams(ByVal procName As String, ByVal num As Integer, ByVal s0 As Object, ByVal s1 As Object, ByVal s2 As Object, ByVal s3 As Object, ByVal s4 As Object, ByVal s5 As Object, ByVal s6 As Object, ByVal s7 As Object, ByVal s8 As Object, ByVal s9 As Object, ByVal s10 As Object)
        Me.procName = procName
        Me.num = num
        values = New Object() {s0, s1, s2, s3, s4, s5, s6, s7, s8, s9, s10}
    End Sub

    Public ReadOnly Property PageCount() As Integer
        Get
            If PageSize <= 0 OrElse ItemCount <= 0 Then Return 1
            Return CInt(Math.Ceiling(ItemCount / PageSize))
        End Get
    End Property

    ''' <summary>The page the last value names.</summary>
    Public ReadOnly Property CurrentPage() As Integer
        Get
            If num < 1 Then Return 1
            Return CInt(Val(values(num - 1)))
        End Get
    End Property

    Public Sub Search()
        GoPage(CurrentPage)
    End Sub

    Public Sub GoPage(ByVal page As Integer)
        page = Math.Max(1, Math.Min(page, PageCount))
        If num > 0 Then values(num - 1) = page
        Dim ds As DataSet
        Dim s(10) As String
        For i As Integer = 0 To 10
            s(i) = If(values(i) Is Nothing, Nothing, CStr(values(i)))
        Next
        If db = "DBOP247" Then
            Dim op As New DBOP247
            Try
                ds = op.exePro(procName, num, s(0), s(1), s(2), s(3), s(4), s(5), s(6), s(7), s(8), s(9), s(10))
            Finally
                op.close()
            End Try
        Else
            Dim op As New DBOPYun
            Try
                ds = op.exePro(procName, num, s(0), s(1), s(2), s(3), s(4), s(5), s(6), s(7), s(8), s(9), s(10))
            Finally
                op.close()
            End Try
        End If
        If dg IsNot Nothing Then
            If dgView IsNot Nothing Then dg.MainView = dgView
            dg.DataSource = ds.Tables(0)
        End If
        ShowBar()
        If PageCount > 1 Then t_autopage.Start() Else t_autopage.Stop()
    End Sub

    Private Sub ShowBar()
        bar.Controls.Clear()
        Dim page As Integer = CurrentPage
        Dim first As Integer = Math.Max(1, Math.Min(page - LargePageSize \ 2, PageCount - LargePageSize + 1))
        AddLink("上页", page - 1, page > 1)
        For p As Integer = first To Math.Min(PageCount, first + LargePageSize - 1)
            AddLink(CStr(p), p, p <> page)
        Next
        AddLink("下页", page + 1, page < PageCount)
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

    Private Sub t_autopage_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles t_autopage.Tick
        GoPage(If(CurrentPage >= PageCount, 1, CurrentPage + 1))
    End Sub
End Class
