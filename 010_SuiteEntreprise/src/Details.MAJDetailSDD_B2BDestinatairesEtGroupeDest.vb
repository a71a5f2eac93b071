' Shows the detail panel for B2B SEPA direct-debit recipients in two views, both reading the
' module's database through TurboDLL.BaseDeDonnees.RecupererDonneesBase with SQL built as strings.
' MAJDetailSDD_B2B_DESTINATAIRES takes the recipient id in gintIdElementSelectionne. It fills the
' identity labels and an optional Coface chart from the first joined row, then loads one grid row
' per bank account into a DataTable of gfrmFormDonnees.DataSetGrilleFrame3.
' MAJDetailSDD_B2B_GROUPE_DEST takes the row selected in DataGrid1 and fills labels for one
' account and one reference. It reads the schedule fields of the matching references and passes
' them to CalculNBPrelevementsRestantOuDeLaDuree.
Imports TurboDLL
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraLayout
Imports DevExpress.XtraLayout.Utils


Partial Module Details

    ''' <summary>
    ''' Joins each bank account of the recipient with its bank, so the result has one row per
    ''' account. Identity labels come from the first row, and every row becomes one grid line
    ''' listing the account's references.
    ''' </summary>
    Public Sub MAJDetailSDD_B2B_DESTINATAIRES()
        'EUROPRELEVEMENT BUSINESS TO BUSINESS
        '*************************************
        'On récupère les informations du ou des destinataires
        '----------------------------------------------------
        Dim tblADORecherche As New DataTable
        ' Reused for the reference query of each account inside the main loop; each iteration
        ' replaces its contents.
        Dim tblADODestinataire As New DataTable
        Dim strSQL As String

        'Le premier SELECT récupére dans un tableau l'enregistrement principal dont dépend toutes les autres données,
        '     - Les coordonnées du débiteur
        '     - IBAN de BIC du donneur 
        '     - Le mode de paiement
        strSQL = "SELECT * FROM DOMICILIATION_DESTINATAIRE, DESTINATAIRE, BANQUE " & _
                 "WHERE DOMICILIATION_DESTINATAIRE.ID_Dest=DESTINATAIRE.ID_Dest " & _
                 "AND DESTINATAIRE.ID_Dest=" & gintIdElementSelectionne.ToString & " " & _
                 "AND DOMICILIATION_DESTINATAIRE.ID_BANQUE=BANQUE.ID_BANQUE " & _
                 "ORDER BY DESTINATAIRE.Dest_CODE;"

        ' The result is read through Rows.Count straight away, so this call is expected to return
        ' a table and not Nothing.
        tblADORecherche = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strSQL, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD(), True, Nothing, -1, Nothing, Nothing)

        ' When the query returns no row, these two captions change here and the grid and the other
        ' labels are emptied in the Else branch below.
        lciFrame3SDD_B2BDestinatairesComplement.Text = " "
        lciFrame3SDD_B2BDestinatairesCpVille.Text = " "

        'On parcour l'enregistrement (normalement qu'un seul enregistrement)
        '------------------------------------------------------------------------
        If tblADORecherche.Rows.Count <> 0 Then
            ' intCompteDestinataire counts processed rows, so it always equals the index of DRaux;
            ' the code below uses it with tblADORecherche.Rows. intCompteRepere counts references
            ' within one account and is reset after each account.
            Dim intCompteDestinataire As Integer = 0
            Dim intCompteRepere As Integer = 0
            Dim IBAN As String = ""

            'On crée une dataview pour la grille avec la structure du DataSetGrilleFrame3
            Dim dv As New DataView(gfrmFormDonnees.DataSetGrilleFrame3.Tables("DataTableFrame3SDD_B2B_DESTINATAIRES"))
            ' The grid is bound to a view over the shared form table, so rows added to dv.Table
            ' show in gcFrame3SDD_B2BDestinataires.
            gcFrame3SDD_B2BDestinataires.DataSource = dv
            ' BeginLoadData suspends notifications, index upkeep and constraints until EndLoadData
            ' below. Clear removes the rows of the previously shown recipient before the new rows
            ' are added.
            dv.Table.BeginLoadData()
            dv.Table.Clear()

            ' Sets the initial visibility from the global switch; the first-row branch below sets
            ' it again from the SIREN and the Coface data.
            lciFrame3SDD_B2BDestinatairesCoface.Visibility = If(gintActiverCofaceRating = 1, LayoutVisibility.Always, LayoutVisibility.Never)

            If tblADORecherche IsNot Nothing Then
                'Parcours principal
                For Each DRaux As DataRow In tblADORecherche.Rows
                    'Si c'est le premier enregiustrement alors on récupère l'identité company et le mode de paiement
                    '---------------------------------------------------------------------------------------------------
                    If intCompteDestinataire = 0 Then
                        'CODE_DEST
                        lblFrame3SDD_B2BDestinatairesCodeDest.Text = TurboDLL.General.ComblerString(IIf(DRaux.Item("DEST_CODE") IsNot System.DBNull.Value, DRaux.Item("DEST_CODE"), ""), False, " ", 35)
                        'LIBELLE (NOM + NOM 2)
                        lblFrame3SDD_B2BDestinatairesNom.Text = TurboDLL.General.ComblerString(IIf(DRaux.Item("DEST_RS") IsNot System.DBNull.Value, DRaux.Item("DEST_RS"), ""), False, " ", 35)
                        ' ComblerString gets the value, False, a space and 35 for each identity
                        ' field, with DBNull replaced by an empty string first.
                        lblFrame3SDD_B2BDestinatairesAdresse.Text = TurboDLL.General.ComblerString(IIf(DRaux.Item("DEST_AD1") IsNot System.DBNull.Value, DRaux.Item("DEST_AD1"), ""), False, " ", 35)
                        lblFrame3SDD_B2BDestinatairesComplement.Text = TurboDLL.General.ComblerString(IIf(DRaux.Item("DEST_AD2") IsNot System.DBNull.Value, DRaux.Item("DEST_AD2"), ""), False, " ", 35)
                        ''CODE POSTAL ET VILLE
                        lblFrame3SDD_B2BDestinatairesCpVille.Text = TurboDLL.General.TransformeCStr(DRaux.Item("DEST_CP"), False, True) & _
                                                                    " - " & _
                                                                    TurboDLL.General.TransformeCStr(DRaux.Item("DEST_VILLE"), False, True)
                        ''EMAIL
                        lblFrame3SDD_B2BDestinatairesEMail.Text = IIf(DRaux.Item("DEST_MAIL") IsNot System.DBNull.Value, DRaux.Item("DEST_MAIL"), "").ToString
                        ''Code_PAYS
                        lblFrame3SDD_B2BDestinatairesCodePays.Text = IIf(tblADORecherche.Rows(0).Item("DEST_CODEPAYS") IsNot System.DBNull.Value, tblADORecherche.Rows(0).Item("DEST_CODEPAYS"), "").ToString
                        ''SIREN
                        lblFrame3SDD_B2BDestinatairesSIREN.Text = If(TurboDLL.General.IsEmpty(tblADORecherche.Rows(0).Item("DEST_SIREN"), True), " ", tblADORecherche.Rows(0).Item("DEST_SIREN"))
                        ''TELEPHONE
                        lblFrame3SDD_B2BDestinatairesTelephone.Text = If(TurboDLL.General.IsEmpty(tblADORecherche.Rows(0).Item("DEST_TEL"), True), " ", tblADORecherche.Rows(0).Item("DEST_TEL"))

                        'Récupérer les données pour le widget COFACE si elles associées
                        Dim sSirenDestinataire As String = TurboDLL.General.TransformeCStr(tblADORecherche.Rows(0).Item("DEST_SIREN"), False, True)

                        ' Coface data is looked up only when the recipient has a non-empty SIREN
                        ' and the feature is on; in every other case the chart item is hidden.
                        If Not TurboDLL.General.IsEmpty(sSirenDestinataire, True) AndAlso gintActiverCofaceRating = 1 Then
                            Dim tblCoface As DataTable = Portefeuille.PortefeuilleRecupererDonneesCoface(sSirenDestinataire)
                            If Not tblCoface Is Nothing AndAlso tblCoface.Rows.Count > 0 Then
                                Dim rowValeurs As DataRow = tblCoface.Rows(0)
                                lciFrame3SDD_B2BDestinatairesCoface.Visibility = LayoutVisibility.Always
                                ' The chart reads only the first row returned for this SIREN.
                                ccgFrame3SDD_B2BDestinataireChartControlGraphique.DataSource = General.remplirGraphique(rowValeurs, ccgFrame3SDD_B2BDestinataireChartControlGraphique)
                            Else
                                lciFrame3SDD_B2BDestinatairesCoface.Visibility = LayoutVisibility.Never
                            End If
                        Else
                            lciFrame3SDD_B2BDestinatairesCoface.Visibility = LayoutVisibility.Never
                        End If

                    End If

                    'On ajoute l'enregistrement à la dataview
                    '----------------------------------------
                    If intCompteDestinataire >= 0 Then
                        Dim dv_Ligne As DataRow = dv.Table.NewRow()

                        'cumul des valeurs
                        If tblADORecherche.Rows(intCompteDestinataire).Item("DOD_IBAN") IsNot System.DBNull.Value Then
                            ' The stored IBAN is formatted with mode 1 and country "FR"; a DBNull
                            ' IBAN gives an empty cell.
                            IBAN = General.GeneralFormaterIbanBban(CStr(tblADORecherche.Rows(intCompteDestinataire).Item("DOD_IBAN")), 1, "FR")
                        Else
                            IBAN = ""
                        End If

                        dv_Ligne.Item("DOD_AGENCE") = IIf(tblADORecherche.Rows(intCompteDestinataire).Item("DOD_AGENCE") IsNot System.DBNull.Value, tblADORecherche.Rows(intCompteDestinataire).Item("DOD_AGENCE"), "").ToString
                        dv_Ligne.Item("IBAN") = IIf(IBAN IsNot System.DBNull.Value, IBAN, "").ToString

                        dv_Ligne.Item("BQE_NOM") = IIf(tblADORecherche.Rows(intCompteDestinataire).Item("BQE_NOM") IsNot System.DBNull.Value, tblADORecherche.Rows(intCompteDestinataire).Item("BQE_NOM"), "").ToString
                        ' BQE_CODEPAYS uses the same DBNull test as the other columns.
                        dv_Ligne.Item("BQE_CODEPAYS") = IIf(tblADORecherche.Rows(intCompteDestinataire).Item("BQE_CODEPAYS") IsNot System.DBNull.Value, tblADORecherche.Rows(intCompteDestinataire).Item("BQE_CODEPAYS"), "").ToString
                        dv_Ligne.Item("BQE_BIC") = IIf(tblADORecherche.Rows(intCompteDestinataire).Item("BQE_BIC") IsNot System.DBNull.Value, tblADORecherche.Rows(intCompteDestinataire).Item("BQE_BIC"), "").ToString


                        'RECHERCHER LES REPERES ASSOCIES AU COMPTE
                        '-----------------------------------------
                        strSQL = "SELECT * FROM REPERE_DESTINATAIRE " & _
                                 "WHERE REPERE_DESTINATAIRE.DOD_CODE=" & CInt(DRaux.Item("DOD_CODE")) & " " & _
                                 "ORDER BY REPERE_DESTINATAIRE.DEST_REPERE;"
                        tblADODestinataire = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strSQL, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD(), True, Nothing, -1, Nothing, Nothing)

                        Dim lstRepere As New List(Of String)

                        ' An account without references shows a translated message in the REPERE
                        ' column instead of a list.
                        If tblADODestinataire.Rows.Count = 0 Then
                            dv_Ligne.Item("REPERE") = TurboDLL.General.Traduire("Aucun groupe rattaché à ce compte.")
                        Else
                            For Each DR As DataRow In tblADODestinataire.Rows
                                ' Only the first reference of an account gets DEST_RI appended,
                                ' directly after the reference id with no separator. The others
                                ' show reference, amount and id only.
                                If intCompteRepere = 0 Then
                                    dv_Ligne.Item("REPERE") = IIf(DR.Item("DEST_REPERE") IsNot System.DBNull.Value, DR.Item("DEST_REPERE"), "").ToString _
                                                                & Space(10) & IIf(DR.Item("DEST_MONTANT") IsNot System.DBNull.Value, DR.Item("DEST_MONTANT"), "").ToString _
                                                                & " EUR" & Space(10) & IIf(DR.Item("DEST_REF_ID") IsNot System.DBNull.Value, DR.Item("DEST_REF_ID"), "").ToString
                                    dv_Ligne.Item("REPERE") = dv_Ligne.Item("REPERE").ToString & IIf(DR.Item("DEST_RI") IsNot System.DBNull.Value, DR.Item("DEST_RI"), "").ToString
                                Else
                                    dv_Ligne.Item("REPERE") = IIf(DR.Item("DEST_REPERE") IsNot System.DBNull.Value, DR.Item("DEST_REPERE"), "").ToString _
                                                                & Space(10) & IIf(DR.Item("DEST_MONTANT") IsNot System.DBNull.Value, DR.Item("DEST_MONTANT"), "").ToString _
                                                                & " EUR" & Space(10) & IIf(DR.Item("DEST_REF_ID") IsNot System.DBNull.Value, DR.Item("DEST_REF_ID"), "").ToString
                                End If
                                ' intCompteRepere stays below the row count inside this loop, so
                                ' each reference string is added to lstRepere.
                                If intCompteRepere <> tblADODestinataire.Rows.Count Then
                                    dv_Ligne.Item("REPERE") = dv_Ligne.Item("REPERE").ToString
                                    lstRepere.Add(dv_Ligne.Item("REPERE"))
                                End If
                                intCompteRepere = intCompteRepere + 1

                            Next
                        End If

                        ' References are joined with " , ", for example "R1 ... , R2 ...". An
                        ' account with no reference keeps the message set above.
                        If lstRepere.Count > 0 Then
                            ' For example, two references give "R1 100 EUR ID1RI , R2 50 EUR ID2",
                            ' with ten spaces around each amount.
                            dv_Ligne.Item("REPERE") = String.Join(" , ", lstRepere.ToArray())
                        End If

                        dv.Table.Rows.Add(dv_Ligne)

                    End If

                    ' The reference counter is reset here so the DEST_RI rule above applies to the
                    ' first reference of each account.
                    intCompteDestinataire = intCompteDestinataire + 1
                    intCompteRepere = 0

                Next 'Parcours prinipal
            End If

            ' Ends the load started before the loop, which turns notifications and constraints
            ' back on and lets the grid refresh.
            dv.Table.EndLoadData()

        Else
            ' With no matching row, the shared grid table is cleared, every identity label is set
            ' to a single space, and the Coface item is hidden.
            gfrmFormDonnees.DataSetGrilleFrame3.Tables("DataTableFrame3SDD_B2B_DESTINATAIRES").Clear()
            lblFrame3SDD_B2BDestinatairesCodeDest.Text = " "
            lblFrame3SDD_B2BDestinatairesNom.Text = " "
            lblFrame3SDD_B2BDestinatairesAdresse.Text = " "
            lblFrame3SDD_B2BDestinatairesComplement.Text = " "
            lblFrame3SDD_B2BDestinatairesCpVille.Text = " "
            lblFrame3SDD_B2BDestinatairesEMail.Text = " "
            lblFrame3SDD_B2BDestinatairesCodePays.Text = " "
            lblFrame3SDD_B2BDestinatairesSIREN.Text = " "
            lblFrame3SDD_B2BDestinatairesTelephone.Text = " "
            lciFrame3SDD_B2BDestinatairesCoface.Visibility = LayoutVisibility.Never
        End If
        'FIN LECTURE CLIENT
    End Sub

    ''' <summary>
    ''' Reads the row selected in DataGrid1 and uses its DD_REPERE, DOD_CODE and ID_DEST to fetch
    ''' one recipient, account, bank and reference. It shows their fields, then reads the schedule
    ''' of the matching references.
    ''' </summary>
    Public Sub MAJDetailSDD_B2B_GROUPE_DEST()
        'EUROPRELEVEMENT BUSINESS TO BUSINESS
        '*************************************
        'On récupère les informations du ou des destinataires
        '----------------------------------------------------
        Dim tblADORecherche As New DataTable
        Dim tblADODestinataire As New DataTable
        Dim rowRecherche As DataRow
        Dim strSQL As String

        ' rowRecherche must hold DD_REPERE, DOD_CODE and ID_DEST; a null DD_REPERE makes CStr fail
        ' before any query runs.
        Dim gridView As DevExpress.XtraGrid.Views.Grid.GridView = DataGrid1.DatagridRecupererView()
        rowRecherche = DataGrid1.DataGridRecupererLigneSelectionnee(gridView)

        'Le premier SELECT récupére dans un tableau l'enregistrement principal dont dépend toutes les autres données,
        '     - Les coordonnées du débiteur
        '     - IBAN de BIC du donneur 
        '     - Le mode de paiement
        strSQL = "SELECT * FROM DOMICILIATION_DESTINATAIRE, DESTINATAIRE, REPERE_DESTINATAIRE, BANQUE " & _
                 "WHERE REPERE_DESTINATAIRE.DEST_REPERE='" & Replace(CStr(rowRecherche.Item("DD_REPERE")), "'", "''") & "' " & _
                  "AND REPERE_DESTINATAIRE.ID_DEST=DESTINATAIRE.ID_DEST " & _
                  "AND DOMICILIATION_DESTINATAIRE.ID_DEST=DESTINATAIRE.ID_DEST " & _
                  "AND DOMICILIATION_DESTINATAIRE.DOD_CODE=REPERE_DESTINATAIRE.DOD_CODE " & _
                  "AND DOMICILIATION_DESTINATAIRE.DOD_CODE=" & CStr(rowRecherche.Item("DOD_CODE")) & " " & _
                  "AND DOMICILIATION_DESTINATAIRE.ID_BANQUE=BANQUE.ID_BANQUE " & _
                  "AND DESTINATAIRE.ID_DEST=" & CInt(rowRecherche.Item("ID_DEST")) & " " & _
                  "ORDER BY DESTINATAIRE.DEST_CODE;"

        tblADORecherche = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strSQL, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD(), True, Nothing, -1, Nothing, Nothing)


        'On parcour l'enregistrement (normalement qu'un seul enregistrement)
        '------------------------------------------------------------------------
        lciFrame3SDD_B2BGroupeDeDestDetailDestAdresseDest2.Text = " "
        ' Rows(0) is read with no row-count check, so the query must return at least one row.
        If tblADORecherche IsNot Nothing Then

            ' Fields are taken from the first row only, and DBNull becomes an empty string.
            lblFrame3SDD_B2BGroupeDeDestDetailDestCodeDest.Text = IIf(tblADORecherche.Rows(0).Item("DEST_CODE") IsNot System.DBNull.Value, tblADORecherche.Rows(0).Item("DEST_CODE"), "").ToString
            lblFrame3SDD_B2BGroupeDeDestDetailDestNomDest.Text = IIf(tblADORecherche.Rows(0).Item("DEST_RS") IsNot System.DBNull.Value, tblADORecherche.Rows(0).Item("DEST_RS"), "").ToString
            lblFrame3SDD_B2BGroupeDeDestDetailDestAdresseDest1.Text = IIf(tblADORecherche.Rows(0).Item("DEST_AD1") IsNot System.DBNull.Value, tblADORecherche.Rows(0).Item("DEST_AD1"), "").ToString
            lblFrame3SDD_B2BGroupeDeDestDetailDestAdresseDest2.Text = IIf(tblADORecherche.Rows(0).Item("DEST_AD2") IsNot System.DBNull.Value, tblADORecherche.Rows(0).Item("DEST_AD2"), "").ToString
            lblFrame3SDD_B2BGroupeDeDestDetailDestEmail.Text = IIf(tblADORecherche.Rows(0).Item("DEST_MAIL") IsNot System.DBNull.Value, tblADORecherche.Rows(0).Item("DEST_MAIL"), "").ToString
            lblFrame3SDD_B2BGroupeDeDestDetailDestCodePaysBDF.Text = IIf(tblADORecherche.Rows(0).Item("DEST_CODEPAYS") IsNot System.DBNull.Value, tblADORecherche.Rows(0).Item("DEST_CODEPAYS"), "").ToString
            lblFrame3SDD_B2BGroupeDeDestDetailDestNomBanque.Text = IIf(tblADORecherche.Rows(0).Item("BQE_NOM") IsNot System.DBNull.Value, tblADORecherche.Rows(0).Item("BQE_NOM"), "").ToString
            lblFrame3SDD_B2BGroupeDeDestDetailDestBIC.Text = IIf(tblADORecherche.Rows(0).Item("BQE_BIC") IsNot System.DBNull.Value, tblADORecherche.Rows(0).Item("BQE_BIC"), "").ToString
            lblFrame3SDD_B2BGroupeDeDestDetailDestCodePays.Text = IIf(tblADORecherche.Rows(0).Item("BQE_CODEPAYS") IsNot System.DBNull.Value, tblADORecherche.Rows(0).Item("BQE_CODEPAYS"), "").ToString
            lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BCompteBancaire.Text = IIf(tblADORecherche.Rows(0).Item("DOD_AGENCE") IsNot System.DBNull.Value, tblADORecherche.Rows(0).Item("DOD_AGENCE"), "").ToString

            Dim IBAN As String = Nothing
            If tblADORecherche.Rows(0).Item("DOD_IBAN") IsNot System.DBNull.Value Then
                ' Same formatting as in the recipients view: mode 1 with country "FR".
                IBAN = General.GeneralFormaterIbanBban(CStr(tblADORecherche.Rows(0).Item("DOD_IBAN")), 1, "FR")
            Else
                IBAN = ""
            End If

            lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BIBAN.Text = IIf(IBAN IsNot System.DBNull.Value, IBAN, "").ToString

            ' The amount is shown with two decimals and " EUR"; a DBNull amount leaves the label
            ' empty.
            lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BMontant.Text = If(tblADORecherche.Rows(0).Item("DEST_MONTANT") IsNot System.DBNull.Value, TurboDLL.General.FormaterMontant(CStr(tblADORecherche.Rows(0).Item("DEST_MONTANT")), 2) & " EUR", "").ToString
            ' The equivalent label is written only when gblnAfficherEquivalent is set. It then
            ' shows the amount multiplied by ValeurEuro with " FRF". When the flag is off, the
            ' label keeps its earlier text.
            If gblnAfficherEquivalent Then
                lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BEquivalent.Text = If(tblADORecherche.Rows(0).Item("DEST_MONTANT") IsNot System.DBNull.Value, TurboDLL.General.FormaterMontant(CStr(CDbl(tblADORecherche.Rows(0).Item("DEST_MONTANT")) * CDbl(ValeurEuro)), 2) & " FRF", "").ToString
            End If

            'RECHERCHER LES REPERES ASSOCIES AU COMPTE
            '-----------------------------------------
            strSQL = "SELECT * FROM REPERE_DESTINATAIRE " & _
                     "WHERE REPERE_DESTINATAIRE.DEST_REPERE='" & Replace(CStr(rowRecherche.Item("DD_REPERE")), "'", "''") & "' " & _
                     "AND REPERE_DESTINATAIRE.ID_DEST=" & rowRecherche.Item("ID_DEST").ToString & " " & _
                     "AND REPERE_DESTINATAIRE.DOD_CODE=" & rowRecherche.Item("DOD_CODE").ToString & " " & _
                     "ORDER BY REPERE_DESTINATAIRE.DEST_REPERE;"
            ' Fetches every reference row with the same reference, recipient and account. The loop
            ' below runs once per row, and the labels end up showing the last row.
            tblADODestinataire = TurboDLL.BaseDeDonnees.RecupererDonneesBase(strSQL, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD(), True, Nothing, -1, Nothing, Nothing)

            Dim intCompteEche As Integer = 0
            ' Declared outside the loop, but each of these is assigned again before use in every
            ' automatic row.
            Dim dtDateplus4M As Date
            Dim dtDateDernierePrel As Date
            Dim dtDateFinPrel As Date
            Dim intPeriodicite As Integer = 0

            For Each DR As DataRow In tblADODestinataire.Rows
                ' Schedule labels are reset for each reference row so values from a previous row
                ' or selection do not remain.
                lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BEuroPrel_B2BPermanent.Text = TurboDLL.General.Traduire("non")
                lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BNBEuroPrel_B2B.Text = ""
                lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BDateDernierEuroPrel_B2B.Text = ""
                lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BPeriodicite.Text = ""
                lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BDatePremierPrel.Text = ""
                ' CInt(True) is -1 in Visual Basic, so this branch runs when DEST_AUTO is true.
                If CInt(CBool(DR.Item("DEST_AUTO"))) = -1 Then
                    'Calculer le nombre de prélèvements restant ou apssés
                    If IsDBNull(DR.Item("DEST_NB_AVP")) Then DR.Item("DEST_NB_AVP") = 0

                    If Not DR.Item("DEST_FIN_AVP") Is System.DBNull.Value Then
                        dtDateFinPrel = CDate(DR.Item("DEST_FIN_AVP"))
                    Else
                        ' Assigning Nothing to a Date gives Date.MinValue, which is what the count
                        ' function receives when there is no end date.
                        dtDateFinPrel = Nothing
                    End If


                    ' CDate needs a non-null first debit date and CInt a non-null periodicity; the
                    ' DBNull test on DEST_PREMIER_AVP further down only affects its label.
                    dtDateplus4M = CDate(DR.Item("DEST_PREMIER_AVP"))
                    intPeriodicite = CInt(DR.Item("DEST_PERIODICITE"))

                    If Not DR.Item("DEST_TOP_DATE") Is System.DBNull.Value Then
                        dtDateDernierePrel = CDate(DR.Item("DEST_TOP_DATE"))

                        ' Moves the last top date back to the latest first date plus a whole
                        ' number of periods. For example, with periodicity 3 and a top date 7
                        ' months after the first date, 7/3 is truncated to 2, so the result is
                        ' first date plus 6 months.
                        dtDateDernierePrel = dtDateplus4M.AddMonths(CInt(Fix(DateDiff(DateInterval.Month, dtDateplus4M, dtDateDernierePrel) / intPeriodicite) * intPeriodicite))
                        ' Fix truncates toward zero, so a top date 4 months before the first with
                        ' periodicity 3 gives -3 months and is dropped here. One 2 months before
                        ' gives 0 and keeps the first date.
                        If dtDateDernierePrel < dtDateplus4M Then dtDateDernierePrel = Nothing
                    Else
                        dtDateDernierePrel = Nothing
                    End If

                    ' Periodicity is a number of months; 1, 2, 3, 6 and 12 have names, and any
                    ' other value N shows as "tous les N mois", translated.
                    Select Case CInt(DR.Item("DEST_PERIODICITE"))
                        Case 1
                            lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BPeriodicite.Text = TurboDLL.General.Traduire("mensuelle")
                        Case 2
                            lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BPeriodicite.Text = TurboDLL.General.Traduire("bi-mensuelle")
                        Case 3
                            lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BPeriodicite.Text = TurboDLL.General.Traduire("trimestrielle")
                        Case 6
                            lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BPeriodicite.Text = TurboDLL.General.Traduire("bi-annuelle")
                        Case 12
                            lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BPeriodicite.Text = TurboDLL.General.Traduire("annuelle")
                        Case Else
                            lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BPeriodicite.Text = TurboDLL.General.Traduire("tous les") & " " &
                                                                                             IIf(DR.Item("DEST_PERIODICITE") IsNot System.DBNull.Value, DR.Item("DEST_PERIODICITE"), "").ToString &
                                                                                             " " & TurboDLL.General.Traduire("mois").ToString
                    End Select


                    lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BDatePremierPrel.Text = IIf(DR.Item("DEST_PREMIER_AVP") IsNot System.DBNull.Value, Format(DR.Item("DEST_PREMIER_AVP"), "MMMM yyyy"), "").ToString

                    ' With False, the returned code chooses which label to fill: 0 permanent, 1
                    ' number of debits, 2 end month.
                    intCompteEche = CalculNBPrelevementsRestantOuDeLaDuree(False, dtDateplus4M, dtDateDernierePrel, dtDateFinPrel, CInt(DR.Item("DEST_NB_AVP")), intPeriodicite)

                    Select Case intCompteEche
                        Case 0 'permanent
                            lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BEuroPrel_B2BPermanent.Text = TurboDLL.General.Traduire("oui")
                        Case 1 'Nombre de prélèvement avant 4 mois
                            lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BNBEuroPrel_B2B.Text = IIf(DR.Item("DEST_NB_AVP") IsNot System.DBNull.Value, DR.Item("DEST_NB_AVP"), "").ToString
                        Case 2 'Date du dernier prélèvement quand on a que la date de départ et la périodicité
                            lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BDateDernierEuroPrel_B2B.Text = Format(dtDateFinPrel, ("MMMM yyyy"))
                    End Select

                End If
                ' Motive and reference are shown for every reference row, automatic or not.
                meFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BMotif.Text = IIf(DR.Item("DEST_RI") IsNot System.DBNull.Value, DR.Item("DEST_RI"), "").ToString
                lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BReference.Text = IIf(DR.Item("DEST_REF_ID") IsNot System.DBNull.Value, DR.Item("DEST_REF_ID"), "").ToString

                If CInt(CBool(DR.Item("DEST_AUTO"))) = -1 Then

                    Dim strTemp As String
                    ' The call with True gives the number shown, and -1 becomes an empty label.
                    ' This line and the next overwrite the count and date labels that the Select
                    ' above may have filled.
                    strTemp = CalculNBPrelevementsRestantOuDeLaDuree(True, dtDateplus4M, dtDateDernierePrel, dtDateFinPrel, CInt(DR.Item("DEST_NB_AVP")), intPeriodicite).ToString
                    If strTemp = "-1" Then strTemp = ""

                    lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BNBEuroPrel_B2B.Text = strTemp
                    ' The raw DEST_TOP_DATE is shown here with default formatting, not the aligned
                    ' date computed above.
                    lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BDateDernierEuroPrel_B2B.Text = IIf(DR.Item("DEST_TOP_DATE") IsNot System.DBNull.Value, DR.Item("DEST_TOP_DATE"), "").ToString
                End If
            Next

        End If
        'FIN LECTURE CLIENT
    End Sub

End Module
