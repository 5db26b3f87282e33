''' <summary>
''' A lookup form that shows a supplied DataTable in a grid and lets the user pick a column and type
''' text to find or filter rows. Double-clicking a row writes chosen cell values into the calling
''' form's tb text box. The constructor stores the table, the view name used for SQL, one or two
''' return column names, the initial search column and text, the caption and an extra SQL clause,
''' and Load reads them all. Typing moves focus within the current grid source, while B_Search
''' replaces that source with a query result. Every source change re-applies column widths, and the
''' caller must set a before showing the form, otherwise double-click does nothing.
''' </summary>
Public Class Base
    Inherits FormCss
    '***********************************************************
    '**** 文件名： Base.vb
    '**** 功能说明： 通用显示数据表的窗体(多用于基础资料的基础信息显示)
    '**** 创建时间：2005年12月25日
    '**** 修改时间：2005年12月25日
    '***********************************************************
    Public a As FormCss            '  用于指定要赋值调用该窗体的窗体
    ''' <summary>
    ''' SelStr1 and SelStr2 name grid columns returned on double-click; str is appended verbatim
    ''' after the WHERE condition, so a non-empty value must continue that condition, for example "
    ''' and Kind=1".
    ''' </summary>
    Private DvName, SelStr1, SelStr2, SearchType, Content As String
    Private str As String
    Private BasicDT As New DataTable              '  通用显示数据表的数据源
    Private PL As New PublicClass
    Private name1 As String
    Private PI As PublicInfo
    '****************窗体初始化***************
    Public Sub New()
        InitializeComponent()
    End Sub
    Public Sub New(ByVal BasecDTName As DataTable, ByVal TableViewName As String, ByVal Selstr11 As String, _
     ByVal Selstr12 As String, ByVal SearchType1 As String, ByVal Content1 As String, _
      ByVal name As String, ByVal str1 As String)
        ' Fields are set before InitializeComponent so they are ready when Load runs.
        BasicDT = BasecDTName
        DvName = TableViewName
        SelStr1 = Selstr11
        SelStr2 = Selstr12
        SearchType = SearchType1
        Content = Content1
        name1 = name
        str = str1
        InitializeComponent()
    End Sub
    '***********************窗体装入**********************
    Private Sub Base_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Text = name1
            Me.C_Type.Text = SearchType
            Dim i As Integer
            For i = 0 To BasicDT.Columns.Count - 1
                ' Column captions become the search choices, and B_Search inserts the chosen
                ' caption unquoted into SQL, so captions must also be valid column names of
                ' DvName.
                C_Type.Properties.Items.Add(BasicDT.Columns(i).Caption)
            Next

            T_Content.Text = Content
            Grid.DataSource = Nothing
            Grid.DataSource = BasicDT

            ' With initial text or an extra clause, the passed table is shown only briefly before
            ' a database query replaces it.
            If Content <> "" Or str <> "" Then
                B_Search.PerformClick()
            End If

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    '******************查询内容改变时处理******************
    Private Sub T_Content_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T_Content.TextChanged
        Try
            If GridView1.RowCount < 1 And T_Content.Text <> "" Then Exit Sub
            Dim Dt1 As DataTable
            Dt1 = Grid.DataSource
            Dim i As Integer = 0
            For i = 0 To Dt1.Rows.Count - 1
                ' The match is case-insensitive and only the first hit is focused, so typing "ab"
                ' focuses the first row containing "CAB". The DefaultView index i is used directly
                ' as the grid row handle.
                If CType(Dt1.DefaultView(i).Item(Me.C_Type.Text), String).ToLower.IndexOf(T_Content.Text.ToLower) > -1 Then
                    GridView1.FocusedRowHandle = i
                    Exit For
                End If
            Next
            ' Clearing the box reruns the filtered query when an extra clause exists, and
            ' otherwise restores the original table.
            If T_Content.Text = "" Then
                If str.Trim <> "" Then
                    B_Search.PerformClick()
                Else
                    Grid.DataSource = Nothing
                    Grid.DataSource = BasicDT
                End If
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    '*********************查询**********************
    Private Sub B_Search_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_Search.Click
        Dim DBGrid As DBOPYun
        Dim DT1 As DataTable
        Dim SqlString As String
        '*******建立查询字符串*******
        If C_Type.Text.Length > 0 And T_Content.Text.Length > 0 Then
            ' Example: column Name, text O'Neil and str " and x=1" give "select * from V where
            ' Name like '%O''Neil%'  and x=1". The doubled quote keeps the literal intact.
            SqlString = " select * from " & Me.DvName & " where " & Me.C_Type.Text & " like '%" & Me.T_Content.Text.Replace("'", "''") & "%' " & str
        Else
            SqlString = " select * from " & Me.DvName & " where 1=1 " & str
        End If

        DBGrid = New DBOPYun
        Try
            DT1 = DBGrid.search(SqlString).Tables(0)
            Grid.DataSource = Nothing
            Grid.DataSource = DT1
        Catch ex As Exception
            MsgBox(Err.Description)
        Finally
            ' The connection is closed and disposed even when the query throws.
            DBGrid.close()
            DBGrid.Dispose()
        End Try
    End Sub
    '*****************退出*****************
    Private Sub B_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_Exit.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub
    '****************双击*****************
    Private Sub GridView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.DoubleClick
        Try
            If GridView1.RowCount < 1 Then Exit Sub
            ' At most one branch runs, and when SelStr1 is empty a double-click does nothing.
            If SelStr1 <> "" And SelStr2 <> "" Then
                If a Is Nothing Then
                    Exit Sub
                Else
                    ' The two values are joined with "/", for example "001/Steel".
                    a.tb.Text = GridView1.GetFocusedRowCellValue(SelStr1) & "/" & GridView1.GetFocusedRowCellValue(SelStr2)
                    Me.DialogResult = DialogResult.Yes
                    Me.Close()
                End If
            End If
            If SelStr1 <> "" And SelStr2 = "" Then
                If a Is Nothing Then
                    Exit Sub
                Else
                    a.tb.Text = GridView1.GetFocusedRowCellValue(SelStr1)
                    Me.DialogResult = DialogResult.Yes
                    Me.Close()
                End If
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    '************构造表格风格************
    Private Sub GridView1_DataSourceChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.DataSourceChanged
        ' An empty result is skipped, and styling needs at least two columns.
        If GridView1.RowCount < 1 Then Exit Sub
        Me.GridViewStyle()
    End Sub
    '************设置表格风格************
    Function GridViewStyle()
        Me.GridView1.Columns(0).Width = 120
        Me.GridView1.Columns(1).Width = 380
    End Function
End Class
