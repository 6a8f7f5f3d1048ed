Imports ObredexCommon
Imports ObredexCommon.Obredex.Data
Imports ObredexCommon.Obredex.Editors

''' <summary>Üretim modülünün ortak üyeleri: mesajlar, operasyon listelerinin ayracı, operasyon seçim editörü.</summary>
Public Module UrtIslemler

    Public Msg As New Messages
    ''' <summary>Reçete satırındaki operasyon, istasyon, süre ve maliyet listelerinin ayracı.</summary>
    Public Const OpratorAyrac As String = ";"

    ''' <summary>Operasyon kodunu açıklamasıyla gösteren grid editörü (TURTROTA).</summary>
    Public Class Operasyon
        Inherits DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit

        Public Sub New()
            Islemler.Command.CommandText = "SELECT URTROTAKOD, URTROTAACIKLAMA FROM " & Islemler.SirketName & "..TURTROTA"
            DataSource = DataFill.Datatable(Islemler.Command)
            ValueMember = "URTROTAKOD"
            DisplayMember = "URTROTAACIKLAMA"
        End Sub
    End Class

End Module
