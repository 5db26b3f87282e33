' Draws a one-line header for a category of listings: an optional scope prefix, the category
' label, the total count, a separator and today's count, each placed right after the previous one.
' Callers set infotype, totalnum and todaynum through the properties, and OnPaint reads them on
' the next repaint. Nothing is drawn while infotype is empty.
Option Strict Off
Option Explicit On 
Public Class displayDgTitle

    Public Sub New()
        MyBase.New()
        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()

    End Sub


    '信息分类:-2我关注,-1信息总表,0云资讯，1云货源，2云车源，3云交易，4云协作，5云人才，6云诚信，7云知道，8云货主，9云车主
    Private info_type As String = ""
    Private cur_station As String = ""
    Private today_num As String = ""
    Private total_num As String = ""
    Private num3 As String = ""
    Private num4 As String = ""
    ''' <summary>
    ''' font1 and font2 draw the blue labels, while both counts are drawn in red with the control's
    ''' own Font.
    ''' </summary>
    Private font1 As New Font("宋体", 13, FontStyle.Bold, GraphicsUnit.Pixel)
    Private font2 As New Font("宋体", 13, FontStyle.Bold, GraphicsUnit.Pixel)
    Private font3 As New Font("宋体", 12, FontStyle.Bold, GraphicsUnit.Pixel)
    Public Property infotype() As String
        Get
            Return info_type
        End Get
        Set(ByVal Value As String)
            info_type = Value
        End Set
    End Property

    Public Property curstation() As String
        Get
            Return cur_station
        End Get
        Set(ByVal Value As String)
            cur_station = Value
        End Set
    End Property

    Public Property todaynum() As String
        Get
            Return today_num
        End Get
        Set(ByVal Value As String)
            today_num = Value
        End Set
    End Property

    Public Property totalnum() As String
        Get
            Return total_num
        End Get
        Set(ByVal Value As String)
            total_num = Value
        End Set
    End Property

    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        MyBase.OnPaint(e)
        ' Past this check infotype must hold integer text such as "-1" or "3", because with Option
        ' Strict Off the Select Case below converts it to a number to compare against the numeric
        ' cases.
        If info_type = "" Then Return
        Dim x As Integer
        Dim s_s, s_t, s_xf As String
        Dim s_c As String

        ' Code -2 gets the followed-items prefix, codes 8 and 9 get none, and every other code
        ' gets the nationwide prefix.
        Select Case infotype
            Case -2
                s_c = "我关注的"
            Case 8, 9
                s_c = ""
            Case Else
                s_c = "全国"
        End Select

        ' Codes -2 and -1 share the general label, code 6 draws the exposure label, and any code
        ' outside -2 to 9 falls back to the general label.
        Select Case infotype
            Case -2
                s_s = "云信息  信息总数"
            Case -1
                s_s = "云信息  信息总数"
            Case 0
                s_s = "云资讯  信息总数 "
            Case 1
                s_s = "云货源  信息总数"
            Case 2
                s_s = "云车源  信息总数"
            Case 3
                s_s = "云交易  信息总数 "
            Case 4
                s_s = "云协作  信息总数 "
            Case 5
                s_s = "云人才  信息总数 "
            Case 6
                s_s = "云曝光  信息总数 "
            Case 7
                s_s = "云知道  信息总数 "
            Case 8
                s_s = "云货主  信息总数 "
            Case 9
                s_s = "云车主  信息总数 "
            Case Else
                s_s = "云信息  信息总数 "
        End Select
        s_t = "条，今日新增"
        s_xf = "条 "
        ' x is the running width of everything drawn so far, rounded to whole pixels, and each
        ' piece goes at 6 + x on baseline 8; if the prefix measures 52 and the label 120, the
        ' total count starts at 178.
        x = 0
        ' Any drawing error is caught here and ignored, so a failure leaves the header partly
        ' drawn without breaking the paint cycle.
        Try
            e.Graphics.DrawString(s_c, font1, System.Drawing.Brushes.RoyalBlue, 6, 8)
            Dim textSize As SizeF = e.Graphics.MeasureString(s_c, font1)
            Dim mywidth As Integer = textSize.Width
            x = x + mywidth

            e.Graphics.DrawString(s_s, font2, System.Drawing.Brushes.RoyalBlue, 6 + x, 8)
            textSize = e.Graphics.MeasureString(s_s, font2)
            mywidth = textSize.Width
            x = x + mywidth

            e.Graphics.DrawString(totalnum, Font, System.Drawing.Brushes.Red, 6 + x, 8)
            textSize = e.Graphics.MeasureString(totalnum, Font)
            mywidth = textSize.Width
            x = x + mywidth

            e.Graphics.DrawString(s_t, font2, System.Drawing.Brushes.RoyalBlue, 6 + x, 8)
            textSize = e.Graphics.MeasureString(s_t, font2)
            mywidth = textSize.Width
            x = x + mywidth

            e.Graphics.DrawString(todaynum, Font, System.Drawing.Brushes.Red, 6 + x, 8)
            textSize = e.Graphics.MeasureString(todaynum, Font)
            mywidth = textSize.Width
            x = x + mywidth

            e.Graphics.DrawString(s_xf, font2, System.Drawing.Brushes.RoyalBlue, 6 + x, 8)
            textSize = e.Graphics.MeasureString(s_xf, font2)
            mywidth = textSize.Width
            x = x + mywidth + 10
        Catch ex As Exception

        End Try

    End Sub

End Class
