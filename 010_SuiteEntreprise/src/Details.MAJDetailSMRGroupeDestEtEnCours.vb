' Fills two detail panels of the Details module with data read from the SEPAmail RUBIS database.
' MAJDetailSMR_GROUPE_DEST takes its keys from the row selected in DataGrid1 and joins the
' destination with its domiciliation, group marker and bank. It then reads the matching marker
' rows and, for automatic ones, works out the periodicity, the last aligned date and the remaining
' count through CalculNBPrelevementsRestantOuDeLaDuree. MAJDetailSMR_EN_COURS instead takes its
' key from General.gintIdElementSelectionne and shows a single payment request. Each routine sets
' its labels only when its first query returns rows, and it reads them from the first row.
Imports TurboDLL
Imports TurboDLL.AccesModules
Imports System.Data.OleDb
Imports ADODB
Partial Module Details

    ''' <summary>
    ''' Shows the detail of the destination behind the selected grid row. The first row of a
    ''' four-table join fills the identity and bank labels, and each marker row then rewrites the
    ''' schedule labels.
    ''' </summary>
    Public Sub MAJDetailSMR_GROUPE_DEST()
        Dim dateFin As Date
        Dim dateTop As Date
        Dim datePremier As Date
        Dim dtDestinataire As DataTable
        Dim dtRepere As DataTable
        Dim ligneSelectionnee As DataRow
        Dim requete As String = String.Empty
        dtDestinataire = New DataTable
        dtRepere = New DataTable
        Dim repere As String
        Dim codeDomiciliation As String
        Dim idDest As Integer
        Dim erreur As Exception
        Dim message As String
        Dim periodicite As Integer
        Dim iban As String
        Dim qxban As String
        Dim ligne As DataRow
        Dim typeCalcul As Integer
        Dim nbRestant As String
        ' The selected row is read from this view, so the grid must have a current row before the
        ' call.
        Dim vue As DevExpress.XtraGrid.Views.Grid.GridView = DataGrid1.DatagridRecupererView()
        ligneSelectionnee = DataGrid1.DataGridRecupererLigneSelectionnee(vue)
        ' If the selected row lacks a column or holds another type, requete stays empty. The
        ' exception is kept in erreur and rethrown, so the query below does not run.
        Try
            repere = DirectCast(ligneSelectionnee("DRE_REPERE"), String)
            codeDomiciliation = CStr(DirectCast(ligneSelectionnee("DOD_CODE"), Integer))
            idDest = DirectCast(ligneSelectionnee("ID_DEST"), Integer)
            ' The marker value has its single quotes doubled so it stays inside the SQL literal.
            ' Both codes go through an Integer cast, so only digits enter the text. The tables are
            ' joined in the WHERE clause, and only row 0 of the ordered result is used.
            requete = "SELECT * FROM DOMICILIATION_DESTINATAIRE, DESTINATAIRE, REPERE_DESTINATAIRE, BANQUE WHERE REPERE_DESTINATAIRE.DEST_REPERE='" & DirectCast(ligneSelectionnee("DRE_REPERE"), String).Replace("'", "''") & "' AND REPERE_DESTINATAIRE.ID_DEST=DESTINATAIRE.ID_DEST AND DOMICILIATION_DESTINATAIRE.ID_DEST=DESTINATAIRE.ID_DEST AND DOMICILIATION_DESTINATAIRE.DOD_CODE=REPERE_DESTINATAIRE.DOD_CODE AND DOMICILIATION_DESTINATAIRE.DOD_CODE=" & CStr(DirectCast(ligneSelectionnee("DOD_CODE"), Integer)) & " AND DOMICILIATION_DESTINATAIRE.ID_BANQUE=BANQUE.ID_BANQUE AND DESTINATAIRE.ID_DEST=" & CStr(DirectCast(ligneSelectionnee("ID_DEST"), Integer)) & " ORDER BY DESTINATAIRE.DEST_CODE;"
        Catch ex As Exception
            erreur = ex
            message = ""
            Throw
        End Try
        dtDestinataire = TurboDLL.BaseDeDonnees.RecupererDonneesBase(requete, TurboDLL.AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD(), True, Nothing, -1, Nothing, Nothing)
        ' This caption is set to a space before the row check, so it changes even when the query
        ' returns nothing.
        lciFrame3SMRGroupeDeDestDetailDestAdresseDest2.Text = " "
        If dtDestinataire IsNot Nothing AndAlso dtDestinataire.Rows.Count > 0 Then
            ' IIf evaluates both branches, but each branch here is a plain value. DBNull becomes
            ' an empty string before ToString.
            lblFrame3SMRGroupeDeDestDetailDestCodeDest.Text = IIf(Not dtDestinataire.Rows(0)("DEST_CODE") Is DBNull.Value, dtDestinataire.Rows(0)("DEST_CODE"), "").ToString()
            lblFrame3SMRGroupeDeDestDetailDestNomDest.Text = IIf(Not dtDestinataire.Rows(0)("DEST_RS") Is DBNull.Value, dtDestinataire.Rows(0)("DEST_RS"), "").ToString()
            lblFrame3SMRGroupeDeDestDetailDestAdresseDest1.Text = IIf(Not dtDestinataire.Rows(0)("DEST_AD1") Is DBNull.Value, dtDestinataire.Rows(0)("DEST_AD1"), "").ToString()
            lblFrame3SMRGroupeDeDestDetailDestAdresseDest2.Text = IIf(Not dtDestinataire.Rows(0)("DEST_AD2") Is DBNull.Value, dtDestinataire.Rows(0)("DEST_AD2"), "").ToString()
            lblFrame3SMRGroupeDeDestDetailDestEmail.Text = IIf(Not dtDestinataire.Rows(0)("DEST_MAIL") Is DBNull.Value, dtDestinataire.Rows(0)("DEST_MAIL"), "").ToString()
            lblFrame3SMRGroupeDeDestDetailDestCodePaysBDF.Text = IIf(Not dtDestinataire.Rows(0)("DEST_CODEPAYS") Is DBNull.Value, dtDestinataire.Rows(0)("DEST_CODEPAYS"), "").ToString()
            lblFrame3SMRGroupeDeDestDetailDestNomBanque.Text = IIf(Not dtDestinataire.Rows(0)("BQE_NOM") Is DBNull.Value, dtDestinataire.Rows(0)("BQE_NOM"), "").ToString()
            lblFrame3SMRGroupeDeDestDetailDestBIC.Text = IIf(Not dtDestinataire.Rows(0)("BQE_BIC") Is DBNull.Value, dtDestinataire.Rows(0)("BQE_BIC"), "").ToString()
            lblFrame3SMRGroupeDeDestDetailDestCodePays.Text = IIf(Not dtDestinataire.Rows(0)("BQE_CODEPAYS") Is DBNull.Value, dtDestinataire.Rows(0)("BQE_CODEPAYS"), "").ToString()
            lblFrame3SMRGroupeDeDestDetailSMRCompteBancaire.Text = IIf(Not dtDestinataire.Rows(0)("DOD_AGENCE") Is DBNull.Value, dtDestinataire.Rows(0)("DOD_AGENCE"), "").ToString()
            iban = Nothing
            If dtDestinataire.Rows(0)("DOD_IBAN") IsNot DBNull.Value Then
                ' The stored IBAN is reformatted for display with the arguments 1 and "FR". An
                ' empty column shows as an empty string.
                iban = General.GeneralFormaterIbanBban(CStr(dtDestinataire.Rows(0)("DOD_IBAN")), 1, "FR")
            Else
                iban = ""
            End If
            lblFrame3SMRGroupeDeDestDetailSMRIBAN.Text = IIf(Not iban Is DBNull.Value, iban, "").ToString()
            qxban = Nothing
            If dtDestinataire.Rows(0)("DOD_QXBAN") IsNot DBNull.Value Then
                qxban = TurboDLL.General.GeneralFormaterQXBAN(CStr(dtDestinataire.Rows(0)("DOD_QXBAN")), "FR")
            Else
                qxban = ""
            End If
            lblFrame3SMRGroupeDeDestDetailSMRQXBAN.Text = IIf(Not qxban Is DBNull.Value, qxban, "").ToString()
            ' The If operator evaluates only the chosen branch, so CStr and FormaterMontant never
            ' receive DBNull. The amount is given two decimals and the suffix " EUR".
            lblFrame3SMRGroupeDeDestDetailSMRMontant.Text = If(Not dtDestinataire.Rows(0)("DEST_MONTANT") Is DBNull.Value, TurboDLL.General.FormaterMontant(CStr(dtDestinataire.Rows(0)("DEST_MONTANT")), 2) & " EUR", "").ToString()
            ' When DEST_RI is empty, the memo is cleared. The same holds for the reference below.
            If Not TurboDLL.General.IsEmpty(dtDestinataire.Rows(0)("DEST_RI"), True) Then
                meFrame3SMRGroupeDeDestDetailSMRMotif.Text = dtDestinataire.Rows(0)("DEST_RI").ToString()
            Else
                meFrame3SMRGroupeDeDestDetailSMRMotif.Text = ""
            End If
            If Not TurboDLL.General.IsEmpty(dtDestinataire.Rows(0)("DEST_REF_ID"), True) Then
                lblFrame3SMRGroupeDeDestDetailSMRReference.Text = dtDestinataire.Rows(0)("DEST_REF_ID").ToString()
            Else
                lblFrame3SMRGroupeDeDestDetailSMRReference.Text = ""
            End If
            ' The second query filters REPERE_DESTINATAIRE on the same three values as the join
            ' above. Here the codes are added with ToString and not cast.
            requete = "SELECT * FROM REPERE_DESTINATAIRE WHERE REPERE_DESTINATAIRE.DEST_REPERE='" & DirectCast(ligneSelectionnee("DRE_REPERE"), String).Replace("'", "''") & "' AND REPERE_DESTINATAIRE.ID_DEST=" & ligneSelectionnee("ID_DEST").ToString() & " AND REPERE_DESTINATAIRE.DOD_CODE=" & ligneSelectionnee("DOD_CODE").ToString() & " ORDER BY REPERE_DESTINATAIRE.DEST_REPERE;"
            dtRepere = TurboDLL.BaseDeDonnees.RecupererDonneesBase(requete, TurboDLL.AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD(), True, Nothing, -1, Nothing, Nothing)
            ' periodicite is reset before the loop because the second automatic block below reads
            ' it.
            periodicite = 0
            ' Every row first resets the five schedule labels, so with several rows the labels
            ' show what the last row left.
            For Each ligne In dtRepere.Rows
                lblFrame3SMRGroupeDeDestDetailSMRDemandeReglementPermanent.Text = TurboDLL.General.Traduire("non")
                lblFrame3SMRGroupeDeDestDetailSMRNBDemandeReglement.Text = ""
                lblFrame3SMRGroupeDeDestDetailSMRDateDernierDemandeReglement.Text = ""
                lblFrame3SMRGroupeDeDestDetailSMRPeriodicite.Text = ""
                lblFrame3SMRGroupeDeDestDetailSMRDatePremierDemandeReglement.Text = ""
                ' VB converts True to -1 when it compares a Boolean with a number, so this test
                ' picks rows where DEST_AUTO is True.
                If DirectCast(ligne("DEST_AUTO"), Boolean) = -1 Then
                    If IsDBNull(ligne("DEST_NB_DRE")) Then
                        ' The null count is replaced with 0 in the in-memory row, so the CInt
                        ' calls passed to the calculation do not fail on DBNull.
                        ligne("DEST_NB_DRE") = 0
                    End If
                    If ligne("DEST_FIN_DRE") IsNot DBNull.Value Then
                        dateFin = CDate(ligne("DEST_FIN_DRE"))
                    Else
                        ' Assigning Nothing to a Date gives Date.MinValue, which the calculation
                        ' receives as the end date.
                        dateFin = Nothing
                    End If
                    ' DEST_PREMIER_DRE has no null check here, so CDate fails on an automatic row
                    ' without a first date.
                    datePremier = CDate(ligne("DEST_PREMIER_DRE"))
                    periodicite = CInt(ligne("DEST_PERIODICITE"))
                    If ligne("DEST_TOP_DATE") IsNot DBNull.Value Then
                        dateTop = CDate(ligne("DEST_TOP_DATE"))
                        ' The top date is moved back onto the schedule, a whole number of periods
                        ' after the first date. For example, with a first date in January, a top
                        ' date in August and periodicite 3, DateDiff gives 7 months. 7/3 is 2.33,
                        ' Fix gives 2, and 2×3 gives 6 months, so the date lands in July on the
                        ' first date's day.
                        dateTop = datePremier.AddMonths(CInt(Fix(DateDiff(DateInterval.Month, datePremier, dateTop) / periodicite) * periodicite))
                        ' Fix rounds toward zero, so a top date before the first date gives a
                        ' negative offset. For example, -4 months with periodicite 3 gives -3
                        ' months, and the date is then cleared.
                        If dateTop < datePremier Then
                            dateTop = Nothing
                        End If
                    Else
                        dateTop = Nothing
                    End If
                    ' DirectCast needs the column to hold an Integer exactly. The values 1, 2, 3,
                    ' 6 and 12 map to named periods, and any other value shows as "every N months"
                    ' in translated words.
                    Select Case DirectCast(ligne("DEST_PERIODICITE"), Integer)
                        Case 1
                            lblFrame3SMRGroupeDeDestDetailSMRPeriodicite.Text = TurboDLL.General.Traduire("mensuelle")
                        Case 2
                            lblFrame3SMRGroupeDeDestDetailSMRPeriodicite.Text = TurboDLL.General.Traduire("bi-mensuelle")
                        Case 3
                            lblFrame3SMRGroupeDeDestDetailSMRPeriodicite.Text = TurboDLL.General.Traduire("trimestrielle")
                        Case 6
                            lblFrame3SMRGroupeDeDestDetailSMRPeriodicite.Text = TurboDLL.General.Traduire("bi-annuelle")
                        Case 12
                            lblFrame3SMRGroupeDeDestDetailSMRPeriodicite.Text = TurboDLL.General.Traduire("annuelle")
                        Case Else
                            lblFrame3SMRGroupeDeDestDetailSMRPeriodicite.Text = TurboDLL.General.Traduire("tous les") & " " & IIf(Not ligne("DEST_PERIODICITE") Is DBNull.Value, ligne("DEST_PERIODICITE"), "").ToString() & " " & TurboDLL.General.Traduire("mois").ToString()
                    End Select
                    ' "MMMM yyyy" shows the full month name and the year of the first request.
                    lblFrame3SMRGroupeDeDestDetailSMRDatePremierDemandeReglement.Text = IIf(Not ligne("DEST_PREMIER_DRE") Is DBNull.Value, Format(ligne("DEST_PREMIER_DRE"), "MMMM yyyy"), "").ToString()
                    ' With False as its first argument, the result picks how the end is shown: 0
                    ' means permanent, 1 means the stored count and 2 means the end month. Any
                    ' other value leaves the labels blank.
                    typeCalcul = CalculNBPrelevementsRestantOuDeLaDuree(False, datePremier, dateTop, dateFin, CInt(ligne("DEST_NB_DRE")), periodicite)
                    Select Case typeCalcul
                        Case 0
                            lblFrame3SMRGroupeDeDestDetailSMRDemandeReglementPermanent.Text = TurboDLL.General.Traduire("oui")
                        Case 1
                            lblFrame3SMRGroupeDeDestDetailSMRNBDemandeReglement.Text = IIf(Not ligne("DEST_NB_DRE") Is DBNull.Value, ligne("DEST_NB_DRE"), "").ToString()
                        Case 2
                            lblFrame3SMRGroupeDeDestDetailSMRNBDemandeReglement.Text = Format(dateFin, "MMMM yyyy")
                    End Select
                End If
                ' This block runs after the one above with the same condition. It replaces the
                ' count label with the remaining count computed with True as the first argument,
                ' and it reuses dateTop, dateFin and periodicite from above.
                If DirectCast(ligne("DEST_AUTO"), Boolean) = -1 Then
                    nbRestant = CalculNBPrelevementsRestantOuDeLaDuree(True, datePremier, dateTop, dateFin, CInt(ligne("DEST_NB_DRE")), periodicite).ToString()
                    ' A result of -1 is shown as a blank label.
                    If nbRestant = "-1" Then
                        nbRestant = ""
                    End If
                    lblFrame3SMRGroupeDeDestDetailSMRNBDemandeReglement.Text = nbRestant
                    ' The raw DEST_TOP_DATE is shown here, not the aligned dateTop computed above.
                    lblFrame3SMRGroupeDeDestDetailSMRDateDernierDemandeReglement.Text = IIf(Not ligne("DEST_TOP_DATE") Is DBNull.Value, ligne("DEST_TOP_DATE"), "").ToString()
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Shows one payment request, identified by the global selected-element id, in the in-progress
    ''' panel. Every value comes from row 0 of DEMANDE_REGLEMENT.
    ''' </summary>
    Public Sub MAJDetailSMR_EN_COURS()
        Dim dtTemp As DataTable
        Dim dtDemande As DataTable = New DataTable
        dtTemp = New DataTable
        ' The id is an Integer converted with CStr, so only a number is added to the SQL text.
        Dim requete As String = "SELECT * FROM DEMANDE_REGLEMENT WHERE DEMANDE_REGLEMENT.DRE_NUM=" & CStr(General.gintIdElementSelectionne) & " ORDER BY DEMANDE_REGLEMENT.DEST_CODE;"
        dtDemande = TurboDLL.BaseDeDonnees.RecupererDonneesBase(requete, TurboDLL.AccesModules.ListeModule.ModuleSEPAmailRUBIS.BDD(), True, Nothing, -1, Nothing, Nothing)
        lciFrame3SMREncoursDetailDestAdresseDest2.Text = " "
        ' Both captions are set to a space before the row check. The equivalent caption is not
        ' refilled below.
        lciFrame3SMREncoursDetailEurovirEquivalent.Text = " "
        If dtDemande IsNot Nothing AndAlso dtDemande.Rows.Count > 0 Then
            lblFrame3SMREncoursDetailDestCodeDest.Text = IIf(Not dtDemande.Rows(0)("DEST_CODE") Is DBNull.Value, dtDemande.Rows(0)("DEST_CODE"), "").ToString()
            lblFrame3SMREncoursDetailDestNomDest.Text = IIf(Not dtDemande.Rows(0)("DRE_RS") Is DBNull.Value, dtDemande.Rows(0)("DRE_RS"), "").ToString()
            lblFrame3SMREncoursDetailDestCompteBancaire.Text = IIf(Not dtDemande.Rows(0)("DRE_AGENCE") Is DBNull.Value, dtDemande.Rows(0)("DRE_AGENCE"), "").ToString()
            Dim iban As String = Nothing
            ' The stored IBAN is reformatted with the same arguments as in the first routine.
            iban = General.GeneralFormaterIbanBban(CStr(dtDemande.Rows(0)("DRE_IBAN")), 1, "FR")
            lblFrame3SMREncoursDetailDestIbanBban.Text = IIf(Not iban Is DBNull.Value, iban, "").ToString()
            lblFrame3SMREncoursDetailDestAdresseDest1.Text = IIf(Not dtDemande.Rows(0)("DRE_AD1") Is DBNull.Value, dtDemande.Rows(0)("DRE_AD1"), "").ToString()
            lblFrame3SMREncoursDetailDestAdresseDest2.Text = IIf(Not dtDemande.Rows(0)("DRE_AD2") Is DBNull.Value, dtDemande.Rows(0)("DRE_AD2"), "").ToString()
            lblFrame3SMREncoursDetailDestCodePaysBDF.Text = IIf(Not dtDemande.Rows(0)("DRE_DEST_CODEPAYS") Is DBNull.Value, dtDemande.Rows(0)("DRE_DEST_CODEPAYS"), "").ToString()
            lblFrame3SMREncoursDetailDestNomBanque.Text = IIf(Not dtDemande.Rows(0)("DRE_BQE_NOM") Is DBNull.Value, dtDemande.Rows(0)("DRE_BQE_NOM"), "").ToString()
            lblFrame3SMREncoursDetailDestBIC.Text = IIf(Not dtDemande.Rows(0)("DRE_BQE_BIC") Is DBNull.Value, dtDemande.Rows(0)("DRE_BQE_BIC"), "").ToString()
            lblFrame3SMREncoursDetailDestCodePays.Text = IIf(Not dtDemande.Rows(0)("DRE_BQE_CODEPAYS") Is DBNull.Value, dtDemande.Rows(0)("DRE_BQE_CODEPAYS"), "").ToString()
            lblFrame3SMREncoursDetailEurovirMontant.Text = If(Not dtDemande.Rows(0)("DRE_MONTANT") Is DBNull.Value, TurboDLL.General.FormaterMontant(CStr(dtDemande.Rows(0)("DRE_MONTANT")), 2) & " EUR", "").ToString()
            If General.gblnAfficherEquivalent Then
                ' When General.gblnAfficherEquivalent is set, the amount is multiplied by
                ' General.ValeurEuro and shown with two decimals and " FRF". If keeps CDbl away
                ' from DBNull.
                lblFrame3SMREncoursDetailEurovirEquivalent.Text = If(Not dtDemande.Rows(0)("DRE_MONTANT") Is DBNull.Value, TurboDLL.General.FormaterMontant(CStr(CDbl(dtDemande.Rows(0)("DRE_MONTANT")) * General.ValeurEuro), 2) & " FRF", "").ToString()
            End If
            If dtDemande.Rows(0)("DRE_EXECUTION") Is DBNull.Value Then
                lblFrame3SMREncoursDetailEurovirExecutionPrev.Text = TurboDLL.General.Traduire("Non définie")
            Else
                ' Left keeps the first ten characters of the text form of the execution value.
                ' With a culture whose short date is ten characters long, this drops the time
                ' part.
                lblFrame3SMREncoursDetailEurovirExecutionPrev.Text = Left(CStr(dtDemande.Rows(0)("DRE_EXECUTION")), 10)
            End If
            lblFrame3SMREncoursDetailEurovirReference.Text = IIf(Not dtDemande.Rows(0)("DRE_REF_ID") Is DBNull.Value, dtDemande.Rows(0)("DRE_REF_ID"), "").ToString()
            ' The group marker shown here comes from the request row itself, not from
            ' REPERE_DESTINATAIRE.
            lblFrame3SMREncoursDetailEurovirGroupe.Text = IIf(Not dtDemande.Rows(0)("DRE_REPERE") Is DBNull.Value, dtDemande.Rows(0)("DRE_REPERE"), "").ToString()
            meFrame3SMREncoursDetailEurovirMotif.Text = IIf(Not dtDemande.Rows(0)("DRE_RI") Is DBNull.Value, dtDemande.Rows(0)("DRE_RI"), "").ToString()
        End If
    End Sub

End Module
