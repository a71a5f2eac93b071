Imports TurboDLL

Partial Public Class FormVirementInternational
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Evènements formulaire "

    ''' <summary>
    ''' Changement de page
    ''' </summary>
    Private Sub TabControl1_SelectedPageChanged(ByVal sender As Object, ByVal e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles TabControl1.SelectedPageChanged
        'Vérification du changement de page pour indiquer qu'il n y a rien de saisi dans la page 1 pour la rubrique complémentaire
        If TabControl1.SelectedTabPage Is TabPage2 AndAlso blnRemplirCombo Then
            'Désactivation de l'événement cboselectindexchanged
            blnActiverEventCboSelectChanged = False
            VirementsInternationauxRemplirComboPays(objTableTemp, cboPaysBanqueInterm, Nothing, Nothing, Nothing, blnActiverEventCboSelectChanged, Nothing, Nothing)
            VirementsInternationauxRemplirComboBanque(objTableTemp, cbosBanqueInterm, blnActiverEventCboSelectChanged, False)
            'Si on part d'une modification, on remplit les champs
            If intIdVir <> -1 Then
                'S'il y a des données déposées dans la page
                If strDonneesVirInt(0) IsNot Nothing Then
                    'Récupération de la Rc1
                    txtRC1.Text = strDonneesVirInt(0)
                End If
                ' Slots 0 to 13 of strDonneesVirInt hold the page 2 values in a fixed order. Each
                ' is applied only when it is not Nothing, so an unset slot leaves the control as
                ' it is.
                If strDonneesVirInt(1) IsNot Nothing Then
                    'Récupération de la Rc2
                    txtRC2.Text = strDonneesVirInt(1)
                End If
                If strDonneesVirInt(2) IsNot Nothing Then
                    'Récupération de la Rc3
                    txtRC3.Text = strDonneesVirInt(2)
                End If
                'Récupération des données pour l'achat de devises
                If strDonneesVirInt(3) IsNot Nothing AndAlso CBool(strDonneesVirInt(3)) Then
                    'Sélection de l'option achat de devises
                    radAchatDevise2.Checked = True
                    'Récupération de la référence du contrat de change
                    If strDonneesVirInt(4) IsNot Nothing Then txtRefContrat.Text = strDonneesVirInt(4)
                    'Récupération de la date d'achat
                    If strDonneesVirInt(5) IsNot Nothing Then dtpDateAchat.DateTime = strDonneesVirInt(5)
                    'Récupération du cours de change
                    If strDonneesVirInt(6) IsNot Nothing Then txtCoursChange.Text = strDonneesVirInt(6)
                End If
                'Récupération des données de la banque intermédiaire
                If strDonneesVirInt(7) IsNot Nothing Then
                    ' CBool on a string accepts True, False or a number. Any other text throws.
                    If CBool(strDonneesVirInt(7)) Then
                        'On active la case à cocher de la banque intermédiaire
                        chkBanqueInterm.Checked = True
                        'On vérifie s'il y a des données déposées pour la banque intermédiaire
                        If strDonneesVirInt(8) <> Nothing Then
                            'Récupération de la banque intermédiaire
                            'On récupère l'identifiant de la banque intermédiaire sélectionnée
                            Dim strCriteresComboBanqueInterm As String = "BQE_NOM = '" & strDonneesVirInt(8).Replace("'", "''") & "'"
                            Dim strTriComboBanqueInterm As String = "BQE_NOM ASC"
                            'On applique le filtre
                            Dim dtrComboBanqueInterm() As DataRow
                            ' The bank name must match exactly, quotes already doubled for the
                            ' filter syntax. CurrentRows skips rows marked deleted.
                            dtrComboBanqueInterm = objTableTemp.Select(strCriteresComboBanqueInterm, strTriComboBanqueInterm, DataViewRowState.CurrentRows)
                            'Si une ligne existe, on récupère l'identifiant de la banque
                            If dtrComboBanqueInterm IsNot Nothing AndAlso dtrComboBanqueInterm.Length <> 0 Then
                                ' When several banks share a name, the first row returned is
                                ' taken.
                                cbosBanqueInterm.SelectedValue = dtrComboBanqueInterm(0).Item("ID_BANQUE")
                            Else
                                ' Set twice: a single -1 on a bound combo can leave the first item
                                ' still selected.
                                cbosBanqueInterm.SelectedIndex = -1
                                cbosBanqueInterm.SelectedIndex = -1
                                ' A name not in the table is kept as free text with no bank id.
                                cbosBanqueInterm.Text = strDonneesVirInt(8)
                            End If
                            If strDonneesVirInt(9) IsNot Nothing Then
                                'Récupération du pays de la banque intermédiaire
                                cboPaysBanqueInterm.SelectedValue = strDonneesVirInt(9)
                            Else
                                ' Same double reset. Without a stored country the combo is left
                                ' empty rather than on its first item.
                                cboPaysBanqueInterm.SelectedIndex = -1
                                cboPaysBanqueInterm.SelectedIndex = -1
                                cboPaysBanqueInterm.ResetText()
                            End If
                            'Récupération de l'adresse 1 de la banque intermédiaire
                            If strDonneesVirInt(10) IsNot Nothing Then txtAdresse1BanqueInterm.Text = strDonneesVirInt(10)
                            'Récupération de l'adresse 2 de la banque intermédiaire
                            If strDonneesVirInt(11) IsNot Nothing Then txtAdresse2BanqueInterm.Text = strDonneesVirInt(11)
                            'Récupération de l'adresse 3 de la banque intermédiaire
                            If strDonneesVirInt(12) IsNot Nothing Then txtAdresse3BanqueInterm.Text = strDonneesVirInt(12)
                            'Récupération du bic
                            If strDonneesVirInt(13) IsNot Nothing Then txtCodeBICBanqueInterm.Text = strDonneesVirInt(13)
                        Else
                            ' The box is checked but no bank name is stored, so both combos start
                            ' empty.
                            cbosBanqueInterm.SelectedIndex = -1
                            cbosBanqueInterm.SelectedIndex = -1
                            cbosBanqueInterm.ResetText()
                            cboPaysBanqueInterm.SelectedIndex = -1
                            cboPaysBanqueInterm.SelectedIndex = -1
                            cboPaysBanqueInterm.ResetText()
                        End If
                    Else
                        ' No intermediary bank is used, so both combos are cleared.
                        cbosBanqueInterm.SelectedIndex = -1
                        cbosBanqueInterm.SelectedIndex = -1
                        cbosBanqueInterm.ResetText()
                        cboPaysBanqueInterm.SelectedIndex = -1
                        cboPaysBanqueInterm.SelectedIndex = -1
                        cboPaysBanqueInterm.ResetText()
                    End If
                End If
            Else
                ' A new transfer has no stored page 2 data, so the intermediary combos start
                ' empty.
                cbosBanqueInterm.SelectedIndex = -1
                cbosBanqueInterm.SelectedIndex = -1
                cbosBanqueInterm.ResetText()
                cboPaysBanqueInterm.SelectedIndex = -1
                cboPaysBanqueInterm.SelectedIndex = -1
                cboPaysBanqueInterm.ResetText()
            End If
            'Sauvegarde des données
            SauvegarderDonnees(False, False)
            'Activation de l'événement cboselectindexchanged
            blnActiverEventCboSelectChanged = True
            blnRemplirCombo = False
        End If
    End Sub

#Region "Benef "

    ''' <summary>
    ''' Changement de sélection du code bénéficiaire
    ''' </summary>
    Private Sub cbosCodeBenef_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosCodeBenef.SelectedIndexChanged
        If blnActiverEventCboSelectChanged Then
            '***** Désactivation des événements ********
            blnActiverEventCboLeave = False
            '********************************************
            blnAjouterBenefASocieteSelectionnee = False

            'Traiter le cas où l'utilisateur vide le combo en supprimant la dernière ligne sélectionnée
            'ou quand il clique sur la dernière ligne du combo (Nouveau.....) 
            If cbosCodeBenef.SelectedIndex = -1 OrElse (Not chkFiltre.Checked AndAlso (cbosCodeBenef.Items.Count >= 2 And cbosCodeBenef.SelectedIndex = cbosCodeBenef.Items.Count - 1)) Then

                'Vider tous les champs  
                ViderChamps(True)
                blnActionChkFiltre = False
                chkFiltre.Checked = False

                'MAJ des données transitoires
                SauvegarderDonnees(False, False)
            Else
                'Vérification du verrou
                blnModifAutorisee = BaseDeDonnees.ConnexionVerouillerDeverouillerElement(TurboDLL.General.gintIdUtilisateur, cbosCodeBenef.SelectedValue, intIdBenef, 0, 0, gintSocieteSelectionne, 0, 0, ListeTypeElement.TYPE_BENEFINT, -1, -1)
                'Si la modification est autorisée,
                If blnModifAutorisee Then
                    'Vider les champs
                    ViderChamps(False)
                    'Récupération des données créditeurs correspondant au code tiers sélectionné
                    Dim intResult As Integer = RemplirChampsBenef(cbosCodeBenef.SelectedValue)
                    'Si des données ont été récupérés
                    If intResult Then
                        'MAJ des données transitoires
                        SauvegarderDonnees(False, False)
                        ' A successful load jumps past the code that restores the previous
                        ' selection, so the new choice stays in the combo.
                        GoTo Sortie
                    Else
                        'Sinon, on déverrouille le bénéficiaire
                        blnModifAutorisee = BaseDeDonnees.ConnexionVerouillerDeverouillerElement(TurboDLL.General.gintIdUtilisateur, intIdBenef, cbosCodeBenef.SelectedValue, 0, 0, gintSocieteSelectionne, 0, 0, ListeTypeElement.TYPE_BENEFINT, -1, -1)
                    End If
                Else
                    AlerteAfficherMessage(8602, "", "", "")
                End If

                '***** Désactivation des événements **************
                blnActiverEventCboSelectChanged = False
                '*************************************************

                cbosCodeBenef.SelectedValue = intIdBenef

                ' -1 means no beneficiary is held. The text is cleared so that no leftover code
                ' suggests otherwise.
                If intIdBenef = -1 Then
                    'RAZ du combo
                    cbosCodeBenef.ResetText()
                End If

                '***** Activation des événements ***************
                blnActiverEventCboSelectChanged = True
                '***********************************************

                cbosCodeBenef.Focus()
            End If
