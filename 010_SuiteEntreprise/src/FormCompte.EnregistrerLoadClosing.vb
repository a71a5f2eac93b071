' Saves, loads and closes the bank account form. Enregistrer creates or updates the account, then
' matches the module rows the account already has against the module check boxes. FormCompte_Load
' fills the combos, applies the licence flags to controls and saves the initial data so a later
' cancel can detect edits. FormCompte_Closing runs validation and Enregistrer on OK, and jumps
' back into that same path when a cancel is confirmed as a save. intIdCompte = -1 means a new
' account throughout, and the blnActiverEventCbo flags suppress combo handlers while fields are
' filled programmatically.
Imports TurboDLL
Imports TurboDLL.Comptes
Imports TurboDLL.General
Imports TurboDLL.Services
Imports ControlUtil.General
Imports ControlUtil.Edition
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports ControlUtil
Imports ClassImpression

Partial Public Class FormCompte
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Returns False only when AjouterCompte, ModifierCompte or RecupererDonneesAppli fails, or
    ''' when the SDD or B2B modification fails. The other add, modify and delete calls run without
    ''' their results being checked.
    ''' </summary>
    Private Function Enregistrer() As Boolean
        Dim trRow As DataRow
        ' Each Initial flag records whether the account already had the matching application code
        ' before this save. The three passes below compare these flags with the check boxes.
        Dim blnGTWWInitial As Boolean
        Dim blnGTWIInitial As Boolean
        Dim blnTRVWInitial As Boolean
        Dim blnTPFWInitial As Boolean
        Dim blnEXECUTE_EWInitial As Boolean
        Dim blnSCTINITIAL As Boolean
        Dim blnVIREURInitial As Boolean
        Dim blnVIRINTInitial As Boolean
        Dim blnSDDINITIAL As Boolean
        Dim blnB2BINITIAL As Boolean
        Dim blnSMRINITIAL As Boolean


        ' Filled by TestModificationAppli and read at indices 0 to 10, in the module order used by
        ' the modify pass.
        Dim arrModifApplis() As Boolean

        ' -1 marks an account not yet stored, so every checked module is simply added.
        If intIdCompte = -1 Then

            ' The account row is written before any module is attached. If that fails, message
            ' 8124 is shown and no application is added.
            If AjouterCompte() = False Then
                Alerte1.AlerteAfficherMessage(8124, "", "", "")

                Return False
            End If

            'Ouverture d'un compte direct sur l'application 
            gintIdElementSelectionne = intIdCompte
            ' In creation, the second argument is False for the first six modules and True for
            ' MT101, SCT, SDD, B2B and SMR. The add and delete passes of the update path use the
            ' same split.
            If chkPortefeuille.Checked = True Then
                AjouterApplication(AccesModules.ListeModule.ModulePortefeuille.ValeurModule(), False)
            End If
            If chkVirements.Checked = True Then
                AjouterApplication(AccesModules.ListeModule.ModuleVirement.ValeurModule(), False)
            End If
            If chkPrelevements.Checked = True Then
                AjouterApplication(AccesModules.ListeModule.ModulePrelevement.ValeurModule(), False)
            End If
            If chkReleve.Checked = True Then
                AjouterApplication(AccesModules.ListeModule.ModuleReleve.ValeurModule(), False)
            End If
            If chkVirEur.Checked = True Then
                AjouterApplication(AccesModules.ListeModule.ModuleVIREUR.ValeurModule(), False)
            End If
            If chkVirInt.Checked = True Then
                AjouterApplication(AccesModules.ListeModule.ModuleVIRINT.ValeurModule(), False)
            End If

            If chkSwift.Checked = True Then
                AjouterApplication(AccesModules.ListeModule.ModuleMT101.ValeurModule(), True)
            End If

            If chkSCT.Checked = True Then
                AjouterApplication(AccesModules.ListeModule.ModuleSEPACreditTransfert.ValeurModule(), True)
            End If
            If chkSDD.Checked = True Then
                AjouterApplication(AccesModules.ListeModule.ModuleSEPADebitDirect.ValeurModule(), True)
            End If
            If chkSDD_B2B.Checked = True Then
                AjouterApplication(AccesModules.ListeModule.ModuleSEPADebitDirectB2B.ValeurModule(), True)
            End If

            If chkSMR.Checked = True Then
                AjouterApplication(AccesModules.ListeModule.ModuleSEPAmailRUBIS.ValeurModule(), True)
            End If


        Else
            ' Existing account: the account row is updated first, and the module changes follow
            ' only if that succeeds.
            If ModifierCompte() = False Then
                Alerte1.AlerteAfficherMessage(8124, "", "", "")

                Return False
            End If


            ' objTableTemp is read only after RecupererDonneesAppli returns True. Its APPL_CODE
            ' values decide which modules count as already attached.
            If RecupererDonneesAppli() = True Then

                ' Every flag starts False, so a code with no row in objTableTemp counts as not
                ' attached.
                blnGTWWInitial = False
                blnGTWIInitial = False
                blnTPFWInitial = False
                blnTRVWInitial = False
                blnVIREURInitial = False
                blnVIRINTInitial = False
                blnEXECUTE_EWInitial = False
                blnSCTINITIAL = False
                blnSDDINITIAL = False
                blnB2BINITIAL = False
                blnSMRINITIAL = False

                ' Vérification de l'activation des modules depuis la table temporaire
                For Each trRow In objTableTemp.Rows

                    ' Codes not listed here are ignored, and a repeated code just sets the same
                    ' flag again. Example: rows "SCT" and "TRVW" leave blnSCTINITIAL and
                    ' blnTRVWInitial True and all other flags False.
                    Select Case trRow.Item("APPL_CODE").ToString
                        Case "TPFW"

                            blnTPFWInitial = True

                        Case "GTVW"

                            blnGTWWInitial = True

                        Case "GTAW"

                            blnGTWIInitial = True

                        Case "TRVW"

                            blnTRVWInitial = True

                        Case "VIREUR"

                            blnVIREURInitial = True

                        Case "VIRINT"

                            blnVIRINTInitial = True

                        Case "RFT"

                            blnEXECUTE_EWInitial = True

                        Case "SCT"

                            blnSCTINITIAL = True

                        Case "SDD"

                            blnSDDINITIAL = True
                        Case "B2B"

                            blnB2BINITIAL = True

                        Case "SMR"

                            blnSMRINITIAL = True

                    End Select
                Next

                'Modification des applications
                arrModifApplis = TestModificationAppli()


                ' Modify pass: a module is modified only when it was attached, is still checked,
                ' and its arrModifApplis entry is True. Because And does not short-circuit,
                ' entries 0 to 8 and 10 are read even when the box test fails, so the array needs
                ' at least 11 elements. In this pass only MT101 passes True as the second
                ' argument.
                If blnTPFWInitial = True And chkPortefeuille.Checked = True _
                    And arrModifApplis(0) = True Then

                    ModifierApplication(AccesModules.ListeModule.ModulePortefeuille.ValeurModule(), False)
                End If

                If blnGTWWInitial = True And chkVirements.Checked = True _
                    And arrModifApplis(1) = True Then

                    ModifierApplication(AccesModules.ListeModule.ModuleVirement.ValeurModule(), False)
                End If

                If blnGTWIInitial = True And chkPrelevements.Checked = True _
                    And arrModifApplis(2) = True Then

                    ModifierApplication(AccesModules.ListeModule.ModulePrelevement.ValeurModule(), False)
                End If

                If blnTRVWInitial = True And chkReleve.Checked = True And arrModifApplis(3) = True Then

                    ModifierApplication(AccesModules.ListeModule.ModuleReleve.ValeurModule(), False)
                End If

                If blnVIREURInitial = True And chkVirEur.Checked = True And arrModifApplis(4) = True Then

                    ModifierApplication(AccesModules.ListeModule.ModuleVIREUR.ValeurModule(), False)
                End If

                If blnVIRINTInitial = True And chkVirInt.Checked = True And arrModifApplis(5) = True Then

                    ModifierApplication(AccesModules.ListeModule.ModuleVIRINT.ValeurModule(), False)
                End If

                ' arrModifApplis(6) is already a Boolean, so it is tested directly without "=
                ' True".
                If blnEXECUTE_EWInitial = True And chkSwift.Checked = True And arrModifApplis(6) Then

                    ModifierApplication(AccesModules.ListeModule.ModuleMT101.ValeurModule(), True)
                End If

                ' SCT is modified with False here, while its add and delete calls below pass True.
                If blnSCTINITIAL = True And chkSCT.Checked And arrModifApplis(7) Then


                    ModifierApplication(AccesModules.ListeModule.ModuleSEPACreditTransfert.ValeurModule(), False)

                End If

                If blnSDDINITIAL = True And chkSDD.Checked And arrModifApplis(8) Then


                    ' A failed SDD modification returns False at once. The delete and add passes
                    ' then never run for any module.
                    If ModifierApplication(AccesModules.ListeModule.ModuleSEPADebitDirect.ValeurModule(), False) = False Then
                        Return False
                    End If


                End If

                ' AndAlso short-circuits here, so arrModifApplis(9) is read only when B2B was
                ' attached and is still checked.
                If blnB2BINITIAL = True AndAlso chkSDD_B2B.Checked AndAlso arrModifApplis(9) Then


                    ' A failed B2B modification also stops the save before the delete and add
                    ' passes.
                    If ModifierApplication(AccesModules.ListeModule.ModuleSEPADebitDirectB2B.ValeurModule(), False) = False Then
                        Return False
                    End If


                End If

                ' SMR, the last module of the modify pass, uses index 10.
                If blnSMRINITIAL = True And chkSMR.Checked And arrModifApplis(10) Then


                    ModifierApplication(AccesModules.ListeModule.ModuleSEPAmailRUBIS.ValeurModule(), False)

                End If

                ' Delete pass: a module that was attached and is now unchecked is removed.
                ' Example: SDD was in objTableTemp and chkSDD is cleared, so only the call at 264
                ' runs for it.
                If blnTPFWInitial = True And chkPortefeuille.Checked = False Then
                    SupprimerApplication(AccesModules.ListeModule.ModulePortefeuille.ValeurModule(), False)
                End If

                If blnGTWWInitial = True And chkVirements.Checked = False Then
                    SupprimerApplication(AccesModules.ListeModule.ModuleVirement.ValeurModule(), False)
                End If

                If blnGTWIInitial = True And chkPrelevements.Checked = False Then
                    SupprimerApplication(AccesModules.ListeModule.ModulePrelevement.ValeurModule(), False)
                End If

                If blnTRVWInitial = True And chkReleve.Checked = False Then
                    SupprimerApplication(AccesModules.ListeModule.ModuleReleve.ValeurModule(), False)
                End If

                If blnVIREURInitial = True And chkVirEur.Checked = False Then
                    SupprimerApplication(AccesModules.ListeModule.ModuleVIREUR.ValeurModule(), False)
                End If

                If blnVIRINTInitial = True And chkVirInt.Checked = False Then
                    SupprimerApplication(AccesModules.ListeModule.ModuleVIRINT.ValeurModule(), False)
                End If

                ' MT101 deletion passes True, as does every deletion from SCT onward.
                If blnEXECUTE_EWInitial = True And chkSwift.Checked = False Then
                    SupprimerApplication(AccesModules.ListeModule.ModuleMT101.ValeurModule(), True)
                End If

                If blnSCTINITIAL = True And chkSCT.Checked = False Then
                    SupprimerApplication(AccesModules.ListeModule.ModuleSEPACreditTransfert.ValeurModule(), True)

                End If

                If blnSDDINITIAL = True And chkSDD.Checked = False Then
                    SupprimerApplication(AccesModules.ListeModule.ModuleSEPADebitDirect.ValeurModule(), True)

                End If

                If blnB2BINITIAL = True And chkSDD_B2B.Checked = False Then
                    SupprimerApplication(AccesModules.ListeModule.ModuleSEPADebitDirectB2B.ValeurModule(), True)

                End If

                If blnSMRINITIAL = True And chkSMR.Checked = False Then

                    SupprimerApplication(AccesModules.ListeModule.ModuleSEPAmailRUBIS.ValeurModule(), True)

                End If

                ' Add pass: a module that was absent and is now checked is added. Each module
                ' falls into at most one of the three passes, and an absent, unchecked module gets
                ' no call.
                If blnTPFWInitial = False And chkPortefeuille.Checked = True Then
                    AjouterApplication(AccesModules.ListeModule.ModulePortefeuille.ValeurModule(), False)
                End If

                If blnGTWWInitial = False And chkVirements.Checked = True Then
                    AjouterApplication(AccesModules.ListeModule.ModuleVirement.ValeurModule(), False)
                End If

                If blnGTWIInitial = False And chkPrelevements.Checked = True Then
                    AjouterApplication(AccesModules.ListeModule.ModulePrelevement.ValeurModule(), False)
                End If

                If blnTRVWInitial = False And chkReleve.Checked = True Then
                    AjouterApplication(AccesModules.ListeModule.ModuleReleve.ValeurModule(), False)
                End If

                If blnVIREURInitial = False And chkVirEur.Checked = True Then
                    AjouterApplication(AccesModules.ListeModule.ModuleVIREUR.ValeurModule(), False)
                End If

                If blnVIRINTInitial = False And chkVirInt.Checked = True Then
                    AjouterApplication(AccesModules.ListeModule.ModuleVIRINT.ValeurModule(), False)
                End If

                ' From MT101 onward the add calls pass True, matching the creation path.
                If blnEXECUTE_EWInitial = False And chkSwift.Checked = True Then
                    AjouterApplication(AccesModules.ListeModule.ModuleMT101.ValeurModule(), True)
                End If

                If blnSCTINITIAL = False And chkSCT.Checked = True Then
                    AjouterApplication(AccesModules.ListeModule.ModuleSEPACreditTransfert.ValeurModule(), True)

                End If

                If blnSDDINITIAL = False And chkSDD.Checked = True Then
                    AjouterApplication(AccesModules.ListeModule.ModuleSEPADebitDirect.ValeurModule(), True)

                End If

                If blnB2BINITIAL = False And chkSDD_B2B.Checked = True Then
                    AjouterApplication(AccesModules.ListeModule.ModuleSEPADebitDirectB2B.ValeurModule(), True)

                End If

                If blnSMRINITIAL = False And chkSMR.Checked = True Then

                    AjouterApplication(AccesModules.ListeModule.ModuleSEPAmailRUBIS.ValeurModule(), True)

                End If
            Else

                ' Reached when RecupererDonneesAppli fails. ModifierCompte has already run, but no
                ' module is changed.
                Alerte1.AlerteAfficherMessage(8124, "", "", "")

                Return False
            End If

        End If
        ' Both the creation path and a completed update path end here with True.
        Return True
    End Function

    ''' <summary>
    ''' Shows the IBAN panel when any SEPA or international box is checked, or when blnAfficherIban
    ''' forces it. Otherwise it shows the RIB layout. The label adds the currency, giving for
    ''' example the translated "IBAN" followed by " (EUR)" when strDevise is "EUR". MajIban or
    ''' MajRib then refreshes the number fields for the chosen layout.
    ''' </summary>
    Private Sub CheckAffichageNumeroCompte(Optional ByVal blnAfficherIban As Boolean = False)
        If chkSDD.Checked OrElse chkSCT.Checked OrElse chkVirEur.Checked _
            OrElse chkVirInt.Checked _
            OrElse chkSDD_B2B.Checked OrElse chkSMR.Checked OrElse blnAfficherIban Then

            Me.lblRib.Text = Traduire("IBAN") & " (" & strDevise & ")"
            Me.pnlIban.Visible = True
            Me.pnlIban.Enabled = True
            ' The tooltip button is visible only in RIB mode.
            Me.BoutonTooltip1.Visible = False
            MajIban()
        Else
            Me.lblRib.Text = Traduire("RIB") & " (" & strDevise & ")"
            Me.pnlIban.Visible = False
            Me.pnlIban.Enabled = False
            Me.BoutonTooltip1.Visible = True
            MajRib()

        End If
    End Sub


    ''' <summary>
    ''' Turns Enter into a Tab so that Enter moves focus instead of acting on the default control.
    ''' It also marks combo keystrokes for the combo leave handling.
    ''' </summary>
    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        'switch KeyCode est pour le clavier

        'PB de la touche entréa active sur le control par défaut
        'On simule un tabulation
        If (e.KeyCode = Keys.Enter) OrElse (e.KeyCode = Keys.Enter) Then

            ' SendKeys.Send queues the Tab keystroke to the active application, so focus moves
            ' after this handler returns.
            SendKeys.Send("{TAB}")
        End If

        'Gestion du combo box pour l'identifier à l'appuie des touches entrée et flèches
        If e.KeyCode <> Keys.Enter _
        AndAlso e.KeyCode <> Keys.Enter _
        AndAlso Me.ActiveControl.GetType.BaseType.Name = "ComboBox" Then

            'declancher l'event ci dessous
            blnActiverEventCboLeave = True
        End If
    End Sub


    ''' <summary>
    ''' Clears the combo leave flag when a character with code 3 arrives while a combo is active.
    ''' This undoes what KeyDown set for that keystroke.
    ''' </summary>
    Private Sub Form_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        'e.KeyChar est pour la lecteur !!
        'switch KeyChar est pour la lecteur

        'Gestion du combo box pour identifier les saisie manuelle
        If Asc(e.KeyChar) = 3 AndAlso Me.ActiveControl.GetType.BaseType.Name = "ComboBox" Then
            ' BaseType.Name checks only the direct base type's name, so only controls that derive
            ' straight from a class named ComboBox match.
            blnActiverEventCboLeave = False
        End If

    End Sub

    ''' <summary>
    ''' Picks the "#Creer" or "#Modifier" help anchor depending on whether the account is new. It
    ''' then hands the event to the main form's help handler.
    ''' </summary>
    Private Sub FormCompte_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested


        If intIdCompte = -1 Then
            AideMajParametres(AccesModules.ListeModule.ModuleSociete.SOC_COMPTE_BANCAIRE, "#Creer", "")

        Else
            AideMajParametres(AccesModules.ListeModule.ModuleSociete.SOC_COMPTE_BANCAIRE, "#Modifier", "")

        End If

        gfrmMainForm.MainForm_HelpRequested(sender, hlpevent)


    End Sub

    ''' <summary>
    ''' Fills the combos with the selection handlers disabled, loads the account or prepares a blank
    ''' one, and applies the licence flags to tabs and check boxes. It saves the initial data last
    ''' so that Closing can detect edits.
    ''' </summary>
    Private Sub FormCompte_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim rmResource As Resources.ResourceManager


        LoadListeSociete(False)
        ' The company lookup and the new-company button are enabled only when strBbanIbanCreation
        ' is set.
        Me.LookUpEditSociete.Enabled = If(strBbanIbanCreation Is Nothing, False, True)
        Me.btnNouvelleSociete.Enabled = If(strBbanIbanCreation Is Nothing, False, True)
        Dim imgList As New ImageList
        imgList.TransparentColor = Color.Transparent

        ' CreateFileBasedResourceManager reads the "images" resource file from the application
        ' directory. The single image added to the list ends up at index 0 and is shared by both
        ' bank-list buttons.
        rmResource = System.Resources.ResourceManager.CreateFileBasedResourceManager("images", _
                                                    My.Application.Info.DirectoryPath, Nothing)

        'Ajouter Image sur le bouton
        GeneralAjouterImage("toolbar_rechercher", rmResource, imgList)

        btnListeBanques.ImageList = imgList
        btnListeBanques.ImageIndex = 0

        btnListeBanquesDebiter.ImageList = imgList
        btnListeBanquesDebiter.ImageIndex = 0

        'Tooltip banque
        BoutonTooltip1.Texte = Traduire("Saisissez le RIB, le libellé de la domiciliation apparaîtra automatiquement si celui-ci n'est pas déjà renseigné.")

        'Tooltip BIC
        Me.BoutonTooltip1.Texte = Traduire("Saisissez le BIC, le libellé de la banque apparaîtra automatiquement si celui-ci n'est pas déjà renseigné.")


        'Remise à zéro
        Dim objOnglet As New DevExpress.XtraTab.XtraTabPage
        ' Giving every tab page the tab control's BindingContext lets controls bound to the same
        ' source on different pages share one position.
        For Each objOnglet In Me.TabControl1.TabPages
            DirectCast(objOnglet, Control).BindingContext = Me.TabControl1.BindingContext
        Next

        Me.txtMontantDecouvert.init()

        Me.dtpDateAcc.DateTime = Today

        ' Keeps the selection-changed handlers from reacting while the combos below are filled.
        ' The flag is set back to True at 490.
        blnActiverEventCboSelectChanged = False

        Call RemplirComboTypeRemise()
        Call RemplirComboTypeRemiseSwift()
        Call RemplirComboComptesFrais()
        Call RemplirComboPays()
        Call RemplirComboDevise()
        Call RemplirComboBanqueDebiter()

        ' Existing account: if RemplirChamps fails, the form closes with Cancel and the early
        ' Return skips the rest of Load. The event flags and isChargementForm are then never
        ' reset, and Closing runs its Cancel branch.
        If intIdCompte <> -1 Then
            Me.Text = Traduire("Modification de compte")

            If RemplirChamps() = False Then
                DialogResult = Windows.Forms.DialogResult.Cancel
                Me.Close()

                Return

            End If

            ' les automatisants possibles
            Call RemplirChampsPossibles()


        Else
            ' New account: the IBAN panel is hidden and both combos start with no selection.
            ' Prefilling runs only when a BBAN/IBAN creation string was supplied.
            Me.Text = Traduire("Nouveau compte")


            pnlIban.Visible = False
            pnlIban.Enabled = False

            Me.cboTypeRemise.SelectedIndex = -1

            'Activer le Combo Comptes Frais
            Me.cbosCompteFrais.SelectedIndex = -1

            ' les automatisants possibles
            If Not strBbanIbanCreation Is Nothing Then
                Call RemplirChampsPossibles()
            End If

        End If

        ' From here on, combo selection events are handled again, and the leave flag starts
        ' cleared.
        blnActiverEventCboSelectChanged = True
        blnActiverEventCboLeave = False

        'Desactivation de l'affichage de l'onglet Swift
        If Not AccesModules.AccesModule.NumeroSerie.OperationSwift() Then
            ' Tab index 2 is disabled, and the "not available" panel is shown, when the serial
            ' number lacks the Swift operation.
            Me.TabControl1.TabPages.Item(2).Enabled = False
            Me.pnlNonDispo.Visible = True
        Else
            Me.pnlNonDispo.Visible = False
        End If


        If Not AccesModules.AccesModule.NumeroSerie.SEPACreditTransfert Then
            Me.chkSCT.Visible = False
            Me.Label17.Visible = False
            Me.txtSCT.Visible = False

        End If

        ' When chkSwift is checked, an asterisk marks the selected debit account format. If
        ' neither IBAN nor BBAN is selected, both BBAN and Libre get one.
        If chkSwift.Checked = True Then
            If radIBANDebiter.Checked = True Then
                radIBANDebiter.Text = "IBAN*"
                radBBANDebiter.Text = "BBAN"
                radLibreDebiter.Text = "Libre"
            ElseIf Me.radBBANDebiter.Checked = True Then
                radBBANDebiter.Text = "BBAN*"
                radIBANDebiter.Text = "IBAN"
                radLibreDebiter.Text = "Libre"
            Else
                radBBANDebiter.Text = "BBAN*"
                radIBANDebiter.Text = "IBAN"
                radLibreDebiter.Text = "Libre*"
            End If
        Else
            radBBANDebiter.Text = "BBAN"
            radIBANDebiter.Text = "IBAN"
            radLibreDebiter.Text = "Libre"
        End If

        'Valeur par défaut pour la préfixe IBAN
        txtIban1.Text = "FR"

        'Sauvegarde des datatables initiales
        Call MAJstrTabDonneesInitialesForm()

        ' Each SEPA debit box is enabled only when its licence flag is set. txtSDD also needs one
        ' of the two boxes checked: example, SDD licensed but neither box checked gives a disabled
        ' txtSDD. The If(...) simply yields the condition itself.
        chkSDD.Enabled = AccesModules.AccesModule.NumeroSerie.SEPADebitDirect
        chkSDD_B2B.Enabled = AccesModules.AccesModule.NumeroSerie.SEPADebitDirectB2b
        txtSDD.Enabled = If(
                            (AccesModules.AccesModule.NumeroSerie.SEPADebitDirect OrElse
                            AccesModules.AccesModule.NumeroSerie.SEPADebitDirectB2b) AndAlso
                            (chkSDD_B2B.Checked OrElse chkSDD.Checked),
                            True, False)
        txtQXBANQX.Text = "QX"
        ' The SMR tab page exists only under its licence flag.
        TabPageSMR.PageVisible = AccesModules.AccesModule.NumeroSerie.SEPAmailRUBIS
        'Afficher la form
        GeneralAfficherForm(Me)

        ' Cleared as the very last step, after the form is shown, so that handlers can tell that
        ' loading has ended.
        isChargementForm = False
    End Sub

    ''' <summary>
    ''' Chooses between validating and saving, or confirming the abandon of edits. Setting e.Cancel
    ''' keeps the form open, and Tag ends as either Nothing or a ten-element Boolean array.
    ''' </summary>
    Private Sub FormCompte_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        Dim intValidationChamps As Integer
        Dim arrAjoutAppli() As Boolean
        Dim blnTestModifs As Boolean
        Dim drRep As DialogResult

        ' Ten Falses are the default result stored in Tag when no save runs TestAjoutAppli.
        arrAjoutAppli = {False, False, False, False, False, False, False, False, False, False}

        'Traitement en fonction du bouton cliqué
        If Me.DialogResult = DialogResult.OK Then

