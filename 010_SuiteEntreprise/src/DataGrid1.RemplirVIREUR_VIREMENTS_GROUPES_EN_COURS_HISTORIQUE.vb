' Fills three DevExpress grids of European transfers from query results: grouped transfers built
' from beneficiary data, pending transfers, and archived remittances. Each fill copies rows column
' by column into the DataTable behind the grid's DataView. During the copy the table is in load
' mode and the shared flag blnGrilleEnCoursDeChargement is raised. Each fill then shows or hides
' the empty-grid panel, restores focus from the shared key gintIdElementSelectionne, and writes
' the focused key back to it, so that global holds a VIR_NUM or a REV_NUM depending on which grid
' was filled last. The grid tables are never cleared here, so new rows add to any already present.
' The pending and history fills reuse the module-level DataTableGrid and finish by calling
' DetailMAJDetail.
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.General
Imports TurboDLL.AccesModules.ListeModule
Imports DevExpress.XtraGrid.Views.Grid


Partial Module DataGrid1


    'Variables utiles dans le module
#Region "Déclaration des grilles"

#End Region

#Region "Fonctions de chargement de grille"
    ''' <summary>
    ''' Loads the grouped-transfers grid from a beneficiary query and builds one transfer row per
    ''' beneficiary row. The key VIR_NUM is a running number from 0 rather than a database value.
    ''' Without a query, dtVirements stays a new empty table, so the loop adds nothing and only the
    ''' refocus and status steps run.
    ''' </summary>
    Public Sub DatagridRemplirRafraichirDatagridVIREUR_VIREMENTS_GROUPES(Optional ByVal strRequeteSQL As String = Nothing)
        'Description : Chargement de la grille des virements récurrents
        Dim blnExisteElements As Boolean
        Dim rowTMP As DataRow
        Dim ligneDataView As DataRow
        ' Slot 0 counts rows and slot 1 sums amounts; both start at 0, so an empty result reports
        ' a count and total of 0.
        Dim dblTotal() As Double = {0, 0}
        ' Synthetic key: rows get 0, 1, 2… in load order, so a saved selection is matched by
        ' position in the result, not by record identity.
        Dim intVIR_NUM As Integer = 0
        Dim dtVirements As New DataTable
        Dim intIncrementationDesVirus As Integer = 0
        ' Every row gets this same fixed label in SOC_NOM, whatever SOC_CODE the query returns.
        Dim strDOS_NOM As String = "Societe"
        ' Position of the matching row in the grid table; it is only used when
        ' blnIdElementSelectionneTrouve is set.
        Dim longIndexDansDataGrid As Integer = 0
        Dim blnIdElementSelectionneTrouve As Boolean = False
        Dim strMessage As String

        ' In VB a string compared with Nothing behaves like an empty string, so passing "" also
        ' skips the query.
        If strRequeteSQL <> Nothing Then
            'Charge le datatable avec les données de la base
            dtVirements = RecupererDonneesBase(strRequeteSQL, ModuleVIREUR.BDD(), True, Nothing, -1, Nothing, Nothing)
        End If

        ' When this is skipped, the grid table keeps whatever rows it already holds.
        If dtVirements IsNot Nothing Then
            ' BeginLoadData suspends notifications, index upkeep and constraint checks for the
            ' bulk add and must be paired with the EndLoadData after the loop.
            TryCast(gcFrame2VirEuroVirGroupes.DataSource, DataView).Table.BeginLoadData()

            'Parcours du datatable pour charger le datagrid
            blnGrilleEnCoursDeChargement = True
            For Each RowTMP In dtVirements.Rows
                ligneDataView = TryCast(gcFrame2VirEuroVirGroupes.DataSource, DataView).Table.NewRow()
                dblTotal(0) = dblTotal(0) + 1
                ' The third row read gets VIR_NUM 2, because the counter is only incremented after
                ' the total is added.
                ligneDataView("VIR_NUM") = intVIR_NUM
                ligneDataView("IMAGE") = 0
                ligneDataView("SOC_NOM") = strDOS_NOM
                ligneDataView("BENEF_CODE") = RowTMP("BENEF_CODE")
                ligneDataView("VIR_RS") = RowTMP("BENEF_RS")
                ligneDataView("VIR_MONTANT") = RowTMP("BENEF_MONTANT")
                ligneDataView("VIR_REPERE") = RowTMP("BENEF_REPERE")
                ligneDataView("VIR_AGENCE") = RowTMP("DOB_AGENCE")
                ' The display column gets the IBAN formatted by GeneralFormaterIbanBban with 1 and
                ' "FR", while VIR_IBAN keeps the raw value. CStr requires DOB_IBAN to be non-null.
                ligneDataView("VIR_IBAN_FORMAT") = GeneralFormaterIbanBban(CStr(RowTMP("DOB_IBAN")), 1, "FR")
                ligneDataView("VIR_IBAN") = RowTMP("DOB_IBAN")
                ligneDataView("VIR_TEL") = RowTMP("BENEF_TEL")
                ligneDataView("ID_BENEF") = RowTMP("ID_BENEF")
                ligneDataView("VIR_AD1") = RowTMP("BENEF_AD1")
                ligneDataView("VIR_AD2") = RowTMP("BENEF_AD2")
                ligneDataView("VIR_AD3") = RowTMP("BENEF_AD3")
                ligneDataView("SOC_CODE") = RowTMP("SOC_CODE")
                ligneDataView("DOB_CODE") = RowTMP("DOB_CODE")
                ligneDataView("VIR_MAIL") = RowTMP("BENEF_MAIL")
                ligneDataView("VIR_REF_OPE") = RowTMP("BENEF_REF_OPE")
                ligneDataView("VIR_BQE_NOM") = RowTMP("BQE_NOM")
                ligneDataView("VIR_BENEF_CODEPAYS") = RowTMP("BENEF_CODEPAYS")
                ligneDataView("VIR_IDNAT") = RowTMP("BENEF_IDNAT")
                ligneDataView("VIR_ECO") = RowTMP("BENEF_ECO")
                ligneDataView("VIR_MODE_REG") = RowTMP("BENEF_MODE_REG")
                ligneDataView("VIR_FRAIS") = RowTMP("BENEF_FRAIS")
                ligneDataView("VIR_CODEPAYS_BDF") = RowTMP("BENEF_CODEPAYS_BDF")
                ligneDataView("VIR_MOTIF1") = RowTMP("BENEF_MOTIF1")
                ligneDataView("VIR_MOTIF2") = RowTMP("BENEF_MOTIF2")
                ligneDataView("VIR_MOTIF3") = RowTMP("BENEF_MOTIF3")
                ligneDataView("VIR_MOTIF4") = RowTMP("BENEF_MOTIF4")
                ligneDataView("VIR_BQE_AD1") = RowTMP("BQE_AD1")
                ligneDataView("VIR_BQE_AD2") = RowTMP("BQE_AD2")
                ligneDataView("VIR_BQE_AD3") = RowTMP("BQE_AD3")
                ligneDataView("VIR_BQE_BIC") = RowTMP("BQE_BIC")
                ligneDataView("VIR_BQE_CODEPAYS") = RowTMP("BQE_CODEPAYS")
                ligneDataView("ID_BANQUE") = RowTMP("ID_BANQUE")
                'ajoute le montant au total
                dblTotal(1) = dblTotal(1) + CDbl(RowTMP("BENEF_MONTANT"))
                ' CDbl on the line above requires BENEF_MONTANT to be a non-null number. For
                ' amounts 100, 250.5 and 49.5 the loop ends with totals {3, 400}.
                intVIR_NUM = intVIR_NUM + 1
                ' The row must be in Rows before IndexOf can locate it for the selection check
                ' below.
                TryCast(gcFrame2VirEuroVirGroupes.DataSource, DataView).Table.Rows.Add(ligneDataView)

                'Récupération du numéro de ligne de SOC_CODE_GR sélectionné
                If CInt(ligneDataView("VIR_NUM")) = gintIdElementSelectionne Then
                    ' This table index is later turned into a view handle with GetRowHandle. If
                    ' two rows matched, the last one would win.
                    longIndexDansDataGrid = TryCast(gcFrame2VirEuroVirGroupes.DataSource, DataView).Table.Rows.IndexOf(ligneDataView)
                    blnIdElementSelectionneTrouve = True
                End If
            Next
            TryCast(gcFrame2VirEuroVirGroupes.DataSource, DataView).Table.EndLoadData()
            ' Cleared only after EndLoadData, so handlers checking the flag ignore the whole bulk
            ' load.
            blnGrilleEnCoursDeChargement = False

        End If

        ' Counts the entire grid table, including rows that were there before this call.
        If TryCast(gcFrame2VirEuroVirGroupes.DataSource, DataView).Table.Rows.Count = 0 Then
            ' With no rows, the panel is shown, the selection is reset and the status turns red.
            ' The method exits before any total or focus work.
            DataGridAfficherPanelAucunElements(True, gcFrame2VirEuroVirGroupes, "Aucun élément sélectionné.", True)
            ' A value of -1 makes the next fill of any of these grids select its first visible row
            ' instead of searching for a key.
            gintIdElementSelectionne = -1
            StatusBarChangerTexte(Traduire("Aucun élément sélectionné."), System.Drawing.Brushes.Red, Nothing, False, False)
            Exit Sub
        Else
            ' Rows exist, so the empty-grid panel is hidden.
            DataGridAfficherPanelAucunElements(False, gcFrame2VirEuroVirGroupes, "Aucun élément sélectionné.", True)
        End If

        If blnExisteElements = True Then
            StatusBarChangerTexte(Traduire("Aucun élément sélectionné."), System.Drawing.Brushes.Red, Nothing, False, False)
            Exit Sub
        Else
            'Positionnement sur le dernier enregistrement grille sur le premier de la grille

            If gintIdElementSelectionne = -1 Then
                ' No remembered key, so the first visible row is focused.
                DataGridSelectionnerPremiereLigneVisible(gvFrame2VirEuroVirGroupes)
            Else
                ' If the remembered key is absent from the new rows, the focus is left wherever
                ' the grid places it.
                If blnIdElementSelectionneTrouve = True Then
                    ' Focus and selection are set separately: FocusedRowHandle moves the cursor,
                    ' while SelectRow marks the row as selected.
                    gvFrame2VirEuroVirGroupes.FocusedRowHandle = gvFrame2VirEuroVirGroupes.GetRowHandle(longIndexDansDataGrid)
                    gvFrame2VirEuroVirGroupes.SelectRow(gvFrame2VirEuroVirGroupes.GetRowHandle(longIndexDansDataGrid))
                End If
            End If
        End If

        ' Stores the focused row's key so the next refresh of this grid can restore it. This also
        ' replaces any key saved by another grid.
        gintIdElementSelectionne = CInt(gvFrame2VirEuroVirGroupes.GetFocusedRowCellValue("VIR_NUM"))

        'Si la barre de statut n'a pas besoin d'être mise à jour
        strMessage = CStr(dblTotal(0)) & " " & Traduire("virement(s) européen(s) sélectionné(s) pour un montant total de") & " " & FormaterMontant(CStr(dblTotal(1)), 2) & " EUR. "

        ' With totals {3, 400}, the message reads "3 ", then the translated text, then 400
        ' formatted by FormaterMontant with 2, then " EUR. ".
        If gblnAfficherEquivalent Then
            ' Appends the EUR total multiplied by ValeurEuro, labelled FRF.
            strMessage = strMessage & Traduire("Equivalent à") & " " & FormaterMontant(CStr(dblTotal(1) * ValeurEuro), 2) & " FRF."
        End If

        ' A black status text marks a successful load; the empty case above uses red.
        StatusBarChangerTexte(strMessage, System.Drawing.Brushes.Black, Nothing, False, False)
    End Sub

    ''' <summary>
    ''' Loads the pending-transfers grid into the module-level DataTableGrid, which is replaced by
    ''' the query result or emptied in place. VIR_NUM comes from the database, so the saved
    ''' selection matches a real transfer number. The method ends by refreshing the detail area
    ''' through DetailMAJDetail.
    ''' </summary>
    Public Sub DatagridRemplirRafraichirDatagridVIREUR_EN_COURS(Optional ByVal strRequeteSQL As String = Nothing)
        'Description : Chargement de la grille des virements récurrents
        Dim blnExisteElements As Boolean
        Dim RowTMP As DataRow
        Dim rowDataGrid As DataRow
        Dim dblTotal() As Double = {0, 0}
        Dim intVIR_NUM As Integer = 0
        Dim longIndexDansDataGrid As Integer = 0
        Dim blnIdElementSelectionneTrouve As Boolean = False
        Dim strMessage As String

        ' Without a query, the existing DataTableGrid is cleared rather than replaced, so it must
        ' already exist.
        If strRequeteSQL <> Nothing Then
            'Charge le datatable avec les données de la base
            DataTableGrid = RecupererDonneesBase(strRequeteSQL, ModuleVIREUR.BDD(), True, Nothing, -1, Nothing, Nothing)

        Else
            ' Clear is wrapped in load mode so the removal is applied in one batch.
            DataTableGrid.BeginLoadData()
            DataTableGrid.Clear()
            DataTableGrid.EndLoadData()
        End If

        'Parcours du datatable pour charger le datagrid
        If DataTableGrid IsNot Nothing Then
            ' Same bulk-load pattern as the grouped grid, this time on the pending grid's table.
            TryCast(gcFrame2VirEuroEncours.DataSource, DataView).Table.BeginLoadData()
            blnGrilleEnCoursDeChargement = True
            For Each RowTMP In DataTableGrid.Rows
                rowDataGrid = TryCast(gcFrame2VirEuroEncours.DataSource, DataView).Table.NewRow()
                dblTotal(0) = dblTotal(0) + 1
                ' Uses the stored transfer number as the key that is compared with
                ' gintIdElementSelectionne.
                rowDataGrid("VIR_NUM") = RowTMP("VIR_NUM")
                rowDataGrid("VIR_EXECUTION") = RowTMP("VIR_EXECUTION")
                rowDataGrid("VIR_MONTANT") = RowTMP("VIR_MONTANT")
                'ajoute le montant au total
                dblTotal(1) = dblTotal(1) + CDbl(RowTMP("VIR_MONTANT"))
                ' CDbl on the line above requires VIR_MONTANT to be a non-null number.
                rowDataGrid("VIR_REPERE") = RowTMP("VIR_REPERE")
                rowDataGrid("BENEF_CODE") = RowTMP("BENEF_CODE")
                rowDataGrid("VIR_RS") = RowTMP("VIR_RS")
                rowDataGrid("VIR_REF_OPE") = RowTMP("VIR_REF_OPE")

                TryCast(gcFrame2VirEuroEncours.DataSource, DataView).Table.Rows.Add(rowDataGrid)

                ' Records where the previously selected transfer landed so it can be refocused
                ' after loading.
                If CInt(rowDataGrid("VIR_NUM")) = gintIdElementSelectionne Then
                    longIndexDansDataGrid = TryCast(gcFrame2VirEuroEncours.DataSource, DataView).Table.Rows.IndexOf(rowDataGrid)
                    blnIdElementSelectionneTrouve = True
                End If
            Next
            TryCast(gcFrame2VirEuroEncours.DataSource, DataView).Table.EndLoadData()
            blnGrilleEnCoursDeChargement = False
        End If

        ' The empty check covers the whole grid table, including rows that were already there.
        If TryCast(gcFrame2VirEuroEncours.DataSource, DataView).Table.Rows.Count = 0 Then
            DataGridAfficherPanelAucunElements(True, gcFrame2VirEuroEncours, "Aucun élément sélectionné.", True)
            gintIdElementSelectionne = -1
            StatusBarChangerTexte(Traduire("Aucun élément sélectionné."), System.Drawing.Brushes.Red, Nothing, False, False)
            Exit Sub
        Else
            DataGridAfficherPanelAucunElements(False, gcFrame2VirEuroEncours, "Aucun élément sélectionné.", True)
        End If

        If blnExisteElements = True Then
            StatusBarChangerTexte(Traduire("Aucun élément sélectionné."), System.Drawing.Brushes.Red, Nothing, False, False)
            Exit Sub
        Else
            'Positionnement sur le dernier enregistrement grille sur le premier de la grille
            If gintIdElementSelectionne = -1 Then
                ' No remembered key, so the first visible row is focused.
                DataGridSelectionnerPremiereLigneVisible(gvFrame2VirEuroEncours)
            Else
                If blnIdElementSelectionneTrouve = True Then
                    gvFrame2VirEuroEncours.FocusedRowHandle = gvFrame2VirEuroEncours.GetRowHandle(longIndexDansDataGrid)
                    gvFrame2VirEuroEncours.SelectRow(gvFrame2VirEuroEncours.GetRowHandle(longIndexDansDataGrid))
                End If
            End If
        End If

        ' Saves the focused transfer number for the next refresh and for the detail update that
        ' follows.
        gintIdElementSelectionne = CInt(gvFrame2VirEuroEncours.GetFocusedRowCellValue("VIR_NUM"))

        'Si la barre de statut n'a pas besoin d'être mise à jour
        strMessage = CStr(dblTotal(0)) & " " & Traduire("virement(s) européen(s) sélectionné(s) pour un montant total de") & " " & FormaterMontant(CStr(dblTotal(1)), 2) & " EUR. "

        ' Same optional FRF line as the grouped grid: the EUR total times ValeurEuro.
        If gblnAfficherEquivalent Then
            strMessage = strMessage & Traduire("Equivalent à") & " " & FormaterMontant(CStr(dblTotal(1) * ValeurEuro), 2) & " FRF."
        End If

        StatusBarChangerTexte(strMessage, System.Drawing.Brushes.Black, Nothing, False, False)

        'Recalcul du montant sélectionné pour le datagrid en cours et la date de la botte pour le datagrid historique
        DetailMAJDetail()

    End Sub

    ''' <summary>
    ''' Loads the remittance-history grid with one row per remittance. Each row is enriched with the
    ''' account label and IBAN of the matching company domiciliation. That data comes from a second
    ''' query on ModuleSociete.BDD() and is looked up by DOS_CODE in memory.
    ''' </summary>
    Public Sub DatagridRemplirRafraichirDatagridVIREUR_HISTORIQUE(Optional ByVal strRequeteSQL As String = Nothing)
        Dim blnExisteElements As Boolean
        Dim rowDataGrid As DataRow
        Dim rowHistorique As DataRow = Nothing
        Dim blnIdElementSelectionneTrouve As Boolean
        Dim intVIR_NUM As Integer = 0
        Dim strRequeteSQLInitial As String = ""
        Dim longIndexDansDataGrid As Integer = 0
        Dim dtTableRemises As New DataTable, dvTableRemises As DataView
        Dim intIndexBanque As Integer


        blnExisteElements = False

        ' Default query: groups transfers by remittance number for the current company with
        ' REV_MODULE=1. It returns the summed amount, the transfer count and the first value of
        ' each remittance field, oldest creation first.
        If strRequeteSQL = Nothing Then
            strRequeteSQLInitial = "SELECT FIRST(REMISE_Virement.REV_NUM) AS REV_NUM, FIRST(REMISE_Virement.REV_CREATION) AS REV_CREATION, FIRST(REMISE_Virement.REV_DATE) AS REV_DATE, Sum(Virement.VIR_MONTANT) AS VIR_MONTANT, COUNT(REMISE_Virement.REV_NUM) AS NB_VIREMENTS, FIRST(REMISE_Virement.REV_REFERENCE) AS REV_REFERENCE, FIRST(REMISE_Virement.DOS_CODE) AS DOS_CODE, FIRST(REMISE_Virement.REV_BANQUE) AS REV_BANQUE FROM REMISE_VIREMENT, VIREMENT WHERE Virement.REV_NUM=REMISE_Virement.REV_NUM AND REMISE_Virement.REV_NUM IS NOT NULL AND REV_MODULE=1 AND Virement.SOC_CODE=" & gintSocieteSelectionne & " GROUP BY Virement.REV_NUM ORDER BY FIRST(REMISE_Virement.REV_CREATION);"

        End If

        If strRequeteSQL = Nothing Then
            DataTableGrid = RecupererDonneesBase(strRequeteSQLInitial, ModuleVIREUR.BDD(), True, Nothing, -1, Nothing, Nothing)
        Else
            DataTableGrid = RecupererDonneesBase(strRequeteSQL, ModuleVIREUR.BDD(), True, Nothing, -1, Nothing, Nothing)
        End If


        ' The query string variable is reused for the domiciliation lookup, which reads a
        ' different database from the transfers.
        strRequeteSQLInitial = "SELECT DOMICILIATION_SOCIETE.DOS_INTITULE AS DOS_INTITULE, DOMICILIATION_SOCIETE.DOS_IBAN AS DOS_IBAN, DOMICILIATION_SOCIETE.DOS_CODE FROM DOMICILIATION_SOCIETE WHERE DOMICILIATION_SOCIETE.SOC_CODE= " & gintSocieteSelectionne & ";"
        dtTableRemises = RecupererDonneesBase(strRequeteSQLInitial, ModuleSociete.BDD(), True, Nothing, -1, Nothing, Nothing)

        ' A DataView sorted on DOS_CODE lets Find locate a domiciliation by key. Find needs Sort
        ' to be set and returns -1 when there is no match.
        dvTableRemises = New DataView(dtTableRemises)
        dvTableRemises.Sort = "DOS_CODE"

        'Parcours du datatable pour charger le datagrid
        If DataTableGrid IsNot Nothing Then
            TryCast(gcFrame2VirEuroHistorique.DataSource, DataView).Table.BeginLoadData()
            blnGrilleEnCoursDeChargement = True
            For Each rowHistorique In DataTableGrid.Rows

                'Remplissage du datatable avec les informations de la société du
                If dtTableRemises IsNot Nothing Then
                    ' Find returns a position in the sorted view, not in dtTableRemises. For
                    ' example, if DOS_CODE 5 sorts to position 2, Find returns 2 and both column
                    ' reads use index 2.
                    intIndexBanque = dvTableRemises.Find(rowHistorique("DOS_CODE"))


                    ' Remittances whose DOS_CODE has no domiciliation for this company are
                    ' skipped: they are neither shown nor counted.
                    If intIndexBanque <> -1 Then
                        rowDataGrid = TryCast(gcFrame2VirEuroHistorique.DataSource, DataView).Table.NewRow()

                        rowDataGrid("REV_NUM") = rowHistorique("REV_NUM")
                        rowDataGrid("REV_CREATION") = rowHistorique("REV_CREATION")
                        rowDataGrid("REV_DATE") = rowHistorique("REV_DATE")
                        rowDataGrid("VIR_MONTANT") = rowHistorique("VIR_MONTANT")
                        rowDataGrid("NB_VIREMENTS") = rowHistorique("NB_VIREMENTS")
                        rowDataGrid("REV_BANQUE") = rowHistorique("REV_BANQUE")
                        ' The label and IBAN come from the domiciliation row, not from the
                        ' remittance.
                        rowDataGrid("DOS_INTITULE") = dvTableRemises(intIndexBanque)("DOS_INTITULE")
                        rowDataGrid("VIR_IBAN") = dvTableRemises(intIndexBanque)("DOS_IBAN")
                        rowDataGrid("REV_REFERENCE") = rowHistorique("REV_REFERENCE")

                        TryCast(gcFrame2VirEuroHistorique.DataSource, DataView).Table.Rows.Add(rowDataGrid)
                        ' Here the remembered key is REV_NUM, so a saved transfer number from
                        ' another grid only matches if the values happen to coincide.
                        If CInt(rowDataGrid("REV_NUM")) = gintIdElementSelectionne Then
                            longIndexDansDataGrid = TryCast(gcFrame2VirEuroHistorique.DataSource, DataView).Table.Rows.IndexOf(rowDataGrid)
                            blnIdElementSelectionneTrouve = True
                        End If
                    End If
                End If
            Next
            TryCast(gcFrame2VirEuroHistorique.DataSource, DataView).Table.EndLoadData()
            blnGrilleEnCoursDeChargement = False
        End If

        ' The empty check covers the whole grid table, so rows from earlier loads count too.
        If TryCast(gcFrame2VirEuroHistorique.DataSource, DataView).Table.Rows.Count = 0 Then
            DataGridAfficherPanelAucunElements(True, gcFrame2VirEuroHistorique, "Aucun élément sélectionné.", True)
            gintIdElementSelectionne = -1
            StatusBarChangerTexte(Traduire("Aucun élément sélectionné."), System.Drawing.Brushes.Red, Nothing, False, False)
            Exit Sub
        Else
            DataGridAfficherPanelAucunElements(False, gcFrame2VirEuroHistorique, "Aucun élément sélectionné.", True)
        End If

        If blnExisteElements = True Then
            StatusBarChangerTexte(Traduire("Aucun élément sélectionné."), System.Drawing.Brushes.Red, Nothing, False, False)
            Exit Sub
        Else
            'Positionnement sur le dernier enregistrement grille sur le premier de la grille

            If gintIdElementSelectionne = -1 Then
                ' No remembered key, so the first visible row is focused.
                DataGridSelectionnerPremiereLigneVisible(gvFrame2VirEuroHistorique)
            Else
                If blnIdElementSelectionneTrouve = True Then
                    gvFrame2VirEuroHistorique.FocusedRowHandle = gvFrame2VirEuroHistorique.GetRowHandle(longIndexDansDataGrid)
                    gvFrame2VirEuroHistorique.SelectRow(gvFrame2VirEuroHistorique.GetRowHandle(longIndexDansDataGrid))
                End If
            End If
        End If

        ' Saves the focused remittance number as the shared key.
        gintIdElementSelectionne = CInt(gvFrame2VirEuroHistorique.GetFocusedRowCellValue("REV_NUM"))

        ' The status shows only the number of rows in the grid table, with no amount total, and
        ' that count includes any pre-existing rows.
        StatusBarChangerTexte(CStr(TryCast(gcFrame2VirEuroHistorique.DataSource, DataView).Table.Rows.Count) & " " & Traduire("remise(s) historisée(s)."), System.Drawing.Brushes.Black, Nothing, False, False)

        'Recalcul du montant sélectionné pour le datagrid en cours et la date de la botte pour le datagrid historique
        DetailMAJDetail()
    End Sub
#End Region

End Module
