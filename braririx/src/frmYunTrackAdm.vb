' Declares the controls and per-instance state of a window built around a tab control whose pages
' hold DevExpress grids and repository combo-box editors. When an instance is created, the field
' initializers first build its own data-access objects. The constructor then builds the designer
' controls and adjusts the anchors of four labels. Two Win32 declarations let a mouse press on the
' form be passed to the system as a caption drag. Dispose releases the component container before
' the base form cleans up.
Imports _lanteFen
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils.Frames
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid
Imports _tortaRel
Imports _56BusinessFacade
Imports System
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Imports System.Drawing
Imports System.ComponentModel
Imports WorkFlow.TemplateProcess
Imports DevExpress.XtraEditors.Repository


Partial Public Class frmYunTrackAdm
    Inherits _lanteFen.FormCss

    ''' <summary>
    ''' These controls are declared WithEvents so that handlers can attach to their events through
    ''' Handles clauses.
    ''' </summary>
    Friend WithEvents RepositoryItemComboBox3 As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents RepositoryItemImageComboBox6 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents TypeGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents TypeView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents x_importorder As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents t_src As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents CustomerView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents CustomerGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents b_exit As System.Windows.Forms.Label
    Friend WithEvents x_order As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents x_customer As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents x_tracktype As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents OrderView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents RepositoryItemImageComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents RepositoryItemComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents RepositoryItemImageComboBox5 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents l_description As System.Windows.Forms.Label
    Friend WithEvents RepositoryItemImageComboBox2 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents OrderGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents RepositoryItemImageComboBox3 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents RepositoryItemComboBox2 As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents RepositoryItemImageComboBox4 As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents tab_trackMain As DevExpress.XtraTab.XtraTabControl

    ''' <summary>
    ''' The form owns this container, and Dispose releases it only when it has been created.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each form instance creates its own data-access objects when it is constructed, before the
    ''' constructor body runs.
    ''' </summary>
    Dim da As New DA_TrackInfo
    Dim da_Customer As New DA_Customer
    Dim proc As New DA_Proc
    Dim PI As PublicInfo
    Dim PC As PublicClass
    Dim strop As _lanteFen.StrOp
    Dim btnFlag As Integer = 0

    '(2)使用Win32 API实现无标题栏窗体的移动
    '2.1如何在程序中使用Win32 API
    Public Declare Function SendMessage Lib "user32" Alias "SendMessageA" (ByVal hwnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
    ''' <summary>
    ''' To start a drag, mouse capture is released first. Then WM_NCLBUTTONDOWN with HTCAPTION is
    ''' sent to the form's handle, so Windows treats the press as one on the title bar and moves the
    ''' window with the mouse.
    ''' </summary>
    Private Declare Sub ReleaseCapture Lib "User32" ()
    Private Const WM_NCLBUTTONDOWN As Integer = 161
    Private Const HTCAPTION As Integer = 2

    ''' <summary>
    ''' These are created once per form instance and kept for its lifetime. The font size is given
    ''' in pixels, so it stays 12 pixels whatever the display's DPI.
    ''' </summary>
    Dim brNick As New SolidBrush(Color.White)
    Dim btnFont As New Font("宋体", 12, FontStyle.Bold, GraphicsUnit.Pixel)

    ''' <summary>
    ''' InitializeComponent must run first, because it creates the labels that are adjusted below.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ' The pages' location titles keep to the top of their pages, above the toolbars, when the
        ' form's scaling makes the pages taller.
        For Each title As Label In New Label() {Label7, Label8, Label9, Label4}
            ' Or adds Top to whatever anchors the label already has, so any left or right
            ' anchoring set in the designer is kept.
            title.Anchor = title.Anchor Or AnchorStyles.Top
        Next
    End Sub

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose. During finalization (disposing
        ' False), other managed objects may already have been collected, so only the base cleanup
        ' runs.
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        ' This line runs whatever the flag is, so the base form always gets its own cleanup.
        MyBase.Dispose(disposing)
    End Sub
End Class
