' Declares the fields of a DevExpress XtraForm partial class: controls for tab pages, grids,
' tree-list columns, bar items, two Gantt controls and a serial-number grid, plus the private
' working state the rest of the class reads and writes. Database access uses one SqlConnection and
' SqlCommand pair, tabular data sits in DataTable fields, and scheduling data sits in string-keyed
' dictionaries of times and intervals. No field has an initializer. Each reference field starts as
' Nothing, each Boolean as False and each Integer as 0, so any code that touches a list,
' dictionary or table must run after the code that creates it.
Imports System.Data.SqlClient
Imports ObredexCommon
Imports ObredexCommon.Obredex.Data.Eta.Models
Imports ObredexCommon.Obredex.Data.Eta.Models.ModelStokGrup

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmUretimEmri
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents lets methods of this class attach handlers through a Handles clause and
    ''' lets code in the same assembly reach the control. Assigning a new instance to one of these
    ''' fields detaches its Handles-bound handlers from the old control and attaches them to the new
    ''' one.
    ''' </summary>
    Friend WithEvents RepositoryItemCheckedComboBoxEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit
    Friend WithEvents XtraTabControl2 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage3 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents colURTRECDEPMIKTAR As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents BarButtonItem22 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents chkKarsila As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents colURTRECHESMIKTAR As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents Bar3 As DevExpress.XtraBars.Bar
    Friend WithEvents btnDisaVerIhtıyac As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItem2 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnUrunKarti As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnUrunBilgileri As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnOtoGenislikIhtıyac As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSutunSecimiIhtiyac As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents colURTRECRECMIKTAR As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents GroupTuketimDepo As DevExpress.XtraEditors.GroupControl
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewTuketimDepolar As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtDepoSecim As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents GridColumn6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents secDepoSil As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents GridColumn9 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SimpleButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SeparatorControl1 As DevExpress.XtraEditors.SeparatorControl
    Friend WithEvents SeparatorControl2 As DevExpress.XtraEditors.SeparatorControl
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents tabDepoTalepleri As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents tabIsEmri As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GridControl4 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewIsemri As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colOperasyonSiraNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn15 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn16 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn17 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents secHane As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents colURTISHARMIKTAR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn19 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemTextEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents GridColumn21 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents secIstasyon As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents GridColumn22 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn23 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn24 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn25 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn26 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn27 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn28 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn29 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn30 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn31 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn32 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents secOperasyon As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents colDepo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents secEmirFisi As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents RepositoryItemTimeEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemTimeEdit
    Friend WithEvents GridView4 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents tabSatinalmaTalep As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents TreeListColumn22 As DevExpress.XtraTreeList.Columns.TreeListColumn
    Friend WithEvents GridColumn41 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn42 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn43 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn44 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn45 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents secSure As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents tabGant As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GanttControl1 As DevExpress.XtraGantt.GanttControl
    Friend WithEvents tabGerceklesenGantt As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GanttControlGerceklesen As DevExpress.XtraGantt.GanttControl
    Friend WithEvents pnlGerceklesenGantt As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblGerceklesenGanttOzet As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblGerceklesenGanttTakvim As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblGerceklesenGanttRenkler As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnGerceklesenGanttYenile As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnGerceklesenGanttGenislet As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnGerceklesenGanttDaralt As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents StandaloneBarDockControl8 As DevExpress.XtraBars.StandaloneBarDockControl
    Friend WithEvents BarDockControl15 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarManager5 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar13 As DevExpress.XtraBars.Bar
    Friend WithEvents BarDockControl13 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl14 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl16 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents btnGanttGetir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents LabelControl19 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtBagUrtEmrNo As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents btnTümünüGenisletGant As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnTumunuDaraltGant As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GridControlSeriNo As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewSeriNo As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colSeriSiraNo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSeriNumarasi As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSeriKullanildi As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents panelSeriNo As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnSeriNoOlustur As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblSeriNoAdet As DevExpress.XtraEditors.LabelControl

    ' Seri numarası listesi (ilk oluşturulan seri numaraları)
    Private _seriNolari As List(Of String)
    ''' <summary>
    ''' _kayitliSeriNolari is a List(Of String) separate from _seriNolari. Both are Nothing until
    ''' assigned, so reading either one first requires creating it.
    ''' </summary>
    Private _kayitliSeriNolari As List(Of String)
    ''' <summary>
    ''' Holds MdlUretimSeriNo instances rather than strings. Like the two serial lists above, it has
    ''' no initializer.
    ''' </summary>
    Private _seriDetaylari As List(Of MdlUretimSeriNo)

