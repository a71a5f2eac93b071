' Fills the detail panel (Frame3) of the SEPA direct debit module, with one routine for each kind
' of element selected in the main grid: recipient group, bank, pending debit and history. Each
' routine takes its key from the selected DataGrid1 row or from gintIdElementSelectionne. It
' queries the module database through BaseDeDonnees.RecupererDonneesBase and copies columns into
' labels, turning DBNull into an empty string (ten spaces for the bank). Amounts are shown in EUR
' and, when gblnAfficherEquivalent is set, also multiplied by ValeurEuro and shown as FRF. For
' recurring debits, the group routine rounds the end date to whole periods and calls
' CalculNBPrelevementsRestantOuDeLaDuree twice: once to choose which schedule label to fill, and
' once to get the remaining count.
Imports TurboDLL

Partial Module Details
#Region "Frame3 - SDD"

#End Region

    ''' <summary>
    ''' Met à jour le contenu de la Frame3 (élement selectionné Groupe de destinataires) dans la grille
    ''' </summary>
    Public Sub MAJDetailSDD_GROUPE_DEST()
        ' Starts as an empty table but is replaced by the query result below, so only a Nothing
        ' result skips the filling.
        Dim myTableDest As New DataTable

        Dim myRowDestSelected As DataRow
        Dim SQLgroupesdedestinataires As String
        Dim datDateDerniereExecution As Date
        Dim datDateFinEuroprel As Date
        Dim datDateDernierEuroprel As Date
        Dim intPeriodicite As Integer

        'Remplissage de la grille de détail lorsqu'une ligne de la grille principale est cliquée
        myRowDestSelected = DataGrid1.DataGridRecupererLigneSelectionnee(DataGrid1.DatagridRecupererView)

        'remplissage infos sur les différents destinataires
        SQLgroupesdedestinataires = "SELECT * " & _
                                    "FROM DOMICILIATION_DESTINATAIRE, DESTINATAIRE, REPERE_DESTINATAIRE, BANQUE " & _
                                    "WHERE REPERE_DESTINATAIRE.DEST_REPERE='" & Replace(CStr(myRowDestSelected.Item("DD_REPERE")), "'", "''") & "' " & _
                                    "AND REPERE_DESTINATAIRE.ID_DEST=DESTINATAIRE.ID_DEST " & _
                                    "AND DOMICILIATION_DESTINATAIRE.ID_DEST=DESTINATAIRE.ID_DEST " & _
                                    "AND DOMICILIATION_DESTINATAIRE.DOD_CODE=REPERE_DESTINATAIRE.DOD_CODE " & _
                                    "AND DOMICILIATION_DESTINATAIRE.DOD_CODE=" & CStr(myRowDestSelected.Item("DOD_CODE")) & " " & _
                                    "AND DOMICILIATION_DESTINATAIRE.ID_BANQUE=BANQUE.ID_BANQUE " & _
                                    "AND DESTINATAIRE.ID_DEST=" & CInt(myRowDestSelected.Item("ID_DEST")) & " " & _
                                    "ORDER BY DESTINATAIRE.DEST_CODE;"
        ' The query joins domiciliation, recipient, marker and bank on recipient id and DOD_CODE,
        ' filtered by the selected row's DD_REPERE, DOD_CODE and ID_DEST. Single quotes in the
        ' marker are doubled so the SQL literal stays closed. Only row 0 of the result is read
        ' below.
        myTableDest = BaseDeDonnees.RecupererDonneesBase(SQLgroupesdedestinataires, AccesModules.ListeModule.ModuleSEPADebitDirect.BDD, True, Nothing, -1, Nothing, Nothing)

        ' The two layout captions are reset to a single space on every call; neither is set again
        ' in this routine.
        lciFrame3SDDGroupeDeDestDetailDestAdresseDest2.Text = " "
        lciFrame3SDDGroupeDeDestDetailEuroprelEquivalent.Text = " "

        ' When the query returns Nothing, nothing is refreshed, so the labels keep the values of
        ' the previous selection.
        If myTableDest IsNot Nothing Then

            ' IIf evaluates both branches before choosing; ToString then turns the chosen value,
            ' or "" for DBNull, into label text.
            lblFrame3SDDGroupeDeDestDetailDestCodeDest.Text = IIf(myTableDest.Rows(0).Item("DEST_CODE") IsNot DBNull.Value, myTableDest.Rows(0).Item("DEST_CODE"), "").ToString
            lblFrame3SDDGroupeDeDestDetailDestNomDest.Text = IIf(myTableDest.Rows(0).Item("DEST_RS") IsNot DBNull.Value, myTableDest.Rows(0).Item("DEST_RS"), "").ToString
            lblFrame3SDDGroupeDeDestDetailDestAdresseDest1.Text = IIf(myTableDest.Rows(0).Item("DEST_AD1") IsNot DBNull.Value, myTableDest.Rows(0).Item("DEST_AD1"), "").ToString
            lblFrame3SDDGroupeDeDestDetailDestAdresseDest2.Text = IIf(myTableDest.Rows(0).Item("DEST_AD2") IsNot DBNull.Value, myTableDest.Rows(0).Item("DEST_AD2"), "").ToString
            lblFrame3SDDGroupeDeDestDetailDestEmail.Text = IIf(myTableDest.Rows(0).Item("DEST_MAIL") IsNot DBNull.Value, myTableDest.Rows(0).Item("DEST_MAIL"), "").ToString
            lblFrame3SDDGroupeDeDestDetailDestCodePaysBDF.Text = IIf(myTableDest.Rows(0).Item("DEST_CODEPAYS") IsNot DBNull.Value, myTableDest.Rows(0).Item("DEST_CODEPAYS"), "").ToString
            lblFrame3SDDGroupeDeDestDetailDestNomBanque.Text = IIf(myTableDest.Rows(0).Item("BQE_NOM") IsNot DBNull.Value, myTableDest.Rows(0).Item("BQE_NOM"), "").ToString
            lblFrame3SDDGroupeDeDestDetailDestBIC.Text = IIf(myTableDest.Rows(0).Item("BQE_BIC") IsNot DBNull.Value, myTableDest.Rows(0).Item("BQE_BIC"), "").ToString
            lblFrame3SDDGroupeDeDestDetailDestCodePays.Text = IIf(myTableDest.Rows(0).Item("BQE_CODEPAYS") IsNot DBNull.Value, myTableDest.Rows(0).Item("BQE_CODEPAYS"), "").ToString
            lblFrame3SDDGroupeDeDestDetailEuroprelCompteBancaire.Text = IIf(myTableDest.Rows(0).Item("DOD_AGENCE") IsNot DBNull.Value, myTableDest.Rows(0).Item("DOD_AGENCE"), "").ToString
            Dim strFormatIban As String = Nothing
            If myTableDest.Rows(0).Item("DOD_IBAN") IsNot DBNull.Value Then
                ' The raw IBAN is passed through GeneralFormaterIbanBban with 1 and "FR"; a
                ' missing IBAN becomes an empty string instead.
                strFormatIban = General.GeneralFormaterIbanBban(CStr(myTableDest.Rows(0).Item("DOD_IBAN")), 1, "FR")
            Else
                strFormatIban = ""
            End If
            lblFrame3SDDGroupeDeDestDetailEuroprelIBAN.Text = IIf(strFormatIban IsNot DBNull.Value, strFormatIban, "").ToString
            ' The amount is formatted with 2 decimals and suffixed with " EUR".
            lblFrame3SDDGroupeDeDestDetailEuroprelMontant.Text = IIf(myTableDest.Rows(0).Item("DEST_MONTANT") IsNot DBNull.Value, TurboDLL.General.FormaterMontant(CStr(myTableDest.Rows(0).Item("DEST_MONTANT")), 2) & " EUR", "").ToString
            If gblnAfficherEquivalent = True Then
                ' The equivalent is the same amount multiplied by ValeurEuro, formatted with 2
                ' decimals and suffixed with " FRF".
                lblFrame3SDDGroupeDeDestDetailEuroprelEquivalent.Text = IIf(myTableDest.Rows(0).Item("DEST_MONTANT") IsNot DBNull.Value, TurboDLL.General.FormaterMontant(CStr(CDbl(myTableDest.Rows(0).Item("DEST_MONTANT")) * ValeurEuro), 2) & " FRF", "").ToString
            End If

            Dim myTable As New DataTable
            ' A second query reads the REPERE_DESTINATAIRE rows for the same marker, recipient and
            ' DOD_CODE to get the schedule fields.
            Dim SQL As String = "SELECT * FROM REPERE_DESTINATAIRE WHERE REPERE_DESTINATAIRE.DEST_REPERE='" & Replace(CStr(myRowDestSelected.Item("DD_REPERE")), "'", "''") & "' AND REPERE_DESTINATAIRE.ID_DEST=" & myRowDestSelected.Item("ID_DEST").ToString & " AND REPERE_DESTINATAIRE.DOD_CODE=" & myRowDestSelected.Item("DOD_CODE").ToString & " ORDER BY REPERE_DESTINATAIRE.DEST_REPERE;"

            myTable = BaseDeDonnees.RecupererDonneesBase(SQL, AccesModules.ListeModule.ModuleSEPADebitDirect.BDD, True, Nothing, -1, Nothing, Nothing)
            ' Reset so the value stays 0 when no row is recurring.
            intPeriodicite = 0
            ' Every row clears the schedule labels before filling them, so with several rows only
            ' the last row's values stay on screen.
            For Each laDataRowDest As DataRow In myTable.Rows
                lblFrame3SDDGroupeDeDestDetailEuroprelEuroPrelPermanent.Text = TurboDLL.General.Traduire("non")
                lblFrame3SDDGroupeDeDestDetailEuroprelNBEuroPrel.Text = ""
                lblFrame3SDDGroupeDeDestDetailEuroprelDateDernierEuroPrel.Text = ""
                lblFrame3SDDGroupeDeDestDetailEuroprelPeriodicite.Text = ""
                lblFrame3SDDGroupeDeDestDetailEuroprelDatePremierPrel.Text = ""

                ' Only rows with DEST_AUTO set get schedule details; other rows keep "non" and
                ' empty schedule labels.
                If CBool(laDataRowDest.Item("DEST_AUTO")) Then
                    'le DEST_FIN_AVP est la date du dernier europrel qui sera effectué (date de fin), et non la date du dernier euro prel effectué
                    If IsDBNull(laDataRowDest.Item("DEST_NB_AVP")) Then
                        ' A null count is written as 0 into the in-memory row so the later CInt
                        ' calls on DEST_NB_AVP succeed.
                        laDataRowDest.Item("DEST_NB_AVP") = 0
                    End If

                    If laDataRowDest.Item("DEST_FIN_AVP") IsNot DBNull.Value Then
                        datDateDernierEuroprel = CDate(laDataRowDest.Item("DEST_FIN_AVP"))
                    Else
                        ' A missing end date becomes the default Date value, which is passed as is
                        ' to the count calculation.
                        datDateDernierEuroprel = New Date
                    End If
                    If laDataRowDest.Item("DEST_PREMIER_AVP") IsNot DBNull.Value Then
                        ' DEST_PREMIER_AVP, the first debit, is what this variable holds and what
                        ' the period rounding starts from.
                        datDateDerniereExecution = CDate(laDataRowDest.Item("DEST_PREMIER_AVP"))
                    Else
                        datDateDerniereExecution = New Date
                    End If

                    'Petit calcul de la date de fin réelle en fonction des différentes périodicités
                    intPeriodicite = CInt(laDataRowDest.Item("DEST_PERIODICITE"))
                    If laDataRowDest.Item("DEST_TOP_DATE") IsNot DBNull.Value Then
                        datDateFinEuroprel = CDate(laDataRowDest.Item("DEST_TOP_DATE"))
                        ' The top date is rounded down to a whole number of periods after the
                        ' first debit. Example: first debit in January, top date in November of
                        ' the same year, period 3. DateDiff counts 10 month boundaries, 10/3 =
                        ' 3.33, Fix gives 3, times 3 is 9, so the end date becomes the first debit
                        ' plus 9 months, in October.
                        datDateFinEuroprel = datDateDerniereExecution.AddMonths(CInt(Fix(DateDiff(DateInterval.Month, datDateDerniereExecution, datDateFinEuroprel) / intPeriodicite) * (intPeriodicite)))
                        'correction pour si datdatefin - datpremier<0 alors datdatefin=0
                        If datDateFinEuroprel < datDateDerniereExecution Then
                            ' Fix truncates toward zero, so a negative gap can still land before
                            ' the start. Example: -4 months with period 3 gives Fix(-1.33) = -1,
                            ' or -3 months. That date is earlier than the first debit, so the end
                            ' is reset to the default Date.
                            datDateFinEuroprel = New Date
                        End If
                    Else
                        ' With no top date, the end stays at the default Date.
                        datDateFinEuroprel = New Date
                    End If

                    ' Periods 1, 2, 3, 6 and 12 map to translated names; any other value is shown
                    ' as "tous les N mois" with the raw number.
                    Select Case CInt(laDataRowDest.Item("DEST_PERIODICITE"))
                        Case 1
                            lblFrame3SDDGroupeDeDestDetailEuroprelPeriodicite.Text = TurboDLL.General.Traduire("mensuelle")
                        Case 2
                            lblFrame3SDDGroupeDeDestDetailEuroprelPeriodicite.Text = TurboDLL.General.Traduire("bi-mensuelle")
                        Case 3
                            lblFrame3SDDGroupeDeDestDetailEuroprelPeriodicite.Text = TurboDLL.General.Traduire("trimestrielle")
                        Case 6
                            lblFrame3SDDGroupeDeDestDetailEuroprelPeriodicite.Text = TurboDLL.General.Traduire("bi-annuelle")
                        Case 12
                            lblFrame3SDDGroupeDeDestDetailEuroprelPeriodicite.Text = TurboDLL.General.Traduire("annuelle")
                        Case Else
                            lblFrame3SDDGroupeDeDestDetailEuroprelPeriodicite.Text = TurboDLL.General.Traduire("tous les") & " " & IIf(laDataRowDest.Item("DEST_PERIODICITE") IsNot DBNull.Value, laDataRowDest.Item("DEST_PERIODICITE"), "").ToString & " " & TurboDLL.General.Traduire("mois").ToString
                    End Select

                    ' The first debit is shown as month name and year only.
                    lblFrame3SDDGroupeDeDestDetailEuroprelDatePremierPrel.Text = IIf(laDataRowDest.Item("DEST_PREMIER_AVP") IsNot DBNull.Value, Format(laDataRowDest.Item("DEST_PREMIER_AVP"), "MMMM yyyy"), "").ToString

                    ' With False, the return value picks the label to fill: 0 marks the debit as
                    ' permanent, 1 shows the stored count, 2 shows the end month. Any other value
                    ' leaves the labels as reset at the top of the loop.
                    Dim lngNombrePrelevRest As Integer = CalculNBPrelevementsRestantOuDeLaDuree(False, datDateDerniereExecution, datDateFinEuroprel, datDateDernierEuroprel, CInt(laDataRowDest.Item("DEST_NB_AVP")), intPeriodicite)
                    Select Case lngNombrePrelevRest
                        Case 0 'toujours
                            lblFrame3SDDGroupeDeDestDetailEuroprelEuroPrelPermanent.Text = TurboDLL.General.Traduire("oui")

                        Case 1 ' nombre d'occurrences prédéfinies
                            lblFrame3SDDGroupeDeDestDetailEuroprelNBEuroPrel.Text = IIf(laDataRowDest.Item("DEST_NB_AVP") IsNot DBNull.Value, laDataRowDest.Item("DEST_NB_AVP"), "").ToString
                        Case 2 'date de fin
                            lblFrame3SDDGroupeDeDestDetailEuroprelDateDernierEuroPrel.Text = Format(datDateDernierEuroprel, "MMMM yyyy")
                    End Select
                End If


                ' Motif and reference are filled for every row, recurring or not.
                meFrame3SDDGroupeDeDestDetailEuroprelMotif.Text = IIf(laDataRowDest.Item("DEST_RI") IsNot DBNull.Value, laDataRowDest.Item("DEST_RI"), "").ToString
                lblFrame3SDDGroupeDeDestDetailEuroprelReference.Text = IIf(laDataRowDest.Item("DEST_REF_ID") IsNot DBNull.Value, laDataRowDest.Item("DEST_REF_ID"), "").ToString

                'Remplissage des détails des échéances du virement
                If CBool(laDataRowDest.Item("DEST_AUTO")) Then
                    ' With True, the same function gives the remaining count; -1 is shown as
                    ' blank. This block overwrites the labels set by cases 1 and 2 above.
                    Dim strNBRest As String = CalculNBPrelevementsRestantOuDeLaDuree(True, datDateDerniereExecution, datDateFinEuroprel, datDateDernierEuroprel, CInt(laDataRowDest.Item("DEST_NB_AVP")), intPeriodicite).ToString
                    If strNBRest = "-1" Then
                        strNBRest = ""
                    End If
                    lblFrame3SDDGroupeDeDestDetailEuroprelNBEuroPrel.Text = strNBRest
                    ' The raw DEST_TOP_DATE is shown in its default string form, not the rounded
                    ' end date computed above.
                    lblFrame3SDDGroupeDeDestDetailEuroprelDateDernierEuroPrel.Text = IIf(laDataRowDest.Item("DEST_TOP_DATE") IsNot DBNull.Value, laDataRowDest.Item("DEST_TOP_DATE"), "").ToString
                End If

            Next
        End If

    End Sub

    ''' <summary>
    ''' Met à jour le contenu de la Frame3 (élement selectionné la Banque) dans la grille
    ''' </summary>
    Public Sub MAJDetailSDD_BANQUE()
        Dim myTable As New DataTable

        'remplissage infos sur les banques
        Dim SQLBanque As String = "SELECT * FROM BANQUE WHERE BANQUE.ID_BANQUE=" & gintIdElementSelectionne & ";"
        ' The bank is read by gintIdElementSelectionne, concatenated directly into the SQL as a
        ' number.
        myTable = BaseDeDonnees.RecupererDonneesBase(SQLBanque, AccesModules.ListeModule.ModuleSEPADebitDirect.BDD, True, Nothing, -1, Nothing, Nothing)

        If myTable IsNot Nothing Then
            ' Missing values show ten spaces instead of an empty string; for the BIC, an empty
            ' string also counts as missing.
            lblFrame3SDDBanquesNom.Text = IIf(myTable.Rows(0).Item("BQE_NOM") IsNot DBNull.Value, myTable.Rows(0).Item("BQE_NOM"), "          ").ToString
            lblFrame3SDDBanquesCodePays.Text = IIf(myTable.Rows(0).Item("BQE_CODEPAYS") IsNot DBNull.Value, myTable.Rows(0).Item("BQE_CODEPAYS"), "          ").ToString
            lblFrame3SDDBanquesCodeBic.Text = IIf(myTable.Rows(0).Item("BQE_BIC") IsNot DBNull.Value AndAlso CStr(myTable.Rows(0).Item("BQE_BIC")) <> "", myTable.Rows(0).Item("BQE_BIC"), "          ").ToString
        End If
    End Sub

    ''' <summary>
    ''' Met à jour le contenu de la Frame3 (élement selectionné En cours) dans la grille
    ''' </summary>
    Public Sub MAJDetailSDD_EN_COURS()
        Dim myTableEuroPrelEncours As New DataTable
        Dim myTableDestinataire As New DataTable

        'remplissage infos sur l'europrel en cours
        Dim SQlGroupes As String = "SELECT * FROM DEBIT_DIRECT WHERE DEBIT_DIRECT.DD_NUM=" & gintIdElementSelectionne & " ORDER BY DEBIT_DIRECT.DEST_CODE;"
        ' The pending debit is read by DD_NUM, and all displayed fields come from the DD_ columns
        ' stored on the DEBIT_DIRECT row itself, with no join.
        myTableEuroPrelEncours = BaseDeDonnees.RecupererDonneesBase(SQlGroupes, AccesModules.ListeModule.ModuleSEPADebitDirect.BDD, True, Nothing, -1, Nothing, Nothing)

        ' As in the group routine, these two captions are reset to a single space on each call.
        lciFrame3SDDEncoursDetailDestAdresseDest2.Text = " "
        lciFrame3SDDEncoursDetailEuroprelEquivalent.Text = " "

        If myTableEuroPrelEncours IsNot Nothing Then

            lblFrame3SDDEncoursDetailDestCodeDest.Text = IIf(myTableEuroPrelEncours.Rows(0).Item("DEST_CODE") IsNot DBNull.Value, myTableEuroPrelEncours.Rows(0).Item("DEST_CODE"), "").ToString
            lblFrame3SDDEncoursDetailDestNomDest.Text = IIf(myTableEuroPrelEncours.Rows(0).Item("DD_RS") IsNot DBNull.Value, myTableEuroPrelEncours.Rows(0).Item("DD_RS"), "").ToString
            lblFrame3SDDEncoursDetailDestCompteBancaire.Text = IIf(myTableEuroPrelEncours.Rows(0).Item("DD_AGENCE") IsNot DBNull.Value, myTableEuroPrelEncours.Rows(0).Item("DD_AGENCE"), "").ToString
            Dim strFormatIban As String = Nothing

            If myTableEuroPrelEncours.Rows(0).Item("DD_IBAN") IsNot DBNull.Value Then
                strFormatIban = General.GeneralFormaterIbanBban(CStr(myTableEuroPrelEncours.Rows(0).Item("DD_IBAN")), 1, "FR")
            Else
                strFormatIban = ""
            End If

            lblFrame3SDDEncoursDetailDestIbanBban.Text = IIf(strFormatIban IsNot DBNull.Value, strFormatIban, "").ToString
            lblFrame3SDDEncoursDetailDestAdresseDest1.Text = IIf(myTableEuroPrelEncours.Rows(0).Item("DD_AD1") IsNot DBNull.Value, myTableEuroPrelEncours.Rows(0).Item("DD_AD1"), "").ToString
            lblFrame3SDDEncoursDetailDestAdresseDest2.Text = IIf(myTableEuroPrelEncours.Rows(0).Item("DD_AD2") IsNot DBNull.Value, myTableEuroPrelEncours.Rows(0).Item("DD_AD2"), "").ToString
            lblFrame3SDDEncoursDetailDestCodePaysBDF.Text = IIf(myTableEuroPrelEncours.Rows(0).Item("DD_DEST_CODEPAYS") IsNot DBNull.Value, myTableEuroPrelEncours.Rows(0).Item("DD_DEST_CODEPAYS"), "").ToString
            lblFrame3SDDEncoursDetailDestNomBanque.Text = IIf(myTableEuroPrelEncours.Rows(0).Item("DD_BQE_NOM") IsNot DBNull.Value, myTableEuroPrelEncours.Rows(0).Item("DD_BQE_NOM"), "").ToString
            lblFrame3SDDEncoursDetailDestBIC.Text = IIf(myTableEuroPrelEncours.Rows(0).Item("DD_BQE_BIC") IsNot DBNull.Value, myTableEuroPrelEncours.Rows(0).Item("DD_BQE_BIC"), "").ToString
            lblFrame3SDDEncoursDetailDestCodePays.Text = IIf(myTableEuroPrelEncours.Rows(0).Item("DD_BQE_CODEPAYS") IsNot DBNull.Value, myTableEuroPrelEncours.Rows(0).Item("DD_BQE_CODEPAYS"), "").ToString
            ' The amount is formatted to 2 decimals in EUR; the FRF equivalent below uses the same
            ' ValeurEuro multiplication as the group routine.
            lblFrame3SDDEncoursDetailEuroprelMontant.Text = IIf(myTableEuroPrelEncours.Rows(0).Item("DD_MONTANT") IsNot DBNull.Value, TurboDLL.General.FormaterMontant(CStr(myTableEuroPrelEncours.Rows(0).Item("DD_MONTANT")), 2) & " EUR", "").ToString
            If gblnAfficherEquivalent = True Then
                lblFrame3SDDEncoursDetailEuroprelEquivalent.Text = IIf(myTableEuroPrelEncours.Rows(0).Item("DD_MONTANT") IsNot DBNull.Value, TurboDLL.General.FormaterMontant(CStr(CDbl(myTableEuroPrelEncours.Rows(0).Item("DD_MONTANT")) * ValeurEuro), 2) & " FRF", "").ToString
            End If

            ' A missing execution date shows the translated "Non définie"; otherwise only the
            ' first 10 characters of its string form are kept, dropping anything after them, such
            ' as a time part.
            If myTableEuroPrelEncours.Rows(0).Item("DD_EXECUTION") Is DBNull.Value Then
                lblFrame3SDDEncoursDetailEuroprelExecutionPrev.Text = TurboDLL.General.Traduire("Non définie")
            Else
                lblFrame3SDDEncoursDetailEuroprelExecutionPrev.Text = Left(CStr(myTableEuroPrelEncours.Rows(0).Item("DD_EXECUTION")), 10)
            End If


            lblFrame3SDDEncoursDetailEuroprelReference.Text = IIf(myTableEuroPrelEncours.Rows(0).Item("DD_REF_ID") IsNot DBNull.Value, myTableEuroPrelEncours.Rows(0).Item("DD_REF_ID"), "").ToString
            ' The group shown is DD_REPERE, the same marker column the group routine filters on.
            lblFrame3SDDEncoursDetailEuroprelGroupe.Text = IIf(myTableEuroPrelEncours.Rows(0).Item("DD_REPERE") IsNot DBNull.Value, myTableEuroPrelEncours.Rows(0).Item("DD_REPERE"), "").ToString

            meFrame3SDDEncoursDetailEuroprelMotif.Text = IIf(myTableEuroPrelEncours.Rows(0).Item("DD_RI") IsNot DBNull.Value, myTableEuroPrelEncours.Rows(0).Item("DD_RI"), "").ToString

        End If
    End Sub


    ''' <summary>
    ''' Met à jour le contenu de la Frame3 (élement selectionné l'historique) dans la grille
    ''' </summary>
    Public Sub MAJDetailSDD_HISTORIQUE()

        'remplissage infos sur l'historique...
        Dim myRowRemiseSelectionnee As DataRow

        ' The selected row is read before the detail grid is refreshed, and its creation date is
        ' formatted afterwards.
        myRowRemiseSelectionnee = DataGrid1.DataGridRecupererLigneSelectionnee(DataGrid1.DatagridRecupererView)
        Call DetailRemplirRafraichirDatagrid()
        lblFrame3SDDHistoriqueRemiseCreeeLe.Text = IIf(myRowRemiseSelectionnee.Item("REDD_CREATION") IsNot DBNull.Value, Format(myRowRemiseSelectionnee.Item("REDD_CREATION"), "dd/MM/yyyy"), "").ToString
        ' The count is the number of rows in the table behind DetailRecupererView's DataView after
        ' the refresh, not the number of rows the view filters.
        lblFrame3SDDHistoriqueNombreEuroprelevement.Text = TryCast(DetailRecupererView.DataSource, DataView).Table.Rows.Count.ToString
    End Sub

End Module
