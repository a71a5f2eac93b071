Imports TurboDLL

Imports ControlUtil
Imports System.Windows.Forms.Control
Imports DevExpress.XtraGrid.Columns

Partial Public Class FormDestinataireDDGroupe
    Inherits DevExpress.XtraEditors.XtraForm

#Region "EVENEMENTS"

    'Charger le formulaire
    Private Sub evt_FormDestinataireDDGroupe_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Initialiser les dates panelDate
        dtpPremierPrel.EditValue = DateAndTime.Now()
        ' By default the last debit falls one month after the first, for example 10 March and 10
        ' April.
        dtpDernierPrel.EditValue = DateAndTime.Now().AddMonths(1)

        'Affecter la source de données au GridControl
        GridControlMandat.DataSource = DataTableMandat

        'Créer l'imageList pour le toolbar + charger les images dans l'image list
        Dim Imagelist As New ImageList
        Imagelist.TransparentColor = Color.Transparent
        ' Images are read from a file-based "images" resource set in the application folder.
        Dim objresimages As Resources.ResourceManager = Resources.ResourceManager.CreateFileBasedResourceManager("images", My.Application.Info.DirectoryPath, Nothing)

        'Charger les images standards du programme dans l'imageList
        General.GeneralAjouterImage("toolbar_rechercher", objresimages, Imagelist)

        'Affecter l'imageList au toolbar
        btnListeBanques.ImageList = Imagelist

        'Afficher l'image de la recherche sur le bouton
        btnListeBanques.ImageIndex = 0

        'Affecter les items au combo
        SDDRemplirComboDest(objTableCodesBenef, cbosCodeDest, blnActiverEventCboSelectChanged, blnIsB2b, , , )
        'Remplir le combo code pays banque
        SDDRemplirComboPays(objTableCodesPaysBanque, cboCodePaysBanque, Nothing, blnActiverEventCboSelectChanged)
        'Remplir le combo code pays destinataire
        VirementsInternationauxRemplirComboPays(objTableCodesPays, cboCodePays, , , , blnActiverEventCboSelectChanged)

        'Remplir les combos pour les déclarations à la banque de france
        sub_RemplirCombosDeclarationBDF()
        Me.cboEco.SelectedIndex = 0
        Me.cboPaysBDF.SelectedIndex = 0

        'Remplir les combos du grid mandat 
        sub_RemplirLookUpEditMandat()


        ' Combo events are muted while the form is filled, so SelectedIndexChanged handlers skip
        ' their work during load. They are switched back on only after the snapshot at the end of
        ' loading.
        blnActiverEventCboSelectChanged = False

        'Vérifier s'il y a eu chargement d'un donneur d'ordre
        If intIdDest <> -1 Then
            'Modification d'un donneur ordre
            Me.Text = Traduire("Modification d'un destinataire du groupe")
            ' The Tag is read on Cancel to pick the snapshot to compare, and the message to show
            ' (7104 here).
            Me.Tag = "MODIF"

            'Sélectionner l'id passé en paramètre dans la combo
            Me.cbosCodeDest.SelectedValue = intIdDest

            'Remplir les données dans les controls
            fct_RemplirChampsDest(intIdDest, intIdCompte)
        Else
            'Ajouter un donneur d'ordre
            Me.Text = Traduire("Ajout d'un destinataire au groupe")
            ' With "AJOUT", Cancel compares against donneesBase and asks with message 7200.
            Me.Tag = "AJOUT"
            Me.cbosCodeDest.SelectedIndex = -1
            Me.cbosCompte.SelectedIndex = -1

            'Valeurs par défaut
            Me.cboCodePays.SelectedIndex = -1
            Me.cboCodePaysBanque.SelectedIndex = -1
            Me.txtCodeBic.ResetText()

            'Cacher la caractéristique de paiement par défaut du RIB 
            Me.gbxCaracteristiques.Visible = False

            'Pré remplir le data grid car nous sommes en mode ajout
            sub_PreremplirDataGridAutresGroupes()

            'Remplir le combo mandat 
            RemplirComboBoxEditICSMandat(-1)

        End If

        'Sauvegarde des données dans le tableau 
        Call sub_SauvegarderDonnees(False)

        ' Events are re-enabled only after the snapshot, so the defaults below trigger the
        ' bank-country handler, which formats the IBAN fields.
        blnActiverEventCboSelectChanged = True
        blnActiverEventCboLeave = False

        'valeur par défaut après la sauv data
        If intIdDest = -1 Then
            ' These are set after the snapshot and after events are re-enabled, so the IBAN panel
            ' is formatted for FR.
            Me.cboCodePays.SelectedValue = "FR"
            Me.cboCodePaysBanque.SelectedValue = "FR"
        End If

        'Autoriser ou pas les caractères non alphanumériques
        Me.txtIdentification.AutoriserCaractNonAlphaNum = False
        Me.txtIdentification.AutoriserCaractNonAlphaNumSEPA = True
        Me.txtRaisonSociale.AutoriserCaractNonAlphaNum = False
        Me.txtRaisonSociale.AutoriserCaractNonAlphaNumSEPA = True
        Me.txtAdresse1.AutoriserCaractNonAlphaNum = False
        Me.txtAdresse1.AutoriserCaractNonAlphaNumSEPA = True
        Me.txtAdresse2.AutoriserCaractNonAlphaNum = False
        Me.txtAdresse2.AutoriserCaractNonAlphaNumSEPA = True
        Me.txtReferenceGroupe.AutoriserCaractNonAlphaNum = False
        Me.txtReferenceGroupe.AutoriserCaractNonAlphaNumSEPA = True
        Me.txtMotif1.AutoriserCaractNonAlphaNum = False
        Me.txtMotif1.AutoriserCaractNonAlphaNumSEPA = True

        ' The edit panels are locked only when profiles are managed, the current profile forbids
        ' client management, and the user is not an administrator.
        If DeCrypter(GestionFichierXML.ConfigXMLSe.GESTION_DES_PROFILS) = "oui" AndAlso _
           DeCrypter(GestionFichierXML.ConfigXMLSe.PROFILSCollection(GestionFichierXML.ConfigXMLSe.RecupIndexProfils(gstrNomUtilisateurProfilEnCours)).INTERDIRE_GESTION_CLIENT) = "oui" AndAlso _
           Not gblnProfilEnCoursAdministrateur Then
            pnlDest.Enabled = False
            pnlIbanBban.Enabled = False
            Me.txtCodeBic.Enabled = False
        Else
            pnlDest.Enabled = True
            pnlIbanBban.Enabled = True
            Me.txtCodeBic.Enabled = True
        End If
    End Sub

    'Fermeture du form
    Private Sub evt_FormDestinataireDDGroupe_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        Dim intResultatTest As Integer
        Dim intIndice As Integer
        Dim intNumErreur As Integer
        Dim strIban As String

        If Me.DialogResult = System.Windows.Forms.DialogResult.OK Then
