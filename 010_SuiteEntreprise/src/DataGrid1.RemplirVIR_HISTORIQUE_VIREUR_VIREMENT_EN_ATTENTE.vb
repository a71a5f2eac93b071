' Fills two grids of the transfer screen: the history of transfer batches and the euro transfers
' still waiting to be batched. Each routine runs either a default query filtered on
' gintSocieteSelectionne or a query supplied by the caller, fills in labels from reference tables,
' and appends the rows to the DataTable behind the grid's DataView. Both use the module-level
' DataTableGrid for the raw result and raise blnGrilleEnCoursDeChargement while rows are being
' loaded. Afterwards they put the focus back on the row whose id equals gintIdElementSelectionne,
' or on the first visible row, store the focused id back into gintIdElementSelectionne, write the
' status bar and call DetailMAJDetail. When the grid ends up empty, the id is reset to -1 and the
' "no element" panel is shown.
Imports System.Drawing.Printing

Imports TurboDLL
Imports DevExpress
Imports TurboDLL.AccesModules

Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Card
Imports DevExpress.XtraGrid.Design
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Menu
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraBars
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraGrid.Localization
Imports DevExpress.XtraGrid.Views.Layout
Imports DevExpress.XtraGrid.Views.Layout.ViewInfo


Partial Friend Module DataGrid1



#Region "Variables Formulaires"
    'Frame 2, 3 et 4 : Virement européen
#End Region



