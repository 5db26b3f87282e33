' Declares the main window's state as fields: Windows Forms menu items, context menus, status bar
' panels, timers, a tray NotifyIcon, labels and MyManuLabel controls, plus references of types
' such as DA_UserInfo, DA_Proc, BF_User and BF_Code, and DataTables, dates, colors and counters.
' Only field declarations appear here, so no order of calls or data path between these members is
' fixed by this code.
Imports _56BusinessFacade
Imports _lanteFen
Imports _tortaRel
Imports VB = Microsoft.VisualBasic
Imports System.Web.Services
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraGrid.Columns
Imports System.Threading
Imports System.IO.Compression
Imports DBOP247

Partial Public Class frmMain
    Inherits FormCss

#Region " 视窗设计器生成的代码 "

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls' events, and assigning a new object
    ''' to one of these fields moves the bound handlers from the old object to the new one.
    ''' </summary>
    Friend WithEvents menu_v As System.Windows.Forms.MenuItem
    Friend WithEvents menu_exit As System.Windows.Forms.MenuItem
    Friend WithEvents menu_v7 As System.Windows.Forms.MenuItem
    Friend WithEvents menu_v6 As System.Windows.Forms.MenuItem
    Friend WithEvents menu_a As System.Windows.Forms.MenuItem
    Friend WithEvents menu_v5 As System.Windows.Forms.MenuItem
    Friend WithEvents menu_v4 As System.Windows.Forms.MenuItem
    Friend WithEvents menu_v3 As System.Windows.Forms.MenuItem
    Friend WithEvents menu_v2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents b_recommand As _lanteFen.MyManuLabel
    ''' <summary>
    ''' Both Timer fields are WithEvents, so their Tick handlers can be attached with Handles rather
    ''' than AddHandler.
    ''' </summary>
    Friend WithEvents t_BarStatus As System.Windows.Forms.Timer
    Friend WithEvents MenuItem8 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem14 As System.Windows.Forms.MenuItem
    Friend WithEvents menu_s As System.Windows.Forms.MenuItem
    Friend WithEvents m_down56 As System.Windows.Forms.MenuItem
    Friend WithEvents Bar_3 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents Bar_2 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents Bar_1 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents b_know As _lanteFen.MyManuLabel
    Friend WithEvents b_cooperate As _lanteFen.MyManuLabel
    Friend WithEvents b_other As _lanteFen.MyManuLabel
    Friend WithEvents b_recruit As _lanteFen.MyManuLabel
    Friend WithEvents b_secondtrade As _lanteFen.MyManuLabel
    Friend WithEvents b_findBusi As _lanteFen.MyManuLabel
    Friend WithEvents m_downEnc As System.Windows.Forms.MenuItem
    Friend WithEvents b_findCargo As _lanteFen.MyManuLabel
    Friend WithEvents menu_sys As System.Windows.Forms.MenuItem
    Friend WithEvents m_logoff As System.Windows.Forms.MenuItem
    Friend WithEvents menu_help As System.Windows.Forms.MenuItem
    Friend WithEvents m_56web As System.Windows.Forms.MenuItem
    Friend WithEvents m_feedback As System.Windows.Forms.MenuItem
    Friend WithEvents m_about As System.Windows.Forms.MenuItem
    Friend WithEvents m_editpwd As System.Windows.Forms.MenuItem
    Friend WithEvents popmenu_s As System.Windows.Forms.ContextMenu
    Friend WithEvents l_spread As System.Windows.Forms.LinkLabel
    Friend WithEvents menu_vinfo As System.Windows.Forms.MenuItem
    Friend WithEvents m_search As System.Windows.Forms.MenuItem
    Friend WithEvents m_reg As System.Windows.Forms.MenuItem
    Friend WithEvents m_login As System.Windows.Forms.MenuItem
    Friend WithEvents cm_Notify As System.Windows.Forms.ContextMenu
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents m_show56yun As System.Windows.Forms.MenuItem
    Friend WithEvents StatusBar1 As System.Windows.Forms.StatusBar
    Friend WithEvents m_quit As System.Windows.Forms.MenuItem
    Friend WithEvents m_feedback1 As System.Windows.Forms.MenuItem
    Friend WithEvents list_station As System.Windows.Forms.ImageList
    Friend WithEvents m_republic As System.Windows.Forms.MenuItem
    Friend WithEvents m_version As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents menu_col As System.Windows.Forms.MenuItem
    Friend WithEvents menu_acc As System.Windows.Forms.MenuItem
    Friend WithEvents menu_sta As System.Windows.Forms.MenuItem
    Friend WithEvents menu_pwd As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents timerNews As System.Windows.Forms.Timer
    Friend WithEvents l_title As System.Windows.Forms.Label
    Friend WithEvents menu_v1 As System.Windows.Forms.MenuItem
    Friend WithEvents b_exit As _lanteFen.MyManuLabel

    ''' <summary>
    ''' Stays Nothing until something assigns it, so any code that disposes it must check for
    ''' Nothing first.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
#End Region

    Private PI As PublicInfo
    ''' <summary>
    ''' A class-level Dim is Private, so PC has the same access as PI above it.
    ''' </summary>
    Dim PC As PublicClass
    ''' <summary>
    ''' Inside this class the name StrOp resolves to this field, so the type itself has to be
    ''' written as _lanteFen.StrOp.
    ''' </summary>
    Dim StrOp As _lanteFen.StrOp
    ''' <summary>
    ''' This field qualifies DA_Info with _tortaRel, while db_info below uses the bare name resolved
    ''' through the Imports, so the two are the same type only if that resolution reaches _tortaRel.
    ''' </summary>
    Private da As _tortaRel.DA_Info
    Private db_user As DA_UserInfo
    Private db_page As _tortaRel.DA_PageDot
    Private db_info As DA_Info
    Private proc As DA_Proc
    Private bf_web As BF_WebInfoLog
    Private bf_user As BF_User
    Private bf_code As BF_Code

    ''' <summary>
    ''' Short fields start at 0, so before any assignment a test against 0 cannot tell an unset flag
    ''' from a deliberate zero.
    ''' </summary>
    Dim showflag As Short
    Dim SearFlag As Short
    ''' <summary>
    ''' Starts as Nothing; reading Rows or Columns before a table is assigned throws
    ''' NullReferenceException.
    ''' </summary>
    Dim AreaDt As DataTable

    Dim mymanage As YunManage
    ''' <summary>
    ''' Friend makes num readable and writable from any code in the same assembly, not only from
    ''' this form.
    ''' </summary>
    Friend num As Integer

    ''' <summary>
    ''' Unassigned Date fields hold Date.MinValue, which any comparison or subtraction will treat as
    ''' a real date.
    ''' </summary>
    Dim date1 As Date
    Dim date2 As Date
    Dim date3 As Date
    ''' <summary>
    ''' Color fields start as Color.Empty, not a visible color, until something assigns them.
    ''' </summary>
    Dim menuColor As Color
    Dim menuActColor As Color

    ''' <summary>
    ''' Defaults to False, so this flag is off until some code sets it.
    ''' </summary>
    Dim needCustomDrawCell As Boolean

    ''' <summary>
    ''' Declared with Dim, not WithEvents, so Handles clauses cannot bind to categoryIcons or
    ''' focusedCategoryIcons. Their events need AddHandler, and assigning a new object here does
    ''' not carry existing handlers over to it.
    ''' </summary>
    Dim categoryIcons As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Dim focusedCategoryIcons As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox

    ''' <summary>
    ''' Nothing until assigned; webHeight and minuteUpdate beside it start at 0.
    ''' </summary>
    Dim webInfoDt As DataTable
    Dim webHeight As Integer
    Dim minuteUpdate As Integer

    Dim webTrackInfoDt As DataTable
    Dim webTrackHeight As Integer

    ''' <summary>
    ''' The array is Nothing until allocated, so reading Length or indexing it before then throws
    ''' NullReferenceException.
    ''' </summary>
    Dim arrComTrack() As String
End Class
