' Fills the detail controls for the SDD element whose ID is in gintIdElementSelectionne, using
' queries sent through RecupererDonneesBase. MAJDetailSDD_EN_ATTENTE reads one pending
' DEBIT_DIRECT row into labels, then looks up its economic code in the BPEURO database.
' MAJDetailSDD_DESTINATAIRES reads a destinataire with its bank accounts. It puts the header
' labels from the first row and one grid row per account. Each grid row also carries a joined
' summary of the groups in REPERE_DESTINATAIRE. Both methods need gintIdElementSelectionne set
' first, and neither depends on the other.
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.General
Imports TurboDLL.AccesModules.ListeModule
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout
Imports DevExpress.XtraGrid
Imports TurboDLL

Partial Module Details

#Region "MAJDetail_EN_ATTENTE "
    Public Sub MAJDetailSDD_EN_ATTENTE()
        Dim tmpDataTable As New DataTable
        Dim TmpRequete As String
        Dim tmpDataTable2 As New DataTable

        Dim strIBAN As String = ""

        ' The selected ID is concatenated as a number. Only the first returned row is used, so the
        ' ORDER BY on Dest_CODE decides which row is shown when several share the same DD_NUM.
        TmpRequete = "SELECT * FROM DEBIT_DIRECT WHERE DEBIT_DIRECT.DD_NUM=" + CStr(gintIdElementSelectionne) + " ORDER BY DEBIT_DIRECT.Dest_CODE;"
        tmpDataTable = RecupererDonneesBase(TmpRequete, ModuleSEPADebitDirect.BDD())

        ' These two layout captions are blanked before the lookup, whether or not a row is found.
        lciFrame3SDDEnAttenteDetailEuroPrelEquivalent.Text = " "
        lciFrame3SDDEnAttenteDetailDestAdresseBenef2.Text = " "

        ' When no row matches, the detail labels keep the text they held for the previous
        ' selection.
        If Not tmpDataTable Is Nothing AndAlso tmpDataTable.Rows.Count > 0 Then
            ' Cotés destinataire.
            lblFrame3SDDEnAttenteDetailDestCodeDest.Text = IIf(Not tmpDataTable.Rows(0)(CStr("DEST_CODE")) Is DBNull.Value, tmpDataTable.Rows(0)(CStr("DEST_CODE")), "").ToString
            lblFrame3SDDEnAttenteDetailDestNomdEST.Text = IIf(Not tmpDataTable.Rows(0)(CStr("DD_RS")) Is DBNull.Value, tmpDataTable.Rows(0)(CStr("DD_RS")), "").ToString
            lblFrame3SDDEnAttenteDetailDestCompteBancaire.Text = IIf(Not tmpDataTable.Rows(0)(CStr("DD_AGENCE")) Is DBNull.Value, tmpDataTable.Rows(0)(CStr("DD_AGENCE")), "").ToString
            ' The IBAN is formatted only when present. Otherwise strIBAN stays at its initial
            ' value and the IBAN label gets that.
            If tmpDataTable.Rows(0)("DD_IBAN") IsNot DBNull.Value Then
                strIBAN = General.GeneralFormaterIbanBban(CStr(tmpDataTable.Rows(0)("DD_IBAN")), 1, "FR")
            End If

            lblFrame3SDDEnAttenteDetailDestIBAN.Text = IIf(Not strIBAN Is DBNull.Value, strIBAN, "").ToString

            lblFrame3SDDEnAttenteDetailDestAdresseDest1.Text = IIf(Not tmpDataTable.Rows(0)(CStr("DD_AD1")) Is DBNull.Value, tmpDataTable.Rows(0)(CStr("DD_AD1")), "").ToString
            lblFrame3SDDEnAttenteDetailDestAdresseDest2.Text = IIf(Not tmpDataTable.Rows(0)(CStr("DD_AD2")) Is DBNull.Value, tmpDataTable.Rows(0)(CStr("DD_AD2")), "").ToString
            lblFrame3SDDEnAttenteDetailDestEmail.Text = IIf(Not tmpDataTable.Rows(0)(CStr("DD_Dest_MAIL")) Is DBNull.Value, tmpDataTable.Rows(0)(CStr("DD_Dest_MAIL")), "").ToString
            lblFrame3SDDEnAttenteDetailDestReference.Text = IIf(Not tmpDataTable.Rows(0)(CStr("DD_DEST_REF")) Is DBNull.Value, tmpDataTable.Rows(0)(CStr("DD_DEST_REF")), "").ToString
            lblFrame3SDDEnAttenteDetailDestCodePaysBDF.Text = IIf(Not tmpDataTable.Rows(0)(CStr("DD_DEST_CODEPAYS")) Is DBNull.Value, tmpDataTable.Rows(0)(CStr("DD_DEST_CODEPAYS")), "").ToString

            lblFrame3SDDEnAttenteDetailDestNomBanque.Text = IIf(Not tmpDataTable.Rows(0)(CStr("DD_BQE_NOM")) Is DBNull.Value, tmpDataTable.Rows(0)(CStr("DD_BQE_NOM")), "").ToString
            lblFrame3SDDEnAttenteDetailDestBIC.Text = IIf(Not tmpDataTable.Rows(0)(CStr("DD_BQE_BIC")) Is DBNull.Value, tmpDataTable.Rows(0)(CStr("DD_BQE_BIC")), "").ToString
            lblFrame3SDDEnAttenteDetailDestCodePays.Text = IIf(Not tmpDataTable.Rows(0)(CStr("DD_BQE_CODEPAYS")) Is DBNull.Value, tmpDataTable.Rows(0)(CStr("DD_BQE_CODEPAYS")), "").ToString

            ' Coté détail de l'euro prélevement.
            lblFrame3SDDEnAttenteDetailEuroPrelMontant.Text = If(Not tmpDataTable.Rows(0)(CStr("DD_MONTANT")) Is DBNull.Value, TurboDLL.General.FormaterMontant(CStr(tmpDataTable.Rows(0)(CStr("DD_MONTANT"))), 2) + " EUR", "").ToString

            ' The equivalent is the amount multiplied by General.ValeurEuro, formatted to two
            ' decimals with a FRF suffix. For example, an amount of 10 shows 10 × ValeurEuro. It
            ' is only filled when gblnAfficherEquivalent is set.
            If gblnAfficherEquivalent Then
                lblFrame3SDDEnAttenteDetailEuroPrelEquivalent.Text = If(Not tmpDataTable.Rows(0)(CStr("DD_MONTANT")) Is DBNull.Value, TurboDLL.General.FormaterMontant(CStr(CDbl(tmpDataTable.Rows(0)(CStr("DD_MONTANT"))) * CDbl(General.ValeurEuro)), 2) + " FRF", "").ToString
            End If

            ' A null execution date shows the translated "Non définie". Otherwise Left keeps the
            ' first ten characters of the value's string form. That is the date part when the
            ' value renders as day/month/year followed by a time.
            If tmpDataTable.Rows(0)("DD_EXECUTION") Is DBNull.Value Then
                lblFrame3SDDEnAttenteDetailEuroPrelExecutionPrev.Text = TurboDLL.General.Traduire("Non définie")
            Else
                lblFrame3SDDEnAttenteDetailEuroPrelExecutionPrev.Text = IIf(Not tmpDataTable.Rows(0)("DD_EXECUTION") Is DBNull.Value, Left(CStr(tmpDataTable.Rows(0)(CStr("DD_EXECUTION"))), 10), "").ToString
            End If

            lblFrame3SDDEnAttenteDetailEuroPrelReference.Text = IIf(Not tmpDataTable.Rows(0)(CStr("DD_REF_ID")) Is DBNull.Value, tmpDataTable.Rows(0)(CStr("DD_REF_ID")), "").ToString
            lblFrame3SDDEnAttenteDetailEuroPrelCodePays.Text = IIf(Not tmpDataTable.Rows(0)(CStr("DD_CODEPAYS_BDF")) Is DBNull.Value, tmpDataTable.Rows(0)(CStr("DD_CODEPAYS_BDF")), "").ToString

            If Not IsDBNull(tmpDataTable.Rows(0)("DD_ECO")) Then
                ' Apostrophes are doubled so a code containing a quote stays inside the SQL
                ' literal. The lookup goes to the BPEURO database, not the SDD one.
                TmpRequete = "SELECT * FROM CODE_ECONOMIQUE WHERE Code='" + Replace(DirectCast(tmpDataTable.Rows(0)("DD_ECO"), String), "'", "''") + "';"
            Else
                ' With a null DD_ECO the query asks for an empty code. It only finds a row if
                ' CODE_ECONOMIQUE holds one with that empty Code; otherwise the "Non renseigné"
                ' branch below is taken.
                TmpRequete = "SELECT * FROM CODE_ECONOMIQUE WHERE Code='';"
            End If

            tmpDataTable2 = RecupererDonneesBase(TmpRequete, ListeBDD.BPEURO)

            If Not tmpDataTable2 Is Nothing AndAlso tmpDataTable2.Rows.Count > 0 Then
                ' DirectCast requires Code and Libelle to both be non-null strings. The label
                ' reads as "code - libellé".
                lblFrame3SDDEnAttenteDetailEuroPrelCodeEco.Text = DirectCast(tmpDataTable2.Rows(0)("Code"), String) + " - " + DirectCast(tmpDataTable2.Rows(0)("Libelle"), String)
            Else
                lblFrame3SDDEnAttenteDetailEuroPrelCodeEco.Text = TurboDLL.General.Traduire(" Non renseigné")

            End If

            meFrame3SDDEnAttenteDetailEuroPrelMotif.Text = IIf(Not tmpDataTable.Rows(0)(CStr("DD_RI")) Is DBNull.Value, tmpDataTable.Rows(0)(CStr("DD_RI")), "").ToString

        End If

    End Sub
