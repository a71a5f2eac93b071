' Fills the three DevExpress grids of the SEPA B2B direct debit module (groups, pending debits,
' history) by copying database rows into the DataTable behind each grid's DataView. Each routine
' fetches rows through RecupererDonneesBase and copies them inside BeginLoadData/EndLoadData while
' blnGrilleEnCoursDeChargement is True. It then either shows the empty panel or restores the
' selection. The selection survives refreshes through the shared gintIdElementSelectionne: a row
' whose key equals it is refocused, -1 means take the first visible row, and afterwards the
' variable is overwritten with the focused row's key. The pending and history routines replace or
' clear the shared DataTableGrid and call DetailMAJDetail once rows exist, while the groups
' routine works on a local table.
Imports ADODB
Imports System.Object
Imports System.Threading.Thread
Imports VB = Microsoft.VisualBasic

Imports TurboDLL.Fichiers
Imports TurboDLL.General
Imports TurboDLL.Tva
Imports TurboDLL.Parametres
Imports TurboDLL.Images
Imports TurboDLL.ExportExcel
Imports TurboDLL.Emails
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.Documents
Imports TurboDLL.Divers
Imports TurboDLL.AccesModules

Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraBars
Imports DevExpress.XtraReports.Parameters

Partial Module DataGrid1