' This label is the target of the GoTo in the Cancel branch, so answering Yes to the discard
' prompt runs this same validation and save.
ValidationEnregistrement:
            ' This loop always runs once; Exit While is used as a break, and every path either
            ' leaves by it or by Exit Sub.
            While True
                'Tester la validité des champs
                intResultatTest = fct_TestValidationChamps()

                'SI ERREUR ALORS AFFICHER LE MESSAGE ET METTRE AU PREMIER PLAN UN FORMULAIRE DEJA OUVERT OU BIEN OUVRIR UN FORMULAIRE
                If intResultatTest > 0 Then
                    Alerte1.AlerteAfficherMessage(intResultatTest)
                    e.Cancel = True
                    Exit While
                Else
                    '23298
                    If intResultatTest < 0 Then
                        ' A negative result cancels the close without a message here; Exit Sub
                        ' also skips the blnNouveau reset at the end.
                        e.Cancel = True
                        Exit Sub
                    End If
                End If

                '' 23298 : Si résultat > 0 Or < 0, on affiche msg
                If GridViewMandat.RowCount > 0 AndAlso DataTableMandat.Rows.Count > 0 Then
                    For Each ligne As DataRow In DataTableMandat.Rows
                        intResultatTest = TestSaisieMandats(ligne)
                        ' Any nonzero code counts as True here, so the first invalid mandate row
                        ' stops the close.
                        If intResultatTest Then
                            Alerte1.AlerteAfficherMessage(intResultatTest)
                            e.Cancel = True
                            Exit Sub
                        End If
                    Next
                End If
                '----------------------------------------------------------' 

                'Enregistrer définitivement le destinataire dans la base de données
                If fct_Enregistrer() = False Then e.Cancel = True : Exit While

                'Maj de la valeur de retour
                gintIdElementSelectionne = intIdDest

                RechercheMAJPanelRecherche(False, Nothing)
                ' In "new" mode the form stays open after saving: the combo is reloaded so the
                ' saved recipient appears, and a blank card is started.
                If blnNouveau = True Then
                    SDDRemplirComboDest(objTableCodesBenef, cbosCodeDest, blnActiverEventCboSelectChanged, blnIsB2b)

                    'Faire comme s'il y avait eu un cliquer sur le bouton nouvelle Fiche
                    btnNouveauBenef.PerformClick()
                    Me.cboCodePays.SelectedValue = "FR"
                    Me.cboCodePaysBanque.SelectedValue = "FR"
                    e.Cancel = True
                    Exit While
                End If

                Exit While
            End While

        ElseIf Me.DialogResult = System.Windows.Forms.DialogResult.Cancel Then
            'EVENT SI COMPTE, AGENCE, CLE ont été changés et qu'ils existent on ne met pas à jour le compte
            Dim blnMajCompte As Boolean = False
            'Mettre à jour les données de la société dans la base de données
            strIban = fct_RecupererIban.Trim
            ' The order of these 17 values must match the array built by sub_SauvegarderDonnees;
            ' the loops below compare indexes 0 to 16 pairwise. Adding a field means changing both
            ' arrays and the bound.
            Dim tabValeurEnCours() As String = {cbosCodeDest.Text, txtRaisonSociale.Text, txtAdresse1.Text, txtAdresse2.Text, cboCodePays.SelectedValue, _
                                    txtIdentification.Text, txtMail.Text, cbosCompte.Text, strIban, txtNomBanque.Text, cboCodePaysBanque.SelectedValue, _
                                    txtCodeBic.Text, txtMontant.getMontant, txtReferenceGroupe.Text, txtMotif1.Text, cboPaysBDF.SelectedValue, cboEco.SelectedValue}

            intIndice = 0
            intNumErreur = -1

            'Recuperes le tableau de la valeur par defaut
            If Me.Tag = "AJOUT" Then
                intIndice = 0
                While intIndice <= 16
                    ' The first difference is enough to ask; no further fields are compared.
                    If donneesBase(intIndice) <> tabValeurEnCours(intIndice) Then
                        intNumErreur = 7200
                        Exit While
                    End If
                    intIndice = intIndice + 1
                End While
            Else
                intIndice = 0
                While intIndice <= 16
                    If donnees(intIndice) <> tabValeurEnCours(intIndice) Then
                        intNumErreur = 7104
                        Exit While
                    End If
                    intIndice = intIndice + 1
                End While

            End If


            If intNumErreur <> -1 Then
                'Afficher le message de confirmation
                Dim objMsgBoxResult As Microsoft.VisualBasic.MsgBoxResult = Alerte1.AlerteAfficherMessage(intNumErreur)
                Me.Refresh()
                'Selon la réponse de l'utilisateur on annule ou non la modif
                If objMsgBoxResult = MsgBoxResult.Yes Then
                    GoTo ValidationEnregistrement
                ElseIf objMsgBoxResult = MsgBoxResult.No Then
                    'Pas d'actions particulières
                Else
                    'Annuler l'annulation, ouiii c'est comme ça o:)
                    e.Cancel = True
                    Me.cbosCodeDest.Focus()
                End If
            End If
        End If
        ' This runs on every path that reaches the end, including a cancelled close, but not on
        ' the Exit Sub paths above.
        blnNouveau = False
    End Sub

    'Changement de sélection sur la combo destinataire => Nouvelle sélection
    'ou modif du contenu de la combo
    Private Sub evt_cbosCodeDest_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosCodeDest.SelectedIndexChanged
        If blnActiverEventCboSelectChanged = True Then
            blnAjouterDestASocieteSelectionnee = False

            blnActiverEventCboLeave = False
            'Si l'item sélectionné est le dernier alors on passe en mode ajout
            'sinon on est en mode update
            If (Me.cbosCodeDest.Items.Count >= 2 AndAlso Me.cbosCodeDest.SelectedIndex = Me.cbosCodeDest.Items.Count - 1) OrElse (Me.cbosCodeDest.SelectedIndex = -1) Then
                'Nouveau destinataire
                'Vider les champs
                sub_ViderChamps(True)
                'Sauvegarder les données dans le tableau
                Call sub_SauvegarderDonnees(False)
            Else
                'Sélection d'un destinataire
                blnModifAutorisee = ConnexionVerouillerDeverouillerElement(gintIdUtilisateur, cbosCodeDest.SelectedValue, intIdDest, Nothing, Nothing, gintSocieteSelectionne, False, Nothing, ListeTypeElement.TYPE_DEST_SDD)

                If blnModifAutorisee = True Then
                    'Vider les champs
                    sub_ViderChamps(False)
                    'Remplir avec les données du nouveau destinataire sélectionné
                    If fct_RemplirChampsDest(cbosCodeDest.SelectedValue) <> 0 Then
                        'Sauvegarder les données dans le tableau
                        Call sub_SauvegarderDonnees(False)
                        ' This skips the revert below, which would put the selection back on
                        ' intIdDest.
                        GoTo FinSelection
                    Else
                        ' If loading fails, the same call is made with the two ids in reverse
                        ' order, and the selection is reverted below.
                        blnModifAutorisee = ConnexionVerouillerDeverouillerElement(gintIdUtilisateur, intIdDest, cbosCodeDest.SelectedValue, Nothing, Nothing, gintSocieteSelectionne, False, Nothing, ListeTypeElement.TYPE_DEST_SDD)
                    End If
                Else
                    'Afficher le message élément déjà verrouillé par un autre utilisateur
                    Alerte1.AlerteAfficherMessage(8601)
                End If

                'Si la société est déjà utilisée on désactive le changement 
                'de sélection dans la combo et on met la sélection sur l'id de la fiche déjà 
                'verrouillée (si c'est une nouvelle fiche alors la combo reste vide)

                blnActiverEventCboSelectChanged = False
                Me.cbosCodeDest.SelectedValue = intIdDest

                ' With no current record (-1), the combo text is cleared instead of showing a
                ' value.
                If intIdDest = -1 Then
                    Me.cbosCodeDest.ResetText()
                End If

                blnActiverEventCboSelectChanged = True
            End If