#End Region

#Region "MAJDetailSDD_DESTINATAIRES"
    Public Sub MAJDetailSDD_DESTINATAIRES()
        Dim tmpDataTable As New DataTable
        Dim tmpDataTable2 As New DataTable
        Dim TmpRequete As String

        ' The three tables are joined in the WHERE clause, so a debtor with no account, or an
        ' account whose bank is missing, returns no rows. The grid and header labels are then
        ' cleared.
        TmpRequete = "SELECT * FROM DOMICILIATION_DESTINATAIRE, DESTINATAIRE, BANQUE WHERE DOMICILIATION_DESTINATAIRE.ID_Dest=DESTINATAIRE.ID_Dest AND DESTINATAIRE.ID_Dest=" + _
                         gintIdElementSelectionne.ToString + " AND DOMICILIATION_DESTINATAIRE.ID_BANQUE=BANQUE.ID_BANQUE ORDER BY DESTINATAIRE.Dest_CODE;"

        tmpDataTable = RecupererDonneesBase(TmpRequete, ModuleSEPADebitDirect.BDD())

        ' The complement label and its caption are blanked here rather than in the Else branch, so
        ' they are cleared on both paths.
        lblFrame3SDDDestinatairesComplement.Text = " "
        lciFrame3SDDDestinatairesComplement.Text = " "

        If Not tmpDataTable Is Nothing AndAlso tmpDataTable.Rows.Count <> 0 Then

            Dim tmpDataView As DataView
            Dim tmpDataRow As DataRow
            Dim tmpDataRow2 As DataRow
            Dim tmpDataRow3 As DataRow
            Dim tmpCompteur1 As Integer
            Dim tmpCompteur2 As Integer
            Dim tmpRepere As String

            tmpCompteur1 = 0
            tmpCompteur2 = 0
            tmpRepere = ""

            ' The view wraps a table owned by gfrmFormDonnees, so grid rows persist between calls.
            ' Clear drops the previous destinataire's accounts. BeginLoadData suspends
            ' notifications and index upkeep until EndLoadData runs after the loop.
            tmpDataView = New DataView(gfrmFormDonnees.DataSetGrilleFrame3.Tables("DataTableFrame3SDD_DESTINATAIRES"))

            gcFrame3SDDDestinataires.DataSource = tmpDataView

            tmpDataView.Table.BeginLoadData()
            tmpDataView.Table.Clear()

            If Not tmpDataTable Is Nothing Then
                For Each tmpDataRow In tmpDataTable.Rows
                    ' The header labels come from the first row only, since every joined row
                    ' belongs to the same destinataire. The country code reads Rows(0), which is
                    ' that same row.
                    If tmpCompteur1 = 0 Then
                        lblFrame3SDDDestinatairesCodeDest.Text = TurboDLL.General.ComblerString(CStr(IIf(Not tmpDataRow("DEST_CODE") Is DBNull.Value, tmpDataRow("DEST_CODE"), "")), False, " ", 35)
                        lblFrame3SDDDestinatairesNom.Text = TurboDLL.General.ComblerString(CStr(IIf(Not tmpDataRow("DEST_RS") Is DBNull.Value, tmpDataRow("DEST_RS"), "")), False, " ", 35)
                        lblFrame3SDDDestinatairesAdresse.Text = TurboDLL.General.ComblerString(CStr(IIf(Not tmpDataRow("DEST_AD1") Is DBNull.Value, tmpDataRow("DEST_AD1"), "")), False, " ", 35)
                        lblFrame3SDDDestinatairesComplement.Text = TurboDLL.General.ComblerString(CStr(IIf(Not tmpDataRow("DEST_AD2") Is DBNull.Value, tmpDataRow("DEST_AD2"), "")), False, " ", 35)
                        lblFrame3SDDDestinatairesEMail.Text = IIf(Not tmpDataRow("DEST_MAIL") Is DBNull.Value, tmpDataRow("DEST_MAIL"), "").ToString
                        lblFrame3SDDDestinatairesCodePays.Text = IIf(Not tmpDataTable.Rows(0)("DEST_CODEPAYS") Is DBNull.Value, tmpDataTable.Rows(0)("DEST_CODEPAYS"), "").ToString
                    End If

                    If tmpCompteur1 >= 0 Then
                        tmpDataRow2 = tmpDataView.Table.NewRow
                        ' tmpRepere is reset when DOD_IBAN is null, so an account without an IBAN
                        ' does not inherit the previous account's formatted IBAN.
                        If tmpDataTable.Rows(tmpCompteur1)("DOD_IBAN") IsNot DBNull.Value Then
                            tmpRepere = General.GeneralFormaterIbanBban(CStr(tmpDataTable.Rows(tmpCompteur1)("DOD_IBAN")), 1, "FR")
                        Else
                            tmpRepere = ""
                        End If

                        tmpDataRow2("DOD_AGENCE") = IIf(Not tmpDataTable.Rows(tmpCompteur1)("DOD_AGENCE") Is DBNull.Value, tmpDataTable.Rows(tmpCompteur1)("DOD_AGENCE"), "").ToString
                        tmpDataRow2("IBAN") = IIf(Not tmpRepere Is DBNull.Value, tmpRepere, "").ToString
                        tmpDataRow2("BQE_NOM") = IIf(Not tmpDataTable.Rows(tmpCompteur1)("BQE_NOM") Is DBNull.Value, tmpDataTable.Rows(tmpCompteur1)("BQE_NOM"), "").ToString
                        ' BQE_CODEPAYS is cast directly, so a null bank country code raises an
                        ' InvalidCastException instead of showing blank.
                        tmpDataRow2("BQE_CODEPAYS") = DirectCast(tmpDataTable.Rows(tmpCompteur1)("BQE_CODEPAYS"), String)
                        tmpDataRow2("BQE_BIC") = IIf(Not tmpDataTable.Rows(tmpCompteur1)("BQE_BIC") Is DBNull.Value, tmpDataTable.Rows(tmpCompteur1)("BQE_BIC"), "").ToString

                        ' Groups are fetched per account with one query per row. The destinataire
                        ' ID is read from the column carrying the DOMICILIATION_DESTINATAIRE
                        ' prefix, because both joined tables have an ID_Dest column. The code
                        ' relies on the result naming it that way.
                        TmpRequete = "SELECT * FROM REPERE_DESTINATAIRE WHERE REPERE_DESTINATAIRE.DOD_CODE=" + _
                            CStr(DirectCast(tmpDataRow("DOD_CODE"), Integer)) + " AND REPERE_DESTINATAIRE.ID_DEST=" + CStr(DirectCast(tmpDataRow("DOMICILIATION_DESTINATAIRE.ID_DEST"), Integer)) + " ORDER BY REPERE_DESTINATAIRE.DEST_REPERE;"

                        tmpDataTable2 = RecupererDonneesBase(TmpRequete, ModuleSEPADebitDirect.BDD())

                        ' An account with no linked group shows the translated message instead of
                        ' a summary.
                        If tmpDataTable2 Is Nothing OrElse tmpDataTable2.Rows.Count = 0 Then
                            tmpDataRow2("REPERE") = TurboDLL.General.Traduire("Aucun groupe rattaché à ce compte.")
                        Else
                            Dim Result As New List(Of String)

                            For Each tmpDataRow3 In tmpDataTable2.Rows
                                ' Each group is rendered as repère, ten spaces, amount with EUR,
                                ' ten spaces, reference. Only the first group also gets DEST_RI
                                ' appended with no separator. tmpCompteur2 is reset after every
                                ' account, so this applies to the first group of each account.
                                If tmpCompteur2 = 0 Then
                                    tmpDataRow2("REPERE") = IIf(Not tmpDataRow3("DEST_REPERE") Is DBNull.Value, tmpDataRow3("DEST_REPERE"), "").ToString + Space(10) + IIf(Not tmpDataRow3("DEST_MONTANT") Is DBNull.Value, tmpDataRow3("DEST_MONTANT"), "").ToString + " EUR" + Space(10) + IIf(Not tmpDataRow3("DEST_REF_ID") Is DBNull.Value, tmpDataRow3("DEST_REF_ID"), "").ToString
                                    tmpDataRow2("REPERE") = tmpDataRow2("REPERE").ToString & IIf(Not tmpDataRow3("DEST_RI") Is DBNull.Value, tmpDataRow3("DEST_RI"), "").ToString
                                Else
                                    tmpDataRow2("REPERE") = IIf(Not tmpDataRow3("DEST_REPERE") Is DBNull.Value, tmpDataRow3("DEST_REPERE"), "").ToString + Space(10) + IIf(Not tmpDataRow3("DEST_MONTANT") Is DBNull.Value, tmpDataRow3("DEST_MONTANT"), "").ToString + " EUR" + Space(10) + IIf(Not tmpDataRow3("DEST_REF_ID") Is DBNull.Value, tmpDataRow3("DEST_REF_ID"), "").ToString
                                End If
                                If tmpCompteur2 <> tmpDataTable2.Rows.Count Then
                                    tmpDataRow2("REPERE") = tmpDataRow2("REPERE").ToString
                                End If
                                ' REPERE is used as a scratch buffer for each group's text before
                                ' it is collected in Result.
                                Result.Add(tmpDataRow2("REPERE").ToString)
                                tmpCompteur2 = tmpCompteur2 + 1
                            Next tmpDataRow3
                            ' For example, groups A (amount 50, ref R1, RI x) and B (20, R2) give
                            ' "A          50 EUR          R1x, B          20 EUR          R2".
                            ' Amounts are shown unformatted.
                            tmpDataRow2("REPERE") = String.Join(", ", Result.ToArray())
                        End If
                        tmpDataView.Table.Rows.Add(tmpDataRow2)

                    End If

                    tmpCompteur1 = tmpCompteur1 + 1
                    tmpCompteur2 = 0

                Next tmpDataRow

            End If

            ' This ends the bulk load, after which the bound grid reflects the rebuilt rows.
            tmpDataView.Table.EndLoadData()

        Else
            ' With no joined rows, the shared grid table is emptied and the header labels are
            ' blanked. The complement fields were already cleared above.
            gfrmFormDonnees.DataSetGrilleFrame3.Tables("DataTableFrame3SDD_DESTINATAIRES").Clear()
            lblFrame3SDDDestinatairesCodeDest.Text = " "
            lblFrame3SDDDestinatairesNom.Text = " "
            lblFrame3SDDDestinatairesAdresse.Text = " "
            lblFrame3SDDDestinatairesEMail.Text = " "
            lblFrame3SDDDestinatairesCodePays.Text = " "
        End If

    End Sub
#End Region

End Module
