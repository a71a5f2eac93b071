' Lets the user pick one bank account attached to the currently selected client, recipient or
' beneficiary of the selected company, and delete it. On load, gstrModuleSelectionne decides the
' titles and which entry panel is shown (RIB boxes, split IBAN boxes or the IBAN/BBAN panel). A
' module-specific query fills objTableComptes, whose rows feed both the identity labels and the
' account combo. Picking a combo entry copies that row into the account fields and records its
' code in intIdCompte, which the delete button passes to the module's deletion routine. The flag
' blnActiverEventCboSelectChanged keeps programmatic changes to the combo from running the
' selection handler.
Imports TurboDll.General
Imports TurboDll.AccesModules
Imports TurboDLL.BaseDeDonnees
Imports ControlUtil.TextboxUtil
Imports ControlUtil.TextboxAlphaNum
Imports ControlUtil.TextboxDate
Imports ControlUtil.TextboxHeure
Imports ControlUtil.TextboxNum
Imports ComponentFactory.Krypton.Toolkit
Imports ComponentFactory.Krypton.Navigator

Public Class FormSuppCpte
#Region "Variables membres"
    ''' <summary>
    ''' One row per account of the element, with the element's identity columns repeated on each
    ''' row. The combo is bound to it, so a combo index is used directly as a row index.
    ''' RemplirChampsElement can leave it Nothing, and Load then swaps in an empty table.
    ''' </summary>
    Dim objTableComptes As New DataTable
    ''' <summary>
    ''' While False, cboCompte_SelectedIndexChanged does nothing. Code that resets or rebinds the
    ''' combo switches it off first so that clearing or filling is not triggered twice.
    ''' </summary>
    Dim blnActiverEventCboSelectChanged As Boolean = False
    ''' <summary>
    ''' Company and element identifiers are copied from the globals once, in the constructor; -1
    ''' means none was set.
    ''' </summary>
    Private intIdSociete As Integer = -1
    Private intIdElement As Integer = -1
    ''' <summary>
    ''' Code of the account currently shown in the fields. It is -1 when nothing is selected, and
    ''' this is the value the delete button passes to the deletion routines.
    ''' </summary>
    Private intIdCompte As Integer = -1
#End Region
    Public Sub New()

        InitializeComponent()

        ' Captured at construction, so a later change to the globals does not affect an instance
        ' already created.
        intIdSociete = gintSocieteSelectionne
        intIdElement = gintIdElementSelectionne

        Me.Icon = IconeSuiteEntreprise

        'Récupération des ressources de traduction
        GeneralRechercherControlATraduire(Me)
    End Sub

#Region "Fonction vider champs compte"
    ''' <summary>
    ''' Clears the account entry fields for the current module family and resets intIdCompte.
    ''' Passing False keeps the combo selection; RemplirChampsCompte does this because it clears the
    ''' fields while a selection is being applied.
    ''' </summary>
    Private Sub ViderChampsCompte(Optional ByVal blnViderCombo As Boolean = True)
        'Vider le combo compte
        If blnViderCombo Then
            ' The handler is switched off here because setting SelectedIndex to -1 would otherwise
            ' re-enter the selection handler, which calls this method again.
            blnActiverEventCboSelectChanged = False
            cboCompte.SelectedIndex = -1
            blnActiverEventCboSelectChanged = False
            cboCompte.SelectedIndex = -1
            ' ResetText also clears any text typed into the combo that matches no item.
            cboCompte.ResetText()
            ' Sets the flag to True whatever its value was on entry.
            blnActiverEventCboSelectChanged = True
        End If

        ' These five modules use the split IBAN boxes. Boxes 1 to 8 start visible and 9 and 10
        ' hidden; MajIban later shows or hides boxes 6 to 9 according to the length of the loaded
        ' IBAN.
        If gstrModuleSelectionne = ListeModule.ModuleVIREUR.ValeurModule Or gstrModuleSelectionne = ListeModule.ModuleSEPACreditTransfert.ValeurModule Or gstrModuleSelectionne = ListeModule.ModuleSEPADebitDirect.ValeurModule Or gstrModuleSelectionne = ListeModule.ModuleSEPAmailRUBIS.ValeurModule Or gstrModuleSelectionne = ListeModule.ModuleSEPADebitDirectB2B.ValeurModule Then
            txtIban1.ResetText()
            txtIban2.ResetText()
            txtIban3.ResetText()
            txtIban4.ResetText()
            txtIban5.ResetText()
            txtIban6.ResetText()
            txtIban7.ResetText()
            txtIban8.ResetText()
            txtIban9.ResetText()
            txtIban10.ResetText()

            txtIban1.Visible = True
            txtIban2.Visible = True
            txtIban3.Visible = True
            txtIban4.Visible = True
            txtIban5.Visible = True
            txtIban6.Visible = True
            txtIban7.Visible = True
            txtIban8.Visible = True
            txtIban9.Visible = False
            txtIban10.Visible = False
        ElseIf gstrModuleSelectionne = ListeModule.ModuleVIRINT.ValeurModule OrElse gstrModuleSelectionne = ListeModule.ModuleMT101.ValeurModule Then
            ' International transfers and MT101 use the shared IBAN/BBAN panel, whose fields are
            ' cleared by the common helper.
            GeneralViderChampsIbanBban(pnlIbanBban, "")
        Else
            'Rib
            'Vide les champs rib
            txtnumRib1.ResetText()
            txtnumRib2.ResetText()
            txtRib3.ResetText()
            txtnumRib4.ResetText()

        End If

        ' Reset last, so every caller ends with no account code unless it sets one again
        ' afterwards.
        intIdCompte = -1
    End Sub

    'Fonction RemplirComboCompte
    Private Sub RemplirComboCompte()
        ' Column prefix of the domiciliation table for the module: DOC for clients, DOD for
        ' recipients, DOB for beneficiaries. It must match the prefix used by RemplirChampsCompte
        ' and by the query that built the table.
        Dim strCode As String = ""
        Dim blnOldOpt As Boolean
        'Récupère le code du compte Cb ou IBAN*
        Select Case gstrModuleSelectionne
            Case ListeModule.ModulePortefeuille.ValeurModule
                strCode = "DOC"
            Case ListeModule.ModulePrelevement.ValeurModule
                strCode = "DOD"
            Case ListeModule.ModuleSEPADebitDirect.ValeurModule, ListeModule.ModuleSEPADebitDirectB2B.ValeurModule
                strCode = "DOD"
            Case ListeModule.ModuleSEPAmailRUBIS.ValeurModule
                strCode = "DOD"
            Case ListeModule.ModuleVirement.ValeurModule, ListeModule.ModuleVIREUR.ValeurModule, _
                ListeModule.ModuleVIRINT.ValeurModule, ListeModule.ModuleSEPACreditTransfert.ValeurModule, _
                ListeModule.ModuleMT101.ValeurModule
                strCode = "DOB"
        End Select
        'Affichage des comptes
        blnOldOpt = blnActiverEventCboSelectChanged
        blnActiverEventCboSelectChanged = False
        ' Setting the source to Nothing first makes the combo rebind fully to the table, which may
        ' be a new instance.
        cboCompte.DataSource = Nothing
        cboCompte.DataSource = objTableComptes
        ' The branch name is shown and the domiciliation code is the value. For a Virement, for
        ' example, this gives DisplayMember DOB_AGENCE and ValueMember DOB_CODE.
        cboCompte.DisplayMember = strCode & "_AGENCE"
        cboCompte.ValueMember = strCode & "_CODE"
        blnActiverEventCboSelectChanged = blnOldOpt

    End Sub

    'MAJ Iban
    Private Sub MajIban(ByVal txtIban As String)

        ' Boxes 1 and 2 hold 2 characters each, and each later box holds 4. Working from box 9
        ' down, each step shows a box and sets its MaxLength to whatever exceeds that box's start
        ' position. For example, with length 27, box 9 is hidden, box 8 gets MaxLength 3 and boxes
        ' 7, 6 and 5 get 4.
        Dim ilongiban As Integer = txtIban.Length
        ' An empty IBAN leaves all visibility and lengths as they were; only the repaint runs.
        If ilongiban <> 0 Then
            If ilongiban > 28 Then
                txtIban9.Visible = True
                txtIban9.Properties.MaxLength = ilongiban - 28
                ' Existing text in box 9 is cut down to its new maximum length.
                txtIban9.Text = Mid(txtIban9.Text, 1, txtIban9.Properties.MaxLength)
                ' Capping the length lets each following test measure only what remains before the
                ' box just handled.
                ilongiban = 28
            Else
                txtIban9.Visible = False
                txtIban9.ResetText()
            End If

            If ilongiban > 24 Then
                txtIban8.Visible = True
                txtIban8.Properties.MaxLength = ilongiban - 24
                ilongiban = 24
            Else
                txtIban8.Visible = False
                txtIban8.ResetText()
            End If

            If ilongiban > 20 Then
                txtIban7.Visible = True
                txtIban7.Properties.MaxLength = ilongiban - 20
                ilongiban = 20
            Else
                txtIban7.Visible = False
                txtIban7.ResetText()
            End If

            If ilongiban > 16 Then
                txtIban6.Visible = True
                txtIban6.Properties.MaxLength = ilongiban - 16
                ilongiban = 16
            Else
                txtIban6.Visible = False
                txtIban6.ResetText()
            End If

            ' Box 5 is never hidden here. When the length is 12 or less, it keeps its previous
            ' MaxLength.
            If ilongiban > 12 Then
                txtIban5.Properties.MaxLength = ilongiban - 12
            End If

        End If
        ' Repaints the form so that boxes shown or hidden above appear at once.
        Refresh()

    End Sub

    'Remplir champs iban
    Private Sub RemplirChampsIban(ByVal txtIban As String)

        ' Splits the IBAN into the boxes from the right. Each test takes the tail after a box's
        ' start offset, then truncates the string, so the tests must run from longest to shortest.
        ' For example, with length 27, box 8 gets characters 25 to 27 and boxes 7 down to 3 get
        ' four characters each.
        Dim strIban As String = txtIban

        'On remplit le IBAN
        MajIban(strIban)
        ' All boxes are cleared first so that segments from a previously shown, longer IBAN do not
        ' remain.
        txtIban1.ResetText()
        txtIban2.ResetText()
        txtIban3.ResetText()
        txtIban4.ResetText()
        txtIban5.ResetText()
        txtIban6.ResetText()
        txtIban7.ResetText()
        txtIban8.ResetText()
        txtIban9.ResetText()

        If strIban.Length >= 29 Then
            txtIban9.Text = strIban.Substring(28)
            strIban = strIban.Substring(0, 28)
        End If
        If strIban.Length >= 25 Then
            txtIban8.Text = strIban.Substring(24)
            strIban = strIban.Substring(0, 24)
        End If
        If strIban.Length >= 21 Then
            txtIban7.Text = strIban.Substring(20)
            strIban = strIban.Substring(0, 20)
        End If
        If strIban.Length >= 17 Then
            txtIban6.Text = strIban.Substring(16)
            strIban = strIban.Substring(0, 16)
        End If
        If strIban.Length >= 13 Then
            txtIban5.Text = strIban.Substring(12)
            strIban = strIban.Substring(0, 12)
        End If
        If strIban.Length >= 9 Then
            txtIban4.Text = strIban.Substring(8)
            strIban = strIban.Substring(0, 8)
        End If
        If strIban.Length >= 5 Then
            txtIban3.Text = strIban.Substring(4)
            strIban = strIban.Substring(0, 4)
        End If
        ' Once the string is cut to 4 characters, box 2 receives characters 3 and 4. A string of 2
        ' characters or fewer goes entirely into box 1.
        If strIban.Length >= 3 Then
            txtIban2.Text = strIban.Substring(2)
            strIban = strIban.Substring(0, 2)
        End If
        If strIban.Length >= 1 Then
            txtIban1.Text = strIban.Substring(0)

        End If

    End Sub

    'Fonction RemplirChampsElement
    Private Function RemplirChampsElement() As Boolean
        ' Runs the module's query for the selected element of the selected company, stores the
        ' rows in objTableComptes and binds the identity labels. It returns False when no case
        ' matched, the query returned nothing, or no rows came back. In the zero-row case the
        ' empty table is kept, and Load relies on that.
        Dim MyView As DataView
        ' Label column prefix, for example DEST for recipients, giving DEST_CODE, DEST_RS and so
        ' on. Every query aliases its columns so these six names exist.
        Dim strParam As String = ""
        Select Case gstrModuleSelectionne
            Case ListeModule.ModulePortefeuille.ValeurModule
                strParam = "CLI"
            Case ListeModule.ModulePrelevement.ValeurModule, ListeModule.ModuleSEPADebitDirect.ValeurModule, ListeModule.ModuleSEPAmailRUBIS.ValeurModule, ListeModule.ModuleSEPADebitDirectB2B.ValeurModule
                strParam = "DEST"
            Case ListeModule.ModuleVirement.ValeurModule, ListeModule.ModuleVIREUR.ValeurModule, _
                ListeModule.ModuleVIRINT.ValeurModule, ListeModule.ModuleSEPACreditTransfert.ValeurModule, _
                ListeModule.ModuleMT101.ValeurModule
                strParam = "BENEF"
        End Select
        'Déclarations/initialisations
        Dim strRequeteSql As String = ""
        ' Cleared first, so a module matching none of the cases below leaves Nothing and the
        ' function returns False.
        objTableComptes = Nothing
        'Récupère les informations Element dans la BDD
        Select Case gstrModuleSelectionne
            Case ListeModule.ModulePortefeuille.ValeurModule
                ' The joins are written in the WHERE clause, so only clients with at least one
                ' domiciliation appear, with one row per domiciliation. Postal code and town are
                ' joined into a single _AD3 column, which the third address label binds to.
                strRequeteSql = "SELECT CLIENT.CLI_CODE, CLIENT.CLI_RS, CLIENT.CLI_AD1, CLIENT.CLI_AD2, " & _
                   "CLIENT.CLI_CP & ' ' & CLIENT.CLI_VILLE as CLI_AD3, CLIENT.CLI_TEL, " & _
                   "DOMICILIATION_CLIENT.DOC_CODE, DOMICILIATION_CLIENT.DOC_CB, " & _
                   "DOMICILIATION_CLIENT.DOC_CG, DOMICILIATION_CLIENT.DOC_COMPTE, " & _
                   "DOMICILIATION_CLIENT.DOC_CLERIB, DOMICILIATION_CLIENT.DOC_AGENCE  " & _
                   "from CLIENT, DOMICILIATION_CLIENT, SOCIETE_CLIENT  " & _
                   "WHERE SOCIETE_CLIENT.SOC_CODE = " & intIdSociete & " " & _
                   "AND CLIENT.ID_CLIENT = " & intIdElement & " " & _
                   "AND SOCIETE_CLIENT.ID_CLIENT = CLIENT.ID_CLIENT " & _
                   " AND DOMICILIATION_CLIENT.ID_CLIENT = CLIENT.ID_CLIENT;"
                ' Each module reads from the database returned by its own BDD() entry.
                objTableComptes = RecupererDonneesBase(strRequeteSql, ListeModule.ModulePortefeuille.BDD(), True, Nothing, -1, Nothing, Nothing)
            Case ListeModule.ModulePrelevement.ValeurModule
                strRequeteSql = "SELECT DESTINATAIRE.DEST_CODE, DESTINATAIRE.DEST_RS, " & _
                    "DESTINATAIRE.DEST_AD1, DESTINATAIRE.DEST_AD2, " & _
                    "DESTINATAIRE.DEST_CP & ' ' & DESTINATAIRE.DEST_VILLE as DEST_AD3, " & _
                    "DESTINATAIRE.DEST_TEL, DOMICILIATION_DESTINATAIRE.DOD_CODE, " & _
                    "DOMICILIATION_DESTINATAIRE.DOD_CB, DOMICILIATION_DESTINATAIRE.DOD_CG, " & _
                    "DOMICILIATION_DESTINATAIRE.DOD_COMPTE, DOMICILIATION_DESTINATAIRE.DOD_CLERIB,  " & _
                    "DOMICILIATION_DESTINATAIRE.DOD_AGENCE  " & _
                    "from DESTINATAIRE, DOMICILIATION_DESTINATAIRE, SOCIETE_DESTINATAIRE  " & _
                    "WHERE SOCIETE_DESTINATAIRE.SOC_CODE = " & intIdSociete & " " & _
                    "AND DESTINATAIRE.ID_DEST = " & intIdElement & " " & _
                    "AND SOCIETE_DESTINATAIRE.ID_DEST = DESTINATAIRE.ID_DEST  " & _
                    "AND DOMICILIATION_DESTINATAIRE.ID_DEST = DESTINATAIRE.ID_DEST;"
                objTableComptes = RecupererDonneesBase(strRequeteSql, ListeModule.ModulePrelevement.BDD(), True, Nothing, -1, Nothing, Nothing)
            Case ListeModule.ModuleVirement.ValeurModule
                strRequeteSql = "SELECT BENEFICIAIRE.BENEF_CODE, BENEFICIAIRE.BENEF_RS, " & _
                   "BENEFICIAIRE.BENEF_AD1, BENEFICIAIRE.BENEF_AD2, " & _
                   "BENEFICIAIRE.BENEF_CP & ' ' & BENEFICIAIRE.BENEF_VILLE as BENEF_AD3, " & _
                   "BENEFICIAIRE.BENEF_TEL, DOMICILIATION_BENEFICIAIRE.DOB_CODE, " & _
                   "DOMICILIATION_BENEFICIAIRE.DOB_CB, DOMICILIATION_BENEFICIAIRE.DOB_CG, " & _
                   "DOMICILIATION_BENEFICIAIRE.DOB_COMPTE, DOMICILIATION_BENEFICIAIRE.DOB_CLERIB," & _
                   " DOMICILIATION_BENEFICIAIRE.DOB_AGENCE  " & _
                   "from BENEFICIAIRE, DOMICILIATION_BENEFICIAIRE, SOCIETE_BENEFICIAIRE  " & _
                   "WHERE SOCIETE_BENEFICIAIRE.SOC_CODE = " & intIdSociete & " " & _
                   "AND BENEFICIAIRE.ID_BENEF = " & intIdElement & " " & _
                   "AND SOCIETE_BENEFICIAIRE.ID_BENEF = BENEFICIAIRE.ID_BENEF " & _
                   " AND DOMICILIATION_BENEFICIAIRE.ID_BENEF = BENEFICIAIRE.ID_BENEF;"
                objTableComptes = RecupererDonneesBase(strRequeteSql, ListeModule.ModuleVirement.BDD(), True, Nothing, -1, Nothing, Nothing)
            Case ListeModule.ModuleSEPACreditTransfert.ValeurModule
                ' SEPA credit transfer uses LEFT JOINs. A beneficiary with no domiciliation still
                ' yields one row, with null DOB columns, and that row is counted as an account.
                ' The phone column is an empty literal so the phone label still finds a column,
                ' and the country code stands in the AD3 position.
                strRequeteSql = "SELECT BENEFICIAIRE.BENEF_CODE, BENEFICIAIRE.BENEF_RS, '' AS BENEF_TEL, " & _
                    "BENEFICIAIRE.BENEF_AD1, BENEFICIAIRE.BENEF_AD2, " & _
                    "BENEFICIAIRE.BENEF_CODEPAYS AS BENEF_AD3, " & _
                    "DOMICILIATION_BENEFICIAIRE.DOB_CODE, DOMICILIATION_BENEFICIAIRE.DOB_IBAN, " & _
                    "DOMICILIATION_BENEFICIAIRE.DOB_AGENCE, BANQUE.BQE_CODEPAYS " & _
                    "   FROM (BENEFICIAIRE  LEFT JOIN (DOMICILIATION_BENEFICIAIRE LEFT JOIN BANQUE ON DOMICILIATION_BENEFICIAIRE.ID_BANQUE=BANQUE.ID_BANQUE)  " & _
                    "ON BENEFICIAIRE.ID_BENEF=DOMICILIATION_BENEFICIAIRE.ID_BENEF)  " & _
                    "INNER JOIN SOCIETE_BENEFICIAIRE ON SOCIETE_BENEFICIAIRE.ID_BENEF = BENEFICIAIRE.ID_BENEF  " & _
                    " WHERE SOCIETE_BENEFICIAIRE.SOC_CODE = " & intIdSociete & " AND BENEFICIAIRE.ID_BENEF = " & intIdElement & ";"
                objTableComptes = RecupererDonneesBase(strRequeteSql, ListeModule.ModuleSEPACreditTransfert.BDD(), True, Nothing, -1, Nothing, Nothing)
            Case ListeModule.ModuleSEPADebitDirect.ValeurModule
                strRequeteSql = "SELECT DESTINATAIRE.dest_CODE, " & _
                    " DESTINATAIRE.dest_RS, " & _
                    " '' AS dest_TEL, " & _
                    "DESTINATAIRE.dest_AD1, " & _
                    " DESTINATAIRE.dest_AD2, " & _
                    " DESTINATAIRE.dest_CODEPAYS AS dest_AD3, " & _
                    " DOMICILIATION_DESTINATAIRE.DOD_CODE, " & _
                    " DOMICILIATION_DESTINATAIRE.DOD_IBAN, " & _
                    " DOMICILIATION_DESTINATAIRE.DOD_AGENCE, " & _
                    " BANQUE.BQE_CODEPAYS " & _
                    "   FROM (DESTINATAIRE  LEFT JOIN (DOMICILIATION_DESTINATAIRE LEFT JOIN BANQUE ON DOMICILIATION_DESTINATAIRE.ID_BANQUE=BANQUE.ID_BANQUE)  " & _
                    "ON DESTINATAIRE.ID_dest=DOMICILIATION_DESTINATAIRE.ID_dest)  " & _
                    "INNER JOIN SOCIETE_DESTINATAIRE ON SOCIETE_DESTINATAIRE.ID_dest = DESTINATAIRE.ID_dest  " & _
                    " WHERE SOCIETE_DESTINATAIRE.SOC_CODE = " & intIdSociete & " AND DESTINATAIRE.ID_dest = " & intIdElement & ";"
                objTableComptes = RecupererDonneesBase(strRequeteSql, ListeModule.ModuleSEPADebitDirect.BDD(), True, Nothing, -1, Nothing, Nothing)
            Case ListeModule.ModuleSEPAmailRUBIS.ValeurModule
                ' SEPAmail RUBIS also reads DOD_QXBAN, which RemplirChampsCompte uses when
                ' DOD_IBAN is null.
                strRequeteSql = "SELECT DESTINATAIRE.dest_CODE, " & _
                  " DESTINATAIRE.dest_RS, " & _
                  " '' AS dest_TEL, " & _
                  "DESTINATAIRE.dest_AD1, " & _
                  " DESTINATAIRE.dest_AD2, " & _
                  " DESTINATAIRE.dest_CODEPAYS AS dest_AD3, " & _
                  " DOMICILIATION_DESTINATAIRE.DOD_CODE, " & _
                  " DOMICILIATION_DESTINATAIRE.DOD_IBAN, " & _
                  " DOMICILIATION_DESTINATAIRE.DOD_QXBAN, " & _
                  " DOMICILIATION_DESTINATAIRE.DOD_AGENCE, " & _
                  " BANQUE.BQE_CODEPAYS " & _
                  "   FROM (DESTINATAIRE  LEFT JOIN (DOMICILIATION_DESTINATAIRE LEFT JOIN BANQUE ON DOMICILIATION_DESTINATAIRE.ID_BANQUE=BANQUE.ID_BANQUE)  " & _
                  "ON DESTINATAIRE.ID_dest=DOMICILIATION_DESTINATAIRE.ID_dest)  " & _
                  "INNER JOIN SOCIETE_DESTINATAIRE ON SOCIETE_DESTINATAIRE.ID_dest = DESTINATAIRE.ID_dest  " & _
                  " WHERE SOCIETE_DESTINATAIRE.SOC_CODE = " & intIdSociete & " AND DESTINATAIRE.ID_dest = " & intIdElement & ";"
                objTableComptes = RecupererDonneesBase(strRequeteSql, ListeModule.ModuleSEPAmailRUBIS.BDD(), True, Nothing, -1, Nothing, Nothing)
            Case ListeModule.ModuleSEPADebitDirectB2B.ValeurModule
                strRequeteSql = "SELECT DESTINATAIRE.dest_CODE, " & _
                    " DESTINATAIRE.dest_RS, " & _
                    " '' AS dest_TEL, " & _
                    "DESTINATAIRE.dest_AD1, " & _
                    " DESTINATAIRE.dest_AD2, " & _
                    " DESTINATAIRE.dest_CODEPAYS AS dest_AD3, " & _
                    " DOMICILIATION_DESTINATAIRE.DOD_CODE, " & _
                    " DOMICILIATION_DESTINATAIRE.DOD_IBAN, " & _
                    " DOMICILIATION_DESTINATAIRE.DOD_AGENCE, " & _
                    " BANQUE.BQE_CODEPAYS " & _
                    "   FROM (DESTINATAIRE  LEFT JOIN (DOMICILIATION_DESTINATAIRE LEFT JOIN BANQUE ON DOMICILIATION_DESTINATAIRE.ID_BANQUE=BANQUE.ID_BANQUE)  " & _
                    "ON DESTINATAIRE.ID_dest=DOMICILIATION_DESTINATAIRE.ID_dest)  " & _
                    "INNER JOIN SOCIETE_DESTINATAIRE ON SOCIETE_DESTINATAIRE.ID_dest = DESTINATAIRE.ID_dest  " & _
                    " WHERE SOCIETE_DESTINATAIRE.SOC_CODE = " & intIdSociete & " AND DESTINATAIRE.ID_dest = " & intIdElement & ";"
                objTableComptes = RecupererDonneesBase(strRequeteSql, ListeModule.ModuleSEPADebitDirectB2B.BDD(), True, Nothing, -1, Nothing, Nothing)
            Case ListeModule.ModuleVIREUR.ValeurModule
                ' Only European accounts are listed here. The domiciliation type must be '1', and
                ' the bank must have a non-empty BIC and a country inside gstrListePaysEuropeens.
                ' That list is pasted inside IN (...), so it must already be in SQL list form.
                strRequeteSql = "SELECT BENEFICIAIRE.BENEF_CODE, BENEFICIAIRE.BENEF_RS, " & _
                   "BENEFICIAIRE.BENEF_AD1, BENEFICIAIRE.BENEF_AD2, " & _
                   "BENEFICIAIRE.BENEF_AD3, " & _
                   "BENEFICIAIRE.BENEF_TEL, DOMICILIATION_BENEFICIAIRE.DOB_CODE, " & _
                   "DOMICILIATION_BENEFICIAIRE.DOB_IBAN, DOMICILIATION_BENEFICIAIRE.DOB_AGENCE  " & _
                   "from BENEFICIAIRE, DOMICILIATION_BENEFICIAIRE, SOCIETE_BENEFICIAIRE, BANQUE  " & _
                   "WHERE SOCIETE_BENEFICIAIRE.SOC_CODE = " & intIdSociete & " " & _
                   "AND BENEFICIAIRE.ID_BENEF = " & intIdElement & " " & _
            "AND SOCIETE_BENEFICIAIRE.ID_BENEF = BENEFICIAIRE.ID_BENEF " & _
            " AND DOMICILIATION_BENEFICIAIRE.DOB_TYPE = '1' " & _
            " AND DOMICILIATION_BENEFICIAIRE.ID_BANQUE = BANQUE.ID_BANQUE " & _
                   " AND DOMICILIATION_BENEFICIAIRE.ID_BENEF = BENEFICIAIRE.ID_BENEF " & _
            " AND BANQUE.BQE_BIC IS NOT NULL AND BANQUE.BQE_BIC <> '' " & _
            " AND BANQUE.BQE_CODEPAYS IN  (" & gstrListePaysEuropeens & ");"
                objTableComptes = RecupererDonneesBase(strRequeteSql, ListeModule.ModuleVIREUR.BDD(), True, Nothing, -1, Nothing, Nothing)
            Case ListeModule.ModuleVIRINT.ValeurModule
                ' International transfers also read DOB_TYPE and the bank country.
                ' RemplirChampsCompte needs both to format and fill the IBAN/BBAN panel. The LEFT
                ' JOINs keep beneficiaries without an account.
                strRequeteSql = "SELECT BENEFICIAIRE.BENEF_CODE, BENEFICIAIRE.BENEF_RS, " & _
                   "BENEFICIAIRE.BENEF_AD1, BENEFICIAIRE.BENEF_AD2, " & _
                   "BENEFICIAIRE.BENEF_AD3, " & _
                   "BENEFICIAIRE.BENEF_TEL, DOMICILIATION_BENEFICIAIRE.DOB_CODE, " & _
                   "DOMICILIATION_BENEFICIAIRE.DOB_IBAN, DOMICILIATION_BENEFICIAIRE.DOB_TYPE, " & _
                   "DOMICILIATION_BENEFICIAIRE.DOB_AGENCE, " & _
                   "BANQUE.BQE_CODEPAYS " & _
                   "   FROM (BENEFICIAIRE  LEFT JOIN (DOMICILIATION_BENEFICIAIRE LEFT JOIN BANQUE ON DOMICILIATION_BENEFICIAIRE.ID_BANQUE=BANQUE.ID_BANQUE)  " & _
                   "ON BENEFICIAIRE.ID_BENEF=DOMICILIATION_BENEFICIAIRE.ID_BENEF)  " & _
                   "INNER JOIN SOCIETE_BENEFICIAIRE ON SOCIETE_BENEFICIAIRE.ID_BENEF = BENEFICIAIRE.ID_BENEF  " & _
                   " WHERE SOCIETE_BENEFICIAIRE.SOC_CODE = " & intIdSociete & " AND BENEFICIAIRE.ID_BENEF = " & intIdElement & ";"
                objTableComptes = RecupererDonneesBase(strRequeteSql, ListeModule.ModuleVIRINT.BDD(), True, Nothing, -1, Nothing, Nothing)
            Case ListeModule.ModuleMT101.ValeurModule
                ' MT101 runs the same query as international transfers, against its own database.
                strRequeteSql = "SELECT BENEFICIAIRE.BENEF_CODE, BENEFICIAIRE.BENEF_RS, " & _
                   "BENEFICIAIRE.BENEF_AD1, BENEFICIAIRE.BENEF_AD2, " & _
                   "BENEFICIAIRE.BENEF_AD3, " & _
                   "BENEFICIAIRE.BENEF_TEL, DOMICILIATION_BENEFICIAIRE.DOB_CODE, " & _
                   "DOMICILIATION_BENEFICIAIRE.DOB_IBAN, DOMICILIATION_BENEFICIAIRE.DOB_TYPE, " & _
                   "DOMICILIATION_BENEFICIAIRE.DOB_AGENCE, " & _
                   "BANQUE.BQE_CODEPAYS " & _
                   "   FROM (BENEFICIAIRE  LEFT JOIN (DOMICILIATION_BENEFICIAIRE LEFT JOIN BANQUE ON DOMICILIATION_BENEFICIAIRE.ID_BANQUE=BANQUE.ID_BANQUE)  " & _
                   "ON BENEFICIAIRE.ID_BENEF=DOMICILIATION_BENEFICIAIRE.ID_BENEF)  " & _
                   "INNER JOIN SOCIETE_BENEFICIAIRE ON SOCIETE_BENEFICIAIRE.ID_BENEF = BENEFICIAIRE.ID_BENEF  " & _
                   " WHERE SOCIETE_BENEFICIAIRE.SOC_CODE = " & intIdSociete & " AND BENEFICIAIRE.ID_BENEF = " & intIdElement & ";"
                objTableComptes = RecupererDonneesBase(strRequeteSql, ListeModule.ModuleMT101.BDD(), True, Nothing, -1, Nothing, Nothing)
        End Select

        ' Both Nothing and an empty table return False before any binding is added, so the labels
        ' are bound only when there are rows to show.
        If objTableComptes Is Nothing Then
            Return False
        ElseIf objTableComptes.Rows.Count = 0 Then
            Return False
        End If
        MyView = New DataView
        ' Every row belongs to the same element, so the identity columns are the same on each row
        ' and the labels show the same values whichever row is current.
        MyView = objTableComptes.DefaultView
        ' For a Portefeuille, for example, the labels bind CLI_CODE, CLI_RS, CLI_AD1, CLI_AD2,
        ' CLI_AD3 and CLI_TEL.
        lblCode.DataBindings.Add("Text", MyView, strParam & "_CODE")
        lblRaisonSociale.DataBindings.Add("Text", MyView, strParam & "_RS")
        lblAdresse1.DataBindings.Add("Text", MyView, strParam & "_AD1")
        lblAdresse2.DataBindings.Add("Text", MyView, strParam & "_AD2")
        lblAdresse3.DataBindings.Add("Text", MyView, strParam & "_AD3")
        lblTelephone.DataBindings.Add("Text", MyView, strParam & "_TEL")

        ' The flag stays off on return. Load turns it on once the combo has been deselected.
        blnActiverEventCboSelectChanged = False

        Return True
    End Function

    ''' <summary>
    ''' Fills the account fields from row intIndex of objTableComptes, which is the combo's
    ''' SelectedIndex. This requires the row order to match the combo and rows to be removed in
    ''' step, as the delete button does.
    ''' </summary>
    Private Sub RemplirChampsCompte(ByVal intIndex As Integer)
        'Déclarations/initialisations
        Dim intCpt As Integer = 0
        ' Same prefix rule as RemplirComboCompte. It must name the domiciliation columns that the
        ' module's query actually returned.
        Dim strCode As String = ""
        'si pas PRELEVEMENT ou Virement
        'Récupère le code
        Select Case gstrModuleSelectionne
            Case ListeModule.ModulePortefeuille.ValeurModule
                strCode = "DOC"
            Case ListeModule.ModulePrelevement.ValeurModule, ListeModule.ModuleSEPADebitDirect.ValeurModule, ListeModule.ModuleSEPAmailRUBIS.ValeurModule, ListeModule.ModuleSEPADebitDirectB2B.ValeurModule
                strCode = "DOD"
            Case ListeModule.ModuleVirement.ValeurModule, ListeModule.ModuleVIREUR.ValeurModule, _
                ListeModule.ModuleVIRINT.ValeurModule, ListeModule.ModuleSEPACreditTransfert.ValeurModule, _
                ListeModule.ModuleMT101.ValeurModule
                strCode = "DOB"
        End Select
        Dim MyRow As DataRow
        Dim objException As Exception
        'Récupère les coordonnées de la ligne
        MyRow = objTableComptes.Rows(intIndex)
        'Récupère le code
        Try
            ' A LEFT JOIN row with no domiciliation has a null code, so CInt throws. The user then
            ' gets alert 8104 and the fields are left untouched.
            intIdCompte = CInt(MyRow.Item(strCode & "_CODE"))
        Catch objException
            AlerteAfficherMessage(8104, "", "", "")
            Exit Sub
        End Try
        'récupère le code du compte Cb ou IBAN*
        If gstrModuleSelectionne = ListeModule.ModuleVIREUR.ValeurModule Or gstrModuleSelectionne = ListeModule.ModuleSEPACreditTransfert.ValeurModule Or gstrModuleSelectionne = ListeModule.ModuleSEPADebitDirect.ValeurModule Or gstrModuleSelectionne = ListeModule.ModuleSEPADebitDirectB2B.ValeurModule Then
            ' Clears the fields while keeping the combo selection, then splits the IBAN across the
            ' boxes. A null IBAN leaves the boxes empty.
            ViderChampsCompte(False)
            'Avec Iban
            If Not MyRow.Item(strCode & "_IBAN") Is System.DBNull.Value Then
                RemplirChampsIban(CStr(MyRow.Item(strCode & "_IBAN")))
            End If
        ElseIf (gstrModuleSelectionne = ListeModule.ModuleVIRINT.ValeurModule) OrElse (gstrModuleSelectionne = ListeModule.ModuleMT101.ValeurModule) Then
            ' International transfers and MT101 fill the panel only when IBAN, type and bank
            ' country are all present, and IBAN and type are non-empty. Otherwise the panel stays
            ' cleared.
            ViderChampsCompte(False)
            If Not MyRow.Item("DOB_IBAN") Is System.DBNull.Value AndAlso Not MyRow.Item("DOB_TYPE") Is System.DBNull.Value _
                       AndAlso Not MyRow.Item("BQE_CODEPAYS") Is System.DBNull.Value Then
                ' DirectCast to String requires DOB_IBAN to come back as a string column. Any
                ' other type would throw here.
                If (DirectCast(MyRow.Item("DOB_IBAN"), String) <> "") AndAlso (MyRow.Item("DOB_TYPE").ToString <> "") Then
                    ' The helpers run in a fixed order: format for the bank country, show the
                    ' fields for the type, then prefill with the same IBAN, type and country.
                    GeneralFormaterChampsIbanBban(pnlIbanBban, MyRow.Item("BQE_CODEPAYS"), "")
                    GeneralMontrerChampsIbanBban(pnlIbanBban, MyRow.Item("BQE_CODEPAYS"), MyRow.Item("DOB_TYPE"), "")
                    GeneralPreremplirChampsIbanBban(pnlIbanBban, MyRow.Item("DOB_IBAN"), MyRow.Item("DOB_TYPE"), MyRow.Item("BQE_CODEPAYS"), "")
                End If
            End If
        ElseIf gstrModuleSelectionne = ListeModule.ModuleSEPAmailRUBIS.ValeurModule Then
            'Avec Iban, et/ou avec Qx-Ban
            ViderChampsCompte(False)
            ' The IBAN is used first. The Qx-BAN is used only when the IBAN is null, so an
            ' empty-string IBAN still wins.
            If Not MyRow.Item(strCode & "_IBAN") Is System.DBNull.Value Then
                RemplirChampsIban(CStr(MyRow.Item(strCode & "_IBAN")))
            ElseIf Not MyRow.Item(strCode & "_QXBAN") Is System.DBNull.Value Then
                RemplirChampsIban(CStr(MyRow.Item(strCode & "_QXBAN")))
            End If
        Else
            'Rib
            'Remplir les champs compte
            ViderChampsCompte(False)
            ' Each RIB part is copied only when not null. A null part leaves its box empty after
            ' the clear above.
            If Not MyRow.Item(strCode & "_CB") Is System.DBNull.Value Then
                txtnumRib1.Text = MyRow.Item(strCode & "_CB")
            End If
            If Not MyRow.Item(strCode & "_CG") Is System.DBNull.Value Then
                txtnumRib2.Text = MyRow.Item(strCode & "_CG")
            End If
            If Not MyRow.Item(strCode & "_COMPTE") Is System.DBNull.Value Then
                txtRib3.Text = MyRow.Item(strCode & "_COMPTE")
            End If
            If Not MyRow.Item(strCode & "_CLERIB") Is System.DBNull.Value Then
                txtnumRib4.Text = MyRow.Item(strCode & "_CLERIB")
            End If
        End If
        ' The code is read again because ViderChampsCompte reset intIdCompte to -1 above. Without
        ' this line, the delete button would pass -1.
        If Not MyRow.Item(strCode & "_CODE") Is System.DBNull.Value Then
            intIdCompte = MyRow.Item(strCode & "_CODE")
        End If
    End Sub

#End Region

#Region "Evènements"
    'Pression des touches
    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' Enter moves focus to the next control the same way Tab does.
        If e.KeyCode = Keys.Enter OrElse e.KeyCode = Keys.Return Then
            SendKeys.Send("{TAB}")
        End If
    End Sub

    Private Sub FormSuppCpte_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        ' Help parameters are set before the main form's handler runs, so it opens the topic for
        ' this dialog.
        AideMajParametres("-1", "#Supprimer_compte", "")
        gfrmMainForm.MainForm_HelpRequested(sender, hlpevent)
    End Sub

    'Evènement FORM Load
    Private Sub FormSuppCpte_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The handler stays off for the whole setup, including the final deselection of the combo.
        blnActiverEventCboSelectChanged = False
        Dim stroption As String = ""

        'Titre des zones
        Select Case gstrModuleSelectionne
            ' Each module sets the element group title and the account label (RIB, IBAN or
            ' IBAN/BBAN).
            Case ListeModule.ModulePortefeuille.ValeurModule
                stroption = Traduire("Client")
                lblRIB.Text = Traduire("RIB")
            Case ListeModule.ModulePrelevement.ValeurModule
                stroption = Traduire("Destinataire")
                lblRIB.Text = Traduire("RIB")
            Case ListeModule.ModuleVirement.ValeurModule
                stroption = Traduire("Bénéficiaire")
                lblRIB.Text = Traduire("RIB")
            Case ListeModule.ModuleVIREUR.ValeurModule
                stroption = Traduire("Bénéficiaire européen")
                lblRIB.Text = Traduire("IBAN")
            Case ListeModule.ModuleVIRINT.ValeurModule
                stroption = Traduire("Bénéficiaire international")
                lblRIB.Text = Traduire("IBAN/BBAN")
            Case ListeModule.ModuleMT101.ValeurModule
                stroption = Traduire("Bénéficiaire MT101")
                lblRIB.Text = Traduire("IBAN/BBAN")
            Case ListeModule.ModuleSEPACreditTransfert.ValeurModule
                stroption = Traduire("Bénéficiaire virement SEPA")
                lblRIB.Text = Traduire("IBAN")
            Case ListeModule.ModuleSEPADebitDirect.ValeurModule, ListeModule.ModuleSEPADebitDirectB2B.ValeurModule
                stroption = Traduire("Bénéficiaire prélèvement SEPA")
                lblRIB.Text = Traduire("IBAN")
            Case ListeModule.ModuleSEPAmailRUBIS.ValeurModule
                stroption = Traduire("Destinataire SEPAmail RUBIS")
                lblRIB.Text = Traduire("IBAN")
        End Select
        ' Formats the IBAN/BBAN panel with no country and clears it. The fields then wait for a
        ' selected account to supply a country and type.
        If gstrModuleSelectionne = ListeModule.ModuleVIRINT.ValeurModule OrElse (gstrModuleSelectionne = ListeModule.ModuleMT101.ValeurModule) Then
            GeneralFormaterChampsIbanBban(pnlIbanBban, "", "")
            GeneralViderChampsIbanBban(pnlIbanBban, "")
            pnlRib.Visible = False
        Else
            ' IBAN modules start with boxes 9 and 10 hidden; MajIban shows box 9 only for IBANs
            ' longer than 28 characters.
            If gstrModuleSelectionne = ListeModule.ModuleVIREUR.ValeurModule Or gstrModuleSelectionne = ListeModule.ModuleSEPACreditTransfert.ValeurModule Or gstrModuleSelectionne = ListeModule.ModuleSEPADebitDirect.ValeurModule Or gstrModuleSelectionne = ListeModule.ModuleSEPAmailRUBIS.ValeurModule Or gstrModuleSelectionne = ListeModule.ModuleSEPADebitDirectB2B.ValeurModule Then
                pnlIban.Visible = True
                pnlRib.Visible = False
                txtIban9.Visible = False
                txtIban10.Visible = False
            Else
                pnlRib.Visible = True
                pnlIban.Visible = False
            End If
            ' The BBAN sub-panels are hidden for every module except international transfers and
            ' MT101.
            pnlBbanConnu.Visible = False
            pnlBbanInconnu.Visible = False
        End If
        'Remplit les champs Element
        If RemplirChampsElement() OrElse objTableComptes IsNot Nothing Then
            'remplir le combo Compte
            RemplirComboCompte()
        Else
            ' Reached only when the query returned Nothing. A zero-row table still goes through
            ' RemplirComboCompte, so the count below always has a table.
            objTableComptes = New DataTable
        End If
        'Affichage du nombre de comptes
        If objTableComptes.Rows.Count > 1 Then
            ' Plural from two rows upward; zero rows read no account; otherwise the label reads one account.
            lbcCompte.Text = Traduire("Comptes bancaires associés") & " (" & objTableComptes.Rows.Count & " " & Traduire("comptes") & ")"
        ElseIf objTableComptes.Rows.Count = 0 Then
            ' Example: an element whose query returned no rows is shown as "(0 compte)", and the
            ' delete button stays disabled.
            lbcCompte.Text = Traduire("Comptes bancaires associés") & " (0 " & Traduire("compte") & ")"
        Else
            lbcCompte.Text = Traduire("Comptes bancaires associés") & " (1 " & Traduire("compte") & ")"
        End If
        'Choix entre Client Destinataire et Beneficiaire
        If Not stroption = "" Then
            ' The group title keeps its designer text when the module matched no case.
            gbxElement.Text = stroption
        End If

        'Déselectionner le combo box
        cboCompte.SelectedIndex = -1
        'Désactiver le bouton supprimer
        btnSupprimerCompte.Enabled = False
        ' Enabled only after the deselection above, so that setting -1 did not run
        ' ViderChampsCompte.
        blnActiverEventCboSelectChanged = True
        'Afficher la boîte de Dialogue
        GeneralAfficherForm(Me)
    End Sub

    ''' <summary>
    ''' Deselecting clears the fields and disables deletion. Any other index loads that row and
    ''' enables deletion.
    ''' </summary>
    Private Sub cboCompte_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCompte.SelectedIndexChanged
        ' The flag is off during programmatic resets, including the one ViderChampsCompte makes,
        ' so this handler does not re-enter itself.
        If blnActiverEventCboSelectChanged Then
            If cboCompte.SelectedIndex = -1 Then
                'Vider les champs compte
                ViderChampsCompte()
                'Désactiver le bouton Supprimer
                btnSupprimerCompte.Enabled = False
            Else
                'Remplir les champs compte
                RemplirChampsCompte(cboCompte.SelectedIndex)
                'activer le bouton Supprimer
                btnSupprimerCompte.Enabled = True
            End If
        End If
    End Sub


#End Region

    ''' <summary>
    ''' Deletes the account whose code is in intIdCompte, then removes its row from the table so
    ''' that combo indexes still match row indexes.
    ''' </summary>
    Private Sub btnSupprimerCompte_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSupprimerCompte.Click

        ' Without a selection, the button does nothing.
        If cboCompte.SelectedIndex >= 0 Then

            'Déclarations/Initialisations
            Dim intRow As Integer = cboCompte.SelectedIndex
            'Cas des virements internationaux : on doit supprimer tous les comptes, pas forcément 1
            If gstrModuleSelectionne <> ListeModule.ModuleVIRINT.ValeurModule AndAlso gstrModuleSelectionne <> ListeModule.ModuleMT101.ValeurModule _
            AndAlso objTableComptes.Rows.Count = 1 Then
                ' Outside international transfers and MT101, the last remaining account cannot be
                ' deleted. An alert is shown instead: 8930 for clients, 8931 for recipients, SEPA
                ' direct debit and SEPAmail RUBIS, and 8932 for beneficiaries.
                Select Case gstrModuleSelectionne
                    Case ListeModule.ModulePortefeuille.ValeurModule
                        AlerteAfficherMessage(8930, "", "", "")
                    Case ListeModule.ModulePrelevement.ValeurModule
                        AlerteAfficherMessage(8931, "", "", "")
                    Case ListeModule.ModuleVirement.ValeurModule
                        AlerteAfficherMessage(8932, "", "", "")
                    Case ListeModule.ModuleVIREUR.ValeurModule
                        AlerteAfficherMessage(8932, "", "", "")
                    Case ListeModule.ModuleSEPACreditTransfert.ValeurModule
                        AlerteAfficherMessage(8932, "", "", "")
                    Case ListeModule.ModuleSEPADebitDirect.ValeurModule, ListeModule.ModuleSEPADebitDirectB2B.ValeurModule
                        AlerteAfficherMessage(8931, "", "", "")
                    Case ListeModule.ModuleSEPAmailRUBIS.ValeurModule
                        AlerteAfficherMessage(8931, "", "", "")
                End Select
            Else

                'Déclarations/Initialisations
                Dim blnSuppRealisee As Boolean = False
                'Suppression d'un compte
                Select Case gstrModuleSelectionne
                    Case ListeModule.ModulePortefeuille.ValeurModule
                        'Supprime un compte portefeuille
                        blnSuppRealisee = PortefeuilleSupprimerCompte(intIdCompte)
                    Case ListeModule.ModulePrelevement.ValeurModule
                        'Supprime un compte prélèvement
                        blnSuppRealisee = PrelevementsSupprimerCompte(intIdCompte)
                    Case ListeModule.ModuleVirement.ValeurModule
                        'Supprime un compte virement
                        blnSuppRealisee = VirementsSupprimerCompte(intIdCompte)
                    Case ListeModule.ModuleVIREUR.ValeurModule
                        'Supprime un compte virement
                        blnSuppRealisee = VirementsInternationauxSupprimerCompte(intIdCompte)
                    Case ListeModule.ModuleVIRINT.ValeurModule
                        'Supprime un compte virement
                        blnSuppRealisee = VirementsInternationauxSupprimerCompte(intIdCompte)
                    Case ListeModule.ModuleMT101.ValeurModule
                        'Supprime un compte virement
                        blnSuppRealisee = VirementsInternationauxSupprimerCompte(intIdCompte)
                    Case ListeModule.ModuleSEPACreditTransfert.ValeurModule
                        'Supprimer un compte Virement SEPA
                        blnSuppRealisee = SCTSupprimerCompte(intIdCompte)
                    Case ListeModule.ModuleSEPADebitDirect.ValeurModule
                        'Supprimer un compte prélèvement SEPA
                        blnSuppRealisee = SDDSupprimerCompte(intIdCompte, False)
                    Case ListeModule.ModuleSEPAmailRUBIS.ValeurModule
                        'Supprimer un compte SEPAmail RUBIS
                        blnSuppRealisee = SMRSupprimerCompte(intIdCompte)
                    Case ListeModule.ModuleSEPADebitDirectB2B.ValeurModule
                        'Supprimer un compte prélèvement SEPA
                        blnSuppRealisee = SDDSupprimerCompte(intIdCompte, True)
                End Select
                ' On failure the table is left as it was; the fields are cleared and deletion is
                ' disabled until a new selection is made.
                If Not blnSuppRealisee Then
                    ViderChampsCompte()
                    cboCompte.Focus()
                    btnSupprimerCompte.Enabled = False
                Else
                    blnActiverEventCboSelectChanged = False
                    ' Removing the bound row changes the combo's items and selection, so the
                    ' handler is switched off meanwhile.
                    objTableComptes.Rows.RemoveAt(intRow)
                    blnActiverEventCboSelectChanged = True

                    ' Clears the combo selection and resets intIdCompte, so the deleted code
                    ' cannot be passed a second time.
                    ViderChampsCompte()
                    cboCompte.Focus()
                    'Affichage du nombre de comptes
                    If objTableComptes.Rows.Count > 1 Then
                        ' Same wording rule as Load. For example, going from 3 accounts to 2 shows
                        ' "(2 comptes)", and going from 2 to 1 shows "(1 compte)".
                        lbcCompte.Text = Traduire("Comptes bancaires associés") & " (" & objTableComptes.Rows.Count & " " & Traduire("comptes") & ")"
                    ElseIf objTableComptes.Rows.Count = 0 Then
                        lbcCompte.Text = Traduire("Comptes bancaires associés") & " (0 " & Traduire("compte") & ")"
                    Else
                        lbcCompte.Text = Traduire("Comptes bancaires associés") & " (1 " & Traduire("compte") & ")"
                    End If
                    ' Stays disabled until the user picks another account.
                    btnSupprimerCompte.Enabled = False

                End If
            End If
        End If

    End Sub

End Class
