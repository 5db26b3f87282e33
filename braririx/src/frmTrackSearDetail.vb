' Shows the tracking history for one order number and lets the user export it. The caller sets
' transno, and optionally companyno, type and px/py, before the form loads. On load the form
' places itself, sets its titles and calls Search. Search loads the tracking rows newest first,
' fills the company contact boxes, rewrites the row text with TransDt and binds the grid. Pressing
' the mouse on the form body drags the window.
Imports _lanteFen
Imports _tortaRel
Imports _56BusinessFacade
Public Class frmTrackSearDetail
    Inherits _lanteFen.FormCss
    Dim da As New DA_TrackInfo
    Dim db_company As New DA_CompanyInfo
    Dim PI As PublicInfo
    Dim PC As PublicClass
    Dim bf_track As New BF_TrackInfo
    Public transno As String
    Public companyno As String = ""
    Public type As Integer = 0
    Public Declare Function SendMessage Lib "user32" Alias "SendMessageA" (ByVal hwnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
    Private Const WM_NCLBUTTONDOWN = &HA1
    Private Const HTCAPTION = 2
    Public px, py As Integer
    Private Declare Sub ReleaseCapture Lib "User32" ()

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub frmTrackSearDetail_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' For an Integer, Nothing means 0, so an x of 0 keeps the default location.
        If px <> Nothing Then
            Me.Location = New Point(px, py)
        End If
        l_title.Text = bf_track.UpdateTitle(type)
        l_ordertitle.Text = "订单编号 " + transno + " 的详细跟踪信息"
        Call Search()
    End Sub
    Public Function Search()
        Try
            Me.Cursor = Cursors.WaitCursor
            Grid.DataSource = Nothing
            ' Doubling single quotes keeps an apostrophe in transno from ending the SQL literal.
            Dim where As String = " and transno='" + Replace(transno, "'", "''") + "'"
            Dim dt As DataTable
            ' TransDt reads these columns by position: 2 is typename, 3 is infocontent and 6 is
            ' optel.
            dt = da.Info(" id,optime as 订单跟踪时间,typename,infocontent,istypehide,opman,optel,companyno", where, " order by optime desc ")
            Me.Cursor = Cursors.Default
            If dt.Rows.Count = 0 Then
                Exit Function
            Else
                ' An empty companyno is taken from the newest row and kept in the field for later
                ' calls.
                If companyno = "" Then
                    companyno = dt.Rows(0).Item("companyno")
                End If
                ' This runs before TransDt because TransDt copies t_companytel.Text into blank
                ' phone cells.
                Call DisplayCompanyInfo(companyno)
                Call TransDt(dt)
                Grid.DataSource = dt
                Exit Function
            End If
        Catch ex As Exception
            ' Matches only this exact localized message; any other error shows its raw
            ' description.
            If ex.Message = "SQL Server 不存在或访问被拒绝。" Then
                MsgBox("使用货运通平台需要连接互联网，请检查网络是否正确连接。", MsgBoxStyle.Information + MsgBoxStyle.ApplicationModal, "货运通提示")
            Else
                MsgBox(Err.Description)
            End If
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Function
    ''' <summary>
    ''' Edits the table in place. A blank typename becomes " 普通跟踪", and the other type and content
    ''' cells get a leading space.
    ''' </summary>
    Public Function TransDt(ByVal dt As DataTable)
        For Each row As DataRow In dt.Rows
            If IsDBNull(row(2)) OrElse row(2) = "" Then
                row(2) = " 普通跟踪"
            Else
                row(2) = " " & row(2)
            End If
            row(3) = " " & row(3)
            If IsDBNull(row(6)) OrElse row(6) = "" Then
                row(6) = t_companytel.Text

            End If
        Next
    End Function
    Public Function DisplayCompanyInfo(ByVal companyno As String)
        Dim dt4 As DataTable
        dt4 = db_company.Info("companyno,companyname,companyaddr,linktel,fax,email", " and companyno='" + Replace(companyno, "'", "''") + "'", "")
        ' When no company row matches, the text boxes keep whatever they already held.
        If dt4.Rows.Count > 0 Then
            With dt4.Rows(0)
                t_companyname.Text = .Item("companyname").ToString()
                t_companyaddr.Text = .Item("companyaddr").ToString()
                t_companytel.Text = .Item("linktel").ToString()
                t_companyemail.Text = .Item("email").ToString()
                t_companyfax.Text = .Item("fax").ToString()
            End With
        End If
    End Function
    Private Sub GridView1_RowStyle(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs) Handles GridView1.RowStyle
        ' Handle -1 is not a data row, so it gets no styling.
        If GridView1.RowCount < 1 Or e.RowHandle = -1 Then Return
        ' With the query's descending order, handle 0 is the latest entry unless the user
        ' re-sorts, and it is drawn in orange.
        If e.RowHandle = 0 Then
            e.Appearance.ForeColor = Color.FromArgb(255, 133, 11)
        Else
            e.Appearance.ForeColor = Color.FromArgb(64, 64, 64)
        End If
        ' Even handles are white and odd ones light grey, giving alternating row bands.
        If e.RowHandle Mod 2 = 0 Then
            e.Appearance.BackColor = Color.White
        Else
            e.Appearance.BackColor = Color.FromArgb(248, 248, 248)
        End If
    End Sub

    Private Sub b_exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_exit.Click
        Me.Close()
    End Sub

    Private Sub b_SaveOrder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_SaveOrder.Click
        ' Saving needs a non-empty shared login name.
        If PublicInfo.UserName = "" Then
            MsgBox("登录用户才可保存查询的订单信息！", MsgBoxStyle.OkOnly, "货运通提示")
            Exit Sub
        End If
        If GridView1.RowCount < 1 Then Exit Sub
        Me.SaveFileDialog1.Filter = "文本(*.txt)|*.txt"
        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim FilePath As String = SaveFileDialog1.FileName
            ' False overwrites any existing file, and Encoding.Default writes in the system ANSI
            ' code page.
            Dim sw As New System.IO.StreamWriter(FilePath, False, System.Text.Encoding.Default)
            Try


            Dim dt As DataTable = Grid.DataSource

            For i As Integer = 0 To dt.Rows.Count - 1
                Dim row As DataRow = dt.Rows(i)
                With row
                    ' Each line holds the order number, the content and the time, separated by two
                    ' spaces. The content keeps the leading space that TransDt added.
                    sw.WriteLine(transno + "  " & .Item("infocontent") & "  " & .Item("订单跟踪时间"))
                End With


            Next
            sw.Flush()
            Finally
                sw.Close()
            End Try
            MsgBox("已成功保存订单信息！", MsgBoxStyle.OkOnly, "货运通提示")
        End If
        SaveFileDialog1.Dispose()
    End Sub

    Private Sub b_back_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b_back.Click
        Me.Close()
    End Sub

    Private Sub frmTrackSearDetail_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown
        ReleaseCapture()
        ' Releasing capture and then sending a caption click makes Windows start a window move, as
        ' if the title bar had been grabbed.
        SendMessage(CInt(Me.Handle.ToInt64), WM_NCLBUTTONDOWN, HTCAPTION, 0)
    End Sub

End Class
