' Declares the state and controls of a search form that inherits FormCss. The constructor lets the
' base class construct first, then builds the layout through InitializeComponent. Data-access and
' business objects are created as each instance is built, so the form's code can use them at once,
' while PI and StrOp stay Nothing until assigned. Win32 SendMessage and ReleaseCapture are
' declared for window messages, and Dispose frees designer components before the base form cleans
' up.
Imports _lanteFen
Imports _56BusinessFacade
Imports _tortaRel
Imports DBOPYun
Imports System.Runtime.InteropServices


Partial Public Class frmSearchYunInfo
    Inherits _lanteFen.FormCss

#Region " Windows 窗体设计器生成的代码 "

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declared without New, so this and StrOp hold Nothing until some code assigns them, and any
    ''' use before that raises a NullReferenceException.
    ''' </summary>
    Private PI As _lanteFen.PublicInfo
    Private StrOp As _lanteFen.StrOp
    ''' <summary>
    ''' Fields with New initializers run right after MyBase.New and before the rest of Sub New, so
    ''' these five objects already exist when InitializeComponent runs. Each form instance gets its
    ''' own set.
    ''' </summary>
    Private da As New _tortaRel.DA_Info()
    Private db_page As New _tortaRel.DA_PageDot()
    Private proc As New _tortaRel.DA_Proc
    Private bf_Search As New _56BusinessFacade.BF_Search
    Private bf_user As New _56BusinessFacade.BF_User
    ''' <summary>
    ''' Public with a default of 1, so a caller can change it after constructing the form and before
    ''' showing it.
    ''' </summary>
    Public SearFlag As Short = 1
    ''' <summary>
    ''' The SearCur fields are private to this form and have no initializer, so the three key
    ''' strings start as Nothing, not as empty strings.
    ''' </summary>
    Private SearCurFlag As Short = 1
    Private SearCurK1 As String
    Private SearCurK2 As String
    Private SearCurK3 As String
    ''' <summary>
    ''' Stays Nothing until assigned, so code reading it must handle that case.
    ''' </summary>
    Private AreaDt As DataTable
    Public SearchWay As Short = 0 '0:minwei 1:查询 
    ''' <summary>
    ''' Public with a default of 0, settable from outside like SearFlag and SearchWay.
    ''' </summary>
    Public py As Integer = 0
    ''' <summary>
    ''' Both image-combo repository items are created here rather than by the designer, so each form
    ''' instance owns its own pair.
    ''' </summary>
    Private categoryIcons As New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Private focusedCategoryIcons As New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox

    ''' <summary>
    ''' Binds to the ANSI entry point SendMessageA in user32 and is Public, so other code can send a
    ''' raw window message through this form class.
    ''' </summary>
    Public Declare Function SendMessage Lib "user32" Alias "SendMessageA" _
            (ByVal hwnd As Integer, ByVal wMsg As Integer, ByVal _
             wParam As Integer, ByVal lParam As Integer) As Integer
    ''' <summary>
    ''' ReleaseCapture gives up the mouse capture held by a window of this thread. When that is done
    ''' before sending WM_NCLBUTTONDOWN, the system's own move handling can take the mouse.
    ''' </summary>
    Private Declare Sub ReleaseCapture Lib "User32" Alias "ReleaseCapture" ()
    ''' <summary>
    ''' Sending WM_NCLBUTTONDOWN with HTCAPTION as wParam makes Windows treat a mouse press as a
    ''' press on the title bar, so the window can be dragged from that point.
    ''' </summary>
    Const WM_NCLBUTTONDOWN As Integer = &HA1
    Const HTCAPTION As Integer = 2

    ''' <summary>
    ''' MyBase.New must come first so FormCss is built before the designer layout is applied on top
    ''' of it.
    ''' </summary>
    Public Sub New()
        MyBase.New()


        '该调用是 Windows 窗体设计器所必需的。
        InitializeComponent()
        '在 InitializeComponent() 调用之后添加任何初始化

    End Sub

    '窗体重写 Dispose，以清理组件列表。
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are disposed only when disposing is True. On a finalizer call they
        ' may already be collected, so they are left alone.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()

            End If
        End If
        ' Runs in both cases so the base form always releases its own resources, after this class
        ' has freed its components.
        MyBase.Dispose(disposing)
    End Sub
    ''' <summary>
    ''' WithEvents lets methods with a Handles clause receive these controls' events. If a field is
    ''' reassigned, the handlers move to the new object. Friend scope makes the fields reachable
    ''' from anywhere in the same assembly.
    ''' </summary>
    Friend WithEvents b_exit As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents img_icon As System.Windows.Forms.ImageList
    Friend WithEvents b_Sear_7 As System.Windows.Forms.Label
    Friend WithEvents b_Sear_6 As System.Windows.Forms.Label
    Friend WithEvents b_Sear_5 As System.Windows.Forms.Label
    Friend WithEvents b_Sear_4 As System.Windows.Forms.Label
    Friend WithEvents b_Sear_3 As System.Windows.Forms.Label
    Friend WithEvents b_Sear_2 As System.Windows.Forms.Label
    Friend WithEvents b_Sear_1 As System.Windows.Forms.Label
    Friend WithEvents p_YunSear1 As System.Windows.Forms.Panel
    Friend WithEvents t_key_s As System.Windows.Forms.TextBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents t_key2 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents t_key1 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents b_AdvanceSearch1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents img_sear As System.Windows.Forms.ImageList
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents img_sear1 As System.Windows.Forms.ImageList
    Friend WithEvents b_go560Mall As System.Windows.Forms.Label
    Friend WithEvents l_search_t As _lanteFen.displaySearchLabel
    ''' <summary>
    ''' Several GridView fields are declared, namely SearchInfoView, SearchYunView and
    ''' YunMemberView, and each GridColumn field belongs to whichever view it is attached to.
    ''' </summary>
    Friend WithEvents Grid As DevExpress.XtraGrid.GridControl
    Friend WithEvents btn_viewdetail As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents RepositoryItemImageComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents RepositoryItemComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents RepositoryItemImageComboBox2 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents SearchInfoView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn40 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn39 As DevExpress.XtraGrid.Columns.GridColumn

    'NOTE: 以下过程是 Windows 窗体设计器所必需的
    'Windows 窗体设计器可以用来修改它。  不要使用代码编辑器修改它。
    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn37 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SearchYunView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn42 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn45 As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' p_YunSear1, p_YunSear2 and p_YunSear3 each pair with their own key text box and
    ''' AdvanceSearch button, following the same numbering.
    ''' </summary>
    Friend WithEvents p_YunSear2 As System.Windows.Forms.Panel
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents t_key_s2 As System.Windows.Forms.TextBox
    Friend WithEvents GridColumn12 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn11 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn41 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents b_AdvanceSearch2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents p_AdvanceSearch As System.Windows.Forms.Panel
    Friend WithEvents p_AdvanceSearResult As System.Windows.Forms.Panel
    Friend WithEvents lnk_addinfo As System.Windows.Forms.LinkLabel
    Friend WithEvents b_Sear_9 As System.Windows.Forms.Label
    Friend WithEvents b_Sear_10 As System.Windows.Forms.Label
    Friend WithEvents p_YunSear3 As System.Windows.Forms.Panel
    Friend WithEvents t_key_s3 As System.Windows.Forms.TextBox
    Friend WithEvents t_key3 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents b_AdvanceSearch3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents YunMemberView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn9 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn13 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn10 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn14 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn19 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label28 As Label
    Friend WithEvents GridColumn20 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn21 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn23 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn25 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn26 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn27 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn28 As DevExpress.XtraGrid.Columns.GridColumn

#End Region

End Class
