' Fills two detail panels for direct debits: one for a recipient's bank accounts and their groups,
' and one for the recipient, amount and schedule of the row selected in DataGrid1. Both procedures
' first load the recipient joined to its bank details through BaseDeDonnees.RecupererDonneesBase
' on ModulePrelevement.BDD. They then run a second query on REPERE_DESTINATAIRE for each recipient
' row. Null database values are turned into empty strings or zero before display, and text goes
' through Traduire. Each procedure only writes to form controls and to the grid's DataSet table,
' so they can be called in either order.
Imports TurboDLL
Imports TurboDLL.General
Imports TurboDLL.AccesModules.ListeModule

Partial Module Details
#Region "Déclaration des variables"
#End Region

#Region "Detail Prel_Destinataires"
    '----------------------------------------------------------------------------
    ' Procédure de mise à jour du détail Prel_Destinataires pour un prélèvement
    '----------------------------------------------------------------------------
    Public Sub MAJDetailPREL_DESTINATAIRES()
        Dim drwDestinataire As DataRow
        Dim drwCompteBancaire As DataRow
        Dim drwRepere As DataRow
        Dim rqSQLFrame3 As String
        Dim dtDestinataire As New DataTable
        Dim dtCompteBancaire As New DataTable
        Dim blnAuMoinsUnGroupeDest As String
        Dim intIndex As Integer
        Dim intIndexGroupes As Integer

        ' Returns one row per bank account of the recipient whose id is in
        ' gintIdElementSelectionne, so a recipient with three accounts gives three rows. The RIB
        ' column joins bank code, branch code, account number and key with single spaces. An inner
        ' join is used, so a recipient with no account gives no rows.
        rqSQLFrame3 = _
        "SELECT DESTINATAIRE.DEST_CODE, " & _
                "DESTINATAIRE.DEST_RS, " & _
                "DESTINATAIRE.DEST_TEL, " & _
                "DESTINATAIRE.DEST_AD1, " & _
                "DESTINATAIRE.DEST_AD2, " & _
                "DESTINATAIRE.DEST_CP, " & _
                "DESTINATAIRE.DEST_VILLE, " & _
                "DOMICILIATION_DESTINATAIRE.DOD_AGENCE, " & _
                "DOMICILIATION_DESTINATAIRE.DOD_CB & ' ' & DOMICILIATION_DESTINATAIRE.DOD_CG & ' ' & DOMICILIATION_DESTINATAIRE.DOD_COMPTE & ' ' & DOMICILIATION_DESTINATAIRE.DOD_CLERIB AS RIB, " & _
                "DOMICILIATION_DESTINATAIRE.DOD_CODE, " & _
                "DESTINATAIRE.DEST_MAIL " & _
                "FROM DOMICILIATION_DESTINATAIRE, DESTINATAIRE " & _
                "WHERE DOMICILIATION_DESTINATAIRE.ID_DEST=DESTINATAIRE.ID_DEST " & _
                "AND DESTINATAIRE.ID_DEST=" & CStr(gintIdElementSelectionne) & " " & _
                "ORDER BY DESTINATAIRE.DEST_CODE;"

        ' The procedure only goes on when a table comes back; when it is Nothing, the grid and the
        ' labels keep their previous content.
        dtDestinataire = BaseDeDonnees.RecupererDonneesBase(rqSQLFrame3, ModulePrelevement.BDD, True, Nothing, -1, Nothing, Nothing)
        ' Set before the query result is checked, so this caption is reset even when nothing is
        ' loaded.
        lciFrame3PrelDestinatairesComplement.Text = " "
        If Not dtDestinataire Is Nothing Then
            intIndex = 0
            intIndexGroupes = 0
            ' The view wraps the shared DataSet table that backs the grid, so clearing the table
            ' below also empties the rows shown to the user.
            Dim dvDestinataires As New DataView(gfrmFormDonnees.DataSetGrilleFrame3.Tables.Item("DataTableFrame3PREL_DESTINATAIRES"))
            With dvDestinataires
                gcFrame3PrelDestinataires.DataSource = dvDestinataires
                ' BeginLoadData stops notifications and constraint checks while the table is
                ' cleared and refilled; EndLoadData further down turns them back on.
                .Table.BeginLoadData()
                .Table.Clear()
                For Each drwDestinataire In dtDestinataire.Rows
                    ' Recipient fields are the same on every joined row, so only the first row
                    ' fills the identity labels.
                    If intIndex = 0 Then
                        ' Each value goes through ComblerString with a field width (20 for code
                        ' and phone, 24 for name, 32 for address lines) so the labels line up.
                        lblFrame3PrelDestinatairesCodeDest.Text = ComblerString(IIf(drwDestinataire("DEST_CODE") IsNot DBNull.Value, drwDestinataire("DEST_CODE"), ""), False, " ", 20)
                        lblFrame3PrelDestinatairesNom.Text = ComblerString(IIf(drwDestinataire("DEST_RS") IsNot DBNull.Value, drwDestinataire("DEST_RS"), ""), False, " ", 24)
                        lblFrame3PrelDestinatairesAdresse.Text = ComblerString(IIf(drwDestinataire("DEST_AD1") IsNot DBNull.Value, drwDestinataire("DEST_AD1"), ""), False, " ", 32)
                        lblFrame3PrelDestinatairesComplement.Text = ComblerString(IIf(drwDestinataire("DEST_AD2") IsNot DBNull.Value, drwDestinataire("DEST_AD2"), ""), False, " ", 32)
                        ' Postcode and city are shown together on one label, with widths 5 and 27
                        ' and a single space between them.
                        lblFrame3PrelDestinatairesCpVille.Text = ComblerString(IIf(drwDestinataire("DEST_CP") IsNot DBNull.Value, drwDestinataire("DEST_CP"), ""), False, " ", 5) & " " & ComblerString(IIf(drwDestinataire("DEST_VILLE") IsNot DBNull.Value, drwDestinataire("DEST_VILLE"), ""), False, " ", 27)
                        lblFrame3PrelDestinatairesTelephone.Text = ComblerString(IIf(drwDestinataire("DEST_TEL") IsNot DBNull.Value, drwDestinataire("DEST_TEL"), ""), False, " ", 20)
                        lblFrame3PrelDestinatairesEMail.Text = IIf(drwDestinataire("DEST_MAIL") IsNot DBNull.Value, drwDestinataire("DEST_MAIL"), "").ToString
                    End If
                    ' intIndex starts at 0 and only grows, so this branch runs for every account
                    ' row.
                    If intIndex >= 0 Then
                        ' The group counter is reset for each account, so the first group of each
                        ' account starts a new GROUPES string.
                        intIndexGroupes = 0
                        Dim drwRecord As DataRow = .Table.NewRow
                        ' Reads through Rows(intIndex), which is the same row as drwDestinataire
                        ' because intIndex counts the loop.
                        drwRecord("LIBELLE_COMPTE") = IIf(dtDestinataire.Rows(intIndex)("DOD_AGENCE") IsNot DBNull.Value, dtDestinataire.Rows(intIndex)("DOD_AGENCE"), "").ToString
                        drwRecord("RIB") = IIf(dtDestinataire.Rows(intIndex)("RIB") IsNot DBNull.Value, dtDestinataire.Rows(intIndex)("RIB"), "").ToString
                        ' Loads the groups attached to this account. DOD_CODE is converted to
                        ' Integer before it is put into the SQL text.
                        rqSQLFrame3 = _
                        "SELECT REPERE_DESTINATAIRE.DEST_REPERE, " & _
                        "REPERE_DESTINATAIRE.DEST_AUTO, " & _
                        "REPERE_DESTINATAIRE.DEST_MONTANT " & _
                        "FROM REPERE_DESTINATAIRE " & _
                        "WHERE REPERE_DESTINATAIRE.DOD_CODE=" & CType(drwDestinataire("DOD_CODE"), Integer).ToString & " " & _
                        "ORDER BY REPERE_DESTINATAIRE.DEST_REPERE;"

                        ' dtCompteBancaire is replaced for each account and is not reused across
                        ' iterations.
                        dtCompteBancaire = BaseDeDonnees.RecupererDonneesBase(rqSQLFrame3, ModulePrelevement.BDD, True, Nothing, -1, Nothing, Nothing)
                        If Not dtCompteBancaire Is Nothing Then
                            ' An account with no group gets a translated message, so the cell is
                            ' never empty. If the query returns Nothing, GROUPES is not set at
                            ' all.
                            If dtCompteBancaire.Rows.Count = 0 Then
                                drwRecord("GROUPES") = Traduire("Aucun groupe rattaché à ce compte.")
                            Else
                                For Each drwCompteBancaire In dtCompteBancaire.Rows
                                    ' A null amount is written as 0 in the result table, so the
                                    ' amount check below always passes and such a group shows 0
                                    ' with two decimals followed by EUR.
                                    If drwCompteBancaire("DEST_MONTANT") Is DBNull.Value Then drwCompteBancaire("DEST_MONTANT") = 0
                                    ' Each group is shown as repère (width 10), tab, "AUTO" or
                                    ' four spaces, tab, amount. For example, repère G1, automatic,
                                    ' 12.5 gives G1 padded, then AUTO, then the amount formatted
                                    ' with 2 decimals and EUR.
                                    If intIndexGroupes = 0 Then
                                        drwRecord("GROUPES") = ComblerString(IIf(drwCompteBancaire("DEST_REPERE") IsNot DBNull.Value, drwCompteBancaire("DEST_REPERE"), ""), False, " ", 10) & ControlChars.Tab & IIf(CBool(IIf(drwCompteBancaire("DEST_AUTO") IsNot DBNull.Value, drwCompteBancaire("DEST_AUTO"), False)) = True, "AUTO", "    ").ToString & ControlChars.Tab & IIf(drwCompteBancaire("DEST_MONTANT") IsNot DBNull.Value, FormaterMontant(drwCompteBancaire("DEST_MONTANT").ToString, 2) & " EUR", "").ToString
                                    Else
                                        ' Later groups are added to the same cell after a tab, so
                                        ' two groups give a single line of six tab-separated
                                        ' fields.
                                        drwRecord("GROUPES") = drwRecord("GROUPES").ToString & ControlChars.Tab & ComblerString(drwCompteBancaire("DEST_REPERE"), False, " ", 10) & ControlChars.Tab & IIf(CBool(IIf(drwCompteBancaire("DEST_AUTO") IsNot DBNull.Value, drwCompteBancaire("DEST_AUTO"), False)) = True, "AUTO", "    ").ToString & ControlChars.Tab & IIf(drwCompteBancaire("DEST_MONTANT") IsNot DBNull.Value, FormaterMontant(drwCompteBancaire("DEST_MONTANT").ToString, 2) & " EUR", "").ToString
                                    End If
                                    intIndexGroupes += 1
                                Next
                            End If
                        End If
                        ' The row is added even when the group query returned Nothing, so every
                        ' account still appears with its agency and RIB.
                        .Table.Rows.Add(drwRecord)
                    End If
                    intIndex += 1
                    ' The list view is refreshed after each account and again after EndLoadData.
                    lvFrame3PrelDestinataires.RefreshData()
                Next
                .Table.EndLoadData()
                lvFrame3PrelDestinataires.RefreshData()
            End With
        End If
    End Sub