' The Cancel branch jumps back here when the user answers Yes, so a save from Cancel goes through
' the same validation.
whileenregistrer:

            'Verifier la validite des champs
            intValidationChamps = TestValidationChamps()

            ' -1 closes at once with the all-False array and does not call Enregistrer. -2 keeps
            ' the form open silently, and a positive value is shown as a message number. Only 0 or
            ' values below -2 reach the currency check and the save.
            If intValidationChamps = -1 Then
                'OK Pas de problème

                Me.Tag = arrAjoutAppli


                Return
            ElseIf intValidationChamps = -2 Then
                'KO
                e.Cancel = True
            ElseIf intValidationChamps > 0 Then
                'Affichage du message EN fonction du retour de TestValidationChamps
                Alerte1.AlerteAfficherMessage(intValidationChamps, "", "", "")

                e.Cancel = True
            Else
                'Verifier si devise différente de l'euro et application véhiculant que des euros


                If strDevise <> "EUR" And strDevise <> "" Then
                    ' A non-empty currency other than "EUR" is refused with any of these modules
                    ' checked. Example: "USD" with chkSCT gives 8106 and the form stays open,
                    ' while "USD" with only chkVirInt continues to Enregistrer.
                    If chkPortefeuille.Checked = True Or chkVirements.Checked = True Or chkVirEur.Checked = True _
                    Or chkPrelevements.Checked = True Or chkSCT.Checked = True _
                    Or chkSDD.Checked = True _
                    OrElse chkSDD_B2B.Checked = True Then
                        Alerte1.AlerteAfficherMessage(8106, "", "", "")
                        e.Cancel = True

                    End If
                End If

                'Enregistrer dans la base

                If Not e.Cancel AndAlso Enregistrer() Then

                    'Mise à jour des Accès Modules pour la gestion des droits
                    LanceurModules.LanceurModulesMAJSocieteSelectionneeAccesModule()

                    'Mise à jour du panel de recherche
                    If Not System.Threading.Thread.CurrentThread.IsBackground AndAlso Not _blnEmpecherModifInterThread Then

                        ' The search panel is refreshed only on a foreground thread, and only
                        ' while _blnEmpecherModifInterThread is not set.
                        Call Recherche.RechercheMAJPanelRecherche(False, Nothing, False, True)
                    End If

                    ' After a successful save, TestAjoutAppli replaces the default array that goes
                    ' into Tag.
                    arrAjoutAppli = TestAjoutAppli()

                Else
                    ' Reached when currency validation already cancelled, in which case AndAlso
                    ' skips Enregistrer, or when Enregistrer returned False. Either way the form
                    ' stays open.
                    e.Cancel = True

                End If


            End If


        ElseIf Me.DialogResult = DialogResult.Cancel Then


            ' Only edits detected by TestModificationChamps trigger a confirmation. Otherwise the
            ' form closes directly.
            blnTestModifs = TestModificationChamps()

            If blnTestModifs = True Then

                'Si le compte est en création
                If intIdCompte = -1 Then

                    ' Message 7200 is used for a new account, and 7101 for an existing one.
                    drRep = Alerte1.AlerteAfficherMessage(7200, "", "", "")

                Else

                    drRep = Alerte1.AlerteAfficherMessage(7101, "", "", "")

                End If

                If drRep = Windows.Forms.DialogResult.Yes Then

                    ' Yes means save, so control jumps back into the OK branch's validation.
                    GoTo whileenregistrer

                ElseIf drRep = Windows.Forms.DialogResult.No Then

                    ' No drops the edits. Outside the Societe module, Tag is cleared and the
                    ' handler exits. Inside it, execution falls through to 672, where Tag gets the
                    ' all-False array.
                    If gstrModuleSelectionne <> AccesModules.ListeModule.ModuleSociete.ValeurModule() Then
                        Me.Tag = Nothing

                        Exit Sub

                    End If

                Else

                    ' Any answer other than Yes or No keeps the form open.
                    e.Cancel = True

                End If


            Else
                'Si quitter deliberement après avoir cliqué sur aucun
                If gstrModuleSelectionne <> AccesModules.ListeModule.ModuleSociete.ValeurModule() Then
                    Me.Tag = Nothing

                    Exit Sub

                End If

            End If

        End If

        ' Also reached after a cancelled close, so Tag is always either Nothing or ten Booleans.
        Me.Tag = arrAjoutAppli

    End Sub

