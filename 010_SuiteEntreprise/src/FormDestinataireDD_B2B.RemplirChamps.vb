' Fills the B2B debtor form from the database: the recipient's identity and address, its bank
' accounts, the bank and IBAN of the selected account, the ultimate debtor, the ICS choices and
' the mandate grid. RemplirChampsDEST is the entry point. It loads objTabledestinataire, which
' RemplirChampsCompte later reads by row index, and RemplirChampsCompte in turn calls
' RemplirChampsBanque and PreremplirDataGridMandat. The fields intIdDEST, intIdCompte, intIdBanque
' and strUltimateRs record what is currently displayed and are updated here as side effects.
' blnActiverEventCboSelectChanged is lowered while a combo selection is set by code and raised
' again afterwards. Failures show a numbered alert and return 0 instead of throwing.
Imports TurboDLL.General
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.AccesModules.ListeModule
Partial Public Class FormDestinataireDD_B2B
    Inherits DevExpress.XtraEditors.XtraForm


#Region "VARIABLES PRIVEES MODULE"





#End Region


    ''' <summary>
    ''' Returns 0 when the load fails or finds no row. It returns 1 when the single-account case
    ''' selects that account, and 2 when the account fields are cleared instead. When the ultimate
    ''' debtor block runs, the code becomes 3 if a stored ultimate debtor was loaded or 4 if its
    ''' fields were cleared, overriding 1 or 2. Callers can therefore tell what ended up on screen.
    ''' </summary>
    Private Function RemplirChampsDEST(ByVal iddestinataire As Integer) As Integer
        Dim iResultat As Integer = 0

        ' This call fills objTabledestinataire, the same table that RemplirChampsCompte indexes
        ' later. When the call reports failure, nothing on the form changes and 0 is returned.
        If SDDRecupererDonneesDestinataire(iddestinataire, objTabledestinataire, True) = True Then
            If objTabledestinataire.Rows.Count = 0 Then
                AlerteAfficherMessage(8104)
                ' An empty result releases the elements held by the current user and marks the
                ' form as holding no recipient with intIdDEST = -1 before returning 0.
                ConnexionLiberrerElements(gintIdUtilisateur, True)
                intIdDEST = -1
                Return 0
            End If
            intIdDEST = iddestinataire

            ' ---- on affiche le libellé dans le titre de la fenetre
            Me.Text = Traduire("Modification d'un destinataire")

            ' Only the first row supplies the identity fields. Each column is copied only when it
            ' is not DBNull, so a null column leaves the control's previous text unchanged.
            Dim RowDONNEES_DESTINATAIRE As DataRow = objTabledestinataire.Rows(0)


            'migration des données de destinataire dans les champs
            If RowDONNEES_DESTINATAIRE("DEST_RS") IsNot System.DBNull.Value Then
                txtRaisonSociale.Text = RowDONNEES_DESTINATAIRE("DEST_RS")
            End If

            If RowDONNEES_DESTINATAIRE("DEST_AD1") IsNot System.DBNull.Value Then
                txtAdresse1.Text = RowDONNEES_DESTINATAIRE("DEST_AD1")
            End If

            If RowDONNEES_DESTINATAIRE("DEST_AD2") IsNot System.DBNull.Value Then
                txtAdresse2.Text = RowDONNEES_DESTINATAIRE("DEST_AD2")

            End If

            If RowDONNEES_DESTINATAIRE("DEST_CP") IsNot System.DBNull.Value Then
                txtCodePostal.Text = RowDONNEES_DESTINATAIRE("DEST_CP")
            End If

            If RowDONNEES_DESTINATAIRE("DEST_VILLE") IsNot System.DBNull.Value Then
                ' The city list depends on the postal code, so it is reloaded from txtCodePostal,
                ' set just above, before the stored city is selected. With an empty postal code,
                ' the existing list is kept.
                If IsEmpty(txtCodePostal.Text, True) = False Then
                    General.GeneralRecupererVille(txtCodePostal.Text, cboVille)
                End If
                cboVille.EditValue = RowDONNEES_DESTINATAIRE("DEST_VILLE")
            End If

            If RowDONNEES_DESTINATAIRE("DEST_TEL") IsNot System.DBNull.Value Then
                txtNumTelephone.Text = RowDONNEES_DESTINATAIRE("DEST_TEL")
            End If

            If RowDONNEES_DESTINATAIRE("DEST_MAIL") IsNot System.DBNull.Value Then
                txtMail.Text = RowDONNEES_DESTINATAIRE("DEST_MAIL")
            End If

            If RowDONNEES_DESTINATAIRE("DEST_REF") IsNot System.DBNull.Value Then
                txtIdentification.Text = RowDONNEES_DESTINATAIRE("DEST_REF")
            End If

            If RowDONNEES_DESTINATAIRE("DEST_CODEPAYS") IsNot System.DBNull.Value Then
                cboCodePays.SelectedValue = RowDONNEES_DESTINATAIRE("DEST_CODEPAYS")
            End If

            If RowDONNEES_DESTINATAIRE("DEST_SIREN") IsNot System.DBNull.Value Then
                txtSIREN.Text = RowDONNEES_DESTINATAIRE("DEST_SIREN")
                ' The SIREN also drives RemplirChampsCoface, which receives the raw column value
                ' rather than the textbox text.
                RemplirChampsCoface(RowDONNEES_DESTINATAIRE("DEST_SIREN"))
            End If

            LoadImpaye()
            SDDRemplirComboCompte(objTabledestinataire, cbosCompte, blnActiverEventCboSelectChanged, False, True)

            ' initialisation des ICS et Mandats
            RemplirComboBoxEditICSMandat(intIdDEST)


            ' Exactly two rows with a non-null DOD_CODE on row 0 is the case treated as one
            ' account: row 0 is selected and its account, bank and mandates are loaded. Any other
            ' row count, or a null account code, empties the account fields. VB's And evaluates
            ' both sides, which is fine here because the earlier return guarantees that row 0
            ' exists.
            If objTabledestinataire.Rows.Count = 2 And objTabledestinataire.Rows(0).Item("DOD_CODE") IsNot System.DBNull.Value Then
                ' actualisation des champs compte sur un changement d'index dans le combo
                blnActiverEventCboSelectChanged = False
                ' The flag stays off while the index is set by code and until RemplirChampsCompte
                ' finishes, then it is restored.
                cbosCompte.SelectedIndex = 0
                RemplirChampsCompte(0)
                blnActiverEventCboSelectChanged = True
                iResultat = 1
            Else
                ViderChampsCompte(True, True)
                iResultat = 2
            End If

            ' intIdDEST was set to the argument above, so the delete button is disabled only when
            ' the method was called with -1.
            If intIdDEST <> -1 Then
                btnSupprimerDEST.Enabled = True
            Else
                btnSupprimerDEST.Enabled = False
            End If

            ' The account count shown is the combo item count minus one. For example, 3 items
            ' gives "(2 comptes)", 2 items gives the singular text, and 1 or 0 items gives no
            ' count.
            If cbosCompte.Items.Count - 1 = 1 Then
                lbcCompte.Text = Traduire("Comptes bancaires associés (1 compte)")
            ElseIf cbosCompte.Items.Count - 1 > 1 Then
                lbcCompte.Text = Traduire("Comptes bancaires associés") & " (" & CType(cbosCompte.Items.Count - 1, String) & " " & Traduire("comptes") & ")"
            Else
                lbcCompte.Text = Traduire("Comptes bancaires associés")
            End If

            ' The ultimate debtor block runs only when gintUltimate = 1 and its group box is
            ' visible. Otherwise, the result code from the account step is returned unchanged.
            If gintUltimate = 1 And gbxUltimateDebtor.Visible = True Then
                If intIdDEST <> -1 Then
                    SDDRemplirComboultimatedebtorDEST(objTableCodesUltimateDebtorDEST, cbosCodeUltimateDebtorDEST, blnActiverEventCboSelectChanged, blnIsB2b, , , intIdDEST)
                    ' The null test is made on row 0, but combo index 1 and the name in table row
                    ' 1 are used to load the ultimate debtor's details.
                    If objTableCodesUltimateDebtorDEST.Rows.Count = 2 AndAlso Not objTableCodesUltimateDebtorDEST.Rows(0).Item("ULTDBT_RS") Is System.DBNull.Value Then

                        blnActiverEventCboSelectChanged = False
                        cbosCodeUltimateDebtorDEST.SelectedIndex = 1
                        RemplirChampsUltimateDebtor(intIdDEST, objTableCodesUltimateDebtorDEST.Rows(1).Item("ULTDBT_RS"))
                        blnActiverEventCboSelectChanged = True
                        iResultat = 3
                        btnSupprimerUltimateDebtorDEST.Enabled = True

                    Else

                        ' On this clearing path, the combo text, addresses, identifier, country
                        ' selection and strUltimateRs are emptied and the delete button is
                        ' disabled. This keeps an earlier ultimate debtor from staying on screen.
                        cbosCodeUltimateDebtorDEST.ResetText()
                        txtUltimateDebtorAdresse1.Text = "" ' gbxUltimateDebtor
                        txtUltimateDebtorAdresse2.Text = "" ' gbxUltimateDebtor
                        blnActiverEventCboSelectChanged = False
                        cboUltimateDebtorCodePays.SelectedIndex = -1
                        blnActiverEventCboSelectChanged = False
                        cboUltimateDebtorCodePays.SelectedIndex = -1
                        blnActiverEventCboSelectChanged = True
                        cboUltimateDebtorCodePays.ResetText()
                        txtUltimateDebtorIdentification.Text = "" ' gbxUltimateDebtor
                        strUltimateRs = ""
                        iResultat = 4
                        btnSupprimerUltimateDebtorDEST.Enabled = False

                    End If
                Else
                    ' rien

                End If

            Else
                ' rien
            End If

            ' les différents cas de destinataire :
            ' les 3 cas de compte : pas de compte, 1 compte, plusieurs comptes
            ' 4 cas dans chaque cas de comptes : 
            '       sans ultimate activé
            '       avec ultimate activé
            '           et sans ultimate dans la bd
            '           avec ultimate dans la bd


        Else
            ' erreur technique
        End If
        Return iResultat
    End Function

    ''' <summary>
    ''' Loads one BANQUE row by id into the bank fields and returns 1. When no row comes back, it
    ''' shows alert 8104, returns 0 and leaves intIdBanque unchanged. On success, it also sets
    ''' blnMajBanque and decides whether the bank's country may still be edited.
    ''' </summary>
    Private Function RemplirChampsBanque(ByVal idBanque As Integer) As Integer
        Dim iResultat As Integer = 0
        Dim SQL As String = ""
        Dim rowDonneesBanque As DataRow
        ' The id is an Integer, so concatenating it into the SQL text yields a plain number.
        SQL = "SELECT * FROM BANQUE WHERE ID_BANQUE = " & CStr(idBanque) & ";"
        rowDonneesBanque = RecupererDonneesDataRow(SQL, ModuleSEPADebitDirectB2B.BDD)
        If rowDonneesBanque Is Nothing Then
            AlerteAfficherMessage(8104)
            Return 0
        End If

        intIdBanque = idBanque

        ' Here the flag is set to True before the country is selected, the opposite of the
        ' code-driven selections in RemplirChampsDEST.
        If rowDonneesBanque("BQE_CODEPAYS") Is System.DBNull.Value = False Then
            blnActiverEventCboSelectChanged = True
            cboCodePaysBanque.SelectedValue = rowDonneesBanque("BQE_CODEPAYS")
        End If

        If rowDonneesBanque("BQE_BIC") Is System.DBNull.Value = False Then
            txtCodeBic.Text = rowDonneesBanque("BQE_BIC")
        End If

        txtNomBanque.Text = rowDonneesBanque("BQE_NOM")
        ' The BIC is checked on its own first. Then the BIC and the IBAN currently in the panel
        ' (from RecupererIban) are checked together, with errors reported through ErrorProvider1
        ' next to lblIban1.
        GeneraltextCodeBicSepable("SDD", txtCodeBic, ErrorProvider1)
        ' controle des champs code BIC et IBAN
        General.GeneralControlerBicIban(lblIban1, txtCodeBic.Text, RecupererIban(), ErrorProvider1)

        ' When any recipient is already linked to this bank, its country combo is disabled;
        ' otherwise it is editable.
        If SDDExistDESTLiesALaBanque(intIdBanque, True) = True Then
            cboCodePaysBanque.Enabled = False

        Else
            cboCodePaysBanque.Enabled = True

        End If
        iResultat = 1
        blnMajBanque = True
        Return iResultat
    End Function


    ' ---- remplir les champs compte DEST
    Private Sub RemplirChampsCompte(ByVal intIndex As Integer)
        ' Loads the account stored at row intIndex of objTabledestinataire: its id, its bank when
        ' the lock allows it, its IBAN, and then the mandate and group grids. intIndex must be an
        ' existing row of that table.
        Dim row As DataRow = objTabledestinataire.Rows(intIndex)
        ' A DBNull DOD_CODE cannot be converted to Integer and throws. That case shows alert 8104
        ' and leaves every other field as it was.
        Try
            'affectation de la variable globale intIdCompte
            intIdCompte = row("DOD_CODE")
        Catch ex As Exception
            AlerteAfficherMessage(8104)
            Exit Sub
        End Try

        If row("ID_BANQUE") Is System.DBNull.Value = False Then
            ' les actions sur le verrouillage et deverrouillage de la banque
            blnActiverEventCboSelectChanged = False
            ' quand seulement le compte est changé pas la banque intIdBanqueTampon est vide
            If intIdBanqueTampon <> -1 Then
                ' intIdBanqueTampon holds a bank id set elsewhere. When it is not -1, it replaces
                ' intIdBanque, and it is then reset to -1 so it is applied only once.
                intIdBanque = intIdBanqueTampon
            End If
            intIdBanqueTampon = -1
            ' The row's bank id, the previous intIdBanque, the user and the selected company are
            ' passed to the lock/unlock call. Its Boolean result decides whether the bank fields
            ' are loaded.
            blnModifAutorisee = ConnexionVerouillerDeverouillerElement(gintIdUtilisateur, row("ID_BANQUE"), intIdBanque, , , gintSocieteSelectionne, , , TurboDLL.General.ListeTypeElement.TYPE_BANQUE_SDD)


            If blnModifAutorisee = True Then
                ' traitement SDD
                RemplirChampsBanque(row("ID_BANQUE"))


            Else
                ' message avertissant de l'impossibilité d'ouvrir la banque en modification
                AlerteAfficherMessage(8608)
                ' When editing is refused, alert 8608 is shown and only the BIC is cleared. The
                ' bank is not loaded, so intIdBanque keeps its previous value.
                txtCodeBic.ResetText()
            End If

            blnActiverEventCboSelectChanged = True


        End If

        ' Only a non-empty stored IBAN is shown. The panel is seeded with the bank's country code,
        ' then formatted and shown for that country, before the stored IBAN is split into it. The
        ' country must therefore already be selected, which RemplirChampsBanque does above.
        If row("DOD_IBAN") Is System.DBNull.Value = False AndAlso CType(row("DOD_IBAN"), String).Length > 0 Then

            txtIban1.Text = CStr(cboCodePaysBanque.SelectedValue)
            GeneralFormaterChampsIbanBban(CType(pnlIbanBban, Control), CStr(cboCodePaysBanque.SelectedValue))
            GeneralMontrerChampsIbanBban(CType(pnlIbanBban, Control), CStr(cboCodePaysBanque.SelectedValue), 1)
            GeneralPreremplirChampsIbanBban(CType(pnlIbanBban, Control), CType(row("DOD_IBAN"), String), 1, CStr(cboCodePaysBanque.SelectedValue))

        End If

        ' The BIC/IBAN check runs again after the IBAN is filled, because the check inside
        ' RemplirChampsBanque ran before the panel held this account's IBAN.
        GeneralControlerBicIban(lblIban1, txtCodeBic.Text, RecupererIban(), ErrorProvider1)

        ' ---- remplir les groupes et mandats associés
        PreremplirDataGridMandat()
        ' The mandate and group grids depend on intIdCompte, which is set at the top, so they load
        ' after it. The association and delete buttons become available once an account is
        ' displayed.
        btnAssocierMandat.Enabled = True
        PreremplirDataGridGroupe()
        btnAssocierGroupe.Enabled = True


        btnSupprimerCompte.Enabled = True
    End Sub


    ''' <summary>
    ''' intIndex is used as the recipient id in the query, and strUltimate as the ultimate debtor's
    ''' name. Returns 1 when the fields are filled. Returns 0 when the feature is off, the name is
    ''' empty, or no row matches; only the last case shows alert 8104.
    ''' </summary>
    Private Function RemplirChampsUltimateDebtor(ByVal intIndex As Integer, ByVal strUltimate As String) As Integer

        Dim iResultat As Integer = 0
        Dim rowUltimateDebtor As DataRow
        If gintUltimate = 1 AndAlso strUltimate <> "" Then
            ' remplissage des champs ultimate debtor

            ' modification de la selection du ultimate
            Dim tableUltimateDebtor As DataTable = Nothing
            Dim strSql As String
            ' Single quotes in the name are doubled so it stays one SQL string literal. For
            ' example, L'Atelier becomes 'L''Atelier'.
            strSql = " SELECT " & _
                    "ULTIMATE_DEBTOR.ULTDBT_RS, " & _
                    " ULTIMATE_DEBTOR.ULTDBT_AD1, " & _
                    " ULTIMATE_DEBTOR.ULTDBT_AD2, " & _
                    " ULTIMATE_DEBTOR.ULTDBT_CODEPAYS, " & _
                    " ULTIMATE_DEBTOR.ULTDBT_IDENT, " & _
                    " ULTIMATE_DEBTOR.ID_DEST " & _
                    " FROM " & _
                    "ULTIMATE_DEBTOR " & _
                    " WHERE " & _
                    "(ULTIMATE_DEBTOR.ID_DEST = " & CStr(intIndex) & ") " & _
                    " AND ULTIMATE_DEBTOR.ULTDBT_RS = '" & Replace(CStr(strUltimate), "'", "''") & "'" & _
                    " ORDER BY ULTIMATE_DEBTOR.ULTDBT_RS ; "


            tableUltimateDebtor = RecupererDonneesBase(strSql, ModuleSEPADebitDirectB2B.BDD)

            ' A null table and an empty table are handled the same way.
            If tableUltimateDebtor Is Nothing OrElse (Not tableUltimateDebtor Is Nothing AndAlso tableUltimateDebtor.Rows.Count = 0) Then
                AlerteAfficherMessage(8104)
                Return 0
            End If
            ' strUltimateRs records the name now displayed. ULTDBT_RS satisfied the WHERE
            ' equality, so it is not null here.
            rowUltimateDebtor = tableUltimateDebtor.Rows(0)


            ' mogration des données du ultimate Debtor dans les champs
            strUltimateRs = rowUltimateDebtor("ULTDBT_RS")


            ' As in RemplirChampsBanque, the flag is set to True before the country is selected.
            ' Nullable columns leave their control unchanged when null.
            If rowUltimateDebtor("ULTDBT_CODEPAYS") Is System.DBNull.Value = False Then
                blnActiverEventCboSelectChanged = True
                cboUltimateDebtorCodePays.SelectedValue = rowUltimateDebtor("ULTDBT_CODEPAYS")
            End If

            If rowUltimateDebtor("ULTDBT_AD1") Is System.DBNull.Value = False Then
                txtUltimateDebtorAdresse1.Text = rowUltimateDebtor("ULTDBT_AD1")

            End If

            If rowUltimateDebtor("ULTDBT_AD2") Is System.DBNull.Value = False Then
                txtUltimateDebtorAdresse2.Text = rowUltimateDebtor("ULTDBT_AD2")

            End If

            If rowUltimateDebtor("ULTDBT_IDENT") Is System.DBNull.Value = False Then
                txtUltimateDebtorIdentification.Text = rowUltimateDebtor("ULTDBT_IDENT")
            End If
            iResultat = 1
        End If
        Return iResultat

    End Function

    ''' <summary>
    ''' Fills the ICS drop-down of the mandate grid with the DOS_EMETTEUR values registered for the
    ''' selected company under application code B2B. The query is built from gintSocieteSelectionne.
    ''' </summary>
    Private Sub RemplirComboBoxEditICSMandat(Optional ByVal intIdDest As Integer = -1, Optional ByVal strICSMandat As String = Nothing)


        ' remplissage du bsique ICS Mandat du grid control 
        Dim strSql As String = Nothing
        Dim myTableIcsMandat As DataTable = Nothing
        Dim myTableNoEmmeteur As DataTable = Nothing
        Dim strResultId As String = Nothing

        strResultId = gintSocieteSelectionne.ToString

        ' GROUP BY on the only selected column returns each emitter number once, even when several
        ' domiciliations share it.
        strSql = "SELECT DOS_EMETTEUR " & _
                "FROM NO_EMETTEUR, DOMICILIATION_SOCIETE " & _
                "WHERE  DOMICILIATION_SOCIETE.SOC_CODE in (" & strResultId & ") AND  DOMICILIATION_SOCIETE.DOS_CODE=NO_EMETTEUR.DOS_CODE AND  NO_EMETTEUR.APPL_CODE='B2B' " & _
                "GROUP BY DOS_EMETTEUR;"

        myTableIcsMandat = RecupererDonneesBase(strSql, ModuleSociete.BDD)

        ' The list is cleared before the null check, so a failed query leaves the drop-down empty
        ' rather than showing the previous values.
        ricbMANDAT_ICS.Items.Clear()
        If IsNothing(myTableIcsMandat) Then Return
        For Each rowTemp As DataRow In myTableIcsMandat.Rows
            ricbMANDAT_ICS.Items.Add(rowTemp("DOS_EMETTEUR"))
        Next

    End Sub

    ' ce code sera appelé qd Ultimate Debtor sera active
    Private Sub sub_Initialiser_UltimateDebtor()
        ' Does nothing unless gintUltimate = 1. It fills the ultimate debtor country and name
        ' combos, then loads the stored ultimate debtor or clears the fields, using the same
        ' two-row test as RemplirChampsDEST.
        If gintUltimate = 1 Then
            VirementsInternationauxRemplirComboPays(objTableCodesUltimateDebtorPays, cboUltimateDebtorCodePays, , , , blnActiverEventCboSelectChanged)

            SDDRemplirComboultimatedebtorDEST(objTableCodesUltimateDebtorDEST, cbosCodeUltimateDebtorDEST, blnActiverEventCboSelectChanged, blnIsB2b, , , intIdDEST)
            If intIdDEST <> -1 Then
                If objTableCodesUltimateDebtorDEST.Rows.Count = 2 AndAlso Not objTableCodesUltimateDebtorDEST.Rows(0).Item("ULTDBT_RS") Is System.DBNull.Value Then

                    blnActiverEventCboSelectChanged = False
                    cbosCodeUltimateDebtorDEST.SelectedIndex = 1
                    RemplirChampsUltimateDebtor(intIdDEST, objTableCodesUltimateDebtorDEST.Rows(1).Item("ULTDBT_RS"))
                    btnSupprimerUltimateDebtorDEST.Enabled = True
                    blnActiverEventCboSelectChanged = True

                Else

                    cbosCodeUltimateDebtorDEST.ResetText()
                    txtUltimateDebtorAdresse1.Text = ""
                    txtUltimateDebtorAdresse2.Text = ""
                    blnActiverEventCboSelectChanged = False
                    cboUltimateDebtorCodePays.SelectedIndex = -1
                    blnActiverEventCboSelectChanged = False
                    cboUltimateDebtorCodePays.SelectedIndex = -1
                    blnActiverEventCboSelectChanged = True
                    cboUltimateDebtorCodePays.ResetText()
                    txtUltimateDebtorIdentification.Text = ""
                    strUltimateRs = ""
                    btnSupprimerUltimateDebtorDEST.Enabled = False
                End If
            Else

                ' With no recipient loaded (intIdDEST = -1), only the clearing runs.
                cbosCodeUltimateDebtorDEST.ResetText()
                txtUltimateDebtorAdresse1.Text = ""
                txtUltimateDebtorAdresse2.Text = ""
                blnActiverEventCboSelectChanged = False
                cboUltimateDebtorCodePays.SelectedIndex = -1
                blnActiverEventCboSelectChanged = False
                cboUltimateDebtorCodePays.SelectedIndex = -1
                blnActiverEventCboSelectChanged = True
                cboUltimateDebtorCodePays.ResetText()
                txtUltimateDebtorIdentification.Text = ""
                strUltimateRs = ""
                btnSupprimerUltimateDebtorDEST.Enabled = False
            End If

        End If

    End Sub

    ''' <summary>
    ''' Shows or hides a label over the mandate grid saying that no mandate is linked. The label is
    ''' as wide as the grid minus GROUPE_DEFAUT, with GROUPE_DEFAUT as its height, and is anchored
    ''' left, top and right so it stretches with the grid.
    ''' </summary>
    Private Sub AfficherPanelMandatVide(ByVal blnAfficherAucunMandatPP As Boolean)
        lblMandatVideDataGridMandat.Text = Traduire("Aucun mandat associé au compte.")
        lblMandatVideDataGridMandat.TextAlign = ContentAlignment.MiddleCenter
        lblMandatVideDataGridMandat.BackColor = Color.White

        lblMandatVideDataGridMandat.Location = New Point(8, 27)
        lblMandatVideDataGridMandat.Size = New Size(GridControlMandat.Width - GROUPE_DEFAUT, GROUPE_DEFAUT)
        lblMandatVideDataGridMandat.Anchor = AnchorStyles.Left Or AnchorStyles.Top Or AnchorStyles.Right
        lblMandatVideDataGridMandat.Show()
        ' The label is added to the grid's controls only once, so repeated calls do not stack
        ' copies.
        If GridControlMandat.Controls.Contains(lblMandatVideDataGridMandat) = False Then
            GridControlMandat.Controls.Add(lblMandatVideDataGridMandat)
        End If


        btnDissocierMandat.Enabled = False
        ' When True, the label is shown and both the dissociate button and txtMotif1 are disabled.
        ' When False, the label is hidden and dissociate is enabled, while txtMotif1 keeps its
        ' current state.
        If blnAfficherAucunMandatPP = True Then
            lblMandatVideDataGridMandat.Show()
            btnDissocierMandat.Enabled = False
            txtMotif1.Enabled = False
        Else
            lblMandatVideDataGridMandat.Hide()
            btnDissocierMandat.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds DataTableMandat for the account in intIdCompte, then shows or hides the empty-grid
    ''' label.
    ''' </summary>
    Private Sub PreremplirDataGridMandat()

        ' The table is emptied first. As a result, a recipient with no account (intIdCompte <= 0)
        ' or no mandate shows an empty grid instead of the previous account's mandates.
        DataTableMandat.BeginLoadData()
        DataTableMandat.Clear()
        DataTableMandat.EndLoadData()

        If intIdCompte > 0 Then
            Dim TableMANDAT As New DataTable
            Dim strSQLMANDAT As String

            ' MANDAT_ICS
            strSQLMANDAT = " SELECT " & _
                            "MANDAT_TYPE, " & _
                            "MANDAT_REF, " & _
                            "MANDAT_DATE_SIGN, " & _
                            " '0' As EDITION_MANDAT, " & _
                            "ID_MANDAT, " & _
                            "MANDAT_ICS " & _
                            " FROM " & _
                            "MANDAT, " & _
                            "DOMICILIATION_DESTINATAIRE " & _
                            " WHERE " & _
                            "DOMICILIATION_DESTINATAIRE.DOD_CODE = " & _
                            intIdCompte.ToString & _
                            " AND MANDAT.DOD_CODE = DOMICILIATION_DESTINATAIRE.DOD_CODE AND MANDAT_ICS IN ("
            ' The IN clause, built from the selected company's B2B ICS list, limits the results to
            ' mandates whose ICS belongs to that company. Rows are sorted by mandate reference.
            strSQLMANDAT += ListOfStringToListWithComma(TurboDLL.Societes.GetIcsFromSociete(General.gintSocieteSelectionne, "B2B"), ", ", "'") & ")" & _
            " ORDER BY MANDAT_REF; "

            TableMANDAT = Nothing

            TableMANDAT = RecupererDonneesBase(strSQLMANDAT, ModuleSEPADebitDirectB2B.BDD)

            If IsNothing(TableMANDAT) = True OrElse TableMANDAT.Rows.Count = 0 Then
            Else
                Dim rowMandat As DataRow = Nothing
                DataTableMandat.BeginLoadData()
                ' Each result row is copied column by column into the grid table, and
                ' EDITION_MANDAT starts at 0 for every loaded mandate.
                For Each row As DataRow In TableMANDAT.Rows
                    rowMandat = DataTableMandat.NewRow
                    rowMandat.Item("ID_MANDAT") = row("ID_MANDAT")
                    rowMandat.Item("MANDAT_REF") = row("MANDAT_REF")
                    rowMandat.Item("MANDAT_TYPE") = row("MANDAT_TYPE")
                    rowMandat.Item("MANDAT_DATE_SIGN") = row("MANDAT_DATE_SIGN")
                    rowMandat.Item("EDITION_MANDAT") = 0
                    rowMandat.Item("MANDAT_ICS") = row("MANDAT_ICS")
                    DataTableMandat.Rows.Add(rowMandat)
                Next
                DataTableMandat.EndLoadData()
                ' A separate copy of the loaded mandates is kept in
                ' objDataTableDesMandatsDuCompteSelectionne before the first row is selected.
                objDataTableDesMandatsDuCompteSelectionne = DataTableMandat.Copy
                SelectionnerLigneOuCelluleMandat(0)
            End If
        End If

        ' The label decision uses the grid view's row count, not the query result.
        If GridViewMandat.RowCount = 0 Then
            AfficherPanelMandatVide(True)
        Else
            AfficherPanelMandatVide(False)
        End If

    End Sub



End Class
