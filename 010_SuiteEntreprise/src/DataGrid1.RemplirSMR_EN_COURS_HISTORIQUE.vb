' Fills two DevExpress grids for SEPAmail transfers: one with pending payment requests and one
' with historized batches built from grouped requests. Each routine loads rows with
' RecupererDonneesBase into the module-level DataTableGrid. It then copies them into the table
' behind the grid's DataView while blnGrilleEnCoursDeChargement is raised, and shows or hides the
' "no element" panel. Finally it restores focus to the row whose number matches the shared
' selected id, writes a status bar summary, and calls DetailMAJDetail. The shared id is read to
' restore the selection and then overwritten with the focused row's number, so the selection
' survives a refresh.
Imports TurboDLL.General
Imports TurboDLL.AccesModules.ListeModule
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.BaseDeDonnees.ListeBDD
Imports TurboDLL
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils
Imports DevExpress.XtraBars
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base
Imports SuiteEntreprise.General
Imports SuiteEntreprise.Outil_Outlook

Partial Module DataGrid1



#Region " SEPA Mail "

    ''' <summary>
    ''' Refreshes the pending-transfer grid. When a query is given, its result replaces
    ''' DataTableGrid. Without one, DataTableGrid is emptied, so no new rows are copied into the
    ''' grid.
    ''' </summary>
    Public Sub DatagridRemplirRafraichirDatagridSMR_EN_COURS(Optional ByVal strRequeteSQL As String = Nothing)
        Dim blnAucunElementSelectionne As Boolean = False
        Dim blnTrouveElement As Boolean = False
        Dim i As Integer = 0
        Dim indexElementSelectionne As Integer = 0
        Dim strMessage As String

        '--> Nombre d'éléments et montant total affichés dans la barre d'état
        Dim nbrElementsSelectionnes As Double = 0
        ' Both counters feed the status message. The euro total adds the raw DRE_MONTANT values,
        ' not the TransformerMontant-converted values shown in the grid.
        Dim nbrElementsSelectionnesTotalEuro As Double = 0

        ' VB string comparison treats Nothing and "" as equal, so an empty query string also takes
        ' the clearing branch.
        If strRequeteSQL <> Nothing Then
            DataTableGrid = RecupererDonneesBase(strRequeteSQL, ModuleSEPAmailRUBIS.BDD, True)
        Else
            '--> Nettoyer le DataGrid
            DataTableGrid.BeginLoadData()
            ' Wrapping Clear in BeginLoadData/EndLoadData suspends notifications and index upkeep
            ' while the rows are removed.
            DataTableGrid.Clear()
            DataTableGrid.EndLoadData()
        End If

        If DataTableGrid IsNot Nothing Then
            ' BeginLoadData on the grid's backing table suspends constraint checks and index
            ' maintenance while rows are appended. The module-level loading flag stays raised
            ' until EndLoadData.
            TryCast(gcFrame2SMREncours.DataSource, DataView).Table.BeginLoadData()
            blnGrilleEnCoursDeChargement = True

            For Each rowExistant As DataRow In DataTableGrid.Rows
                ' The new row takes the grid table's schema, so every column name written below
                ' must exist in that table.
                Dim rowAAjouter As DataRow = TryCast(gcFrame2SMREncours.DataSource, DataView).Table.NewRow
                nbrElementsSelectionnes += 1

                rowAAjouter("DRE_NUM") = rowExistant("DRE_NUM")
                rowAAjouter("DRE_EXECUTION") = rowExistant("DRE_EXECUTION")
                ' The displayed amount goes through TransformerMontant(…, True) and then CDbl. The
                ' total on the next line skips that conversion.
                rowAAjouter("DRE_MONTANT") = CDbl(General.TransformerMontant(rowExistant("DRE_MONTANT"), True))
                nbrElementsSelectionnesTotalEuro += CDbl(rowExistant("DRE_MONTANT"))
                rowAAjouter("DRE_REPERE") = rowExistant("DRE_REPERE")
                rowAAjouter("DEST_CODE") = rowExistant("DEST_CODE")
                rowAAjouter("DRE_RS") = rowExistant("DRE_RS")

                '--> Colonnes masquées
                rowAAjouter("DRE_REF_ID") = rowExistant("DRE_REF_ID")
                rowAAjouter("DRE_RI") = rowExistant("DRE_RI")

                ' Rows.Add appends the row, so IndexOf gives its position in the table. That
                ' position is later turned into a view row handle with GetRowHandle.
                TryCast(gcFrame2SMREncours.DataSource, DataView).Table.Rows.Add(rowAAjouter)

                ' CInt needs DRE_NUM to hold a number, and a DBNull value makes it throw. If
                ' several rows match the shared id, the last one wins.
                If CInt(rowAAjouter("DRE_NUM")) = General.gintIdElementSelectionne Then
                    indexElementSelectionne = TryCast(gcFrame2SMREncours.DataSource, DataView).Table.Rows.IndexOf(rowAAjouter)
                    blnTrouveElement = True
                End If
            Next

            TryCast(gcFrame2SMREncours.DataSource, DataView).Table.EndLoadData()
            blnGrilleEnCoursDeChargement = False
        End If


        '-- Vérifier si le gridview contient au moins un élément 
        '-- si oui : masquer le panel "Aucun élément sélectionné".
        '-- sinon : afficher le panel "Aucun élément sélectionné".
        If TryCast(gcFrame2SMREncours.DataSource, DataView).Table.Rows.Count = 0 Then
            '-- Pas d'enregistrement à afficher
            DataGridAfficherPanelAucunElements(True, gcFrame2SMREncours, "Aucun élément sélectionné.")
            ' Resetting the id to -1 makes the next refresh fall back to the first visible row.
            SuiteEntreprise.General.gintIdElementSelectionne = -1

            StatusBar.StatusBarChangerTexte(TurboDLL.General.Traduire("Aucun élément sélectionné."), Brushes.Red)
            '-- Ne plus rien faire d'autre.
            Exit Sub

        Else
            '-- Des enregistrements à afficher
            DataGridAfficherPanelAucunElements(False, gcFrame2SMREncours, "Aucun élément sélectionné.")
        End If

        If blnAucunElementSelectionne = True Then
            StatusBar.StatusBarChangerTexte(TurboDLL.General.Traduire("Aucun élément sélectionné."), Brushes.Red)
            Exit Sub
        End If


        '-- Sélectionner la 1er ligne du GridView par défaut
        If SuiteEntreprise.General.gintIdElementSelectionne = -1 Then
            ' -1 means there is no earlier selection. If an id was set but not found, neither
            ' branch runs and the view keeps its own focus.
            DataGridSelectionnerPremiereLigneVisible(gvFrame2SMREncours)

        ElseIf blnTrouveElement = True Then
            '-- Sélectionné le enregistrement correspondant à l'identifiant à sélectionner s'il existe 
            gvFrame2SMREncours.FocusedRowHandle = gvFrame2SMREncours.GetRowHandle(indexElementSelectionne)
            gvFrame2SMREncours.SelectRow(gvFrame2SMREncours.GetRowHandle(indexElementSelectionne))
        End If

        ' The focused row's number is written back so the next refresh and DetailMAJDetail use the
        ' same record.
        SuiteEntreprise.General.gintIdElementSelectionne = CInt(gvFrame2SMREncours.GetFocusedRowCellValue("DRE_NUM"))

        ' For rows of 100, 250.5 and 49.5 the message starts "3 virement(s) …" with the total 400
        ' formatted to two decimals, followed by " EUR. ".
        strMessage = nbrElementsSelectionnes & " " & TurboDLL.General.Traduire("virement(s) SEPA sélectionné(s) pour un montant total de") & " " & TurboDLL.General.FormaterMontant(CStr(nbrElementsSelectionnesTotalEuro), 2) & " EUR. "
        If General.gblnAfficherEquivalent Then
            ' The optional franc equivalent is the euro total multiplied by General.ValeurEuro,
            ' again formatted to two decimals.
            strMessage = strMessage & TurboDLL.General.Traduire("Equivalent à") & " " & TurboDLL.General.FormaterMontant(CStr(nbrElementsSelectionnesTotalEuro * General.ValeurEuro), 2) & " FRF."
        End If

        StatusBar.StatusBarChangerTexte(strMessage, Brushes.Black)

        ' This is called last, after the shared id has been updated, so the detail view reflects
        ' the row just focused.
        DetailMAJDetail()

    End Sub

    ''' <summary>
    ''' Refreshes the history grid with one row per batch. Each row is enriched with its
    ''' domiciliation label and IBAN and with a transfer-type label. Batches whose account is not in
    ''' the company's domiciliations, and salary batches the profile may not see, are left out.
    ''' </summary>
    Public Sub DatagridRemplirRafraichirDatagridSMR_HISTORIQUE(Optional ByVal strRequeteSQL As String = Nothing)
        Dim blnAucunElementSelectionne As Boolean = False
        Dim blnTrouveElement As Boolean = False
        Dim nLigneSelectionne As Integer = 0
        Dim rowExistant As DataRow = Nothing
        Dim strSQL As String = ""
        Dim indexElementSelectionne As Integer = 0

        ' The default query joins requests to their batch and groups them by batch number. It
        ' takes one value per batch with FIRST(), and sums and counts the requests, restricted to
        ' the selected company. For example, batch 12 with requests of 100 and 50 yields
        ' DRE_MONTANT 150 and NB_SMR 2.
        If strRequeteSQL = Nothing Then
            '## LOG DRADEV-108
            strSQL = "SELECT FIRST(REMISE_DRE.REDRE_NUM) AS REDRE_NUM," _
                  & " FIRST(REMISE_DRE.REDRE_CREATION) AS REDRE_CREATION, " _
                  & " FIRST(REMISE_DRE.REDRE_DATE) AS REDRE_DATE," _
                  & " Sum(DEMANDE_REGLEMENT.DRE_MONTANT) AS DRE_MONTANT," _
                  & " COUNT(REMISE_DRE.REDRE_NUM) AS NB_SMR," _
                  & " FIRST(REMISE_DRE.REDRE_REF_ID) AS REDRE_REF_ID," _
                  & " FIRST(REMISE_DRE.DOS_CODE) AS DOS_CODE," _
                  & " FIRST(REMISE_DRE.CATEGORY_PURPOSE) AS CATEGORY_PURPOSE," _
                  & " FIRST(DEMANDE_REGLEMENT.CODE_OPE) AS CODE_OPE," _
                  & " FIRST(REMISE_DRE.NB_DRE) AS NB_DRE," _
                  & " FIRST(REDRE_QXBAN) As REDRE_QXBAN," _
                  & " FIRST(REDRE_ICQX) AS REDRE_ICQX" _
                  & " FROM REMISE_DRE, DEMANDE_REGLEMENT" _
                  & " WHERE DEMANDE_REGLEMENT.REDRE_NUM=REMISE_DRE.REDRE_NUM" _
                  & " AND REMISE_DRE.REDRE_NUM IS NOT NULL" _
                  & " AND DEMANDE_REGLEMENT.SOC_CODE=" & General.gintSocieteSelectionne
            ' Grouping on the request's batch number equals grouping on REMISE_DRE.REDRE_NUM
            ' through the join condition. Results come back ordered by batch creation.
            strSQL += " GROUP BY DEMANDE_REGLEMENT.REDRE_NUM" _
                  & " ORDER BY FIRST(REMISE_DRE.REDRE_CREATION);"
        End If

        ' A caller-supplied query replaces the default one. It must return the same column
        ' aliases, because they are read by name below.
        If strRequeteSQL = Nothing Then
            DataTableGrid = RecupererDonneesBase(strSQL, ModuleSEPAmailRUBIS.BDD, True)
        Else
            DataTableGrid = RecupererDonneesBase(strRequeteSQL, ModuleSEPAmailRUBIS.BDD, True)
        End If

        Dim dtDestinataireSource As New DataTable
        strSQL = "SELECT DOMICILIATION_SOCIETE.DOS_INTITULE AS DOS_INTITULE," _
        & " DOMICILIATION_SOCIETE.DOS_IBAN AS DOS_IBAN," _
        & " DOMICILIATION_SOCIETE.DOS_CODE" _
        & " FROM DOMICILIATION_SOCIETE" _
        & " WHERE DOMICILIATION_SOCIETE.SOC_CODE= " & General.gintSocieteSelectionne & ";"
        ' Domiciliation accounts come from the company database, not from the SEPAmail one.
        dtDestinataireSource = RecupererDonneesBase(strSQL, ModuleSociete.BDD, True)
        Dim drvDestinataireSource As New DataView(dtDestinataireSource)
        ' Sorting on DOS_CODE is required: DataView.Find searches the sort key and returns -1 when
        ' no row matches.
        drvDestinataireSource.Sort = "DOS_CODE"

        ' Transfer types come from the BPEURO database, and the view is sorted on TYV_CODE so
        ' FindRows can search by code.
        Dim typeVirementView As New DataView(RecupererDonneesBase("SELECT TYV_CODE, TYV_LIBELLE FROM TYPE_VIREMENT ;",
         ListeBDD.BPEURO, True), "", "TYV_CODE", DataViewRowState.CurrentRows)
        ' An "SMR" entry labelled "SEPAmail" is added to the view's in-memory table only, so
        ' SEPAmail batches get a label. EndEdit commits it to that table.
        Dim drNew As DataRowView = typeVirementView.AddNew
        drNew("TYV_CODE") = "SMR"
        drNew("TYV_LIBELLE") = "SEPAmail"
        drNew.EndEdit()

        If DataTableGrid IsNot Nothing Then

            For Each rowExistant In DataTableGrid.Rows
                '## LOG DRADEV-108
                TryCast(gcFrame2SMRHistorique.DataSource, DataView).Table.BeginLoadData()
                blnGrilleEnCoursDeChargement = True
                'D-17015
                If Not dtDestinataireSource Is Nothing Then
                    ' A batch whose DOS_CODE has no domiciliation row gives -1 and is skipped
                    ' entirely.
                    Dim index As Integer = drvDestinataireSource.Find(rowExistant("DOS_CODE"))
                    If index <> -1 Then
                        Dim rowAAjouter As DataRow = Nothing
                        rowAAjouter = TryCast(gcFrame2SMRHistorique.DataSource, DataView).Table.NewRow

                        rowAAjouter("REDRE_NUM") = rowExistant("REDRE_NUM")
                        rowAAjouter("REDRE_CREATION") = rowExistant("REDRE_CREATION")
                        rowAAjouter("REDRE_DATE") = rowExistant("REDRE_DATE")

                        rowAAjouter("DRE_MONTANT") = CDbl(General.TransformerMontant(rowExistant("DRE_MONTANT"), True))
                        ' When the count column is empty, one transfer is shown.
                        If TurboDLL.General.IsEmpty(rowExistant("NB_SMR"), True) Then
                            rowAAjouter("NB_DRE") = 1
                        Else
                            rowAAjouter("NB_DRE") = rowExistant("NB_SMR")
                        End If

                        If dtDestinataireSource.Rows.Count > 0 Then
                            rowAAjouter("DOS_INTITULE") = drvDestinataireSource(index)("DOS_INTITULE")
                            rowAAjouter("DRE_IBAN") = drvDestinataireSource(index)("DOS_IBAN")
                        Else
                            rowAAjouter("DOS_INTITULE") = ""
                            rowAAjouter("DRE_IBAN") = ""
                        End If

                        '-- Evolution du format SEPA Mail 2.3.0 - Ajout de la qualification IBAN
                        rowAAjouter("DRE_QXBAN") = rowExistant("REDRE_QXBAN")

                        rowAAjouter("REDRE_REF_ID") = rowExistant("REDRE_REF_ID")

                        ' Rechercher si le code opé existe dans la liste des types de virement, pour afficher son libellé dans la grille
                        Dim drs() As DataRowView = typeVirementView.FindRows(rowExistant.Item("CODE_OPE"))
                        rowAAjouter("CODE_OPE") = If(drs.Length > 0, drs(0)("TYV_LIBELLE"), "")
                        '## FIN LOG DRADEV-108

                        rowAAjouter("REDRE_ICQX") = rowExistant("REDRE_ICQX")

                        '-- SEPA 2.3 : virements de salaire réservés aux profils autorisés
                        If Not TurboDLL.General.IsEmpty(rowExistant("CATEGORY_PURPOSE"), True) Then
                            ' A "SALA" batch is skipped for unauthorised profiles. Continue For
                            ' comes before Rows.Add, so the detached new row is dropped and
                            ' nothing is added.
                            If rowExistant("CATEGORY_PURPOSE").ToString = "SALA" Then
                                If Not General.isProfilAutoriseVisuVirementsSalaire() Then
                                    Continue For
                                End If
                            End If
                        End If
                        ' A non-empty purpose is shown as code plus translation, for example "SALA
                        ' - (…)". An empty one is shown as "".
                        rowAAjouter("CATEGORY_PURPOSE") = If(TurboDLL.General.IsEmpty(rowExistant("CATEGORY_PURPOSE"), True) = True, "", String.Format("{0} - ({1})", rowExistant("CATEGORY_PURPOSE"), General.TraduireCategoryPurpose(rowExistant("CATEGORY_PURPOSE"))))

                        TryCast(gcFrame2SMRHistorique.DataSource, DataView).Table.Rows.Add(rowAAjouter)

                        ' As in the pending grid, the batch number must be numeric, and the last
                        ' matching row sets the index used to restore focus.
                        If CInt(rowAAjouter("REDRE_NUM")) = General.gintIdElementSelectionne Then
                            indexElementSelectionne = TryCast(gcFrame2SMRHistorique.DataSource, DataView).Table.Rows.IndexOf(rowAAjouter)
                            blnTrouveElement = True
                        End If
                    End If
                End If
            Next

            TryCast(gcFrame2SMRHistorique.DataSource, DataView).Table.EndLoadData()
            blnGrilleEnCoursDeChargement = False
        End If


        '-- Vérifier si le gridview contient au moins un élément 
        '-- si oui : masquer le panel "Aucun élément sélectionné".
        '-- sinon : afficher le panel "Aucun élément sélectionné".
        If TryCast(gcFrame2SMRHistorique.DataSource, DataView).Table.Rows.Count = 0 Then
            '-- Pas d'enregistrement à afficher
            DataGridAfficherPanelAucunElements(True, gcFrame2SMRHistorique, "Aucun élément sélectionné.")
            ' With no rows, the id is reset so the next refresh selects the first visible row.
            General.gintIdElementSelectionne = -1

            StatusBar.StatusBarChangerTexte(TurboDLL.General.Traduire("Aucun élément sélectionné."), Brushes.Red)
            '-- Ne plus rien faire d'autre.
            Exit Sub
        Else
            '-- Des enregistrements à afficher
            DataGridAfficherPanelAucunElements(False, gcFrame2SMRHistorique, "Aucun élément sélectionné.")
        End If

        If blnAucunElementSelectionne = True Then
            StatusBar.StatusBarChangerTexte(TurboDLL.General.Traduire("Aucun élément sélectionné."), Brushes.Red)
            Exit Sub
        End If


        '-- Sélectionner la 1er ligne du GridView par défaut
        If General.gintIdElementSelectionne = -1 Then
            ' An id that was set but not found among the copied batches leaves focus where the
            ' view put it.
            DataGridSelectionnerPremiereLigneVisible(gvFrame2SMRHistorique)

        ElseIf blnTrouveElement = True Then
            '-- Sélectionné le enregistrement correspondant à l'identifiant à sélectionner s'il existe 
            gvFrame2SMRHistorique.FocusedRowHandle = gvFrame2SMRHistorique.GetRowHandle(indexElementSelectionne)
            gvFrame2SMRHistorique.SelectRow(gvFrame2SMRHistorique.GetRowHandle(indexElementSelectionne))
        End If


        ' The focused batch number becomes the shared selected id read by DetailMAJDetail.
        General.gintIdElementSelectionne = CInt(gvFrame2SMRHistorique.GetFocusedRowCellValue("REDRE_NUM"))

        ' RowCount counts the rows the view currently exposes, so filtering in the grid changes
        ' this number.
        StatusBar.StatusBarChangerTexte(gvFrame2SMRHistorique.RowCount.ToString & " " & TurboDLL.General.Traduire("remise(s) historisée(s)."), Brushes.Black)

        DetailMAJDetail()

    End Sub

#End Region

End Module
