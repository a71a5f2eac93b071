' Decides whether to ask the user about saving the client account and the effect, and sets the
' form up when it opens. Both decisions return numeric codes. TestEnregistrerCompte returns 0 to 4
' by comparing current fields with strTabDonneesInitialesForm and going through Alerte1 dialogs
' and the duplicate-RIB check. TestEnregistrerEffet returns 1 to 3. Both read shared form state
' (intIdCompte, intIdEffet, objTableTemp), and the account test can reassign intIdCompte. Load
' picks creation or modification mode from intIdEffet and keeps the combo selection flag off while
' it fills controls, while the keyboard handlers move focus, toggle highlight colours and maintain
' the combo-leave flag.
#Region "Imports"
Imports System.Data.OleDb
Imports TurboDLL.Donnees
Imports TurboDLL.AccesModules
Imports TurboDLL.General
Imports TurboDLL.GestionFichierXML
#End Region

Partial Public Class FormEffet
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Fonctions"

    ''' <summary>
    ''' Checks run in a fixed order: an empty account, then changes to an existing account, then
    ''' matching an existing account by agency name, then a brand-new account. Example: a new
    ''' account typed for a client with no rows in objTableTemp skips every dialog and returns 2 if
    ''' the duplicate-RIB check passes, otherwise 3.
    ''' </summary>
    Private Function TestEnregistrerCompte() As Integer

        '0 : Sortie du controle sans poser la question de l'enregistrement ( une condition nécessaire n'a pas été remplie )
        '1 : Modifier + Enregistrer
        '2 : Enregistrer sans modifier ( premier enregistrement du RIB )
        '3 : sortie sans poser enregistrer ni modifier
        '4 : Enregistrer sans modifier ( RIB déjà connu )

        Dim intIdCompteCourant As Integer
        Dim reponseModification As DialogResult
        Dim strTabDonneesCourante() As String
        Dim rowSelectModifierCompte() As DataRow
        Dim strFiltreModifierCompte As String
        Dim strTriModifierCompte As String
        Dim reponseCompteExistant As DialogResult

        ' An empty account combo means there is nothing to save, so 0 is returned before any
        ' dialog.
        If cbosCompte.Text = "" Then Return 0

        ' An intIdCompte of -1 means no existing account is loaded; any other value means the
        ' fields belong to a known account whose RIB changes must be detected.
        If intIdCompte <> -1 Then

            'Remplissage du tableau des données courantes du compte
            strTabDonneesCourante = New String() {cbosCodeClient.SelectedValue, txtCodeClient.Text, txtRaisonSociale.Text, _
                                                  cbosCompte.SelectedValue, txtnumRib1.Text, txtnumRib2.Text, _
                                                  txtRib3.Text, txtnumRib4.Text, txtAdresse1.Text, txtAdresse2.Text, _
                                                  txtnumCodePostal.Text, cboVilles.SelectedValue, txtVille.Text, _
                                                  txtnumTelephone.Text, txtMail.Text, txtnumSiren.Text, txtMontant.getMontant, _
                                                  dtpCreation.DateTime, txtEcheance.Text, dtpEcheance.Text, chkEffetVue.Checked, _
                                                  radEnAttente.Checked, radAccepte.Checked, radBillet.Checked, _
                                                  radNonAccepte.Checked, txtRefTireur.Text, txtRefTire.Text, _
                                                  cbosCategorie.SelectedValue}

            'tant que l'on a pas deux données du tableau des données initiales du compte égales à celle du tableau des données courantes du compte
            For intIdCompteCourant = 0 To strTabDonneesCourante.Length - 1

                ' Only positions 3 to 7 are compared (account selection and the four RIB parts),
                ' whatever the loop index, so address or amount changes never raise the question.
                ' If all five match, Continue For repeats the same test, the loop ends, and the
                ' function falls through with Integer's default 0.
                If strTabDonneesInitialesForm(3) = strTabDonneesCourante(3) Then
                    If strTabDonneesInitialesForm(4) = strTabDonneesCourante(4) Then
                        If strTabDonneesInitialesForm(5) = strTabDonneesCourante(5) Then
                            If strTabDonneesInitialesForm(6) = strTabDonneesCourante(6) Then
                                If strTabDonneesInitialesForm(7) = strTabDonneesCourante(7) Then

                                    Continue For
                                End If
                            End If
                        End If
                    End If
                End If

                ' Message 7101 is shown on the first pass where a compared value differs; every
                ' branch below returns, so there is never a second pass after it.
                reponseModification = Alerte1.AlerteAfficherMessage(7101)
                Me.Refresh()
                Select Case reponseModification
                    Case DialogResult.Yes
                        'test si compte modifiable
                        If Not GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6500) Then Return 3
                        'test si doublon rib
                        If Not Portefeuille.PortefeuilleEnregistrerSiDoublonRib(txtnumRib1.Text, txtnumRib2.Text, txtRib3.Text, txtnumRib4.Text, intIdCompte) Then Return 3

                        Return 1

                    ' Declining modification keeps the existing account unchanged and returns code
                    ' 4.
                    Case DialogResult.No
                        Return 4
                    Case Else
                        Return 3
                End Select
            Next intIdCompteCourant

        Else
            'premiere condition
            'On vérifie s'il y a déjà des comptes de ce client

            If objTableTemp.Rows.Count <> 0 Then
                ' Single quotes in the typed agency name are doubled so the DataTable filter
                ' expression stays valid; for example, L'AGENCE becomes L''AGENCE.
                strFiltreModifierCompte = "DOC_AGENCE = '" & cbosCompte.Text.Replace("'", "''") & "'"
                strTriModifierCompte = "DOC_AGENCE"
                ' Only current rows are searched, sorted by DOC_AGENCE, so row 0 is the first
                ' match in that order.
                rowSelectModifierCompte = objTableTemp.Select(strFiltreModifierCompte, strTriModifierCompte, DataViewRowState.CurrentRows)

                If Not rowSelectModifierCompte Is Nothing And rowSelectModifierCompte.Length <> 0 Then

                    ' A typed account name matching an existing DOC_AGENCE prompts message 7305
                    ' before anything is saved.
                    reponseCompteExistant = Alerte1.AlerteAfficherMessage(7305)
                    Me.Refresh()
                    Select Case reponseCompteExistant
                        Case DialogResult.Yes

                            If Not GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6500) Then Return 3

                            ' Adopting the matched row's DOC_CODE changes intIdCompte for the rest
                            ' of the form, so the duplicate check below and any later save use
                            ' that existing account.
                            intIdCompte = CInt(rowSelectModifierCompte(0).Item("DOC_CODE"))

                            If Portefeuille.PortefeuilleEnregistrerSiDoublonRib(txtnumRib1.Text, txtnumRib2.Text, txtRib3.Text, txtnumRib4.Text, intIdCompte) Then

                                Return 1
                            Else
                                Return 3
                            End If
                        Case DialogResult.No
                            ' The matched id is kept even when the user declines, so code 4 refers
                            ' to the known account.
                            intIdCompte = CInt(rowSelectModifierCompte(0).Item("DOC_CODE"))
                            Return 4
                        Case Else
                            Return 3

                    End Select
                Else

                    'test si compte modifiable
                    If Not GeneralConfirmerModifSiPlusieursSocietes(blnPoserQuestion, objTableTemp, 6500) Then Return 3
                    'test si doublon rib
                    If Portefeuille.PortefeuilleEnregistrerSiDoublonRib(txtnumRib1.Text, txtnumRib2.Text, txtRib3.Text, txtnumRib4.Text, intIdCompte) Then
                        ' A new account for a client who already has other accounts; intIdCompte
                        ' is still -1 when passed to the duplicate check.
                        Return 2
                    Else
                        Return 3
                    End If
                End If
            Else
                'test si doublon rib
                If Portefeuille.PortefeuilleEnregistrerSiDoublonRib(txtnumRib1.Text, txtnumRib2.Text, txtRib3.Text, txtnumRib4.Text, intIdCompte) Then
                    ' A client with no accounts gets no modifiability question, and the duplicate
                    ' RIB check alone chooses between 2 and 3.
                    Return 2
                Else
                    Return 3
                End If
            End If
        End If
    End Function

    ''' <summary>
    ''' The question is asked only when objTableTemp has rows, and the choice between 1 and 2
    ''' depends only on whether intIdEffet is -1.
    ''' </summary>
    Private Function TestEnregistrerEffet() As Integer

        '0 : Sortie du controle sans poser la question de l'enregistrement ( une condition nécessaire n'a pas été remplie )
        '1 : Modifier + Enregistrer
        '2 : Enregistrer sans modifier
        '3 : Sortie sans poser enregistrer ni modifier
        Dim reponseEnregistrement As DialogResult

        ' When TestPresenceBaseEffet returns False, control goes straight to the final Return 3.
        If TestPresenceBaseEffet() Then

            If objTableTemp.Rows.Count <> 0 Then
                reponseEnregistrement = Alerte1.AlerteAfficherMessage(6540)
                Me.Refresh()
                Select Case reponseEnregistrement
                    Case DialogResult.Yes
                        ' Example: a new effect (intIdEffet = -1) confirmed with Yes yields 2; an
                        ' edited one yields 1.
                        If intIdEffet = -1 Then Return 2
                        Return 1
                    ' Any dialog result not listed here leaves the Select and reaches the final
                    ' Return 3.
                    Case DialogResult.No, DialogResult.Cancel
                        Return 3
                End Select
            Else
                If intIdEffet = -1 Then Return 2
                Return 1
            End If
        End If

        Return 3
    End Function

#End Region

#Region "Evenements"

    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown

        Dim CtrlActiveControl As Control
        Dim BackColorActivControl As Color
        ' BackColorNormal is never assigned, so it holds the default empty Color, and assigning it
        ' removes the highlight.
        Dim BackColorNormal As Color

        ' La touche Entrée passe au contrôle suivant

        If (e.KeyCode = Keys.Enter) Or (e.KeyCode = 13) Then
            ' Enter is turned into Tab so data entry moves on to the next control in tab order.
            SendKeys.Send("{TAB}")
        End If

        'Gestion des couleurs en fonction de la touche F8

        If e.KeyCode = Keys.F8 Then
            CtrlActiveControl = subActiveControl1(Me)

            ' The value starts empty and becomes couleurVerr only when the control is not already
            ' highlighted, which makes F8 a toggle: pressing it twice returns the control to the
            ' empty colour.
            BackColorActivControl = New Color()

            If (CtrlActiveControl.BackColor <> couleurVerr) Then
                BackColorActivControl = couleurVerr
            End If

            ' The due-date check box and both due-date controls share one highlight; the panel's
            ' current colour decides whether the panel and check box are set or cleared together.
            If (Me.ActiveControl.Name = "chkEffetVue" Or CtrlActiveControl.Name = "dtpEcheance" Or CtrlActiveControl.Name = "txtEcheance") Then
                If pnlEcheance.BackColor = couleurVerr Then
                    pnlEcheance.BackColor = BackColorNormal
                    chkEffetVue.BackColor = BackColorNormal
                Else
                    pnlEcheance.BackColor = couleurVerr
                    chkEffetVue.BackColor = couleurVerr
                End If

            ElseIf CtrlActiveControl.GetType.Name = "CheckEdit" Then
                ' Any CheckEdit toggles all four acceptance-state options at once, so they always
                ' carry the same colour.
                BackColorActivControl = New Color

                If CtrlActiveControl.BackColor <> couleurVerr Then
                    BackColorActivControl = couleurVerr
                End If

                radEnAttente.BackColor = BackColorActivControl
                radAccepte.BackColor = BackColorActivControl
                radNonAccepte.BackColor = BackColorActivControl
                radBillet.BackColor = BackColorActivControl

                ' Cas du controle : date volontaire
                ' Exclusion du TextBox à l'intérieur du DateEdit

            ElseIf CtrlActiveControl.Name = "dtpCreation" Then
                ' For the creation date the surrounding panel is coloured instead of the control,
                ' which leaves the DateEdit's inner text box untouched.
                If pnlCreation.BackColor = couleurVerr Then
                    pnlCreation.BackColor = BackColorNormal
                Else
                    pnlCreation.BackColor = couleurVerr
                End If

            ElseIf CtrlActiveControl.GetType.Name = "TextboxMontantEq" Then
                ' The amount control is coloured through its inner text box.
                If txtMontant.getTextbox().BackColor = couleurVerr Then
                    txtMontant.getTextbox().BackColor = BackColorNormal
                Else
                    txtMontant.getTextbox().BackColor = couleurVerr
                End If

            ElseIf (CtrlActiveControl.Name = "cbosCodeClient" Or (CtrlActiveControl.Name = "cbosCompte")) Then
                ' The client and account combos highlight the whole client/account block with one
                ' shared colour.
                cbosCodeClient.BackColor = BackColorActivControl
                txtRaisonSociale.BackColor = BackColorActivControl
                txtAdresse1.BackColor = BackColorActivControl
                txtAdresse2.BackColor = BackColorActivControl
                txtnumCodePostal.BackColor = BackColorActivControl
                txtVille.BackColor = BackColorActivControl
                txtnumTelephone.BackColor = BackColorActivControl
                txtMail.BackColor = BackColorActivControl
                cbosCompte.BackColor = BackColorActivControl

                txtnumRib1.BackColor = BackColorActivControl
                txtnumRib2.BackColor = BackColorActivControl
                txtRib3.BackColor = BackColorActivControl
                txtnumRib4.BackColor = BackColorActivControl
                cboVilles.BackColor = BackColorActivControl
                txtnumSiren.BackColor = BackColorActivControl

            ElseIf CtrlActiveControl.Name = "txtCodeClient" Then
                ' Cas du controle : Code Client du compte client
            ElseIf CtrlActiveControl.GetType.Name = "CheckBox" Then
            ElseIf CtrlActiveControl.GetType.Name = "CheckEdit" Then
            ElseIf CtrlActiveControl.GetType.Name = "SimpleButton" Then
            Else
                ' Controls not matched above get their own back colour toggled; the empty branches
                ' leave the code client, check boxes and buttons unchanged.
                CtrlActiveControl.BackColor = BackColorActivControl
            End If
            ' Gestion correcte de la touche enter sur les combo box - pour les DateEdit, il s'agit de la touche "haut"
        ElseIf (e.KeyCode <> Keys.Enter) And (e.KeyCode <> 13) Then
            ' Any other key pressed while a ComboBox-derived control is active sets
            ' blnActiverEventCboLeave; Form_KeyPress clears it again on character code 3.
            If Me.ActiveControl.GetType.BaseType.Name = "ComboBox" Then
                If Me.ActiveControl.GetType.BaseType.Name = "ComboBox" Then
                    blnActiverEventCboLeave = True
                End If
            End If

        End If
    End Sub

    Private Sub Form_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles Me.KeyPress

        ' Character code 3 on a ComboBox-derived control resets blnActiverEventCboLeave to False,
        ' undoing what Form_KeyDown set.
        If (Asc(e.KeyChar) = 3) Then
            If (Me.ActiveControl.GetType.BaseType.Name = "ComboBox") Then
                If (Me.ActiveControl.GetType.BaseType.Name = "ComboBox") Then
                    blnActiverEventCboLeave = False
                End If
            End If
        End If
    End Sub

    Private Sub FormEffet_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        ' The help anchor depends on the mode: -1 gives #Creer and any other id gives #Modifier.
        ' The parameters must be set before the main form's help handler runs.
        If intIdEffet = -1 Then
            Aide.AideMajParametres(ListeModule.ModulePortefeuille.PORT_PORTEFEUILLE, "#Creer")
        Else
            Aide.AideMajParametres(ListeModule.ModulePortefeuille.PORT_PORTEFEUILLE, "#Modifier")
        End If
        General.gfrmMainForm.MainForm_HelpRequested(sender, hlpevent)
    End Sub

#End Region

    Private Sub FormEffet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        ' Images come from a file-based resource set named images in the application directory;
        ' ReleaseAllResources closes it once the three trend images are loaded.
        Dim resources As System.Resources.ResourceManager = System.Resources.ResourceManager.CreateFileBasedResourceManager("images", My.Application.Info.DirectoryPath, Nothing)
        ImageBaisse = CType(resources.GetObject("datagrid_clients_cr_tendance-"), System.Drawing.Image)
        ImageHausse = CType(resources.GetObject("datagrid_clients_cr_tendance+"), System.Drawing.Image)
        ImageStable = CType(resources.GetObject("datagrid_clients_cr_tendance="), System.Drawing.Image)
        resources.ReleaseAllResources()

        'Remplissage du combo des clients existants
        Portefeuille.PortefeuilleRemplirComboClient(objTableCodesClients, cbosCodeClient, blnActiverEventCboSelectChanged)

        RemplirComboCategorie()
        txtMontant.equivalent = gblnAfficherEquivalent
        ' The flag stays False while the combos are filled and preset below and is set True only
        ' after the initial snapshot, so only later changes go through selection-change handling.
        blnActiverEventCboSelectChanged = False 'Temporaire

        ' Modification mode hides the creation buttons, maps Escape to btnAnnuler and prefills the
        ' fields from the existing effect.
        If intIdEffet <> -1 Then
            Me.Text = Traduire("Modification d'effet")
            cbosCodeClient.Visible = False
            txtCodeClient.TabStop = False
            btnEnrEtNouveau.Visible = False
            btnEnrEtNouveau.Visible = False
            btnEnregistrer.Visible = False
            btnNouveau.Visible = False
            btnQuitter.Visible = False
            Me.CancelButton = btnAnnuler

            'Preaffichage des données du compte choisi
            PreRemplirChampsEffet()

            txtMontant.Select()

        Else

            'Preaffichage des données en fonction du cas
            ' Affichage d'un nouveau compte client
            Me.Text = Traduire("Nouvel effet")
            ' Creation mode starts both combos unselected, defaults both dates to today and maps
            ' Escape to btnQuitter.
            txtCodeClient.Visible = False
            btnEnregistrerModif.Visible = False
            btnAnnuler.Visible = False
            Me.CancelButton = btnQuitter
            cbosCodeClient.SelectedIndex = -1
            cbosCompte.SelectedIndex = -1

            cbosCodeClient.Select()
            dtpCreation.DateTime = Today
            dtpEcheance.DateTime = Today

        End If


        'Table des données du compte pour le comparatif de la fermeture de la form
        MAJstrTabDonneesInitialesForm(False)
        ' The initial-data call just above runs after prefilling, so TestEnregistrerCompte later
        ' compares against the loaded values rather than blank fields.
        Afficher()

        blnActiverEventCboSelectChanged = True
        ' The flag starts False, so no combo-leave processing happens until a key is pressed in a
        ' combo.
        blnActiverEventCboLeave = False

        If intIdClientPreremplissage <> -1 Then
            ' A preset client is applied after the selection flag is re-enabled, so choosing it
            ' goes through normal selection handling; focus then moves to the amount.
            cbosCodeClient.SelectedValue = intIdClientPreremplissage
            txtMontant.Select()

        End If

        'FQ N°282 : Sélection par défaut  "En attente" pour le compte prospect-

        If intIdEffet <> -1 Then


            ' Only in modification mode, an account named COMPTE PROSPECT with all-zero RIB parts
            ' is forced to "En attente", and the other three states are disabled.
            If cbosCompte.Text = "COMPTE PROSPECT" _
                    AndAlso txtnumRib1.Text = "00000" _
                    AndAlso txtnumRib2.Text = "00000" _
                    AndAlso txtRib3.Text = "00000000000" _
                    AndAlso txtnumRib4.Text = "00" Then
                radEnAttente.Checked = True
                radAccepte.Enabled = False
                radBillet.Enabled = False
                radNonAccepte.Enabled = False
            End If
        End If


        ' Vérification si saisie adresse complétes est obligatoire
        If gblnSaisieAdresseObligatoire = True Then
            ' The asterisks mark address and postcode/city as required when the global setting
            ' demands complete addresses.
            lblAdresse1.Text = "Adresse *"
            lblCodePostal.Text = "CP- Ville *"
        End If

        'Fiche61704 restrictions profil sur les modules
        'Vérification si le profil en cours peut afficher ou modifier des clients

        If DeCrypter(ConfigXMLSe.GESTION_DES_PROFILS) = "oui" _
        AndAlso DeCrypter(ConfigXMLSe.PROFILSCollection.Item(ConfigXMLSe.RecupIndexProfils(gstrNomUtilisateurProfilEnCours)).INTERDIRE_GESTION_CLIENT) = "oui" _
        AndAlso gblnProfilEnCoursAdministrateur = False Then
            ' Both client panels are disabled only when profile management is on, the current
            ' profile forbids client management and the user is not an administrator; each setting
            ' is decrypted before it is compared with "oui".
            PanelControlClient2.Enabled = False
            PanelControlClient1.Enabled = False

        Else
            'acces aux clients beneficiaires autorise
            PanelControlClient2.Enabled = True
            PanelControlClient1.Enabled = True

        End If

        'Customisation couleurs
        GeneralAfficherForm(Me)
    End Sub

End Class