#Region "Boutons de la barre d'outil"

    Private Sub btPersonnalisation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btPersonnalisation.Click

        ' Opens the personalisation dialog modally, with the selected company id and the bank
        ' label saved at lookup.
        Dim fniPerso As New FormPersonnalisation(CInt(Me.LookUpEditSociete.EditValue), strLibelleBanqueInitial)

        fniPerso.ShowDialog()


    End Sub
#End Region

    ''' <summary>
    ''' A BIC of 8 or 11 characters runs the Leave lookup immediately. Emptying it clears the bank
    ''' name, and other lengths do nothing until the field is left.
    ''' </summary>
    Private Sub txtCodeBic_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodeBIC.EditValueChanged

        'Si le BIC saisi fait 8 caractères ou 11 caractères alors recherche de la banque
        If txtCodeBIC.Text.Length = 8 OrElse txtCodeBIC.Text.Length = 11 Then
            Call txtCodeBic_Leave(sender, e)
        ElseIf txtCodeBIC.Text.Length = 0 Then
            'Si le BIC est vidé alors on vide aussi le nom de la banque
            Me.txtNomBanque.ResetText()
        End If

    End Sub

    ''' <summary>
    ''' Looks up the bank for country "FR" from the BIC, then validates the BIC. When it fails and
    ''' an IBAN is entered, the BIC is cross-checked against the full IBAN. A bank name still empty
    ''' afterwards falls back to the agency found from the BIC.
    ''' </summary>
    Private Sub txtCodeBic_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodeBIC.Leave

        Dim blnTestBic As Boolean
        Dim strIbanAAfficher As String

        'Recuperer la Banque via le BIC
        Call GeneralRecupererBanqueInt("FR", txtCodeBIC.Text, objTableBanque, strLibelleBanqueInitial, Nothing, Nothing, Nothing, Nothing, True, 0, blnActiverEventCboSelectChanged, True, Nothing, txtSiege)


        'Vérification du BIC saisi
        blnTestBic = GeneralTestCodeBic("FR", txtCodeBIC, ErrorProvider1)


        'Controle du BIC par rapport à l'IBAN
        'Si le code BIC ne correspont pas à l'IBAN, alors on efface
        'le code BIC et on donne le focus au champ
        If blnTestBic = False Then
            ' VB names are case-insensitive, so txtIBAN1 to txtIBAN8 are the txtIban1 to txtIban8
            ' controls. Part 1 holds the "FR" prefix set in Load.
            If txtIBAN2.Text.Length > 0 Then

                strIbanAAfficher = txtIBAN1.Text & txtIBAN2.Text & txtIBAN3.Text & txtIBAN4.Text & txtIBAN5.Text _
                                   & txtIBAN6.Text & txtIBAN7.Text & txtIBAN8.Text

                'Controle du code BIC par rapport au code IBAN
                GeneralControlerBicIban(strIbanAAfficher, txtCodeBIC, ErrorProvider1)
                ' Both overloads run: one works with the BIC text box, the other with lblIBAN and
                ' the BIC text.
                GeneralControlerBicIban(lblIBAN, txtCodeBIC.Text, strIbanAAfficher, ErrorProvider1)

            End If
        End If


        'Gestion de la non-recupération de nom de la banque
        If txtNomBanque.Text = "" Then

            txtNomBanque.Text = GetAgenceFromCodeBic(txtCodeBIC.Text)

        End If
    End Sub

    ''' <summary>
    ''' Runs on leaving IBAN parts 2 to 8; part 1 has no handler. It cross-checks the BIC and fills
    ''' the bank, BIC, agency and title fields that are still empty.
    ''' </summary>
    Private Sub txtIban_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtIban2.Leave, txtIban3.Leave, txtIban4.Leave, txtIban5.Leave, txtIban6.Leave, txtIban7.Leave, txtIban8.Leave

        Dim strIban As String

        'Lancer uniquement si l'utilisateur est sur le champs IBAN
        If txtIBAN2.Text.Length > 0 Then

            strIban = txtIBAN1.Text & txtIBAN2.Text & txtIBAN3.Text & txtIBAN4.Text & txtIBAN5.Text _
                               & txtIBAN6.Text & txtIBAN7.Text & txtIBAN8.Text

            'Controle du code BIC par rapport au code IBAN
            GeneralControlerBicIban(strIban, txtCodeBIC, ErrorProvider1)
            GeneralControlerBicIban(lblIBAN, txtCodeBIC.Text, strIban, ErrorProvider1)


            ' pour la récupération du code banque alors le format iban (5 et 10)!
            If TurboDLL.General.IsEmpty(txtNomBanque.Text, True) AndAlso strIban.Length > 14 Then


                txtNomBanque.Text = TurboDLL.General.GetBanqueFromCodeBanque(strIban.Substring(4, 5), Nothing)
            End If
            If TurboDLL.General.IsEmpty(txtCodeBIC.Text, True) AndAlso strIban.Length > 14 Then
                ' The BIC is derived from the IBAN only when the user left it empty, so a typed
                ' BIC is never overwritten.
                txtCodeBIC.Text = TurboDLL.General.GetBicFromIban(strIban)
            End If
            If TurboDLL.General.IsEmpty(txtAgence.Text, True) AndAlso strIban.Length > 14 Then
                ' Agency and title get the same bank and branch lookup, each only when still
                ' empty.
                txtAgence.Text = TurboDLL.General.GetAgenceFromCodeBanqueCodeGuichet(strIban.Substring(4, 5), strIban.Substring(9, 5), Nothing)
            End If
            If TurboDLL.General.IsEmpty(txtIntitule.Text, True) AndAlso strIban.Length > 14 Then
                txtIntitule.Text = TurboDLL.General.GetAgenceFromCodeBanqueCodeGuichet(strIban.Substring(4, 5), strIban.Substring(9, 5), Nothing)
            End If
        End If

    End Sub

End Class