#End Region

#Region "Detail Prel_Groupe_Dest"
    '-----------------------------------------------------------------------------
    ' Procedure de mise à jour du détail Prel_Groupe_Dest pour un prélèvement. 
    '-----------------------------------------------------------------------------
    Public Sub MAJDetailPREL_GROUPE_DEST()
        Dim drwDestinataire As DataRow
        Dim drwGroupeDest As DataRow

        Dim rqSQLFrame3 As String
        Dim dtDestinataire As New DataTable
        Dim dtGroupeDest As New DataTable

        Dim dttDateprochainPrel As Date
        Dim datFinAVPTemp As Date
        Dim datPremierAVPTemp As Date
        Dim datTopDateTemp As Date
        Dim intPeriodiciteTemp As Integer
        Dim intIndex As Integer
        Dim intIndexSuspendu As Integer
        Dim intIndexGroupeSuspendu As Integer
        Dim drwPrelevement As DataRow
        Dim strRepereGroupeDest As String
        'Recherche de la ligne sélectionnée pour les calculs

        drwPrelevement = DataGrid1.DataGridRecupererLigneSelectionnee(DataGrid1.DatagridRecupererView)

        '*********************
        '     DESTINATAIRE
        '*********************

        rqSQLFrame3 = _
        "SELECT DESTINATAIRE.DEST_CODE, " & _
                "DESTINATAIRE.DEST_RS, " & _
                "DESTINATAIRE.DEST_TEL, " & _
                "DESTINATAIRE.DEST_AD1, " & _
                "DESTINATAIRE.DEST_AD2, " & _
                "DESTINATAIRE.DEST_CP, " & _
                "DESTINATAIRE.DEST_VILLE, " & _
                "DOMICILIATION_DESTINATAIRE.DOD_AGENCE, " & _
                "DOMICILIATION_DESTINATAIRE.DOD_CB & ' ' & DOMICILIATION_DESTINATAIRE.DOD_CG & ' ' & DOMICILIATION_DESTINATAIRE.DOD_COMPTE & ' ' & DOMICILIATION_DESTINATAIRE.DOD_CLERIB AS RIB, " & _
                "REPERE_DESTINATAIRE.DEST_MONTANT, " & _
                "DESTINATAIRE.DEST_MAIL " & _
                "FROM DOMICILIATION_DESTINATAIRE, DESTINATAIRE, REPERE_DESTINATAIRE " & _
                "WHERE REPERE_DESTINATAIRE.DEST_REPERE='" & Replace(CStr(drwPrelevement("PRE_REPERE")), "'", "''") & "' " & _
                "AND REPERE_DESTINATAIRE.ID_DEST=DESTINATAIRE.ID_DEST " & _
                "AND DOMICILIATION_DESTINATAIRE.ID_DEST=DESTINATAIRE.ID_DEST " & _
                "AND DOMICILIATION_DESTINATAIRE.DOD_CODE=REPERE_DESTINATAIRE.DOD_CODE "

        ' Limits the match to the bank account stored on the selected debit row, in addition to
        ' the join on DOD_CODE.
        rqSQLFrame3 = rqSQLFrame3 & _
                "AND DOMICILIATION_DESTINATAIRE.DOD_CODE=" & CStr(drwPrelevement("DOD_CODE")) & " "

        ' Limits the match to the recipient of the selected debit. Together with the repère and
        ' DOD_CODE, this picks the recipient, account and group of that debit.
        rqSQLFrame3 = rqSQLFrame3 & _
                "AND DESTINATAIRE.ID_DEST=" & CStr(drwPrelevement("ID_DEST")) & " "

        rqSQLFrame3 = rqSQLFrame3 & _
                "ORDER BY DESTINATAIRE.DEST_CODE;"

        ' Nothing returned here leaves every label of this panel as it was, except the two
        ' captions cleared just below.
        dtDestinataire = BaseDeDonnees.RecupererDonneesBase(rqSQLFrame3, ModulePrelevement.BDD, True, Nothing, -1, Nothing, Nothing)

        ' These two captions are cleared on every call, before any data is checked.
        lciFrame3PreGroupeDeDestComplement.Text = " "
        lciFrame3PreGroupeDeDestEquivalent.Text = " "

        If Not dtDestinataire Is Nothing Then
            intIndex = 0
            intIndexSuspendu = 0
            ' Every row writes the same labels, so when several rows match, the last row is the
            ' one displayed.
            For Each drwDestinataire In dtDestinataire.Rows
                lblFrame3PreGroupeDeDestCodeDest.Text = ComblerString(IIf(drwDestinataire("DEST_CODE") IsNot DBNull.Value, drwDestinataire("DEST_CODE"), ""), False, " ", 20)
                lblFrame3PreGroupeDeDestNom.Text = ComblerString(IIf(drwDestinataire("DEST_RS") IsNot DBNull.Value, drwDestinataire("DEST_RS"), ""), False, " ", 24)
                lblFrame3PreGroupeDeDestAdresse.Text = ComblerString(IIf(drwDestinataire("DEST_AD1") IsNot DBNull.Value, drwDestinataire("DEST_AD1"), ""), False, " ", 32)
                lblFrame3PreGroupeDeDestComplement.Text = ComblerString(IIf(drwDestinataire("DEST_AD2") IsNot DBNull.Value, drwDestinataire("DEST_AD2"), ""), False, " ", 32)
                lblFrame3PreGroupeDeDestCpVille.Text = ComblerString(IIf(drwDestinataire("DEST_CP") IsNot DBNull.Value, drwDestinataire("DEST_CP"), ""), False, " ", 5) & " " & ComblerString(IIf(drwDestinataire("DEST_VILLE") IsNot DBNull.Value, drwDestinataire("DEST_VILLE"), ""), False, " ", 27)
                lblFrame3PreGroupeDeDestTelephone.Text = ComblerString(IIf(drwDestinataire("DEST_TEL") IsNot DBNull.Value, drwDestinataire("DEST_TEL"), ""), False, " ", 20)
                lblFrame3PreGroupeDeDestEMail.Text = IIf(drwDestinataire("DEST_MAIL") IsNot DBNull.Value, drwDestinataire("DEST_MAIL"), "").ToString

                ' intIndex follows the loop, so the account labels come from the current row.
                lblFrame3PreGroupeDeDestCompteBancaire.Text = IIf(dtDestinataire.Rows(intIndex)("DOD_AGENCE") IsNot DBNull.Value, dtDestinataire.Rows(intIndex)("DOD_AGENCE"), "").ToString
                lblFrame3PreGroupeDeDestRIB.Text = IIf(dtDestinataire.Rows(intIndex)("RIB") IsNot DBNull.Value, dtDestinataire.Rows(intIndex)("RIB"), "").ToString
                ' The amount is always read from the first row. A null amount is stored as 0, so
                ' the label then shows 0 with 2 decimals and EUR.
                If IsDBNull(dtDestinataire.Rows(0)("DEST_MONTANT")) = True Then dtDestinataire.Rows(0)("DEST_MONTANT") = 0
                lblFrame3PreGroupeDeDestMontant.Text = IIf(dtDestinataire.Rows(0)("DEST_MONTANT") IsNot DBNull.Value, FormaterMontant(dtDestinataire.Rows(0)("DEST_MONTANT"), 2) & " EUR", "").ToString
                ' When gblnAfficherEquivalent is set, the amount is multiplied by ValeurEuro and
                ' shown with 2 decimals and FRF. When it is not set, the label keeps any earlier
                ' text apart from the cleared caption.
                If gblnAfficherEquivalent = True Then
                    lblFrame3PreGroupeDeDestEquivalent.Text = IIf(dtDestinataire.Rows(0)("DEST_MONTANT") IsNot DBNull.Value, FormaterMontant(CDbl(dtDestinataire.Rows(0)("DEST_MONTANT")) * ValeurEuro, 2) & " FRF", "").ToString
                End If

                '*********************
                '     REPERE_DESTINATAIRE
                '*********************

                rqSQLFrame3 = _
                "SELECT REPERE_DESTINATAIRE.DEST_AUTO, " & _
                        "REPERE_DESTINATAIRE.DEST_PERIODICITE, " & _
                        "REPERE_DESTINATAIRE.DEST_PREMIER_AVP, " & _
                        "REPERE_DESTINATAIRE.DEST_FIN_AVP, " & _
                        "REPERE_DESTINATAIRE.DEST_LIBELLE, " & _
                        "REPERE_DESTINATAIRE.DEST_REF, " & _
                        "REPERE_DESTINATAIRE.DEST_TOP_DATE, " & _
                        "REPERE_DESTINATAIRE.DEST_NB_AVP " & _
                        "FROM REPERE_DESTINATAIRE " & _
                        "WHERE REPERE_DESTINATAIRE.DEST_REPERE='" & Replace(CStr(drwPrelevement("PRE_REPERE")), "'", "''") & "' " & _
                        "AND REPERE_DESTINATAIRE.ID_DEST=" & CStr(drwPrelevement("ID_DEST")) & " "

                rqSQLFrame3 = rqSQLFrame3 & _
                        "AND REPERE_DESTINATAIRE.DOD_CODE=" & CStr(drwPrelevement("DOD_CODE")) & " "

                rqSQLFrame3 = rqSQLFrame3 & _
                        "ORDER BY REPERE_DESTINATAIRE.DEST_REPERE;"
                ' Fetches the schedule of the same group with the same three filters as the
                ' recipient query, so its rows match the debit being shown.
                dtGroupeDest = BaseDeDonnees.RecupererDonneesBase(rqSQLFrame3, ModulePrelevement.BDD, True, Nothing, -1, Nothing, Nothing)

                ' Reset only once per recipient row. A group without automatic debit leaves it at
                ' 0, and at the previous value for later groups of the same recipient.
                intPeriodiciteTemp = 0
                For Each drwGroupeDest In dtGroupeDest.Rows
                    ' These three labels are reset for each group, so a group that is not
                    ' automatic shows "non" and blank count and date.
                    lblFrame3PreGroupeDeDestPrelPermanent.Text = Traduire("non")
                    lblFrame3PreGroupeDeDestNbDeDest.Text = ""
                    lblFrame3PreGroupeDeDestDateDernierPrel.Text = ""
                    If CBool(drwGroupeDest("DEST_AUTO")) = True Then
                        'La date du dernier prélèvement 
                        If drwGroupeDest("DEST_FIN_AVP") IsNot DBNull.Value Then
                            datFinAVPTemp = CDate(drwGroupeDest("DEST_FIN_AVP"))
                        Else
                            ' New Date(0) stands for "no end date" and is passed on as such to
                            ' CalculNBPrelevementsRestantOuDeLaDuree.
                            datFinAVPTemp = New Date(0)
                        End If
                        ' On an automatic group the first debit date and the periodicity are
                        ' converted directly; a null in either makes the conversion throw.
                        datPremierAVPTemp = CDate(drwGroupeDest("DEST_PREMIER_AVP"))
                        intPeriodiciteTemp = CInt(drwGroupeDest("DEST_PERIODICITE"))
                        If drwGroupeDest("DEST_TOP_DATE") IsNot DBNull.Value Then
                            datTopDateTemp = CDate(drwGroupeDest("DEST_TOP_DATE"))
                            ' The top date is moved back to the last debit on the schedule.
                            ' Example: first debit January, top date August, period 3: 7 months
                            ' apart, Fix(7/3)=2, 2*3=6 months, so July of the same year.
                            datTopDateTemp = datPremierAVPTemp.AddMonths(Fix(DateDiff(DateInterval.Month, datPremierAVPTemp, datTopDateTemp) / intPeriodiciteTemp) * intPeriodiciteTemp)
                            ' A top date that falls before the first debit after rounding becomes
                            ' "no date" (Date(0)). Fix truncates toward zero, so a gap of up to
                            ' one period before the first debit rounds to the first debit itself.
                            If datTopDateTemp < datPremierAVPTemp Then datTopDateTemp = New Date(0)
                        Else
                            datTopDateTemp = New Date(0)
                        End If
                        ' Periods of 1, 2, 3, 6 and 12 months have their own label; any other
                        ' value is shown as "tous les N mois".
                        Select Case CInt(drwGroupeDest("DEST_PERIODICITE"))
                            Case 1
                                lblFrame3PreGroupeDeDestPeriodicite.Text = Traduire("mensuelle")
                            Case 2
                                lblFrame3PreGroupeDeDestPeriodicite.Text = Traduire("bi-mensuelle")
                            Case 3
                                lblFrame3PreGroupeDeDestPeriodicite.Text = Traduire("trimestrielle")
                            Case 6
                                lblFrame3PreGroupeDeDestPeriodicite.Text = Traduire("bi-annuelle")
                            Case 12
                                lblFrame3PreGroupeDeDestPeriodicite.Text = Traduire("annuelle")
                            Case Else
                                lblFrame3PreGroupeDeDestPeriodicite.Text = Traduire("tous les") & " " & IIf(Not drwGroupeDest("DEST_PERIODICITE") Is DBNull.Value, drwGroupeDest("DEST_PERIODICITE"), "").ToString & " " & Traduire("mois").ToString
                        End Select
                        ' The first debit date is shown as month name and year.
                        lblFrame3PreGroupeDeDestDatePremierPrel.Text = IIf(drwGroupeDest("DEST_PREMIER_AVP") IsNot DBNull.Value, Format(drwGroupeDest("DEST_PREMIER_AVP"), "MMMM yyyy"), "").ToString

                        '------------------------------------------------
                        '-- CALCUL DU NB DE PRELEVEMENTS RESTANT -- 
                        '------------------------------------------------
                        Select Case CalculNBPrelevementsRestantOuDeLaDuree(0, datPremierAVPTemp, datTopDateTemp, datFinAVPTemp, CInt(drwGroupeDest("DEST_NB_AVP")), intPeriodiciteTemp)
                            ' Mode 0 of the calculation picks what the schedule shows: 0 means
                            ' permanent, 1 shows the stored debit count, and 2 shows the end date.
                            ' Any other result leaves the values reset at the top of the loop.
                            Case 0 : lblFrame3PreGroupeDeDestPrelPermanent.Text = Traduire("oui")
                            Case 1 : lblFrame3PreGroupeDeDestNbDeDest.Text = IIf(drwGroupeDest("DEST_NB_AVP") IsNot DBNull.Value, drwGroupeDest("DEST_NB_AVP"), "").ToString
                            Case 2
                                lblFrame3PreGroupeDeDestDateDernierPrel.Text = Format(datFinAVPTemp, "MMMM yyyy")
                        End Select
                    End If
                    lblFrame3PreGroupeDeDestLibelle.Text = IIf(drwGroupeDest("DEST_LIBELLE") IsNot DBNull.Value, drwGroupeDest("DEST_LIBELLE"), "").ToString
                    lblFrame3PreGroupeDeDestReference.Text = IIf(drwGroupeDest("DEST_REF") IsNot DBNull.Value, drwGroupeDest("DEST_REF"), "").ToString
                    ' Column 0 is DEST_AUTO, the first field selected. For automatic groups this
                    ' block runs after the Select above and overwrites the count and last-date
                    ' labels it set.
                    If CBool(drwGroupeDest(0)) = True Then
                        ' Mode 1 of the same calculation returns a number, which is displayed as
                        ' text.
                        strRepereGroupeDest = CalculNBPrelevementsRestantOuDeLaDuree(1, datPremierAVPTemp, datTopDateTemp, datFinAVPTemp, CInt(drwGroupeDest("DEST_NB_AVP")), intPeriodiciteTemp).ToString
                        ' -1 from the calculation is shown as an empty label instead of a number.
                        If strRepereGroupeDest = "-1" Then strRepereGroupeDest = ""
                        lblFrame3PreGroupeDeDestNbDeDest.Text = strRepereGroupeDest
                        ' The last-debit label shows the raw DEST_TOP_DATE from the database, not
                        ' the rounded value used in the calculation.
                        lblFrame3PreGroupeDeDestDateDernierPrel.Text = IIf(drwGroupeDest("DEST_TOP_DATE") IsNot DBNull.Value, drwGroupeDest("DEST_TOP_DATE"), "").ToString
                    End If
                Next
                ' Moves the account index forward so that the next recipient row reads its own
                ' agency and RIB.
                intIndex += 1
            Next
        End If
    End Sub
#End Region

End Module