' Reached both after a successful load and after a refused or failed one.
Sortie:
            'Si l'utilisateur n'utilise pas la saisie semi automatique
            'Il faut forcer le focus pour qu'il reste sur le combo après la 
            'sélection d'un élément, afin de conserver le contenu saisi.
            If Not chkFiltre.Checked AndAlso cbosCodeBenef.Focused Then
                ' Putting the caret at the end keeps the typed text from staying selected and
                ' being overwritten by the next key.
                cbosCodeBenef.SelectionStart = cbosCodeBenef.Text.Length
            End If
        End If
    End Sub

    ''' <summary>
    ''' perte de focus de cboCodeBenef ou fermeture du dropdown dans la gestion 
    ''' de la saisie semi automatique 
    ''' </summary>
    Private Sub cbosCodeBenef_leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosCodeBenef.Leave
        ' Every SelectedIndexChanged handler clears this flag. So Leave does nothing when a list
        ' selection has been handled since the flag was last set, and acts only on typed text.
        If blnActiverEventCboLeave Then
            '***** Désactivation des événements **************
            blnActiverEventCboLeave = False
            '**************************************************
            blnAjouterBenefASocieteSelectionnee = False

            'Traiter le cas où l'utilisateur vide le combo en saisissant un mauvais code
            'puis quitte le combo ou quand il clique sur la dernière ligne du combo (Nouveau.....)
            If cbosCodeBenef.Text = "" Or cbosCodeBenef.Text = "Nouveau....." Then

                'Vider tous les champs  
                ViderChamps(True)
                blnActionChkFiltre = False
                chkFiltre.Checked = False

                'MAJ des données transitoires
                SauvegarderDonnees(False, False)
            Else
                ' A typed code that matched no item starts a new beneficiary. The code is kept,
                ' locks held by the user are released, and the id becomes -1.
                ViderChamps(False)
                'RAZ de l'identifiant bénéficiaire
                BaseDeDonnees.ConnexionLiberrerElements(TurboDLL.General.gintIdUtilisateur, True)
                intIdBenef = -1
                ' Focus moves on to the name field so that the new beneficiary can be entered.
                txtRaisonSociale.Focus()
                'MAj des données transitoires
                SauvegarderDonnees(False, False)
            End If
        End If
    End Sub

