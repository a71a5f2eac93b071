' Fills the SEPA direct debit recipient form from the database: recipient identity, its bank
' accounts, the bank of the selected account, the IBAN panel, the ultimate debtor, the ICS list
' and the mandate grid. RemplirChampsDEST is the entry point. It loads objTabledestinataire, which
' RemplirChampsCompte then reads by row index. RemplirChampsCompte sets intIdCompte before
' PreremplirDataGridMandat filters on it. Form fields such as intIdDEST, intIdCompte and
' intIdBanque carry the current selection between these routines, and
' blnActiverEventCboSelectChanged is lowered around programmatic combo changes so
' selection-changed handlers do not react to them.
Imports TurboDLL.ChainesTurboDLL.Chaines
Imports TurboDLL
Imports TurboDLL.AccesModules.ListeModule
Imports System.Data.SqlClient
Imports System.Resources
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.Repository

Partial Public Class FormDestinataireDD
    Inherits DevExpress.XtraEditors.XtraForm

    Private blnActiverEventCboSelectChanged As Boolean 'Pour ne pas enclancher l'event cboselectchange pendant , par exemple, le chargement de la combobox

#Region "Fonctions de Remplissage"

    ''' <summary>
    ''' Loads recipient iddestinataire and fills the form. Returns 0 when the lookup fails or finds
    ''' no row, 1 when a single account was auto-selected and 2 otherwise. When the ultimate debtor
    ''' block runs it overwrites that code with 3 (one ultimate debtor loaded) or 4 (its fields
    ''' cleared).
    ''' </summary>
    Private Function RemplirChampsDEST(ByVal iddestinataire As Integer) As Integer

        RemplirChampsDEST = 0
        'Chercher les informations concernant le destinataire:

        If SDDRecupererDonneesDestinataire(iddestinataire, objTabledestinataire, False, False, "") Then
            ' No row means the recipient no longer exists: the user is warned, the elements locked
            ' by the current user are released and intIdDEST goes back to -1.
            If objTabledestinataire.Rows.Count = 0 Then
                AlerteAfficherMessage(8104, "", "", "")
                'Déverrouiller l'élément qui avait été verrouillé :
                BaseDeDonnees.ConnexionLiberrerElements(gintIdUtilisateur, True)
                intIdDEST = -1 ' Rendre négatif pour que le click sur le bouton enregistrer fasse une mise à jour et pas un ajout
                Return 0
            End If
            'sinon
            intIdDEST = iddestinataire
            Me.Text = Traduire("Modification d'un destinataire")

            ' Identity fields come from the first row. A null column leaves the matching control
            ' with whatever text it already had.
            Dim ligne As DataRow = objTabledestinataire.Rows(0)
            If ligne("DEST_RS") IsNot DBNull.Value Then
                txtRaisonSociale.Text = CType(ligne("DEST_RS"), String)
            End If
            If ligne("DEST_AD1") IsNot DBNull.Value Then
                txtAdresse1.Text = CType(ligne("DEST_AD1"), String)
            End If
            If ligne("DEST_AD2") IsNot DBNull.Value Then
                txtAdresse2.Text = CType(ligne("DEST_AD2"), String)
            End If
            If ligne("DEST_MAIL") IsNot DBNull.Value Then
                txtMail.Text = CType(ligne("DEST_MAIL"), String)
            End If
            If ligne("DEST_REF") IsNot DBNull.Value Then
                txtIdentification.Text = CType(ligne("DEST_REF"), String)
            End If
            If ligne("DEST_CODEPAYS") IsNot DBNull.Value Then
                cboCodePays.SelectedValue = ligne("DEST_CODEPAYS")
            End If

            'les comptes du destinataire
            SDDRemplirComboCompte(objTabledestinataire, cbosCompte, blnActiverEventCboSelectChanged, False, True)
            ' The mandate ICS editor is refilled from the selected company whenever a recipient is
            ' loaded.
            RemplirComboBoxEditICSMandat(intIdDEST, Nothing)

            ' Exactly two rows with a DOD_CODE on the first is treated as one account. It is
            ' selected and loaded with events muted so the account combo handler does not react.
            ' Any other row count, or a null DOD_CODE, clears the account fields instead.
            If (objTabledestinataire.Rows.Count = 2) And Not (objTabledestinataire.Rows(0)("DOD_CODE") Is DBNull.Value) Then
                blnActiverEventCboSelectChanged = False
                cbosCompte.SelectedIndex = 0
                RemplirChampsCompte(0)
                blnActiverEventCboSelectChanged = True
                RemplirChampsDEST = 1
            Else
                ViderChampsCompte(True, True)
                RemplirChampsDEST = 2 'plusieurs comptes pour le même DEST ou aucun compte
            End If

            ' intIdDEST was just set to iddestinataire, so deletion is enabled for any id other
            ' than -1.
            If intIdDEST <> -1 Then
                btnSupprimerDEST.Enabled = True
            Else
                btnSupprimerDEST.Enabled = False
            End If

            'Maj des labels contenant les compteurs
            If (cbosCompte.Items.Count - 1) = 1 Then
                lbcCompte.Text = Traduire("Comptes bancaires associés (1 compte)")
            ElseIf (cbosCompte.Items.Count - 1) > 1 Then 'le -1 permet de ne pas prendre en compte le premier élément "Ajouter un compte" pour le compteur
                lbcCompte.Text = Traduire("Comptes bancaires associés") & " (" & CType((cbosCompte.Items.Count - 1), String) & " " & Traduire("comptes") & ")"
            Else
                lbcCompte.Text = Traduire("Comptes bancaires associés")
            End If

            'Initialiation de l'ultimate debtor :
            If gintUltimate = 1 And gbxUltimateDebtor.Visible Then
                If intIdDEST <> -1 Then
                    SDDRemplirComboultimatedebtorDEST(objTableCodesUltimateDebtorDEST, cbosCodeUltimateDebtorDEST, blnActiverEventCboSelectChanged, False, False, "", intIdDEST)
                    ' Two rows with a name in the first row is taken as a single ultimate debtor.
                    ' Entry 1 of the combo is selected and its details are loaded by recipient id
                    ' and the name from row 1.
                    If objTableCodesUltimateDebtorDEST.Rows.Count = 2 _
                    AndAlso objTableCodesUltimateDebtorDEST.Rows(0)("ULTDBT_RS") IsNot DBNull.Value Then

                        blnActiverEventCboSelectChanged = False
                        cbosCodeUltimateDebtorDEST.SelectedIndex = 1
                        RemplirChampsUltimateDebtor(intIdDEST, objTableCodesUltimateDebtorDEST.Rows(1)("ULTDBT_RS"))
                        blnActiverEventCboSelectChanged = True
                        RemplirChampsDEST = 3
                        btnSupprimerUltimateDebtorDEST.Enabled = True
                    Else
                        ' Otherwise every ultimate debtor field is cleared, including
                        ' strUltimateRs, and the delete button is disabled.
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
                        RemplirChampsDEST = 4
                        btnSupprimerUltimateDebtorDEST.Enabled = False
                    End If
                End If
            End If
        End If

    End Function

    ''' <summary>
    ''' Reads one BANQUE row by id and fills the bank fields. On success it returns 1, sets
    ''' blnMajBanque and updates intIdBanque. When no row comes back it warns and returns 0 with
    ''' intIdBanque unchanged.
    ''' </summary>
    Private Function RemplirChampsBanque(ByVal idBanque As Integer) As Integer

        RemplirChampsBanque = 0
        'doit être appelé après avor modifié la variable intIdCompte
        Dim ligne As DataRow
        'Chercher les informations concernant la banque:

        Dim strRequeteSelect As String = "SELECT * FROM BANQUE WHERE ID_BANQUE = " & CType(idBanque, String) & ";"
        ligne = BaseDeDonnees.RecupererDonneesDataRow(strRequeteSelect, ModuleSEPADebitDirect.BDD, Nothing, True, -1, Nothing, Nothing)

        If ligne Is Nothing Then
            AlerteAfficherMessage(8104, "", "", "")
            Return 0
        End If
        'sinon 
        intIdBanque = idBanque
        If ligne("BQE_CODEPAYS") IsNot DBNull.Value Then
            ' The flag is raised before the country is set, so the selection-changed handler is
            ' allowed to react to this change.
            blnActiverEventCboSelectChanged = True
            cboCodePaysBanque.SelectedValue = ligne("BQE_CODEPAYS")
        End If

        If ligne("BQE_BIC") IsNot DBNull.Value Then
            txtCodeBic.Text = CType(ligne("BQE_BIC"), String)
        End If
        txtNomBanque.Text = CType(ligne("BQE_NOM"), String)
        ' Second attempt to set the country when the combo still has no selected value after the
        ' steps above.
        If cboCodePaysBanque.SelectedValue Is Nothing Then
            cboCodePaysBanque.SelectedValue = ligne("BQE_CODEPAYS")
        End If

        ' The BIC is first checked for SEPA reachability, then against the IBAN returned by
        ' RecupererIban. Results are reported through ErrorProvider1 and lblIban1.
        GeneraltextCodeBicSepable("SDD", txtCodeBic, ErrorProvider1)
        GeneralControlerBicIban(lblIban1, txtCodeBic.Text, RecupererIban(), ErrorProvider1)
        ' The bank country can no longer be edited once recipients are linked to this bank.
        If SDDExistDESTLiesALaBanque(intIdBanque, False) Then
            cboCodePaysBanque.Enabled = False
        Else
            cboCodePaysBanque.Enabled = True
        End If

        RemplirChampsBanque = 1
        blnMajBanque = True
    End Function

    ''' <summary>
    ''' Loads row intIndex of objTabledestinataire: the account id, then the bank after acquiring a
    ''' lock, the IBAN panel, the mandates and the groups. intIndex is a row index into that table.
    ''' </summary>
    Private Sub RemplirChampsCompte(ByVal intIndex As Integer)

        Dim lignedestinataire As DataRow
        Dim excep As Exception
        lignedestinataire = objTabledestinataire.Rows(intIndex)

        ' A null or non-numeric DOD_CODE makes the cast throw. The user is warned, nothing else is
        ' loaded and intIdCompte keeps its previous value.
        Try
            intIdCompte = CType(lignedestinataire("DOD_CODE"), Integer)
        Catch excep
            'Il y a eu une erreur :
            AlerteAfficherMessage(8104, "", "", "")
            Return
        End Try

        'Si possible charger les champs banque :
        If lignedestinataire("ID_BANQUE") IsNot DBNull.Value Then
            blnActiverEventCboSelectChanged = False
            ' A pending bank id in intIdBanqueTampon replaces intIdBanque before locking.
            ' Resetting it to -1 right after means it is applied only once.
            If intIdBanqueTampon <> -1 Then
                intIdBanque = intIdBanqueTampon
            End If
            intIdBanqueTampon = -1
            ' Requests the lock on this account's bank, passing the current intIdBanque alongside.
            ' Fields are filled only when the lock is granted; otherwise message 8608 is shown and
            ' the BIC is cleared.
            blnModifAutorisee = BaseDeDonnees.ConnexionVerouillerDeverouillerElement(gintIdUtilisateur, CInt(lignedestinataire("ID_BANQUE")), intIdBanque, 0, 0, gintSocieteSelectionne, 0, 0, ListeTypeElement.TYPE_BANQUE_SDD, -1, 0)

            If blnModifAutorisee Then
                RemplirChampsBanque(lignedestinataire("ID_BANQUE"))
            Else
                AlerteAfficherMessage(8608, "", "", "")
                txtCodeBic.ResetText()
            End If
            blnActiverEventCboSelectChanged = True
        End If

        'charger l'iban :
        If lignedestinataire("DOD_IBAN") IsNot DBNull.Value Then
            ' An empty IBAN leaves the panel as it is. Otherwise the first IBAN box receives the
            ' bank country code, and the panel is reset, shown for that country and prefilled from
            ' the stored IBAN. This relies on the bank country set by RemplirChampsBanque above.
            If CType(lignedestinataire("DOD_IBAN"), String).Length > 0 Then
                txtIban1.Text = CType(cboCodePaysBanque.SelectedValue, String)
                GeneralFormaterChampsIbanBban(pnlIbanBban, cboCodePaysBanque.SelectedValue, "") 'remettre les couleurs à 0 pour effacer le "? INVALIDE"
                GeneralMontrerChampsIbanBban(pnlIbanBban, cboCodePaysBanque.SelectedValue, 1, "")
                GeneralPreremplirChampsIbanBban(pnlIbanBban, CType(lignedestinataire("DOD_IBAN"), String), 1, cboCodePaysBanque.SelectedValue, "")
            End If
        End If

        ' Revalidated here because the BIC and the IBAN have both just been loaded.
        GeneralControlerBicIban(lblIban1, txtCodeBic.Text, RecupererIban(), ErrorProvider1)


        ' intIdCompte was set above, and PreremplirDataGridMandat uses it to pick this account's
        ' mandates.
        PreremplirDataGridMandat()
        btnAssocierMandat.Enabled = True

        PreremplirDataGridGroupe()
        btnAssocierGroupe.Enabled = True

        btnSupprimerCompte.Enabled = True
    End Sub

    ''' <summary>
    ''' Loads one ultimate debtor by recipient id and exact name; intIndex holds the recipient id
    ''' and is matched against ID_DEST. Returns 1 when a row is found. Returns 0 when the feature is
    ''' off, the name is empty or no row matches, with a warning in the last case.
    ''' </summary>
    Private Function RemplirChampsUltimateDebtor(ByVal intIndex As Integer, ByVal strUltimate As String) As Integer

        RemplirChampsUltimateDebtor = 0
        Dim strRequete As String
        Dim objTableCodeUltimadeDebtorSelectionne As DataTable
        Dim ligneultimatedebtor As DataRow

        If gintUltimate = 1 Then
            If strUltimate <> "" Then

                objTableCodeUltimadeDebtorSelectionne = Nothing
                ' Single quotes in the name are doubled so it stays one SQL literal; for example,
                ' L'Atelier becomes 'L''Atelier'.
                strRequete = " SELECT ULTIMATE_DEBTOR.ULTDBT_RS, " & _
                " ULTIMATE_DEBTOR.ULTDBT_AD1, " & _
                " ULTIMATE_DEBTOR.ULTDBT_AD2, " & _
                " ULTIMATE_DEBTOR.ULTDBT_CODEPAYS, " & _
                " ULTIMATE_DEBTOR.ULTDBT_IDENT, " & _
                " ULTIMATE_DEBTOR.ID_DEST " & _
                " FROM ULTIMATE_DEBTOR " & _
                " WHERE (ULTIMATE_DEBTOR.ID_DEST = " & intIndex & ") " & _
                " AND ULTIMATE_DEBTOR.ULTDBT_RS = '" & Replace(strUltimate, "'", "''") & "'" & _
                " ORDER BY ULTIMATE_DEBTOR.ULTDBT_RS ; "

                objTableCodeUltimadeDebtorSelectionne = BaseDeDonnees.RecupererDonneesBase(strRequete, ModuleSEPADebitDirect.BDD, True, Nothing, -1, Nothing, Nothing)

                If objTableCodeUltimadeDebtorSelectionne Is Nothing OrElse (objTableCodeUltimadeDebtorSelectionne IsNot Nothing AndAlso objTableCodeUltimadeDebtorSelectionne.Rows.Count = 0) Then
                    AlerteAfficherMessage(8104, "", "", "")
                    Return 0
                End If

                'sinon
                ligneultimatedebtor = objTableCodeUltimadeDebtorSelectionne.Rows(0)
                ' strUltimateRs remembers the name of the loaded ultimate debtor; the clearing
                ' branches elsewhere reset it to an empty string.
                strUltimateRs = CType(ligneultimatedebtor("ULTDBT_RS"), String)

                If ligneultimatedebtor("ULTDBT_CODEPAYS") IsNot DBNull.Value Then
                    ' As for the bank country, the flag is raised so the handler reacts to this
                    ' country change.
                    blnActiverEventCboSelectChanged = True
                    cboUltimateDebtorCodePays.SelectedValue = ligneultimatedebtor("ULTDBT_CODEPAYS")
                End If

                If ligneultimatedebtor("ULTDBT_AD1") IsNot DBNull.Value Then
                    txtUltimateDebtorAdresse1.Text = CType(ligneultimatedebtor("ULTDBT_AD1"), String)
                End If
                If ligneultimatedebtor("ULTDBT_AD2") IsNot DBNull.Value Then
                    txtUltimateDebtorAdresse2.Text = CType(ligneultimatedebtor("ULTDBT_AD2"), String)
                End If
                If ligneultimatedebtor("ULTDBT_IDENT") IsNot DBNull.Value Then
                    txtUltimateDebtorIdentification.Text = CType(ligneultimatedebtor("ULTDBT_IDENT"), String)
                End If
                RemplirChampsUltimateDebtor = 1
            End If
        End If

    End Function

    ''' <summary>
    ''' Replaces the ICS items of the mandate grid editor with the creditor identifiers of the
    ''' selected company for the SDD application. If the query returns no table, the list is left
    ''' empty.
    ''' </summary>
    Private Sub RemplirComboBoxEditICSMandat(Optional ByVal intIdDestinataire As Integer = -1, Optional ByVal strICSMandat As String = Nothing)


        Dim strRequete As String = Nothing
        Dim lignettte As DataRow = Nothing
        Dim objTableICSdestinataire As DataTable = Nothing
        Dim strliste As String = Nothing


        ' The IN list holds only the selected company's code; GROUP BY removes duplicate
        ' identifiers shared by several domiciliations.
        strliste = gintSocieteSelectionne.ToString

        'Permet de récupérer l'ICS de la société sélectionnée
        strRequete = "SELECT DOS_EMETTEUR FROM NO_EMETTEUR, DOMICILIATION_SOCIETE " & _
        "WHERE  DOMICILIATION_SOCIETE.SOC_CODE in (" & strliste & ") AND  " & _
        "DOMICILIATION_SOCIETE.DOS_CODE=NO_EMETTEUR.DOS_CODE AND  " & _
        "NO_EMETTEUR.APPL_CODE='SDD' " & _
        "GROUP BY DOS_EMETTEUR;"

        objTableICSdestinataire = BaseDeDonnees.RecupererDonneesBase(strRequete, ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)

        'Remplissage de la combobox avec les Ics de la société
        ricbMANDAT_ICS.Items.Clear()
        If objTableICSdestinataire IsNot Nothing Then
            For Each lignettte In objTableICSdestinataire.Rows()
                ricbMANDAT_ICS.Items.Add(lignettte("DOS_EMETTEUR"))
            Next lignettte
        End If

    End Sub

    ''' <summary>
    ''' Prepares the ultimate debtor section: fills the country combo and the ultimate debtor combo,
    ''' then either loads the single ultimate debtor of an existing recipient or clears the fields.
    ''' Unlike RemplirChampsDEST, it does not check gbxUltimateDebtor.Visible.
    ''' </summary>
    Private Sub sub_Initialiser_UltimateDebtor()

        If gintUltimate = 1 Then

            VirementsInternationaux.VirementsInternationauxRemplirComboPays(objTableCodesUltimateDebtorPays, cboUltimateDebtorCodePays, Nothing, Nothing, Nothing, blnActiverEventCboSelectChanged, Nothing, Nothing)
            SDDRemplirComboultimatedebtorDEST(objTableCodesUltimateDebtorDEST, cbosCodeUltimateDebtorDEST, blnActiverEventCboSelectChanged, False, False, "", intIdDEST)

            If (intIdDEST <> -1) Then
                ' Uses the same two-row rule as RemplirChampsDEST: the name is tested on row 0 and
                ' loaded from row 1.
                If objTableCodesUltimateDebtorDEST.Rows.Count = 2 _
                AndAlso objTableCodesUltimateDebtorDEST.Rows(0)("ULTDBT_RS") IsNot DBNull.Value Then
                    blnActiverEventCboSelectChanged = False
                    cbosCodeUltimateDebtorDEST.SelectedIndex = 1
                    RemplirChampsUltimateDebtor(intIdDEST, objTableCodesUltimateDebtorDEST.Rows(1)("ULTDBT_RS"))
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
                ' A new recipient (intIdDEST = -1) has nothing to load, so the fields are cleared.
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

#End Region

#Region "Datagrid"

    ''' <summary>
    ''' Overlays a no-mandate label on the mandate grid and sets the dissociate button. True shows
    ''' the label and disables dissociation and txtMotif1. False hides the label and enables
    ''' dissociation, and txtMotif1 is not re-enabled here.
    ''' </summary>
    Private Sub AfficherPanelMandatVide(ByVal blnAfficherAucunMandatPP As Boolean)
        lblMandatVideDataGridMandat.Text = Traduire("Aucun mandat associé au compte.")
        lblMandatVideDataGridMandat.TextAlign = ContentAlignment.MiddleCenter
        lblMandatVideDataGridMandat.BackColor = Color.White
        lblMandatVideDataGridMandat.Location = New Point(8, 27)
        ' The label width follows the grid width minus GROUPE_DEFAUT, with GROUPE_DEFAUT as its
        ' height. Anchoring to left and right keeps it stretched when the grid is resized.
        lblMandatVideDataGridMandat.Size = New Size(GridControlMandat.Width - GROUPE_DEFAUT, GROUPE_DEFAUT)
        lblMandatVideDataGridMandat.Anchor = AnchorStyles.Left Or AnchorStyles.Top Or AnchorStyles.Right
        lblMandatVideDataGridMandat.Show()
        ' The label is added to the grid's controls only once, so repeated calls do not stack
        ' copies.
        If GridControlMandat.Controls.Contains(lblMandatVideDataGridMandat) = False Then
            GridControlMandat.Controls.Add(lblMandatVideDataGridMandat)
        End If
        btnDissocierMandat.Enabled = False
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
    ''' Rebuilds DataTableMandat from the mandates of account intIdCompte, then shows or hides the
    ''' empty-grid label.
    ''' </summary>
    Private Sub PreremplirDataGridMandat()
        Dim objDataTableDesMandatsDuCompteSelectionnePRE As Data.DataTable
        Dim strRequeteSelectDEST As String
        Dim ligneMandatAjout As DataRow
        Dim lignedestinataire As DataRow

        ' The grid source is emptied first, so an account with no id or no mandates shows an empty
        ' grid.
        DataTableMandat.BeginLoadData()
        DataTableMandat.Clear()
        DataTableMandat.EndLoadData()

        ' intIdCompte must be set beforehand; zero or a negative value means no account is
        ' selected.
        If intIdCompte > 0 Then

            objDataTableDesMandatsDuCompteSelectionnePRE = New Data.DataTable

            ' Only mandates whose ICS belongs to the selected company for SDD are listed, sorted
            ' by reference. EDITION_MANDAT starts at 0 for each row.
            strRequeteSelectDEST = " SELECT MANDAT_TYPE, " & _
                    "MANDAT_REF, " & _
                    "MANDAT_DATE_SIGN, " & _
                    " '0' As EDITION_MANDAT, " & _
                    "ID_MANDAT, " & _
                    "MANDAT_ICS " & _
                    " FROM MANDAT, DOMICILIATION_DESTINATAIRE " & _
                    " WHERE DOMICILIATION_DESTINATAIRE.DOD_CODE = " & intIdCompte.ToString & " AND MANDAT.DOD_CODE = DOMICILIATION_DESTINATAIRE.DOD_CODE AND MANDAT_ICS IN (" & TurboDLL.General.ListOfStringToListWithComma(TurboDLL.Societes.GetIcsFromSociete(gintSocieteSelectionne, "SDD"), ", ", "'", False) & ") " & _
                    " ORDER BY MANDAT_REF; "
            objDataTableDesMandatsDuCompteSelectionnePRE = Nothing
            objDataTableDesMandatsDuCompteSelectionnePRE = BaseDeDonnees.RecupererDonneesBase(strRequeteSelectDEST, ModuleSEPADebitDirect.BDD, True, Nothing, -1, Nothing, Nothing)


            If Not (IsNothing(objDataTableDesMandatsDuCompteSelectionnePRE)) Then
                If objDataTableDesMandatsDuCompteSelectionnePRE.Rows.Count <> 0 Then

                    ligneMandatAjout = Nothing
                    DataTableMandat.BeginLoadData()
                    For Each lignedestinataire In objDataTableDesMandatsDuCompteSelectionnePRE.Rows()
                        ligneMandatAjout = DataTableMandat.NewRow()
                        ligneMandatAjout("ID_MANDAT") = lignedestinataire("ID_MANDAT")
                        ligneMandatAjout("MANDAT_REF") = lignedestinataire("MANDAT_REF")
                        ligneMandatAjout("MANDAT_TYPE") = lignedestinataire("MANDAT_TYPE")
                        ligneMandatAjout("MANDAT_DATE_SIGN") = lignedestinataire("MANDAT_DATE_SIGN")
                        ligneMandatAjout("EDITION_MANDAT") = 0
                        ligneMandatAjout("MANDAT_ICS") = lignedestinataire("MANDAT_ICS")
                        DataTableMandat.Rows.Add(ligneMandatAjout)
                    Next
                    DataTableMandat.EndLoadData()
                    ' A copy of the loaded rows is kept in
                    ' objDataTableDesMandatsDuCompteSelectionne, and the first row is selected.
                    ' Both happen only when at least one mandate was found.
                    objDataTableDesMandatsDuCompteSelectionne = DataTableMandat.Copy
                    SelectionnerLigneOuCelluleMandat(0, "")
                End If

            End If
        End If
        ' The empty-state label follows the grid's row count after loading, so it also covers the
        ' case where the query returned no table.
        If GridViewMandat.RowCount = 0 Then
            AfficherPanelMandatVide(True)
        Else
            AfficherPanelMandatVide(False)
        End If
    End Sub

#End Region


End Class
