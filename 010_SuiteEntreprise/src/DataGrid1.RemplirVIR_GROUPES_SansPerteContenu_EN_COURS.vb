' Refreshes two DevExpress grids of transfers from SQL results and keeps the rows already bound to
' them. The grouped-transfers routine merges the query rows for one beneficiary and account into
' the grid's DataView table: it adds, updates or deletes a single row for that pair and only
' touches identity fields on the beneficiary's other rows. The in-progress routine copies every
' query row into its grid. Both raise blnGrilleEnCoursDeChargement around their edits, then either
' show the empty panel or restore a selection, store the focused VIR_NUM in
' gintIdElementSelectionne and write a count and total to the status bar. Row positions are always
' converted from table index to view row handle with GetRowHandle before the view is touched.
Imports System.Runtime.InteropServices
Imports System.Drawing.Text
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils.Menu
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrinting.Drawing
Imports DevExpress.XtraLayout
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.ViewInfo
Imports DevExpress.XtraGrid.Views.Layout
Imports DevExpress.XtraGrid.Views.Card
Imports DevExpress.XtraGrid.Views.Printing
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Menu
Imports DevExpress.XtraGrid.Localization
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraNavBar
Imports TurboDLL
Partial Module DataGrid1

#Region "Déclaration des variables"
#Region "Variables de données"
#End Region

#Region "Grilles"
#End Region

