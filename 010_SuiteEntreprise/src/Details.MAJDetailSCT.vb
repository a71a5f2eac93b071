' Fills the detail panel of the data form for whichever credit-transfer item is selected. That
' item can be a beneficiary with its bank accounts and groups, one beneficiary's place in one
' group, a bank, a pending transfer, or a history remittance. Each routine builds a SQL string
' from gintIdElementSelectionne or from the row selected in DataGrid1, loads it with
' RecupererDonneesBase from the credit-transfer database, and copies columns into labels, turning
' DBNull into an empty string or spaces. Only the beneficiary routine fills a grid itself, through
' a DataView over a table held in gfrmFormDonnees.DataSetGrilleFrame3. The selected id or the grid
' selection must be set before any of these routines is called.
Option Explicit On
Option Strict On
Imports TurboDLL.General
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.AccesModules


Partial Module Details


    ''' <remarks>FONCTION TESTEE LE 15/01/2015</remarks>
    Public Sub MAJDetailSCT_BENEFICIAIRES()

        ' Shows one beneficiary. Header labels come from the first joined row, then one grid row
        ' is added per bank account, holding the formatted IBAN, the bank data and all groups
        ' attached to that account in a single text cell.
        Dim strSQL As String
        Dim adorstDetail As New DataTable
        Dim adorstDetailGroupe As New DataTable
        '-Variables pour le repere
        Dim intNbRepereTraite As Integer
        Dim strIban As String
        Dim EnTeteRepere As DataRow


        '---- Affichage detail----
        strSQL = "SELECT * FROM DOMICILIATION_BENEFICIAIRE, BENEFICIAIRE, BANQUE WHERE" _
                & " DOMICILIATION_BENEFICIAIRE.ID_BENEF=BENEFICIAIRE.ID_BENEF" _
                & " AND BENEFICIAIRE.ID_BENEF=" & gintIdElementSelectionne.ToString _
                & " AND DOMICILIATION_BENEFICIAIRE.ID_BANQUE=BANQUE.ID_BANQUE" _
                & " ORDER BY BENEFICIAIRE.BENEF_CODE;"
        ' The join on beneficiary, account and bank ids returns one row per bank account of
        ' beneficiary gintIdElementSelectionne. Every row repeats the same beneficiary columns,
        ' which is why those are read only once below.
        adorstDetail = RecupererDonneesBase(strSQL, ListeModule.ModuleSEPACreditTransfert.BDD, True, Nothing, -1, Nothing, Nothing)

        ' The layout caption is reset to a single space on every refresh, whether or not rows are
        ' found.
        lciFrame3SCTBeneficiairesComplement.Text = " "

        ' A beneficiary with no bank account returns no row from this inner join, so the labels
        ' and grid are emptied in the Else branch below.
        If adorstDetail.Rows.Count <> 0 Then

            '------ Affichage du detail -----
            Dim x As Integer = 0
            Dim y As Integer = 0
            Dim TempoPresence As String = ""

            ' The view wraps a table owned by the form's dataset, so its rows persist between
            ' calls. The Clear below removes the previous beneficiary's accounts before this
            ' beneficiary's are added.
            Dim MyView As DataView = New DataView(gfrmFormDonnees.DataSetGrilleFrame3.Tables("DataTableFrame3SCT_BENFICIAIRES"))
            gcFrame3SCTBeneficiaires.DataSource = MyView

            ' BeginLoadData suspends notifications, index upkeep and constraints while rows are
            ' added. EndLoadData after the loop turns them back on, so the two calls must stay
            ' paired around the whole loop.
            MyView.Table.BeginLoadData()
            MyView.Table.Clear()

            If Not adorstDetail Is Nothing Then
                For Each objRow As DataRow In adorstDetail.Rows

                    ' Runs only for the first row because the beneficiary columns are identical on
                    ' every account row. Code, name and both address lines are padded to 35
                    ' characters by ComblerString; email and country code are shown as stored.
                    If x = 0 Then
                        '-Remplir les données du bénéficiaire, partie infbenef
                        lblFrame3SCTBeneficiairesCodeBenef.Text = ComblerString(CType(IIf((objRow("BENEF_CODE") IsNot DBNull.Value), objRow("BENEF_CODE"), ""), String), False, " ", 35)
                        lblFrame3SCTBeneficiairesNom.Text = ComblerString(CType(IIf((objRow("BENEF_RS") IsNot DBNull.Value), objRow("BENEF_RS"), ""), String), False, " ", 35)
                        lblFrame3SCTBeneficiairesAdresse.Text = ComblerString(CType(IIf((objRow("BENEF_AD1") IsNot DBNull.Value), objRow("BENEF_AD1"), ""), String), False, " ", 35)
                        lblFrame3SCTBeneficiairesComplement.Text = ComblerString(CType(IIf((objRow("BENEF_AD2") IsNot DBNull.Value), objRow("BENEF_AD2"), ""), String), False, " ", 35)
                        lblFrame3SCTBeneficiairesEMail.Text = IIf((objRow("BENEF_MAIL") IsNot DBNull.Value), objRow("BENEF_MAIL"), "").ToString
                        lblFrame3SCTBeneficiairesCodePays.Text = IIf((adorstDetail.Rows(0).Item("BENEF_CODEPAYS") IsNot DBNull.Value), adorstDetail.Rows(0).Item("BENEF_CODEPAYS"), "").ToString
                    End If

                    ' x counts the rows already handled, so adorstDetail.Rows(x) is the same row
                    ' as objRow.
                    If x >= 0 Then
                        '---------- MISE A JOUR DE LA DATAVIEW ----------

                        'récupération de l'enregistrement déjà affecté au datagrid
                        Dim MyRow As DataRow = MyView.Table.NewRow

                        '-Remplir les données du compte bancaire, détail de la partie infbenef
                        If adorstDetail.Rows(x)("DOB_IBAN") IsNot DBNull.Value Then
                            ' GeneralFormaterIbanBban gets the stored IBAN with arguments 1 and
                            ' "FR". A DBNull IBAN leaves the grid cell empty.
                            strIban = GeneralFormaterIbanBban(CStr(adorstDetail.Rows(x)("DOB_IBAN")), 1, "FR")
                        Else
                            strIban = ""
                        End If

                        MyRow("DOB_AGENCE") = IIf((adorstDetail.Rows(x)("DOB_AGENCE") IsNot DBNull.Value), adorstDetail.Rows(x)("DOB_AGENCE"), "").ToString
                        MyRow("IBAN") = IIf((strIban IsNot DBNull.Value), strIban, "").ToString
                        MyRow("BQE_NOM") = IIf((adorstDetail.Rows(x)("BQE_NOM") IsNot DBNull.Value), adorstDetail.Rows(x)("BQE_NOM"), "").ToString
                        MyRow("BQE_CODEPAYS") = DirectCast(adorstDetail.Rows(x)("BQE_CODEPAYS"), String)
                        MyRow("BQE_BIC") = IIf((adorstDetail.Rows(x)("BQE_BIC") IsNot DBNull.Value), adorstDetail.Rows(x)("BQE_BIC"), "").ToString

                        '-Remplir les données du repere, détail de la partie infbenef
                        strSQL = "SELECT * FROM REPERE_BENEFICIAIRE WHERE" _
                            & " REPERE_BENEFICIAIRE.DOB_CODE=" & CStr(DirectCast(objRow("DOB_CODE"), Integer)) _
                            & " ORDER BY REPERE_BENEFICIAIRE.BENEF_REPERE;"
                        ' Runs one extra query per account to read the groups attached to that
                        ' account's DOB_CODE, sorted by group name.
                        adorstDetailGroupe = RecupererDonneesBase(strSQL, ListeModule.ModuleSEPACreditTransfert.BDD, True, Nothing, -1, Nothing, Nothing)

                        '"SCTGROUPE" or "SALAIREVIR"
                        'ajout dans datagrid SCT_BENEFICIAIRES
                        If adorstDetailGroupe.Rows.Count = 0 Then   'Aucun repere affecté
                            ' The placeholder text goes through Traduire, so the cell shows the
                            ' message in the current language.
                            MyRow("REPERE") = Traduire("Aucun groupe rattaché à ce compte.")
                        Else

                            'traitement normal des repere
                            intNbRepereTraite = 0

                            ' Joins all groups of the account into one REPERE cell. Example with
                            ' groups G1 (100, ref R1, motif M1) and G2 (50, ref R2): the first
                            ' gives "G1", 10 spaces, "100 EUR", 10 spaces, "R1M1"; a line break
                            ' follows; then G2 adds "G2 … 50 EUR … R2". Only the first group gets
                            ' its BENEF_RI appended.
                            For Each EnTeteRepere In adorstDetailGroupe.Rows
                                'BENEF_REPERE
                                'BENEF_RI
                                'BENEF_REF_ID
                                'BENEF_MONTANT

                                'OR (Secteur Public)
                                If CStr(EnTeteRepere("BENEF_REPERE").ToString()).StartsWith("SALAIRE") AndAlso Not isProfilAutoriseVisuVirementsSalaire() Then

                                Else
                                    ' intNbRepereTraite counts groups already written into the
                                    ' cell and picks between the full first-group format and the
                                    ' appended format.
                                    If intNbRepereTraite = 0 Then
                                        'si c'est le premier repere
                                        MyRow("REPERE") = (IIf((EnTeteRepere("BENEF_REPERE") IsNot DBNull.Value), EnTeteRepere("BENEF_REPERE"), "").ToString() + Space(10) _
                                        + IIf((EnTeteRepere("BENEF_MONTANT") IsNot DBNull.Value), EnTeteRepere("BENEF_MONTANT"), "").ToString() + " EUR" + Space(10) + IIf((EnTeteRepere("BENEF_REF_ID") IsNot DBNull.Value), EnTeteRepere("BENEF_REF_ID"), "").ToString())
                                        MyRow("REPERE") = MyRow("REPERE").ToString() + IIf((EnTeteRepere("BENEF_RI") IsNot DBNull.Value), EnTeteRepere("BENEF_RI"), "").ToString()

                                    Else
                                        'si c'est le 2eme ..., on rajoute uniquement le groupe
                                        MyRow("REPERE") = MyRow("REPERE").ToString() + (IIf((EnTeteRepere("BENEF_REPERE") IsNot DBNull.Value), EnTeteRepere("BENEF_REPERE"), "").ToString() + Space(10) _
                                        + IIf((EnTeteRepere("BENEF_MONTANT") IsNot DBNull.Value), EnTeteRepere("BENEF_MONTANT"), "").ToString() + " EUR" + Space(10) + IIf((EnTeteRepere("BENEF_REF_ID") IsNot DBNull.Value), EnTeteRepere("BENEF_REF_ID"), "").ToString())
                                    End If

                                    If MyRow("REPERE").ToString.StartsWith("SALAIRE") AndAlso Not isProfilAutoriseVisuVirementsSalaire() Then
                                        MyRow("REPERE") = "Groupe confidentiel masqué"
                                    End If


                                    ' Adds a line break unless this group is the last by count.
                                    ' The comparison uses the count of all fetched rows, including
                                    ' groups skipped above.
                                    If intNbRepereTraite < adorstDetailGroupe.Rows.Count - 1 Then
                                        MyRow("REPERE") = MyRow("REPERE").ToString() + vbNewLine
                                    End If

                                    intNbRepereTraite += 1
                                End If
                            Next EnTeteRepere
                        End If

                        'Ajout d'une ligne dans la dataview
                        MyView.Table.Rows.Add(MyRow)
                    End If


                    ' Moves x to the next row for the Rows(x) lookups. The counter reset lets the
                    ' next account's groups start a fresh cell.
                    x += 1
                    intNbRepereTraite = 0

                Next
            End If

            MyView.Table.EndLoadData()
        Else
            lblFrame3SCTBeneficiairesCodeBenef.Text = ""
            lblFrame3SCTBeneficiairesNom.Text = ""
            lblFrame3SCTBeneficiairesAdresse.Text = ""
            lblFrame3SCTBeneficiairesComplement.Text = ""
            lblFrame3SCTBeneficiairesEMail.Text = ""
            lblFrame3SCTBeneficiairesCodePays.Text = ""
            ' Clears the shared grid table directly, so a previous beneficiary's accounts
            ' disappear even though no DataView is built in this branch.
            gfrmFormDonnees.DataSetGrilleFrame3.Tables("DataTableFrame3SCT_BENFICIAIRES").Clear()
        End If


    End Sub

    Public Sub MAJDetailSCT_GROUPE_BENEF()

        ' Shows one beneficiary's entry in one group. It is keyed by CT_REPERE, DOB_CODE and
        ' ID_BENEF of the row selected in DataGrid1. Beneficiary, bank and account labels come
        ' from a four-table join; motif and reference come from a second query.
        Dim strSQL As String
        Dim adorstDetail As New DataTable
        Dim adorstDetailGroupe As New DataTable
        '-Variables pour le repere
        Dim objRowRepere As DataRow
        Dim objRowDetail As DataRow
        Dim strIban As String

        'récupération de l'id du repère
        Dim MyView As DevExpress.XtraGrid.Views.Grid.GridView = DataGrid1.DatagridRecupererView
        ' The selected row must expose CT_REPERE as String and DOB_CODE and ID_BENEF as Integer,
        ' because DirectCast below unboxes them with no conversion.
        objRowDetail = DataGrid1.DataGridRecupererLigneSelectionnee(MyView)

        '---- Affichage detail de groupe----
        strSQL = "SELECT * FROM DOMICILIATION_BENEFICIAIRE, BENEFICIAIRE, REPERE_BENEFICIAIRE, BANQUE WHERE" _
                & " REPERE_BENEFICIAIRE.BENEF_REPERE='" & DirectCast(objRowDetail("CT_REPERE"), String).Replace("'", "''") _
                & "' AND REPERE_BENEFICIAIRE.ID_BENEF=BENEFICIAIRE.ID_BENEF" _
                & " AND DOMICILIATION_BENEFICIAIRE.ID_BENEF=BENEFICIAIRE.ID_BENEF" _
                & " AND DOMICILIATION_BENEFICIAIRE.DOB_CODE=REPERE_BENEFICIAIRE.DOB_CODE" _
                & " AND DOMICILIATION_BENEFICIAIRE.DOB_CODE=" & CStr(DirectCast(objRowDetail("DOB_CODE"), Integer)) _
                & " AND DOMICILIATION_BENEFICIAIRE.ID_BANQUE=BANQUE.ID_BANQUE" _
                & " AND BENEFICIAIRE.ID_BENEF=" & CStr(DirectCast(objRowDetail("ID_BENEF"), Integer)) _
                & " ORDER BY BENEFICIAIRE.BENEF_CODE;"

        ' With group, account and beneficiary all fixed, the join narrows to that single
        ' membership. Only Rows(0) is read below.
        adorstDetail = RecupererDonneesBase(strSQL, ListeModule.ModuleSEPACreditTransfert.BDD, True, Nothing, -1, Nothing, Nothing)

        lciFrame3SCTGroupeDeBenefDetailEurovirEquivalent.Text = " "
        lciFrame3SCTGroupeDeBenefDetailBenefAdresseBenef2.Text = " "

        If Not adorstDetail Is Nothing Then
            '-Remplir les données du bénéficiaire, détail de la partie infrepere
            lblFrame3SCTGroupeDeBenefDetailBenefCodeBenef.Text = IIf((adorstDetail.Rows(0).Item("BENEF_CODE") IsNot DBNull.Value), adorstDetail.Rows(0).Item("BENEF_CODE"), "").ToString
            lblFrame3SCTGroupeDeBenefDetailBenefNomBenef.Text = IIf((adorstDetail.Rows(0).Item("BENEF_RS") IsNot DBNull.Value), adorstDetail.Rows(0).Item("BENEF_RS"), "").ToString
            lblFrame3SCTGroupeDeBenefDetailBenefAdresseBenef1.Text = IIf((adorstDetail.Rows(0).Item("BENEF_AD1") IsNot DBNull.Value), adorstDetail.Rows(0).Item("BENEF_AD1"), "").ToString
            lblFrame3SCTGroupeDeBenefDetailBenefAdresseBenef2.Text = IIf((adorstDetail.Rows(0).Item("BENEF_AD2") IsNot DBNull.Value), adorstDetail.Rows(0).Item("BENEF_AD2"), "").ToString
            lblFrame3SCTGroupeDeBenefDetailBenefEmail.Text = IIf((adorstDetail.Rows(0).Item("BENEF_MAIL") IsNot DBNull.Value), adorstDetail.Rows(0).Item("BENEF_MAIL"), "").ToString
            lblFrame3SCTGroupeDeBenefDetailBenefCodePaysBDF.Text = IIf((adorstDetail.Rows(0).Item("BENEF_CODEPAYS") IsNot DBNull.Value), adorstDetail.Rows(0).Item("BENEF_CODEPAYS"), "").ToString
            lblFrame3SCTGroupeDeBenefDetailBenefNomBanque.Text = IIf((adorstDetail.Rows(0).Item("BQE_NOM") IsNot DBNull.Value), adorstDetail.Rows(0).Item("BQE_NOM"), "").ToString
            lblFrame3SCTGroupeDeBenefDetailBenefBIC.Text = IIf((adorstDetail.Rows(0).Item("BQE_BIC") IsNot DBNull.Value), adorstDetail.Rows(0).Item("BQE_BIC"), "").ToString
            lblFrame3SCTGroupeDeBenefDetailBenefCodePays.Text = IIf((adorstDetail.Rows(0).Item("BQE_CODEPAYS") IsNot DBNull.Value), adorstDetail.Rows(0).Item("BQE_CODEPAYS"), "").ToString

            '-Remplir les données du compte bancaire, détail de la partie infrepere
            lblFrame3SCTGroupeDeBenefDetailEurovirCompteBancaire.Text = IIf((adorstDetail.Rows(0).Item("DOB_AGENCE") IsNot DBNull.Value), adorstDetail.Rows(0).Item("DOB_AGENCE"), "").ToString

            strIban = Nothing
            If adorstDetail.Rows(0).Item("DOB_IBAN") IsNot DBNull.Value Then
                strIban = GeneralFormaterIbanBban(CStr(adorstDetail.Rows(0).Item("DOB_IBAN")), 1, "FR")
            Else
                strIban = ""
            End If

            lblFrame3SCTGroupeDeBenefDetailEurovirIBAN.Text = IIf((strIban IsNot DBNull.Value), strIban, "").ToString
            ' The amount is formatted by FormaterMontant with 2 decimals, then " EUR" is appended.
            ' A DBNull amount gives an empty label.
            lblFrame3SCTGroupeDeBenefDetailEurovirMontant.Text = IIf((adorstDetail.Rows(0).Item("BENEF_MONTANT") IsNot DBNull.Value), FormaterMontant(CStr(adorstDetail.Rows(0).Item("BENEF_MONTANT")), 2) + " EUR", "").ToString

            ' When gblnAfficherEquivalent is True, the amount times ValeurEuro is shown with "
            ' FRF". Otherwise this label keeps whatever text it had before; only its layout
            ' caption was reset above.
            If gblnAfficherEquivalent = True Then
                lblFrame3SCTGroupeDeBenefDetailEurovirEquivalent.Text = IIf((adorstDetail.Rows(0).Item("BENEF_MONTANT") IsNot DBNull.Value), FormaterMontant(CStr(CDbl(adorstDetail.Rows(0).Item("BENEF_MONTANT")) * ValeurEuro), 2) + " FRF", "").ToString
            End If

            '-Remplir les données du groupe, détail de la partie infrepere

            strSQL = "SELECT * FROM REPERE_BENEFICIAIRE WHERE" _
                 & " REPERE_BENEFICIAIRE.BENEF_REPERE='" & DirectCast(objRowDetail("CT_REPERE"), String).Replace("'", "''") _
                 & "' AND REPERE_BENEFICIAIRE.ID_BENEF=" & CStr(DirectCast(objRowDetail("ID_BENEF"), Integer)) _
                 & " AND REPERE_BENEFICIAIRE.DOB_CODE=" & CStr(DirectCast(objRowDetail("DOB_CODE"), Integer)) _
                 & " ORDER BY REPERE_BENEFICIAIRE.BENEF_REPERE;"


            ' Repeats the same three keys on REPERE_BENEFICIAIRE alone to read the motif and
            ' reference of this membership.
            adorstDetailGroupe = RecupererDonneesBase(strSQL, ListeModule.ModuleSEPACreditTransfert.BDD, True, Nothing, -1, Nothing, Nothing)

            ' If several rows come back, the last one's motif and reference stay in the labels. If
            ' none come back, both labels keep their previous text.
            For Each objRowRepere In adorstDetailGroupe.Rows

                meFrame3SCTGroupeDeBenefDetailEurovirMotif.Text = IIf((objRowRepere("BENEF_RI") IsNot DBNull.Value), objRowRepere("BENEF_RI"), "").ToString
                lblFrame3SCTGroupeDeBenefDetailEurovirReference.Text = IIf((objRowRepere("BENEF_REF_ID") IsNot DBNull.Value), objRowRepere("BENEF_REF_ID"), "").ToString
            Next objRowRepere
        End If
    End Sub

    Public Sub MAJDetailSCT_BANQUE()

        ' Shows the name, country code and BIC of bank gintIdElementSelectionne. A missing value
        ' shows as ten spaces instead of an empty string, so the label keeps some width.
        Dim strSQL As String
        Dim adorstDetail As New DataTable

        '---- Affichage detail de groupe----
        strSQL = "SELECT * FROM BANQUE WHERE" _
                & " BANQUE.ID_BANQUE=" & gintIdElementSelectionne & ";"

        adorstDetail = RecupererDonneesBase(strSQL, ListeModule.ModuleSEPACreditTransfert.BDD, True, Nothing, -1, Nothing, Nothing)

        If Not adorstDetail Is Nothing Then
            'Remplir les données de la banque
            lblFrame3SCTBanquesNom.Text = IIf((adorstDetail.Rows(0).Item("BQE_NOM") IsNot DBNull.Value), adorstDetail.Rows(0).Item("BQE_NOM"), "          ").ToString
            lblFrame3SCTBanquesCodePays.Text = IIf((adorstDetail.Rows(0).Item("BQE_CODEPAYS") IsNot DBNull.Value), adorstDetail.Rows(0).Item("BQE_CODEPAYS"), "          ").ToString
            ' A BIC that is present but an empty string is also replaced by the ten spaces.
            lblFrame3SCTBanquesCodeBic.Text = IIf((adorstDetail.Rows(0).Item("BQE_BIC") IsNot DBNull.Value) AndAlso DirectCast(adorstDetail.Rows(0).Item("BQE_BIC"), String) <> "", adorstDetail.Rows(0).Item("BQE_BIC"), "          ").ToString
        End If

    End Sub


    Public Sub MAJDetailSCT_EN_COURS()

        ' Shows one pending transfer, selected by CT_NUM = gintIdElementSelectionne. The
        ' CREDIT_TRANSFERT row has its own beneficiary and bank columns (CT_RS, CT_BQE_NOM,
        ' CT_BQE_BIC…), so the query reads that table without any join.
        Dim strSQL As String
        Dim adorstDetail As New DataTable
        Dim ADOrstEcheancier As New DataTable


        '---- Affichage detail de groupe----
        strSQL = "SELECT * FROM CREDIT_TRANSFERT WHERE CREDIT_TRANSFERT.CT_NUM=" & gintIdElementSelectionne & " ORDER BY CREDIT_TRANSFERT.BENEF_CODE;"

        adorstDetail = RecupererDonneesBase(strSQL, ListeModule.ModuleSEPACreditTransfert.BDD, True, Nothing, -1, Nothing, Nothing)

        lciFrame3SCTEncoursDetailBenefAdresseBenef2.Text = " "
        lciFrame3SCTEncoursDetailEurovirEquivalent.Text = " "

        If Not adorstDetail Is Nothing Then
            lblFrame3SCTEncoursDetailBenefCodeBenef.Text = IIf((adorstDetail.Rows(0).Item("BENEF_CODE") IsNot DBNull.Value), adorstDetail.Rows(0).Item("BENEF_CODE"), "").ToString
            lblFrame3SCTEncoursDetailBenefNomBenef.Text = IIf((adorstDetail.Rows(0).Item("CT_RS") IsNot DBNull.Value), adorstDetail.Rows(0).Item("CT_RS"), "").ToString
            lblFrame3SCTEncoursDetailBenefCompteBancaire.Text = IIf((adorstDetail.Rows(0).Item("CT_AGENCE") IsNot DBNull.Value), adorstDetail.Rows(0).Item("CT_AGENCE"), "").ToString

            Dim strIban As String

            strIban = Nothing
            ' Uses the same IBAN formatting call as the beneficiary routines, applied to the
            ' transfer's CT_IBAN.
            strIban = GeneralFormaterIbanBban(CStr(adorstDetail.Rows(0).Item("CT_IBAN")), 1, "FR")

            lblFrame3SCTEncoursDetailBenefIbanBban.Text = IIf((strIban IsNot DBNull.Value), strIban, "").ToString
            lblFrame3SCTEncoursDetailBenefAdresseBenef1.Text = IIf((adorstDetail.Rows(0).Item("CT_AD1") IsNot DBNull.Value), adorstDetail.Rows(0).Item("CT_AD1"), "").ToString    'adresse1 of beneficiary
            lblFrame3SCTEncoursDetailBenefAdresseBenef2.Text = IIf((adorstDetail.Rows(0).Item("CT_AD2") IsNot DBNull.Value), adorstDetail.Rows(0).Item("CT_AD2"), "").ToString
            lblFrame3SCTEncoursDetailBenefCodePaysBDF.Text = IIf((adorstDetail.Rows(0).Item("CT_BENEF_CODEPAYS") IsNot DBNull.Value), adorstDetail.Rows(0).Item("CT_BENEF_CODEPAYS"), "").ToString
            lblFrame3SCTEncoursDetailBenefNomBanque.Text = IIf((adorstDetail.Rows(0).Item("CT_BQE_NOM") IsNot DBNull.Value), adorstDetail.Rows(0).Item("CT_BQE_NOM"), "").ToString
            lblFrame3SCTEncoursDetailBenefBIC.Text = IIf((adorstDetail.Rows(0).Item("CT_BQE_BIC") IsNot DBNull.Value), adorstDetail.Rows(0).Item("CT_BQE_BIC"), "").ToString
            lblFrame3SCTEncoursDetailBenefCodePays.Text = IIf((adorstDetail.Rows(0).Item("CT_BQE_CODEPAYS") IsNot DBNull.Value), adorstDetail.Rows(0).Item("CT_BQE_CODEPAYS"), "").ToString
            lblFrame3SCTEncoursDetailEurovirMontant.Text = IIf((adorstDetail.Rows(0).Item("CT_MONTANT") IsNot DBNull.Value), FormaterMontant(CStr(adorstDetail.Rows(0).Item("CT_MONTANT")), 2) + " EUR", "").ToString

            If gblnAfficherEquivalent = True Then
                ' Same equivalent display as in the group detail: CT_MONTANT times ValeurEuro,
                ' with " FRF", only when gblnAfficherEquivalent is True.
                lblFrame3SCTEncoursDetailEurovirEquivalent.Text = IIf((adorstDetail.Rows(0).Item("CT_MONTANT") IsNot DBNull.Value), FormaterMontant(CStr(CDbl(adorstDetail.Rows(0).Item("CT_MONTANT")) * ValeurEuro), 2) + " FRF", "").ToString
            End If

            ' A DBNull execution date shows the translated "Non définie". Otherwise only the first
            ' 10 characters of the value's string form are kept, dropping anything after them such
            ' as a time part.
            If adorstDetail.Rows(0).Item("CT_EXECUTION") Is DBNull.Value Then
                lblFrame3SCTEncoursDetailEurovirExecutionPrev.Text = Traduire("Non définie")
            Else
                'Afficher la date d'exécution
                lblFrame3SCTEncoursDetailEurovirExecutionPrev.Text = Microsoft.VisualBasic.Left(CStr(adorstDetail.Rows(0).Item("CT_EXECUTION")), 10)
            End If

            lblFrame3SCTEncoursDetailEurovirReference.Text = IIf((adorstDetail.Rows(0).Item("CT_REF_ID") IsNot DBNull.Value), adorstDetail.Rows(0).Item("CT_REF_ID"), "").ToString
            lblFrame3SCTEncoursDetailEurovirGroupe.Text = IIf((adorstDetail.Rows(0).Item("CT_REPERE") IsNot DBNull.Value), adorstDetail.Rows(0).Item("CT_REPERE"), "").ToString
            meFrame3SCTEncoursDetailEurovirMotif.Text = IIf((adorstDetail.Rows(0).Item("CT_RI") IsNot DBNull.Value), adorstDetail.Rows(0).Item("CT_RI"), "").ToString

        End If

    End Sub

    Public Sub MAJDetailSCT_HISTORIQUE()

        ' Shows a history remittance. Its header row is the row selected in DataGrid1; the grid
        ' itself is refilled by DetailRemplirRafraichirDatagrid.
        Dim EnTete As DataRow
        Dim MyView As DevExpress.XtraGrid.Views.Grid.GridView = DataGrid1.DatagridRecupererView
        EnTete = DataGrid1.DataGridRecupererLigneSelectionnee(MyView)

        ' Called before the count below, so the number of transfers is read after this refresh and
        ' not from the table's earlier content.
        DetailRemplirRafraichirDatagrid()
        ' RECT_CREATION is formatted as day/month/year, for example 05/03/2021. A DBNull date
        ' gives an empty label.
        lblFrame3SCTHistoriqueRemiseCreeeLe.Text = IIf((EnTete("RECT_CREATION") IsNot DBNull.Value), Format(EnTete("RECT_CREATION"), "dd/MM/yyyy"), "").ToString
        lblFrame3SCTHistoriqueNombreEurovirements.Text = DataViewGrid.Table.Rows.Count.ToString


    End Sub

End Module
