' Fills three DevExpress grids from database queries: a running balance for a bank account, a
' history of remittances, and pending transfers. Each routine loads the shared DataTableGrid,
' copies each fetched row into a new row of the DataTable behind the grid's DataView, and appends
' it to whatever that table already holds. Loading is wrapped in BeginLoadData/EndLoadData, with
' blnGrilleEnCoursDeChargement set to True during the load. Afterwards an empty grid shows the
' empty panel and resets gintIdElementSelectionne to -1. Otherwise the previously selected key is
' refocused, the focused row's key is written back to gintIdElementSelectionne, and
' DetailMAJDetail is called.
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors
Imports TurboDLL
Imports TurboDLL.AccesModules.ListeModule

Partial Module DataGrid1

    ''' <summary>
    ''' Routine permettant d'initialiser et d'afficher la grille.
    ''' </summary>
    ''' <param name="strRequeteSQL">Texte de la requête à exécuter.</param>
    Sub DatagridRemplirRafraichirDatagridPORT_EN_COURS_CB(Optional ByVal strRequeteSQL As String = Nothing)

        ' tblValeurTotale(0) counts the rows added and also supplies the ID of each new row.
        ' tblValeurTotale(1) accumulates the second column of each fetched row.
        Dim dtrDonnees As System.Data.DataRow
        Dim dtrGridRow As DataRow
        Dim blnAucunElement As Boolean = False
        Dim tblValeurTotale(1) As Double
        Dim intPosition As Integer
        Dim intPositionDansSource As Integer
        Dim blnElementTrouve As Boolean
        Dim intIndiceLigne As Integer

        tblValeurTotale(0) = 0
        tblValeurTotale(1) = 0
        intPosition = 0
        intPositionDansSource = 0
        blnElementTrouve = False

        ' In VB an empty string equals Nothing, so both Nothing and "" skip the query.
        ' DataTableGrid then keeps the rows from the previous load, and those rows are copied
        ' again.
        If strRequeteSQL <> Nothing Then
            DataTableGrid = BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, ModulePortefeuille.BDD, True, Nothing, -1, Nothing, Nothing)
        End If

        ' BeginLoadData is called only when there are rows to add, while EndLoadData below runs in
        ' every case.
        If DataTableGrid Is Nothing = False AndAlso DataTableGrid.Rows.Count <> 0 Then
            DirectCast(gcFrame2PortEncoursCB.DataSource, DataView).Table.BeginLoadData()
            blnGrilleEnCoursDeChargement = True
            intIndiceLigne = 0

            For Each dtrDonnees In DataTableGrid.Rows


                ' ID is a 1-based sequence in fetch order, so the third fetched row gets ID 3. The
                ' selection is therefore matched by position in the results, not by a database
                ' key.
                dtrGridRow = DirectCast(gcFrame2PortEncoursCB.DataSource, DataView).Table.NewRow
                tblValeurTotale(0) = tblValeurTotale(0) + 1
                dtrGridRow("ID") = tblValeurTotale(0)
                dtrGridRow("EFF_ECHEANCE") = dtrDonnees("EFF_ECHEANCE")
                ' EN_COURS starts at 0 here and is filled by the backward pass after the loop.
                dtrGridRow("EN_COURS") = 0
                dtrGridRow("TOMBEES") = dtrDonnees("TOMBEES")
                ' Column 1 is read by ordinal, so the query must put a numeric value in its second
                ' column.
                tblValeurTotale(1) = tblValeurTotale(1) + dtrDonnees(1)

                DirectCast(gcFrame2PortEncoursCB.DataSource, DataView).Table.Rows.Add(dtrGridRow)

                ' Records the table index of the row whose ID equals the previous selection, so
                ' that row can be refocused after the refresh.
                If dtrGridRow("ID") = gintIdElementSelectionne Then
                    intPositionDansSource = DirectCast(gcFrame2PortEncoursCB.DataSource, DataView).Table.Rows.IndexOf(dtrGridRow)
                    blnElementTrouve = True
                End If

            Next

            ' Walks backwards from the second-to-last row and sets each row's EN_COURS to the next
            ' row's EN_COURS plus the next row's TOMBEES. Each row therefore holds the sum of
            ' TOMBEES of all rows after it. For example, TOMBEES 10, 20, 30 gives EN_COURS 50, 30,
            ' 0. The indices cover the whole table, including rows that were present before this
            ' call.
            For intIndiceLigne = DirectCast(gcFrame2PortEncoursCB.DataSource, DataView).Table.Rows.Count - 2 To 0 Step -1
                DirectCast(gcFrame2PortEncoursCB.DataSource, DataView).Table.Rows(intIndiceLigne)("EN_COURS") = DirectCast(gcFrame2PortEncoursCB.DataSource, DataView).Table.Rows(intIndiceLigne + 1)("EN_COURS") + DirectCast(gcFrame2PortEncoursCB.DataSource, DataView).Table.Rows(intIndiceLigne + 1)("TOMBEES")
            Next

        End If

        DirectCast(gcFrame2PortEncoursCB.DataSource, DataView).Table.EndLoadData()
        blnGrilleEnCoursDeChargement = False

        ' When the rating option is on, the graph button is disabled whatever the row count.
        If gintActiverCofaceRating = 1 Then
            Call ToolbarActiverBouton(bbiBarreDOutilPortefeuilleEnCoursCompteBancaireGraphique, False)
        End If

        ' Emptiness is judged on the grid's table, not on the fetch, so rows already in the table
        ' keep the grid visible.
        If IsNothing(gcFrame2PortEncoursCB) OrElse DirectCast(gcFrame2PortEncoursCB.DataSource, DataView).Table Is Nothing OrElse DirectCast(gcFrame2PortEncoursCB.DataSource, DataView).Table.Rows.Count = 0 Then
            DataGridAfficherPanelAucunElements(True, gcFrame2PortEncoursCB, "Aucun élément sélectionné.", True)
            gintIdElementSelectionne = -1
            blnAucunElement = True
        Else
            DataGridAfficherPanelAucunElements(False, gcFrame2PortEncoursCB, "Aucun élément sélectionné.", True)
        End If

        If blnAucunElement Then
            StatusBarChangerTexte(Traduire("Aucun élément sélectionné."), Brushes.Red, Nothing, False, False)

            Exit Sub
        End If

        ' -1 means there is no previous selection, so the first visible row is focused. If a
        ' previous key is not found, the focus is left unchanged.
        If gintIdElementSelectionne = -1 Then
            DataGridSelectionnerPremiereLigneVisible(gvFrame2PortEncoursCB)
        Else
            If blnElementTrouve Then
                gvFrame2PortEncoursCB.FocusedRowHandle = gvFrame2PortEncoursCB.GetRowHandle(intPositionDansSource)
                gvFrame2PortEncoursCB.SelectRow(gvFrame2PortEncoursCB.GetRowHandle(intPositionDansSource))
            End If
        End If

        ' Reads the ID back from the focused row, so the global holds what is actually focused
        ' before DetailMAJDetail runs.
        gintIdElementSelectionne = gvFrame2PortEncoursCB.GetFocusedRowCellValue(gvFrame2PortEncoursCB.Columns("ID"))
        Call DetailMAJDetail()

    End Sub

    ''' <summary>
    ''' Routine permettant d'initialiser et d'afficher la grille.
    ''' </summary>
    ''' <param name="strRequeteSQL">Texte de la requête à exécuter.</param>
    Sub DatagridRemplirRafraichirDatagridPORT_HISTORIQUE(Optional ByVal strRequeteSQL As String = Nothing)

        Dim dtrDonnees As System.Data.DataRow = Nothing
        Dim dtrGridRow As DataRow
        Dim blnAucunElement As Boolean
        blnAucunElement = False

        Dim intPosition As Integer
        Dim intPositionDansSource As Integer
        Dim blnElementTrouve As Boolean
        intPosition = 0

        Dim strRequeteSQLLocale As String = ""
        Dim dtDonneesComptesClient As DataTable = Nothing

        Dim dtDonneesDOMICILIATION_SOCIETE As New DataTable
        Dim dtDonneesTYPE_REMISE As New DataTable
        Dim drvResultatDOMICILIATION_SOCIETE As DataView = Nothing
        Dim drwDonneesTYPE_REMISE As DataRow = Nothing
        Dim intPositionDOMICILIATION_SOCIETE As Integer = 0
        intPositionDansSource = 0
        blnElementTrouve = False

        Dim intNouvelleEntree As Integer
        Dim dblTotalCoteRemise As Double
        Dim dblTotalMontantEffet As Double
        Dim dblTotalMontantEffetSansCote As Double

        ' The default query groups EFFET by REE_NUM to give one row per remittance, with the
        ' summed amount and the count of effets. The other columns are taken with the Access FIRST
        ' aggregate. The company code is concatenated into the SQL text.
        If strRequeteSQL = Nothing Then
            strRequeteSQLLocale = "SELECT FIRST(REMISE_EFFET.REE_NUM) AS REE_NUM, FIRST(REMISE_EFFET.REE_CREATION) AS REE_CREATION, FIRST(REMISE_EFFET.REE_DATE) AS REE_DATE, Sum(Effet.EFF_MONTANT) AS EFF_MONTANT, COUNT(Effet.EFF_NUM) AS NB_EFFETS, FIRST(REMISE_EFFET.TYR_CODE) AS TYR_CODE, FIRST(REMISE_EFFET.REE_REFERENCE) AS REE_REFERENCE, FIRST(REMISE_EFFET.DOS_CODE) AS DOS_CODE, FIRST(REMISE_EFFET.REE_DATEVAL) AS REE_DATEVAL FROM REMISE_EFFET, EFFET WHERE EFFET.REE_NUM=REMISE_EFFET.REE_NUM AND REMISE_EFFET.REE_NUM IS NOT NULL AND Effet.SOC_CODE=" & gintSocieteSelectionne & " GROUP BY Effet.REE_NUM;"
        End If

        If strRequeteSQL = Nothing Then
            DataTableGrid = BaseDeDonnees.RecupererDonneesBase(strRequeteSQLLocale, ModulePortefeuille.BDD, True, Nothing, -1, Nothing, Nothing)
        Else
            DataTableGrid = BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, ModulePortefeuille.BDD, True, Nothing, -1, Nothing, Nothing)
        End If

        ' With the rating option on, all effets of the company that have a REE_NUM are loaded once
        ' and then filtered per remittance in memory inside the loop.
        If gintActiverCofaceRating = 1 Then
            strRequeteSQLLocale = "SELECT * FROM EFFET WHERE EFFET.REE_NUM IS NOT NULL AND Effet.SOC_CODE=" & gintSocieteSelectionne
            dtDonneesComptesClient = BaseDeDonnees.RecupererDonneesBase(strRequeteSQLLocale, ModulePortefeuille.BDD, True, Nothing, -1, Nothing, Nothing)
        End If

        If Not DataTableGrid Is Nothing AndAlso DataTableGrid.Rows.Count <> 0 Then
            ' Both lookups are loaded only when there are remittances. Remittance types come from
            ' the BPEURO database and domiciliations from the company database. RIB is built by
            ' joining the four bank-code parts with spaces.
            strRequeteSQLLocale = "SELECT TYR_CODE, TYR_LIBELLE FROM TYPE_REMISE;"
            dtDonneesTYPE_REMISE = BaseDeDonnees.RecupererDonneesBase(strRequeteSQLLocale, BaseDeDonnees.ListeBDD.BPEURO, True, Nothing, -1, Nothing, Nothing)

            strRequeteSQLLocale = "SELECT DOMICILIATION_SOCIETE.DOS_INTITULE AS DOS_INTITULE, (DOMICILIATION_SOCIETE.DOS_CB & ' ' & DOMICILIATION_SOCIETE.DOS_CG & ' ' & DOMICILIATION_SOCIETE.DOS_COMPTE & ' ' & DOMICILIATION_SOCIETE.DOS_CLERIB) AS RIB, DOMICILIATION_SOCIETE.DOS_CODE FROM DOMICILIATION_SOCIETE WHERE DOMICILIATION_SOCIETE.SOC_CODE= " & gintSocieteSelectionne & ";"
            dtDonneesDOMICILIATION_SOCIETE = BaseDeDonnees.RecupererDonneesBase(strRequeteSQLLocale, ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)
            drvResultatDOMICILIATION_SOCIETE = New DataView(dtDonneesDOMICILIATION_SOCIETE)
            ' DataView.Find searches on the sort key, so sorting by DOS_CODE is required for the
            ' lookup inside the loop.
            drvResultatDOMICILIATION_SOCIETE.Sort = "DOS_CODE"

            DirectCast(gcFrame2PortHistorique.DataSource, DataView).Table.BeginLoadData()
            blnGrilleEnCoursDeChargement = True
            intNouvelleEntree = 0
            For Each dtrDonnees In DataTableGrid.Rows

                ' A remittance is skipped when no domiciliation was loaded or when its DOS_CODE is
                ' not found. The grid can therefore show fewer rows than were fetched.
                If dtDonneesDOMICILIATION_SOCIETE Is Nothing OrElse dtDonneesDOMICILIATION_SOCIETE.Rows.Count = 0 Then
                    Continue For
                End If
                intPositionDOMICILIATION_SOCIETE = drvResultatDOMICILIATION_SOCIETE.Find(dtrDonnees("DOS_CODE"))

                If intPositionDOMICILIATION_SOCIETE = -1 Then
                    Continue For
                End If

                dtrGridRow = DirectCast(gcFrame2PortHistorique.DataSource, DataView).Table.NewRow

                dtrGridRow("REE_NUM") = dtrDonnees("REE_NUM")
                dtrGridRow("REE_CREATION") = dtrDonnees("REE_CREATION")
                dtrGridRow("REE_DATE") = dtrDonnees("REE_DATE")
                dtrGridRow("EFF_MONTANT") = dtrDonnees("EFF_MONTANT")
                dtrGridRow("NB_EFFETS") = dtrDonnees("NB_EFFETS")

                ' insertion du type de remise
                drwDonneesTYPE_REMISE = Nothing
                ' A linear scan replaces the type code with its label, and the last matching row
                ' wins. With no match, TYR_CODE keeps the new row's default value.
                For Each drwDonneesTYPE_REMISE In dtDonneesTYPE_REMISE.Rows
                    If dtrDonnees("TYR_CODE").ToString = drwDonneesTYPE_REMISE("TYR_CODE").ToString Then
                        dtrGridRow("TYR_CODE") = drwDonneesTYPE_REMISE("TYR_LIBELLE")
                    End If
                Next

                dtrGridRow("DOS_INTITULE") = drvResultatDOMICILIATION_SOCIETE(intPositionDOMICILIATION_SOCIETE)("DOS_INTITULE")
                dtrGridRow("RIB") = drvResultatDOMICILIATION_SOCIETE(intPositionDOMICILIATION_SOCIETE)("RIB")
                dtrGridRow("REE_REFERENCE") = dtrDonnees("REE_REFERENCE")
                dtrGridRow("REE_DATEVAL") = dtrDonnees("REE_DATEVAL")

                If gintActiverCofaceRating = 1 Then
                    If Not dtDonneesComptesClient Is Nothing Then
                        Dim drwResultat() As DataRow
                        Dim IndiceEffet As Integer
                        Dim drwEffet As DataRow
                        dblTotalMontantEffetSansCote = 0
                        dblTotalMontantEffet = 0
                        dblTotalCoteRemise = 0
                        ' The filter expression inserts REE_NUM unquoted, so it relies on REE_NUM
                        ' being numeric.
                        drwResultat = dtDonneesComptesClient.Select("REE_NUM=" & dtrDonnees("REE_NUM").ToString)
                        IndiceEffet = 0

                        ' Rechercher NB_EFFETS_AVEC_COTE_REMISE MONTANT_TOTAL_EFFET_AVEC_COTE_REMISE
                        For Each row As DataRow In drwResultat
                            ' dblTotalMontantEffet sums only the effets whose CLI_RATING is
                            ' numeric, and it is the denominator of the weighting below.
                            dblTotalMontantEffetSansCote += row("EFF_MONTANT") ' Montant total des effets avec et sans cote
                            If row("CLI_RATING") IsNot DBNull.Value Then
                                If IsNumeric(row("CLI_RATING")) Then
                                    dblTotalMontantEffet += row("EFF_MONTANT")  ' Montant total des effets AVEC COTE
                                End If
                            End If
                        Next

                        ' Computes an amount-weighted mean rating over the rated effets only. For
                        ' example, rating 5 on 100 and rating 8 on 300 gives a rated total of 400
                        ' and 5×0.25 + 8×0.75 = 7.25. The division runs only for rated effets, so
                        ' a remittance with no rated effet never divides.
                        For Each drwEffet In drwResultat
                            If drwEffet("CLI_RATING") IsNot DBNull.Value Then
                                If IsNumeric(drwEffet("CLI_RATING")) Then
                                    dblTotalCoteRemise += drwEffet("CLI_RATING") * (drwEffet("EFF_MONTANT") / dblTotalMontantEffet)
                                    IndiceEffet += 1
                                End If
                            End If
                        Next

                        ' Calculer la cote moyenne pondérée des effets
                        If dblTotalCoteRemise <> 0 Then
                            ' A weighted rating of exactly zero is shown as empty, the same as a
                            ' remittance with no rated effet.
                            dtrGridRow("COTE_REMISE") = dblTotalCoteRemise
                        Else
                            dtrGridRow("COTE_REMISE") = System.DBNull.Value
                        End If

                    End If
                End If

                DirectCast(gcFrame2PortHistorique.DataSource, DataView).Table.Rows.Add(dtrGridRow)

                ' Here the selection is matched on the remittance number REE_NUM, not on a
                ' position.
                If dtrGridRow("REE_NUM") = gintIdElementSelectionne Then
                    intPositionDansSource = DirectCast(gcFrame2PortHistorique.DataSource, DataView).Table.Rows.IndexOf(dtrGridRow)
                    blnElementTrouve = True
                End If

            Next

            ' The column visibility follows gintIndicePondereCoface. It is set again after the
            ' empty check, on the column field.
            If gintActiverCofaceRating = 1 Then
                If gintIndicePondereCoface = 1 Then
                    gvFrame2PortHistorique.Columns("COTE_REMISE").Visible = True
                Else
                    gvFrame2PortHistorique.Columns("COTE_REMISE").Visible = False
                End If
            End If
        End If

        DirectCast(gcFrame2PortHistorique.DataSource, DataView).Table.EndLoadData()
        blnGrilleEnCoursDeChargement = False

        ' Emptiness is judged on the grid's table, as in the running-balance routine.
        If IsNothing(gcFrame2PortHistorique) OrElse DirectCast(gcFrame2PortHistorique.DataSource, DataView).Table Is Nothing OrElse DirectCast(gcFrame2PortHistorique.DataSource, DataView).Table.Rows.Count = 0 Then
            DataGridAfficherPanelAucunElements(True, gcFrame2PortHistorique, "Aucun élément sélectionné.", True)
            gintIdElementSelectionne = -1
            blnAucunElement = True
        Else
            DataGridAfficherPanelAucunElements(False, gcFrame2PortHistorique, "Aucun élément sélectionné.", True)
        End If

        If blnAucunElement Then
            StatusBarChangerTexte(Traduire("Aucun élément sélectionné."), Brushes.Red, Nothing, False, False)
            ' The graph button is disabled when the history is empty and enabled further down
            ' otherwise.
            If gintActiverCofaceRating = 1 Then
                Call ToolbarActiverBouton(bbiBarreDOutilPortefeuilleHistoriqueGraphique, False)
            End If
            Exit Sub
        End If

        If gintActiverCofaceRating = 1 Then
            ' The weighted-rating column is shown only when both the rating option and the
            ' weighted index option are set.
            colPortHistoriqueFrame2GrilleCOTE_REMISE.Visible = (gintIndicePondereCoface = 1)
        Else
            colPortHistoriqueFrame2GrilleCOTE_REMISE.Visible = False
        End If

        If gintIdElementSelectionne = -1 Then
            DataGridSelectionnerPremiereLigneVisible(gvFrame2PortHistorique)
        Else
            If blnElementTrouve Then
                gvFrame2PortHistorique.FocusedRowHandle = gvFrame2PortHistorique.GetRowHandle(intPositionDansSource)
                gvFrame2PortHistorique.SelectRow(gvFrame2PortHistorique.GetRowHandle(intPositionDansSource))
            End If
        End If

        ' Stores the REE_NUM of the focused row, so the next refresh refocuses the same
        ' remittance.
        gintIdElementSelectionne = gvFrame2PortHistorique.GetFocusedRowCellValue(gvFrame2PortHistorique.Columns("REE_NUM"))

        ' The count shown comes from DataViewGrid's table.
        StatusBarChangerTexte(DataViewGrid.Table.Rows.Count & " " & Traduire("remises historisées."), Brushes.Black, Nothing, False, False)

        If gintActiverCofaceRating = 1 Then
            Call ToolbarActiverBouton(bbiBarreDOutilPortefeuilleHistoriqueGraphique, True)
        End If


        Call DetailMAJDetail()

    End Sub
    ''' <summary>
    ''' Routine permettant d'initialiser et d'afficher la grille.
    ''' </summary>
    ''' <param name="strRequeteSQL">Texte de la requête à exécuter.</param>
    Sub DatagridRemplirRafraichirDatagridVIR_VIREMENT_EN_ATTENTE(Optional ByVal strRequeteSQL As String = Nothing)

        Dim dtrDonnees As DataRow = Nothing
        Dim dtrGridRow As DataRow = Nothing
        Dim blnAucunElement As Boolean = False

        Dim tblValeurTotale(1) As Double
        Dim intPosition As Integer = 0
        Dim strRequeteSQLLocale As String = ""
        Dim intPositionDansSource As Integer = 0

        Dim blnElementTrouve As Boolean = False
        Dim strMessageStatus As String

        If strRequeteSQL = Nothing Then
            ' The default query lists the company's transfers whose REV_NUM is null.
            strRequeteSQLLocale = "SELECT Virement.VIR_NUM, Virement.ID_BENEF AS Images, Virement.BENEF_CODE, Virement.VIR_RS, Virement.VIR_MONTANT, Virement.VIR_EXECUTION, Virement.VIR_LIBELLE, Virement.VIR_REF,  Virement.VIR_AGENCE, Virement.VIR_CG, Virement.VIR_COMPTE, Virement.VIR_CB, Virement.VIR_CLERIB, Virement.VIR_REPERE FROM VIREMENT WHERE Virement.REV_NUM IS NULL AND Virement.SOC_CODE=" & gintSocieteSelectionne & ";"
        End If

        If strRequeteSQL = Nothing Then
            DataTableGrid = BaseDeDonnees.RecupererDonneesBase(strRequeteSQLLocale, ModuleVirement.BDD, True, Nothing, -1, Nothing, Nothing)
        Else
            DataTableGrid = BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, ModuleVirement.BDD, True, Nothing, -1, Nothing, Nothing)
        End If

        ' Unlike the other routines, the load block also runs when the query returns zero rows,
        ' and EndLoadData stays inside it.
        If Not DataTableGrid Is Nothing Then
            DirectCast(gcFrame2VirEnAttente.DataSource, DataView).Table.BeginLoadData()
            blnGrilleEnCoursDeChargement = True

            For Each dtrDonnees In DataTableGrid.Rows

                dtrGridRow = DirectCast(gcFrame2VirEnAttente.DataSource, DataView).Table.NewRow
                tblValeurTotale(0) = tblValeurTotale(0) + 1

                dtrGridRow("VIR_NUM") = dtrDonnees("VIR_NUM")
                ' IMAGE is always "0". The query's Images column is not copied.
                dtrGridRow("IMAGE") = "0"
                dtrGridRow("BENEF_CODE") = dtrDonnees("BENEF_CODE")
                dtrGridRow("VIR_RS") = dtrDonnees("VIR_RS")
                ' The displayed amount goes through TransformerMontant and CDbl, while the running
                ' total adds the raw database value.
                dtrGridRow("VIR_MONTANT") = CDbl(TransformerMontant(dtrDonnees("VIR_MONTANT"), True, 2))
                tblValeurTotale(1) = tblValeurTotale(1) + dtrDonnees("VIR_MONTANT")

                dtrGridRow("VIR_EXECUTION") = dtrDonnees("VIR_EXECUTION")
                dtrGridRow("VIR_LIBELLE") = dtrDonnees("VIR_LIBELLE")
                dtrGridRow("VIR_REF") = dtrDonnees("VIR_REF")

                dtrGridRow("VIR_AGENCE") = dtrDonnees("VIR_AGENCE")
                dtrGridRow("VIR_CG") = dtrDonnees("VIR_CG")
                dtrGridRow("VIR_COMPTE") = dtrDonnees("VIR_COMPTE")
                dtrGridRow("VIR_CB") = dtrDonnees("VIR_CB")

                dtrGridRow("VIR_CLERIB") = dtrDonnees("VIR_CLERIB")

                ' A null VIR_REPERE becomes an empty string in the grid.
                dtrGridRow("VIR_REPERE") = IIf(dtrDonnees("VIR_REPERE") Is DBNull.Value, "", dtrDonnees("VIR_REPERE"))

                DirectCast(gcFrame2VirEnAttente.DataSource, DataView).Table.Rows.Add(dtrGridRow)

                ' The selection is matched on the transfer number VIR_NUM.
                If dtrGridRow("VIR_NUM") = gintIdElementSelectionne Then
                    intPositionDansSource = DirectCast(gcFrame2VirEnAttente.DataSource, DataView).Table.Rows.IndexOf(dtrGridRow)
                    blnElementTrouve = True
                End If

            Next

            DirectCast(gcFrame2VirEnAttente.DataSource, DataView).Table.EndLoadData()
            blnGrilleEnCoursDeChargement = False

        End If

        ' When the grid is empty, the PREPARER_REMISE button is disabled and the method exits.
        If DirectCast(gcFrame2VirEnAttente.DataSource, DataView).Table.Rows.Count = 0 Then
            DataGridAfficherPanelAucunElements(True, gcFrame2VirEnAttente, "Aucun élément sélectionné.", True)
            gintIdElementSelectionne = -1

            StatusBarChangerTexte(Traduire("Aucun élément sélectionné."), Brushes.Red, Nothing, False, False)
            Call ToolbarActiverBouton("PREPARER_REMISE", False)
            Exit Sub
        Else
            DataGridAfficherPanelAucunElements(False, gcFrame2VirEnAttente, "Aucun élément sélectionné.", True)
        End If

        ' Reached only when the grid has rows, since the empty case has already exited above.
        If blnAucunElement Then
            StatusBarChangerTexte(Traduire("Aucun élément sélectionné."), Brushes.Red, Nothing, False, False)
            Call ToolbarActiverBouton("PREPARER_REMISE", False)

            Exit Sub
        End If

        ' With no previous selection the first visible row is focused. An unmatched key leaves the
        ' focus as it is.
        If gintIdElementSelectionne = -1 Then
            DataGridSelectionnerPremiereLigneVisible(gvFrame2VirEnAttente)
        Else
            If blnElementTrouve Then
                gvFrame2VirEnAttente.FocusedRowHandle = gvFrame2VirEnAttente.GetRowHandle(intPositionDansSource)
                gvFrame2VirEnAttente.SelectRow(gvFrame2VirEnAttente.GetRowHandle(intPositionDansSource))
            End If
        End If

        ' Reads the focused row's VIR_NUM by field name and stores it as the current selection.
        gintIdElementSelectionne = gvFrame2VirEnAttente.GetFocusedRowCellValue("VIR_NUM")

        ' The count and total are for the rows fetched by this call, and the total is formatted
        ' with two decimals in EUR.
        strMessageStatus = tblValeurTotale(0) & " " & _
        Traduire("virement(s) sélectionné(s) pour un montant total de") & " " & _
        FormaterMontant(tblValeurTotale(1), 2) & " EUR. "


        ' When gblnAfficherEquivalent is set, a FRF equivalent is appended, computed by
        ' multiplying the euro total by ValeurEuro.
        If gblnAfficherEquivalent Then
            strMessageStatus = strMessageStatus & Traduire("Equivalent à") & " " & FormaterMontant(tblValeurTotale(1) * ValeurEuro, 2) & " FRF."
        End If
        StatusBarChangerTexte(strMessageStatus, Brushes.Black, Nothing, False, False)

        ' PREPARER_REMISE is enabled only on this path, when the grid has rows.
        Call ToolbarActiverBouton("PREPARER_REMISE", True)

        Call DetailMAJDetail()


    End Sub

End Module
