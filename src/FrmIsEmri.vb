Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports System.Data.SqlClient
Imports System.ComponentModel
Imports ObredexCommon.Obredex
Imports ObredexCommon.Obredex.BarcodeModels
Imports ObredexCommon.Obredex.Data.Eta.Models.MdlStokModel
Imports ObredexCommon.Obredex.Data.Eta.Models
Imports ObredexCommon.Obredex.OrderModels
Imports ObredexCommon.Obredex.Data.OrderModels
Imports ObredexCommon.Obredex.Data.StokModels
Imports ObredexCommon.Obredex.Data.Eta.Models.MdlFisTip
Imports DevExpress.Printing
Imports ObredexCommon.Obredex.Data.Barcodes
Imports ObredexCommon.Obredex.Data.Eta.Models.MfgModels
Imports ObredexCommon.Obredex.Data.Eta.Models.UretimModels.UretimEmirModels
Imports ObredexCommon.Obredex.Data.Eta.Models.UretimModels
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmIsEmri
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    ''' <summary>
    ''' Components placed in this container are disposed together when the container itself is
    ''' disposed. The field stays Nothing until something assigns it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Each WithEvents field lets methods attach to its events through a Handles clause. Assigning
    ''' a new instance to the field moves those handlers from the old instance to the new one, and
    ''' setting it to Nothing detaches them.
    ''' </summary>
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    ''' <summary>
    ''' A ButtonEdit raises ButtonClick when one of its embedded buttons is pressed, separately from
    ''' edits typed into its text box. Picking a value with the button and changing the text
    ''' therefore arrive through different events. The same holds for txtOzkod2 and txtOzkod1.
    ''' </summary>
    Friend WithEvents txtOzkod3 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents txtOzkod2 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents txtOzkod1 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents txtAciklama As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtEvrakNo As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' A cleared DateEdit leaves EditValue as Nothing, and its DateTime property then returns
    ''' DateTime.MinValue. Code reading a date should check EditValue first so that an empty field
    ''' is not treated as a real date. The same applies to txtBaslangicTar and txtBitisTar.
    ''' </summary>
    Friend WithEvents txtTarih As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents XtraTabPage2 As DevExpress.XtraTab.XtraTabPage
    ''' <summary>
    ''' GridControl1 holds the data source and GridView1 presents it. After the user sorts or
    ''' filters, a row handle in the view no longer matches the index in the source list, so rows
    ''' should be read through the view's own methods using its handles.
    ''' </summary>
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' Each grid column shows the source field named by its FieldName. A column whose FieldName
    ''' matches no field stays empty unless it is set up as unbound with its values supplied by
    ''' code.
    ''' </summary>
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn9 As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' This ribbon and BarManager1 each keep their own collection of bar items. An item must belong
    ''' to the manager whose pages or bars display it.
    ''' </summary>
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPage2 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnPrint As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnPreview As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnPdf As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GridColumn10 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn11 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn12 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtId As DevExpress.XtraEditors.TextEdit
    Friend WithEvents GridColumn13 As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' A StandaloneBarDockControl lets a bar sit inside a container control instead of along a form
    ''' edge. A bar docked to it appears next to the content placed beside it.
    ''' </summary>
    Friend WithEvents StandaloneBarDockControl1 As DevExpress.XtraBars.StandaloneBarDockControl
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents btnSatirSil As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnStkBilgi As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnStkDetay As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' A BarSubItem only opens the list of items linked under it. Choosing one of those raises that
    ''' item's own ItemClick, not a click on the sub item.
    ''' </summary>
    Friend WithEvents btnRecete As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItem10 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem11 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnUretimEmirFisi As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' These four dock controls are the zones along the form edges where BarManager1 places bars
    ''' docked to the top, bottom, left or right.
    ''' </summary>
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    ''' <summary>
    ''' With default settings, a checked combo box returns all checked items as one separated
    ''' string. Code that reads it must split that string back into items.
    ''' </summary>
    Friend WithEvents secOp As DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit
    Friend WithEvents LabelControl27 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtBaslangicTar As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtBitisTar As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSure As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' A SplitContainerControl divides its area into two panels separated by a border that the user
    ''' can drag to resize them.
    ''' </summary>
    Friend WithEvents SplitContainerControl1 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents DockManager1 As DevExpress.XtraBars.Docking.DockManager
    ''' <summary>
    ''' Controls shown in a dock panel go inside its ControlContainer, here DockPanel1_Container,
    ''' rather than directly on the panel.
    ''' </summary>
    Friend WithEvents DockPanel1 As DevExpress.XtraBars.Docking.DockPanel
    Friend WithEvents DockPanel1_Container As DevExpress.XtraBars.Docking.ControlContainer
    Friend WithEvents UserObredexPreviewPdf1 As ObredexPreview.userObredexPreviewPdf

    ''' <summary>
    ''' A class-level Dim declares a Private field. It is Nothing until assigned, so any member
    ''' access before assignment throws NullReferenceException.
    ''' </summary>
    Dim List As List(Of Integer)

    ''' <summary>
    ''' Because the class is Partial, its other declarations can use these Private fields as shared
    ''' form state. Like List, both start as Nothing until some code assigns them.
    ''' </summary>
    Dim FisTipGenel As UretimGenel
    Dim FisTip As Uretim
End Class
