' Builds the treasury history of surplus placements by merging term deposits (HISTO_DAT) and fund
' subscriptions and redemptions (HISTO_SICAV) into one in-memory table. That table is bound to a
' grid and can be filtered by type and by group. LoadHistoriquePlacementExcedent sets the order:
' it recreates the shared view dvHistoriquePlacementExcedent, refreshes the group names, reloads
' both source views, and only then calls the merge, which reads all three.
' UpdateFiltreHistoriquePlacementExcedent narrows that same view and sums the visible amounts. The
' two fund functions map a grid entry ID back to its fund through dvHistoriqueOPCVM.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Data.SqlClient
Imports TurboDLL
Imports TurboDLL.AccesModules

Imports DevExpress.XtraCharts
Imports DevExpress.Utils


Partial Module Trésorerie

#Region "Historique des placements"

    Public Sub LoadHistoriquePlacementExcedent()

        ' The table is rebuilt on every load, so a reload replaces the merged rows instead of
        ' adding a second copy of them.
        InitialisationDataTableHistoriquePlacementExcedent()

        ' Chargement des groupes des fonds
        LoadNomDeGroupe()

        ' Requete de chargement des dat
        dvHistoriqueDat = New DataView(TurboDLL.BaseDeDonnees.RecupererDonneesBase("SELECT * FROM HISTO_DAT", ListeModule.ModuleTresorerie.BDD()), "", "ID ASC", DataViewRowState.CurrentRows)

        ' Requete de chargement des opcvm
        dvHistoriqueOPCVM = New DataView(TurboDLL.BaseDeDonnees.RecupererDonneesBase("SELECT * FROM HISTO_SICAV WHERE TYPE_OPE = 'Rachat' OR TYPE_OPE = 'Souscription'", ListeModule.ModuleTresorerie.BDD()), "", "ID_ENTREE ASC", DataViewRowState.CurrentRows)

        ' Fusion des deux
        FusionHistoriquePlacementExcedent()

        ' Chargement du grid
        If gstrNoeudSelectionne = ListeModule.ModuleTresorerie.TRESO_HISTORIQUE_PLACEMENT Then
            ' Binding and checks happen only when the historique node is the one displayed;
            ' otherwise the data is loaded but not shown.
            DataGrid1.gcFrame2TresorerieHistoriquePlacement.DataSource = dvHistoriquePlacementExcedent
            CheckCoherenceHistoriquePlacementAvecGroupe()
            ' The check for DATs without a rate runs once, on the first displayed load, because
            ' the flag is cleared right after it.
            If blnPremierAccesHistoriquePlacementExcedent = True Then
                CheckPresenceDatSansTaux()
                blnPremierAccesHistoriquePlacementExcedent = False
            End If
            CheckDatClos()
        End If

    End Sub

    ''' <summary>
    ''' Columns created without a type are String columns. ID is not a key: a closed DAT adds two
    ''' rows with the same ID, and DAT IDs and fund entry IDs come from separate tables.
    ''' </summary>
    Public Sub InitialisationDataTableHistoriquePlacementExcedent()
        Dim dtHistoriquePlacementExcedent As DataTable

        dtHistoriquePlacementExcedent = New DataTable

        dtHistoriquePlacementExcedent.Columns.Add(New DataColumn("ID", GetType(Integer)))
        dtHistoriquePlacementExcedent.Columns.Add(New DataColumn("TYPE_PLACEMENT"))
        dtHistoriquePlacementExcedent.Columns.Add(New DataColumn("DATE_PLACEMENT", GetType(System.DateTime)))
        dtHistoriquePlacementExcedent.Columns.Add(New DataColumn("GROUPE_ID", GetType(Integer)))
        dtHistoriquePlacementExcedent.Columns.Add(New DataColumn("GROUPE"))
        dtHistoriquePlacementExcedent.Columns.Add(New DataColumn("LIBELLE"))
        dtHistoriquePlacementExcedent.Columns.Add(New DataColumn("MONTANT", GetType(Decimal)))

        dvHistoriquePlacementExcedent = New DataView(dtHistoriquePlacementExcedent)

    End Sub

    Public Sub FusionHistoriquePlacementExcedent()

        Dim dr As DataRow
        Dim drv() As DataRowView

        Dim drvDat As DataRowView
        Dim drvOpcvm As DataRowView

        ' On trie l'historique des groupes par sa clef primaire
        dvNomGroupe.Sort = "ID"

        ' Fusion d'historique DAT
        For Each drvDat In dvHistoriqueDat
            ' Each DAT gives an opening row, dated at opening, with its capital as a positive
            ' amount.
            dr = dvHistoriquePlacementExcedent.Table.NewRow
            dr.Item("ID") = drvDat.Item("ID")

            dr.Item("GROUPE_ID") = drvDat.Item("ID_GROUPE")
            dr.Item("TYPE_PLACEMENT") = "Dépôt à terme"
            dr.Item("LIBELLE") = "Ouverture d'un " & PlacementExcedent.TypeDepotATermeToNom(TurboDLL.General.TransformeCStr(drvDat.Item("TYPE_DEPOT"))) & " (" & TurboDLL.General.TransformeCStr(drvDat.Item("TYPE_DEPOT")) & ") au capital de " & TurboDLL.General.FormaterMontant(TurboDLL.General.TransformeCStr(drvDat.Item("CAPITAL")), 2) & " EUR"
            dr.Item("DATE_PLACEMENT") = drvDat.Item("DATE_OUVERTURE")
            ' FindRows searches on the view's sort key, which is why dvNomGroupe is sorted by ID
            ' before the loops. If no group matches, GROUPE stays empty.
            drv = dvNomGroupe.FindRows(dr.Item("GROUPE_ID"))
            If drv.Length > 0 Then
                dr.Item("GROUPE") = drv(0).Item("GROUP_NAME")
            End If
            dr.Item("MONTANT") = drvDat.Item("CAPITAL")
            dvHistoriquePlacementExcedent.Table.Rows.Add(dr)

            ' A closed DAT adds a second row, dated at closure, with the capital negated. A 10 000
            ' EUR deposit that was opened and closed therefore nets to 0 in the filtered total.
            If drvDat.Item("DATE_CLOS") IsNot DBNull.Value Then
                dr = dvHistoriquePlacementExcedent.Table.NewRow
                dr.Item("ID") = drvDat.Item("ID")
                dr.Item("GROUPE_ID") = drvDat.Item("ID_GROUPE")
                dr.Item("TYPE_PLACEMENT") = "Dépôt à terme"
                dr.Item("LIBELLE") = "Cloture d'un " & PlacementExcedent.TypeDepotATermeToNom(TurboDLL.General.TransformeCStr(drvDat.Item("TYPE_DEPOT"))) & " (" & TurboDLL.General.TransformeCStr(drvDat.Item("TYPE_DEPOT")) & ") au capital de " & TurboDLL.General.FormaterMontant(TurboDLL.General.TransformeCStr(drvDat.Item("CAPITAL")), 2) & " EUR"
                dr.Item("DATE_PLACEMENT") = drvDat.Item("DATE_CLOS")
                drv = dvNomGroupe.FindRows(dr.Item("GROUPE_ID"))
                If drv.Length > 0 Then
                    dr.Item("GROUPE") = drv(0).Item("GROUP_NAME")
                End If
                dr.Item("MONTANT") = -TurboDLL.General.TransformeCDec(drvDat.Item("CAPITAL"), 0)
                dvHistoriquePlacementExcedent.Table.Rows.Add(dr)
            End If

        Next

        ' Fusion d'historique OPCVM
        For Each drvOpcvm In dvHistoriqueOPCVM
            ' ID takes the entry ID, which is the sort key of dvHistoriqueOPCVM, so the fund
            ' functions below can find the source row from a grid ID.
            dr = dvHistoriquePlacementExcedent.Table.NewRow
            dr.Item("ID") = drvOpcvm.Item("ID_ENTREE")
            dr.Item("GROUPE_ID") = drvOpcvm.Item("ID_GROUPE")
            dr.Item("TYPE_PLACEMENT") = "Fond de placement"
            dr.Item("LIBELLE") = TurboDLL.General.TransformeCStr(drvOpcvm.Item("TYPE_OPE")) & " de " & TurboDLL.General.TransformeCStr(drvOpcvm.Item("NB_ACHAT")) & " " & TurboDLL.General.TransformeCStr(drvOpcvm.Item("NOM_SICAV"))
            dr.Item("DATE_PLACEMENT") = drvOpcvm.Item("DATE_ENTREE")
            drv = dvNomGroupe.FindRows(dr.Item("GROUPE_ID"))
            If drv.Length > 0 Then
                dr.Item("GROUPE") = drv(0).Item("GROUP_NAME")
            End If
            ' The amount is units times price, passed through FormaterMontant with 2 decimals and
            ' negated for a Rachat. For example, 10 units at 12.5 give 125.00 for a Souscription
            ' and -125.00 for a Rachat.
            dr.Item("MONTANT") = (If(TurboDLL.General.TransformeCStr(drvOpcvm.Item("TYPE_OPE")) = "Rachat", -1, 1)) * TurboDLL.General.FormaterMontant(TurboDLL.General.TransformeCDec(drvOpcvm.Item("NB_ACHAT"), 0) * TurboDLL.General.TransformeCDec(drvOpcvm.Item("PRIX"), 0), 2)
            dvHistoriquePlacementExcedent.Table.Rows.Add(dr)
        Next

        ' Newest placements are listed first.
        dvHistoriquePlacementExcedent.Sort = "DATE_PLACEMENT DESC"

    End Sub

    ''' <summary>
    ''' Returns a two-column view of dates, as short-date text, and prices for the fund behind an
    ''' OPCVM entry ID. Past prices come first, then the current portfolio price.
    ''' </summary>
    Public Function GetEvolutionFondPlacement(ByVal strId As String) As DataView
        Dim dtGraph As DataTable
        Dim drGraph As DataRow

        Dim drPortefeuille As DataRow
        Dim drHisto As DataRow

        Dim dtHisto As DataTable
        Dim lngIdSicav As Long

        dtGraph = New DataTable

        ' strId arrives as an ID_ENTREE and is matched against the ID_ENTREE sort of
        ' dvHistoriqueOPCVM; indexing with (0) assumes the entry exists. The fund ID is then
        ' parsed as a Long, so the SQL text below holds either a number or NULL, and "= NULL"
        ' matches no row in SQL.
        strId = CStr(dvHistoriqueOPCVM.FindRows(strId)(0).Item("ID_SICAV"))
        If Long.TryParse(strId, lngIdSicav) Then
            strId = CStr(lngIdSicav)
        Else
            strId = "NULL"
        End If

        dtGraph.Columns.Add(New DataColumn("DATE_INFO", GetType(String)))
        dtGraph.Columns.Add(New DataColumn("MONTANT", GetType(Decimal)))

        ' Récupération prix en portefeuille
        drPortefeuille = TurboDLL.BaseDeDonnees.RecupererDonneesDataRow("SELECT * FROM PORTEFEUILLE_SOLUTION WHERE ID_SICAV = " & strId, ListeModule.ModuleTresorerie.BDD())

        ' Récupération des prix historiques
        dtHisto = TurboDLL.BaseDeDonnees.RecupererDonneesBase("SELECT DATE_UPD,PRIX FROM HISTORIQUE_PORTEFEUILLE WHERE ID_SICAV = " & strId, ListeModule.ModuleReleve.BDD())
        ' Past prices are read from the Releve module's database, not the treasury one, in
        ' whatever order the query returns them, since it has no ORDER BY.
        For Each drHisto In dtHisto.Rows
            drGraph = dtGraph.NewRow

            ' Ajout de l'historique au montagnes russe
            drGraph("DATE_INFO") = TurboDLL.General.TransformeCDateTime(drHisto.Item("DATE_UPD")).ToShortDateString
            drGraph("MONTANT") = drHisto.Item("PRIX")
            dtGraph.Rows.Add(drGraph)
        Next

        ' Ajout du prix actuel
        If drPortefeuille IsNot Nothing Then
            ' If the fund is still in PORTEFEUILLE_SOLUTION, its current price is appended last
            ' under today's date.
            drGraph = dtGraph.NewRow
            drGraph("DATE_INFO") = Now.ToShortDateString
            drGraph("MONTANT") = drPortefeuille.Item("PRIX")
            dtGraph.Rows.Add(drGraph)
        End If

        Return New DataView(dtGraph)
    End Function

    ''' <summary>
    ''' Lists every operation of the fund except INIT rows, so unlike the merged history it is not
    ''' limited to Rachat and Souscription. RESUME reads like "Rachat de 10".
    ''' </summary>
    Public Function GetHistoriqueOperationFondPlacement(ByVal strId As String) As DataView
        Dim dtInfo As DataTable
        Dim drInfo As DataRow

        Dim drHisto As DataRow
        Dim dtHisto As DataTable
        Dim lngIdSicav As Long

        dtInfo = New DataTable

        ' Uses the same entry-to-fund lookup and number-or-NULL rule as GetEvolutionFondPlacement.
        strId = CStr(dvHistoriqueOPCVM.FindRows(strId)(0).Item("ID_SICAV"))
        If Long.TryParse(strId, lngIdSicav) Then
            strId = CStr(lngIdSicav)
        Else
            strId = "NULL"
        End If

        dtInfo.Columns.Add(New DataColumn("DATE_OPE", GetType(String)))
        dtInfo.Columns.Add(New DataColumn("RESUME", GetType(String)))

        ' Récupération des opérations historiques
        dtHisto = TurboDLL.BaseDeDonnees.RecupererDonneesBase("SELECT * FROM HISTO_SICAV WHERE TYPE_OPE <> 'INIT' AND ID_SICAV = " & strId, ListeModule.ModuleTresorerie.BDD())
        For Each drHisto In dtHisto.Rows
            drInfo = dtInfo.NewRow

            drInfo("DATE_OPE") = TurboDLL.General.TransformeCDateTime(drHisto.Item("DATE_ENTREE")).ToShortDateString
            drInfo("RESUME") = TurboDLL.General.TransformeCStr(drHisto.Item("TYPE_OPE")) & " de " & TurboDLL.General.TransformeCStr(drHisto.Item("NB_ACHAT"))
            dtInfo.Rows.Add(drInfo)
        Next

        Return New DataView(dtInfo)
    End Function

    Public Sub UpdateFiltreHistoriquePlacementExcedent()
        Dim decMontant As Decimal
        Dim strFilter As String
        Dim strToolTip As String

        ' Filtering only runs while the historique node is displayed and its grid control exists.
        If gstrNoeudSelectionne = ListeModule.ModuleTresorerie.TRESO_HISTORIQUE_PLACEMENT Then

            If DataGrid1.gcFrame2TresorerieHistoriquePlacement Is Nothing Then
                Exit Sub
            End If

            strFilter = Nothing
            ' Index 1 of the type combo keeps funds and index 2 keeps DATs. Any other index leaves
            ' strFilter as Nothing, so no type condition is applied.
            If Recherche.cbeSelectionTresorerieHistoriquePlacementType.SelectedIndex = 1 Then
                strFilter = "TYPE_PLACEMENT = 'Fond de placement'"
            ElseIf Recherche.cbeSelectionTresorerieHistoriquePlacementType.SelectedIndex = 2 Then
                strFilter = "TYPE_PLACEMENT = 'Dépôt à terme'"
            End If

            ' A group value of -1 means all groups; any other value is ANDed on. For example, type
            ' index 2 with group 5 gives "TYPE_PLACEMENT = 'Dépôt à terme' AND GROUPE_ID = 5".
            ' When strFilter is still Nothing, += produces only the group clause.
            If TurboDLL.General.TransformeCInt(Recherche.lueSelectionTresorerieHistoriquePlacementGroupe.EditValue, 0) <> -1 Then
                If strFilter Is Nothing Then
                Else
                    strFilter += " AND "
                End If
                strFilter += "GROUPE_ID = " & CStr(TurboDLL.General.TransformeCInt(Recherche.lueSelectionTresorerieHistoriquePlacementGroupe.EditValue, 0))
            End If

            Try
                ' A Nothing filter shows every row. Exceptions raised by the filter expression are
                ' swallowed here.
                dvHistoriquePlacementExcedent.RowFilter = strFilter
            Catch ex As Exception

            End Try

            ' The grid is bound to this same view, so RowCount and the cell values already reflect
            ' the new filter. The total adds signed amounts, so closings and redemptions reduce
            ' it.
            strToolTip = CStr(DataGrid1.gvFrame2TresorerieHistoriquePlacement.RowCount) & " placement" & TurboDLL.General.Pluriel(DataGrid1.gvFrame2TresorerieHistoriquePlacement.RowCount, False) & " pour un total de "
            decMontant = 0
            For indice As Integer = 0 To DataGrid1.gvFrame2TresorerieHistoriquePlacement.RowCount - 1
                decMontant += CDec(DataGrid1.gvFrame2TresorerieHistoriquePlacement.GetRowCellValue(indice, "MONTANT"))
            Next indice
            strToolTip += TurboDLL.General.FormaterMontant(CStr(decMontant), 2) & " EUR"

            ' With no visible rows, the empty panel and a "none" status are shown. Otherwise the
            ' status bar is set to the count and then set again with the count-and-total text.
            If DataGrid1.gvFrame2TresorerieHistoriquePlacement.RowCount = 0 Then
                DataGrid1.DataGridAfficherPanelAucunElements(True, Nothing, "Aucun élément sélectionné.", True)
                StatusBar.StatusBarChangerTexte(TurboDLL.General.Traduire("Aucun placement d'excédent"), Nothing, Nothing, False, False)
                DataGrid1.DataGridAfficherPanelAucunElements(True, DataGrid1.gcFrame2TresorerieHistoriquePlacement, "Aucun élément sélectionné.", True)
                DataGrid1.DataGridGestionBoutonsToolbar()
            Else
                StatusBar.StatusBarChangerTexte(CStr(DataGrid1.gvFrame2TresorerieHistoriquePlacement.RowCount) & " " & TurboDLL.General.Traduire("placement(s) d'excédent"), Nothing, Nothing, False, False)
                DataGrid1.DataGridAfficherPanelAucunElements(False, DataGrid1.gcFrame2TresorerieHistoriquePlacement, "Aucun élément sélectionné.", True)
                StatusBar.StatusBarChangerTexte(strToolTip, Nothing, Nothing, False, False)
            End If
        End If
    End Sub
#End Region

End Module
