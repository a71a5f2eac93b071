Imports System.ComponentModel
Imports System.Windows.Forms
Imports TurboDLL
Imports TurboDLL.AccesModules.ListeModule
Imports System.Drawing
Imports System.Threading
Imports System.Xml.XPath
Imports System.Data.SqlClient
Imports TurboDLL.CofaceRating
Imports TurboDLL.ModuleCR
Imports TurboDLL.ModuleWeb

Partial Public Class FormEffet
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Déclarations des variables, énumérations"

    'Table contenant la liste des clients (doit être globale pour être lue par le timer)

    'Sert à déclarer les couleurs de verrouillages ou de liens entre les champs

    'Variable permettant d'activer ou non l'événement "SelectedValueChanged" des combobox

    'Tableau contenant les données initiales du formulaire. Il est rempli lors de la création du formulaire.
    'La position 0 contient le code client et la position 1 contient le rib

    'Id de l'effet sur lequel on bosse

    'Id du client sur lequel on bosse

    'Id du RIB sur lequel on bosse

    'Permet de dire au formulaire principal de

    'Contient le code postal initial du tiers 
    'Permet de gérer les événements 

    ' Indique si on clique sur le bouton "Nouveau" 
    ' Permet de vérifier si à la sortie du fichier on a bien enregistré la fois d'avant, etc...

    ' Permet de gérer le verrouillage et dévérouillage

    'Libellé de la banque initial

    'Rappel du SIREN quand on charge l'élément 

    'Stocke l'effet

#End Region

    'Enumarations qui trouvent leur place uniquement sur cette form
#Region "Déclarations des énumérations"
    Private Enum enumEtatForcage
        AUCUN
        VERROUILLE
        DEVERROUILLE
    End Enum

#End Region

