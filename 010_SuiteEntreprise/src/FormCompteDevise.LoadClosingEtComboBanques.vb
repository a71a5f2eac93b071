' Drives the foreign-currency bank account form through its load, close and combo events. Load
' fills every combo, then either loads an existing account (intIdCompte other than -1) or resets
' the fields for a new one, and shows or hides tabs according to the licence flags in
' AccesModule.NumeroSerie. Two shared flags gate the combo handlers:
' blnActiverEventCboSelectChanged stays False while combos are filled programmatically, and
' blnActiverEventCboLeave is armed by typing, so Leave handlers act only after keyboard edits.
' Closing validates and saves on OK, or on Cancel asks about unsaved changes and may jump back
' into validation. The Boolean array from TestAjoutAppli is handed to the caller through Me.Tag.
Imports System.ComponentModel
Imports System.Resources

Imports TurboDLL
Imports TurboDLL.AccesModules.ListeModule
Imports TurboDLL.AccesModules

Partial Public Class FormCompteDevise
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Enter and Return are turned into a Tab so they move focus to the next field. Any other key
    ''' pressed while focus is on a combo arms blnActiverEventCboLeave, so the combo's Leave handler
    ''' only reacts after the user has typed into it.
    ''' </summary>
    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown

        If e.KeyCode = Keys.Enter OrElse e.KeyCode = Keys.Return Then
            SendKeys.Send("{TAB}")
        End If

        If Not (e.KeyCode = Keys.Enter OrElse e.KeyCode = Keys.Return) Then

            ' Only the name of the control's direct base type is compared, so the test matches
            ' controls that derive from a class named ComboBox.
            If Me.ActiveControl.GetType().BaseType.Name = "ComboBox" Then
                blnActiverEventCboLeave = True
            Else
                'Pas une combobox
            End If
        End If


    End Sub
    Private Sub Form_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles Me.KeyPress
        ' Character code 3 is Ctrl+C, so copying text out of a combo disarms the Leave flag and
        ' does not make leaving the combo clear the bank fields.
        If Asc(e.KeyChar) = 3 Then
            If Me.ActiveControl.GetType().BaseType.Name = "ComboBox" Then
                blnActiverEventCboLeave = False
            Else
                'Pas une combobox
            End If
        End If
    End Sub

    Private Sub FormCompte_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested

        ' intIdCompte of -1 means a new account, so the help topic is the creation page rather
        ' than the modification page.
        If intIdCompte = -1 Then
            Aide.AideMajParametres(ModuleSociete.SOC_COMPTE_BANCAIRE_DEVISE, "#Creer", "")
        Else
            Aide.AideMajParametres(ModuleSociete.SOC_COMPTE_BANCAIRE_DEVISE, "#Modifier", "")
        End If

        gfrmMainForm.MainForm_HelpRequested(sender, hlpevent)

    End Sub

    Private Sub FormCompte_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim ImageList1 As New ImageList
        ImageList1.TransparentColor = Color.Transparent
        ' Images are read from a file-based resource set named "images" in the application folder.
        ' The single image added below gets index 0, which both bank-list buttons use.
        Dim objResourceManager As ResourceManager = _
            ResourceManager.CreateFileBasedResourceManager( _
                                                "images", My.Application.Info.DirectoryPath, Nothing)

        GeneralAjouterImage("toolbar_rechercher", objResourceManager, ImageList1)

        btnListeBanques.ImageList = ImageList1
        btnListeBanques.ImageIndex = 0
        btnListeBanquesDebiter.ImageList = ImageList1
        btnListeBanquesDebiter.ImageIndex = 0

        '**************Déclaration des tooltips principaux (ceux venant des paramétres d'affichage)
        BoutonTooltip1.Texte = Traduire("Saisissez le RIB, le libellé de la domiciliation apparaîtra automatiquement si celui-ci n'est pas déjà renseigné.")
        BoutonTooltip1.Texte = Traduire("Saisissez le BIC, le libellé de la banque apparaîtra automatiquement si celui-ci n'est pas déjà renseigné.")
        BoutonTooltip1.Texte = Traduire("Saisissez le BIC, le libellé de la banque apparaîtra automatiquement si celui-ci n'est pas déjà renseigné.")

        '***********************Applications Rattachées
        Dim onglet As New DevExpress.XtraTab.XtraTabPage
        ' Each tab page shares the tab control's BindingContext, so bound controls on different
        ' pages stay on the same position of a shared data source.
        For Each onglet In TabApplicationsRattachees.TabPages
            onglet.BindingContext = TabApplicationsRattachees.BindingContext
        Next

        txtMontantDecouvert.init()

        ' Combo selection events stay disabled while all the combos are filled, so their
        ' SelectedIndexChanged handlers do not clear or fill fields during loading. They are
        ' re-enabled near the end of Load.
        blnActiverEventCboSelectChanged = False

        RemplirComboTypeRemise()
        RemplirComboBanque()
        RemplirComboPays()
        RemplirComboDevise()

        RemplirComboBanqueDebiter()
        RemplirComboTypeRemiseSwift()
        RemplirComboPaysSwift()
        RemplirComboDeviseSwift()

        ' A non-empty _strIban presets the combos from the account data received through the
        ' CAMT053 integration.
        If _strIban <> String.Empty Then
            RemplirCombosCreationCompteDepuisIntegrationCAMT053()
        End If

        If intIdCompte <> -1 Then
            Me.Text = Traduire("Modification de compte en devises")

            ' If the existing account cannot be loaded, the form closes with Cancel at once and
            ' the rest of Load is skipped. Closing then takes its Cancel branch.
            If Not RemplirChamps() Then
                Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
                Me.Close()
                Exit Sub
            End If

        Else
            Me.Text = Traduire("Nouveau compte en devises")

            ' A blank new account starts with no selection in any combo and with IBAN chosen for
            ' both the main account and the fees account.
            If Not _blnCreationAvecIBANEnParametre Then
                cboTypeRemise.SelectedIndex = -1
                blnActiverEventCboSelectChanged = False
                cbosBanque.SelectedIndex = -1
                cbosBanque.ResetText()
                blnActiverEventCboSelectChanged = False
                cboCodePaysBanque.SelectedIndex = -1
                blnActiverEventCboSelectChanged = False
                cboCodePays.SelectedIndex = -1
                cboCodePays.ResetText()

                radIBAN.Checked = True
                radIBANFrais.Checked = True
            Else
                ' When the account is created from an IBAN passed as a parameter, the company
                ' picker is shown so the user can attach the account to a company.
                lblIntituleSociete.Visible = True
                LookUpEditSociete.Visible = True
                btnNouvelleSociete.Visible = True
                LoadListeSociete(False)
            End If

        End If

        'modif le 15/12/08
        SauvegarderDonnees(False) ' Il faut se placer sur un enregistrement particulier (le premier ou le dernier) et également sauvegarder les données des panels du haut ou du bas celon si la chekbox est coché
        '********************************
        ''Modif 20225 - date : 24/02/2012
        If Not AccesModule.NumeroSerie.OperationSwift Then
            ' The second tab page is disabled rather than removed when the Swift operation licence
            ' is missing, and a "not available" panel is shown over it.
            TabApplicationsRattachees.TabPages(1).Enabled = False
            pnlNonDispo.Visible = True
        Else
            pnlNonDispo.Visible = False
        End If

        If Not AccesModule.NumeroSerie.SEPACreditTransfert AndAlso Not AccesModule.NumeroSerie.SEPADebitDirect Then
            ' The SEPA tab is removed only when neither SEPA credit transfer nor SEPA direct debit
            ' is licensed. Each SEPA checkbox is then enabled from its own licence flag.
            TabApplicationsRattachees.TabPages.Remove(TabSEPA)
        End If

        ChkSCT.Enabled = AccesModule.NumeroSerie.SEPACreditTransfert
        chkSDD.Enabled = AccesModule.NumeroSerie.SEPADebitDirect
        chkSDD_B2B.Enabled = AccesModule.NumeroSerie.SEPADebitDirectB2b

        ' From here on, user changes to the combos run their handlers, and no Leave action is
        ' pending.
        blnActiverEventCboSelectChanged = True
        blnActiverEventCboLeave = False

        tabSEPAMailRubis.PageVisible = AccesModule.NumeroSerie.SEPAmailRUBIS
        ' The asterisk marks the account format, IBAN or BBAN, that is currently selected.
        If radIBAN.Checked = True Then
            radIBAN.Text = "IBAN*"
            radBBAN.Text = "BBAN"
        ElseIf radBBAN.Checked = True Then
            radBBAN.Text = "BBAN*"
            radIBAN.Text = "IBAN"
        End If

        If chkVirInt.Checked = True Or chkSwift.Checked = True Then
        Else
            ' Without international transfer or Swift, the fees-account radio labels show the
            ' plain format names.
            radIBANFrais.Text = "IBAN"
            radBBANFrais.Text = "BBAN"
        End If
        txtQXBANQX.Text = "QX"
        GeneralAfficherForm(Me)

    End Sub
    Private Sub FormCompte_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        Dim intRet As Integer
        Dim blnRet As Boolean
        Dim dlgRes As System.Windows.Forms.DialogResult
        ' tabAppli(5) holds six Booleans, all False by default. They stay False unless a save
        ' succeeds and TestAjoutAppli replaces them.
        Dim tabAppli(5) As Boolean

        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
' Target of the GoTo in the Cancel branch, so that answering Yes to "save changes?" runs the same
' validation and save as OK.
TestValidation:
            intRet = TestValidationChamps()

            ' Return codes from TestValidationChamps: -1 skips everything and lets the form close,
            ' -2 keeps the form open silently, a positive value is a message number shown before
            ' the form stays open, and any other value, such as 0, goes on to the save.
            If Not (intRet = -1) Then
                If intRet = -2 Then
                    e.Cancel = True
                ElseIf intRet > 0 Then
                    AlerteAfficherMessage(intRet, "", "", "")
                    e.Cancel = True
                Else


                    ' A foreign-currency account whose bank is in France and whose currency is EUR
                    ' needs confirmation through message 6917. Answering No keeps the form open.
                    If TransformeCStr(cboCodePaysBanque.SelectedValue, False, True) = "FR" And TransformeCStr(cboDevise.SelectedValue, False, True) = "EUR" Then
                        If AlerteAfficherMessage(6917, "", "", "") = MsgBoxResult.No Then
                            e.Cancel = True
                        End If
                    End If

                    ' AndAlso keeps Enregistrer from running once the close has been cancelled. A
                    ' failed save also keeps the form open.
                    If Not e.Cancel AndAlso Enregistrer() Then
                        LanceurModulesMAJSocieteSelectionneeAccesModule()

                        ' inutile car la banque associée intervient rarement pour une facture à venir -- donc non impact sur le panel recherche
                        ' s'il s'agit du compte de règlement ou de remise, on met simplement à jour le libelle dans les resultats trouvés
                        If Not _blnCreationAvecIBANEnParametre Then
                            ' The search panel is refreshed only for a normal creation or edit,
                            ' not when the account was created from an IBAN parameter.
                            RechercheMAJPanelRecherche(False, Nothing, False, True)
                        End If
                        tabAppli = TestAjoutAppli()
                    Else
                        e.Cancel = True
                    End If
                End If
            End If


        ElseIf Me.DialogResult = Windows.Forms.DialogResult.Cancel Then
            ' On Cancel the user is asked only when fields have changed. The message differs
            ' between creating (7200) and modifying (7101).
            blnRet = TestModificationChamps()

            If blnRet = True Then
                If intIdCompte = -1 Then
                    dlgRes = AlerteAfficherMessage(7200, "", "", "")
                Else
                    dlgRes = AlerteAfficherMessage(7101, "", "", "")
                End If


                ' Yes validates and saves, No closes without saving, and any other answer keeps
                ' the form open.
                Select Case dlgRes
                    Case Windows.Forms.DialogResult.Yes
                        GoTo TestValidation
                    Case Windows.Forms.DialogResult.No
                        'On ne teste rien on sort
                    Case Else
                        e.Cancel = True
                End Select
            End If
        End If

        ' The caller reads this array from Tag after the form has closed.
        Me.Tag = tabAppli
    End Sub
    Private Sub FormCompteDevise_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Enabling the disabled fees panel for a moment lets the fees combo repaint its content,
        ' and the panel is then disabled again.
        If Not pnlCompteFrais.Enabled Then
            pnlCompteFrais.Enabled = True
            cbosCompteFrais.Refresh()
            pnlCompteFrais.Enabled = False
        End If

    End Sub

    Private Sub cbosBanque_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosBanque.SelectedIndexChanged
        If blnActiverEventCboSelectChanged = True Then
            blnActiverEventCboLeave = False
            ' And binds tighter than Or, so the test reads (at least two items and the last one
            ' selected) or nothing selected. With 3 items, index 2 or -1 clears the bank fields,
            ' while index 1 fills them from row 1.
            If (cbosBanque.Items.Count >= 2) And (cbosBanque.SelectedIndex = cbosBanque.Items.Count - 1) Or (cbosBanque.SelectedIndex = -1) Then
                ViderChampsBanque(True)
            Else
                RemplirChampsBanque(cbosBanque.SelectedIndex)
            End If
            If cbosBanque.Focused = True Then
                ' Puts the caret after the text so typing continues at the end of the selected
                ' bank name.
                cbosBanque.SelectionStart = cbosBanque.Text.Length
            End If
        End If


    End Sub
    Private Sub cbosBanque_leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosBanque.Leave

        If blnActiverEventCboLeave = True Then
            blnActiverEventCboLeave = False
            ' An empty or "Nouveau....." text clears all the bank fields, except when the text is
            ' empty and blnMajBanque is False. Any other typed text clears them with False only
            ' when blnMajBanque is True. Each clear is followed by SauvegarderDonnees(False).
            If cbosBanque.Text = "" Or cbosBanque.Text = "Nouveau....." Then
                If cbosBanque.Text = "" And blnMajBanque = False Then
                Else
                    ViderChampsBanque(True)
                    'modif le 05/12/08
                    SauvegarderDonnees(False)
                    '************************
                End If
            Else
                If blnMajBanque = True Then
                    ViderChampsBanque(False)
                    'modif le 05/12/08
                    SauvegarderDonnees(False)
                    '************************
                End If
            End If
        End If
    End Sub

    Private Sub txtBic_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBIC.Leave
        ' Looks up the bank from the BIC and fills the bank combo, the three address lines and the
        ' country. It then checks the BIC format and reports the result through ErrorProvider1.
        GeneralRecupererBanqueInt("INT", txtBIC.Text, objTableBanque, strLibelleBanqueInitial, cbosBanque, txtAdresse1, txtAdresse2, txtAdresse3, cboCodePaysBanque, blnMajBanque, 0, blnActiverEventCboSelectChanged, True, Nothing, Nothing)
        GeneralTestCodeBic("INT", txtBIC, ErrorProvider1)
    End Sub
    Private Sub btnListeBanques_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnListeBanques.Click
        Dim frmBanque As FormChoixBanque

        ' The bank chooser is filtered by the selected bank country, and opens unfiltered when no
        ' country is selected.
        If TransformeCStr(cboCodePaysBanque.SelectedValue, False, True) <> "" Then
            frmBanque = New FormChoixBanque("INT", cboCodePaysBanque.SelectedValue)
        Else
            frmBanque = New FormChoixBanque("INT", Nothing)
        End If

        frmBanque.ShowDialog()

        ' The chooser returns the chosen BIC in its Tag, and an empty string means nothing was
        ' chosen. The initial bank label is cleared after the lookup.
        If DirectCast(frmBanque.Tag, String) <> "" Then
            txtBIC.Text = frmBanque.Tag

            GeneralRecupererBanqueInt("INT", txtBIC.Text, objTableBanque, strLibelleBanqueInitial, cbosBanque, txtAdresse1, txtAdresse2, txtAdresse3, cboCodePaysBanque, blnMajBanque, 0, blnActiverEventCboSelectChanged, False, Nothing, Nothing)
            GeneralTestCodeBic("INT", txtBIC, ErrorProvider1)

            strLibelleBanqueInitial = Nothing
        End If
        ' The chooser is disposed after its Tag has been read, and focus goes back to the bank
        ' combo.
        frmBanque.Dispose()
        cbosBanque.Select()

    End Sub
    Private Sub cbosCompteFrais_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosCompteFrais.SelectedIndexChanged
        If blnActiverEventCboSelectChanged = True Then
            blnActiverEventCboLeave = False
            ' Same last-item-or-none rule as the bank combo, but the fees account always calls
            ' SauvegarderDonnees(True) after clearing or filling.
            If (cbosCompteFrais.Items.Count >= 2) And (cbosCompteFrais.SelectedIndex = cbosCompteFrais.Items.Count - 1) Or (cbosCompteFrais.SelectedIndex = -1) Then
                ViderChampsCompteFrais(True)
                SauvegarderDonnees(True)
            Else
                RemplirChampsCompteFrais(cbosCompteFrais.SelectedIndex)
                SauvegarderDonnees(True)
            End If
        End If
    End Sub

    Private Sub cbosCompteFrais_leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosCompteFrais.Leave

        If blnActiverEventCboLeave = True Then
            blnActiverEventCboLeave = False
            ' Here "Nouveau....." is compared with the selected value rather than the text. Either
            ' way the fees data is saved with True.
            If cbosCompteFrais.Text = "" Or TransformeCStr(cbosCompteFrais.SelectedValue, False, True) = "Nouveau....." Then
                ViderChampsCompteFrais(True)
                SauvegarderDonnees(True)
            Else
                ViderChampsCompteFrais(False)
                SauvegarderDonnees(True)
            End If
        End If
    End Sub


#Region "Debiteur"
    Private Sub cbosBanqueDebiter_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosBanqueDebiter.SelectedIndexChanged
        If blnActiverEventCboSelectChanged = True Then
            blnActiverEventCboLeave = False
            ' Debtor bank combo: the same last-item-or-none rule as the main bank combo, applied
            ' to the debtor fields.
            If (cbosBanqueDebiter.Items.Count >= 2) And (cbosBanqueDebiter.SelectedIndex = cbosBanqueDebiter.Items.Count - 1) Or (cbosBanqueDebiter.SelectedIndex = -1) Then
                ViderChampsBanqueDebiter(True)
            Else
                RemplirChampsBanqueDebiter(cbosBanqueDebiter.SelectedIndex)
            End If

            If cbosBanqueDebiter.Focused = True Then
                cbosBanqueDebiter.SelectionStart = cbosBanqueDebiter.Text.Length
            End If
        End If
    End Sub
    Private Sub cbosBanqueDebiter_leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosBanqueDebiter.Leave

        If blnActiverEventCboLeave = True Then
            blnActiverEventCboLeave = False
            ' Same rules as the main bank Leave handler, using blnMajBanqueDebiter.
            If cbosBanqueDebiter.Text = "" Or cbosBanqueDebiter.Text = "Nouveau....." Then
                If cbosBanqueDebiter.Text = "" And blnMajBanqueDebiter = False Then
                Else
                    ViderChampsBanqueDebiter(True)
                    'modif le 05/12/08
                    SauvegarderDonnees(False)
                    '************************
                End If
            Else
                If blnMajBanqueDebiter = True Then
                    ViderChampsBanqueDebiter(False)
                    'modif le 05/12/08
                    SauvegarderDonnees(False)
                    '************************
                End If
            End If
        End If

    End Sub
    Private Sub txtBicDebiter_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBICDebiter.Leave

        ' Debtor BIC lookup passes Nothing for the address boxes, so only the debtor bank name and
        ' country are filled.
        GeneralRecupererBanqueInt("INT", txtBICDebiter.Text, objTableBanqueDebiter, strLibelleBanqueDebiterInitial, cbosBanqueDebiter, Nothing, Nothing, Nothing, cboCodePaysDebiter, blnMajBanqueDebiter, 0, blnActiverEventCboSelectChanged, True, Nothing, Nothing)
        GeneralTestCodeBic("INT", txtBICDebiter, ErrorProvider1)
    End Sub
    Private Sub btnListeBanquesDebiter_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnListeBanquesDebiter.Click
        Dim frmBanque As FormChoixBanque

        ' The debtor bank chooser is filtered by the debtor country when one is selected.
        If TransformeCStr(cboCodePaysDebiter.SelectedValue, False, True) <> "" Then
            frmBanque = New FormChoixBanque("INT", cboCodePaysDebiter.SelectedValue)
        Else
            frmBanque = New FormChoixBanque("INT", Nothing)
        End If

        frmBanque.ShowDialog()


        If DirectCast(frmBanque.Tag, String) <> "" Then
            txtBICDebiter.Text = frmBanque.Tag
            GeneralRecupererBanqueInt("INT", txtBICDebiter.Text, objTableBanqueDebiter, strLibelleBanqueDebiterInitial, cbosBanqueDebiter, Nothing, Nothing, Nothing, cboCodePaysDebiter, blnMajBanqueDebiter, 0, blnActiverEventCboSelectChanged, False, Nothing, Nothing)
            GeneralTestCodeBic("INT", txtBICDebiter, ErrorProvider1)

            strLibelleBanqueDebiterInitial = Nothing
        End If
        frmBanque.Dispose()
        cbosBanqueDebiter.Select()
    End Sub
    Private Sub cboCodePaysBanque_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCodePaysBanque.SelectedIndexChanged
        If blnActiverEventCboSelectChanged = True Then
            ' Outside France and Monaco, the statement option is unchecked and the overdraft
            ' amount is disabled. Either way the fees-account combo is refilled and left without a
            ' selection.
            If TransformeCStr(cboCodePaysBanque.SelectedValue, False, True) <> "FR" AndAlso TransformeCStr(cboCodePaysBanque.SelectedValue, False, True) <> "MC" Then
                chkReleve.Checked = False
                chkReleve.Enabled = True
                txtMontantDecouvert.Enabled = False
            Else
                chkReleve.Enabled = True
                txtMontantDecouvert.Enabled = True
            End If
            RemplirComboComptesFrais()
            cbosCompteFrais.SelectedIndex = -1

            'Gestion Bug emetteur 05/10/2012
            If InStr(gstrListePaysEuropeens, cboCodePaysBanque.SelectedValue) <> 0 AndAlso (AccesModule.NumeroSerie.SEPACreditTransfert Or AccesModule.NumeroSerie.SEPADebitDirect) Then
                TabApplicationsRattachees.TabPages.Insert(1, TabSEPA)
            Else
                TabApplicationsRattachees.TabPages.Remove(TabSEPA)
            End If

            ' Converts the main and fees account fields to the new country's layout, passing 2 for
            ' BBAN and 1 for IBAN.
            GeneralTransformerIbanBban(gbxCompteBancaire, RecupererIbanBban, IIf(radBBAN.Checked, 2, 1), IIf(radBBAN.Checked, 2, 1), cboCodePaysBanque.SelectedValue, "")
            GeneralTransformerIbanBban(pnlCompteFrais, RecupererIbanBbanFrais, IIf(radBBANFrais.Checked, 2, 1), IIf(radBBANFrais.Checked, 2, 1), cboCodePaysBanque.SelectedValue, "Frais")

        End If
    End Sub
    Private Sub cboDevise_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDevise.SelectedIndexChanged
        If blnActiverEventCboSelectChanged = True Then
            ' The currency label follows the selected currency code.
            lblDevise.Text = cboDevise.SelectedValue
        End If

    End Sub
    Private Sub cboCodePaysDebiter_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCodePaysDebiter.SelectedIndexChanged
        If blnActiverEventCboSelectChanged = True Then
            ' For the debtor account, 0 is passed when neither the BBAN nor the IBAN radio button
            ' is checked.
            GeneralTransformerIbanBban(pnlCompteDebiter, RecupererIbanBbanDebiter, IIf(radBBANDebiter.Checked, 2, IIf(radIBANDebiter.Checked, 1, 0)), IIf(radBBANDebiter.Checked, 2, IIf(radIBANDebiter.Checked, 1, 0)), cboCodePaysDebiter.SelectedValue, "Debiter")


        End If
    End Sub
#End Region
End Class