#End Region

#Region "Compte "

    ''' <summary>
    ''' Changement de sélection du code compte pour un bénéficiaire
    ''' </summary>
    Private Sub cbosCompte_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosCompte.SelectedIndexChanged
        If blnActiverEventCboSelectChanged Then
            'Désactivation des événéments 
            blnActiverEventCboLeave = False

            'Traiter le cas où l'utilisateur vide le combo en supprimant la dernière ligne sélectionnée
            'ou quand il clique sur la dernière ligne du combo (Nouveau.....) 
            If cbosCompte.SelectedIndex = -1 OrElse (Not chkFiltre.Checked AndAlso (cbosCompte.Items.Count >= 2 And cbosCompte.SelectedIndex = cbosCompte.Items.Count - 1)) Then

                'Vider tous les champs  
                ViderChampsCompte(True, True)
                'MAJ des données transtoires
                SauvegarderDonnees(True, False)
            Else
                ' Passes the list position rather than the value, so the result depends on the
                ' order of the combo items.
                RemplirChampsCompte(cbosCompte.SelectedIndex)
                'MAJ des données transtoires
                SauvegarderDonnees(True, False)
            End If

            'Si l'utilisateur n'utilise pas la saisie semi automatique
            'Il faut forcer le focus pour qu'il reste sur le combo après la 
            'sélection d'un élément, afin de conserver le contenu saisi.
            If Not chkFiltre.Checked AndAlso cbosCompte.Focused Then
                ' Same caret rule as for the beneficiary code, so typed text is not overwritten.
                cbosCompte.SelectionStart = cbosCompte.Text.Length
            End If

            'Changer les champs obligatoires 
            MAJAsterisquesDesChampsObligatoires()
        End If
    End Sub

    ''' <summary>
    ''' perte de focus de cboCodeCompte ou fermeture du dropdown dans la gestion 
    ''' de la saisie semi automatique 
    ''' </summary>
    Private Sub cbosCompte_leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosCompte.Leave
        If blnActiverEventCboLeave Then
            'Désactivation des événéments 
            blnActiverEventCboLeave = False

            'Traiter le cas où l'utilisateur vide le combo en saisissant un mauvais code
            'puis quitte le combo ou quand il clique sur la dernière ligne du combo (Nouveau.....)
            If cbosCompte.Text = "" Or cbosCompte.Text = "Nouveau....." Then


                ViderChampsCompte(True, True)

                'MAJ des données transitoires
                SauvegarderDonnees(True, False)
            Else
                ViderChampsCompte(False, False)
                'MAj des données transitoires
                SauvegarderDonnees(True, False)
            End If

            'Changer les champs obligatoires 
            MAJAsterisquesDesChampsObligatoires()
        End If
    End Sub

#End Region

#Region "Banque"

    ''' <summary>
    ''' Changement de sélection du libellé banquaire bénéficiaire du virement
    ''' </summary>
    Private Sub cbosBanque_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosBanque.SelectedIndexChanged
        If blnActiverEventCboSelectChanged Then
            '***** Désactivation des événements ********
            blnActiverEventCboLeave = False
            '*******************************************


            If cbosBanque.Items.Count >= 2 And cbosBanque.SelectedIndex = cbosBanque.Items.Count - 1 Or cbosBanque.SelectedIndex = -1 Then
                'Vider tous les champs  
                ViderChampsBanque(True)
                'MAJ des données transitoires
                SauvegarderDonnees(False, True)
            Else 'Changement de banque par sélection.  
                'Vérification du verrou
                blnModifAutorisee = BaseDeDonnees.ConnexionVerouillerDeverouillerElement(TurboDLL.General.gintIdUtilisateur, cbosBanque.SelectedValue, intIdBanque, 0, 0, gintSocieteSelectionne, 0, 0, ListeTypeElement.TYPE_BANQUEINT, -1, 0)
                If blnModifAutorisee Then
                    'Vider tous les champs  
                    ViderChampsBanque(False)

                    'Récupération des données bancaires correspondant au code sélectionné
                    Dim intResult As Integer = RemplirChampsBanque(cbosBanque.SelectedValue)

                    'Si des données ont été récupérés
                    If intResult Then
                        'MAJ des données transitoires
                        SauvegarderDonnees(False, True)
                        ' Skips the restore below so that the newly locked bank stays selected.
                        GoTo Sortie
                    Else
                        'Sinon, on déverrouille 
                        blnModifAutorisee = BaseDeDonnees.ConnexionVerouillerDeverouillerElement(TurboDLL.General.gintIdUtilisateur, intIdBanque, cbosBanque.SelectedValue, 0, 0, gintSocieteSelectionne, 0, 0, ListeTypeElement.TYPE_BANQUEINT, -1, 0)
                    End If
                Else
                    'Le compte est verrouillé
                    AlerteAfficherMessage(8608, "", "", "")
                End If

                'Sélection du code banque 
                '***** Désactivation des événements ****
                blnActiverEventCboSelectChanged = False
                '***************************************

                cbosBanque.SelectedValue = intIdBanque

                ' No bank is held, so the combo text is cleared as well.
                If intIdBanque = -1 Then
                    'RAZ du combo
                    cbosBanque.ResetText()
                End If

                '***** Activation des événements ******
                blnActiverEventCboSelectChanged = True
                '*************************************
            End If

