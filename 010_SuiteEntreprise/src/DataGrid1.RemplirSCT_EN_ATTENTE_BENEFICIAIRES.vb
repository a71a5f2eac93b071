' Two routines refill the grids of the SEPA credit-transfer screen: one lists pending transfers
' for the selected company, the other lists that company's beneficiaries with a summary of their
' accounts and groups. Each runs a default query built from gintSocieteSelectionne, or the
' caller's SQL, and copies every fetched row into the table behind the grid's DataView. Around the
' copy, the table is put in load mode and blnGrilleEnCoursDeChargement is set. Afterwards each
' routine restores the row whose key matches gintIdElementSelectionne, or focuses the first
' visible row. It writes the final focused key back to that global, updates the status bar and
' calls DetailMAJDetail. The grid's DataSource must already be a DataView whose table has every
' column written here.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports DevExpress.XtraCharts
Imports DevExpress.XtraEditors
Imports TurboDLL.AccesModules.ListeModule

Partial Module DataGrid1
	

    ''' <summary>
    ''' Pending transfers are those with a null RECT_NUM for the current company. A caller-supplied
    ''' strRequeteSQL replaces the whole query, so it must return every CT_ column read in the loop.
    ''' Previous grid rows are cleared only when the query returns a table.
    ''' </summary>
    Public Sub DatagridRemplirRafraichirDatagridSCT_EN_ATTENTE(Optional ByVal strRequeteSQL As String = Nothing)

        'Déclaration des variables
        Dim dr As DataRow = Nothing

        Dim blnAucunElement As Boolean = False

        Dim strMessageInformation As String
        ' Index 0 counts the copied rows and index 1 sums their amounts; both feed the status
        ' message.
        Dim TotalLigneListe As Double() = {0, 0}

        Dim intId As Integer = 0
        Dim strRaw As String = ""

        Dim intPositionDeLaLigneACharger As Integer = 0

        Dim bln As Boolean = False

        If strRequeteSQL = Nothing Then
            strRaw = "SELECT * FROM CREDIT_TRANSFERT WHERE CREDIT_TRANSFERT.RECT_NUM IS NULL AND CREDIT_TRANSFERT.SOC_CODE=" & gintSocieteSelectionne & ";"

        End If

        'Charger l'enregistrement en cours
        If strRequeteSQL = Nothing Then
            DataTableGrid = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRaw, ModuleSEPACreditTransfert.BDD(), True, Nothing, -1, Nothing, Nothing)
        Else
            DataTableGrid = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, ModuleSEPACreditTransfert.BDD(), True, Nothing, -1, Nothing, Nothing)
        End If

        If DataTableGrid IsNot Nothing Then

            ' BeginLoadData suspends notifications and constraint checks until EndLoadData, and
            ' Clear drops the previous load so rows are not appended twice.
            TryCast(gcFrame2SCTEnAttente.DataSource, DataView).Table.BeginLoadData()
            TryCast(gcFrame2SCTEnAttente.DataSource, DataView).Table.Rows.Clear()

            ' The flag stays True for the whole copy and is reset only after EndLoadData.
            blnGrilleEnCoursDeChargement = True

            For Each dr In DataTableGrid.Rows

                Dim drv As DataRow

                drv = TryCast(gcFrame2SCTEnAttente.DataSource, DataView).Table.NewRow
                TotalLigneListe(0) = TotalLigneListe(0) + 1

                drv("CT_NUM") = dr("CT_NUM")
                drv("IMAGE") = 0
                drv("BENEF_CODE") = dr("BENEF_CODE")
                drv("CT_RS") = dr("CT_RS")

                ' The displayed amount goes through TransformerMontant with 2 decimals, but the
                ' running total on the next line adds the raw database value, not the transformed
                ' one.
                drv("CT_MONTANT") = CDbl(TransformerMontant(dr("CT_MONTANT"), True, 2))
                TotalLigneListe(1) = TotalLigneListe(1) + CDbl(dr("CT_MONTANT"))

                drv("CT_EXECUTION") = dr("CT_EXECUTION")
                drv("CT_BQE_NOM") = dr("CT_BQE_NOM")
                drv("CT_REF_ID") = dr("CT_REF_ID")

                drv("CT_AGENCE") = dr("CT_AGENCE")
                ' CT_IBAN_FORMAT holds the display form produced by GeneralFormaterIbanBban, while
                ' CT_IBAN keeps the raw value from the database.
                drv("CT_IBAN_FORMAT") = GeneralFormaterIbanBban(dr("CT_IBAN"), 1, "FR")
                drv("CT_IBAN") = dr("CT_IBAN")

                drv("CT_BENEF_CODEPAYS") = dr("CT_BENEF_CODEPAYS")
                drv("CT_BQE_BIC") = dr("CT_BQE_BIC")
                drv("CT_BQE_CODEPAYS") = dr("CT_BQE_CODEPAYS")

                drv("CT_AD1") = dr("CT_AD1")
                drv("CT_AD2") = dr("CT_AD2")
                ' A null repère becomes an empty string; every other column copies DBNull through
                ' unchanged.
                drv("CT_REPERE") = IIf(dr("CT_REPERE") Is System.DBNull.Value, "", dr("CT_REPERE"))


                drv("CT_RI") = dr("CT_RI")
                drv("CT_ECO") = dr("CT_ECO")
                drv("CT_CODEPAYS_BDF") = dr("CT_CODEPAYS_BDF")
                drv("CT_BENEF_REF") = dr("CT_BENEF_REF")

                TryCast(gcFrame2SCTEnAttente.DataSource, DataView).Table.Rows.Add(drv)

                ''** Mise à jours de l'information de sélection
                If CInt(drv("CT_NUM")) = gintIdElementSelectionne Then
                    ' The table index found here is later turned into a grid handle by
                    ' GetRowHandle. If several rows matched the saved key, the last one wins.
                    intPositionDeLaLigneACharger = TryCast(gcFrame2SCTEnAttente.DataSource, DataView).Table.Rows.IndexOf(drv)
                    bln = True
                End If

            Next
            TryCast(gcFrame2SCTEnAttente.DataSource, DataView).Table.EndLoadData()
            blnGrilleEnCoursDeChargement = False
        End If

        ' An empty table shows the "no elements" panel and resets the selection to -1. It then
        ' leaves before the totals, the toolbar and DetailMAJDetail are touched.
        If TryCast(gcFrame2SCTEnAttente.DataSource, DataView).Table.Rows.Count = 0 Then

            DataGridAfficherPanelAucunElements(True, gcFrame2SCTEnAttente, "Aucun élément sélectionné.", True)
            gintIdElementSelectionne = -1

            StatusBar.StatusBarChangerTexte(TurboDLL.General.Traduire("Aucun élément sélectionné."), Brushes.Red, Nothing, False, False)

            Exit Sub


        Else

            DataGridAfficherPanelAucunElements(False, gcFrame2SCTEnAttente, "Aucun élément sélectionné.", True)

        End If

        If blnAucunElement = True Then

            StatusBar.StatusBarChangerTexte(TurboDLL.General.Traduire("Aucun élément sélectionné."), Brushes.Red, Nothing, False, False)
            Toolbar1.ToolbarActiverBouton("PREPARER_REMISE", False)
            Exit Sub

        End If

        ' -1 means no prior selection, so the first visible row is focused. Otherwise the saved
        ' row is refocused only if the loop found it; if not, focus stays wherever the grid put
        ' it.
        If gintIdElementSelectionne = -1 Then

            DataGridSelectionnerPremiereLigneVisible(gvFrame2SCTEnAttente)
        Else

            If bln = True Then
                gvFrame2SCTEnAttente.FocusedRowHandle = gvFrame2SCTEnAttente.GetRowHandle(intPositionDeLaLigneACharger)
                gvFrame2SCTEnAttente.SelectRow(gvFrame2SCTEnAttente.GetRowHandle(intPositionDeLaLigneACharger))
            End If
        End If
        ' Reread from the focused row so the global matches what is shown. With Option Strict Off,
        ' the Object returned by the grid is converted to the integer implicitly.
        gintIdElementSelectionne = gvFrame2SCTEnAttente.GetFocusedRowCellValue("CT_NUM")


        ' The count and the 2-decimal total are labelled EUR. When gblnAfficherEquivalent is set,
        ' the total multiplied by ValeurEuro is appended as FRF.
        strMessageInformation = TotalLigneListe(0) & " " & TurboDLL.General.Traduire("virement(s) SEPA disponible(s) pour un montant total de") & " " & TurboDLL.General.FormaterMontant(TotalLigneListe(1), 2) & " EUR. "
        If gblnAfficherEquivalent = True Then strMessageInformation = strMessageInformation & TurboDLL.General.Traduire("Equivalent à") & " " & TurboDLL.General.FormaterMontant(TotalLigneListe(1) * ValeurEuro, 2) & " FRF."
        StatusBar.StatusBarChangerTexte(strMessageInformation, Brushes.Black, Nothing, False, False)
        Toolbar1.ToolbarActiverBouton("PREPARER_REMISE", True)

        DetailMAJDetail()

        Exit Sub

    End Sub

    ''' <summary>
    ''' The default query groups by beneficiary and takes FIRST of each column, so a beneficiary
    ''' with several accounts yields one row showing one of them. The inner joins keep only
    ''' beneficiaries that have a domiciliation with a bank and a link to the company. The LEFT JOIN
    ''' keeps those with no repère.
    ''' </summary>
    Public Sub DatagridRemplirRafraichirDatagridSCT_BENEFICIAIRES(Optional ByVal strRequeteSQL As String = Nothing)

        Dim dr As DataRow = Nothing

        Dim blnAucunElement As Boolean = False

        Dim strMessageInformation As String
        Dim nbLignes As Integer = 0
        Dim intBalance1LigneListe As Integer = 0

        Dim strRaw As String = ""

        Dim intPositionDeLaLigneACharger As Integer = 0

        Dim bln As Boolean = False

        'Script sql
        Dim strLibelle As String = ""
        ' Filled below with a count of domiciliations per beneficiary and searched by ID_BENEF for
        ' each grid row.
        Dim tofDOMICILIATIONSCTDataTable As New DataTable
        Dim tofDOMICILIATIONSCTDataView As DataView

        Dim strLibelleGroupe As String = ""
        ' Filled below with a count of repères per beneficiary, searched the same way.
        Dim tofGroupeSCTDataTable As New DataTable
        Dim tofGroupeSCTDataView As DataView

        Dim intPositionRecherche As Integer = -1
        Dim intNbComptes As Integer = 1
        Dim intNbGroupes As Integer

        If strRequeteSQL = Nothing Then
            'AU LIEU D'UNE JOINTURE LARGE, JE FAIS UNE JOINTURE PLUS PETITE MAIS EN LEFT JOIN PRENANT EN COMPTE LA JOINTURE DES REPERES
            strRaw = "SELECT " & _
            " Beneficiaire.ID_BENEF AS ID_BENEF, " & _
            "FIRST(Beneficiaire.ID_BENEF) AS Images, " & _
            "FIRST(Beneficiaire.BENEF_CODE) AS BENEF_CODE, " & _
            "FIRST(Beneficiaire.BENEF_RS) AS BENEF_RS, " & _
            "FIRST(DOMICILIATION_Beneficiaire.DOB_AGENCE) AS DOB_AGENCE, " & _
            "FIRST(DOMICILIATION_Beneficiaire.DOB_IBAN) AS DOB_IBAN, " & _
            "FIRST(REPERE_BENEFICIAIRE.BENEF_REPERE) AS BENEF_REPERE, " & _
            "FIRST(Beneficiaire.BENEF_CODEPAYS) AS BENEF_CODEPAYS, " & _
            "FIRST(Banque.BQE_NOM) AS BQE_NOM " & _
            "FROM ((((BENEFICIAIRE INNER JOIN DOMICILIATION_BENEFICIAIRE ON BENEFICIAIRE.ID_BENEF=DOMICILIATION_BENEFICIAIRE.ID_BENEF)  INNER JOIN SOCIETE_BENEFICIAIRE ON SOCIETE_BENEFICIAIRE.ID_BENEF=BENEFICIAIRE.ID_BENEF)  INNER JOIN BANQUE ON DOMICILIATION_Beneficiaire.ID_BANQUE=Banque.ID_BANQUE)  LEFT JOIN REPERE_BENEFICIAIRE  ON  DOMICILIATION_BENEFICIAIRE.DOB_CODE=REPERE_BENEFICIAIRE.DOB_CODE) " & _
            "WHERE SOCIETE_Beneficiaire.SOC_CODE=" & gintSocieteSelectionne & " GROUP BY Beneficiaire.ID_BENEF;"

        End If


        If strRequeteSQL = Nothing Then
            DataTableGrid = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRaw, ModuleSEPACreditTransfert.BDD(), True, Nothing, -1, Nothing, Nothing)
        Else
            DataTableGrid = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, ModuleSEPACreditTransfert.BDD(), True, Nothing, -1, Nothing, Nothing)
        End If


        ''*** POUR OBTENIR LE NOMBRE DE COMPTE, JE FAIRE UNE REQUETE AVEC UN COUNT ***
        strLibelle = "SELECT Beneficiaire.ID_BENEF As ID_BENEF, Count(DOMICILIATION_Beneficiaire.DOB_CODE) As NBCOMPTES " & "FROM BENEFICIAIRE, DOMICILIATION_BENEFICIAIRE,SOCIETE_Beneficiaire, Banque WHERE DOMICILIATION_Beneficiaire.ID_BENEF=Beneficiaire.ID_BENEF AND SOCIETE_Beneficiaire.ID_BENEF=Beneficiaire.ID_BENEF AND Banque.ID_BANQUE=DOMICILIATION_Beneficiaire.ID_BANQUE AND SOCIETE_Beneficiaire.SOC_CODE=" & gintSocieteSelectionne & " GROUP BY Beneficiaire.ID_BENEF;"
        ' The second query repeats the company filter so each ID_BENEF in the main result has its
        ' account count here.
        tofDOMICILIATIONSCTDataTable = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strLibelle, ModuleSEPACreditTransfert.BDD(), True, Nothing, -1, Nothing, Nothing)
        tofDOMICILIATIONSCTDataView = New DataView(tofDOMICILIATIONSCTDataTable)
        ' DataView.Find searches on the Sort key, so the view must be sorted by ID_BENEF before
        ' Find is called in the loop.
        tofDOMICILIATIONSCTDataView.Sort = "ID_BENEF"

        ''*** Idem pour les repères (goupes) ***

        strLibelleGroupe = "SELECT Beneficiaire.ID_BENEF As ID_BENEF, Count(REPERE_BENEFICIAIRE.BENEF_REPERE) As NBGROUPES " & "FROM BENEFICIAIRE, DOMICILIATION_BENEFICIAIRE,REPERE_BENEFICIAIRE, SOCIETE_Beneficiaire, Banque WHERE DOMICILIATION_Beneficiaire.ID_BENEF=Beneficiaire.ID_BENEF AND BENEFICIAIRE.ID_BENEF=REPERE_BENEFICIAIRE.ID_BENEF AND DOMICILIATION_BENEFICIAIRE.DOB_CODE=REPERE_BENEFICIAIRE.DOB_CODE AND SOCIETE_Beneficiaire.ID_BENEF=Beneficiaire.ID_BENEF AND Banque.ID_BANQUE=DOMICILIATION_Beneficiaire.ID_BANQUE AND SOCIETE_Beneficiaire.SOC_CODE=" & gintSocieteSelectionne & " GROUP BY Beneficiaire.ID_BENEF;"
        ' Inner joins to REPERE_BENEFICIAIRE drop beneficiaries without a repère, which is why a
        ' failed Find later means zero groups. The count is per domiciliation row, not distinct:
        ' one repère attached to two accounts counts as 2.
        tofGroupeSCTDataTable = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strLibelleGroupe, ModuleSEPACreditTransfert.BDD(), True, Nothing, -1, Nothing, Nothing)
        tofGroupeSCTDataView = New DataView(tofGroupeSCTDataTable)
        tofGroupeSCTDataView.Sort = "ID_BENEF"


        If DataTableGrid IsNot Nothing Then
            TryCast(gcFrame2SCTBeneficiaires.DataSource, DataView).Table.BeginLoadData()
            blnGrilleEnCoursDeChargement = True
            For Each dr In DataTableGrid.Rows

                Dim drv As DataRow

                drv = TryCast(gcFrame2SCTBeneficiaires.DataSource, DataView).Table.NewRow

                ''*** Nombre de COMPTES Beneficiaires par ID ****
                intPositionRecherche = tofDOMICILIATIONSCTDataView.Find(dr("ID_BENEF"))

                ' A beneficiary missing from the account counts is treated as having a single
                ' account.
                If intPositionRecherche <> -1 Then

                    intNbComptes = CInt(tofDOMICILIATIONSCTDataView.Item(intPositionRecherche).Item("NBCOMPTES"))

                Else

                    intNbComptes = 1

                End If

                ''*** Nombre de Groupes Beneficiaires par ID ****
                intPositionRecherche = tofGroupeSCTDataView.Find(dr("ID_BENEF"))
                intNbGroupes = 0

                If intPositionRecherche <> -1 Then

                    intNbGroupes = CInt(tofGroupeSCTDataView.Item(intPositionRecherche).Item("NBGROUPES"))

                Else

                    intNbGroupes = 0

                End If


                ' One account shows the real bank, agency and formatted IBAN with IMAGE "0".
                ' Several show placeholders with IMAGE "1". For example, NBCOMPTES = 3 gives
                ' DOB_AGENCE "-- Multiples (3 comptes) --".
                If intNbComptes <= 1 Then

                    drv("ID_BENEF") = dr("ID_BENEF")
                    drv("IMAGE") = "0"
                    drv("BENEF_CODE") = dr("BENEF_CODE")
                    drv("BENEF_RS") = dr("BENEF_RS")

                    drv("BENEF_CODEPAYS") = dr("BENEF_CODEPAYS")
                    drv("BQE_NOM") = dr("BQE_NOM")
                    drv("DOB_AGENCE") = dr("DOB_AGENCE")
                    ' A null IBAN is stored as an empty string instead of being passed to the
                    ' formatter.
                    If dr("DOB_IBAN") IsNot System.DBNull.Value Then
                        drv("DOB_IBAN") = GeneralFormaterIbanBban(dr("DOB_IBAN"), 1, "FR")
                    Else
                        drv("DOB_IBAN") = ""
                    End If


                    ' With one group, NOM_GROUPE takes the FIRST repère from the main query; with
                    ' several it shows "-- Multiples --". With none it is left at the new row's
                    ' default.
                    If intNbGroupes > 0 Then

                        drv("NOM_GROUPE") = If(intNbGroupes = 1, dr("BENEF_REPERE"), "-- Multiples --")

                    End If

                Else

                    drv("ID_BENEF") = dr("ID_BENEF")
                    drv("IMAGE") = "1"
                    drv("BENEF_CODE") = dr("BENEF_CODE")
                    drv("BENEF_RS") = dr("BENEF_RS")
                    drv("BENEF_CODEPAYS") = dr("BENEF_CODEPAYS")
                    drv("BQE_NOM") = "-- Multiples --"

                    drv("DOB_AGENCE") = "-- Multiples (" & intNbComptes & " comptes) --"
                    drv("DOB_IBAN") = "-- Multiples --"

                    ' Same group rule as the single-account branch.
                    If intNbGroupes > 0 Then

                        drv("NOM_GROUPE") = If(intNbGroupes = 1, dr("BENEF_REPERE"), "-- Multiples --")

                    End If

                End If

                TryCast(gcFrame2SCTBeneficiaires.DataSource, DataView).Table.Rows.Add(drv)

                ''** Mise à jours de l'information de sélection
                If CInt(drv("ID_BENEF")) = gintIdElementSelectionne Then
                    ' Same selection capture as for pending transfers, keyed on ID_BENEF.
                    intPositionDeLaLigneACharger = TryCast(gcFrame2SCTBeneficiaires.DataSource, DataView).Table.Rows.IndexOf(drv)
                    bln = True
                End If
                ' nbLignes counts the rows added and is the number shown in the status message.
                nbLignes += 1

            Next

            TryCast(gcFrame2SCTBeneficiaires.DataSource, DataView).Table.EndLoadData()
            blnGrilleEnCoursDeChargement = False
        End If

        ' An empty table shows the panel, clears the selection and exits before the status count
        ' and detail refresh.
        If TryCast(gcFrame2SCTBeneficiaires.DataSource, DataView).Table.Rows.Count = 0 Then

            DataGridAfficherPanelAucunElements(True, gcFrame2SCTBeneficiaires, "Aucun élément sélectionné.", True)
            gintIdElementSelectionne = -1

            StatusBar.StatusBarChangerTexte(TurboDLL.General.Traduire("Aucun élément sélectionné."), Brushes.Red, Nothing, False, False)

            Exit Sub


        Else

            DataGridAfficherPanelAucunElements(False, gcFrame2SCTBeneficiaires, "Aucun élément sélectionné.", True)

        End If

        If blnAucunElement = True Then

            StatusBar.StatusBarChangerTexte(TurboDLL.General.Traduire("Aucun élément sélectionné."), Brushes.Red, Nothing, False, False)
            Toolbar1.ToolbarActiverBouton("PREPARER_REMISE", False)
            Exit Sub

        End If

        ' Selection is restored as for pending transfers: the first visible row when nothing was
        ' selected, else the saved row only if it was found.
        If gintIdElementSelectionne = -1 Then

            DataGridSelectionnerPremiereLigneVisible(gvFrame2SCTBeneficiaires)
        Else

            If bln = True Then
                gvFrame2SCTBeneficiaires.FocusedRowHandle = gvFrame2SCTBeneficiaires.GetRowHandle(intPositionDeLaLigneACharger)
                gvFrame2SCTBeneficiaires.SelectRow(gvFrame2SCTBeneficiaires.GetRowHandle(intPositionDeLaLigneACharger))
            End If
        End If
        ' Stores the focused beneficiary's ID so the next refill can restore it.
        gintIdElementSelectionne = gvFrame2SCTBeneficiaires.GetFocusedRowCellValue("ID_BENEF")

        ' Reports only the beneficiary count; no amount total exists for this grid.
        strMessageInformation = nbLignes & " " & TurboDLL.General.Traduire("bénéficiaire(s)") & " " & TurboDLL.General.Traduire("disponible(s)") & "."
        StatusBar.StatusBarChangerTexte(strMessageInformation, Brushes.Black, Nothing, False, False)

        ' Refreshes the detail area for the focused beneficiary; reached only when the grid has
        ' rows.
        DetailMAJDetail()


        Exit Sub

    End Sub

End Module
