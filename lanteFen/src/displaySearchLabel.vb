' Renders a one-line summary of the latest search from the search type, up to three keywords, the
' row count and the elapsed time. Callers fill these through the properties, and OnPaint composes
' the text when it runs. It lays out navy label text and red values left to right, with each piece
' placed at the summed width of the ones before it. Types 1 and 2 describe a region or a from-to
' route, types 3 to 8 show keyword three, types 9 and 10 join keywords one and two, and an empty
' search shows a hint instead.
Option Strict Off
Option Explicit On 
Public Class displaySearchLabel

    Public Sub New()
        MyBase.New()
        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

    End Sub

    '搜索类型：0初始状态,1云货源,2云车源,3云交易信息,4云协作,5招聘,6诚信,7云知道，8资讯，9云货主，10云车主
    Private sear_type As Integer = 0
    '搜索记录数
    Private sear_rowcount As Integer = 0
    '搜索用时
    Dim sear_seartime As String = "0"
    '搜索关键字1
    Dim sear_k1 As String = ""
    '搜索关键字2
    Dim sear_k2 As String = ""
    '搜索关键字3
    Dim sear_k3 As String = ""

    ''' <summary>
    ''' Every piece of text in OnPaint uses this one 12-pixel font, so all measured widths and
    ''' positions depend on it.
    ''' </summary>
    Dim myfont As New Font("宋体", 12, FontStyle.Regular, GraphicsUnit.Pixel)
    Public Function DisplaySearResult(ByVal type As Integer, _
                ByVal rowcount As String, _
                ByVal seartime As String, _
                ByVal k1 As String, _
                ByVal k2 As String, _
                ByVal k3 As String) As String

    End Function


    '设置当前搜索类型
    Public Property SearType() As Integer
        Get
            Return sear_type
        End Get
        Set(ByVal Value As Integer)
            sear_type = Value
        End Set
    End Property

    '设置搜索记录数
    Public Property SearRowCount() As Integer
        Get
            Return sear_rowcount
        End Get
        Set(ByVal Value As Integer)
            sear_rowcount = Value
        End Set
    End Property

    '设置搜索用时间
    Public Property SearTime() As String
        Get
            Return sear_seartime
        End Get
        Set(ByVal Value As String)
            sear_seartime = Value
        End Set
    End Property

    '设置搜索关键字1
    Public Property SearKey1() As String
        Get
            Return sear_k1
        End Get
        Set(ByVal Value As String)
            sear_k1 = Value
        End Set
    End Property

    '设置搜索关键字2
    Public Property SearKey2() As String
        Get
            Return sear_k2
        End Get
        Set(ByVal Value As String)
            sear_k2 = Value
        End Set
    End Property

    '设置搜索关键字3
    Public Property SearKey3() As String
        Get
            Return sear_k3
        End Get
        Set(ByVal Value As String)
            sear_k3 = Value
        End Set
    End Property

    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)

        Dim s As String
        MyBase.OnPaint(e)


        Dim x, y As Integer

        ' VB string comparison treats Nothing as equal to an empty string, so three unset or empty
        ' keywords show the hint and return here, before the background is cleared.
        If SearKey1 = "" And SearKey2 = "" And SearKey3 = "" Then
            e.Graphics.DrawString("暂无搜索信息，您可以输入要查询的关键字来快速获取您想要的信息", myfont, System.Drawing.Brushes.Navy, 20, 10)
            Return
        End If

        ' With no rows the elapsed time is forced to "0", and a Nothing time is replaced too, so
        ' the later Double.Parse has text to work on; these setters change the stored values, not
        ' just what is shown.
        If SearRowCount = 0 Then
            SearTime = "0"
        End If
        If SearTime Is Nothing Then
            SearTime = "0"
        End If

        x = 0
        ' The background is cleared only for an actual search, painting over what the base class
        ' drew with a light gray.
        e.Graphics.Clear(System.Drawing.Color.FromArgb(234, 237, 238))
        ' Type 0 can still arrive here when some keyword is set, and it then shows the same hint
        ' as the empty case, now on the cleared background; types outside 0 to 10 leave just the
        ' gray.
        Select Case SearType
            Case 0
                s = "暂无搜索信息，您可以输入要查询的关键字来快速获取您想要的信息"
                e.Graphics.DrawString(s, myfont, System.Drawing.Brushes.Navy, 20, 10)
            Case 1, 2
                s = "您所查询的是 【"
                e.Graphics.DrawString(s, myfont, System.Drawing.Brushes.Navy, 10, 10)
                ' y holds the measured width of the last piece, not a vertical position, and x
                ' sums those widths so the next piece starts at 10 + x on the fixed baseline 10.
                y = e.Graphics.MeasureString(s, myfont).Width
                x = y


                ' The four blocks below choose wording from which keywords are present: keyword
                ' three alone is shown bare, keyword one or two alone is shown as a region, and
                ' both together form a route; keywords one and two must not be Nothing here, since
                ' .Length is read on them directly.
                If SearKey1.Length = 0 And SearKey2.Length = 0 And SearKey3.Length > 0 Then
                    s = SearKey3
                    e.Graphics.DrawString(s, myfont, System.Drawing.Brushes.Red, 10 + x, 10)
                    y = e.Graphics.MeasureString(s, myfont).Width
                    x = x + y
                End If

                If SearKey1.Length > 0 And SearKey2.Length = 0 Then
                    s = SearKey1
                    e.Graphics.DrawString(s, myfont, System.Drawing.Brushes.Red, 10 + x, 10)
                    y = e.Graphics.MeasureString(s, myfont).Width
                    x = x + y
                    ' IIf returns an Object that the & concatenation turns back into text; only
                    ' types 1 and 2 reach this point, so two choices cover every case.
                    s = "地区的" & IIf(SearType = 1, "云货源", "云车源")
                    e.Graphics.DrawString(s, myfont, System.Drawing.Brushes.Navy, 10 + x, 10)
                    y = e.Graphics.MeasureString(s, myfont).Width
                    x = x + y
                End If

                If SearKey1.Length = 0 And SearKey2.Length > 0 Then
                    s = SearKey2
                    e.Graphics.DrawString(s, myfont, System.Drawing.Brushes.Red, 10 + x, 10)
                    y = e.Graphics.MeasureString(s, myfont).Width
                    x = x + y
                    s = "地区的" & IIf(SearType = 1, "云货源", "云车源")
                    e.Graphics.DrawString(s, myfont, System.Drawing.Brushes.Navy, 10 + x, 10)
                    y = e.Graphics.MeasureString(s, myfont).Width
                    x = x + y
                End If

                If SearKey1.Length > 0 And SearKey2.Length > 0 Then
                    s = SearKey1
                    e.Graphics.DrawString(s, myfont, System.Drawing.Brushes.Red, 10 + x, 10)
                    y = e.Graphics.MeasureString(s, myfont).Width
                    x = x + y
                    s = "到"
                    e.Graphics.DrawString(s, myfont, System.Drawing.Brushes.Navy, 10 + x, 10)
                    y = e.Graphics.MeasureString(s, myfont).Width
                    x = x + y
                    s = SearKey2
                    e.Graphics.DrawString(s, myfont, System.Drawing.Brushes.Red, 10 + x, 10)
                    y = e.Graphics.MeasureString(s, myfont).Width
                    x = x + y
                    s = IIf(SearType = 1, "云货源", "云车源")
                    e.Graphics.DrawString(s, myfont, System.Drawing.Brushes.Navy, 10 + x, 10)
                    y = e.Graphics.MeasureString(s, myfont).Width
                    x = x + y
                End If
                ' The inner cases cover both outer values, so s always holds a closing label
                ' before it is drawn.
                Select Case SearType
                    Case 1
                        s = "】，找到相关云货源约："
                    Case 2
                        s = "】，找到相关云车源约："
                End Select

                e.Graphics.DrawString(s, myfont, System.Drawing.Brushes.Navy, 10 + x, 10)
                y = e.Graphics.MeasureString(s, myfont).Width
                x = x + y
                ' With Option Strict Off the Integer count converts implicitly to its decimal
                ' text.
                s = SearRowCount
                e.Graphics.DrawString(s, myfont, System.Drawing.Brushes.Red, 10 + x, 10)
                y = e.Graphics.MeasureString(s, myfont).Width
                x = x + y
                s = " 条记录，本次搜索所用时间："
                e.Graphics.DrawString(s, myfont, System.Drawing.Brushes.Navy, 10 + x, 10)
                y = e.Graphics.MeasureString(s, myfont).Width
                x = x + y
                ' Double.Parse uses the current culture and throws on text it cannot read;
                ' Math.Round to two digits uses to-even rounding, so "1.23456" shows as 1.23 and
                ' "0.125" as 0.12.
                s = CStr(Math.Round(Double.Parse(SearTime), 2))
                e.Graphics.DrawString(s, myfont, System.Drawing.Brushes.Red, 10 + x, 10)
                y = e.Graphics.MeasureString(s, myfont).Width
                x = x + y
                s = "秒"
                e.Graphics.DrawString(s, myfont, System.Drawing.Brushes.Navy, 10 + x, 10)
            ' These layouts show only keyword three, so keywords one and two are ignored here even
            ' when set.
            Case 3, 4, 5, 6, 7, 8
                s = "您所查询的是 【关键字为"
                e.Graphics.DrawString(s, myfont, System.Drawing.Brushes.Navy, 10, 10)
                y = e.Graphics.MeasureString(s, myfont).Width
                x = y
                s = SearKey3
                e.Graphics.DrawString(s, myfont, System.Drawing.Brushes.Red, 10 + x, 10)
                y = e.Graphics.MeasureString(s, myfont).Width
                x = x + y
                Select Case SearType
                    Case 3
                        s = "】的云交易信息 找到约："
                    Case 4
                        s = "】的云协作信息 找到约："
                    Case 5
                        s = "】的招聘求职信息 找到约："
                    Case 6
                        s = "】的诚信信息 找到约："
                    Case 7
                        s = "】的云知道信息 找到约："
                    Case 8
                        s = "】的云资讯信息 找到约："
                End Select
                e.Graphics.DrawString(s, myfont, System.Drawing.Brushes.Navy, 10 + x, 10)
                y = e.Graphics.MeasureString(s, myfont).Width
                x = x + y
                s = SearRowCount
                e.Graphics.DrawString(s, myfont, System.Drawing.Brushes.Red, 10 + x, 10)
                y = e.Graphics.MeasureString(s, myfont).Width
                x = x + y
                s = " 条记录，本次搜索所用时间："
                e.Graphics.DrawString(s, myfont, System.Drawing.Brushes.Navy, 10 + x, 10)
                y = e.Graphics.MeasureString(s, myfont).Width
                x = x + y
                s = CStr(Math.Round(Double.Parse(SearTime), 2))
                e.Graphics.DrawString(s, myfont, System.Drawing.Brushes.Red, 10 + x, 10)
                y = e.Graphics.MeasureString(s, myfont).Width
                x = x + y
                s = "秒"
                e.Graphics.DrawString(s, myfont, System.Drawing.Brushes.Navy, 10 + x, 10)
            Case 9, 10
                s = "您所查询的是 【关键字为"
                e.Graphics.DrawString(s, myfont, System.Drawing.Brushes.Navy, 10, 10)
                y = e.Graphics.MeasureString(s, myfont).Width
                x = y
                ' Keywords one and two are joined with a comma, so "A" and "B" give "A,B" and "B"
                ' alone gives "B"; keyword three is ignored for these types.
                s = ""
                If SearKey1 <> "" Then
                    s = SearKey1
                End If

                If SearKey2 <> "" Then
                    s = IIf(s = "", SearKey2, s & "," & SearKey2)
                End If
                e.Graphics.DrawString(s, myfont, System.Drawing.Brushes.Red, 10 + x, 10)
                y = e.Graphics.MeasureString(s, myfont).Width
                x = x + y
                Select Case SearType
                    Case 9
                        s = "】的云货主信息 找到约："
                    Case 10
                        s = "】的云车主信息 找到约："
                End Select
                ' From here the count, the rounded time and the seconds suffix follow the same
                ' steps as the other layouts, which also parse SearTime and need it to be numeric
                ' text.
                e.Graphics.DrawString(s, myfont, System.Drawing.Brushes.Navy, 10 + x, 10)
                y = e.Graphics.MeasureString(s, myfont).Width
                x = x + y
                s = SearRowCount
                e.Graphics.DrawString(s, myfont, System.Drawing.Brushes.Red, 10 + x, 10)
                y = e.Graphics.MeasureString(s, myfont).Width
                x = x + y
                s = " 条记录，本次搜索所用时间："
                e.Graphics.DrawString(s, myfont, System.Drawing.Brushes.Navy, 10 + x, 10)
                y = e.Graphics.MeasureString(s, myfont).Width
                x = x + y
                s = CStr(Math.Round(Double.Parse(SearTime), 2))
                e.Graphics.DrawString(s, myfont, System.Drawing.Brushes.Red, 10 + x, 10)
                y = e.Graphics.MeasureString(s, myfont).Width
                x = x + y
                s = "秒"
                e.Graphics.DrawString(s, myfont, System.Drawing.Brushes.Navy, 10 + x, 10)
        End Select
    End Sub
End Class
