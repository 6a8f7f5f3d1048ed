Imports System.Data.SqlClient
Imports ObredexCommon.Obredex.Settings
Imports ObredexCommon.Obredex.Database
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports ObredexCommon.Obredex
Imports DevExpress.XtraTreeList
Imports ObredexCommon.Obredex.Editors
Imports DevExpress.XtraPrinting
Imports DevExpress.LookAndFeel
Imports ObredexCommon.Obredex.Editors.HGrid
Imports DevExpress.Utils
Imports ObredexCommon.Obredex.Convert
Imports DevExpress.Printing.Core
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraGrid.Views
Imports DevExpress.DataAccess.Excel
Imports DevExpress.DataAccess.Filtering
Imports ObredexForms
Imports ObredexSatinAlmaForms
Imports DevExpress.XtraEditors.Repository
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmRecete
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents lets Handles clauses bind to this column; if the field is reassigned, VB
    ''' detaches those handlers from the old object and attaches them to the new one.
    ''' </summary>
    Friend WithEvents colURTRECOPRMALIYET As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colURTRECFASONMALIYET As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' TreeListColumn fields are columns of a TreeList, not a grid, so their settings and events
    ''' come from XtraTreeList rather than XtraGrid.
    ''' </summary>
    Friend WithEvents TreeListColumn19 As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents TreeListColumn3 As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents GridColumn21 As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' A RepositoryItemLookUpEdit holds editor settings that a column uses through its ColumnEdit
    ''' property; one repository item can serve several columns, so changing it affects each column
    ''' that points to it.
    ''' </summary>
    Friend WithEvents secIstasyon As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents colIstasyon As DevExpress.XtraTreeList.Columns.TreeListColumn
    ''' <summary>
    ''' A Bar holds links to bar items; clicking a BarButtonItem raises its ItemClick event, where
    ''' Handles-based handlers attach.
    ''' </summary>
    Friend WithEvents Bar3 As DevExpress.XtraBars.Bar
    Friend WithEvents btnYukari As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnAsagi As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSatirSil As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDisaVer As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' A StandaloneBarDockControl lets a bar dock inside a region of the form instead of at its
    ''' edges.
    ''' </summary>
    Friend WithEvents StandaloneBarDockControl3 As DevExpress.XtraBars.StandaloneBarDockControl
    Friend WithEvents tabReceteNotları As DevExpress.XtraTab.XtraTabPage
    ''' <summary>
    ''' A GridControl shows its data through a view such as a GridView, and row focus and editing
    ''' events are raised by the view.
    ''' </summary>
    Friend WithEvents GridControl6 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewReceteNotlari As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn22 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents secRecNot As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents Bar5 As DevExpress.XtraBars.Bar
    Friend WithEvents btnSatirEkleNot As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSatirSilNot As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents StandaloneBarDockControl2 As DevExpress.XtraBars.StandaloneBarDockControl
    Friend WithEvents UserDocument1 As ObredexComponents.userDocument
    Friend WithEvents btnOperasyonBilgileriniGuncelle As DevExpress.XtraBars.BarButtonItem

    ''' <summary>
    ''' TreeListNode is a class, so this field holds a reference to a single tree node, not a copy
    ''' of its values. It is Nothing until a node is assigned.
    ''' </summary>
    Dim MamKod As DevExpress.XtraTreeList.Nodes.TreeListNode
End Class