' Reached on every path. The required-field markers are therefore refreshed after any bank change.
Sortie:
            'Il faut forcer le focus pour qu'il reste sur le combo après la 
            'sélection d'un élément, afin de conserver le contenu saisi.
            If cbosBanque.Focused Then
                cbosBanque.SelectionStart = cbosBanque.Text.Length
            End If
            'Changer les champs obligatoires 
            MAJAsterisquesDesChampsObligatoires()
        End If
    End Sub

    ''' <summary>
    ''' perte de focus de cbosBanque ou fermeture du dropdown dans la gestion 
    ''' de la saisie semi automatique 
    ''' </summary>
    ''' <remarks>
    ''' Mettre à jour les données de la banque si l'utilisateur sort du champs banque sans avoir changé le
    ''' libellé banque en saisissant dans le champs de saisie du combo la première sélectionnée ou inversée
    ''' </remarks>
    Private Sub cbosBanque_leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosBanque.Leave
        ' Runs only when no list selection was handled since the flag was set. A typed name is
        ' then kept as is.
        If blnActiverEventCboLeave Then
            '***** Désactivation des événements ********
            blnActiverEventCboLeave = False
            '*******************************************

            'Traiter le cas où l'utilisateur vide le combo en saisissant un mauvais code
            'puis quitte le combo ou quand il clique sur la dernière ligne du combo (Nouveau.....)
            If cbosBanque.Text = "" Or cbosBanque.Text = "Nouveau....." Then
                'Si la banque doit être réinitialisée (combo vide nécessite une mise à jour),
                If cbosBanque.Text = "" AndAlso Not blnMajBanque Then
                    'Aucun traitement n'est requis,
                    Exit Sub
                End If

                'Sinon, Vider tous les champs  
                ViderChampsBanque(True)

                'MAJ des données transitoires
                SauvegarderDonnees(False, True)

                'Si le combo banque a été modifié mais pas encore mis à jour,
            ElseIf blnMajBanque Then
                'Mise à jour des données transitoires
                SauvegarderDonnees(False, True)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Changement de la valeur du code BIC
    ''' </summary>
    Private Sub txtCodeBic_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodeBic.Leave
        Dim strCodeBic As String = txtCodeBic.Text
        ' BIC codes are 8 or 11 characters, and a branch part of XXX denotes the main office.
        ' Trimming to 8 lets both forms find the same bank. Example: AAAABBCCXXX becomes AAAABBCC.
        ' Mid is 1-based, so 9 to 11 is the branch part.
        If Mid(strCodeBic.ToUpper, 9, 3) = "XXX" Then strCodeBic = Mid(strCodeBic, 1, 8)

        'On synchronise le libellé de la banque et son code 
        General.GeneralRecupererBanqueInt("INT", strCodeBic, objTableCodesBanques, strLibelleBanqueInitial, cbosBanque, txtAdresseBanque1, txtAdresseBanque2, txtAdresseBanque3, cboCodePaysBanque, blnMajBanque, intIdBanque, blnActiverEventCboSelectChanged, True, Nothing, Nothing)
        'On vérifie la validité du code saisi
        GeneralTestCodeBic("INT", txtCodeBic, ErrorProvider1)
    End Sub

#End Region

#Region "Banque Intermédiaire"

    ''' <summary>
    ''' Changement du code banque intermédiaire
    ''' </summary>
    Private Sub cbosBanqueInterm_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosBanqueInterm.SelectedIndexChanged
        'On vérifie si les événements sont activés
        If blnActiverEventCboSelectChanged Then
            '***** Désactivation des événements ********
            blnActiverEventCboLeave = False
            '*******************************************

            'On vérifie si le combo banque intermédiaire est approprié
            'S'il est vide, on vide tous les champs de la banque
            If cbosBanqueInterm.SelectedIndex = -1 Then
                ' Double reset as above, then every intermediary bank field is cleared, so a
                ' removed bank leaves no address or BIC behind.
                cboPaysBanqueInterm.SelectedIndex = -1
                cboPaysBanqueInterm.SelectedIndex = -1
                cboPaysBanqueInterm.ResetText()
                txtAdresse1BanqueInterm.ResetText()
                txtAdresse2BanqueInterm.ResetText()
                txtAdresse3BanqueInterm.ResetText()
                txtCodeBICBanqueInterm.ResetText()

                'On met à jour les données
                SauvegarderDonnees(False, True)
            Else
                'S'il est sélectionné, on récupère les données de la banque
                RemplirChampsBanqueInterm(cbosBanqueInterm.SelectedValue)
                'On met à jour les données transitoires
                SauvegarderDonnees(False, True)
            End If
            'On récupère les données de la banque intermédiaire
            donnees(38) = cbosBanqueInterm.Text
            ' Slots 38 to 43 hold, in order, the intermediary bank name, country, the three
            ' address lines and the BIC. These are written after the save call above.
            donnees(39) = cboPaysBanqueInterm.SelectedValue
            donnees(40) = txtAdresse1BanqueInterm.Text
            donnees(41) = txtAdresse2BanqueInterm.Text
            donnees(42) = txtAdresse3BanqueInterm.Text
            donnees(43) = txtCodeBICBanqueInterm.Text
        End If
    End Sub

    ''' <summary>
    ''' Importation des banques intermédiaires usuelles ou uniquement celles concernant le pays sélectionné
    ''' </summary>
    Private Sub btnListeBanques_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnListeBanques.Click
        Dim frmChoix As FormChoixBanque

        ' With no bank country chosen, the picker lists all banks; otherwise only banks of that
        ' country.
        If TransformeCStr(cboCodePaysBanque.SelectedValue, False, True) <> "" Then ' Appel du nouveau form avec les banques du pays
            frmChoix = New FormChoixBanque("INT", cboCodePaysBanque.SelectedValue)
        Else ' Appel du nouveau form avec toutes les banques
            frmChoix = New FormChoixBanque("INT", Nothing)
        End If
        ' The picker is modal. Its Tag carries the chosen BIC, and an empty Tag means nothing was
        ' picked.
        frmChoix.ShowDialog()

        'Alimente le code BIC à partir du formulaire de sélection
        If frmChoix.Tag <> "" Then
            txtCodeBic.Text = frmChoix.Tag
            'On récupère l'identifiant de la banque sélectionnée
            intIdBanque = -1
            General.GeneralRecupererBanqueInt("INT", txtCodeBic.Text, objTableCodesBanques, strLibelleBanqueInitial, cbosBanque, txtAdresseBanque1, txtAdresseBanque2, txtAdresseBanque3, cboCodePaysBanque, blnMajBanque, intIdBanque, blnActiverEventCboSelectChanged, False, Nothing, Nothing)
            'On vérifie la validité du code saisi
            GeneralTestCodeBic("INT", txtCodeBic, ErrorProvider1)
            'On réinitialise la variable stockant temporairement le libellé de la banque
            strLibelleBanqueInitial = Nothing
        End If
        ' Focus goes back to the bank combo even when nothing was picked.
        cbosBanque.Select()
        frmChoix.Dispose()
    End Sub

#End Region

#Region "IBAN/BBAN"

    ''' <summary>
    ''' Changement du code pays dans le champ des banques
    ''' </summary>
    Private Sub cboCodePaysBanque_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCodePaysBanque.SelectedIndexChanged
        If blnActiverEventCboSelectChanged Then
            ' Both mode arguments are the same here (2 with BBAN checked, 1 otherwise), so only
            ' the country changes the layout.
            General.GeneralTransformerIbanBban(pnlIbanBban, RecupererIbanBban, IIf(radBBAN.Checked, 2, 1), IIf(radBBAN.Checked, 2, 1), cboCodePaysBanque.SelectedValue, "")
            'Changer les champs obligatoires 
            MAJAsterisquesDesChampsObligatoires()
        End If
    End Sub

    ''' <summary>
    ''' Sélection du champ IBAN
    ''' </summary>
    Private Sub radIBAN_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles radIBAN.CheckedChanged
        'Transformer iban/bban
        General.GeneralTransformerIbanBban(pnlIbanBban, RecupererIbanBban, IIf(radBBAN.Checked, 1, 2), IIf(radBBAN.Checked, 2, 1), cboCodePaysBanque.SelectedValue, "")
        'Changer les champs obligatoires
        MAJAsterisquesDesChampsObligatoires()
    End Sub

    ''' <summary>
    ''' Gestion de la touche du clavier appuyée lors de la saisie des champs de saisie de RIB
    ''' </summary>
    Private Sub IbanBban_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBban4.KeyDown, txtBban3.KeyDown, txtBban2.KeyDown, txtIban10.KeyDown, txtIban9.KeyDown, txtIban8.KeyDown, txtIban7.KeyDown, txtIban6.KeyDown, txtIban5.KeyDown, txtIban4.KeyDown, txtIban3.KeyDown
        General.GeneralRIBSelectionChampPrecedent(sender, e)
    End Sub

    ''' <summary>
    ''' Gestion de la touche du clavier appuyée lors de la saisie des champs de saisie de RIB
    ''' </summary>
    Private Sub IbanBban_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBban4.KeyUp, txtBban3.KeyUp, txtBban2.KeyUp, txtBban1.KeyUp, txtIban10.KeyUp, txtIban9.KeyUp, txtIban8.KeyUp, txtIban7.KeyUp, txtIban6.KeyUp, txtIban5.KeyUp, txtIban4.KeyUp, txtIban3.KeyUp, txtIban2.KeyUp
        General.GeneralRIBSelectionChampSuivant(sender, e)
    End Sub

#End Region

#Region "Boutons de la barre d'outils"

    ''' <summary>
    ''' Saisie d'un nouveau virement
    ''' </summary>
    Private Sub btnNouveau_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNouveau.Click
        'Alimentation du combo avec tous les bénéficiaires
        VirementsInternationauxRemplirComboBenef(objTableCodesBenef, cbosCodeBenef, blnActiverEventCboSelectChanged, False, "")
        'Ré-initialisation du combo comptes
        objTableBeneficiaire = Nothing
        ' Binding Nothing empties the account combo until a beneficiary is chosen again.
        cbosCompte.DataSource = objTableBeneficiaire
        lblCompte.Text = Traduire("Domiciliation")
        'Raz des champs saisis
        ViderChamps(True)
        ' If the filter was on, unchecking it runs chkFiltre_CheckedChanged, which refills the
        ' full beneficiary list and clears the fields again.
        chkFiltre.Checked = False
        'Sauvegarde des données
        SauvegarderDonnees(False, False)
        'Place le focus sur l'élément de la barre d'outils
        cbosCodeBenef.Focus()
    End Sub

    ''' <summary>
    ''' Enregistrement et saisie d'un nouveau virement
    ''' </summary>
    Private Sub btnEnrEtNouveau_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEnrEtNouveau.Click
        ' This handler only sets the flag; no save happens here.
        blnNouveau = True
    End Sub


#End Region

#Region "Saisie semi-automatique "

    ''' <summary>
    ''' Activation/Desactivation du filtre de la  saisie semi automatique 
    ''' </summary>
    Private Sub chkFiltre_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFiltre.CheckedChanged
        'Vérifier si les événéments combos sont activés. Si oui, cette procédure a été appelée manuellement (Menu)
        'Mais s'il s'agit de l'ouverture du formulaire, les événements ne sont pas encore activés donc on poursuit
        'le traitement. Cela revient au même que de vérifier blnFormLoad, utier en amont à la fonction de chargement
        'du formulaire. Donc on l'ommet.
        If blnActiverEventCboSelectChanged Then
            'Activation du filtre?
            If chkFiltre.Checked Then
                'Rendre visible le filtre 
                cboFiltre.Visible = True
                ' While filtering, both combos accept only list items, so no new code can be
                ' typed. The "Nouveau....." rule in SelectedIndexChanged is also skipped while the
                ' filter is checked.
                cbosCodeBenef.DropDownStyle = ComboBoxStyle.DropDownList
                cbosCompte.DropDownStyle = ComboBoxStyle.DropDownList

                'Raz de la valeur du filter 
                blnActiverEventCboSelectChanged = False
                ' Events are off so that this reset does not run cboFiltre_SelectedIndexChanged.
                ' The combo is refilled once, just below.
                cboFiltre.SelectedIndex = 0

                'Ré-alimentation du combo tiers filtré par le code tiers sélectionné 
                'Réinitialisation du combo code benef 
                VirementsInternationauxRemplirComboBenef(objTableBeneficiaire, cbosCodeBenef, blnActiverEventCboSelectChanged, chkFiltre.Checked, cboFiltre.SelectedItem)
            Else
                'Suppression du filtre
                cboFiltre.Visible = False
                ' With the filter off, free typing comes back, so the Leave handlers can again
                ' create a new beneficiary or account.
                cbosCodeBenef.DropDownStyle = ComboBoxStyle.DropDown
                cbosCompte.DropDownStyle = ComboBoxStyle.DropDown

                'Ré-alimentation du combo tiers avec tous les créditeurs enregistrés (filter de la table de données)
                VirementsInternationauxRemplirComboBenef(objTableCodesBenef, cbosCodeBenef, blnActiverEventCboSelectChanged, False, "")
            End If
            'Vider tous les champs 
            ViderChamps(True)
        End If
    End Sub

    ''' <summary>
    ''' Filtrage du contenu du combo code débiteur
    ''' </summary>
    Private Sub cboFiltre_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboFiltre.SelectedIndexChanged
        ' Fills from objTableBeneficiaire, the filtered source, while the unfiltered list comes
        ' from objTableCodesBenef. Fields are cleared because the selected beneficiary may no
        ' longer be in the list.
        If blnActiverEventCboSelectChanged Then 'Si cette procédure a été appelée lors du chargement du formulaire, ce code ne sera pas exécuté
            'Remplissage du combo avec les enregistrements filtrés 
            VirementsInternationauxRemplirComboBenef(objTableBeneficiaire, cbosCodeBenef, blnActiverEventCboSelectChanged, chkFiltre.Checked, cboFiltre.SelectedItem)
            'Vider tous les champs 
            ViderChamps(True)
        End If
    End Sub

#End Region

#Region "Paramètres de la page 1 : Saisie semi-automatique & Affichage de la date d'exécution "

    ''' <summary>
    ''' Affichage de la date d'exécution du virement
    ''' </summary>
    Private Sub chkDateExecution_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDateExecution.CheckedChanged
        ' Exactly one of the text box and the date picker is visible. The picker shows only while
        ' the box is checked.
        If Not chkDateExecution.Checked Then
            txtDateExecution.Visible = True
            dtpDateExecution.Visible = False
        Else
            txtDateExecution.Visible = False
            dtpDateExecution.Visible = True
        End If
    End Sub

#End Region

#End Region

End Class
