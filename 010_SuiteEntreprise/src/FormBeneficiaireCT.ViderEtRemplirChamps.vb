' Clears and fills the beneficiary edit form: beneficiary identity, the selected bank account with
' its bank and IBAN panel, the optional ultimate creditor, and the grid of groups for the selected
' account. Clearing runs ViderChamps to ViderChampsCompte to ViderChampsBanque, and
' ViderChampsCompte then reloads the group grid. Filling runs RemplirChampsBenef to
' RemplirChampsCompte to RemplirChampsBanque, then reloads the group grid, and
' RemplirChampsUltimateCreditor runs when that feature is on. The fields intIdBenef, intIdCompte
' and intIdBanque use -1 for no selection, and PreremplirDataGridGroupe queries with the current
' intIdBenef and intIdCompte, so both must be set before it runs. blnActiverEventCboSelectChanged
' is set to False before most programmatic combo changes and back to True afterwards.
Imports ComponentFactory.Krypton.Toolkit
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils
Imports DevExpress.XtraEditors

Imports System.Windows.Forms.ToolBar
Imports System.ComponentModel
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports ControlUtil
Imports TurboDLL
Imports TurboDLL.AccesModules


Partial Public Class FormBeneficiaireCT
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Fonctions"

    ''' <summary>
    ''' Vider tous les champs d'infos du bénéficiaire
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ViderChamps(Optional ByVal blnViderCombo As Boolean = True)
        If blnViderCombo = True Then
            ' Releases the elements held for the current user before the beneficiary id is reset,
            ' so nothing stays held once the form is back to a blank beneficiary.
            BaseDeDonnees.ConnexionLiberrerElements(gintIdUtilisateur, True)
            ' -1 means no beneficiary, and the group grid query later in this method matches
            ' ID_BENEF = -1.
            intIdBenef = -1
            blnActiverEventCboSelectChanged = False
            cbosCodeBenef.SelectedIndex = -1
            blnActiverEventCboSelectChanged = False
            cbosCodeBenef.SelectedIndex = -1
            blnActiverEventCboSelectChanged = True
            cbosCodeBenef.ResetText()
        End If
        txtRaisonSociale.Text = ""
        txtAdresse1.Text = ""
        txtAdresse2.Text = ""
        txtMail.Text = ""
        cboCodePays.SelectedIndex = -1
        cboCodePays.SelectedIndex = -1
        cboCodePays.ResetText()
        txtIdentification.Text = ""
        blnIsModif = False
        ' Also sets intIdCompte to -1, clears the bank fields and reloads the group grid with both
        ' ids at -1.
        Call ViderChampsCompte()

        blnActiverEventCboSelectChanged = False
        ' Unbinding the account combo removes every account of the previous beneficiary, and the
        ' flag stays False while the binding changes.
        cbosCompte.DataSource = Nothing
        blnActiverEventCboSelectChanged = True

        '' Ultimate Creditor
        If gintUltimate = 1 And gbxUltimateCreditor.Visible = True Then

            ' The ultimate creditor fields are cleared only when the feature is on (gintUltimate =
            ' 1) and its group box is visible. Otherwise they keep their text.
            cbosCodeUltimateCreditorBenef.ResetText()

            txtUltimateCreditorAdresse1.Text = ""
            txtUltimateCreditorAdresse2.Text = ""
            blnActiverEventCboSelectChanged = False
            cboUltimateCreditorCodePays.SelectedIndex = -1
            blnActiverEventCboSelectChanged = False
            cboUltimateCreditorCodePays.SelectedIndex = -1
            blnActiverEventCboSelectChanged = True
            cboUltimateCreditorCodePays.ResetText()
            txtUltimateCreditorIdentification.Text = ""

            ' strUltimateRs holds the name loaded by RemplirChampsUltimateCreditor, so it is
            ' emptied together with the fields.
            strUltimateRs = ""

        End If


        '' -------------


        btnSupprimerBenef.Enabled = False

        ''--------- RAZ TexTe de la GroupBox -------------

        lbcCompte.Text = Traduire("Comptes bancaires associés")

        ' Puts the title back to new-beneficiary mode. RemplirChampsBenef switches it to the
        ' modification title.
        Me.Text = TurboDLL.General.Traduire("Nouveau bénéficiaire")

    End Sub

    ''' <summary>
    ''' Vider champs de compte associé
    ''' </summary>
    ''' <param name="blnViderCombo"></param>
    ''' <param name="blnViderBanque"></param>
    ''' <remarks></remarks>
    Private Sub ViderChampsCompte(Optional ByVal blnViderCombo As Boolean = True, Optional ByVal blnViderBanque As Boolean = True)

        ' Reset before PreremplirDataGridGroupe runs at the end of this method, so the grid query
        ' uses DOB_CODE = -1.
        intIdCompte = -1

        ' When blnViderCombo is False the account combo keeps its selection, and the associate
        ' button stays enabled for it.
        If blnViderCombo Then
            blnActiverEventCboSelectChanged = False
            cbosCompte.SelectedIndex = -1
            blnActiverEventCboSelectChanged = False
            cbosCompte.SelectedIndex = -1
            blnActiverEventCboSelectChanged = True
            cbosCompte.ResetText()
            btnAssocier.Enabled = False
        Else
            btnAssocier.Enabled = True
        End If

        If blnViderBanque Then
            ' When blnViderBanque is False the bank, BIC and IBAN fields keep their values.
            Call ViderChampsBanque()
        End If

        ' Reloads the groups with the current intIdBenef and the intIdCompte just reset, which
        ' usually empties the grid.
        Call PreremplirDataGridGroupe()
        btnSupprimerCompte.Enabled = False

    End Sub

    ''' <summary>
    ''' Vider champs de banque
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ViderChampsBanque(Optional ByVal blnViderCombo As Boolean = True)

        ' Unlocks the bank this form held before its id is dropped. When no bank was loaded,
        ' intIdBanque is -1 here.
        BaseDeDonnees.ConnexionDeverrouillerElement(intIdBanque, TurboDLL.General.ListeTypeElement.TYPE_BANQUE_SCT, gintIdUtilisateur)

        intIdBanque = -1

        ''--------- vider le combo-----------------
        If blnViderCombo Then
            ' The BIC box is reset again below whatever blnViderCombo is.
            txtCodeBic.ResetText()
        End If
        blnActiverEventCboSelectChanged = False
        cboCodePaysBanque.SelectedIndex = -1
        blnActiverEventCboSelectChanged = False
        cboCodePaysBanque.SelectedIndex = -1
        blnActiverEventCboSelectChanged = True
        cboCodePaysBanque.ResetText()

        ''--------- Vider les Text ----------------

        txtCodeBic.ResetText()
        ' Checks the BIC again now that it is empty, so the error provider shows the state of an
        ' empty BIC.
        Call GeneraltextCodeBicSepable("SCT", txtCodeBic, ErrorProvider1)

        ' Unlocks the country combo, which RemplirChampsBanque disables when beneficiaries are
        ' linked to the bank.
        cboCodePaysBanque.Enabled = True
        ' The IBAN panel is formatted with no country and then emptied, and the BIC/IBAN pair is
        ' checked with the empty BIC.
        Call GeneralFormaterChampsIbanBban(pnlIbanBban)
        Call GeneralViderChampsIbanBban(pnlIbanBban)
        Call GeneralControlerBicIban(lblIban1, txtCodeBic.Text, RecupererIban, ErrorProvider1)
        txtIban1.ResetText()
        ' RemplirChampsBanque sets this flag to True as well.
        blnMajBanque = True

    End Sub


    ''' <summary>
    ''' Remplir champs de bénéficiaire
    ''' </summary>
    ''' <param name="idBeneficiaire"></param>
    ''' <remarks></remarks>
    Private Function RemplirChampsBenef(ByVal idBeneficiaire As Integer) As Integer

        ' Return codes: 0 when the data cannot be read or no row is found, 1 for an account
        ' filled, 2 for no account, 3 for an ultimate creditor filled, 4 for none. Codes 3 and 4
        ' replace 1 or 2 when the ultimate creditor block runs. When
        ' SCTRecupererDonneesBeneficiaire returns False, the result stays 0 and no alert is shown
        ' here.
        Dim intRetour As Integer
        intRetour = 0

        ''------ Recuperer donnees --------

        If CreditTransfert.SCTRecupererDonneesBeneficiaire(idBeneficiaire, objTableBeneficiaire) Then

            ''----- Controle donnees recuperees -----

            If objTableBeneficiaire.Rows.Count = 0 Then
                ' An empty result shows alert 8104, releases the user's elements and leaves the
                ' form with no beneficiary, like ViderChamps does.
                Alerte1.AlerteAfficherMessage(8104)
                BaseDeDonnees.ConnexionLiberrerElements(gintIdUtilisateur, True)
                intIdBenef = -1
                Return 0
            End If

            ''----- Remplir champs -----

            intIdBenef = idBeneficiaire

            Me.Text = Traduire("Modification d'un bénéficiaire")
            ' Row 0 holds the beneficiary columns. A column that is DBNull does not assign its
            ' field, so that field keeps its earlier text unless the caller cleared the form
            ' first.
            Dim objDataRow As DataRow = objTableBeneficiaire.Rows.Item(0)

            If objDataRow("BENEF_RS") IsNot System.DBNull.Value Then txtRaisonSociale.Text = objDataRow.Item("BENEF_RS")
            If objDataRow("BENEF_AD1") IsNot System.DBNull.Value Then txtAdresse1.Text = objDataRow.Item("BENEF_AD1")
            If objDataRow("BENEF_AD2") IsNot System.DBNull.Value Then txtAdresse2.Text = objDataRow.Item("BENEF_AD2")
            If objDataRow("BENEF_MAIL") IsNot System.DBNull.Value Then txtMail.Text = objDataRow.Item("BENEF_MAIL")
            If objDataRow("BENEF_REF") IsNot System.DBNull.Value Then txtIdentification.Text = objDataRow.Item("BENEF_REF")
            If objDataRow("BENEF_CODEPAYS") IsNot System.DBNull.Value Then cboCodePays.SelectedValue = objDataRow.Item("BENEF_CODEPAYS")

            ''---- Remplir le combo des comptes ------

            CreditTransfert.SCTRemplirComboCompte(objTableBeneficiaire, cbosCompte, blnActiverEventCboSelectChanged)

            ''------- Presence d'un compte associé ? ----

            If objTableBeneficiaire.Rows.Count = 2 And objTableBeneficiaire.Rows.Item(0).Item("DOB_CODE") IsNot System.DBNull.Value Then
                ' An account is loaded only when the table has exactly two rows and row 0 has a
                ' DOB_CODE. Row 0 is then selected in the combo and filled. A table with three
                ' rows takes the Else branch and clears the account fields.
                blnActiverEventCboSelectChanged = False
                cbosCompte.SelectedIndex = 0
                Call RemplirChampsCompte(0)
                blnActiverEventCboSelectChanged = True
                intRetour = 1
            Else
                ' No single account to show, so the account and bank fields are cleared and the
                ' group grid is reloaded for DOB_CODE = -1.
                Call ViderChampsCompte()
                intRetour = 2
            End If

            ''-------- La case "Supprimer Bénéficiaire" ------------------
            If intIdBenef <> -1 Then
                ' intIdBenef was set to idBeneficiaire above, so the delete button is off only
                ' when -1 was passed.
                btnSupprimerBenef.Enabled = True
            Else
                btnSupprimerBenef.Enabled = False
            End If

            ''-------- Le Text de la GroupBox" "Comptes bancaires associés ------------------

            If cbosCompte.Items.Count - 1 = 1 Then
                ' The count of accounts is the combo item count minus one. For example, 3 items
                ' give "(2 comptes)" and 2 items give the singular label.
                lbcCompte.Text = Traduire("Comptes bancaires associés (1 compte)")
            ElseIf cbosCompte.Items.Count - 1 > 1 Then
                lbcCompte.Text = Traduire("Comptes bancaires associés") & " (" & cbosCompte.Items.Count - 1 & " " & Traduire("comptes") & ")"
            Else
                lbcCompte.Text = Traduire("Comptes bancaires associés")
            End If

            ''-------- Ultimate Creditor ----------------------------
            ''-------------------------------------------------------

            If gintUltimate = 1 And gbxUltimateCreditor.Visible = True Then

                If intIdBenef <> -1 Then

                    ' Loads the ultimate creditor names of this beneficiary into
                    ' objTableCodesUltimateCreditorBenef and the combo.
                    CreditTransfert.SCTRemplirComboUltimateCreditorBenef(objTableCodesUltimateCreditorBenef, cbosCodeUltimateCreditorBenef, blnActiverEventCboSelectChanged, , , intIdBenef)

                    ''------- Presence d'un ultimate creditor associé ? ----

                    If objTableCodesUltimateCreditorBenef.Rows.Count = 2 AndAlso Not objTableCodesUltimateCreditorBenef.Rows.Item(0).Item("ULTCDT_RS") Is System.DBNull.Value Then

                        ' With exactly two rows and a non-null ULTCDT_RS in row 0, the combo
                        ' selects item 1. Details are then loaded by the beneficiary id and the
                        ' name in row 1.
                        blnActiverEventCboSelectChanged = False
                        cbosCodeUltimateCreditorBenef.SelectedIndex = 1

                        RemplirChampsUltimateCreditor(intIdBenef, objTableCodesUltimateCreditorBenef.Rows.Item(1).Item("ULTCDT_RS"))

                        blnActiverEventCboSelectChanged = True
                        intRetour = 3

                        btnSupprimerUltimateCreditorBenef.Enabled = True
                    Else

                        ' Ultimate Creditor

                        cbosCodeUltimateCreditorBenef.ResetText()

                        ' In any other case the ultimate creditor fields are cleared as in
                        ' ViderChamps, and the code returned is 4.
                        txtUltimateCreditorAdresse1.Text = ""
                        txtUltimateCreditorAdresse2.Text = ""
                        blnActiverEventCboSelectChanged = False
                        cboUltimateCreditorCodePays.SelectedIndex = -1
                        blnActiverEventCboSelectChanged = False
                        cboUltimateCreditorCodePays.SelectedIndex = -1
                        blnActiverEventCboSelectChanged = True
                        cboUltimateCreditorCodePays.ResetText()
                        txtUltimateCreditorIdentification.Text = ""

                        strUltimateRs = ""

                        intRetour = 4

                        btnSupprimerUltimateCreditorBenef.Enabled = False

                    End If

                End If

            End If

            ''-------- Fin de SI

        End If

        ' When the ultimate creditor block ran, its code (3 or 4) replaces the account code.
        Return intRetour

    End Function

    ''' <summary>
    ''' Remplir champ de banque
    ''' </summary>
    ''' <param name="idBanque"></param>
    ''' <remarks></remarks>
    Private Function RemplirChampsBanque(ByVal idBanque As Integer) As Integer

        ' Returns 1 when the bank row is loaded and 0 after alert 8104 when the query fails or
        ' finds no row. In both failure cases intIdBanque keeps its previous value.
        Dim intRetour As Integer
        intRetour = 0

        ''------ Requete AIO -------
        Dim StrSql As String
        ' The id is an Integer concatenated into the SQL, and at most one row is expected.
        StrSql = "SELECT * FROM BANQUE WHERE ID_BANQUE = " & idBanque & ";"
        objTableTemp = Nothing
        objTableTemp = BaseDeDonnees.RecupererDonneesBase(StrSql, ListeModule.ModuleSEPACreditTransfert.BDD)

        If objTableTemp Is Nothing Then
            Alerte1.AlerteAfficherMessage(8104)
            Return 0
        ElseIf objTableTemp IsNot Nothing AndAlso objTableTemp.Rows.Count = 0 Then
            Alerte1.AlerteAfficherMessage(8104)
            Return 0
        End If

        ' The id is kept only after a row is found, and ViderChampsBanque later uses it to unlock
        ' this bank.
        intIdBanque = idBanque

        Dim objDataRow As DataRow = objTableTemp.Rows.Item(0)

        ''----- Pays -----
        If objDataRow("BQE_CODEPAYS") IsNot System.DBNull.Value Then
            ' The flag is set to True before this country selection, not to False as the clearing
            ' code does.
            blnActiverEventCboSelectChanged = True
            cboCodePaysBanque.SelectedValue = objDataRow("BQE_CODEPAYS")
        End If

        ''----- BIC -----
        If objDataRow("BQE_BIC") IsNot System.DBNull.Value Then txtCodeBic.Text = objDataRow("BQE_BIC")

        ' The BIC is checked again and the BIC/IBAN pair re-validated once the stored BIC is in
        ' the text box.
        Call GeneraltextCodeBicSepable("SCT", txtCodeBic, ErrorProvider1)
        Call GeneralControlerBicIban(lblIban1, txtCodeBic.Text, RecupererIban, ErrorProvider1)
        ''----- Nom -----
        txtNomBanque.Text = objDataRow("BQE_NOM")

        ''----- vérifier si le bénéficiaire est lié à la banque -----
        If CreditTransfert.SCTExistBenefLiesALaBanque(intIdBanque) Then
            ' The bank's country is locked while beneficiaries are linked to this bank.
            ' ViderChampsBanque unlocks it again.
            cboCodePaysBanque.Enabled = False
        Else
            cboCodePaysBanque.Enabled = True
        End If

        intRetour = 1

        blnMajBanque = True

        Return intRetour

    End Function


    ''' <summary>
    ''' Remplir champs de compte associé
    ''' </summary>
    ''' <param name="intIndex"></param>
    ''' <remarks></remarks>
    Private Sub RemplirChampsCompte(ByVal intIndex As Integer)

        ' intIndex is a row index in objTableBeneficiaire. RemplirChampsBenef passes 0.
        Dim objReader As DataRow = objTableBeneficiaire.Rows.Item(intIndex)

        ''------ Recuperer code optimaD (primary key) ------

        Try
            ' If DOB_CODE cannot be converted to an Integer (for example DBNull), alert 8104 is
            ' shown and the method stops, leaving bank, IBAN and group fields as they were.
            intIdCompte = objReader.Item("DOB_CODE")
        Catch ex As Exception
            Alerte1.AlerteAfficherMessage(8104)
            Exit Sub
        End Try

        ''------Recuperer données de la table BANQUE ------

        If objReader.Item("ID_BANQUE") IsNot System.DBNull.Value Then
            ' The bank is loaded before the IBAN because the IBAN steps below read the bank's
            ' country from cboCodePaysBanque.
            Call RemplirChampsBanque(objReader.Item("ID_BANQUE"))

        End If

        ''----- Si existence d'un iban -----
        If objReader.Item("DOB_IBAN") IsNot System.DBNull.Value Then

            ' An empty stored IBAN string is treated like DBNull and leaves the IBAN panel
            ' untouched.
            If CStr(objReader.Item("DOB_IBAN")).Length > 0 Then
                ' The first IBAN box gets the bank's country code. The panel is then formatted and
                ' shown for that country, and the stored IBAN is spread over its boxes.
                txtIban1.Text = cboCodePaysBanque.SelectedValue
                Call GeneralFormaterChampsIbanBban(pnlIbanBban, cboCodePaysBanque.SelectedValue)
                Call GeneralMontrerChampsIbanBban(pnlIbanBban, cboCodePaysBanque.SelectedValue, 1)
                Call GeneralPreremplirChampsIbanBban(pnlIbanBban, objReader.Item("DOB_IBAN"), 1, cboCodePaysBanque.SelectedValue)
            End If
        End If


        ' Checks the BIC/IBAN pair after both are loaded.
        Call GeneralControlerBicIban(lblIban1, txtCodeBic.Text, RecupererIban, ErrorProvider1)

        ''-------------------------------------------------------
        ''-------- Groupe ---------------------------------------

        Call PreremplirDataGridGroupe()
        ' Both account buttons are enabled only after a full load. The DOB_CODE failure above
        ' exits before reaching here.
        btnAssocier.Enabled = True
        btnSupprimerCompte.Enabled = True

    End Sub

    ''' <summary>
    ''' Remplir champs de l'ultimate creditor
    ''' </summary>
    ''' <param name="intIndex"></param>
    ''' <param name="strUltimate"></param>
    ''' <remarks></remarks>
    Private Function RemplirChampsUltimateCreditor(ByVal intIndex As Integer, ByVal strUltimate As String) As Integer

        ' intIndex is used as the beneficiary id (ID_BENEF), not as a row index. Returns 1 when a
        ' row is loaded. Returns 0 when the feature is off, when the name is empty, or after alert
        ' 8104 when the query fails or finds nothing.
        Dim intRetour As Integer
        intRetour = 0

        If gintUltimate = 1 Then
            If strUltimate <> "" Then
                ''------ Requete AIO -------
                Dim objTable As DataTable = Nothing
                ' Single quotes in the name are doubled so the SQL literal stays intact. For
                ' example, A'B becomes 'A''B'.
                Dim StrSql As String = " SELECT ULTIMATE_CREDITOR.ULTCDT_RS,  " & _
                                             "ULTIMATE_CREDITOR.ULTCDT_AD1,  " & _
                                             "ULTIMATE_CREDITOR.ULTCDT_AD2,  " & _
                                             "ULTIMATE_CREDITOR.ULTCDT_CODEPAYS,  " & _
                                             "ULTIMATE_CREDITOR.ULTCDT_IDENT,  " & _
                                             "ULTIMATE_CREDITOR.ID_BENEF " & _
                                       " FROM ULTIMATE_CREDITOR " & _
                                       " WHERE (ULTIMATE_CREDITOR.ID_BENEF = " & intIndex & ") " & _
                                        " AND ULTIMATE_CREDITOR.ULTCDT_RS = '" & strUltimate.Replace("'", "''") & "'" & _
                                       " ORDER BY ULTIMATE_CREDITOR.ULTCDT_RS ; "
                objTable = BaseDeDonnees.RecupererDonneesBase(StrSql, ListeModule.ModuleSEPACreditTransfert.BDD)

                If objTable Is Nothing Then
                    Alerte1.AlerteAfficherMessage(8104)
                    Return 0
                ElseIf objTable IsNot Nothing AndAlso objTable.Rows.Count = 0 Then
                    Alerte1.AlerteAfficherMessage(8104)
                    Return 0
                End If

                Dim objDataRow As DataRow = objTable.Rows.Item(0)

                ' Keeps the name as loaded from the base. ViderChamps clears it.
                strUltimateRs = objDataRow("ULTCDT_RS")

                ''----- Pays -----
                If objDataRow("ULTCDT_CODEPAYS") IsNot System.DBNull.Value Then
                    ' Same as for the bank country: the flag is True before this selection.
                    blnActiverEventCboSelectChanged = True
                    cboUltimateCreditorCodePays.SelectedValue = objDataRow("ULTCDT_CODEPAYS")
                End If

                ' Columns that are DBNull leave their field with its previous text.
                If objDataRow("ULTCDT_AD1") IsNot System.DBNull.Value Then txtUltimateCreditorAdresse1.Text = objDataRow("ULTCDT_AD1")
                If objDataRow("ULTCDT_AD2") IsNot System.DBNull.Value Then txtUltimateCreditorAdresse2.Text = objDataRow("ULTCDT_AD2")
                If objDataRow("ULTCDT_IDENT") IsNot System.DBNull.Value Then txtUltimateCreditorIdentification.Text = objDataRow("ULTCDT_IDENT")

                intRetour = 1

            End If
        End If

        Return intRetour

    End Function

#End Region


#Region "G R O U P E"

    ''' <summary>
    ''' Afficher le panel d'encouragement : Groupe vide
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub AfficherPanelGroupeVide()
        ' Lays the empty-group label over the grid area at (8, 27), with the grid's width and
        ' GROUPE_DEFAUT height. It is anchored to stretch horizontally, and the dissociate button
        ' and motif box are disabled while it shows.
        lblGroupeVideDataGridGroupe.Location = New Point(8, 27)
        lblGroupeVideDataGridGroupe.Size = New Size(GridControlGroupe.Width, GROUPE_DEFAUT)
        lblGroupeVideDataGridGroupe.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        lblGroupeVideDataGridGroupe.Show()
        btnDissocier.Enabled = False
        txtMotif1.Enabled = False
    End Sub

    ''' <summary>
    ''' Charger le DataTable Groupe avec les données récupérés à partir de la base
    ''' </summary>
    ''' <remarks>0 argument</remarks>
    Private Sub PreremplirDataGridGroupe()

        ' The grid table is emptied first, so a failed query below still leaves an empty grid
        ' rather than the previous account's groups.
        DataTableGroupe.BeginLoadData()
        DataTableGroupe.Clear()
        DataTableGroupe.EndLoadData()


        ''------sélection des données --------

        Dim StrSql As String = " SELECT REPERE_BENEFICIAIRE.BENEF_REPERE AS BENEF_REPERE, " & _
                                    " REPERE_BENEFICIAIRE.BENEF_MONTANT AS BENEF_MONTANT, " & _
                                    " REPERE_BENEFICIAIRE.BENEF_REF_ID AS BENEF_REF_ID, " & _
                                    " REPERE_BENEFICIAIRE.BENEF_RI AS BENEF_RI " & _
                            " FROM REPERE_BENEFICIAIRE " & _
                            " WHERE REPERE_BENEFICIAIRE.ID_BENEF = " & intIdBenef & _
                            " AND REPERE_BENEFICIAIRE.DOB_CODE = " & intIdCompte & _
                            " AND REPERE_BENEFICIAIRE.BENEF_DEVISE = 'EUR' " & _
                            " ORDER BY REPERE_BENEFICIAIRE.BENEF_REPERE; "

        ' Only euro groups of the current beneficiary and account are read, so intIdBenef and
        ' intIdCompte must already be set. With -1 they normally match nothing.
        objDataTableDesGroupesDuCompteSelectionne = Nothing
        objDataTableDesGroupesDuCompteSelectionne = BaseDeDonnees.RecupererDonneesBase(StrSql, ListeModule.ModuleSEPACreditTransfert.BDD)

        ' A failed query leaves the grid empty, with no alert and no change to columns or
        ' selection.
        If objDataTableDesGroupesDuCompteSelectionne Is Nothing Then Exit Sub

        ''---- Remplir le datatable ----

        Dim objDataRowGroupe As DataRow
        Dim objTemp As New DataTable
        ' Set when any group name starts with SALAIRE, which drives the amount column's visibility
        ' below.
        Dim blnGroupeSalaire As Boolean = False

        If objDataTableDesGroupesDuCompteSelectionne.Rows.Count <> 0 Then
            Dim objDataRowGroupeEnCours As DataRow = Nothing
            objTemp.BeginLoadData()
            For Each objDataRowGroupe In objDataTableDesGroupesDuCompteSelectionne.Rows

                objDataRowGroupeEnCours = DataTableGroupe.NewRow

                ' DBNull values become empty strings in the grid table, so the grid never holds
                ' DBNull for these four columns.
                If IsDBNull(objDataRowGroupe("BENEF_REPERE")) Then
                    objDataRowGroupeEnCours("BENEF_REPERE") = ""
                Else
                    objDataRowGroupeEnCours("BENEF_REPERE") = objDataRowGroupe("BENEF_REPERE")
                End If

                ' Reads the source value. A DBNull name gives an empty string and does not set the
                ' flag.
                If objDataRowGroupe("BENEF_REPERE").ToString.StartsWith("SALAIRE") = True Then blnGroupeSalaire = True

                If IsDBNull(objDataRowGroupe("BENEF_MONTANT")) Then
                    objDataRowGroupeEnCours("BENEF_MONTANT") = ""
                Else
                    objDataRowGroupeEnCours("BENEF_MONTANT") = objDataRowGroupe("BENEF_MONTANT")
                End If

                If IsDBNull(objDataRowGroupe("BENEF_REF_ID")) Then
                    objDataRowGroupeEnCours("BENEF_REF_ID") = ""
                Else
                    objDataRowGroupeEnCours("BENEF_REF_ID") = objDataRowGroupe("BENEF_REF_ID")
                End If

                If IsDBNull(objDataRowGroupe("BENEF_RI")) Then
                    objDataRowGroupeEnCours("BENEF_RI") = ""
                Else
                    objDataRowGroupeEnCours("BENEF_RI") = objDataRowGroupe("BENEF_RI")
                End If

                DataTableGroupe.Rows.Add(objDataRowGroupeEnCours)


                ' Checked per row after adding it, so alert 5619 can appear once for each row with
                ' an invalid identifier.
                If TurboDLL.General.isIdentifiantInvalide(objDataRowGroupeEnCours("BENEF_REF_ID")) Then
                    Alerte1.AlerteAfficherMessage(5619)
                End If
            Next
            objTemp.EndLoadData()

            ' Selects the first row, with no column, once the grid is filled.
            Call SelectionnerLigneOuCellule(0, "")

            ' For a salary group seen by a profile not allowed to view salary transfers, the
            ' history button and the amount column are hidden. Otherwise only the amount column is
            ' shown.
            If blnGroupeSalaire = True AndAlso isProfilAutoriseVisuVirementsSalaire() = False Then
                btnHistorique.Visible = False
                colBENEF_MONTANT.Visible = False
            Else
                colBENEF_MONTANT.Visible = True
            End If

        End If
        ''fin du sub
    End Sub

    ''' <summary>
    ''' Appends a blank group row, then offers as name choices every group name in
    ''' REPERE_BENEFICIAIRE across all beneficiaries that is not already in the grid. Finally it
    ''' selects the new row's name cell.
    ''' </summary>
    Private Sub AjouterLigneAuGroupe()

        Dim objDataRowGroupe As DataRow
        Dim i As Integer
        ' A new group starts with an empty name, reference and RI and an amount of "0".
        objDataRowGroupe = DataTableGroupe.NewRow()
        objDataRowGroupe.Item("BENEF_REPERE") = ""
        objDataRowGroupe.Item("BENEF_MONTANT") = "0"
        objDataRowGroupe.Item("BENEF_REF_ID") = ""
        objDataRowGroupe.Item("BENEF_RI") = ""

        txtMotif1.Text = ""

        DataTableGroupe.Rows.Add(objDataRowGroupe)


        ''----- Combo -----
        lstNomsGroupes.DataSource = Nothing


        i = 0

        Dim StrSql As String = "SELECT DISTINCT( REPERE_BENEFICIAIRE.BENEF_REPERE )FROM REPERE_BENEFICIAIRE "

        ' The blank row was just added, so there is at least one row and the WHERE clause is
        ' always built. For example, a grid with group A plus the new row gives: WHERE
        ' BENEF_REPERE <> 'A' AND BENEF_REPERE <> ''. Each clause uses column 0 of its row.
        If DataTableGroupe.Rows.Count <> 0 Then
            For i = 0 To DataTableGroupe.Rows.Count - 1
                If i = 0 Then
                    StrSql &= " WHERE REPERE_BENEFICIAIRE.BENEF_REPERE <> '" & DataTableGroupe.Rows(i)(0).ToString.Replace("'", "''") & "'"
                Else
                    StrSql &= " AND REPERE_BENEFICIAIRE.BENEF_REPERE <> '" & DataTableGroupe.Rows(i)(0).ToString.Replace("'", "''") & "'"
                End If
            Next
        End If

        StrSql &= " ORDER BY REPERE_BENEFICIAIRE.BENEF_REPERE;"

        objTableTemp = Nothing
        objTableTemp = BaseDeDonnees.RecupererDonneesBase(StrSql, ListeModule.ModuleSEPACreditTransfert.BDD)

        ' The list is bound only when some names remain. With no result it stays unbound after
        ' being cleared above.
        If objTableTemp IsNot Nothing AndAlso objTableTemp.Rows.Count <> 0 Then
            lstNomsGroupes.ValueMember = "BENEF_REPERE"
            lstNomsGroupes.DisplayMember = "BENEF_REPERE"
            lstNomsGroupes.DataSource = objTableTemp
        End If

        ''----------remplir le combo editor des reperes -------------
        If lstNomsGroupes.ItemCount > 0 Then

            ' The grid's name editor gets the same names as the list, rebuilt from scratch each
            ' time a row is added.
            RepositoryItemComboBoxRepere.BeginUpdate()
            RepositoryItemComboBoxRepere.Items.Clear()
            Dim obj As Object
            Dim objRow As DataRow
            For Each obj In objTableTemp.Rows

                objRow = CType(obj, DataRow)

                RepositoryItemComboBoxRepere.Items.AddRange(New String() {objRow("BENEF_REPERE").ToString()})

            Next
            RepositoryItemComboBoxRepere.EndUpdate()

        Else
            ' No names left to offer, so the editor's choices are emptied.
            RepositoryItemComboBoxRepere.BeginUpdate()
            RepositoryItemComboBoxRepere.Items.Clear()
            RepositoryItemComboBoxRepere.EndUpdate()

        End If

        ' Finds the new row's position in the table behind the grid's DataView and converts it to
        ' a grid row handle. The selection then lands on the new row's BENEF_REPERE cell.
        Dim idRow As Integer = GridViewGroupe.GetRowHandle(TryCast(GridViewGroupe.DataSource, System.Data.DataView).Table.Rows.IndexOf(objDataRowGroupe))

        Call SelectionnerLigneOuCellule(idRow, "BENEF_REPERE")
    End Sub

#End Region

End Class
