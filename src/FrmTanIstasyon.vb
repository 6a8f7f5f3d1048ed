Imports System.Data.SqlClient
Imports ObredexCommon
Imports ObredexCommon.Obredex.Editors

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmTanIstasyon
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declared WithEvents, so any handler with a Handles clause naming this grid is detached from
    ''' the old instance and attached to the new one whenever the field is assigned.
    ''' </summary>
    Friend WithEvents GridControl3 As DevExpress.XtraGrid.GridControl
    ''' <summary>
    ''' Handlers for this view's events follow the same WithEvents rule, so replacing the view
    ''' instance carries its Handles-bound handlers to the new view.
    ''' </summary>
    Friend WithEvents GridViewMola As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Bar2 As DevExpress.XtraBars.Bar
    ''' <summary>
    ''' These items sit in Bar2, not Bar1, and are handled separately from the main toolbar buttons.
    ''' </summary>
    Friend WithEvents btnSatirEkle As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSatirSil As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' A StandaloneBarDockControl hosts a bar inside the form's layout instead of along the form's
    ''' edges.
    ''' </summary>
    Friend WithEvents StandaloneBarDockControl1 As DevExpress.XtraBars.StandaloneBarDockControl
    Friend WithEvents GridColumn9 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn10 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn11 As DevExpress.XtraGrid.Columns.GridColumn
    ''' <summary>
    ''' A repository item is an editor template that grid columns reference through ColumnEdit; one
    ''' instance can serve several columns, so changing its settings changes every column that uses
    ''' it.
    ''' </summary>
    Friend WithEvents secSureText As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    ''' <summary>
    ''' Plain TextEdit controls, not time editors, so reading these values means converting their
    ''' text, including the empty case.
    ''' </summary>
    Friend WithEvents txtMesaiBitSaat As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtMesaiBasSaat As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' The CalcEdit controls take numbers and offer a calculator drop-down; their Value property
    ''' returns a Decimal.
    ''' </summary>
    Friend WithEvents txtGenUrtMaliyeti As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents txtIscilikMaliyeti As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents txtsure As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents txtperiyod As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents lblAcik5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAcik4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAcik3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAcik2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAcik1 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' Each of the five TextEdit description fields is its own control, so code that handles them
    ''' must name all five rather than loop over a collection.
    ''' </summary>
    Friend WithEvents txtAciklama5 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtAciklama4 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtAciklama3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtAciklama2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtAciklama1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtOzKod5 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblOzKod5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtOzKod4 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblOzKod4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtOzKod3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblOzKod3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtOzKod2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblOzKod2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtOzKod1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblOzKod1 As DevExpress.XtraEditors.LabelControl

#Disable Warning IDE1006 ' Adlandırma Stilleri
#Disable Warning IDE1006 ' Adlandırma Stilleri

End Class
