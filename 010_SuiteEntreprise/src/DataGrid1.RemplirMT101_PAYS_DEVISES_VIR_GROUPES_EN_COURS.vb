' Fills three DevExpress grids used by the MT101 screens: a country/currency list, grouped
' transfers built from beneficiary data, and transfers in progress. Each routine follows the same
' path. It fetches a DataTable through BaseDeDonnees.RecupererDonneesBase and appends a new row to
' the table behind the grid's DataView for each source row, inside BeginLoadData/EndLoadData, with
' the shared flag blnGrilleEnCoursDeChargement raised for the whole load. It then either shows the
' empty-grid panel or restores the focused row and writes a count to the status bar. The shared
' gintIdElementSelectionne is read during the load to find the row to refocus and is overwritten
' afterwards with the focused row's key, so it carries the selection from one refresh to the next.
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Drawing.BufferedGraphicsContext
Imports ADODB
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports ComponentFactory.Krypton.Toolkit
Imports ComponentFactory.Krypton.Navigator
Imports TurboDLL

Partial Module DataGrid1

    ''' <summary>
    ''' Loads country/currency pairs into the grid, upper-casing labels and ISO codes. The grid key
    ''' ID_PAYS_DEVISES is taken from ID_PAYS. With no argument, or an empty string (VB compares
    ''' Nothing and "" as equal), the default join query is used.
    ''' </summary>
    Public Sub DatagridRemplirRafraichirDatagridMT101_PAYS_DEVISES(Optional ByVal strRequeteSQL As String = Nothing)
        Dim t As Integer = 0
        Dim t0 As New DataTable
        Dim intRowHandle As Integer, intIndexRecherche As Integer = 0
        Dim intCompteur As Integer = 0
        Dim blnTrouveLigne As Boolean = False

        ' Default query pairs each country with its currency through the shared ID_DEVISE column.
        If strRequeteSQL = Nothing Then
            strRequeteSQL = "SELECT * FROM DEVISE, PAYS WHERE PAYS.ID_DEVISE=DEVISE.ID_DEVISE;"
        End If

        If strRequeteSQL = Nothing Then
            DataTableGrid = BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, BaseDeDonnees.ListeBDD.PAYSDEVISE, True, Nothing, -1, Nothing, Nothing)
        Else
            ' The result goes into the shared DataTableGrid. If it comes back as Nothing, loading
            ' is skipped and only the grid's existing row count decides what is shown below.
            DataTableGrid = BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, BaseDeDonnees.ListeBDD.PAYSDEVISE, True, Nothing, -1, Nothing, Nothing)
        End If

        If Not IsNothing(DataTableGrid) Then
            ' BeginLoadData suspends notifications and index maintenance while rows are added. It
            ' must be paired with the EndLoadData call after the loop.
            CType(gcFrame2MT101PaysDevises.DataSource, DataView).Table.BeginLoadData()
            blnGrilleEnCoursDeChargement = True

            Dim r As DataRow, r0 As DataRow

            For Each r In DataTableGrid.Rows
                ' The "<Tous Pays>" row is skipped, so it never reaches the grid. DirectCast to
                ' String throws if this column holds DBNull.
                If DirectCast(r.Item("DEV_INTITULE_PAYS"), String) = "<Tous Pays>" Then Continue For

                r0 = CType(gcFrame2MT101PaysDevises.DataSource, DataView).Table.NewRow

                r0.Item("ID_PAYS_DEVISES") = r.Item("ID_PAYS")
                r0.Item("IMAGE") = "0"
                r0.Item("DEV_INTITULE_PAYS") = UCase(DirectCast(r.Item("DEV_INTITULE_PAYS"), String))
                r0.Item("DEV_ISO_PAYS") = UCase(DirectCast(r.Item("DEV_ISO_PAYS"), String))
                r0.Item("DEV_INTITULE_DEVISE") = UCase(DirectCast(r.Item("DEV_INTITULE_DEVISE"), String))
                r0.Item("DEV_ISO_DEVISE") = UCase(DirectCast(r.Item("DEV_ISO_DEVISE"), String))
                ' The decimal count is converted to text, trimmed and parsed, so " 2 " becomes 2.
                ' A blank or non-numeric value makes Integer.Parse throw and stops the load.
                r0.Item("DEV_DECIMALE") = Integer.Parse(Trim(CStr(r.Item("DEV_DECIMALE"))))
                r0.Item("DEV_TAUX") = r.Item("DEV_TAUX")

                CType(gcFrame2MT101PaysDevises.DataSource, DataView).Table.Rows.Add(r0)

                '*****************************************************************************************
                '* preparer le tableau t0 pour le stockage de la position de l'element a mettre à jour
                '*****************************************************************************************
                If CInt(r0.Item("ID_PAYS_DEVISES")) = gintIdElementSelectionne Then
                    ' IndexOf is taken after Rows.Add, so it is the row's position in the
                    ' underlying table. GetRowHandle later turns it into a view row handle, so the
                    ' right row is focused even when the view is sorted or filtered.
                    intIndexRecherche = CType(gcFrame2MT101PaysDevises.DataSource, DataView).Table.Rows.IndexOf(r0)
                    blnTrouveLigne = True
                End If
            Next r

            ' Counts every row in the grid's table after loading, including rows it held before
            ' this call. This is the number shown in the status bar.
            intCompteur = CType(gcFrame2MT101PaysDevises.DataSource, DataView).Table.Rows.Count
            CType(gcFrame2MT101PaysDevises.DataSource, DataView).Table.EndLoadData()
            blnGrilleEnCoursDeChargement = False
        End If

        '****************************************************************************************
        ' ajout AUCUN element sélectionné (22/03/2020)
        '****************************************************************************************
        If CType(gcFrame2MT101PaysDevises.DataSource, DataView).Table.Rows.Count = 0 Then
            ' Empty grid: show the "no element" panel, forget the selection (-1) and show a red
            ' status. The early exit skips the focus logic and the count message.
            DataGridAfficherPanelAucunElements(True, gcFrame2MT101PaysDevises, "Aucun élément sélectionné.", True)

            gintIdElementSelectionne = -1

            StatusBarChangerTexte(TurboDLL.General.Traduire("Aucun élément sélectionné."), Brushes.Red, Nothing, False, False)

            Exit Sub
        Else
            DataGridAfficherPanelAucunElements(False, gcFrame2MT101PaysDevises, "Aucun élément sélectionné.", True)

            ' -1 means no remembered selection, so the first visible row is focused. Otherwise the
            ' matched row is focused; if no row matched, the focus stays wherever the grid left
            ' it.
            If gintIdElementSelectionne = -1 Then
                DataGridSelectionnerPremiereLigneVisible(gvFrame2MT101PaysDevises)
            Else
                'on selectionne la ligne pour laquelle une modif vient d'etre faite
                If blnTrouveLigne = True Then
                    gvFrame2MT101PaysDevises.FocusedRowHandle = gvFrame2MT101PaysDevises.GetRowHandle(intIndexRecherche)
                    gvFrame2MT101PaysDevises.SelectRow(gvFrame2MT101PaysDevises.GetRowHandle(intIndexRecherche))
                End If
            End If

            ' recuperer l'ID de l'element selectionne
            gintIdElementSelectionne = gvFrame2MT101PaysDevises.GetFocusedRowCellValue("ID_PAYS_DEVISES")

            ' For example, 12 rows give "12 " followed by the translated phrase, which already
            ' ends with a period.
            Dim strMsgTemp As String = intCompteur & " " & TurboDLL.General.Traduire("pays et devise(s) renseigné(s).")
            StatusBarChangerTexte(strMsgTemp, Brushes.Black, Nothing, False, False)
        End If
    End Sub

    ''' <summary>
    ''' Builds grouped transfer rows from a beneficiary/domiciliation/bank query. Each row is
    ''' numbered 0, 1, 2… in VIR_NUM and gets SOC_NOM "Societe". It counts the rows and sums the
    ''' amounts, and the total is reported only when every row has the same currency.
    ''' </summary>
    Public Sub DatagridRemplirRafraichirDatagridMT101_VIREMENTS_GROUPES(Optional ByVal strRequeteSQL As String = Nothing)
        Dim intRowHandle As Integer, blnLigneTrouvee As Boolean = False
        ' dblMontantTotal(0) counts the rows and dblMontantTotal(1) sums BENEF_MONTANT. Both start
        ' at 0.
        Dim dblMontantTotal(1) As Double, intNbDecFinal As Integer: dblMontantTotal(0) = 0 : dblMontantTotal(1) = 0

        Dim t As Integer = 0
        Dim d1 As New DateTime
        Dim t0 As New DataTable

        Dim nVirNum As Integer = 0

        Dim strDB As String = "Societe"
        Dim strDeviseEnCoursDeTraitement As String = ""
        Dim blnDeviseUnique As Boolean = True

        Dim intIndexRecherche As Integer = 0
        ' Replaced by the first row's BENEF_NBDECIMALE. The default of 2 remains only if no row
        ' sets a currency.
        Dim intNbDec As Integer = 2 'Le nombre de décimales, par défaut
        Dim intCompteur As Integer = 0
        Dim blnTrouveLigne As Boolean = False

        '******************************************************************************************
        ' OPTIMISATION 
        '******************************************************************************************
        If strRequeteSQL <> Nothing Then
            ' Without a query, t0 stays the empty DataTable created above. The loop then adds
            ' nothing, and the grid's existing row count decides the outcome.
            t0 = BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, TurboDLL.AccesModules.ListeModule.ModuleMT101.BDD(), True, Nothing, -1, Nothing, Nothing)
        End If

        If Not IsNothing(t0) Then
            ' Loading is bracketed by BeginLoadData/EndLoadData and the shared loading flag, as in
            ' the country grid.
            CType(gcFrame2MT101MT101Groupes.DataSource, DataView).Table.BeginLoadData()
            blnGrilleEnCoursDeChargement = True

            Dim r As DataRow, r0 As DataRow

            For Each r In t0.Rows
                r0 = CType(gcFrame2MT101MT101Groupes.DataSource, DataView).Table.NewRow

                dblMontantTotal(0) = dblMontantTotal(0) + 1
                ' VIR_NUM is the row's position in this result set, not a database id. The match
                ' against gintIdElementSelectionne below therefore restores the selection by
                ' position: after a refresh, the focus returns to the same position even if a
                ' different beneficiary is now there.
                r0.Item("VIR_NUM") = nVirNum
                r0.Item("IMAGE") = 0
                r0.Item("SOC_NOM") = strDB
                r0.Item("BENEF_CODE") = r.Item("BENEF_CODE")
                r0.Item("VIR_RS") = r.Item("BENEF_RS")
                r0.Item("VIR_MONTANT") = r.Item("BENEF_MONTANT")
                r0.Item("VIR_REPERE") = r.Item("BENEF_REPERE")
                ' IIf evaluates both branches, and a DBNull agency is stored as "".
                r0.Item("VIR_AGENCE") = IIf(r.Item("DOB_AGENCE") IsNot DBNull.Value, r.Item("DOB_AGENCE"), "")        'AGENCE

                ' A formatted IBAN is produced only when the IBAN, the account type and the
                ' beneficiary country code are all non-null and non-empty. DOB_TYPE is converted
                ' to Integer for the formatter, and in every other case the formatted column is
                ' "".
                If ((r.Item("DOB_IBAN") IsNot DBNull.Value) AndAlso (DirectCast(r.Item("DOB_IBAN"), String) <> "")) AndAlso ((r.Item("DOB_TYPE") IsNot DBNull.Value) AndAlso (DirectCast(r.Item("DOB_TYPE"), String) <> "")) AndAlso ((r.Item("BENEF_CODEPAYS") IsNot DBNull.Value) AndAlso (DirectCast(r.Item("BENEF_CODEPAYS"), String) <> "")) Then
                    'Traitement permettant formater l'Iban avec un espace
                    Dim result As String = GeneralFormaterIbanBban(CType(r.Item("DOB_IBAN"), String), CType(r.Item("DOB_TYPE"), Integer), CType(r.Item("BENEF_CODEPAYS"), String)) 'On formate l'IBAN s'il existe

                    r0.Item("VIR_IBAN_FORMAT") = result
                Else
                    r0.Item("VIR_IBAN_FORMAT") = ""

                End If

                ' The raw IBAN and type are still copied, with DBNull turned into "", even when
                ' formatting was skipped.
                r0.Item("VIR_IBAN") = IIf(r.Item("DOB_IBAN") IsNot DBNull.Value, r.Item("DOB_IBAN"), "")          'IBAN
                r0.Item("VIR_TYPE") = IIf(r.Item("DOB_TYPE") IsNot DBNull.Value, r.Item("DOB_TYPE"), "")          'BBAN
                r0.Item("VIR_TEL") = r.Item("BENEF_TEL")
                ' These columns are read under table-qualified names, so the query must return
                ' them under exactly those names.
                r0.Item("ID_BENEF") = r.Item("BENEFICIAIRE.ID_BENEF")
                r0.Item("VIR_AD1") = r.Item("BENEF_AD1")
                r0.Item("VIR_AD2") = r.Item("BENEF_AD2")
                r0.Item("VIR_AD3") = r.Item("BENEF_AD3")

                r0.Item("SOC_CODE") = r.Item("SOC_CODE")
                r0.Item("DOB_CODE") = IIf(r.Item("DOMICILIATION_BENEFICIAIRE.DOB_CODE") IsNot DBNull.Value, r.Item("DOMICILIATION_BENEFICIAIRE.DOB_CODE"), "")      'CODE
                r0.Item("VIR_MAIL") = r.Item("BENEF_MAIL")
                r0.Item("VIR_REF_OPE") = r.Item("BENEF_REF_OPE")

                r0.Item("VIR_BQE_NOM") = IIf(r.Item("BQE_NOM") IsNot DBNull.Value, r.Item("BQE_NOM"), "")
                r0.Item("VIR_BENEF_CODEPAYS") = r.Item("BENEF_CODEPAYS")
                r0.Item("VIR_IDNAT") = r.Item("BENEF_IDNAT")
                r0.Item("VIR_ECO") = r.Item("BENEF_ECO")
                r0.Item("VIR_MODE_REG") = r.Item("BENEF_MODE_REG")
                r0.Item("VIR_FRAIS") = r.Item("BENEF_FRAIS")

                r0.Item("VIR_CODEPAYS_BDF") = r.Item("BENEF_CODEPAYS_BDF")
                r0.Item("VIR_MOTIF1") = r.Item("BENEF_MOTIF1")
                r0.Item("VIR_MOTIF2") = r.Item("BENEF_MOTIF2")
                r0.Item("VIR_MOTIF3") = r.Item("BENEF_MOTIF3")
                r0.Item("VIR_MOTIF4") = r.Item("BENEF_MOTIF4")


                r0.Item("VIR_BQE_AD1") = IIf(r.Item("BQE_AD1") IsNot DBNull.Value, r.Item("BQE_AD1"), "")            'ADRESSE BANQUE
                r0.Item("VIR_BQE_AD2") = IIf(r.Item("BQE_AD2") IsNot DBNull.Value, r.Item("BQE_AD2"), "")            'ADRESSE BANQUE
                r0.Item("VIR_BQE_AD3") = IIf(r.Item("BQE_AD3") IsNot DBNull.Value, r.Item("BQE_AD3"), "")            'ADRESSE BANQUE
                r0.Item("VIR_BQE_BIC") = IIf(r.Item("BQE_BIC") IsNot DBNull.Value, r.Item("BQE_BIC"), "")            'BIC
                r0.Item("VIR_BQE_CODEPAYS") = IIf(r.Item("BQE_CODEPAYS") IsNot DBNull.Value, r.Item("BQE_CODEPAYS"), "")  'CODEPAYS

                r0.Item("VIR_DEVISE") = r.Item("BENEF_DEVISE")
                r0.Item("VIR_NBDECIMALE") = r.Item("BENEF_NBDECIMALE")

                ' The bank id is kept only when an IBAN exists. Without an IBAN, ID_BANQUE is 0
                ' even if bank columns are filled.
                If r.Item("DOB_IBAN") IsNot DBNull.Value Then
                    r0.Item("ID_BANQUE") = r.Item("Banque.ID_BANQUE")
                Else
                    r0.Item("ID_BANQUE") = 0
                End If

                ' The first row fixes the currency and its decimals. A row with the same currency
                ' keeps the flag True, and any other currency sets it to False for the rest of the
                ' loop. For example, EUR, EUR, USD ends with False, so no total is shown.
                If blnDeviseUnique = True Then
                    Select Case strDeviseEnCoursDeTraitement
                        Case ""
                            strDeviseEnCoursDeTraitement = r.Item("BENEF_DEVISE")
                            intNbDec = r.Item("BENEF_NBDECIMALE")
                        Case DirectCast(r.Item("BENEF_DEVISE"), String)
                            blnDeviseUnique = True
                        Case Else
                            blnDeviseUnique = False
                    End Select
                End If

                ' The amount is summed whatever its currency. The mixed-currency sum is simply not
                ' displayed.
                dblMontantTotal(1) = dblMontantTotal(1) + CType(r.Item("BENEF_MONTANT"), Double)
                nVirNum = nVirNum + 1

                CType(gcFrame2MT101MT101Groupes.DataSource, DataView).Table.Rows.Add(r0)
                '*****************************************************************************************
                '* preparer le tableau t0 pour le stockage de la position de l'element a mettre à jour
                '*****************************************************************************************
                If CInt(r0.Item("VIR_NUM")) = gintIdElementSelectionne Then
                    ' Same position lookup as in the country grid: the table index is turned into
                    ' a view handle after loading.
                    intIndexRecherche = CType(gcFrame2MT101MT101Groupes.DataSource, DataView).Table.Rows.IndexOf(r0)
                    blnTrouveLigne = True
                End If
            Next r

            CType(gcFrame2MT101MT101Groupes.DataSource, DataView).Table.EndLoadData()
            blnGrilleEnCoursDeChargement = False
        End If
        '****************************************************************************************
        ' ajout AUCUN element sélectionné (22/03/2020)
        '****************************************************************************************
        If CType(gcFrame2MT101MT101Groupes.DataSource, DataView).Table.Rows.Count = 0 Then
            DataGridAfficherPanelAucunElements(True, gcFrame2MT101MT101Groupes, "Aucun élément sélectionné.", True)

            gintIdElementSelectionne = -1

            ' The CREER_REMISE button is disabled when there is nothing to group. It is enabled
            ' again only in the non-empty branch.
            Toolbar1.ToolbarActiverBouton("CREER_REMISE", False)

            StatusBarChangerTexte(TurboDLL.General.Traduire("Aucun élément sélectionné."), Brushes.Red, Nothing, False, False)

            Exit Sub
        Else
            DataGridAfficherPanelAucunElements(False, gcFrame2MT101MT101Groupes, "Aucun élément sélectionné.", True)

            If gintIdElementSelectionne = -1 Then
                DataGridSelectionnerPremiereLigneVisible(gvFrame2MT101MT101Groupes)
            Else
                'on selectionne la ligne pour laquelle une modif vient d'etre faite
                If blnTrouveLigne = True Then
                    gvFrame2MT101MT101Groupes.FocusedRowHandle = gvFrame2MT101MT101Groupes.GetRowHandle(intIndexRecherche)
                    gvFrame2MT101MT101Groupes.SelectRow(gvFrame2MT101MT101Groupes.GetRowHandle(intIndexRecherche))
                End If
            End If

            ' recuperer l'ID de l'element selectionne
            gintIdElementSelectionne = gvFrame2MT101MT101Groupes.GetFocusedRowCellValue("VIR_NUM")

            ' For example, 3 rows in EUR summing 1500.5 with 2 decimals give the count phrase,
            ' then "pour un montant total de", then FormaterMontant(1500.5, 2), then " EUR", and
            ' finally a period.
            Dim strMsgTemp As String = dblMontantTotal(0) & " " & TurboDLL.General.Traduire("virement(s) international(aux) sélectionné(s)")

            If blnDeviseUnique = True Then
                strMsgTemp = strMsgTemp & " " & TurboDLL.General.Traduire("pour un montant total de") & " " & TurboDLL.General.FormaterMontant(dblMontantTotal(1), intNbDec) & " " & strDeviseEnCoursDeTraitement
            End If

            strMsgTemp = strMsgTemp & "."

            StatusBarChangerTexte(strMsgTemp, Brushes.Black, Nothing, False, False)

            'on active le bouton 'creer une nouvelle remise'
            Toolbar1.ToolbarActiverBouton("CREER_REMISE", True)
        End If
    End Sub


    ''' <summary>
    ''' Loads transfers in progress from stored VIR_* columns into the grid, with the same counting
    ''' and single-currency total as the grouped grid. VIR_NUM comes from the database, so the
    ''' selection is restored by the stored number. When rows exist, the detail panel is refreshed
    ''' last.
    ''' </summary>
    Public Sub DatagridRemplirRafraichirDatagridMT101_EN_COURS(Optional ByVal strRequeteSQL As String = Nothing)
        Dim intRowHandle As Integer, blnLigneTrouvee As Boolean = False
        Dim dblMontantTotal(1) As Double, intNbDecFinal As Integer: dblMontantTotal(0) = 0 : dblMontantTotal(1) = 0

        Dim t As Integer = 0

        Dim strDeviseEnCoursDeTraitement As String = ""
        Dim blnDeviseUnique As Boolean = True

        Dim intIndexRecherche As Integer = 0
        Dim intNbDec As Integer = 2 'Le nombre de décimales, par défaut
        Dim intCompteur As Integer = 0
        Dim blnTrouveLigne As Boolean = False

        '******************************************************************************************
        ' OPTIMISATION 
        '******************************************************************************************
        If strRequeteSQL <> Nothing Then
            ' The query result replaces the shared DataTableGrid.
            DataTableGrid = BaseDeDonnees.RecupererDonneesBase(strRequeteSQL, TurboDLL.AccesModules.ListeModule.ModuleMT101.BDD(), True, Nothing, -1, Nothing, Nothing)
        Else
            ' Without a query, the rows of the shared DataTableGrid are cleared instead. The loop
            ' below then adds nothing and the grid's current content is what gets counted.
            DataTableGrid.BeginInit()
            DataTableGrid.Clear()
            DataTableGrid.EndInit()
        End If

        If Not IsNothing(DataTableGrid) Then
            CType(gcFrame2MT101Encours.DataSource, DataView).Table.BeginLoadData()
            blnGrilleEnCoursDeChargement = True

            Dim r As DataRow, r0 As DataRow

            For Each r In DataTableGrid.Rows
                r0 = CType(gcFrame2MT101Encours.DataSource, DataView).Table.NewRow

                dblMontantTotal(0) = dblMontantTotal(0) + 1
                ' The stored VIR_NUM is kept, so the match against gintIdElementSelectionne refers
                ' to a real transfer number.
                r0.Item("VIR_NUM") = r.Item("VIR_NUM")
                r0.Item("VIR_EXECUTION") = r.Item("VIR_EXECUTION")
                r0.Item("VIR_MONTANT") = r.Item("VIR_MONTANT")
                ' The amount is summed as each row is copied. It is reported only if the currency
                ' stays unique.
                dblMontantTotal(1) = dblMontantTotal(1) + CType(r.Item("VIR_MONTANT"), Double)
                r0.Item("VIR_REPERE") = r.Item("VIR_REPERE")
                r0.Item("BENEF_CODE") = r.Item("BENEF_CODE")
                r0.Item("VIR_RS") = r.Item("VIR_RS")
                r0.Item("VIR_REF_OPE") = r.Item("VIR_REF_OPE")

                r0.Item("VIR_DEVISE") = r.Item("VIR_DEVISE")
                r0.Item("VIR_NBDECIMALE") = r.Item("VIR_NBDECIMALE")

                ' Same single-currency rule as the grouped grid, applied to VIR_DEVISE and
                ' VIR_NBDECIMALE.
                If blnDeviseUnique = True Then
                    Select Case strDeviseEnCoursDeTraitement
                        Case ""
                            strDeviseEnCoursDeTraitement = r.Item("VIR_DEVISE")
                            intNbDec = r.Item("VIR_NBDECIMALE")
                        Case DirectCast(r.Item("VIR_DEVISE"), String)
                            blnDeviseUnique = True
                        Case Else
                            blnDeviseUnique = False
                    End Select
                End If

                CType(gcFrame2MT101Encours.DataSource, DataView).Table.Rows.Add(r0)

                '*****************************************************************************************
                '* preparer le tableau t0 pour le stockage de la position de l'element a mettre à jour
                '*****************************************************************************************
                If CInt(r0.Item("VIR_NUM")) = gintIdElementSelectionne Then
                    ' The table index is recorded for refocusing through GetRowHandle after
                    ' loading.
                    intIndexRecherche = CType(gcFrame2MT101Encours.DataSource, DataView).Table.Rows.IndexOf(r0)
                    blnTrouveLigne = True
                End If
            Next r

            CType(gcFrame2MT101Encours.DataSource, DataView).Table.EndLoadData()
            blnGrilleEnCoursDeChargement = False
        End If

        '****************************************************************************************
        ' ajout AUCUN element sélectionné (22/03/2020)
        '****************************************************************************************
        If CType(gcFrame2MT101Encours.DataSource, DataView).Table.Rows.Count = 0 Then
            ' Empty grid: show the panel, reset the selection and show a red status. The exit
            ' skips the detail refresh.
            DataGridAfficherPanelAucunElements(True, gcFrame2MT101Encours, "Aucun élément sélectionné.", True)

            gintIdElementSelectionne = -1

            StatusBarChangerTexte(TurboDLL.General.Traduire("Aucun élément sélectionné."), Brushes.Red, Nothing, False, False)

            Exit Sub
        Else
            DataGridAfficherPanelAucunElements(False, gcFrame2MT101Encours, "Aucun élément sélectionné.", True)

            If gintIdElementSelectionne = -1 Then
                DataGridSelectionnerPremiereLigneVisible(gvFrame2MT101Encours)
            Else
                'on selectionne la ligne pour laquelle une modif vient d'etre faite
                If blnTrouveLigne = True Then
                    gvFrame2MT101Encours.FocusedRowHandle = gvFrame2MT101Encours.GetRowHandle(intIndexRecherche)
                    gvFrame2MT101Encours.SelectRow(gvFrame2MT101Encours.GetRowHandle(intIndexRecherche))
                End If
            End If

            ' recuperer l'ID de l'element selectionne
            gintIdElementSelectionne = gvFrame2MT101Encours.GetFocusedRowCellValue("VIR_NUM")

            ' Same message as the grouped grid: the count, plus the formatted total and currency
            ' only when a single currency was seen.
            Dim strMsgTemp As String = dblMontantTotal(0) & " " & TurboDLL.General.Traduire("virement(s) international(aux) sélectionné(s)")

            If blnDeviseUnique = True Then
                strMsgTemp = strMsgTemp & " " & TurboDLL.General.Traduire("pour un montant total de") & " " & TurboDLL.General.FormaterMontant(dblMontantTotal(1), intNbDec) & " " & strDeviseEnCoursDeTraitement
            End If

            strMsgTemp = strMsgTemp & "."

            StatusBarChangerTexte(strMsgTemp, Brushes.Black, Nothing, False, False)
            ' Runs only when rows exist and after gintIdElementSelectionne holds the focused
            ' VIR_NUM, so the detail refresh follows the focus just set.
            Details.DetailMAJDetail()
        End If
    End Sub

End Module
