' Adds six private fields to the designer-marked partial XtraForm class FrmIsEmriKapama, grouped
' in three pairs that each put a general-typed object beside a specific one.
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraReports.Parameters
Imports ObredexCommon.Obredex
Imports ObredexCommon.Obredex.Data
Imports ObredexCommon.Obredex.Data.Eta
Imports ObredexCommon.Obredex.Data.Eta.Models
Imports ObredexCommon.Obredex.Data.Eta.Models.MdlFisTip
Imports ObredexCommon.Obredex.Editors
Imports ObredexCommon.My.Resources

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class FrmIsEmriKapama
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Like every field here, this reference is Nothing until assigned, so code that reads it must
    ''' check for Nothing first.
    ''' </summary>
    Private UrtFisTipGenel As UretimGenel
    Private UrtFisTip As Uretim
    ''' <summary>
    ''' Both Stok pairs use the same types but are kept as separate fields, so each one can hold its
    ''' own objects.
    ''' </summary>
    Private StkCikisFisTipGenel As StokGenel
    Private StkCikisFisTip As Stok
    Private StkGirisFisTipGenel As StokGenel
    Private StkGirisFisTip As Stok

End Class
