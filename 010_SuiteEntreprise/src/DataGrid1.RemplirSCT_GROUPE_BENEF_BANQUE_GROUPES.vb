' Fills three DevExpress grids of the SEPA credit transfer screen: beneficiaries of a group, banks
' that have a BIC, and the transfers of a group. Each sub fetches rows with RecupererDonneesBase
' and copies each one into a new row of the DataTable behind the grid's DataView, renaming source
' columns to grid columns. While rows are added, each sub sets blnGrilleEnCoursDeChargement to
' True. All three share gintIdElementSelectionne: a matching row is focused again after the load,
' the first visible row is focused when it is -1, and it is then overwritten with the focused
' row's key. When the grid table is empty, a "no elements" panel and red status text appear, the
' selection is reset to -1 and the sub returns early; otherwise a summary goes to the status bar.
Option Strict Off
Option Explicit On

Imports ADODB
Imports System.Reflection
Imports TurboDLL.Chaines
Imports TurboDLL.Dates
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.AccesModules.ListeModule
Imports ClassImpression.Documents
Imports DevExpress.Utils
Imports DevExpress.Data
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Layout
Imports DevExpress.XtraLayout
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid
Imports DevExpress.XtraBars

Partial Module DataGrid1

#Region "Remplissage de la grille SCT Benef"
    ''' <summary>
    ''' Loads beneficiary lines into gcFrame2SCTGroupeDeBenef and shows how many lines, how many
    ''' distinct beneficiaries and what total amount they hold. With no query, only DataTableGrid is
    ''' emptied, so the grid table keeps whatever rows it already has.
    ''' </summary>
    Public Sub DatagridRemplirRafraichirDatagridSCT_GROUPE_BENEF(Optional ByVal strRequeteSQL As String = Nothing)
        Dim blnAfficherAucunElement As Boolean = False, blnElementTrouve As Boolean
        Dim i As Integer = 0
        Dim strMessageDefaut As String
        Dim drwBENEF, drwGrille As DataRow
        Dim dblTailleFichier As Double = 0
        Dim intNbLignesSCT, intNbVirementSCT, indexLigneSelectionnee As Integer
        intNbVirementSCT = 0
        intNbLignesSCT = 0
        indexLigneSelectionnee = 0
        blnElementTrouve = False
        ' A query replaces DataTableGrid with fresh results; without one, the shared table is
        ' cleared inside BeginLoadData/EndLoadData and keeps its columns.
        If strRequeteSQL <> Nothing Then
            DataTableGrid = RecupererDonneesBase(strRequeteSQL, ModuleSEPACreditTransfert.BDD, True, Nothing, -1, Nothing, Nothing)
        Else
            DataTableGrid.BeginLoadData()
            DataTableGrid.Clear()
            DataTableGrid.EndLoadData()
        End If
        ' Rows are appended to the grid's bound table, which is reached through the DataView set
        ' as the grid's DataSource.
        If Not DataTableGrid Is Nothing AndAlso DataTableGrid.Rows.Count > 0 Then
            TryCast(gcFrame2SCTGroupeDeBenef.DataSource, DataView).Table.BeginLoadData()
            blnGrilleEnCoursDeChargement = True
            For Each drwBENEF In DataTableGrid.Rows
                drwGrille = TryCast(gcFrame2SCTGroupeDeBenef.DataSource, DataView).Table.NewRow
                drwGrille.Item("ID_LIGNE") = drwBENEF.Item("ID_BENEF")
                drwGrille.Item("BENEF_CODE") = drwBENEF.Item("BENEF_CODE")
                drwGrille.Item("CT_RS") = drwBENEF.Item("BENEF_RS")
                drwGrille.Item("BENEF_CODEPAYS") = drwBENEF.Item("BENEF_CODEPAYS")
                drwGrille.Item("BQE_NOM") = drwBENEF.Item("BQE_NOM")
                ' The amount shown is the BENEF_MONTANT text passed through TransformerMontant to
                ' 2 decimals, but the total further down adds the raw BENEF_MONTANT value.
                drwGrille.Item("CT_MONTANT") = CDbl(TransformerMontant(CStr(drwBENEF.Item("BENEF_MONTANT")), True, 2))
                drwGrille.Item("CT_AGENCE") = drwBENEF.Item("DOB_AGENCE")
                ' The IBAN is stored already formatted by GeneralFormaterIbanBban with mode 1 and
                ' country "FR".
                drwGrille.Item("DOB_IBAN") = GeneralFormaterIbanBban(drwBENEF.Item("DOB_IBAN"), 1, "FR")
                drwGrille.Item("BENEF_REF_ID") = drwBENEF.Item("BENEF_REF_ID")
                drwGrille.Item("ID_BENEF") = drwBENEF.Item("ID_BENEF")
                drwGrille.Item("DOB_CODE") = drwBENEF.Item("DOB_CODE")
                drwGrille.Item("CT_REPERE") = drwBENEF.Item("BENEF_REPERE")
                drwGrille.Item("ID_BANQUE") = drwBENEF.Item("ID_BANQUE")
                TryCast(gcFrame2SCTGroupeDeBenef.DataSource, DataView).Table.Rows.Add(drwGrille)
                intNbLignesSCT = intNbLignesSCT + 1
                dblTailleFichier = dblTailleFichier + CDbl(drwBENEF.Item("BENEF_MONTANT"))
                ' ID_LIGNE holds ID_BENEF, so the earlier selection is matched by beneficiary id;
                ' IndexOf gives the row's position in the bound table, which is turned into a grid
                ' row handle later.
                If CInt(drwGrille.Item("ID_LIGNE")) = gintIdElementSelectionne Then
                    indexLigneSelectionnee = TryCast(gcFrame2SCTGroupeDeBenef.DataSource, DataView).Table.Rows.IndexOf(drwGrille)
                    blnElementTrouve = True
                End If
            Next
            TryCast(gcFrame2SCTGroupeDeBenef.DataSource, DataView).Table.EndLoadData()
            blnGrilleEnCoursDeChargement = False
            ' Distinct beneficiaries are counted by sorting on ID_BENEF and counting each change
            ' of value, e.g. ids 5, 3, 3 sort to 3, 3, 5 and count 2. The tracker starts at 0, so
            ' a first id of 0 would not be counted.
            Dim newDataView As DataView = New DataView(DataTableGrid)
            newDataView.Sort = "ID_BENEF"
            Dim intDOB_ID_Eff As Integer
            For Each drvBENEF As DataRowView In newDataView
                drwBENEF = drvBENEF.Row
                If intDOB_ID_Eff <> CInt(drwBENEF.Item("ID_BENEF")) Then
                    intNbVirementSCT = intNbVirementSCT + 1
                End If
                intDOB_ID_Eff = drwBENEF.Item("ID_BENEF")
            Next
        End If
        'Si aucune donnée, on désactive les boutons MAJ
        'Double clic impossible si aucune sélection
        If TryCast(gcFrame2SCTGroupeDeBenef.DataSource, DataView).Table.Rows.Count = 0 Then
            ' Empty grid: the panel is shown, the selection is forgotten, and the sub returns
            ' before the summary and DetailMAJDetail.
            DataGridAfficherPanelAucunElements(True, gcFrame2SCTGroupeDeBenef, "Aucun élément sélectionné.", True)
            gintIdElementSelectionne = -1
            'StatusBar
            StatusBar.StatusBarChangerTexte(TurboDLL.General.Traduire("Aucun élément sélectionné."), Brushes.Red, Nothing, False, False)
            Exit Sub
        Else
            'StatusBar
            DataGridAfficherPanelAucunElements(False, gcFrame2SCTGroupeDeBenef, "Aucun élément sélectionné.", True)
            If blnAfficherAucunElement = True Then
                'StatusBar
                StatusBar.StatusBarChangerTexte(TurboDLL.General.Traduire("Aucun élément sélectionné."), Brushes.Red, Nothing, False, False)
                Exit Sub
            Else
                ' -1 means no earlier selection, so the first visible row is focused instead.
                If gintIdElementSelectionne = -1 Then
                    DataGridSelectionnerPremiereLigneVisible(gvFrame2SCTGroupeDeBenef)
                Else
                    If blnElementTrouve Then
                        ' GetRowHandle converts the data-source index found during the load into
                        ' the handle FocusedRowHandle and SelectRow expect. If the earlier id was
                        ' not found, focus is left where the grid puts it.
                        gvFrame2SCTGroupeDeBenef.FocusedRowHandle = gvFrame2SCTGroupeDeBenef.GetRowHandle(indexLigneSelectionnee)
                        gvFrame2SCTGroupeDeBenef.SelectRow(gvFrame2SCTGroupeDeBenef.GetRowHandle(indexLigneSelectionnee))
                    End If
                End If
            End If
        End If
        ' Whatever row ends up focused becomes the new shared selection, read from its ID_BENEF
        ' cell.
        gintIdElementSelectionne = CInt(gvFrame2SCTGroupeDeBenef.GetFocusedRowCellValue("ID_BENEF"))
        ' Example: three lines for beneficiaries 3, 3 and 5, totalling 150.5, give "3 virement(s)
        ' SEPA concernant 2 bénéficiaire(s)…" followed by 150.5 formatted to 2 decimals and
        ' "Euros.".
        strMessageDefaut = CStr(intNbLignesSCT) & " " & TurboDLL.General.Traduire("virement(s) SEPA concernant") & " " & CStr(intNbVirementSCT) & " " & TurboDLL.General.Traduire("bénéficiaire(s) pour un montant total de") & " " & TurboDLL.General.FormaterMontant(CStr(dblTailleFichier), 2) & " " & TurboDLL.General.Traduire("Euros.")
        ' When gblnAfficherEquivalent is set, the French franc equivalent is appended, computed as
        ' the euro total times ValeurEuro.
        If gblnAfficherEquivalent = True Then strMessageDefaut = strMessageDefaut & TurboDLL.General.Traduire("Equivalent à") & " " & TurboDLL.General.FormaterMontant(CStr(dblTailleFichier * ValeurEuro), 2) & " FRF."
        'StatusBar
        StatusBar.StatusBarChangerTexte(strMessageDefaut, Brushes.Black, Nothing, False, False)
        'Details
        DetailMAJDetail()
    End Sub
#End Region

#Region "Remplissage de la grille SCT_BANQUE"
    ''' <summary>
    ''' Loads the bank list into gcFrame2SCTBanques, adds each bank's country name from the
    ''' CODE_PAYS table, and enables or leaves the PREPARER_REMISE toolbar button.
    ''' </summary>
    Public Sub DatagridRemplirRafraichirDatagridSCT_BANQUE(Optional ByVal strRequeteSQL As String = Nothing)
        Dim blnElementTrouve As Boolean
        Dim blnAfficherAucunElement As Boolean = False
        Dim strMessageDefaut As String
        Dim dblMontantFichier(1) As Double
        Dim drwGrille As DataRow
        Dim dtbPays As DataTable
        Dim dtvPays As DataView
        Dim drwBanque As DataRow
        Dim lngIndexPays As Integer
        Dim intNbLignesSCT, indexLigneSelectionnee As Integer
        dblMontantFichier(0) = 0
        dblMontantFichier(1) = 0
        intNbLignesSCT = 0
        lngIndexPays = -1
        indexLigneSelectionnee = 0
        blnElementTrouve = False

        ' Default query: only banks whose BIC is neither empty nor NULL, sorted by bank name.
        If strRequeteSQL = Nothing Then
            strRequeteSQL = "SELECT * FROM BANQUE WHERE BANQUE.BQE_BIC<>"""" AND Not BANQUE.BQE_BIC IS NULL ORDER BY BANQUE.BQE_NOM;"
        End If

        ' Both branches make the same call, so the query, given or default, is always run against
        ' ModuleSEPACreditTransfert.BDD.
        If strRequeteSQL = Nothing Then
            DataTableGrid = RecupererDonneesBase(strRequeteSQL, ModuleSEPACreditTransfert.BDD, True, Nothing, -1, Nothing, Nothing)
        Else
            DataTableGrid = RecupererDonneesBase(strRequeteSQL, ModuleSEPACreditTransfert.BDD, True, Nothing, -1, Nothing, Nothing)
        End If

        'Récupération des données de la table pays
        strRequeteSQL = "SELECT * FROM CODE_PAYS;"
        ' Country names come from a different database, ListeBDD.BPEURO, not the one that holds
        ' the banks.
        dtbPays = RecupererDonneesBase(strRequeteSQL, ListeBDD.BPEURO, True, Nothing, -1, Nothing, Nothing)
        dtvPays = New DataView(dtbPays)
        ' DataView.Find searches the sort key, so this sort on FOR_CODE is needed for the
        ' country-code lookup below.
        dtvPays.Sort = "FOR_CODE"

        If Not DataTableGrid Is Nothing Then
            TryCast(gcFrame2SCTBanques.DataSource, DataView).Table.BeginLoadData()
            blnGrilleEnCoursDeChargement = True
            For Each drwBanque In DataTableGrid.Rows
                drwGrille = TryCast(gcFrame2SCTBanques.DataSource, DataView).Table.NewRow
                drwGrille.Item("ID_BANQUE") = drwBanque.Item("ID_BANQUE")
                drwGrille.Item("IMAGE") = 0
                drwGrille.Item("BQE_NOM") = drwBanque.Item("BQE_NOM")
                drwGrille.Item("BQE_CODEPAYS") = drwBanque.Item("BQE_CODEPAYS")
                drwGrille.Item("BQE_BIC") = drwBanque.Item("BQE_BIC")
                ' Find returns -1 when the bank's country code is absent from CODE_PAYS; BQE_PAYS
                ' is then left unset for that row.
                lngIndexPays = dtvPays.Find(drwBanque.Item("BQE_CODEPAYS"))
                If lngIndexPays <> -1 Then
                    drwGrille.Item("BQE_PAYS") = dtvPays.Item(lngIndexPays).Item("FOR_LIBELLE")
                End If
                TryCast(gcFrame2SCTBanques.DataSource, DataView).Table.Rows.Add(drwGrille)
                ' Here the shared selection is matched against ID_BANQUE.
                If CInt(drwGrille.Item("ID_BANQUE")) = gintIdElementSelectionne Then
                    indexLigneSelectionnee = TryCast(gcFrame2SCTBanques.DataSource, DataView).Table.Rows.IndexOf(drwGrille)
                    blnElementTrouve = True
                End If
            Next
            TryCast(gcFrame2SCTBanques.DataSource, DataView).Table.EndLoadData()
            blnGrilleEnCoursDeChargement = False
        End If

        'Si aucune donnée, on désactive les boutons MAJ
        'Double clic impossible si aucune sélection
        If TryCast(gcFrame2SCTBanques.DataSource, DataView).Table.Rows.Count = 0 Then
            ' When empty, the sub returns without touching PREPARER_REMISE, so the button keeps
            ' its earlier state.
            DataGridAfficherPanelAucunElements(True, gcFrame2SCTBanques, "Aucun élément sélectionné.", True)
            gintIdElementSelectionne = -1
            'StatusBar
            StatusBar.StatusBarChangerTexte(TurboDLL.General.Traduire("Aucun élément sélectionné."), Brushes.Red, Nothing, False, False)
            Exit Sub
        Else
            'StatusBar
            DataGridAfficherPanelAucunElements(False, gcFrame2SCTBanques, "Aucun élément sélectionné.", True)
            If blnAfficherAucunElement = True Then
                'StatusBar
                StatusBar.StatusBarChangerTexte(TurboDLL.General.Traduire("Aucun élément sélectionné."), Brushes.Red, Nothing, False, False)
                Toolbar1.ToolbarActiverBouton("PREPARER_REMISE", False)
                Exit Sub
            Else
                If gintIdElementSelectionne = -1 Then
                    DataGridSelectionnerPremiereLigneVisible(gvFrame2SCTBanques)
                Else
                    If blnElementTrouve Then
                        gvFrame2SCTBanques.FocusedRowHandle = gvFrame2SCTBanques.GetRowHandle(indexLigneSelectionnee)
                        gvFrame2SCTBanques.SelectRow(gvFrame2SCTBanques.GetRowHandle(indexLigneSelectionnee))
                    End If
                End If
            End If
        End If
        ' The focused row's ID_BANQUE becomes the new shared selection.
        gintIdElementSelectionne = CInt(gvFrame2SCTBanques.GetFocusedRowCellValue("ID_BANQUE"))
        ' The bank count is read from DataViewGrid's table, not from the gcFrame2SCTBanques table
        ' filled above.
        strMessageDefaut = DataViewGrid.Table.Rows.Count & " " & TurboDLL.General.Traduire("banque(s).")
        'StatusBar
        StatusBar.StatusBarChangerTexte(strMessageDefaut, Brushes.Black, Nothing, False, False)
        ' PREPARER_REMISE is enabled only on this path, which is reached only when the bank grid
        ' has rows.
        Toolbar1.ToolbarActiverBouton("PREPARER_REMISE", True)
        'Details
        DetailMAJDetail()
    End Sub
#End Region

#Region "Remplissage de la grille SCT_GROUPES"
    ''' <summary>
    ''' Loads a group's transfers into gcFrame2SCTGroupes, numbering rows in CT_NUM and summing
    ''' their count and amount for the status bar. Unlike the beneficiary sub, it does not call
    ''' DetailMAJDetail.
    ''' </summary>
    Public Sub DatagridRemplirRafraichirDatagridSCT_GROUPES(Optional ByVal strRequeteSQL As String = Nothing)
        Dim blnElementTrouve As Boolean
        Dim blnAfficherAucunElement As Boolean = False
        Dim dblMontantFichier(1) As Double
        Dim i As Integer = 0
        Dim drwGrille, drwBenef As DataRow
        Dim strSociete As String
        Dim dtbFichierNatureSEPA As New DataTable
        Dim lngCtNum As Integer = 0
        Dim indexLigneSelectionnee As Integer
        Dim strCO_Frame44OrdresVirementFaitesMultiDevise_MessageInfo As String

        dblMontantFichier(0) = 0
        dblMontantFichier(1) = 0
        strSociete = "Societe"

        indexLigneSelectionnee = 0
        blnElementTrouve = False

        ' Without a query the table stays a new empty DataTable, not Nothing, so the copy loop
        ' adds no rows.
        If Not strRequeteSQL = Nothing Then
            dtbFichierNatureSEPA = RecupererDonneesBase(strRequeteSQL, ModuleSEPACreditTransfert.BDD, True, Nothing, -1, Nothing, Nothing)
        End If

        ' DatagridRestaurerMontantsGroupes runs on the fetched table before the loop reads its
        ' rows.
        DatagridRestaurerMontantsGroupes(dtbFichierNatureSEPA)
        If Not dtbFichierNatureSEPA Is Nothing Then
            TryCast(gcFrame2SCTGroupes.DataSource, DataView).Table.BeginLoadData()
            blnGrilleEnCoursDeChargement = True
            For Each drwBenef In dtbFichierNatureSEPA.Rows
                drwGrille = TryCast(gcFrame2SCTGroupes.DataSource, DataView).Table.NewRow
                ' Slot 0 counts transfers and slot 1 sums raw BENEF_MONTANT values; both start at
                ' 0.
                dblMontantFichier(0) = dblMontantFichier(0) + 1
                ' CT_NUM is a running position starting at 0, not a database key: the third row
                ' gets 2.
                drwGrille.Item("CT_NUM") = lngCtNum

                drwGrille.Item("IMAGE") = 0
                ' Every row gets the same literal "Societe" as SOC_NOM.
                drwGrille.Item("SOC_NOM") = strSociete
                drwGrille.Item("BENEF_CODE") = drwBenef.Item("BENEF_CODE")
                drwGrille.Item("CT_RS") = drwBenef.Item("BENEF_RS")
                drwGrille.Item("CT_MONTANT") = CDbl(TransformerMontant(CStr(drwBenef.Item("BENEF_MONTANT")), True, 2))
                drwGrille.Item("CT_REPERE") = drwBenef.Item("BENEF_REPERE")
                drwGrille.Item("CT_AGENCE") = drwBenef.Item("DOB_AGENCE")
                ' CT_IBAN_FORMAT holds the display form from GeneralFormaterIbanBban; CT_IBAN
                ' keeps the unformatted value.
                drwGrille.Item("CT_IBAN_FORMAT") = GeneralFormaterIbanBban(drwBenef.Item("DOB_IBAN"), 1, "FR")
                drwGrille.Item("CT_IBAN") = drwBenef.Item("DOB_IBAN")
                drwGrille.Item("ID_BENEF") = drwBenef.Item("ID_BENEF")
                drwGrille.Item("CT_AD1") = drwBenef.Item("BENEF_AD1")
                drwGrille.Item("CT_AD2") = drwBenef.Item("BENEF_AD2")
                drwGrille.Item("SOC_CODE") = drwBenef.Item("SOC_CODE")
                drwGrille.Item("DOB_CODE") = drwBenef.Item("DOB_CODE")
                drwGrille.Item("CT_BENEF_MAIL") = drwBenef.Item("BENEF_MAIL")
                drwGrille.Item("CT_BENEF_REF") = drwBenef.Item("BENEF_REF")
                drwGrille.Item("CT_REF_ID") = drwBenef.Item("BENEF_REF_ID")

                drwGrille.Item("CT_BQE_NOM") = drwBenef.Item("BQE_NOM")
                drwGrille.Item("CT_BENEF_CODEPAYS") = drwBenef.Item("BENEF_CODEPAYS")
                'Ajout RI
                drwGrille.Item("CT_RI") = drwBenef.Item("BENEF_RI")

                drwGrille.Item("CT_BQE_BIC") = drwBenef.Item("BQE_BIC")
                drwGrille.Item("CT_BQE_CODEPAYS") = drwBenef.Item("BQE_CODEPAYS")
                drwGrille.Item("ID_BANQUE") = drwBenef.Item("ID_BANQUE")

                drwGrille.Item("CT_ECO") = drwBenef.Item("BENEF_ECO")
                ' A country code that is NULL, empty or only spaces (e.g. "  ") is stored as
                ' DBNull instead of text.
                drwGrille.Item("CT_CODEPAYS_BDF") = drwBenef.Item("BENEF_CODEPAYS")
                If drwGrille.Item("CT_CODEPAYS_BDF") Is DBNull.Value OrElse drwGrille.Item("CT_CODEPAYS_BDF").ToString.Trim() = "" Then
                    drwGrille.Item("CT_CODEPAYS_BDF") = DBNull.Value
                End If

                dblMontantFichier(1) = dblMontantFichier(1) + CDbl(drwBenef.Item("BENEF_MONTANT"))

                ' The counter advances before the row is added, but CT_NUM was already set from
                ' the old value.
                lngCtNum = lngCtNum + 1

                TryCast(gcFrame2SCTGroupes.DataSource, DataView).Table.Rows.Add(drwGrille)

                ' Selection is matched by CT_NUM, so after a reload the same position is focused
                ' again, even if a different transfer now sits there.
                If CInt(drwGrille.Item("CT_NUM")) = gintIdElementSelectionne Then
                    indexLigneSelectionnee = TryCast(gcFrame2SCTGroupes.DataSource, DataView).Table.Rows.IndexOf(drwGrille)
                    blnElementTrouve = True
                End If
            Next
            TryCast(gcFrame2SCTGroupes.DataSource, DataView).Table.EndLoadData()
            blnGrilleEnCoursDeChargement = False
        End If

        'Si aucune donnée, on désactive les boutons MAJ
        'Double clic impossible si aucune sélection
        If TryCast(gcFrame2SCTGroupes.DataSource, DataView).Table.Rows.Count = 0 Then
            ' Empty grid: panel shown, selection reset to -1, and no summary is written.
            DataGridAfficherPanelAucunElements(True, gcFrame2SCTGroupes, "Aucun élément sélectionné.", True)
            gintIdElementSelectionne = -1
            'StatusBar
            StatusBar.StatusBarChangerTexte(TurboDLL.General.Traduire("Aucun élément sélectionné."), Brushes.Red, Nothing, False, False)
            Exit Sub
        Else
            'StatusBar
            DataGridAfficherPanelAucunElements(False, gcFrame2SCTGroupes, "Aucun élément sélectionné.", True)
            If blnAfficherAucunElement = True Then
                'StatusBar
                StatusBar.StatusBarChangerTexte(TurboDLL.General.Traduire("Aucun élément sélectionné."), Brushes.Red, Nothing, False, False)
                Exit Sub
            Else
                If gintIdElementSelectionne = -1 Then
                    DataGridSelectionnerPremiereLigneVisible(gvFrame2SCTGroupes)
                Else
                    If blnElementTrouve Then
                        gvFrame2SCTGroupes.FocusedRowHandle = gvFrame2SCTGroupes.GetRowHandle(indexLigneSelectionnee)
                        gvFrame2SCTGroupes.SelectRow(gvFrame2SCTGroupes.GetRowHandle(indexLigneSelectionnee))
                    End If
                End If
            End If
        End If
        ' The focused row's CT_NUM becomes the new shared selection.
        gintIdElementSelectionne = CInt(gvFrame2SCTGroupes.GetFocusedRowCellValue("CT_NUM"))
        ' Example: two transfers of 100 and 50.25 give "2 virement(s) SEPA sélectionné(s)…"
        ' followed by 150.25 formatted to 2 decimals and "EUR.". The FRF equivalent is appended
        ' only when gblnAfficherEquivalent is set.
        strCO_Frame44OrdresVirementFaitesMultiDevise_MessageInfo = CStr(dblMontantFichier(0)) & " " & TurboDLL.General.Traduire("virement(s) SEPA sélectionné(s) pour un montant total de") & " " & TurboDLL.General.FormaterMontant(CStr(dblMontantFichier(1)), 2) & " EUR. "
        If gblnAfficherEquivalent = True Then strCO_Frame44OrdresVirementFaitesMultiDevise_MessageInfo = strCO_Frame44OrdresVirementFaitesMultiDevise_MessageInfo & TurboDLL.General.Traduire("Equivalent à") & " " & TurboDLL.General.FormaterMontant(CStr(dblMontantFichier(1) * ValeurEuro), 2) & " FRF."
        'StatusBar
        StatusBar.StatusBarChangerTexte(strCO_Frame44OrdresVirementFaitesMultiDevise_MessageInfo, Brushes.Black, Nothing, False, False)
    End Sub
#End Region


End Module