#Region "Frame 'SDD B2B - groupes'"
    ''' <summary>
    ''' Loads one grid row per group row returned by the optional query and shows the count and
    ''' summed amount in the status bar. Unlike the other two routines, the grid key DD_NUM is not
    ''' read from the data: it is the position of the row in this load, so selection is restored by
    ''' position.
    ''' </summary>
    Public Sub DatagridRemplirRafraichirDatagridSDD_B2B_GROUPES(Optional ByVal strRequeteSQL As String = Nothing)

        Dim blnTableauVide As Boolean = False
        Dim dt As DataTable
        Dim i As Integer
        Dim j As Integer
        Dim drNewRow As DataRow, drTemp As DataRow, drNewRowDD As DataRow
        Dim strSocNom As String
        Dim strTexteToolbar As String
        Dim tableauAjout(1) As Double
        tableauAjout(0) = 0
        tableauAjout(1) = 0
        i = 0
        dt = New DataTable
        j = 0
        Dim lngIndexGridSelectionne As Integer
        strSocNom = "Societe"
        Dim blnEnregSelectionnePresent As Boolean = False
        blnEnregSelectionnePresent = False
        Dim strSQL As String
        ' Comparing with Nothing also treats an empty string as no query, so "" skips the fetch
        ' and leaves dt as the empty table.
        If Not strRequeteSQL = Nothing Then
            dt = RecupererDonneesBase(strRequeteSQL, ListeModule.ModuleSEPADebitDirectB2B.BDD, True, Nothing, -1, Nothing, Nothing)
        End If
        ' Runs on dt before any row is copied, so the copy loop below sees dt as this call leaves
        ' it.
        DatagridRestaurerMontantsGroupes(dt)

        ' New rows are read from dt. When no query is given, dt is the empty table created above
        ' and nothing is added.
        If Not dt Is Nothing Then
            ' BeginLoadData turns off notifications, index maintenance and constraint checks until
            ' EndLoadData, so the rows added in the loop are validated once at the end rather than
            ' one by one.
            DirectCast(gcFrame2SDD_B2BGroupes.DataSource, DataView).Table.BeginLoadData()
            blnGrilleEnCoursDeChargement = True
            For Each drTemp In dt.Rows
                drNewRow = DirectCast(gcFrame2SDD_B2BGroupes.DataSource, DataView).Table.NewRow

                ' tableauAjout(0) counts the rows copied and tableauAjout(1) sums their amounts;
                ' both feed the status bar text only.
                tableauAjout(0) = tableauAjout(0) + 1
                ' j starts at 0 and rises by one per row, so three group rows get DD_NUM 0, 1 and
                ' 2 whatever their DEST_CODE.
                drNewRow("DD_NUM") = j
                drNewRow("IMAGE") = 0
                drNewRow("SOC_NOM") = strSocNom
                'Fixées sur l'émetteur (Gérer le cas d'un mandat multi-émetteur)
                drNewRow("DEST_CODE") = drTemp("DEST_CODE")
                drNewRow("DD_RS") = drTemp("DEST_RS")
                'Fin fixées sur l'émetteur
                drNewRow("DD_MONTANT") = drTemp("DEST_MONTANT")
                drNewRow("DD_REPERE") = drTemp.Item("DEST_REPERE")
                drNewRow("DD_AGENCE") = drTemp.Item("DOD_AGENCE")
                ' The formatted IBAN goes to the display column and the raw value to DD_IBAN, so
                ' code that needs the unformatted account reads DD_IBAN.
                drNewRow("DD_IBAN_FORMAT") = GeneralFormaterIbanBban(drTemp.Item("DOD_IBAN"), 1, "FR")
                drNewRow("DD_IBAN") = drTemp.Item("DOD_IBAN")
                drNewRow("ID_DEST") = drTemp.Item("ID_DEST")
                drNewRow("DD_AD1") = drTemp.Item("DEST_AD1")
                drNewRow("DD_AD2") = drTemp.Item("DEST_AD2")
                drNewRow("SOC_CODE") = drTemp.Item("SOC_CODE")
                drNewRow("DOD_CODE") = drTemp.Item("DOD_CODE")
                drNewRow("DD_DEST_MAIL") = drTemp.Item("DEST_MAIL")
                drNewRow("DD_DEST_REF") = drTemp.Item("DEST_REF")
                drNewRow("DD_REF_ID") = drTemp.Item("DEST_REF_ID")
                drNewRow("DD_BQE_NOM") = drTemp.Item("BQE_NOM")
                drNewRow("DD_DEST_CODEPAYS") = drTemp.Item("DEST_CODEPAYS")
                drNewRow("DD_RI") = drTemp.Item("DEST_RI")
                drNewRow("DD_BQE_BIC") = drTemp.Item("BQE_BIC")
                drNewRow("DD_BQE_CODEPAYS") = drTemp.Item("BQE_CODEPAYS")
                drNewRow("ID_BANQUE") = drTemp.Item("ID_BANQUE")
                drNewRow("DD_ECO") = drTemp.Item("DEST_ECO")
                drNewRow("DD_CODEPAYS_BDF") = drTemp.Item("DEST_CODEPAYS_BDF")
                drNewRow("DD_MANDAT_REF") = drTemp.Item("MANDAT_REF")
                drNewRow("DD_ETAT_MANDAT") = drTemp.Item("ETAT_MANDAT")
                drNewRow("DD_MANDAT_DATE_SIGN") = drTemp.Item("MANDAT_DATE_SIGN")
                drNewRow("DD_DEST_TYPE_JURIDIQUE") = drTemp.Item("DEST_TYPE_JURIDIQUE")
                drNewRow("DD_MIGRATION") = drTemp.Item("MIGRATION")
                drNewRow("DD_MIGRATION_EFFECTUEE") = drTemp.Item("MIGRATION_EFFECTUEE")
                drNewRow("MANDAT_ICS") = drTemp.Item("MANDAT_ICS")

                ' CDbl needs a value it can convert, so a row with a null DEST_MONTANT stops the
                ' loop with a cast error. Example: amounts 10, 20.5 and 5 give tableauAjout = {3,
                ' 35.5}.
                tableauAjout(1) = tableauAjout(1) + CDbl(drTemp("DEST_MONTANT"))
                j = j + 1
                DirectCast(gcFrame2SDD_B2BGroupes.DataSource, DataView).Table.Rows.Add(drNewRow)
                ' The key is compared after Rows.Add so that IndexOf returns the row's position in
                ' the table. GetRowHandle later turns that data source index into a view row
                ' handle.
                If CInt(drNewRow("DD_NUM")) = gintIdElementSelectionne Then
                    lngIndexGridSelectionne = DirectCast(gcFrame2SDD_B2BGroupes.DataSource, DataView).Table.Rows.IndexOf(drNewRow)
                    blnEnregSelectionnePresent = True
                End If
            Next
            DirectCast(gcFrame2SDD_B2BGroupes.DataSource, DataView).Table.EndLoadData()
            blnGrilleEnCoursDeChargement = False
        End If

        ' The empty test counts every row of the grid table, while the status text below uses only
        ' the rows copied in this call.
        If DirectCast(gcFrame2SDD_B2BGroupes.DataSource, DataView).Table.Rows.Count = 0 Then
            DataGridAfficherPanelAucunElements(True, gcFrame2SDD_B2BGroupes, "Aucun élément sélectionné.", True)
            gintIdElementSelectionne = -1
            StatusBarChangerTexte(Traduire("Aucun élément sélectionné."), Brushes.Red, Nothing, False, False)
        Else
            DataGridAfficherPanelAucunElements(False, gcFrame2SDD_B2BGroupes, "Aucun élément sélectionné.", True)
            ' With -1 the first visible row is selected. If a previous key is not found among the
            ' new rows, focus is left where the grid puts it.
            If gintIdElementSelectionne = -1 Then
                DataGridSelectionnerPremiereLigneVisible(gvFrame2SDD_B2BGroupes)
            Else
                If blnEnregSelectionnePresent Then
                    ' Setting FocusedRowHandle and calling SelectRow are separate in the grid
                    ' view, so both are needed for the row to be current and highlighted.
                    gvFrame2SDD_B2BGroupes.FocusedRowHandle = gvFrame2SDD_B2BGroupes.GetRowHandle(lngIndexGridSelectionne)
                    gvFrame2SDD_B2BGroupes.SelectRow(gvFrame2SDD_B2BGroupes.GetRowHandle(lngIndexGridSelectionne))
                End If
            End If
            ' Whatever row ends up focused becomes the new remembered key, so a key that is no
            ' longer present is replaced here.
            gintIdElementSelectionne = gvFrame2SDD_B2BGroupes.GetFocusedRowCellValue("DD_NUM")

            ' With the example above the text starts with 3 and passes 35.5 to FormaterMontant
            ' with 2 decimals, followed by EUR.
            strTexteToolbar = tableauAjout(0) & " " & Traduire("prélèvement(s) SEPA en attente pour un montant total de") & " " & FormaterMontant(tableauAjout(1), 2) & " EUR. "
            If gblnAfficherEquivalent Then
                ' The franc equivalent multiplies the euro total by ValeurEuro; it is shown only
                ' while gblnAfficherEquivalent is set.
                strTexteToolbar = strTexteToolbar & Traduire("Equivalent à") & " " & FormaterMontant(tableauAjout(1) * ValeurEuro, 2) & " FRF."
            End If
            StatusBarChangerTexte(strTexteToolbar, Brushes.Black, Nothing, False, False)

        End If
    End Sub

#End Region

#Region "Frame 'SDD B2B - En cours'"
    ''' <summary>
    ''' Shows the pending debits in the en cours grid, taking DD_NUM straight from the data as the
    ''' row key. When rows exist it ends by refreshing the detail through DetailMAJDetail.
    ''' </summary>
    Public Sub DatagridRemplirRafraichirDatagridSDD_B2B_EN_COURS(Optional ByVal strRequeteSQL As String = Nothing)

        Dim blnTableauVide As Boolean = False

        Dim i As Integer
        Dim j As Integer
        Dim drNewRow As DataRow, drTemp As DataRow, drNewRowDD As DataRow = Nothing
        Dim strSocNom As String = ""
        Dim strTexteToolbar As String
        Dim tableauAjout(1) As Double
        tableauAjout(0) = 0
        tableauAjout(1) = 0
        i = 0
        j = 0
        Dim lngIndexGridSelectionne As Integer
        Dim blnEnregSelectionnePresent As Boolean = False
        blnEnregSelectionnePresent = False
        Dim strSQL As String
        ' With a query, the shared DataTableGrid is replaced by its result. Without one, the
        ' existing DataTableGrid is emptied, so the loop adds nothing and the grid keeps only what
        ' it already held.
        If Not strRequeteSQL = Nothing Then
            DataTableGrid = RecupererDonneesBase(strRequeteSQL, ListeModule.ModuleSEPADebitDirectB2B.BDD, True, Nothing, -1, Nothing, Nothing)
        Else
            ' Clear is wrapped in Begin/EndLoadData so the removal of the rows is done as one load
            ' operation.
            DataTableGrid.BeginLoadData()
            DataTableGrid.Clear()
            DataTableGrid.EndLoadData()
        End If

        If Not DataTableGrid Is Nothing Then
            DirectCast(gcFrame2SDD_B2BEncours.DataSource, DataView).Table.BeginLoadData()
            blnGrilleEnCoursDeChargement = True
            For Each drTemp In DataTableGrid.Rows
                drNewRow = DirectCast(gcFrame2SDD_B2BEncours.DataSource, DataView).Table.NewRow

                tableauAjout(0) = tableauAjout(0) + 1
                ' DD_NUM is the stored debit number, so gintIdElementSelectionne matches the same
                ' debit across refreshes even if the order changes.
                drNewRow("DD_NUM") = drTemp.Item("DD_NUM")

                drNewRow("DD_EXECUTION") = drTemp.Item("DD_EXECUTION")
                drNewRow("DD_MONTANT") = drTemp.Item("DD_MONTANT")
                ' The total sums DD_MONTANT as CDbl, so a null amount raises a cast error before
                ' the row is added.
                tableauAjout(1) = tableauAjout(1) + CDbl(drTemp("DD_MONTANT"))
                drNewRow("DD_REPERE") = drTemp.Item("DD_REPERE")
                drNewRow("DEST_CODE") = drTemp.Item("DEST_CODE")
                drNewRow("DD_RS") = drTemp.Item("DD_RS")
                drNewRow("DD_REF_ID") = drTemp.Item("DD_REF_ID")
                DirectCast(gcFrame2SDD_B2BEncours.DataSource, DataView).Table.Rows.Add(drNewRow)
                If CInt(drNewRow("DD_NUM")) = gintIdElementSelectionne Then
                    lngIndexGridSelectionne = DirectCast(gcFrame2SDD_B2BEncours.DataSource, DataView).Table.Rows.IndexOf(drNewRow)
                    blnEnregSelectionnePresent = True
                End If
            Next
            DirectCast(gcFrame2SDD_B2BEncours.DataSource, DataView).Table.EndLoadData()
            blnGrilleEnCoursDeChargement = False
        End If

        If DirectCast(gcFrame2SDD_B2BEncours.DataSource, DataView).Table.Rows.Count = 0 Then
            DataGridAfficherPanelAucunElements(True, gcFrame2SDD_B2BEncours, "Aucun élément sélectionné.", True)
            gintIdElementSelectionne = -1
            StatusBarChangerTexte(Traduire("Aucun élément sélectionné."), Brushes.Red, Nothing, False, False)
        Else
            DataGridAfficherPanelAucunElements(False, gcFrame2SDD_B2BEncours, "Aucun élément sélectionné.", True)

            If gintIdElementSelectionne = -1 Then
                DataGridSelectionnerPremiereLigneVisible(gvFrame2SDD_B2BEncours)
            Else
                If blnEnregSelectionnePresent Then
                    gvFrame2SDD_B2BEncours.FocusedRowHandle = gvFrame2SDD_B2BEncours.GetRowHandle(lngIndexGridSelectionne)
                    gvFrame2SDD_B2BEncours.SelectRow(gvFrame2SDD_B2BEncours.GetRowHandle(lngIndexGridSelectionne))
                End If
            End If
            ' The remembered key is read before DetailMAJDetail, which is called once the
            ' selection and status text are set.
            gintIdElementSelectionne = gvFrame2SDD_B2BEncours.GetFocusedRowCellValue("DD_NUM")

            strTexteToolbar = tableauAjout(0) & " " & Traduire("prélèvement(s) SEPA en attente pour un montant total de") & " " & FormaterMontant(tableauAjout(1), 2) & " EUR. "
            If gblnAfficherEquivalent Then
                strTexteToolbar = strTexteToolbar & Traduire("Equivalent à") & " " & FormaterMontant(tableauAjout(1) * ValeurEuro, 2) & " FRF."
            End If
            StatusBarChangerTexte(strTexteToolbar, Brushes.Black, Nothing, False, False)

            DetailMAJDetail()
        End If
    End Sub
#End Region

#Region "Frame 'SDD B2B - Remises en cours'"

#End Region

#Region "Frame 'SDD B2B - Historique'"
    ''' <summary>
    ''' Lists past remises (batches) of the selected company, one grid row per remise, enriched with
    ''' the name and IBAN of the company bank account (domiciliation) it was issued from.
    ''' </summary>
    Public Sub DatagridRemplirRafraichirDatagridSDD_B2B_HISTORIQUE(Optional ByVal strRequeteSQL As String = Nothing)


        Dim blnTableauVide As Boolean
        Dim rsRemises As DataTable
        Dim rsDOM As DataTable
        Dim rsMontants As DataTable
        Dim rsPreleves As DataTable
        Dim strSQL As String
        Dim i As Integer
        Dim drNewRow As DataRow
        Dim drTemp As DataRow = Nothing
        Dim lngIndexGridSelectionne As Integer
        blnTableauVide = False
        i = 0
        Dim strGroupby As String = ""
        Dim blnEnregSelectionnePresent As Boolean = False
        Dim dv As DataView

        ' The default query joins each debit to its remise and groups by REDD_NUM. SUM gives the
        ' total per remise, COUNT gives the number of debits in NB_SDD_B2B, and FIRST takes the
        ' remise fields from one row of each group. Rows are sorted by creation date.
        If strRequeteSQL = Nothing Then
            strSQL = "SELECT FIRST(REMISE_DD.REDD_NUM) AS REDD_NUM, FIRST(REMISE_DD.REDD_CREATION) AS REDD_CREATION, FIRST(REMISE_DD.REDD_DATE) AS REDD_DATE, Sum(DEBIT_DIRECT.DD_MONTANT) AS DD_MONTANT, COUNT(REMISE_DD.REDD_NUM) AS NB_SDD_B2B, FIRST(REMISE_DD.REDD_REF_ID) AS REDD_REF_ID, FIRST(REMISE_DD.DOS_CODE) AS DOS_CODE, FIRST(REMISE_DD.REDD_BANQUE) AS REDD_BANQUE FROM REMISE_DD, DEBIT_DIRECT WHERE DEBIT_DIRECT.REDD_NUM=REMISE_DD.REDD_NUM AND REMISE_DD.REDD_NUM IS NOT NULL AND DEBIT_DIRECT.SOC_CODE=" & gintSocieteSelectionne & " GROUP BY DEBIT_DIRECT.REDD_NUM ORDER BY FIRST(REMISE_DD.REDD_CREATION);"
        End If


        If strRequeteSQL = Nothing Then
            DataTableGrid = RecupererDonneesBase(strSQL, ListeModule.ModuleSEPADebitDirectB2B.BDD, True, Nothing, -1, Nothing, Nothing)
        Else
            DataTableGrid = RecupererDonneesBase(strRequeteSQL, ListeModule.ModuleSEPADebitDirectB2B.BDD, True, Nothing, -1, Nothing, Nothing)
        End If

        rsDOM = New DataTable

        ' Reads every domiciliation of the selected company from the company database, which is
        ' separate from the SEPA module database queried above.
        strSQL = "SELECT DOMICILIATION_SOCIETE.DOS_INTITULE AS DOS_INTITULE, DOMICILIATION_SOCIETE.DOS_IBAN AS DOS_IBAN, DOMICILIATION_SOCIETE.DOS_CODE FROM DOMICILIATION_SOCIETE WHERE DOMICILIATION_SOCIETE.SOC_CODE= " & gintSocieteSelectionne & ";"

        rsDOM = RecupererDonneesBase(strSQL, ListeModule.ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)
        dv = New DataView(rsDOM)
        ' DataView.Find searches on the Sort key, so the view must be sorted by DOS_CODE before
        ' Find is called with a DOS_CODE value.
        dv.Sort = "DOS_CODE"

        Dim lngRow As Integer
        Dim drNewRowDD As DataRow
        If Not DataTableGrid Is Nothing Then
            For Each drTemp In DataTableGrid.Rows
                ' BeginLoadData is called on every pass, while EndLoadData is called once after
                ' the loop.
                DirectCast(gcFrame2SDD_B2BHistorique.DataSource, DataView).Table.BeginLoadData()
                blnGrilleEnCoursDeChargement = True
                If Not rsDOM Is Nothing Then
                    ' Find returns the index in the sorted view, or -1 when the remise's DOS_CODE
                    ' has no domiciliation, and such remises are left out of the grid. Example:
                    ' with codes 4 and 7 loaded, a remise with DOS_CODE 9 gets -1 and is skipped.
                    lngRow = dv.Find(drTemp("DOS_CODE"))
                    If lngRow <> -1 Then
                        drNewRow = DirectCast(gcFrame2SDD_B2BHistorique.DataSource, DataView).Table.NewRow
                        drNewRow("REDD_NUM") = drTemp.Item("REDD_NUM")
                        drNewRow("REDD_CREATION") = drTemp.Item("REDD_CREATION")
                        drNewRow("REDD_DATE") = drTemp.Item("REDD_DATE")
                        drNewRow("DD_MONTANT") = drTemp.Item("DD_MONTANT")
                        drNewRow("NB_SDD_B2B") = drTemp.Item("NB_SDD_B2B")
                        drNewRow("REDD_BANQUE") = drTemp.Item("REDD_BANQUE")
                        If rsDOM.Rows.Count > 0 Then
                            ' lngRow indexes the sorted view dv, not rsDOM.Rows, so the name and
                            ' IBAN must be read through dv.
                            drNewRow("DOS_INTITULE") = dv.Item(lngRow)("DOS_INTITULE")
                            drNewRow("DD_IBAN") = dv.Item(lngRow).Item("DOS_IBAN")
                        Else
                            drNewRow("DOS_INTITULE") = ""
                            drNewRow("DD_IBAN") = ""
                        End If
                        drNewRow("REDD_REF_ID") = drTemp.Item("REDD_REF_ID")
                        DirectCast(gcFrame2SDD_B2BHistorique.DataSource, DataView).Table.Rows.Add(drNewRow)
                        ' The history key is REDD_NUM, so the remembered selection refers to a
                        ' remise number here rather than a debit number.
                        If CInt(drNewRow("REDD_NUM")) = gintIdElementSelectionne Then
                            lngIndexGridSelectionne = DirectCast(gcFrame2SDD_B2BHistorique.DataSource, DataView).Table.Rows.IndexOf(drNewRow)
                            blnEnregSelectionnePresent = True
                        End If
                    End If
                End If
            Next
            DirectCast(gcFrame2SDD_B2BHistorique.DataSource, DataView).Table.EndLoadData()
            blnGrilleEnCoursDeChargement = False
        End If
        ' As in the other grids, an empty table resets the remembered key to -1, which makes the
        ' next fill with rows select the first visible one.
        If DirectCast(gcFrame2SDD_B2BHistorique.DataSource, DataView).Table.Rows.Count = 0 Then
            DataGridAfficherPanelAucunElements(True, gcFrame2SDD_B2BHistorique, "Aucun élément sélectionné.", True)
            gintIdElementSelectionne = -1
            StatusBarChangerTexte(Traduire("Aucun élément sélectionné."), Brushes.Red, Nothing, False, False)
        Else
            DataGridAfficherPanelAucunElements(False, gcFrame2SDD_B2BHistorique, "Aucun élément sélectionné.", True)
            If blnTableauVide Then
                StatusBarChangerTexte(Traduire("Aucun élément sélectionné."), Brushes.Red, Nothing, False, False)
            Else
                If gintIdElementSelectionne = -1 Then
                    DataGridSelectionnerPremiereLigneVisible(gvFrame2SDD_B2BHistorique)
                Else
                    If blnEnregSelectionnePresent Then
                        gvFrame2SDD_B2BHistorique.FocusedRowHandle = gvFrame2SDD_B2BHistorique.GetRowHandle(lngIndexGridSelectionne)
                        gvFrame2SDD_B2BHistorique.SelectRow(gvFrame2SDD_B2BHistorique.GetRowHandle(lngIndexGridSelectionne))
                    End If
                End If
                ' CInt in the matching above and this read both expect REDD_NUM to be numeric.
                gintIdElementSelectionne = gvFrame2SDD_B2BHistorique.GetFocusedRowCellValue("REDD_NUM")
                ' RowCount counts rows currently visible in the view, so an active filter lowers
                ' the number shown.
                StatusBarChangerTexte(gvFrame2SDD_B2BHistorique.RowCount.ToString & " " & Traduire("remise(s) historisée(s)."), Brushes.Black, Nothing, False, False)
                ' The detail refresh runs only when at least one remise is in the grid and after
                ' the selected key has been updated.
                DetailMAJDetail()
            End If
        End If

    End Sub
#End Region

End Module
