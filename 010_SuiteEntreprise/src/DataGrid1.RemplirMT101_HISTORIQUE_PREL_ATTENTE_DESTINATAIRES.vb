' Loads three DevExpress grids from database queries: the history of transfer batches, the direct
' debits that are still pending, and the recipients available to direct debits. Each routine
' fetches rows into the shared DataTableGrid, using its own default query when no SQL text is
' passed. It copies each row into a new row of the DataTable behind the grid's DataView, reshaping
' columns on the way. It then shows or hides the "no element" panel, restores the focus on the row
' whose key equals gintIdElementSelectionne and writes the status bar text. Where rows exist, it
' calls DetailMAJDetail only after gintIdElementSelectionne has been updated from the focused row.
Imports ADODB
Imports TurboDLL
Imports ControlUtil
Imports DevExpress.XtraCharts
Imports DevExpress
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrinting.Export.Pdf
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.Utils.Menu
Partial Module DataGrid1

    ''' <summary>
    ''' Builds the transfer-batch history grid: one row per batch, with the sender domiciliation's
    ''' name and formatted IBAN looked up by DOS_CODE, the currency found per batch, and a type
    ''' label taken from REV_RFT. A caller-supplied query must return REV_NUM, REV_CREATION,
    ''' REV_DATE, NB_VIREMENTS, REV_BANQUE, REV_REFERENCE, DOS_CODE, VIR_MONTANT and REV_RFT,
    ''' because the loop reads every one of these columns.
    ''' </summary>
    Public Sub DatagridRemplirRafraichirDatagridMT101_HISTORIQUE(Optional ByVal strRequeteSQL As String = Nothing)

        Dim drDRV_DATAROW As DataRow = Nothing
        Dim blnAucunElementTrouve As Boolean = False
        Dim strRequete As String = ""

        Dim DernierID As Integer = 0
        Dim DernierRowIndex As Integer = 0
        Dim intFoncti As Integer = 0

        Dim strCurrentSql As String
        Dim dtEtab As DataTable
        Dim dtDateSepaPrev As DataTable
        ' Création d'un nouveau row
        Dim drVirement As DataRow
        Dim DVDestin As DataView
        Dim dvDateSepaPrev As DataView

        Dim intRowHandleDataSet As Integer

        Dim booFound As Boolean = False

        blnAucunElementTrouve = False

        DernierID = 0
        DernierRowIndex = 0
        intFoncti = 0

        ' intFoncti becomes the REV_RFT filter of the default query: -1 when the MT101 module is
        ' selected and 0 for the internal-transfer module. For any other module it keeps its
        ' initial 0.
        If gstrModuleSelectionne = AccesModules.ListeModule.ModuleMT101.ValeurModule Then
            intFoncti = -1
        ElseIf gstrModuleSelectionne = AccesModules.ListeModule.ModuleVIRINT.ValeurModule Then
            intFoncti = 0
        End If

        ' In VB a String compared with = Nothing is also True for "", so passing an empty string
        ' falls back to the default query exactly as omitting the argument does.
        If strRequeteSQL = Nothing Then
            strRequete = "SELECT FIRST(REMISE_Virement.REV_NUM) AS REV_NUM, FIRST(REMISE_Virement.REV_CREATION) AS REV_CREATION, FIRST(REMISE_Virement.REV_DATE) AS REV_DATE, Sum(Virement.VIR_MONTANT) AS VIR_MONTANT, COUNT(REMISE_Virement.REV_NUM) AS NB_VIREMENTS, FIRST(REMISE_Virement.REV_REFERENCE) AS REV_REFERENCE, FIRST(REMISE_Virement.DOS_CODE) AS DOS_CODE, FIRST(REMISE_Virement.REV_BANQUE) AS REV_BANQUE, FIRST(REMISE_VIREMENT.REV_RFT) AS REV_RFT FROM REMISE_VIREMENT, VIREMENT WHERE Virement.REV_NUM=REMISE_Virement.REV_NUM AND REMISE_Virement.REV_NUM IS NOT NULL AND REV_MODULE=0 AND REV_RFT=" & intFoncti & " AND Virement.SOC_CODE=" & gintSocieteSelectionne & " GROUP BY Virement.REV_NUM ORDER BY FIRST(REMISE_Virement.REV_CREATION);"
        End If

        If strRequeteSQL = Nothing Then
            DataTableGrid = BaseDeDonnees.RecupererDonneesBase(strRequete, AccesModules.ListeModule.ModuleMT101.BDD(), True, Nothing, -1, Nothing, Nothing)
        Else
            DataTableGrid = BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, AccesModules.ListeModule.ModuleMT101.BDD(), True, Nothing, -1, Nothing, Nothing)
        End If

        dtEtab = New DataTable
        dtDateSepaPrev = New DataTable

        strCurrentSql = ""
        ' Fetches the company's domiciliations from the company database rather than the MT101
        ' one. The batch rows only carry DOS_CODE, so this table supplies the name, IBAN, IBAN
        ' type and country code shown in the grid.
        strRequete = "SELECT DOMICILIATION_SOCIETE.DOS_INTITULE AS DOS_INTITULE, DOMICILIATION_SOCIETE.DOS_IBAN AS DOS_IBAN, DOMICILIATION_SOCIETE.DOS_CODEPAYS AS DOS_CODEPAYS, DOMICILIATION_SOCIETE.DOS_TYPE AS DOS_TYPE, DOMICILIATION_SOCIETE.DOS_CODE FROM DOMICILIATION_SOCIETE WHERE DOMICILIATION_SOCIETE.SOC_CODE= " & gintSocieteSelectionne & ";"
        dtEtab = BaseDeDonnees.RecupererDonneesBase(strRequete, AccesModules.ListeModule.ModuleSociete.BDD(), True, Nothing, -1, Nothing, Nothing)
        DVDestin = New DataView(dtEtab)
        ' DataView.Find searches on the Sort key, so this sort on DOS_CODE must be set before the
        ' Find calls in the loop.
        DVDestin.Sort = "DOS_CODE"
        ' Yields one row per distinct (REV_NUM, VIR_DEVISE) pair over the whole VIREMENT table,
        ' with no company filter. The number of rows for a batch is therefore its number of
        ' distinct currencies.
        strCurrentSql = "SELECT VIR_DEVISE, First(VIR_NBDECIMALE) AS VIR_NBDECIMALE, REV_NUM FROM VIREMENT GROUP BY REV_NUM, VIR_DEVISE"

        dtDateSepaPrev = BaseDeDonnees.RecupererDonneesBase(strCurrentSql, AccesModules.ListeModule.ModuleMT101.BDD(), True, Nothing, -1, Nothing, Nothing)
        dvDateSepaPrev = New DataView(dtDateSepaPrev)
        dvDateSepaPrev.Sort = "REV_NUM"

        If Not DataTableGrid Is Nothing Then
            ' BeginLoadData suspends notifications, index maintenance and constraints on the
            ' grid's table until EndLoadData. blnGrilleEnCoursDeChargement stays True for the same
            ' span. New rows are added to whatever the table already holds.
            DirectCast(gcFrame2MT101Historique.DataSource, DataView).Table.BeginLoadData()
            blnGrilleEnCoursDeChargement = True

            For Each drDRV_DATAROW In DataTableGrid.Rows

                If Not dtEtab Is Nothing Then

                    'Recherche de la valeur de rupture; retourne l'index si trouvé, -1 sinon
                    intRowHandleDataSet = DVDestin.Find(drDRV_DATAROW.Item("DOS_CODE"))

                    'Si OK, poursuivre le traitement; sinon ne rien faire
                    If intRowHandleDataSet <> -1 Then

                        ' A batch whose DOS_CODE has no matching domiciliation for the selected
                        ' company reaches neither this line nor the grid, and cannot become the
                        ' focused row.
                        drVirement = DirectCast(gcFrame2MT101Historique.DataSource, DataView).Table.NewRow()
                        drVirement("REV_NUM") = drDRV_DATAROW.Item("REV_NUM")
                        drVirement("REV_CREATION") = drDRV_DATAROW.Item("REV_CREATION")
                        drVirement("REV_DATE") = drDRV_DATAROW.Item("REV_DATE")
                        drVirement("NB_VIREMENTS") = drDRV_DATAROW.Item("NB_VIREMENTS")
                        drVirement("REV_BANQUE") = drDRV_DATAROW.Item("REV_BANQUE")
                        drVirement("DOS_INTITULE") = DVDestin.Item(intRowHandleDataSet)("DOS_INTITULE")

                        ' Si on trouve IBAN, type et code pays
                        If Not DVDestin(intRowHandleDataSet)("DOS_IBAN") Is DBNull.Value _
                                AndAlso DirectCast(DVDestin(intRowHandleDataSet)("DOS_IBAN"), String) <> "" _
                                AndAlso Not DVDestin(intRowHandleDataSet)("DOS_TYPE") Is DBNull.Value _
                                AndAlso DirectCast(DVDestin(intRowHandleDataSet)("DOS_TYPE"), String) <> "" _
                                AndAlso Not DVDestin(intRowHandleDataSet)("DOS_CODEPAYS") Is DBNull.Value _
                                AndAlso DirectCast(DVDestin(intRowHandleDataSet)("DOS_CODEPAYS"), String) <> "" Then

                            ' The IBAN is formatted only when DOS_IBAN, DOS_TYPE and DOS_CODEPAYS
                            ' are all non-null and non-empty. DOS_TYPE is read as a String and
                            ' then converted with CInt, so it must hold numeric text.
                            drVirement("VIR_IBAN") = General.GeneralFormaterIbanBban(CStr(DVDestin.Item(intRowHandleDataSet)("DOS_IBAN")), CInt(DVDestin.Item(intRowHandleDataSet)("DOS_TYPE")), CStr(DVDestin.Item(intRowHandleDataSet)("DOS_CODEPAYS")))
                        Else
                            drVirement("VIR_IBAN") = ""
                        End If
                        drVirement("REV_REFERENCE") = drDRV_DATAROW.Item("REV_REFERENCE")

                        If Not dtDateSepaPrev Is Nothing Then
                            ' The filter "REV_NUM=" plus the number is a numeric comparison. A
                            ' batch numbered 42, for example, gives "REV_NUM=42" and returns one
                            ' row per currency used in that batch.
                            Dim arrDevise() As DataRow = dtDateSepaPrev.Select("REV_NUM=" & drDRV_DATAROW("REV_NUM").ToString)
                            Dim tarrlen As Integer = 0

                            If Not arrDevise Is Nothing Then
                                tarrlen = arrDevise.Length
                            End If

                            ' When the batch has no currency rows, VIR_NBDECIMALE, VIR_DEVISE and
                            ' VIR_MONTANT keep the defaults of the new row.
                            If tarrlen <> 0 Then
                                ' The decimal count is taken from the first currency row even when
                                ' the batch mixes currencies.
                                drVirement("VIR_NBDECIMALE") = arrDevise(0)("VIR_NBDECIMALE")

                                Select Case tarrlen

                                    ' Qu'une seule devise
                                    Case 1
                                        drVirement("VIR_DEVISE") = arrDevise(0)("VIR_DEVISE")
                                        drVirement("VIR_MONTANT") = drDRV_DATAROW.Item("VIR_MONTANT")


                                    ' With two or more currencies, the summed VIR_MONTANT would
                                    ' add amounts in different currencies. The grid therefore
                                    ' shows "-- Multiples --" with an amount of 0 instead of the
                                    ' query's sum.
                                    Case Is > 1
                                        drVirement("VIR_DEVISE") = "-- Multiples --"
                                        drVirement("VIR_MONTANT") = 0

                                    Case Else
                                        drVirement("VIR_DEVISE") = ""
                                        drVirement("VIR_MONTANT") = 0

                                End Select

                            End If

                        End If

                        ' A true REV_RFT gives the translated "MT101" label and a false one gives
                        ' "Vir Int.". With the default query every row shares one REV_RFT value,
                        ' because the query filters on intFoncti.
                        If CBool(drDRV_DATAROW("REV_RFT")) Then
                            drVirement("TYPE_VIREMENT") = TurboDLL.General.Traduire("MT101")
                        Else
                            drVirement("TYPE_VIREMENT") = TurboDLL.General.Traduire("Vir Int.")
                        End If

                        DirectCast(gcFrame2MT101Historique.DataSource, DataView).Table.Rows.Add(drVirement)
                        ' Remembers the table index of the row matching the previously selected
                        ' batch, so that focus can be restored after loading. When several rows
                        ' match, the last one wins.
                        If CInt(drVirement("REV_NUM")) = gintIdElementSelectionne Then
                            DernierRowIndex = DirectCast(gcFrame2MT101Historique.DataSource, DataView).Table.Rows.IndexOf(drVirement)
                            booFound = True
                        End If
                    End If
                End If
            Next
            DirectCast(gcFrame2MT101Historique.DataSource, DataView).Table.EndLoadData()
            blnGrilleEnCoursDeChargement = False
        End If

        ' The count covers every row in the grid's table, not only the rows added by this call.
        ' The empty branch resets gintIdElementSelectionne to -1, so the next refresh falls back
        ' to the first visible row.
        If DirectCast(gcFrame2MT101Historique.DataSource, DataView).Table.Rows.Count = 0 Then

            DataGridAfficherPanelAucunElements(True, gcFrame2MT101Historique, "Aucun élément sélectionné.", True)
            gintIdElementSelectionne = -1

            StatusBar.StatusBarChangerTexte(TurboDLL.General.Traduire("Aucun élément sélectionné."), Brushes.Red, Nothing, False, False)

        Else

            DataGridAfficherPanelAucunElements(False, gcFrame2MT101Historique, "Aucun élément sélectionné.", True)

            ' With no previous selection, the first visible row is focused. Otherwise
            ' DernierRowIndex is converted from a data-source index to a view row handle, because
            ' sorting or grouping in the view can place that row elsewhere. booFound is not
            ' consulted here, so an unmatched id keeps DernierRowIndex at 0.
            If gintIdElementSelectionne = -1 Then
                DataGridSelectionnerPremiereLigneVisible(gvFrame2MT101Historique)
            Else
                gvFrame2MT101Historique.FocusedRowHandle = gvFrame2MT101Historique.GetRowHandle(DernierRowIndex)
                gvFrame2MT101Historique.SelectRow(gvFrame2MT101Historique.GetRowHandle(DernierRowIndex))

            End If

            ' The selection id is re-read from whichever row ended up focused, so it always names
            ' a batch present in the grid after this point.
            gintIdElementSelectionne = gvFrame2MT101Historique.GetFocusedRowCellValue("REV_NUM")

            ' RowCount counts the rows of the view, not of the underlying table, so the number
            ' reflects what the view currently shows.
            StatusBar.StatusBarChangerTexte(gvFrame2MT101Historique.RowCount & " " & TurboDLL.General.Traduire("remise(s) historisée(s)."), Brushes.Black, Nothing, False, False)

            DetailMAJDetail()
        End If

    End Sub

    ''' <summary>
    ''' Builds the pending direct-debit grid from PRELEVEMENT rows whose REP_NUM is null, for the
    ''' selected company. It totals the count and the amounts to build the status text, and it
    ''' enables the PREPARER_REMISE button only in the non-empty branch. A caller-supplied query
    ''' must return every PRE_* column read below, plus DEST_CODE.
    ''' </summary>
    Public Sub DatagridRemplirRafraichirDatagridPREL_PRELEVEMENT_EN_ATTENTE(Optional ByVal strRequeteSQL As String = Nothing)
        Dim drDRV_DATAROW As DataRow = Nothing
        Dim blnAucunElementTrouve As Boolean = False
        Dim strRequete As String = ""
        Dim dblResultat(1) As Double
        Dim intQuantite As Integer = 0
        Dim strSomme As String
        Dim DernierID As Integer = 0
        Dim DernierRowIndex As Integer = 0
        Dim booFound As Boolean = False

        blnAucunElementTrouve = False
        intQuantite = 0
        DernierID = 0
        DernierRowIndex = 0

        If strRequeteSQL = Nothing Then
            ' The query aliases ID_DEST as Images, but that column is never copied. The grid's
            ' IMAGE column is set to the constant 0 instead.
            strRequete = "SELECT Prelevement.PRE_NUM, Prelevement.ID_DEST AS Images, Prelevement.DEST_CODE, Prelevement.PRE_RS, Prelevement.PRE_MONTANT, Prelevement.PRE_EXECUTION, Prelevement.PRE_LIBELLE, Prelevement.PRE_REF,  PRELEVEMENT.PRE_AGENCE, PRELEVEMENT.PRE_CG, PRELEVEMENT.PRE_COMPTE, PRELEVEMENT.PRE_CB, PRELEVEMENT.PRE_CLERIB, Prelevement.PRE_REPERE FROM PRELEVEMENT WHERE Prelevement.REP_NUM IS NULL AND Prelevement.SOC_CODE=" & gintSocieteSelectionne & ";"

        End If

        If strRequeteSQL = Nothing Then
            DataTableGrid = BaseDeDonnees.RecupererDonneesBase(strRequete, AccesModules.ListeModule.ModulePrelevement.BDD(), True, Nothing, -1, Nothing, Nothing)
        Else
            DataTableGrid = BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, AccesModules.ListeModule.ModulePrelevement.BDD(), True, Nothing, -1, Nothing, Nothing)
        End If

        If Not DataTableGrid Is Nothing Then


            DirectCast(gcFrame2PrelEnAttente.DataSource, DataView).Table.BeginLoadData()
            blnGrilleEnCoursDeChargement = True


            For Each drDRV_DATAROW In DataTableGrid.Rows

                ' Création d'un nouveau row on ajoute les libelles du prelevement
                Dim drPrelevement As DataRow
                drPrelevement = DirectCast(gcFrame2PrelEnAttente.DataSource, DataView).Table.NewRow()

                ' Incrémentation de la quantité
                dblResultat(0) = dblResultat(0) + 1

                drPrelevement("PRE_NUM") = drDRV_DATAROW.Item("PRE_NUM")
                drPrelevement("IMAGE") = 0
                drPrelevement("DEST_CODE") = drDRV_DATAROW.Item("DEST_CODE")
                drPrelevement("PRE_RS") = drDRV_DATAROW.Item("PRE_RS")
                drPrelevement("PRE_MONTANT") = drDRV_DATAROW.Item("PRE_MONTANT")

                ' dblResultat(0) accumulates the row count and dblResultat(1) the sum of
                ' PRE_MONTANT. Because CDbl is applied to each amount, a null amount in the data
                ' stops the loop with an exception.
                dblResultat(1) = dblResultat(1) + CDbl(drDRV_DATAROW.Item("PRE_MONTANT"))

                drPrelevement("PRE_EXECUTION") = drDRV_DATAROW.Item("PRE_EXECUTION")
                drPrelevement("PRE_LIBELLE") = drDRV_DATAROW.Item("PRE_LIBELLE")
                drPrelevement("PRE_REF") = drDRV_DATAROW.Item("PRE_REF")
                drPrelevement("PRE_AGENCE") = drDRV_DATAROW.Item("PRE_AGENCE")
                drPrelevement("PRE_CG") = drDRV_DATAROW.Item("PRE_CG")
                drPrelevement("PRE_COMPTE") = drDRV_DATAROW.Item("PRE_COMPTE")
                drPrelevement("PRE_CB") = drDRV_DATAROW.Item("PRE_CB")
                drPrelevement("PRE_CLERIB") = drDRV_DATAROW.Item("PRE_CLERIB")
                ' A null PRE_REPERE is stored as an empty string, so the grid never receives
                ' DBNull in that column.
                drPrelevement("PRE_REPERE") = IIf(drDRV_DATAROW.Item("PRE_REPERE") Is DBNull.Value, "", drDRV_DATAROW.Item("PRE_REPERE"))
                DirectCast(gcFrame2PrelEnAttente.DataSource, DataView).Table.Rows.Add(drPrelevement)
                ' Records the index of the debit that was selected before the refresh, so it can
                ' be refocused once all rows are loaded.
                If CInt(drPrelevement("PRE_NUM")) = gintIdElementSelectionne Then
                    DernierRowIndex = DirectCast(gcFrame2PrelEnAttente.DataSource, DataView).Table.Rows.IndexOf(drPrelevement)
                    booFound = True
                End If

            Next

            DirectCast(gcFrame2PrelEnAttente.DataSource, DataView).Table.EndLoadData()
            blnGrilleEnCoursDeChargement = False

        End If


        ' When the table is empty, only the panel, the id and the status text change.
        ' PREPARER_REMISE is not touched in this branch.
        If DirectCast(gcFrame2PrelEnAttente.DataSource, DataView).Table.Rows.Count = 0 Then

            DataGridAfficherPanelAucunElements(True, gcFrame2PrelEnAttente, "Aucun élément sélectionné.", True)
            gintIdElementSelectionne = -1
            StatusBar.StatusBarChangerTexte(TurboDLL.General.Traduire("Aucun élément sélectionné."), Brushes.Red, Nothing, False, False)

        Else
            DataGridAfficherPanelAucunElements(False, gcFrame2PrelEnAttente, "Aucun élément sélectionné.", True)
            If blnAucunElementTrouve = True Then
                StatusBar.StatusBarChangerTexte(TurboDLL.General.Traduire("Aucun élément sélectionné."), Brushes.Red, Nothing, False, False)
                Toolbar1.ToolbarActiverBouton("PREPARER_REMISE", False)
            Else
                If gintIdElementSelectionne = -1 Then
                    DataGridSelectionnerPremiereLigneVisible(gvFrame2PrelEnAttente)
                Else
                    ' Focus moves only when the previously selected debit was found. Otherwise the
                    ' view keeps its current focus, and the id below is read from that row.
                    If booFound = True Then
                        gvFrame2PrelEnAttente.FocusedRowHandle = gvFrame2PrelEnAttente.GetRowHandle(DernierRowIndex)
                        gvFrame2PrelEnAttente.SelectRow(gvFrame2PrelEnAttente.GetRowHandle(DernierRowIndex))
                    End If
                End If
                ' Stores the key of the focused debit so later actions and the next refresh target
                ' the same row.
                gintIdElementSelectionne = gvFrame2PrelEnAttente.GetFocusedRowCellValue("PRE_NUM")

                ' The count and total come from this call's rows only. For example, three debits
                ' of 10, 20.5 and 5 give dblResultat = {3, 35.5}, and 35.5 is passed to
                ' FormaterMontant with 2 decimals, followed by " EUR. ".
                strSomme = dblResultat(0) & " " & TurboDLL.General.Traduire("prélèvement(s) sélectionné(s) pour un montant total de") & " " & FormaterMontant(dblResultat(1), 2) & " EUR. "
                ' When gblnAfficherEquivalent is set, the status text adds the total multiplied by
                ' ValeurEuro, labelled FRF. With 35.5 and ValeurEuro = 6.55957, for instance, the
                ' value passed is 232.8647...
                If gblnAfficherEquivalent Then
                    strSomme = strSomme & TurboDLL.General.Traduire("Equivalent à") & " " & FormaterMontant(dblResultat(1) * ValeurEuro, 2) & " FRF."
                End If
                StatusBar.StatusBarChangerTexte(strSomme, Brushes.Black, Nothing, False, False)
                ' The button is enabled only on this non-empty path and is left unchanged when the
                ' grid is empty.
                Toolbar1.ToolbarActiverBouton("PREPARER_REMISE", True)
                DetailMAJDetail()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Builds the recipient grid for the selected company: one row per ID_DEST, with a second query
    ''' counting each recipient's domiciliations. Recipients with more than one account show
    ''' placeholder agency and RIB text and image 1 instead of a single account's details. A
    ''' caller-supplied query must return ID_DEST, DEST_CODE, DEST_RS, DOD_AGENCE and RIB.
    ''' </summary>
    Public Sub DatagridRemplirRafraichirDatagridPREL_DESTINATAIRES(Optional ByVal strRequeteSQL As String = Nothing)
        Dim drDRV_DATAROW As DataRow = Nothing
        Dim blnAucunElementTrouve As Boolean = False
        Dim intQuantite As Integer = 0
        Dim nbdestinataires As Integer = 0
        Dim strRequeteGroup As String = ""
        Dim strRequete As String = ""

        Dim DernierID As Integer = 0
        Dim DernierRowIndex As Integer = 0
        Dim booFound As Boolean = False


        Dim dtCpt As DataTable
        Dim dvCpt As DataView
        Dim intRowHandleDataSet As Integer

        ' Création d'un nouveau row

        blnAucunElementTrouve = False
        nbdestinataires = 0
        DernierID = 0
        DernierRowIndex = 0



        If strRequeteSQL = Nothing Then
            ' Grouping by ID_DEST with FIRST() keeps one agency and one RIB per recipient even
            ' when it has several domiciliations. The RIB is the bank, branch, account and key
            ' fields joined with single spaces.
            strRequete = "SELECT DESTINATAIRE.ID_DEST, First(DESTINATAIRE.ID_DEST) AS Images, FIRST(DESTINATAIRE.DEST_CODE) As DEST_CODE, First(DESTINATAIRE.DEST_RS) AS DEST_RS, First(DOMICILIATION_DESTINATAIRE.DOD_AGENCE) AS DOD_AGENCE, First((DOMICILIATION_DESTINATAIRE.DOD_CB+' '+DOMICILIATION_DESTINATAIRE.DOD_CG+' '+DOMICILIATION_DESTINATAIRE.DOD_COMPTE+' '+DOMICILIATION_DESTINATAIRE.DOD_CLERIB)) AS RIB FROM DESTINATAIRE, DOMICILIATION_DESTINATAIRE, SOCIETE_DESTINATAIRE WHERE ((DOMICILIATION_DESTINATAIRE.ID_DEST=DESTINATAIRE.ID_DEST) AND (SOCIETE_DESTINATAIRE.ID_DEST=DESTINATAIRE.ID_DEST) AND (SOCIETE_DESTINATAIRE.SOC_CODE=" & gintSocieteSelectionne & ")) GROUP BY DESTINATAIRE.ID_DEST;"


        End If

        If strRequeteSQL = Nothing Then
            DataTableGrid = BaseDeDonnees.RecupererDonneesBase(strRequete, AccesModules.ListeModule.ModulePrelevement.BDD(), True, Nothing, -1, Nothing, Nothing)
        Else
            DataTableGrid = BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, AccesModules.ListeModule.ModulePrelevement.BDD(), True, Nothing, -1, Nothing, Nothing)
        End If

        ' Counts the domiciliations per recipient under the same joins and company filter as the
        ' default query. This lets the loop tell single-account recipients from multi-account
        ' ones.
        strRequeteGroup = "SELECT DESTINATAIRE.ID_DEST As ID_DEST, Count(DOMICILIATION_DESTINATAIRE.DOD_CODE) As NBCOMPTES FROM DESTINATAIRE, DOMICILIATION_DESTINATAIRE, SOCIETE_DESTINATAIRE WHERE DOMICILIATION_DESTINATAIRE.ID_DEST=DESTINATAIRE.ID_DEST AND SOCIETE_DESTINATAIRE.ID_DEST=DESTINATAIRE.ID_DEST AND SOCIETE_DESTINATAIRE.SOC_CODE=" & gintSocieteSelectionne & " GROUP BY DESTINATAIRE.ID_DEST;"

        dtCpt = New DataTable
        dtCpt = BaseDeDonnees.RecupererDonneesBase(strRequeteGroup, AccesModules.ListeModule.ModulePrelevement.BDD(), True, Nothing, -1, Nothing, Nothing)
        dvCpt = New DataView(dtCpt)
        ' The sort on ID_DEST is what lets dvCpt.Find below locate a recipient's count.
        dvCpt.Sort = "ID_DEST"

        If Not DataTableGrid Is Nothing Then

            DirectCast(gcFrame2PrelDestinataires.DataSource, DataView).Table.BeginLoadData()
            blnGrilleEnCoursDeChargement = True

            For Each drDRV_DATAROW In DataTableGrid.Rows

                ' Création d'un nouveau row
                Dim drVirement As DataRow
                drVirement = DirectCast(gcFrame2PrelDestinataires.DataSource, DataView).Table.NewRow()

                ' A recipient absent from the count table is treated as having exactly one account
                ' and is shown with its own agency and RIB.
                intRowHandleDataSet = dvCpt.Find(drDRV_DATAROW.Item("ID_DEST"))

                If intRowHandleDataSet <> -1 Then

                    nbdestinataires = dvCpt.Item(intRowHandleDataSet)("NBCOMPTES")

                Else
                    nbdestinataires = 1

                End If

                ' Despite its name, nbdestinataires holds the account count of the current
                ' recipient, not a number of recipients.
                If nbdestinataires <= 1 Then

                    drVirement("ID_DEST") = drDRV_DATAROW.Item("ID_DEST")
                    drVirement("IMAGE") = 0
                    drVirement("DEST_CODE") = drDRV_DATAROW.Item("DEST_CODE")
                    drVirement("DEST_RS") = drDRV_DATAROW.Item("DEST_RS")
                    drVirement("DOD_AGENCE") = drDRV_DATAROW.Item("DOD_AGENCE")
                    drVirement("RIB") = drDRV_DATAROW.Item("RIB")


                Else

                    drVirement("ID_DEST") = drDRV_DATAROW.Item("ID_DEST")
                    ' DataTable column lookup ignores case when there is no exact match, so
                    ' "Image" here sets the same IMAGE column as the single-account branch.
                    drVirement("Image") = 1
                    drVirement("DEST_CODE") = drDRV_DATAROW.Item("DEST_CODE")
                    drVirement("DEST_RS") = drDRV_DATAROW.Item("DEST_RS")
                    ' A recipient with 3 domiciliations, for example, shows "-- Multiples (3
                    ' comptes) --" as its agency and "-- Multiples --" as its RIB.
                    drVirement("DOD_AGENCE") = "-- Multiples (" & nbdestinataires & " comptes) --"
                    drVirement("RIB") = "-- Multiples --"

                End If

                DirectCast(gcFrame2PrelDestinataires.DataSource, DataView).Table.Rows.Add(drVirement)

                ' Remembers where the previously selected recipient landed, so focus can return to
                ' it after loading.
                If CInt(drVirement("ID_DEST")) = gintIdElementSelectionne Then
                    DernierRowIndex = DirectCast(gcFrame2PrelDestinataires.DataSource, DataView).Table.Rows.IndexOf(drVirement)
                    booFound = True
                End If

                ' Affectation de la quantité
                intQuantite = intQuantite + 1
            Next
            DirectCast(gcFrame2PrelDestinataires.DataSource, DataView).Table.EndLoadData()
            blnGrilleEnCoursDeChargement = False
        End If


        ' This check counts the whole table, while the status text further down uses intQuantite,
        ' which counts only the rows added by this call.
        If DirectCast(gcFrame2PrelDestinataires.DataSource, DataView).Table.Rows.Count = 0 Then

            DataGridAfficherPanelAucunElements(True, gcFrame2PrelDestinataires, "Aucun élément sélectionné.", True)
            gintIdElementSelectionne = -1

            StatusBar.StatusBarChangerTexte(TurboDLL.General.Traduire("Aucun élément sélectionné."), Brushes.Red, Nothing, False, False)

        Else

            DataGridAfficherPanelAucunElements(False, gcFrame2PrelDestinataires, "Aucun élément sélectionné.", True)

            If blnAucunElementTrouve = True Then
                StatusBar.StatusBarChangerTexte(TurboDLL.General.Traduire("Aucun élément sélectionné."), Brushes.Red, Nothing, False, False)
            Else
                If gintIdElementSelectionne = -1 Then
                    DataGridSelectionnerPremiereLigneVisible(gvFrame2PrelDestinataires)
                Else
                    If booFound = True Then
                        gvFrame2PrelDestinataires.FocusedRowHandle = gvFrame2PrelDestinataires.GetRowHandle(DernierRowIndex)
                        gvFrame2PrelDestinataires.SelectRow(gvFrame2PrelDestinataires.GetRowHandle(DernierRowIndex))
                    End If

                End If
                gintIdElementSelectionne = gvFrame2PrelDestinataires.GetFocusedRowCellValue("ID_DEST")
                ' The status text combines the per-call count with two separately translated
                ' words, for example "12 destinataire(s) disponible(s).".
                StatusBar.StatusBarChangerTexte(intQuantite & " " & TurboDLL.General.Traduire("destinataire(s)") & " " & TurboDLL.General.Traduire("disponible(s)") & ".", Brushes.Black, Nothing, False, False)
                DetailMAJDetail()
            End If
        End If

    End Sub

End Module
