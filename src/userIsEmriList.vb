' Loads work-order header rows into a DevExpress grid, optionally with their line rows as a child
' level. The constructor binds the user lookup editor. Liste opens its own connection, fills a
' DataSet, and can link a "Detay" relation to a detail view taken from userIsEmriHarList before
' binding the grid. Errors go to Msg.Hata.
Imports ObredexCommon
Imports ObredexCommon.Obredex.Editors
Imports DevExpress.XtraEditors
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors.Repository

Public Class userIsEmriList
    Dim Msg As New Messages

    Public Sub New()

        'Tasarım Denetleyici bu çağrıyı gerektirir.
        InitializeComponent()

        'InitializeComponent çağrısından sonra herhangi bir başlatma ekleyin.
        secKullanici.DataSource = DtKullanicilar
        secKullanici.ValueMember = "KULKOD"
        secKullanici.DisplayMember = "KULADI"
    End Sub


    Public Sub Liste(ByVal EmirId As Integer, ByVal Detail As Boolean)
        Dim newCon As SqlConnection = Nothing
        Try
            newCon = New SqlConnection(Command.Connection.ConnectionString)
            If newCon.State = ConnectionState.Open Then
                newCon.Close()
            End If
            newCon.Open()
            Dim cmd As New SqlCommand
            cmd.Connection = newCon
            ' EmirId 0 lists every header. Any other value joins header to lines and keeps lines
            ' whose order id matches, with null counted as 0, so a header appears once per
            ' matching line.
            If EmirId = 0 Then
                cmd.CommandText = "select * from " & SirketName & "..TURTISFIS WITH(NOLOCK) ORDER BY URTISTAR DESC"
            Else
                cmd.CommandText = "select * from " & SirketName & "..TURTISFIS WITH(NOLOCK),TURTISHAR WITH(NOLOCK) WHERE URTISHARFISID=URTISID" & vbCrLf & _
                                 "AND ISNULL(URTISHARURTEMRID,0)='" & EmirId & "'  ORDER BY URTISTAR DESC"
            End If
            Dim dAdapter As New SqlDataAdapter(cmd)
            Dim dSet As New DataSet
            dAdapter.Fill(dSet, "ISEMRI")
            If Detail Then
                ' The adapter reuses this same command object, so changing its text redirects the
                ' second Fill, which loads all line rows unfiltered.
                cmd.CommandText = "select * from " & SirketName & "..TURTISHAR WITH(NOLOCK)"
                dAdapter.Fill(dSet, "ISHAR")
                Dim dc1 As DataColumn, dc2 As DataColumn
                dc1 = dSet.Tables(0).Columns("URTISID")
                dc2 = dSet.Tables(1).Columns("URTISHARFISID")

                'Create a grid-level node and its child Template.
                Dim gridDetail As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode
                Dim user As New userIsEmriHarList
                gridDetail.LevelTemplate = user.GridViewIsEmirleri
                gridDetail.RelationName = "Detay"
                GridControl1.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {gridDetail})
                GridControl1.ViewCollection.Add(user.GridViewIsEmirleri)
                'Relation
                Dim rel1 As New DataRelation("Detay", dc1, dc2, False)
                dSet.Relations.Add(rel1)
            End If
            GridControl1.DataSource = dSet.Tables("ISEMRI")
            If newCon.State = ConnectionState.Open Then
                newCon.Close()
            End If
        Catch ex As Exception
            Msg.Hata(ex)
        Finally
            ' Dispose runs here even when opening or filling throws.
            If newCon IsNot Nothing Then
                newCon.Dispose()
            End If
        End Try
    End Sub

End Class