#Region "Gestion du form"

    ''' <summary>
    ''' Closing handler. With OK it validates and saves; with Cancel it compares the fields with
    ''' strTabDonneesInitialesForm and asks before losing changes. A Yes answer to that question
    ''' jumps back into the OK path while DialogResult is still Cancel.
    ''' </summary>
    Private Sub FormClient_Closing(ByVal sender As Object, ByVal e As CancelEventArgs) Handles Me.Closing

        Dim intValidationChamps As Integer

        Dim strDonneesFormFin() As String
        Dim intDonnees As Integer
        Dim intNbDonnees As Integer

        Dim result As MsgBoxResult


#Region "Enregistrement"

        'Si on quitte le formulaire en cliquant sur OK 
        If Me.DialogResult = DialogResult.OK Then

' Target of the GoTo from the Cancel branch, so "Yes" to the discard prompt runs the same
' validation and save as OK.
Enregistrement:
            'Faire les vérifications d'usage avant
            intValidationChamps = TestValidationChamps()

            ' TestValidationChamps returns -1 when the user escaped, a message number above 0 for
            ' an invalid field, and 0 when valid. On -1 nothing is cancelled, so the form closes
            ' and blnNouveau is left as it was.
            If intValidationChamps = -1 Then

                'Si l'utilisateur a fait ESCAPE
                Exit Sub

            ElseIf intValidationChamps > 0 Then

                'Affichage de l'erreur
                AlerteAfficherMessage(intValidationChamps, "", "", "")

                ' Keeps the form open so the user can correct the field named by the message.
                e.Cancel = True

            Else

                'Si la coface Rating est activée
                If gintActiverCofaceRating = 1 Then

                    'Si le test est faux alors on empêche la ferneture du formulaire
                    If (TestValidationCoface() = False) Then
                        ' The form stays open and blnNouveau is cleared, so a later OK only saves
                        ' unless save-and-new is clicked again.
                        e.Cancel = True
                        blnNouveau = False
                        Exit Sub
                    End If

                End If

                'Sauvegarde des variables d'identification de la personne
                If (Not Enregistrer()) Then

                    'Le formulaire sera fermé par le gestionnaire 
                    e.Cancel = True

                Else

                    'Stockage de l'identifiant client dans une variable globale pour remettre le focus une fois qu'on est revenu
                    ' sur le formulaire de portefeuille
                    ' On se rappelle de l'identifiant du client si on a fait une modif sur le client 
                    ' On se rappelle toujours du client car la recherche d'effet se base uniquement sur l'identifiant du client
                    If gstrNoeudSelectionne = ModulePortefeuille.PORT_PORTEFEUILLE Then
                        ' The id to refocus depends on the portfolio node: the bill id for the
                        ' portfolio node, the client id for the clients node. Any other node
                        ' leaves gintIdElementSelectionne unchanged.
                        gintIdElementSelectionne = intIdEffet
                    ElseIf gstrNoeudSelectionne = ModulePortefeuille.PORT_CLIENTS Then
                        gintIdElementSelectionne = intIdClient
                    End If

                    'Si c'est une création on relance le formulaire
                    If blnNouveau Then

                        'Sauvegarde de l'identifiant du client
                        Dim intTempIdClient As Integer = intIdClient

                        'Créer un objet effet
                        effet = New ClsEffet(Me, intIdCompte, intIdClient, -1)

                        'Vider le combo des codes tiers 
                        Portefeuille.PortefeuilleRemplirComboClient(objTableCodesClients, cbosCodeClient, blnActiverEventCboSelectChanged)

                        'Vider le combo des catégories commerciale
                        'Ceci afin de mettre le focus sur la bonne Forme de Vente, en effet aucune n'est selectionné initiallement
                        RemplirComboCategorie()

                        'Après une création, on remet les champs à blanc
                        ViderChamps(True)

                        'Met le focus sur la société
                        cbosCodeClient.Focus()

                        'MAJ des données initiales
                        MAJstrTabDonneesInitialesForm(False)

                        PreRemplirChampsEffet(effet, True)

                        'Bloque la fermeture du formulaire
                        If Equals(cbosCodeClient.BackColor, couleurVerr) Then
                            If Equals(cbosCompte.BackColor, couleurVerr) Then
                                txtMontant.Focus()
                            Else
                                'Met le focus sur le code du sous-compte 
                                cbosCompte.Focus()
                            End If
                        Else
                            cbosCodeClient.Focus()
                        End If
                        ' After a successful save-and-new, the form stays open on a blank bill
                        ' instead of closing.
                        e.Cancel = True

                    End If

                    'MAJ de la ligne de recherche et du filtre
                    RechercheMAJPanelRecherche(False, Nothing, False, True)

                    'Coface Service Rating
                    If gintActiverCofaceRating = 1 Then

                        'Si le siren est différent on lance la requête automatique 
                        If Not (txtnumSiren.Text = "" Or txtnumSiren.Text = strSirenTampon) Then

                            'Si Ellisphere a été installé
                            If gblnEllisphereFonctionnel = True Then

                                ' When Ellisphere works it takes precedence over CofaceRating1,
                                ' and only the SIREN is passed.
                                Call ModuleEllisphere.EllisphereSynchroUnitaire(gintSocieteSelectionne, _
                                                                        Nothing, _
                                                                        Nothing, _
                                                                        Nothing, _
                                                                        Nothing, _
                                                                        txtnumSiren.Text, _
                                                                        False)
                            Else
                                CofaceRating1.LancementCofaceRating(txtnumSiren.Text)
                            End If

                        End If

                    End If

                End If

            End If

            'Si c'est un bouton quitter
        ElseIf Me.DialogResult = DialogResult.Cancel Then

            ' -1 means no change was found. Any other value is the message number shown in the
            ' discard prompt: 7200 while creating, 7106 for an existing bill.
            intNbDonnees = -1

            'MAJ de tableau de données en sortie
            ReDim strDonneesFormFin(27)
            ' SelectedValue can be Nothing. In VB string comparison Nothing equals "", so an empty
            ' combo and an empty snapshot entry count as unchanged.
            strDonneesFormFin(0) = cbosCodeClient.SelectedValue
            strDonneesFormFin(1) = txtCodeClient.Text
            strDonneesFormFin(2) = txtRaisonSociale.Text
            strDonneesFormFin(3) = cbosCompte.SelectedValue
            strDonneesFormFin(4) = txtnumRib1.Text
            strDonneesFormFin(5) = txtnumRib2.Text
            strDonneesFormFin(6) = txtRib3.Text
            strDonneesFormFin(7) = txtnumRib4.Text
            strDonneesFormFin(8) = txtAdresse1.Text
            strDonneesFormFin(9) = txtAdresse2.Text
            strDonneesFormFin(10) = txtnumCodePostal.Text
            strDonneesFormFin(11) = cboVilles.SelectedValue
            strDonneesFormFin(12) = txtVille.Text
            strDonneesFormFin(13) = txtnumTelephone.Text
            strDonneesFormFin(14) = txtMail.Text
            strDonneesFormFin(15) = txtnumSiren.Text
            strDonneesFormFin(16) = txtMontant.getMontant
            strDonneesFormFin(17) = dtpCreation.DateTime
            strDonneesFormFin(18) = txtEcheance.Text
            strDonneesFormFin(19) = dtpEcheance.Text
            strDonneesFormFin(20) = chkEffetVue.Checked
            strDonneesFormFin(21) = radEnAttente.Checked
            strDonneesFormFin(22) = radAccepte.Checked
            strDonneesFormFin(23) = radBillet.Checked
            strDonneesFormFin(24) = radNonAccepte.Checked
            strDonneesFormFin(25) = txtRefTireur.Text
            strDonneesFormFin(26) = txtRefTire.Text
            strDonneesFormFin(27) = cbosCategorie.SelectedValue

            'Si c'est une création 
            If intIdEffet = -1 Then

                'A chaque champ, on compare le contenu de la form avec le tableau

                For intDonnees = 0 To strDonneesFormFin.Length - 1

                    'Saut des champs de dates dans la comparaison
                    If Not intDonnees = 17 And Not intDonnees = 18 And Not intDonnees = 19 Then

                        'Si le montant a été modifié
                        If strTabDonneesInitialesForm(16) <> strDonneesFormFin(16) Then

                            If strTabDonneesInitialesForm(intDonnees) <> strDonneesFormFin(intDonnees) Then

                                'Une modif sur le tableau donc on sort et on considère que l'utilisateur a modifié le tableau en saisissant des données
                                intNbDonnees = 7200
                                Exit For

                            End If
                        Else

                            If strTabDonneesInitialesForm(intDonnees) <> strDonneesFormFin(intDonnees) Then

                                'Une modif sur le tableau donc on sort et on considère que l'utilisateur a modifié le tableau en saisissant des données
                                intNbDonnees = 7200
                                Exit For

                            End If
                        End If

                    End If

                Next

                'Si la date n'est pas celle du jour
                If Not FormaterDate(dtpCreation.DateTime, False) = FormaterDate(Date.Now, False) Then
                    intNbDonnees = 7200
                End If

                'Si l'effet est vu 
                If chkEffetVue.Checked = True Then
                    intNbDonnees = 7200
                Else
                    'Test si les dates d'échéances ont changé 
                    'Si la date n'est pas celle du jour
                    If Not FormaterDate(dtpEcheance.DateTime, False) = FormaterDate(Date.Now, False) Then
                        intNbDonnees = 7200
                    End If

                End If

            Else

                'A chaque champ, on compare le contenu de la form avec le tableau

                For intDonnees = 0 To strDonneesFormFin.Length - 1

                    'Saut des champs de dates dans la comparaison
                    If Not intDonnees = 17 And Not intDonnees = 18 And Not intDonnees = 19 Then

                        'Si le montant a été modifié
                        If strTabDonneesInitialesForm(16) <> strDonneesFormFin(16) Then

                            'Une modif sur le tableau donc on sort et on considère que l'utilisateur a modifié le tableau en saisissant des données
                            intNbDonnees = 7106
                            Exit For

                        Else

                            If strTabDonneesInitialesForm(intDonnees) <> strDonneesFormFin(intDonnees) Then

                                'Une modif sur le tableau donc on sort et on considère que l'utilisateur a modifié le tableau en saisissant des données
                                intNbDonnees = 7106
                                Exit For

                            End If

                        End If

                    End If

                Next


                'Si l'effet est visible
                If chkEffetVue.Checked = False And strTabDonneesInitialesForm(20).ToString = "False" Then

                    'Si le champ date a été modifié
                    If Not strTabDonneesInitialesForm(17) = strDonneesFormFin(17) Then
                        intNbDonnees = 7106
                    End If

                ElseIf chkEffetVue.Checked = True And strTabDonneesInitialesForm(20).ToString = "False" Then
                    'Pass de vue à non vu 
                    intNbDonnees = 7106

                ElseIf chkEffetVue.Checked = False And strTabDonneesInitialesForm(20).ToString = "True" Then

                    intNbDonnees = 7106

                End If

            End If

            ' Yes saves through Enregistrement, No lets the form close and drop the input, and any
            ' other answer keeps it open with focus on the client combo.
            If Not intNbDonnees = -1 Then
                'Alerte "Etes-vous sûr de vouloir quitter ? Les données que vous avez saisie seront perdues (Oui\Non\Annuler)"
                result = AlerteAfficherMessage(intNbDonnees, "", "", "")

                ' Repaints the area the message box covered before the save starts.
                Me.Refresh()

                Select Case result
                    Case MsgBoxResult.Yes
                        'On lance la routine de test et d'enregistrement
                        GoTo Enregistrement
                    Case MsgBoxResult.No
                        'Ne rien faire
                    Case Else
                        e.Cancel = True
                        cbosCodeClient.Focus()
                End Select
            End If

        End If

        ' Reached on every path except the early exits, so the save-and-new flag lasts for one
        ' closing attempt only.
        blnNouveau = False

#End Region

    End Sub

    'A la sortie du combobox
    Private Sub cbosCode_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosCodeClient.SelectedIndexChanged

        ' The flag is turned off while the combo is changed in code, so those changes do not run
        ' this handler again.
        If blnActiverEventCboSelectChanged Then

            'On ne veut pas l'événement leave
            blnActiverEventCboLeave = False

            'Gestion cas particulier#: Lorsque le combo est trié : Si le dernier élément est sélectionné, alors on vide les champs
            blnAjouterClientASocieteSelectionnee = False

            ' Per the existing note, the last item of the sorted list, or no selection, means a
            ' new client. At least two items are needed so that a single real client is not taken
            ' for it.
            If ((cbosCodeClient.Items.Count >= 2 And cbosCodeClient.SelectedIndex = cbosCodeClient.Items.Count - 1) Or cbosCodeClient.SelectedIndex = -1) Then

                ViderChamps(True)

                'MAJ des données initiales
                MAJstrTabDonneesInitialesForm(False)

            Else

                'Vérification des droits d'accès de l'utilisateur
                blnModifAutorisee = ConnexionVerouillerDeverouillerElement(gintIdUtilisateur, CInt(cbosCodeClient.SelectedValue), intIdClient, 0, 0, gintSocieteSelectionne, 0, 0, ListeTypeElement.TYPE_CLIENT, -1, -1)

                ' When access is refused, message 8600 is shown and the combo is set back to
                ' intIdClient below.
                If blnModifAutorisee Then

                    'Vider les champs
                    ViderChamps(False)

                    'Remplir tous les champs
                    Dim retour As Integer = RemplirChampsClient(CInt(cbosCodeClient.SelectedValue))

                    ' A non-zero return skips the revert below and goes straight to FinSelection.
                    If retour = 0 Then

                        blnModifAutorisee = ConnexionVerouillerDeverouillerElement(gintIdUtilisateur, intIdClient, CInt(cbosCodeClient.SelectedValue), 0, 0, gintSocieteSelectionne, 0, 0, ListeTypeElement.TYPE_CLIENT, -1, -1)

                    Else

                        'MAJ des données initiales
                        MAJstrTabDonneesInitialesForm(False)

                        GoTo FinSelection

                    End If

                Else
                    AlerteAfficherMessage(8600, "", "", "")
                End If

                'Change l'identifiant du client sinon il ne met pas à jour
                blnActiverEventCboSelectChanged = False
                cbosCodeClient.SelectedValue = intIdClient

                ' -1 matches no item, so the text left in the combo is cleared.
                If intIdClient = -1 Then
                    cbosCodeClient.ResetText()
                End If

                blnActiverEventCboSelectChanged = True

                cbosCodeClient.Focus()

            End If

FinSelection:
            'Bricoles pour spécifier au champ que l'on autorise la saisie de texten 
            'non selectionné dans la liste
            If cbosCodeClient.Focused = True Then
                ' Moves the caret to the end so typing adds to the text instead of replacing the
                ' selected part. This lets the user enter a code that is not in the list.
                cbosCodeClient.SelectionStart = cbosCodeClient.Text.Length
            End If

        End If

    End Sub 'A la sortie du combobox

    Private Sub cbosCode_leave(ByVal sender As Object, ByVal e As EventArgs) Handles cbosCodeClient.Leave

        ' Turned off before any work, so one Leave is handled at most once per arming.
        If blnActiverEventCboLeave Then

            blnActiverEventCboLeave = False

            'Gestion cas particulier#: Lorsque le combo est trié : Si le dernier élément est sélectionné, alors on vide les champs
            blnAjouterClientASocieteSelectionnee = False

            ' An empty combo or the "Nouveau....." entry clears everything. Any other text is a
            ' code not in the list and starts a new client.
            If cbosCodeClient.Text = "" Or cbosCodeClient.Text = "Nouveau....." Then

                ViderChamps(True)

                'MAJ des données initiales
                MAJstrTabDonneesInitialesForm(False)

            Else
                'Vider les champs
                ViderChamps(False)

                ' The locks held by this user are released before intIdClient is dropped, so the
                ' former client does not stay locked.
                ConnexionLiberrerElements(gintIdUtilisateur, True)
                intIdClient = -1

                txtRaisonSociale.Focus()

                'MAJ des données initiales
                MAJstrTabDonneesInitialesForm(False)

            End If


        End If

    End Sub

#Region "Compte"

    Private Sub cbosCompte_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosCompte.SelectedIndexChanged

        If blnActiverEventCboSelectChanged Then

            'On ne veut pas l'événement leave
            blnActiverEventCboLeave = False

            ' Same rule as the client combo: the last item or no selection means a new account.
            If (cbosCompte.Items.Count >= 2 And cbosCompte.SelectedIndex = cbosCompte.Items.Count - 1) Or cbosCompte.SelectedIndex = -1 Then

                ViderChampsCompte(True)

                'MAJ des données initiales
                MAJstrTabDonneesInitialesForm(True)

            Else

                RemplirChampsCompte(cbosCompte.SelectedIndex)

                'MAJ des données initiales
                MAJstrTabDonneesInitialesForm(True)

            End If

            'Bricoles pour spécifier au champ que l'on autorise la saisie de texten 
            'non selectionné dans la liste
            If cbosCompte.Focused = True Then
                cbosCompte.SelectionStart = cbosCompte.Text.Length
            End If

        End If

    End Sub 'A la sortie du combobox

    Private Sub cbosCompte_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles cbosCompte.Leave

        If blnActiverEventCboLeave Then

            blnActiverEventCboLeave = False

            'Si il n'y a pas d'élément sélectionné dans le Combo, alors on vide les champs
            If cbosCompte.Text = "" Or cbosCompte.Text = "Nouveau....." Then

                'Si la chaine est vide et qu'on est pas en phase de rappel de RIB 
                If (cbosCompte.Text = "" And Not blnMajRIB) Then

                    Exit Sub

                End If

                ViderChampsCompte(True)

                'MAJ des données initiales
                MAJstrTabDonneesInitialesForm(True)

            Else
                'Vider les champs
                If blnMajRIB Then

                    ViderChampsCompte(False)

                    'MAJ des données initiales
                    MAJstrTabDonneesInitialesForm(True)

                End If

            End If

        End If

    End Sub

#End Region

    'Permet de passer d'un champ numérique rib à un autre
    Private Sub Rib_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtnumRib4.KeyDown, txtnumRib2.KeyDown, txtRib3.KeyDown

        ' KeyDown on fields 2 to 4 moves back. The first field has no previous one, so it is not
        ' hooked.
        GeneralRIBSelectionChampPrecedent(sender, e)

    End Sub

    Private Sub Rib_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtnumRib1.KeyUp, txtnumRib2.KeyUp, txtRib3.KeyUp

        ' KeyUp on fields 1 to 3 moves forward. The last field has no next one, so it is not
        ' hooked.
        GeneralRIBSelectionChampSuivant(sender, e)

    End Sub

    'Affichage de banques et de sous compte
    Private Sub txtnumRib1_2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtnumRib1.Leave, txtnumRib2.Leave

        ' The bank and branch lookup needs both of the first two RIB fields, so it runs when
        ' either one is left.
        GeneralRecupererBanqueAgence(txtnumRib1.Text, txtnumRib2.Text, objTableClient, _
                                  "DOC_AGENCE", strLibelleCompteInitial, _
                                  cbosCompte, blnMajRIB, Me.blnActiverEventCboSelectChanged, Nothing)

    End Sub

    'Gérer l'événement sur la checkbox 
    Private Sub chkEffetVue_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkEffetVue.CheckedChanged
        ' A bill "à vue" takes its due date from txtEcheance instead of the date picker. Only one
        ' of the two is visible at a time.
        If chkEffetVue.Checked = True Then
            'Echéance
            txtEcheance.Visible = True
            dtpEcheance.Visible = False
        Else
            txtEcheance.Visible = False
            dtpEcheance.Visible = True
        End If

        ' Focus goes to the checked status option, or to radAccepte when none is checked, so
        ' keyboard entry goes on from the status group.
        If radAccepte.Checked Then
            radAccepte.Focus()
        ElseIf radBillet.Checked Then
            radBillet.Focus()
        ElseIf radEnAttente.Checked Then
            radEnAttente.Focus()
        ElseIf radNonAccepte.Checked Then
            radNonAccepte.Focus()
        Else
            radAccepte.Focus()

        End If

    End Sub

    'Clic sur le bouton enregistrer et nouveau
    Private Sub btnEnrEtNouveau_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEnrEtNouveau.Click
        ' Only sets the flag; the closing handler reads it after a successful save.
        blnNouveau = True
    End Sub

    'Clic sur le bouton Nouveau (événement appelé par le formulaire mére)
    Private Sub btnNouveau_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNouveau.Click

        'Vider le combo des codes tiers 
        Portefeuille.PortefeuilleRemplirComboClient(objTableCodesClients, cbosCodeClient, blnActiverEventCboSelectChanged)

        'Vider le combo des codes compte
        objTableClient = Nothing
        ' A Nothing DataSource empties the account list until a client is chosen.
        cbosCompte.DataSource = objTableClient
        lblCompte.Text = Traduire("Domiciliation *")

        'Après une création, on remet les champs à blanc
        ViderChamps(True)

        'MAJ des données initiales
        MAJstrTabDonneesInitialesForm(False)

        'Met le focus sur la société
        cbosCodeClient.Focus()

        ' Turned on last, so refilling and clearing the combos above do not count as user
        ' selections.
        blnActiverEventCboSelectChanged = True

    End Sub

    'Affichage des villes dans une listbox
    Private Sub txtnumCodePostal_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles txtnumCodePostal.Leave

        GeneralRecuperVilleEtAfficherListe(txtnumCodePostal.Text, cboVilles, txtVille, strCodePostalInitial, Me)

    End Sub

    'A la sortie du combobox : recopie dans le champ ville
    Private Sub cboVilles_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboVilles.Leave

        ' Copies the chosen or typed city text, including text not in the list.
        txtVille.Text = cboVilles.Text

    End Sub

#End Region

End Class