#Region "Remplir - Rafraichir"

    ''' <summary>
    ''' Loads one row per transfer batch into gcFrame2VirHistorique. A caller-supplied query
    ''' replaces the default one and must return the same columns: REV_NUM, REV_CREATION, REV_DATE,
    ''' VIR_MONTANT, NB_VIREMENTS, TYV_CODE, REV_REFERENCE and DOS_CODE. Batches whose DOS_CODE has
    ''' no match among the company's bank domiciliations are left out of the grid.
    ''' </summary>
    Public Sub DatagridRemplirRafraichirDatagridVIR_HISTORIQUE(Optional ByVal strRequeteSQL As String = Nothing)
        Dim drOld, drNew As DataRow
        Dim strRequete, strRequeteBanque As String
        Dim lngRowHandleCorrespondantIdElementSelectionne As Integer
        Dim lngCompteurEnregistrementsGrilleTotal As Integer
        Dim lngIndex As Integer
        Dim dtBanqueDebit As DataTable
        Dim dvBanqueDebit As DataView
        Dim dtDevise As DataTable


        Dim blnTableVide As Boolean = False
        Dim blnCorrespondanceTrouvee As Boolean

        lngCompteurEnregistrementsGrilleTotal = 0
        strRequete = ""
        lngRowHandleCorrespondantIdElementSelectionne = 0
        blnCorrespondanceTrouvee = False

        If strRequeteSQL = Nothing Then
            ' Groups the transfers by batch number, so Sum and COUNT describe the whole batch
            ' while FIRST takes the batch header fields. For example, a batch holding three
            ' transfers of 100, 50 and 25 gives VIR_MONTANT 175 and NB_VIREMENTS 3. Only batched
            ' transfers (REV_NUM not null) of the selected company are counted.
            strRequete = "SELECT FIRST(REMISE_Virement.REV_NUM) As REV_NUM, FIRST(REMISE_Virement.REV_CREATION) As REV_CREATION, FIRST(REMISE_Virement.REV_DATE) As REV_DATE, " & _
                         "Sum(Virement.VIR_MONTANT) AS VIR_MONTANT, COUNT(REMISE_Virement.REV_NUM) AS NB_VIREMENTS, " & _
                         "FIRST(REMISE_Virement.TYV_CODE) As TYV_CODE, FIRST(REMISE_Virement.REV_REFERENCE) As REV_REFERENCE, FIRST(REMISE_Virement.DOS_CODE) As DOS_CODE " & _
                         "FROM REMISE_VIREMENT, VIREMENT " & _
                         "WHERE Virement.REV_NUM=REMISE_Virement.REV_NUM " & _
                         "AND REMISE_Virement.REV_NUM IS NOT NULL " & _
                         "AND Virement.SOC_CODE=" & gintSocieteSelectionne & " " & _
                         "GROUP BY Virement.REV_NUM;"
        End If

        If strRequeteSQL = Nothing Then
            DataTableGrid = RecupererDonneesBase(strRequete, ListeModule.ModuleVirement.BDD(), True, Nothing, -1, Nothing, Nothing)
        Else
            DataTableGrid = RecupererDonneesBase(strRequeteSQL, ListeModule.ModuleVirement.BDD(), True, Nothing, -1, Nothing, Nothing)
        End If

        dtBanqueDebit = New DataTable
        dtDevise = New DataTable


        If Not DataTableGrid Is Nothing Then


            'On requete pour recuperer les informations de la banque (Code de domicilociation, libelle du type d'operation...
            strRequeteBanque = "SELECT TYV_CODE, TYV_LIBELLE FROM TYPE_VIREMENT;"
            ' Despite its name, dtDevise holds the transfer-type codes and labels from
            ' TYPE_VIREMENT. They are read from the BPEURO database, not from the module's own
            ' database.
            dtDevise = RecupererDonneesBase(strRequeteBanque, BaseDeDonnees.ListeBDD.BPEURO, True, Nothing, -1, Nothing, Nothing)


            ' The RIB column is built inside the SQL by joining four domiciliation fields with
            ' spaces, so the grid receives a single ready-made string.
            strRequeteBanque = "SELECT " & _
                               "DOMICILIATION_SOCIETE.DOS_INTITULE AS DOS_INTITULE, " & _
                               "(DOMICILIATION_SOCIETE.DOS_CB & ' ' & DOMICILIATION_SOCIETE.DOS_CG & ' ' & DOMICILIATION_SOCIETE.DOS_COMPTE & ' ' & DOMICILIATION_SOCIETE.DOS_CLERIB) AS RIB, " & _
                               "DOMICILIATION_SOCIETE.DOS_CODE " & _
                               "FROM DOMICILIATION_SOCIETE " & _
                               "WHERE DOMICILIATION_SOCIETE.SOC_CODE= " & gintSocieteSelectionne & ";"
            'puis on recupere les données 
            dtBanqueDebit = RecupererDonneesBase(strRequeteBanque, ListeModule.ModuleSociete.BDD(), True, Nothing, -1, Nothing, Nothing)
            'On crée donc un dataview qui va contenir l'intégralité de nos données de la table "DOMICILIATION_SOCIETE"
            dvBanqueDebit = New DataView(dtBanqueDebit)
            'On trie ce DataView avec le "DOS_CODE"
            dvBanqueDebit.Sort = "DOS_CODE"

            ' BeginLoadData suspends notifications, index maintenance and constraint checks while
            ' rows are added, and is paired with EndLoadData after the loop. The flag is raised
            ' for the same span so the rest of the program can tell that a load is in progress.
            TryCast(gcFrame2VirHistorique.DataSource, DataView).Table.BeginLoadData()
            blnGrilleEnCoursDeChargement = True

            For Each drOld In DataTableGrid.Rows

                'Parcour la table pour rajouter les informations 
                If Not dtBanqueDebit Is Nothing Then

                    'Recherche dans le 2eme data fetché qu'il y a bien 
                    lngIndex = dvBanqueDebit.Find(drOld("DOS_CODE"))

                    ' Find only works because the view was sorted on DOS_CODE above, and it
                    ' returns -1 when there is no match. In that case nothing is added for this
                    ' batch, which is why the grid can show fewer batches than the query returned.
                    If lngIndex <> -1 Then

                        drNew = TryCast(gcFrame2VirHistorique.DataSource, DataView).Table.NewRow

                        drNew("REV_NUM") = drOld("REV_NUM")                         'ID REMISE
                        drNew("REV_CREATION") = drOld("REV_CREATION")               'DATE
                        drNew("REV_DATE") = drOld("REV_DATE")                       'DATE EXECUTION
                        drNew("VIR_MONTANT") = drOld("VIR_MONTANT")                 'MONTANT 
                        drNew("NB_VIREMENTS") = drOld("NB_VIREMENTS")               'NOMBRE DE VIREMENTS

                        'recherche du type de la remise de virement
                        Dim drDeviseSelect As DataRow = Nothing
                        ' This is a linear scan over all transfer types, and the cell receives the
                        ' type label rather than the code. If several types match, the last one
                        ' wins; if none matches, TYV_CODE stays unset on the new row.
                        For Each drDeviseSelect In dtDevise.Rows
                            If drOld("TYV_CODE").ToString = drDeviseSelect("TYV_CODE").ToString Then
                                drNew("TYV_CODE") = drDeviseSelect("TYV_LIBELLE")
                            End If
                        Next

                        ' lngIndex is a position in the sorted view rather than in dtBanqueDebit,
                        ' so the columns are read through the view.
                        drNew("DOS_INTITULE") = dvBanqueDebit.Item(lngIndex).Item("DOS_INTITULE")     'BANQUE DEBIT LIBELLE 
                        drNew("RIB") = dvBanqueDebit.Item(lngIndex).Item("RIB")                      'DOMICILIATION BANCAIRE
                        drNew("REV_REFERENCE") = drOld("REV_REFERENCE")             'REFERENCE REMISE

                        TryCast(gcFrame2VirHistorique.DataSource, DataView).Table.Rows.Add(drNew)

                        ' Remembers where the previously selected batch lands in the table, so the
                        ' focus can be restored after the reload. The index is into Table.Rows,
                        ' and it is later turned into a row handle with GetRowHandle.
                        If CInt(drNew("REV_NUM")) = gintIdElementSelectionne Then
                            lngRowHandleCorrespondantIdElementSelectionne = TryCast(gcFrame2VirHistorique.DataSource, DataView).Table.Rows.IndexOf(drNew)
                            blnCorrespondanceTrouvee = True
                        End If

                    End If

                End If

            Next

            TryCast(gcFrame2VirHistorique.DataSource, DataView).Table.EndLoadData()
            blnGrilleEnCoursDeChargement = False

        End If

        ' The count covers the whole table behind the grid, not only the rows added by this call.
        If TryCast(gcFrame2VirHistorique.DataSource, DataView).Table.Rows.Count = 0 Then

            DataGridAfficherPanelAucunElements(True, gcFrame2VirHistorique, "Aucun élément sélectionné.", True)
            gintIdElementSelectionne = -1
            StatusBarChangerTexte(Traduire("Aucun élément sélectionné."), Brushes.Red, Nothing, False, False)

        Else

            DataGridAfficherPanelAucunElements(False, gcFrame2VirHistorique, "Aucun élément sélectionné.", True)

            If blnTableVide = True Then

                StatusBarChangerTexte(Traduire("Aucun élément sélectionné."), Brushes.Red, Nothing, False, False)

            Else
                'Permet de pointer le curseur sur le premier element de la grille
                If gintIdElementSelectionne = -1 Then

                    ' With no remembered id, the first visible row is focused. If an id was
                    ' remembered but not found again, the focus is left wherever the grid puts it.
                    DataGridSelectionnerPremiereLigneVisible(gvFrame2VirHistorique)

                ElseIf blnCorrespondanceTrouvee Then

                    gvFrame2VirHistorique.FocusedRowHandle = gvFrame2VirHistorique.GetRowHandle(lngRowHandleCorrespondantIdElementSelectionne)
                    gvFrame2VirHistorique.SelectRow(gvFrame2VirHistorique.GetRowHandle(lngRowHandleCorrespondantIdElementSelectionne))


                End If

                ' Reading the id back from the focused row keeps gintIdElementSelectionne in step
                ' with the row that actually has the focus, whichever branch above ran.
                gintIdElementSelectionne = CInt(gvFrame2VirHistorique.GetFocusedRowCellValue("REV_NUM"))

                StatusBarChangerTexte(TryCast(gcFrame2VirHistorique.DataSource, DataView).Table.Rows.Count & " " & Traduire("remise(s) historisée(s)."), Brushes.Black, Nothing, False, False)

                ' Called only after gintIdElementSelectionne has been updated from the focused
                ' row.
                DetailMAJDetail()

            End If

        End If

    End Sub

    ''' <summary>
    ''' Loads into gcFrame2VirEuroEnAttente the transfers that belong to no batch yet (REV_NUM null,
    ''' VIR_MODULE=1) for the selected company. It also keeps a running count and sum used for the
    ''' status bar. A caller-supplied query must return every column copied in the loop below.
    ''' </summary>
    Public Sub DatagridRemplirRafraichirDatagridVIREUR_VIREMENT_EN_ATTENTE(Optional ByVal strRequeteSQL As String = Nothing)
        Dim drOld, drNew As DataRow
        Dim strRequete, strRequeteModeReglement, strRequeteFrais As String
        Dim lngRowHandleCorrespondantIdElementSelectionne As Integer
        Dim lngCompteurEnregistrementsGrilleTotal As Integer
        ' Index 0 counts the transfers and index 1 adds up their raw amounts.
        Dim dblTotalMontant() As Double = {0, 0}

        Dim dtModeReglement, dtFrais As DataTable
        Dim dvModeReglement, dvFrais As DataView

        Dim lngIndexMode, lngIndexFrais As Integer

        Dim blnTableVide As Boolean = False
        Dim blnCorrespondanceTrouvee As Boolean

        lngCompteurEnregistrementsGrilleTotal = 0
        strRequete = ""
        strRequeteModeReglement = ""
        dtModeReglement = New DataTable
        dvModeReglement = New DataView
        lngIndexMode = -1
        strRequeteFrais = ""
        dtFrais = New DataTable
        dvFrais = New DataView
        lngIndexFrais = -1
        lngRowHandleCorrespondantIdElementSelectionne = 0
        blnCorrespondanceTrouvee = False

        If strRequeteSQL = Nothing Then strRequete = "SELECT * " & _
                                                     "FROM VIREMENT " & _
                                                     "WHERE Virement.REV_NUM IS NULL AND VIR_MODULE=1 " & _
                                                     "AND Virement.SOC_CODE=" & gintSocieteSelectionne & ";"

        If strRequeteSQL = Nothing Then
            DataTableGrid = RecupererDonneesBase(strRequete, ListeModule.ModuleVIREUR.BDD(), True, Nothing, -1, Nothing, Nothing)
        Else
            DataTableGrid = RecupererDonneesBase(strRequeteSQL, ListeModule.ModuleVIREUR.BDD(), True, Nothing, -1, Nothing, Nothing)
        End If

        strRequeteModeReglement = "SELECT * " & _
                                  "FROM CODE_REGLEMENT;"

        ' The payment-mode and fee code tables come from the BPEURO database and are loaded even
        ' when the main query returned nothing.
        dtModeReglement = RecupererDonneesBase(strRequeteModeReglement, BaseDeDonnees.ListeBDD.BPEURO, True, Nothing, -1, Nothing, Nothing)
        dvModeReglement = New DataView(dtModeReglement)
        ' Sorting on Code lets Find below match VIR_MODE_REG, and VIR_FRAIS for dvFrais, against
        ' the Code column.
        dvModeReglement.Sort = "Code"

        strRequeteFrais = "SELECT * " & _
                          "FROM CODE_FRAIS;"

        dtFrais = RecupererDonneesBase(strRequeteFrais, BaseDeDonnees.ListeBDD.BPEURO, True, Nothing, -1, Nothing, Nothing)
        dvFrais = New DataView(dtFrais)
        dvFrais.Sort = "Code"

        If Not DataTableGrid Is Nothing Then

            TryCast(gcFrame2VirEuroEnAttente.DataSource, DataView).Table.BeginLoadData()
            blnGrilleEnCoursDeChargement = True

            For Each drOld In DataTableGrid.Rows

                drNew = TryCast(gcFrame2VirEuroEnAttente.DataSource, DataView).Table.NewRow

                'Sommes 
                dblTotalMontant(0) = dblTotalMontant(0) + 1
                drNew("VIR_NUM") = drOld("VIR_NUM")
                ' Every row starts with IMAGE set to 0.
                drNew("IMAGE") = 0
                drNew("BENEF_CODE") = drOld("BENEF_CODE")
                drNew("VIR_RS") = drOld("VIR_RS")
                ' The displayed amount goes through FormaterMontant with 2 decimals and is
                ' converted back to Double. The total on the next line adds the raw amount
                ' instead, so the total is not built from the formatted values.
                drNew("VIR_MONTANT") = CDbl(TurboDLL.General.FormaterMontant(CStr(drOld("VIR_MONTANT")), 2))
                dblTotalMontant(1) = dblTotalMontant(1) + CDbl(drOld("VIR_MONTANT"))
                drNew("VIR_EXECUTION") = drOld("VIR_EXECUTION")
                drNew("VIR_BQE_NOM") = drOld("VIR_BQE_NOM")
                drNew("VIR_REF_OPE") = drOld("VIR_REF_OPE")
                drNew("VIR_AGENCE") = drOld("VIR_AGENCE")
                ' Both the formatted IBAN, built with GeneralFormaterIbanBban, and the raw IBAN
                ' are kept, in separate columns.
                drNew("VIR_IBAN_FORMAT") = General.GeneralFormaterIbanBban(CStr(drOld("VIR_IBAN")), 1, "FR")
                drNew("VIR_IBAN") = drOld("VIR_IBAN")
                drNew("VIR_BENEF_CODEPAYS") = drOld("VIR_BENEF_CODEPAYS")
                drNew("VIR_IDNAT") = drOld("VIR_IDNAT")
                drNew("VIR_CODEPAYS_BDF") = drOld("VIR_CODEPAYS_BDF")
                drNew("VIR_ECO") = drOld("VIR_ECO")
                drNew("VIR_FRAIS") = drOld("VIR_FRAIS")
                drNew("VIR_MODE_REG") = drOld("VIR_MODE_REG")
                'Recherche du libellé du mode de règlement sélectionné dans le dataview (dvModeReglement)...
                lngIndexMode = dvModeReglement.Find(drOld("VIR_MODE_REG"))
                ' When the code is not in CODE_REGLEMENT, VIR_MODE_REG_TEXT is left unset; the
                ' same holds for VIR_FRAIS_TEXT below.
                If lngIndexMode <> -1 Then
                    'Récupère le libellé du mode de règlement sélectionné...
                    drNew("VIR_MODE_REG_TEXT") = dvModeReglement(lngIndexMode)("Libelle")
                End If
                'Recherche du libellé des frais sélectionnés dans le dataview (dvFrais)...
                lngIndexFrais = dvFrais.Find(drOld("VIR_FRAIS"))
                If lngIndexFrais <> -1 Then
                    'Récupère le libellé des frais sélectionnés...
                    drNew("VIR_FRAIS_TEXT") = dvFrais(lngIndexFrais)("Libelle")
                End If
                drNew("VIR_MOTIF1") = drOld("VIR_MOTIF1")
                drNew("VIR_MOTIF2") = drOld("VIR_MOTIF2")
                drNew("VIR_MOTIF3") = drOld("VIR_MOTIF3")
                drNew("VIR_MOTIF4") = drOld("VIR_MOTIF4")
                drNew("VIR_BQE_AD1") = drOld("VIR_BQE_AD1")
                drNew("VIR_BQE_AD2") = drOld("VIR_BQE_AD2")
                drNew("VIR_BQE_AD3") = drOld("VIR_BQE_AD3")
                drNew("VIR_BQE_BIC") = drOld("VIR_BQE_BIC")
                drNew("VIR_BQE_CODEPAYS") = drOld("VIR_BQE_CODEPAYS")
                drNew("VIR_CODEPAYS_BDF") = drOld("VIR_CODEPAYS_BDF")
                drNew("VIR_AD1") = drOld("VIR_AD1")
                drNew("VIR_AD2") = drOld("VIR_AD2")
                drNew("VIR_AD3") = drOld("VIR_AD3")
                ' A null reference is stored as an empty string. Unlike the other copied columns,
                ' this one never carries DBNull into the grid.
                drNew("VIR_REPERE") = IIf(drOld("VIR_REPERE") Is DBNull.Value, "", drOld("VIR_REPERE"))
                TryCast(gcFrame2VirEuroEnAttente.DataSource, DataView).Table.Rows.Add(drNew)

                ' Records the table index of the row matching the remembered transfer id, so the
                ' focus can be restored after the load.
                If CInt(drNew("VIR_NUM")) = gintIdElementSelectionne Then
                    lngRowHandleCorrespondantIdElementSelectionne = TryCast(gcFrame2VirEuroEnAttente.DataSource, DataView).Table.Rows.IndexOf(drNew)
                    blnCorrespondanceTrouvee = True
                End If
            Next

            TryCast(gcFrame2VirEuroEnAttente.DataSource, DataView).Table.EndLoadData()
            blnGrilleEnCoursDeChargement = False

        End If

        ' With no pending transfer, batch preparation is disabled together with the empty-grid
        ' panel.
        If TryCast(gcFrame2VirEuroEnAttente.DataSource, DataView).Table.Rows.Count = 0 Then

            DataGridAfficherPanelAucunElements(True, gcFrame2VirEuroEnAttente, "Aucun élément sélectionné.", True)
            gintIdElementSelectionne = -1
            StatusBarChangerTexte(Traduire("Aucun élément sélectionné."), Brushes.Red, Nothing, False, False)
            Toolbar1.ToolbarActiverBouton("PREPARER_REMISE", False)

        Else

            DataGridAfficherPanelAucunElements(False, gcFrame2VirEuroEnAttente, "Aucun élément sélectionné.", True)

            If blnTableVide = True Then

                StatusBarChangerTexte(Traduire("Aucun élément sélectionné."), Brushes.Red, Nothing, False, False)
                Toolbar1.ToolbarActiverBouton("PREPARER_REMISE", False)

            Else
                'Permet de pointer le curseur sur le premier element de la grille
                If gintIdElementSelectionne = -1 Then

                    DataGridSelectionnerPremiereLigneVisible(gvFrame2VirEuroEnAttente)

                ElseIf blnCorrespondanceTrouvee Then

                    ' Focuses and selects the row that was selected before the reload, turning its
                    ' table index into a grid row handle first.
                    gvFrame2VirEuroEnAttente.FocusedRowHandle = gvFrame2VirEuroEnAttente.GetRowHandle(lngRowHandleCorrespondantIdElementSelectionne)
                    gvFrame2VirEuroEnAttente.SelectRow(gvFrame2VirEuroEnAttente.GetRowHandle(lngRowHandleCorrespondantIdElementSelectionne))


                End If

                ' After this line, gintIdElementSelectionne holds the VIR_NUM of whichever row now
                ' has the focus.
                gintIdElementSelectionne = CInt(gvFrame2VirEuroEnAttente.GetFocusedRowCellValue("VIR_NUM"))

                Dim strMessageStatusBar As String

                ' The count and the sum come from the loop, so they describe only the rows added
                ' by this call, while the empty check above looks at the whole table. Example: two
                ' transfers of 120 and 80 give "2 ... 200.00 EUR" once formatted by
                ' FormaterMontant.
                strMessageStatusBar = dblTotalMontant(0) & " " & Traduire("virement(s) européen(s) sélectionné(s) pour un montant total de") & " " & TurboDLL.General.FormaterMontant(CStr(dblTotalMontant(1)), 2) & " EUR. "
                ' When gblnAfficherEquivalent is set, a franc equivalent is added, computed as the
                ' euro total multiplied by General.ValeurEuro and formatted to 2 decimals.
                If gblnAfficherEquivalent = True Then strMessageStatusBar = strMessageStatusBar & Traduire("Equivalent à") & " " & TurboDLL.General.FormaterMontant(CStr(dblTotalMontant(1) * General.ValeurEuro), 2) & " FRF."
                StatusBarChangerTexte(strMessageStatusBar, Brushes.Black, Nothing, False, False)
                ' Batch preparation is enabled only on this path, where the grid holds at least
                ' one pending transfer.
                Toolbar1.ToolbarActiverBouton("PREPARER_REMISE", True)

                DetailMAJDetail()
            End If

        End If

    End Sub

#End Region


End Module
