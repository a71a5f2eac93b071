' Runs the client form's load and close and handles its code, account and bank-detail fields. Load
' fills the client combo, adapts the layout to the coface switch, then either loads the client in
' intIdClient or sets up a blank new-client form. The flags blnActiverEventCboSelectChanged and
' blnActiverEventCboLeave gate the combo handlers, so values the code sets itself do not re-run
' their logic. Closing with OK validates and saves the client. Closing with Cancel compares the
' current fields against the donnees or donneesBase arrays and asks about unsaved changes. Picking
' a client in the combo first requests an edit lock through
' ConnexionVerouillerDeverouillerElement.
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.General
Imports TurboDLL.GestionFichierXML.ConfigXMLSe
Imports TurboDLL.GestionLogs

Partial Public Class FormClient
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Déclaration des variables"

#End Region

#Region "Contrôles"

#End Region

#Region "Form actions"

    ''' <summary>
    ''' Order matters here: the selection flag is turned off before SelectedValue is set, and back
    ''' on only after SauvegarderDonnees, so loading the form never runs the combo handler's lock
    ''' and reload logic.
    ''' </summary>
    Private Sub formclient_load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Création du gestionnaire de ressources permettant de charger les images depuis un fichierdans le répertoire SuiteEntreprise (permet de modifier les images)
        Dim rm As System.Resources.ResourceManager = System.Resources.ResourceManager.CreateFileBasedResourceManager("images", My.Application.Info.DirectoryPath, Nothing)
        ImageBaisse = My.Resources.nav_down_right_red
        ImageHausse = My.Resources.nav_up_right_green
        ImageStable = My.Resources.nav_right_blue

        PortefeuilleRemplirComboClient(objTableCodesClients, cbosCodeClient, blnActiverEventCboSelectChanged)

        'si le coface est activé alors laisser le bouton coface
        btnCoface2.Visible = False
        btnCoface2.BackColor = ColorTranslator.FromHtml("#D61818")

        blnActiverEventCboSelectChanged = False
        If gintActiverCofaceRating = 1 Then
            pnlCoface.Visible = True
            btnCoface.Visible = True
        Else
            'sinon, on élargit pour la gestion des comptes bancaires du clients 

            gbxClient.Size = New Size(gbxClient.Width - btnSupprimerClient.Width, gbxClient.Height - pnlClientEasy.Height)
            gbxCompte.Size = New Size(gbxCompte.Width - btnSupprimerClient.Width, gbxCompte.Height)
            pnlClient4.Size = New Size(pnlClient4.Width - btnSupprimerClient.Width, pnlClient4.Height)
            pnlCoface.Visible = False
            btnCoface.Visible = False
            pnlClientEasy.Visible = False
            lblTextExplicatif.Visible = False
            ' The form shrinks by the same width and height as gbxClient, so the hidden coface and
            ' easy panels leave no gap; a 900x700 form with an 80-wide delete button and a 60-high
            ' easy panel becomes 820x640.
            Me.Size = New Size(Me.Width - btnSupprimerClient.Width, Me.Height - pnlClientEasy.Height)
            PanelControl3.Size = New Size(pnlClient1.Width + btnNouveauClient.Width, PanelControl3.Height)

        End If
        ' Stays disabled until the code combo holds text; both combo handlers re-enable it then.
        btnCoface.Enabled = False

        ' An intIdClient of -1 means a new client is being created.
        If intIdClient <> -1 Then
            Me.Text = Traduire("Modification d'un client")

            ' The handler's main block is skipped while the flag is off, so the fields are filled
            ' explicitly on the next line; only its closing block runs, which enables btnCoface
            ' when the combo shows text.
            cbosCodeClient.SelectedValue = intIdClient
            RemplirChampsClient(cbosCodeClient.SelectedValue)
        Else
            Me.Text = Traduire("Nouveau client")
            cbosCodeClient.SelectedIndex = -1
            cbosCompte.SelectedIndex = -1
            lblEncours2.Text = Traduire("Pas d'encours")
        End If


        SauvegarderDonnees(False)

        ' From here on, user selections in the combos run their full handlers, while the Leave
        ' handlers stay inactive until something sets their flag again.
        blnActiverEventCboSelectChanged = True
        blnActiverEventCboLeave = False

        'modif du 07/01/2016 : les champs adresse1 et cp en saisie obligatoire
        If gblnSaisieAdresseObligatoire = True Then
            ' The asterisk marks the address and postcode as mandatory only on the new-client
            ' form.
            lblAdresse1.Text = "Adresse *"
            lblCodePostal.Text = "CP- Ville *"
            If intIdClient <> -1 Then
                lblAdresse1.Text = "Adresse"
                lblAdresse2.Text = "Complément"
                lblCodePostal.Text = "CP- Ville"
            End If
        End If

        ' The beneficiary panels are locked only when profile management is on, the current
        ' profile forbids client management and the user is not an administrator; any other case
        ' enables them.
        If DeCrypter(GESTION_DES_PROFILS) = "oui" AndAlso DeCrypter(PROFILSCollection(RecupIndexProfils(gstrNomUtilisateurProfilEnCours)).INTERDIRE_GESTION_CLIENT) = "oui" AndAlso gblnProfilEnCoursAdministrateur = False Then
            PanelControlBeneficiaire1.Enabled = False
            PanelControlBeneficiaire2.Enabled = False
            PanelControlBeneficiaire3.Enabled = False
            PanelControlBeneficiaire4.Enabled = False
            PanelControlBeneficiaire5.Enabled = False
        Else

            PanelControlBeneficiaire1.Enabled = True
            PanelControlBeneficiaire2.Enabled = True
            PanelControlBeneficiaire3.Enabled = True
            PanelControlBeneficiaire4.Enabled = True
            PanelControlBeneficiaire5.Enabled = True

        End If

        ' Called last, once sizes and visibility are final.
        GeneralAfficherForm(Me)

    End Sub

    Private Sub FormClient_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        Dim intRet As Integer 'Retour validation champs
        Dim intRetMessageBox As MsgBoxResult 'Réponse de la demande de sauvegarde
        Dim donneesFermeture() As String 'Données du client à la fermeture
        Dim i, intIndexModif As Integer 'Boucles et indicateur de modif
        Dim intIdClientVerrouille As Integer
        Dim strRIBConcatene As String

        If Me.DialogResult = System.Windows.Forms.DialogResult.OK Then 'Enregistrer

1:
            ' Label 1 is also reached from the Cancel branch when the user agrees to save. Any
            ' nonzero result is an error code, which is shown to the user and keeps the form open.
            intRet = TestValidationChamps()

            'CONTROLE DES CHAMPS OBLIGATOIRES
            If intRet Then
                'Si erreur détectée, affichage du message à l'utilisateur
                AlerteAfficherMessage(intRet, "", "", "")
                e.Cancel = True
            Else
                'Enregistrer les modifs dans la base
                If Enregistrer() = False Then
                    e.Cancel = True
                Else
                    ' blnIsModif picks between an insert and an update log entry, both worded with
                    ' the company name and the client code.
                    If Not blnIsModif Then
                        GestionLog.InsertLog(Traduire("Portefeuille"), CodeActionLog.INSERT, TypeElementLog.CLIENT, "", True, Nothing, True, Nothing, Nothing, Traduire("Création du client") & " """ & txtRaisonSociale.Text & """ (" & cbosCodeClient.Text & ") " & Traduire("dans la société") & " """ & gstrSocieteSelectionne & """", True, Nothing, Nothing)
                    Else
                        GestionLog.InsertLog(Traduire("Portefeuille"), CodeActionLog.UPDATE, TypeElementLog.CLIENT, "", True, Nothing, True, Nothing, Nothing, Traduire("Modification du client") & " """ & txtRaisonSociale.Text & """ (" & cbosCodeClient.Text & ") " & Traduire("dans la société") & " """ & gstrSocieteSelectionne & """", True, Nothing, Nothing)
                    End If

                    ' The saved client's id is published before the search panel is refreshed.
                    gintIdElementSelectionne = intIdClient

                    RechercheMAJPanelRecherche(False, Nothing, False, True)
                    ' In new-client mode a successful save does not close the form: the combo is
                    ' refilled, the fields are cleared and the close is cancelled so the next
                    ' client can be typed.
                    If blnNouveau Then
                        If Equals(cbosCodeClient.BackColor, couleurVerr) Then
                            intIdClientVerrouille = intIdClient
                        End If

                        PortefeuilleRemplirComboClient(objTableCodesClients, cbosCodeClient, blnActiverEventCboSelectChanged)
                        ViderChamps(True)
                        SauvegarderDonnees(False)
                        cbosCodeClient.Focus()
                        e.Cancel = True
                    End If

                End If
            End If


        ElseIf Me.DialogResult = System.Windows.Forms.DialogResult.Cancel Then

            'Annuler

            'Test Sauvegarde (test déclenché sur caractère différent du FileSep)
            strRIBConcatene = txtnumRib1.Text & txtnumRib2.Text & txtRib3.Text & txtnumRib4.Text

            ' Twelve values in a fixed order, with the four RIB parts joined into index 11. The
            ' order must match the donnees and donneesBase arrays compared below.
            donneesFermeture = New String() {cbosCodeClient.Text, txtRaisonSociale.Text, txtAdresse1.Text, txtAdresse2.Text, txtnumCodePostal.Text,
                                             txtVille.Text, txtnumTelephone.Text, txtnumSiren.Text, txtRefTire.Text, txtMail.Text,
                                             cbosCompte.Text, strRIBConcatene}
            i = 0
            intIndexModif = -1

            'Contrôle si le client est une nouvelle fiche
            If intIdClient = -1 Then
                ' A new client is compared with donneesBase and an existing one with donnees. The
                ' first difference stops the loop; for example, an edited town stops it at index 5
                ' with code 7102 for an existing client.
                For i = 0 To 11
                    If donneesBase(i) <> donneesFermeture(i) Then
                        intIndexModif = 7200
                        Exit For
                    End If
                Next
            Else
                'Donnees(0) correspond au Code Client
                For i = 0 To 11
                    If donnees(i) <> donneesFermeture(i) Then
                        intIndexModif = 7102
                        Exit For
                    End If
                Next
            End If

            If intIndexModif <> -1 Then

                'S'il y a eu des modifications sur la fiche client 
                intRetMessageBox = AlerteAfficherMessage(intIndexModif, "", "", "")
                Refresh()

                ' Yes jumps back to label 1 to validate and save as if OK had been pressed, No
                ' lets the form close, and any other answer keeps it open.
                Select Case intRetMessageBox
                    Case MsgBoxResult.Yes 'retour au test de validation des champs
                        GoTo 1

                    Case MsgBoxResult.No 'On quitte la fiche 
                    Case Else 'On ne quitte pas la fiche
                        e.Cancel = True
                End Select
            End If
        End If
        ' Cleared at the end of every closing pass, including passes whose close was cancelled
        ' above.
        blnNouveau = False

    End Sub

#End Region

#Region "Boutons et Combos"

    Private Sub cbosCode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbosCodeClient.SelectedIndexChanged
        If blnActiverEventCboSelectChanged Then
            blnActiverEventCboLeave = False
            blnAjouterClientASocieteSelectionnee = False

            ' And binds tighter than Or, so this reads as (at least two items and the last one
            ' selected) or nothing selected; with 5 items, index 4 or -1 clears the fields and
            ' index 2 loads a client.
            If cbosCodeClient.Items.Count >= 2 And cbosCodeClient.SelectedIndex = cbosCodeClient.Items.Count - 1 Or cbosCodeClient.SelectedIndex = -1 Then
                ViderChamps(True)
                SauvegarderDonnees(False)
            Else
                'Demander verrouillage
                blnModifAutorisee = ConnexionVerouillerDeverouillerElement(gintIdUtilisateur, cbosCodeClient.SelectedValue, intIdClient, 0, 0, gintSocieteSelectionne, 0, 0, ListeTypeElement.TYPE_CLIENT, -1, -1)
                If blnModifAutorisee Then
                    ViderChamps(False)
                    'modif temporaire pour afficher une fiche client selon un ID et non pas séquentiellement
                    Dim intRetRemplirChampsClient As Integer
                    ' A nonzero result refreshes the saved state and jumps to FinSelection, which
                    ' keeps the new selection and skips the revert below.
                    intRetRemplirChampsClient = RemplirChampsClient(cbosCodeClient.SelectedValue)
                    If intRetRemplirChampsClient Then
                        SauvegarderDonnees(False)
                        GoTo FinSelection
                    End If
                    ' A zero result makes a second lock call with the two ids swapped, then falls
                    ' through to reset the combo to intIdClient.
                    blnModifAutorisee = ConnexionVerouillerDeverouillerElement(gintIdUtilisateur, intIdClient, cbosCodeClient.SelectedValue, 0, 0, gintSocieteSelectionne, 0, 0, ListeTypeElement.TYPE_CLIENT, -1, -1)
                Else
                    ' A refused lock shows message 8600, and the combo is then put back on the
                    ' previous client.
                    AlerteAfficherMessage(8600, "", "", "")
                End If

                ' The flag is off while SelectedValue is restored, so the change does not re-enter
                ' this handler.
                blnActiverEventCboSelectChanged = False
                cbosCodeClient.SelectedValue = intIdClient
                If intIdClient = -1 Then
                    ' With no client held there is no matching value to select, so the text is
                    ' cleared.
                    cbosCodeClient.ResetText()
                End If
                blnActiverEventCboSelectChanged = True
                cbosCodeClient.Focus()
            End If

FinSelection:
            If cbosCodeClient.Focused Then
                ' Puts the caret after the code so further typing appends to it.
                cbosCodeClient.SelectionStart = cbosCodeClient.Text.Length
            End If
        End If

        ' Runs whatever the flag's value, keeping btnCoface in step with the combo text.
        If cbosCodeClient.Text <> "" Then
            btnCoface.Enabled = True
        Else
            btnCoface.Enabled = False
        End If

    End Sub

    Private Sub cbosCode_leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbosCodeClient.Leave

        ' The flag is reset at once, so each Leave acts at most once until something sets it
        ' again.
        If blnActiverEventCboLeave Then
            blnActiverEventCboLeave = False
            blnAjouterClientASocieteSelectionnee = False

            'Si aucune valeur alors on efface
            If cbosCodeClient.Text = "" Or cbosCodeClient.Text = "Nouveau....." Then

                ' An empty code or the "Nouveau....." text clears everything.
                ViderChamps(True)
                SauvegarderDonnees(False)

            Else
                ' Typed text that does not pick a listed client releases this user's locks and
                ' resets intIdClient to -1, so the typed code becomes a new client; focus moves to
                ' the company name.
                ViderChamps(False)
                ConnexionLiberrerElements(gintIdUtilisateur, True)
                intIdClient = -1
                txtRaisonSociale.Focus()
                SauvegarderDonnees(False)
            End If
        End If

        If cbosCodeClient.Text <> "" Then
            btnCoface.Enabled = True
        Else
            btnCoface.Enabled = False
        End If
    End Sub

    Private Sub cbosCompte_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbosCompte.SelectedIndexChanged
        If blnActiverEventCboSelectChanged Then
            blnActiverEventCboLeave = False


            ' Same rule as the client combo: the last item of two or more, or no selection, clears
            ' the account fields, and any other index fills them from that index.
            If cbosCompte.Items.Count >= 2 And cbosCompte.SelectedIndex = cbosCompte.Items.Count - 1 Or cbosCompte.SelectedIndex = -1 Then
                ViderChampsCompte(True)
                SauvegarderDonnees(True)
            Else
                RemplirChampsCompte(cbosCompte.SelectedIndex)
                SauvegarderDonnees(True)

            End If


            If cbosCompte.Focused Then
                cbosCompte.SelectionStart = cbosCompte.Text.Length
            End If
        End If
    End Sub

    Private Sub cbosCompte_leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbosCompte.Leave

        If blnActiverEventCboLeave Then
            blnActiverEventCboLeave = False

            'Si aucune valeur alors on efface
            If cbosCompte.Text = "" Or cbosCompte.Text = "Nouveau....." Then

                ' An empty account text is left as it is unless blnMajRIB is set; the
                ' "Nouveau....." text always clears.
                If cbosCompte.Text = "" AndAlso blnMajRIB = False Then Exit Sub 'on re-sort de cet evenement sans rien faire et sans vider les champs 
                ViderChampsCompte(True)
                SauvegarderDonnees(True)
            Else
                ' Non-empty text clears the account fields only when blnMajRIB is set.
                If blnMajRIB = True Then

                    ViderChampsCompte(False)
                    SauvegarderDonnees(True)

                End If
            End If
        End If
    End Sub

#End Region

#Region "Zone RIB"

    ''' <summary>
    ''' Only fields 2 to 4 are wired for going back and fields 1 to 3 for going forward, so the
    ''' first field has no previous field and the last has no next.
    ''' </summary>
    Private Sub Rib_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtnumRib4.KeyDown, txtnumRib2.KeyDown, txtRib3.KeyDown
        GeneralRIBSelectionChampPrecedent(sender, e)
    End Sub

    Private Sub Rib_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtnumRib2.KeyUp, txtnumRib1.KeyUp, txtRib3.KeyUp
        GeneralRIBSelectionChampSuivant(sender, e)
    End Sub

    Private Sub txtnumRib1_2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtnumRib2.Leave, txtnumRib1.Leave
        'recuperer banque et agence dans table banque 
        Dim Rib1 As String
        Rib1 = txtnumRib1.Text
        Dim Rib2 As String
        Rib2 = txtnumRib2.Text
        ' Leaving either of the first two RIB fields passes both values, with the account combo
        ' and flags, to the shared bank and agency lookup.
        GeneralRecupererBanqueAgence(Rib1, Rib2, objTableClient, "DOC_AGENCE", strLibelleCompteInitial, cbosCompte, blnMajRIB, blnActiverEventCboSelectChanged, Nothing)
    End Sub

#End Region

End Class
