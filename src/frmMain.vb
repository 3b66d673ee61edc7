' Main ribbon form, in the designer-side part of a partial class: it declares the ribbon buttons,
' backstage view items, memo editor and layout items as WithEvents fields, plus two private fields
' holding a current column and a list of columns. The constructor runs InitializeComponent before
' anything else, and Dispose releases the component container and then the base form.
Imports System.Data.SqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses elsewhere in the class attach to these buttons, and
    ''' assigning a new instance moves the handlers to it.
    ''' </summary>
    Friend WithEvents bbiReloadObjects As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiScheme As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiCreateSql As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiClose As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Backstage controls form the application-menu view, with buttons and separators inside it.
    ''' </summary>
    Friend WithEvents BackstageViewControl1 As DevExpress.XtraBars.Ribbon.BackstageViewControl
    Friend WithEvents BackstageViewClientControl1 As DevExpress.XtraBars.Ribbon.BackstageViewClientControl
    Friend WithEvents SimpleButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnNew As DevExpress.XtraBars.Ribbon.BackstageViewButtonItem
    Friend WithEvents btnOpen As DevExpress.XtraBars.Ribbon.BackstageViewButtonItem
    Friend WithEvents BackstageViewItemSeparator1 As DevExpress.XtraBars.Ribbon.BackstageViewItemSeparator
    Friend WithEvents BackstageViewTabItem1 As DevExpress.XtraBars.Ribbon.BackstageViewTabItem
    Friend WithEvents bbiAbout As DevExpress.XtraBars.Ribbon.BackstageViewButtonItem
    Friend WithEvents BackstageViewItemSeparator2 As DevExpress.XtraBars.Ribbon.BackstageViewItemSeparator
    Friend WithEvents btnExit As DevExpress.XtraBars.Ribbon.BackstageViewButtonItem
    ''' <summary>
    ''' Layout items place the memo editor and the two buttons inside the layout control.
    ''' </summary>
    Friend WithEvents LayoutControl2 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents MemoEdit1 As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem

    ''' <summary>
    ''' Starts as a new instance, so it is not Nothing before any code assigns it.
    ''' </summary>
    Private _currentColumn As New _Column  'AS column
    ''' <summary>
    ''' Begins empty with a capacity of zero, and grows as columns are added.
    ''' </summary>
    Private _columns As List(Of _Column) = New List(Of _Column)() With {.Capacity = 0}  'As New collection of columns

#Region " CONSTRUCTORS "
    '---------------------------------------------------------------------------------------------------------
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
    End Sub

#End Region

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' AndAlso skips components.Dispose when disposing is False or when no component container
        ' was created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs on both paths, so the base form always releases its own resources.
        MyBase.Dispose(disposing)
    End Sub

End Class
