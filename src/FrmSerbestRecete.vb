Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports System.Runtime.Remoting.Metadata
Imports System.Runtime.Remoting.Metadata.W3cXsd2001
Imports System.Runtime.Remoting
Imports Result = ObredexCommon.Obredex.BusinessObjects.Result

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class FrmSerbestRecete
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'Required by the Component Designer
    Private components As System.ComponentModel.IContainer

End Class