FinSelection:
            'mise a la fin du texte dans la combo lors de la frappe
            If Me.cbosCodeDest.Focused Then
                ' Typing fires this handler, so the caret is moved to the end to let typing
                ' continue.
                Me.cbosCodeDest.SelectionStart = Me.cbosCodeDest.Text.Length
            End If
        End If
    End Sub
    'Si la combo destinataire a perdu le focus 
    Private Sub evt_cbosCodeDest_leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosCodeDest.Leave
        If blnActiverEventCboLeave Then
            ' The flag is cleared before any work, so this handler acts at most once until the
            ' flag is set again.
            blnActiverEventCboLeave = False
            'J'ai mis un boolean à false car il ne faut pas que dans le _selectchange, car la ligne est ajoutée en double
            blnAjouterDestASocieteSelectionnee = False
            'Si l'item sélectionné est le dernier alors on passe en mode ajout sinon on est en mode update
            If Me.cbosCodeDest.Text = "" Or Me.cbosCodeDest.Text = "Nouveau....." Then
                'Nouveau destinataire
                'Vider les champs
                sub_ViderChamps(True)
                'Sauvegarder les données dans le tableau
                Call sub_SauvegarderDonnees(False)
            Else
                'Vider les champs
                sub_ViderChamps(False)

                ' libère le code benef
                ConnexionLiberrerElements(gintIdUtilisateur, True)

                ' remet la valeur initiale de l'id
                intIdDest = -1

                'Mettre le focus sur le champ raison sociale
                Me.txtRaisonSociale.Focus()

                'Sauvegarder les données dans le tableau
                Call sub_SauvegarderDonnees(False)
                ' valeur par défaut après la sauv data
                Me.cboCodePays.SelectedValue = "FR"
                Me.cboCodePaysBanque.SelectedValue = "FR"
            End If
        End If
    End Sub

    'Changement de sélection sur la combo destinataire => Nouvelle sélection
    'ou modif du contenu de la combo
    Private Sub evt_cbosCompte_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosCompte.SelectedIndexChanged
        If blnActiverEventCboSelectChanged = True Then
            blnActiverEventCboLeave = False
            'Si l'item sélectionné est le dernier alors on passe en mode ajout ou si aucune sélection
            'sinon on est en mode update
            If (Me.cbosCompte.Items.Count >= 2 AndAlso Me.cbosCompte.SelectedIndex = Me.cbosCompte.Items.Count - 1) OrElse (Me.cbosCompte.SelectedIndex = -1) Then
                'Nouveau Compte
                'Vider les champs
                sub_ViderChampsCompte(True, True)

                'Sauvegarder les données dans le tableau
                Call sub_SauvegarderDonnees(True)
            Else
                'Sélection d'un Compte
                'Remplir avec les données du nouveau compte sélectionné
                fct_RemplirChampsCompte(cbosCompte.SelectedIndex, True)

                'Sauvegarder les données dans le tableau
                Call sub_SauvegarderDonnees(True)
            End If

            'mise a la fin du texte dans la combo lors de la frappe
            If Me.cbosCompte.Focused Then
                Me.cbosCompte.SelectionStart = Me.cbosCompte.Text.Length
            End If
        End If
    End Sub
    'Si la combo Compte a perdu le focus 
    Private Sub evt_cbosCompte_leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosCompte.Leave
        If blnActiverEventCboLeave Then
            blnActiverEventCboLeave = False
            'Si l'item sélectionné est le dernier alors on passe en mode ajout sinon on est en mode update
            If Me.cbosCompte.Text = "" OrElse Me.cbosCompte.Text = "Nouveau....." Then
                'Nouveau Compte
                'Vider les champs
                sub_ViderChampsCompte(True, True)

                'Sauvegarder les données dans le tableau
                Call sub_SauvegarderDonnees(True)
            Else
                'Vider les champs
                sub_ViderChampsCompte(False, False)

                'Sauvegarder les données dans le tableau
                Call sub_SauvegarderDonnees(True)
            End If
        End If
    End Sub

    Private Sub txtCodeBic_EditValueChanged(sender As Object, e As EventArgs) Handles txtCodeBic.EditValueChanged
        ' A lookup is made as soon as the BIC reaches a valid length, 8 or 11 characters, instead
        ' of waiting for focus to leave.
        If txtCodeBic.Text.Length = 8 OrElse txtCodeBic.Text.Length = 11 Then
            'recherche banque par le code 
            evt_txtCodeBic_Leave(sender, e)
        ElseIf txtCodeBic.Text.Length = 0 Then
            'vider Nom banque 
            txtNomBanque.ResetText()
        End If
    End Sub

    'Perte de focus de la zone de saisie du bic 
    Private Sub evt_txtCodeBic_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodeBic.Leave
        'Rechercher le libellé de la banque à partir de son code
        Dim strCodeBic As String = txtCodeBic.Text
        ' Mid is 1-based, so this takes characters 9 to 11, the branch code; it is empty for an
        ' 8-character BIC. For example, an 11-character BIC ending in "XXX" is looked up by its
        ' first 8 characters.
        Dim strMidCodeBic As String = Mid(strCodeBic.ToUpper, 9, 3)
        Dim strMidCodeBic8 As String
        'Si les trois dernier caractère sont XXX alors on tronque le bic à 8 caractère 
        If strMidCodeBic = "XXX" Then
            strMidCodeBic8 = Mid(strCodeBic, 1, 8)
            strCodeBic = strMidCodeBic8
        End If
        txtNomBanque.Text = GetAgenceFromCodeBic(strCodeBic)

        'Remplir le champ Etablissement positionné à l'ouverture de la fiche compte
        If cbosCompte.Text = String.Empty Then
            '----FICHE COMPTE BANQUE ------------------------------------------------------------------------------------'
            'La concaténation du nom de l'agence dans la combo Etablissement a été supprimée à la demande du client.
            '-------------------------------------------------------------------------------------------------------'
            cbosCompte.Text = GetAgenceFromCodeBic(strCodeBic)
        End If

        'Recherche si Dans la table Banque si le bic est deja present dans la base 
        ' Si oui , Donc on choisi d'effectue une mise a jour 

        General.GeneralRecupererBanqueInt("SDD", strCodeBic, objTableCodesBanques, strLibelleBanqueInitial, , , , cboCodePaysBanque, blnMajBanque, intIdBanque, blnActiverEventCboSelectChanged, True)
        '--- Txtbox Code Banque '-----------------------------------------------------------------------------------------'
        '  le textbox accepte seulement 14 caracteres
        ' Si le bic contient 14 caracteres et qui se termine par XXX alors on affiche seulement 8
        General.GeneraltextCodeBicSepable("SDD", txtCodeBic, ErrorProvider1)


        '--- Txtbox Iban ------------------------------------------------------------------------------------------------'
        ' Controle Iban
        'Controle l'égalité entre le code banque et le code banque Iban
        'Si Iban > 7 et code bank inf 8 : le critère IBAN  est automatiqueent en "NON VERIFIE"
        ' si Iban > 7 et coban bank sup 8 et iban code  banque different bic : on notifie erreur 
        ' Si L'un des champ code bank iban ou sujet a des erreurs on met l'Object en erreur 
        General.GeneralControlerBicIban(lblIban1, strCodeBic, fct_RecupererIban(), ErrorProvider1)

        '-----------------------------------------------------------------------------------------------------------------'
    End Sub

    'Evènement sur le bouton listes banques 
    Private Sub evt_btnListeBanques_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnListeBanques.Click
        'On affiche un nouveau formulaire de choix de banque, avec le code BIC et le code pays banque 
        'pour identifier la banque

        Dim frmTmp As FormChoixBanque
        ' The bank list is filtered by country only when a bank country is selected.
        If TransformeCStr(cboCodePaysBanque.SelectedValue) <> "" Then
            frmTmp = New FormChoixBanque("SDD", cboCodePaysBanque.SelectedValue)
        Else
            frmTmp = New FormChoixBanque("SDD", Nothing)
        End If

        frmTmp.ShowDialog() 'C'st un formulaire modal.... Inverse de Show 

        'Si le Tag de la form retourne une valeur alors on rempli le BIC & le code banque 
        If frmTmp.Tag <> "" Then
            txtCodeBic.Text = frmTmp.Tag
            ' The id is reset before the lookup for the chosen BIC.
            intIdBanque = -1
            General.GeneralRecupererBanqueInt("SDD", txtCodeBic.Text, objTableCodesBanques, strLibelleBanqueInitial, , , , cboCodePaysBanque, blnMajBanque, intIdBanque, blnActiverEventCboSelectChanged, False)
            '--- Txtbox Iban ------------------------------------------------------------------------------------------------'
            ' Controle Iban
            ' tester sur l'égalité avec le code De la banque
            If Me.cbosCompte.SelectedValue Is Nothing Then
                cbosCompte.SelectedText = strLibelleBanqueInitial
            End If

            '--- Txtbox Code Banque '-----------------------------------------------------------------------------------------'
            '  le textbox accepte seulement 14 caracteres 
            ' Si le bic contient 14 caracteres et qui se termine par XXX alors on affiche seulement 8
            General.GeneraltextCodeBicSepable("SDD", txtCodeBic, ErrorProvider1)

            'Controle l'égalité entre le code banque et le code banque Iban
            'Si Iban > 7 et code bank inf 8 : le critère IBAN  est automatiqueent en "NON VERIFIE"
            ' si Iban > 7 et coban bank sup 8 et iban code  banque different bic : on notifie erreur 
            ' Si L'un des champ code bank iban ou sujet a des erreurs on met l'Object en erreur 
            General.GeneralControlerBicIban(lblIban1, txtCodeBic.Text, fct_RecupererIban(), ErrorProvider1)

            ' The looked-up label is cleared after use, so it does not carry over to the next
            ' pick.
            strLibelleBanqueInitial = Nothing

        End If
        frmTmp.Dispose()
    End Sub

    'Le focus a quitté le pannel Iban => lance tests validité de l'iban
    Private Sub evt_pnlIban_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pnlIban.Leave

        'Mettre à jour le BIC avec les 14 premiers caractère de l'Iban
        If txtCodeBic.Text = "" Then
            ' A BIC is derived from the IBAN only when none has been entered, so a typed BIC is
            ' never overwritten.
            txtCodeBic.Text = GetBicFromIban(fct_RecupererIban())
        End If


        '--- Txtbox Iban ------------------------------------------------------------------------------------------------'
        ' Controle Iban
        'Controle l'égalité entre le code banque et le code banque Iban
        'Si Iban > 7 et code bank inf 8 : le critère IBAN  est automatiqueent en "NON VERIFIE"
        ' si Iban > 7 et coban bank sup 8 et iban code  banque different bic : on notifie erreur 
        General.GeneralControlerBicIban(lblIban1, txtCodeBic.Text, fct_RecupererIban(), ErrorProvider1)

    End Sub

    'Changement de la sélection lors du changement de la langue du compte
    Private Sub evt_cboCodePaysBanque_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCodePaysBanque.SelectedIndexChanged
        'Changer si besoin les composants à afficher pour saisir l'iban
        'et le bban
        If blnActiverEventCboSelectChanged = True Then
            'Formater les champs Iban & Bban
            General.GeneralFormaterChampsIbanBban(Me.pnlIbanBban, cboCodePaysBanque.SelectedValue)
            'Afficher les bons champs
            General.GeneralMontrerChampsIbanBban(Me.pnlIbanBban, cboCodePaysBanque.SelectedValue)


            'Mettre le pays dans le champs IBAN pour les pays autres que EUR
            txtIban1.Text = cboCodePaysBanque.SelectedValue
        End If



        '----- UNIQUEMENT FACES INTERNATIONAL ------------------------------------------------'######'
        'SI LE PAYS DESTINATAIRE ET PAYS DE LA BANQUE DU DESTINATAIRE SONT INTERNATIONAL ALORS 
        'ON MET AU BESOIN CODE PAYS BANQUE DE FRANCE ET LE CODE EONOMIQUE *
        '-------------------------------------------------------------------------------------'

        If cboCodePays.SelectedIndex = -1 Or cboCodePays.SelectedIndex = 0 Then    '22173
            Exit Sub
        End If
        Dim strCodeBanquqFrance As String = "FR"

        ' When both recipient and bank are in France, the central-bank fields are shown as
        ' optional. Otherwise, a "0" in either one marks both as required with an asterisk.
        If TransformeCStr(cboCodePays.SelectedValue) = "FR" AndAlso _
           TransformeCStr(cboCodePaysBanque.SelectedValue) = strCodeBanquqFrance Then

            Me.lblPaysBDF.Text = "Pays"
            Me.lblCodeEco.Text = "Code économique"
        ElseIf TransformeCStr(cboEco.SelectedValue) = "0" OrElse TransformeCStr(cboPaysBDF.SelectedValue) = "0" Then
            Me.lblPaysBDF.Text = "Pays *"
            Me.lblCodeEco.Text = "Code économique *"
        Else

            Me.lblPaysBDF.Text = "Pays"
            Me.lblCodeEco.Text = "Code économique"
        End If

    End Sub

    'Evènement sur les Ribs 
    'Pour ajouter ou enelever le N° Ics Sepa Banque Association tout depend de la valeure saisie
    Private Sub evt_Rib_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtIban3.KeyDown, _
        txtIban4.KeyDown, txtIban5.KeyDown, txtIban6.KeyDown, txtIban7.KeyDown, txtIban8.KeyDown, txtIban9.KeyDown
        ' Going back between IBAN segments is wired from txtIban3 onward.
        General.GeneralRIBSelectionChampPrecedent(sender, e)

    End Sub

    ''' <summary>
    ''' Moving forward is wired from txtIban2 to txtIban8, so the last segment has no forward jump.
    ''' </summary>
    Private Sub evt_Rib_KeyUp(ByVal sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtIban2.KeyUp, txtIban3.KeyUp, _
        txtIban4.KeyUp, txtIban5.KeyUp, txtIban6.KeyUp, txtIban7.KeyUp, txtIban8.KeyUp
        General.GeneralRIBSelectionChampSuivant(sender, e)

    End Sub

    ''' <summary>
    ''' Evenement qui associe un mandat à un destinataire
    ''' @04082016 => Limitation du nombre de mandat par société dans certains cas (type de produit B2B)
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub evt_btnAssocierMandat_Click(sender As System.Object, e As System.EventArgs) Handles btnAssocierMandat.Click
        Dim LimiteMandat As Integer

        ' A lone placeholder row is removed before a real row is added; the text must match the
        ' placeholder exactly.
        If DataTableMandat.Rows.Count = 1 AndAlso DataTableMandat.Rows(0)("MANDAT_REF").ToString = "- Sélectionnez un mandat -" Then
            DataTableMandat.Rows.RemoveAt(0)
        End If
        ' A focused row without a mandate reference blocks adding another row.
        If GridViewMandat.RowCount > 0 AndAlso TransformeCStr(GridViewMandat.GetFocusedRowCellValue(GridViewMandat.Columns("MANDAT_REF"))) = "" Then 'Aucun mandat existant
            Alerte1.AlerteAfficherMessage(5314) 'Veuillez sélectionner un mandat dans la liste
            Exit Sub
        End If

        'Test de l'autorisation du nombre de création d'un mandat pour le destinataire
        'clé.Licence B2B=4
        LimiteMandat = Acceuil.GetLimiteMandat()
        ' The count covers every row of MANDAT in the B2B or the core debit database, not only
        ' this recipient's mandates. For example, with a limit of 4 and 4 existing mandates,
        ' adding is refused.
        If LimiteMandat > 0 Then 'LimiteMandat=0, pas de limitation (type de produit SEPA / Pept Virement / Emission prélèvement par exemple)
            Dim NbMandatExistant As Decimal = 0
            NbMandatExistant = TransformeCInt(BaseDeDonnees.RecupererDonneesDataRow( _
                                                        "SELECT COUNT(ID_MANDAT) FROM MANDAT", _
                                                        If(blnIsB2b, AccesModules.ListeModule.ModuleSEPADebitDirectB2B.BDD(), AccesModules.ListeModule.ModuleSEPADebitDirect.BDD()), _
                                                        Nothing, True, -1, Nothing, Nothing)(0), 0)
            If LimiteMandat <= NbMandatExistant Then 'Limite dépassée
                Alerte1.AlerteAfficherMessage(89780, LimiteMandat) '89780 / LimiteMandat
                Exit Sub
            End If
        End If


        ' afficher control&grid Mandat
        sub_AfficherPanelMandatVide(False)

        sub_AjouterLigneAuMandat()
        ' The reference column becomes editable only after a row has been added through this
        ' button.
        colMANDAT_REF.OptionsColumn.AllowEdit = True

    End Sub

#End Region

End Class