#Region "Değişkenler"

    ''' <summary>
    ''' At class level, Dim means Private. This one connection and the command on the next lines are
    ''' shared by every method that uses them, so their open state, command text and parameters
    ''' carry over from one call to the next unless each caller resets them.
    ''' </summary>
    Dim Baglan As SqlConnection
    Private Msg As Obredex.Editors.Messages
    ''' <summary>
    ''' Unlike the other state fields, Bekle is Public, so code outside this class can read or set
    ''' it. It starts False.
    ''' </summary>
    Public Bekle As Boolean
    Dim Komut As SqlCommand
    Dim dtDepoList As DataTable
    Dim dtRecete As DataTable
    Dim YanBekle As Boolean
    Dim IsEmriYanBekle As Boolean
    ''' <summary>
    ''' StokDt is a List(Of STKHAR), not a DataTable, so DataTable members such as Rows are not
    ''' available on it.
    ''' </summary>
    Dim StokDt As List(Of STKHAR)
    Dim con As Obredex.Convert
    ''' <summary>
    ''' IsFisTipGenel/IsFisTip and UrtFisTipGenel/UrtFisTip use the same two types,
    ''' MdlFisTip.UretimGenel and MdlFisTip.Uretim, so each pair can hold a separate value of the
    ''' same shape.
    ''' </summary>
    Dim IsFisTipGenel As MdlFisTip.UretimGenel
    Dim IsFisTip As MdlFisTip.Uretim

    Dim UrtFisTipGenel As MdlFisTip.UretimGenel
    Dim UrtFisTip As MdlFisTip.Uretim
    ''' <summary>
    ''' These four settings are Integer rather than Boolean, so code reads them by numeric
    ''' comparison. They stay 0 until assigned.
    ''' </summary>
    Dim UretimEmriFisTipNo As Integer
    Dim AlternatifStokKullan As Integer
    Dim TerminTarihiHesapla As Integer
    Dim StoklarOperasyonuBitinceBeklemeDepoyaAktarilsin As Integer

    ''' <summary>
    ''' alternatifStoklar maps a String key to a Boolean. Reading a key that was never added throws
    ''' KeyNotFoundException, while assigning through the indexer either adds the key or overwrites
    ''' its value.
    ''' </summary>
    Dim alternatifStoklar As Dictionary(Of String, Boolean)

    ' Kilitlenecek kaynaklar için listeler
    Dim lockedRowsDepodanTuketilecek As List(Of String)
    ''' <summary>
    ''' The two lists of rows identify entries by String, while lockedRowsIsEmirleri uses Integer.
    ''' List(Of T).Contains checks each element in turn, and Add accepts duplicates, so the same key
    ''' can appear twice.
    ''' </summary>
    Dim lockedRowsSatinalma As List(Of String)
    Dim lockedRowsIsEmirleri As List(Of Integer) ' Referans numaraları
    ''' <summary>
    ''' Because SelectedOprIds is a HashSet, adding an id that is already present returns False and
    ''' keeps only one copy, and Contains does not scan every element.
    ''' </summary>
    Dim SelectedOprIds As HashSet(Of String)
    Dim isInternalSelection As Boolean

    ''' <summary>
    ''' Each entry pairs two TimeSpan values, read as Item1 and Item2 because System.Tuple has no
    ''' named elements.
    ''' </summary>
    Dim MachineWorkingHoursCache As Dictionary(Of String, Tuple(Of TimeSpan, TimeSpan))
    ''' <summary>
    ''' Each key holds a list of ValueTuple intervals with the named elements BreakStart and
    ''' BreakEnd. A key can hold any number of intervals, including none, in the order they were
    ''' added.
    ''' </summary>
    Dim MachineBreaksCache As Dictionary(Of String, List(Of (BreakStart As TimeSpan, BreakEnd As TimeSpan)))

    Dim dtGanttData As DataTable
    ''' <summary>
    ''' MachineAvailability stores one DateTime per String key. MachineSchedule, on the next line,
    ''' stores a list of DateTime pairs per key. Reading either one with a key that is absent
    ''' throws.
    ''' </summary>
    Dim MachineAvailability As Dictionary(Of String, DateTime)
    Dim MachineSchedule As Dictionary(Of String, List(Of Tuple(Of DateTime, DateTime)))
    ''' <summary>
    ''' MachineNames and OperationNames both map a String key to a String value.
    ''' </summary>
    Dim MachineNames As Dictionary(Of String, String)
    Dim OperationNames As Dictionary(Of String, String)
    ''' <summary>
    ''' DateTime is a structure, so before it is assigned _CalculationTime holds DateTime.MinValue,
    ''' not Nothing.
    ''' </summary>
    Dim _CalculationTime As DateTime

    ' Gerçekleşen Gantt değişkenleri
    Dim dtGerceklesenGantt As DataTable
    ''' <summary>
    ''' GerceklesenGanttYukleniyor and GerceklesenGanttIlkGorunum start False, and
    ''' GerceklesenGanttSonRefNo starts at 0, until other members set them.
    ''' </summary>
    Dim GerceklesenGanttYukleniyor As Boolean
    Dim GerceklesenGanttSonRefNo As Integer
    Dim GerceklesenGanttIlkGorunum As Boolean

#End Region

End Class