#End Region

    ''' <summary>
    ''' Merges the rows returned by strRequeteSQL into the grouped-transfers grid for the pair
    ''' intIDBenef/intIDCompte. With blnSuppression True the loop is skipped, so blnVirementExistant
    ''' stays False and the grid row for that pair is deleted. The same flag decides the final
    ''' selection: a row that was added or updated becomes the only selected and focused row.
    ''' </summary>
    Public Sub DatagridRemplirRafraichirDatagridVIR_VIREMENTS_GROUPES_SansPerteContenu(ByVal strRequeteSQL As String, ByVal intIDBenef As Integer, ByVal intIDCompte As Integer, Optional ByVal blnSuppression As Boolean = False)
        Dim blnVideAffichage As Boolean = False
        Dim i As Integer
        Dim MyRow As DataRow
        ' Index 0 counts the query rows and index 1 sums their BENEF_MONTANT. Both cover every
        ' returned row, not only the rows that match the pair.
        Dim dblTotaux(1) As Double
        Dim indice As Integer
        Dim strTemp As String
        Dim tableFiltree As DataTable
        Dim vnewRow As DataRow = Nothing
        ' Zero-based position of the current query row, stored as VIR_NUM in a newly built row.
        ' For example, if the match is the third row returned, VIR_NUM is 2.
        Dim intIndexVirement As Integer = 0
        ' Fixed company name written into SOC_NOM of every added or updated row.
        Dim strNomSociete1 As String = "Societe"
        Dim intLigneAInserer As Integer = 0
        Dim blnVirementExistant As Boolean = False

        dblTotaux(0) = 0
        dblTotaux(1) = 0
        i = 0
        ' An empty table stands in when strRequeteSQL is Nothing, so the loop does nothing,
        ' blnVirementExistant stays False and the method reaches the deletion branch.
        tableFiltree = New DataTable

        'Récuperation des données de la requete
        If strRequeteSQL <> Nothing Then
            tableFiltree = BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, AccesModules.ListeModule.ModuleVirement.BDD())
        End If

        'Mise à jour de la grille après récupération des données
        If DataTableGrid IsNot Nothing Then
            ' BeginLoadData suspends notifications, index maintenance and constraints on the bound
            ' table until the EndLoadData further down. The two calls must stay paired on every
            ' path through this block.
            CType(gcFrame2VirVirGroupes.DataSource, DataView).Table.BeginLoadData()

            'Identification si le bénéficiaire et le compte sont déjà existants dans la grille
            blnGrilleEnCoursDeChargement = True
            ' Finds the existing grid rows for the requested pair, with the filter built by
            ' concatenation; for example, intIDBenef 12 and intIDCompte 3 give "ID_BENEF=12 AND
            ' DOB_CODE=3". An empty result means the pair must be inserted, and a non-empty one
            ' means its first row is updated.
            Dim tableFiltreeUniqueVirement() As DataRow = General.SelectionTable(CType(gcFrame2VirVirGroupes.DataSource, DataView).Table, "ID_BENEF=" & intIDBenef & " AND DOB_CODE=" & intIDCompte)

            If blnSuppression = False Then
                For Each MyRow In tableFiltree.Rows
                    dblTotaux(0) = dblTotaux(0) + 1
                    ' A row of the right beneficiary falls into one of three cases. If the pair is
                    ' absent from the grid and the row is on the requested account, a new row is
                    ' built. If the pair is present and the row is on that account, the existing
                    ' row is updated. If the row is on another account of the beneficiary, that
                    ' account's grid row gets its identity fields refreshed, if such a row exists.
                    If DirectCast(MyRow.Item("ID_BENEF"), Integer) = intIDBenef Then
                        If tableFiltreeUniqueVirement.Length = 0 AndAlso DirectCast(MyRow.Item("DOB_CODE"), Integer) = intIDCompte Then
                            ' The row is only created here and is added to the table after the
                            ' loop. If several query rows qualify, each one replaces vnewRow, and
                            ' only the last is added.
                            vnewRow = CType(gcFrame2VirVirGroupes.DataSource, DataView).Table.NewRow()
                            vnewRow.Item("VIR_NUM") = intIndexVirement
                            vnewRow.Item("IMAGE") = "0" 'ajout de l'image dans le champ caché
                            vnewRow.Item("SOC_NOM") = strNomSociete1
                            vnewRow.Item("BENEF_CODE") = MyRow.Item("BENEF_CODE")
                            vnewRow.Item("VIR_RS") = MyRow.Item("BENEF_RS")
                            ' The amount is formatted to 2 decimals by FormaterMontant and
                            ' converted back to Double, so the stored value is whatever that
                            ' formatted text converts to.
                            vnewRow.Item("VIR_MONTANT") = CType(TurboDLL.General.FormaterMontant(CStr(MyRow.Item("BENEF_MONTANT")), 2), Double)
                            vnewRow.Item("VIR_REPERE") = MyRow.Item("BENEF_REPERE")
                            vnewRow.Item("VIR_AGENCE") = MyRow.Item("DOB_AGENCE")
                            vnewRow.Item("RIB") = MyRow.Item("RIB")
                            vnewRow.Item("VIR_LIBELLE") = MyRow.Item("BENEF_LIBELLE")
                            vnewRow.Item("VIR_CB") = MyRow.Item("DOB_CB")
                            vnewRow.Item("VIR_CG") = MyRow.Item("DOB_CG")
                            vnewRow.Item("VIR_COMPTE") = MyRow.Item("DOB_COMPTE")
                            vnewRow.Item("VIR_CLERIB") = MyRow.Item("DOB_CLERIB")
                            vnewRow.Item("VIR_TEL") = MyRow.Item("BENEF_TEL")
                            vnewRow.Item("ID_BENEF") = MyRow.Item("ID_BENEF")
                            vnewRow.Item("VIR_AD1") = MyRow.Item("BENEF_AD1")
                            vnewRow.Item("VIR_AD2") = MyRow.Item("BENEF_AD2")
                            vnewRow.Item("VIR_CP") = MyRow.Item("BENEF_CP")
                            vnewRow.Item("VIR_VILLE") = MyRow.Item("BENEF_VILLE")
                            vnewRow.Item("SOC_CODE") = MyRow.Item("SOC_CODE")
                            vnewRow.Item("DOB_CODE") = MyRow.Item("DOB_CODE")
                            vnewRow.Item("VIR_MAIL") = "Email dest"
                            vnewRow.Item("VIR_REF") = MyRow.Item("BENEF_REF")
                            ' Tells the post-loop code to add vnewRow instead of deleting the
                            ' pair's row.
                            blnVirementExistant = True
                        Else
                            ' Reached when the grid already holds the pair, so its first row is
                            ' updated in place. VIR_NUM, IMAGE, amount, label and VIR_REF are not
                            ' rewritten; only the identity, address and bank fields are.
                            If DirectCast(MyRow.Item("ID_BENEF"), Integer) = intIDBenef AndAlso DirectCast(MyRow.Item("DOB_CODE"), Integer) = intIDCompte Then
                                ' Table.Rows.IndexOf gives the position in the DataTable.
                                ' GetRowHandle turns that data source index into the view's row
                                ' handle, which can differ once the view is sorted, filtered or
                                ' grouped. SetRowCellValue goes through the view, so the grid is
                                ' told about each change.
                                indice = CType(gcFrame2VirVirGroupes.DataSource, DataView).Table.Rows.IndexOf(tableFiltreeUniqueVirement(0))
                                intLigneAInserer = CType(gvFrame2VirVirGroupes.GetRowHandle(indice), Integer)
                                gvFrame2VirVirGroupes.SetRowCellValue(intLigneAInserer, "SOC_NOM", strNomSociete1)
                                gvFrame2VirVirGroupes.SetRowCellValue(intLigneAInserer, "BENEF_CODE", MyRow.Item("BENEF_CODE"))
                                gvFrame2VirVirGroupes.SetRowCellValue(intLigneAInserer, "VIR_RS", MyRow.Item("BENEF_RS"))
                                gvFrame2VirVirGroupes.SetRowCellValue(intLigneAInserer, "VIR_REPERE", MyRow.Item("BENEF_REPERE"))
                                gvFrame2VirVirGroupes.SetRowCellValue(intLigneAInserer, "VIR_AGENCE", MyRow.Item("DOB_AGENCE"))
                                gvFrame2VirVirGroupes.SetRowCellValue(intLigneAInserer, "RIB", MyRow.Item("RIB"))
                                gvFrame2VirVirGroupes.SetRowCellValue(intLigneAInserer, "VIR_CB", MyRow.Item("DOB_CB"))
                                gvFrame2VirVirGroupes.SetRowCellValue(intLigneAInserer, "VIR_CG", MyRow.Item("DOB_CG"))
                                gvFrame2VirVirGroupes.SetRowCellValue(intLigneAInserer, "VIR_COMPTE", MyRow.Item("DOB_COMPTE"))
                                gvFrame2VirVirGroupes.SetRowCellValue(intLigneAInserer, "VIR_CLERIB", MyRow.Item("DOB_CLERIB"))
                                gvFrame2VirVirGroupes.SetRowCellValue(intLigneAInserer, "VIR_TEL", MyRow.Item("BENEF_TEL"))
                                gvFrame2VirVirGroupes.SetRowCellValue(intLigneAInserer, "ID_BENEF", MyRow.Item("ID_BENEF"))
                                gvFrame2VirVirGroupes.SetRowCellValue(intLigneAInserer, "VIR_AD1", MyRow.Item("BENEF_AD1"))
                                gvFrame2VirVirGroupes.SetRowCellValue(intLigneAInserer, "VIR_AD2", MyRow.Item("BENEF_AD2"))
                                gvFrame2VirVirGroupes.SetRowCellValue(intLigneAInserer, "VIR_CP", MyRow.Item("BENEF_CP"))
                                gvFrame2VirVirGroupes.SetRowCellValue(intLigneAInserer, "VIR_VILLE", MyRow.Item("BENEF_VILLE"))
                                gvFrame2VirVirGroupes.SetRowCellValue(intLigneAInserer, "SOC_CODE", MyRow.Item("SOC_CODE"))
                                gvFrame2VirVirGroupes.SetRowCellValue(intLigneAInserer, "DOB_CODE", MyRow.Item("DOB_CODE"))
                                gvFrame2VirVirGroupes.SetRowCellValue(intLigneAInserer, "VIR_MAIL", "Email dest")
                                blnVirementExistant = True
                            Else
                                ' The beneficiary matches but the row is on another account. The
                                ' grid row for that other account, if present, only receives the
                                ' beneficiary's name, phone, address and mail fields, and
                                ' blnVirementExistant is left unchanged.
                                If DirectCast(MyRow.Item("ID_BENEF"), Integer) = intIDBenef Then
                                    Dim tableFiltreeCompte() As DataRow = General.SelectionTable(CType(gcFrame2VirVirGroupes.DataSource, DataView).Table, "ID_BENEF=" & intIDBenef & " AND DOB_CODE=" & MyRow.Item("DOB_CODE").ToString())
                                    If tableFiltreeCompte.Length > 0 Then 'Présence de lignes pour le bénéficiaire sur ce compte
                                        Dim indiceCompte As Integer
                                        Dim intLigneCompte As Integer
                                        indiceCompte = CType(gcFrame2VirVirGroupes.DataSource, DataView).Table.Rows.IndexOf(tableFiltreeCompte(0))
                                        intLigneCompte = CType(gvFrame2VirVirGroupes.GetRowHandle(indiceCompte), Integer)
                                        gvFrame2VirVirGroupes.SetRowCellValue(intLigneCompte, "SOC_NOM", strNomSociete1)
                                        gvFrame2VirVirGroupes.SetRowCellValue(intLigneCompte, "BENEF_CODE", MyRow.Item("BENEF_CODE"))
                                        gvFrame2VirVirGroupes.SetRowCellValue(intLigneCompte, "VIR_RS", MyRow.Item("BENEF_RS"))
                                        gvFrame2VirVirGroupes.SetRowCellValue(intLigneCompte, "VIR_TEL", MyRow.Item("BENEF_TEL"))
                                        gvFrame2VirVirGroupes.SetRowCellValue(intLigneCompte, "VIR_AD1", MyRow.Item("BENEF_AD1"))
                                        gvFrame2VirVirGroupes.SetRowCellValue(intLigneCompte, "VIR_AD2", MyRow.Item("BENEF_AD2"))
                                        gvFrame2VirVirGroupes.SetRowCellValue(intLigneCompte, "VIR_CP", MyRow.Item("BENEF_CP"))
                                        gvFrame2VirVirGroupes.SetRowCellValue(intLigneCompte, "VIR_VILLE", MyRow.Item("BENEF_VILLE"))
                                        gvFrame2VirVirGroupes.SetRowCellValue(intLigneCompte, "VIR_MAIL", "Email dest")
                                    End If
                                End If
                            End If
                        End If
                    End If
                    ' Totals accumulate for every query row, whatever branch it took. For example,
                    ' amounts 100, 50.5 and 20 give dblTotaux(0) = 3 and dblTotaux(1) = 170.5.
                    dblTotaux(1) = dblTotaux(1) + CType(MyRow.Item("BENEF_MONTANT"), Double)
                    intIndexVirement += 1
                Next
            End If

            ' No row of the requested pair was added or updated, either because blnSuppression
            ' skipped the loop or because the query returned nothing for that pair. The pair's
            ' first grid row is therefore removed through the view.
            If blnVirementExistant = False Then
                Dim tableFiltreeAsupprimer() As DataRow = General.SelectionTable(CType(gcFrame2VirVirGroupes.DataSource, DataView).Table, "ID_BENEF=" & intIDBenef & " AND DOB_CODE=" & intIDCompte)
                Dim indice1 As Integer
                Dim intLigneASupprimer As Integer

                ' Uses the same index-to-handle conversion as the update branch, because DeleteRow
                ' expects a view row handle, not a table position.
                indice1 = CType(gcFrame2VirVirGroupes.DataSource, DataView).Table.Rows.IndexOf(tableFiltreeAsupprimer(0))
                intLigneASupprimer = CType(gvFrame2VirVirGroupes.GetRowHandle(indice1), Integer)
                gvFrame2VirVirGroupes.DeleteRow(intLigneASupprimer)
            ElseIf vnewRow IsNot Nothing Then
                blnVirementExistant = True
                ' The new row is attached to the table only here. Its handle is looked up
                ' afterwards, since the row has no view position until it is in the table, and
                ' that handle becomes the row to select.
                CType(gcFrame2VirVirGroupes.DataSource, DataView).Table.Rows.Add(vnewRow)
                Dim indice2 As Integer
                Dim intLigneDecochee As Integer
                indice2 = CType(gcFrame2VirVirGroupes.DataSource, DataView).Table.Rows.IndexOf(vnewRow)
                intLigneDecochee = CType(gvFrame2VirVirGroupes.GetRowHandle(indice2), Integer)
                intLigneAInserer = intLigneDecochee
            End If

            ' Closes the BeginLoadData above; the loading flag is lowered only after it.
            CType(gcFrame2VirVirGroupes.DataSource, DataView).Table.EndLoadData()
            blnGrilleEnCoursDeChargement = False

        End If

        'Action apres rafraichissement de données des grilles
        If CType(gcFrame2VirVirGroupes.DataSource, DataView).Table.Rows.Count = 0 Then
            ' An empty grid shows the no-elements panel, resets gintIdElementSelectionne to -1 and
            ' leaves before the selection and totals code, so the status bar keeps the red message
            ' instead of totals.
            DataGridAfficherPanelAucunElements(True, gcFrame2VirVirGroupes, "Aucun élément sélectionné.", True)
            gintIdElementSelectionne = -1
            StatusBarChangerTexte(TurboDLL.General.Traduire("Aucun élément sélectionné."), Brushes.Red)
            Exit Sub
        Else
            DataGridAfficherPanelAucunElements(False, gcFrame2VirVirGroupes, "Aucun élément sélectionné.", True)
        End If

        'Identification des éléments dans la grille
        If blnVideAffichage = True Then 'Grille vide
            StatusBarChangerTexte(TurboDLL.General.Traduire("Aucun élément sélectionné."), Brushes.Red)
            Exit Sub
        ElseIf gintIdElementSelectionne = -1 Then 'Incident de sélection
            ' A stored id of -1 takes priority over the merged row: the first visible row is
            ' selected instead.
            DataGridSelectionnerPremiereLigneVisible(gvFrame2VirVirGroupes)
        ElseIf blnVirementExistant = True Then 'Sélection du bénéficiaire
            ' All currently selected rows are cleared first, so the added or updated row ends up
            ' as the single selection and also gets focus.
            Dim dem() As Integer = CType(gvFrame2VirVirGroupes.GetSelectedRows(), Integer())
            Dim numSelectedRow As Integer
            For indice = 0 To CType(dem.Length - 1, Integer)
                numSelectedRow = dem(indice)
                gvFrame2VirVirGroupes.UnselectRow(numSelectedRow)
            Next
            gvFrame2VirVirGroupes.FocusedRowHandle = intLigneAInserer
            gvFrame2VirVirGroupes.SelectRow(intLigneAInserer)
        Else
            ' When no pair row was added or updated, the focused row is simply reselected.
            gvFrame2VirVirGroupes.SelectRow(gvFrame2VirVirGroupes.FocusedRowHandle)
        End If

        ' The focused row's VIR_NUM becomes the remembered selection for the next refresh.
        gintIdElementSelectionne = CType(gvFrame2VirVirGroupes.GetFocusedRowCellValue("VIR_NUM"), Integer)

        'Affichage des totaux dans la StatusBar
        strTemp = dblTotaux(0) & " " & TurboDLL.General.Traduire("virement(s) selectionné(s) pour un montant total de") & " " & TurboDLL.General.FormaterMontant(dblTotaux(1), 2) & " EUR. "
        ' The second figure is the same total multiplied by General.ValeurEuro. It is appended
        ' only when gblnAfficherEquivalent is True.
        If gblnAfficherEquivalent = True Then strTemp = strTemp & TurboDLL.General.Traduire("Equivalent à") & " " & TurboDLL.General.FormaterMontant(dblTotaux(1) * General.ValeurEuro, 2) & " FRF."
        StatusBarChangerTexte(strTemp, Brushes.Black)

    End Sub

    ''' <summary>
    ''' Copies every row of strRequeteSQL into the in-progress transfers grid and keeps the
    ''' previously selected transfer selected when its VIR_NUM is still present. Without a query,
    ''' DataTableGrid is emptied instead, so the loop adds nothing. The query result is kept in
    ''' DataTableGrid, the same field the grouped-transfers routine tests for Nothing.
    ''' </summary>
    Public Sub DatagridRemplirRafraichirDatagridVIR_EN_COURS(Optional ByVal strRequeteSQL As String = Nothing)
        Dim blnVideAffichage As Boolean = False
        Dim MyRow As DataRow
        Dim RowNew As DataRow
        Dim strTemp As String
        Dim dblTotaux(1) As Double
        Dim intCompteur As Integer = 0
        Dim intLigneDecochee As Integer = 0
        Dim blnExiste As Boolean = False

        dblTotaux(0) = 0
        dblTotaux(1) = 0

        'Récuperation des données de la requete
        If strRequeteSQL <> Nothing Then
            DataTableGrid = BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, AccesModules.ListeModule.ModuleVirement.BDD())
        Else 'Mise à vide de la grille
            ' Clear runs between BeginLoadData and EndLoadData, so the table is emptied with
            ' notifications, index maintenance and constraints suspended.
            DataTableGrid.BeginLoadData()
            DataTableGrid.Clear()
            DataTableGrid.EndLoadData()
        End If

        'Mise à jour de la grille après récupération des données
        If DataTableGrid IsNot Nothing Then
            ' Paired with the EndLoadData after the loop, and the loading flag covers the same
            ' span, so rows are added without per-row notifications or recalculation checks.
            CType(gcFrame2VirEncours.DataSource, DataView).Table.BeginLoadData()
            blnGrilleEnCoursDeChargement = True 'Annule et bloque la vérification du recalcul de la grille suite modif d'une cellule.
            For Each MyRow In DataTableGrid.Rows
                ' Each new row is created from the bound table's schema, and only the listed
                ' columns are copied; any other column keeps its default value.
                RowNew = CType(gcFrame2VirEncours.DataSource, DataView).Table.NewRow()
                dblTotaux(0) = dblTotaux(0) + 1
                RowNew.Item("VIR_NUM") = MyRow.Item("VIR_NUM")
                RowNew.Item("VIR_EXECUTION") = MyRow.Item("VIR_EXECUTION")
                RowNew.Item("VIR_MONTANT") = MyRow.Item("VIR_MONTANT")
                ' Totals cover every copied row. For example, two rows of 300 and 45.25 give 2
                ' transfers for 345.25.
                dblTotaux(1) = dblTotaux(1) + CType(MyRow.Item("VIR_MONTANT"), Double)
                RowNew.Item("VIR_REPERE") = MyRow.Item("VIR_REPERE")
                RowNew.Item("BENEF_CODE") = MyRow.Item("BENEF_CODE")
                RowNew.Item("VIR_RS") = MyRow.Item("VIR_RS")
                RowNew.Item("VIR_LIBELLE") = MyRow.Item("VIR_LIBELLE")
                RowNew.Item("VIR_REF") = MyRow.Item("VIR_REF")
                CType(gcFrame2VirEncours.DataSource, DataView).Table.Rows.Add(RowNew)
                'Sauvegarde de la ligne sélectionnée dans la grille -> ligne restée sélectionnée
                If CType(RowNew.Item("VIR_NUM"), Integer) = gintIdElementSelectionne Then
                    ' The row is matched against the id saved by the previous refresh. Its
                    ' DataTable index is stored here and turned into a view handle only after the
                    ' loop.
                    intLigneDecochee = CType(gcFrame2VirEncours.DataSource, DataView).Table.Rows.IndexOf(RowNew)
                    blnExiste = True
                End If
            Next
            CType(gcFrame2VirEncours.DataSource, DataView).Table.EndLoadData()
            blnGrilleEnCoursDeChargement = False
        End If ''''FIN BOUCLE DE CHARGEMENT DE LA GRILLE PRINCIPALE

        'Action apres rafraichissement de données des grilles
        If CType(gcFrame2VirEncours.DataSource, DataView).Table.Rows.Count = 0 Then
            ' Handles an empty grid the same way as the grouped routine: the panel is shown, the
            ' selection is reset to -1 and the method exits before the totals.
            DataGridAfficherPanelAucunElements(True, gcFrame2VirEncours, "Aucun élément sélectionné.", True)
            gintIdElementSelectionne = -1
            StatusBarChangerTexte(TurboDLL.General.Traduire("Aucun élément sélectionné."), Brushes.Red)
            Exit Sub
        Else
            DataGridAfficherPanelAucunElements(False, gcFrame2VirEncours, "Aucun élément sélectionné.", True)
        End If


        'Identification des éléments dans la grille
        If blnVideAffichage = True Then 'Grille vide
            StatusBarChangerTexte(TurboDLL.General.Traduire("Aucun élément sélectionné."), Brushes.Red)
            Toolbar1.ToolbarActiverBouton("PREPARER_REMISE", False)
            Exit Sub
        ElseIf gintIdElementSelectionne = -1 Then 'Incident de sélection
            ' A value of -1 here can come from an earlier empty refresh; in that case the first
            ' visible row is selected.
            DataGridSelectionnerPremiereLigneVisible(gvFrame2VirEncours)
        ElseIf blnExiste = True Then 'Sélection de la ligne décochée précédemment
            ' Unlike the grouped routine, other selected rows are not cleared before the
            ' remembered row is focused and selected.
            gvFrame2VirEncours.FocusedRowHandle = gvFrame2VirEncours.GetRowHandle(intLigneDecochee)
            gvFrame2VirEncours.SelectRow(gvFrame2VirEncours.GetRowHandle(intLigneDecochee))
        End If
        ' Stored after focus is restored, so the next refresh can find the same transfer again.
        gintIdElementSelectionne = CType(gvFrame2VirEncours.GetFocusedRowCellValue("VIR_NUM"), Integer)

        'Affichage des totaux dans la StatusBar
        strTemp = dblTotaux(0) & " " & TurboDLL.General.Traduire("virement(s) sélectionné(s) pour un montant total de") & " " & TurboDLL.General.FormaterMontant(dblTotaux(1), 2) & " EUR. "
        If gblnAfficherEquivalent = True Then strTemp = strTemp & TurboDLL.General.Traduire("Equivalent à") & " " & TurboDLL.General.FormaterMontant(dblTotaux(1) * General.ValeurEuro, 2) & " FRF."
        ' Written in black, replacing any earlier status text, just before the detail panel is
        ' refreshed with the updated gintIdElementSelectionne.
        StatusBarChangerTexte(strTemp, Brushes.Black)

        'Affichage des détails !
        Details.DetailMAJDetail() 'Mise à jour du panel global.

    End Sub

End Module
