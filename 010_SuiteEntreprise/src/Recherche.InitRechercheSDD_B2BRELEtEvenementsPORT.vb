' Resets the search panels of the SMR, SDD B2B, statement, treasury, transmission and signature
' nodes to their default criteria, and connects the Portefeuille and Virement search controls to
' the shared search routines. Each RechercheInitRecherche method empties text boxes, sets default
' check states and unbinds combo lists by setting DataSource to Nothing. A few of them take their
' defaults from global display settings, the serial-number options or an ini file. Every event
' handler except the rating report button tests the shared flag blnActiverEvenementsRecherche
' first, so code can set it to False, change controls, and start no search or list reload.
' Drop-down and parent-change events refill combo lists through the MAJ methods, while committed
' selections, buttons and check changes start a search through RechercheTraitementRecherche or
' RechercheMAJPanelRecherche, sometimes depending on gstrNoeudSelectionne.
Imports System.IO
Imports System.Data.SqlClient
Imports DevExpress.XtraTreeList.Nodes
Imports DevExpress.XtraTreeList
Imports TurboDLL.Crypto.Crypto
Imports TurboDLL.Excel.VAExcel
Imports TurboDLL.SQL.SGBDD
Imports Microsoft.Office.Interop
Imports TurboDLL.AccesDonnees.AccesExterneExcel
Imports TurboDLL.AccesModules
Imports TurboDLL.GestionDesFichiersIni
Imports TurboDLL.GestionDesDates
Imports TurboDLL.Divers


Partial Module Recherche

#Region "Initialisation de la recherche"

    ''' <summary>
    ''' Default for the SMR in-progress search: only the waiting items are selected, and the group
    ''' and recipient combos lose their bound lists.
    ''' </summary>
    Private Sub RechercheInitRechercheSMR_EN_COURS()

        ceselectionSMREncoursEnAttente.Checked = True
        ceselectionSMREncoursRemisEtExecutes.Checked = False
        ceselectionSMREncoursRemisEtNonExecutes.Checked = False

        cboselectionSMREncoursGroupe.DataSource = Nothing
        cboselectionSMREncoursCodeDest.DataSource = Nothing

    End Sub

    Private Sub RechercheInitRechercheSMR_SUIVI_FLUX()

        ' The flag is turned off first so the handlers guarded by blnActiverEvenementsRecherche do
        ' nothing for each of the box changes below; it must be set back to True at the end, or
        ' every guarded handler in the module stays silent.
        blnActiverEvenementsRecherche = False

        SMR_SuiviFlux_DemandesEnCours.Checked = True
        SMR_SuiviFlux_DemandesAcceptees.Checked = True
        SMR_SuiviFlux_DemandesAccepteesPartiellement.Checked = True
        SMR_SuiviFlux_DemandesNonRepondues.Checked = True
        SMR_SuiviFlux_DemandesEnErreur.Checked = True
        SMR_SuiviFlux_DemandesExpirees.Checked = True
        SMR_SuiviFlux_DemandesRefusees.Checked = True

        SMR_SuiviFlux_ErreursTechniques.Checked = True

        SMR_SuiviFlux_Historique_Des_Demandes.Checked = True
        SMR_SuiviFlux_DemandesClotureesEtPayees.Checked = True

        ' The analysis-depth option is checked and both of its range combos are enabled together,
        ' so the from/to pair is usable as soon as the option is.
        SMR_SuiviFlux_ProfondeurDanalyse_Du.Checked = True
        SMR_SuiviFlux_ProfondeurDanalyse_DuCboFrom.Enabled = True
        SMR_SuiviFlux_ProfondeurDanalyse_DuCboTo.Enabled = True

        SMR_SuiviFlux_PourLeDestinataire.DataSource = Nothing
        SMR_SuiviFlux_PourLeGroupe.DataSource = Nothing

        blnActiverEvenementsRecherche = True

    End Sub

    Private Sub RechercheInitRechercheSMR_HISTORIQUE()

    End Sub

    Private Sub RechercheInitRechercheSDD_B2B_EN_ATTENTE()

        cboselectionEuroPrel_B2BEnAttenteDateExecution.DataSource = Nothing

    End Sub

    ''' <summary>
    ''' Resets the B2B recipient search: name and code filters empty, both options unchecked, and
    ''' the group combo unbound and disabled to match its unchecked group box.
    ''' </summary>
    Private Sub RechercheInitRechercheSDD_B2B_DESTINATAIRES()

        tesearchEuroPrel_B2BDestinatairesNomMin.Text = ""

        tesearchEuroPrel_B2BDestinatairesCodeDestinataireMin.Text = ""

        cesearchEuroPrel_B2BDestinatairesPourLeGroupe.Checked = False

        cesearchEuroPrel_B2BDestinatairesAfficherUniquement.Checked = False

        cbosearchEuroPrel_B2BDestinatairesGroupe.DataSource = Nothing

        cbosearchEuroPrel_B2BDestinatairesGroupe.Enabled = False

    End Sub

    ''' <summary>
    ''' Empties both ends of the recipient code and name ranges and unbinds the group list for the
    ''' destination-group search.
    ''' </summary>
    Private Sub RechercheInitRechercheSDD_B2B_GROUPE_DEST()

        teselectionEuroPrel_B2BGroupesDeDestCodeDestinataireMin.Text = ""
        teselectionEuroPrel_B2BGroupesDeDestNomMin.Text = ""
        teselectionEuroPrel_B2BGroupesDeDestNomMax.Text = ""
        teselectionEuroPrel_B2BGroupesDeDestCodeDestinataireMax.Text = ""

        ceselectionEuroPrel_B2BGroupesDeDestAfficherUniquement.Checked = False

        cboselectionEuroPrel_B2BGroupesDeDestGroupe.DataSource = Nothing


    End Sub

    ''' <summary>
    ''' Unbinds the month and group lists of the automatic-generation search.
    ''' </summary>
    Private Sub RechercheInitRechercheSDD_B2B_GENERATION_AUTOMATIQUE()

        cboselectionEuroPrel_B2BGenerationAutoMois.DataSource = Nothing
        cboselectionEuroPrel_B2BGenerationAutoGroupe.DataSource = Nothing

    End Sub

    ''' <summary>
    ''' Empties the reference and reason filters and unbinds the group list.
    ''' </summary>
    Private Sub RechercheInitRechercheSDD_B2B_GROUPES()

        teselectionEuroPrel_B2B_EuroPrel_B2B_GroupesReference.Text = ""
        teselectionEuroPrel_B2B_EuroPrel_B2B_GroupesMotif.Text = ""
        cboselectionEuroPrel_B2B_EuroPrel_B2B_GroupesGroupe.DataSource = Nothing
    End Sub

    ''' <summary>
    ''' Same defaults as the SMR in-progress search: waiting items only, with the group and
    ''' recipient lists unbound.
    ''' </summary>
    Private Sub RechercheInitRechercheSDD_B2B_EN_COURS()

        ceselectionEuroPrel_B2BEncoursEnAttente.Checked = True
        ceselectionEuroPrel_B2BEncoursRemisEtExecutes.Checked = False
        ceselectionEuroPrel_B2BEncoursRemisEtNonExecutes.Checked = False

        cboselectionEuroPrel_B2BEncoursGroupe.DataSource = Nothing
        cboselectionEuroPrel_B2BEncoursCodeDest.DataSource = Nothing

    End Sub

    Private Sub RechercheInitRechercheSDD_B2B_HISTORIQUE()

    End Sub
    Private Sub RechercheInitRechercheSDD_B2B_GESTION_DES_MANDATS()

    End Sub


    ''' <summary>
    ''' Resets the statement search. The amount range controls reset here are the same ones
    ''' RechercheInitRechercheREL_ECRITURES resets.
    ''' </summary>
    Private Sub RechercheInitRechercheREL_RELEVE()

        teselectionReleveExtraitsCodeBanque.Text = ""
        teselectionReleveExtraitsCodeAgence.Text = ""
        teselectionReleveExtraitsNumCompte.Text = ""
        teselectionReleveExtraitsCleRib.Text = ""

        tmsearchReleveEcrituresMontantMin.init()
        tmsearchReleveEcrituresMontantMax.init()

        ceselectionReleveExtraitsVisualiser.Checked = True
        ceselectionReleveExtraitsDateMin.Checked = True
        ceselectionReleveExtraitsDateMax.Checked = True
        ceselectionReleveExtraitsTousLesReleves.Checked = True

        ' The account and company combos stay enabled, while the month combo starts disabled
        ' alongside the checked all-statements option.
        cboselectionReleveExtraitsCompteBancaire.DataSource = Nothing
        cboselectionReleveExtraitsCompteBancaire.Enabled = True
        cboselectionReleveExtraitsSociete.DataSource = Nothing
        cboselectionReleveExtraitsSociete.Enabled = True
        cboselectionReleveExtraitsMois.DataSource = Nothing
        cboselectionReleveExtraitsMois.Enabled = False

    End Sub

    Private Sub RechercheInitRechercheREL_ECRITURES()

        tansearchReleveEcrituresNumPiece.Text = ""

        tmsearchReleveEcrituresMontantMin.init()
        tmsearchReleveEcrituresMontantMax.init()

        ' The projected-entries box follows gintAfficherEcrPrevNoeudEcritures: only the value 1
        ' checks it, and 0 or any other value leaves it unchecked.
        If (gintAfficherEcrPrevNoeudEcritures = 1) Then
            ceselectionReleveEcrituresAfficherEcrituresPrevisionnelles.Checked = True
        Else
            ceselectionReleveEcrituresAfficherEcrituresPrevisionnelles.Checked = False
        End If

        ' Same rule for complementary entries: only a setting of 1 checks the box.
        If (gintAfficherEcrituresComplementaires = 1) Then
            ceselectionReleveEcrituresAfficherEcrituresComplementaires.Checked = True
        Else
            ceselectionReleveEcrituresAfficherEcrituresComplementaires.Checked = False
        End If

        ceselectionReleveEcrituresAfficherEcrituresRealisees.Checked = True
        ' All four operation-date and value-date bounds start unchecked. The last-balance label is
        ' emptied so no figure from an earlier search stays on screen.
        cesearchReleveEcrituresDateOpeMin.Checked = False
        cesearchReleveEcrituresDateValMin.Checked = False
        cesearchReleveEcrituresDateOpeMax.Checked = False
        cesearchReleveEcrituresDateValMax.Checked = False
        lblselectionReleveEcrituresDenierSolde.Text = ""

        ' Each list is unbound but left enabled.
        cboselectionReleveEcrituresCompteBancaire.DataSource = Nothing
        cboselectionReleveEcrituresCompteBancaire.Enabled = True
        cboselectionReleveEcrituresSociete.DataSource = Nothing
        cboselectionReleveEcrituresSociete.Enabled = True
        cbosearchReleveEcrituresTypeOpeDetaille.DataSource = Nothing
        cbosearchReleveEcrituresTypeOpeDetaille.Enabled = True
        cbosearchReleveEcrituresTypeOpeGroupe.DataSource = Nothing
        cbosearchReleveEcrituresTypeOpeGroupe.Enabled = True

    End Sub

    ''' <summary>
    ''' Unbinds the list of information types for statements; the SMR version below does the same
    ''' for its own combo.
    ''' </summary>
    Private Sub RechercheInitRechercheREL_INFORMATIONS_COMPLEMENTAIRES()

        cboselectionReleveInfoComplTypeInformations.DataSource = Nothing
    End Sub

    Private Sub RechercheInitRechercheSMR_INFORMATIONS_COMPLEMENTAIRES()

        cboselectionSMRInfoComplTypeInformations.DataSource = Nothing
    End Sub

    Private Sub RechercheInitRechercheREL_TABLEAU_DE_TRESORERIE()

        teselectionReleveTabTresoDateDebutMax.Text = ""

        ' Only gintAfficherSoldesPrevisionnels = 1 checks the projected-balance box.
        If (gintAfficherSoldesPrevisionnels = 1) Then
            ceselectionReleveTabTresoSoldePrevisionnel.Checked = True
        Else
            ceselectionReleveTabTresoSoldePrevisionnel.Checked = False
        End If

        cboselectionReleveTabTresoSociete.DataSource = Nothing
        cboselectionReleveTabTresoBanque.DataSource = Nothing
        cboselectionReleveTabTresoCompteBancaire.DataSource = Nothing
        cboselectionReleveTabTresoDevise.DataSource = Nothing
        cboselectionReleveTabTresoPeriode.DataSource = Nothing

        ' The investment-account option is shown only when the serial number enables
        ' Placement_OPCVM. LayoutVisibility.Never hides the layout item, and Always shows it.
        If Not AccesModule.NumeroSerie.Placement_OPCVM Then
            lciselectionReleveTabTresoInclureComptePlacement.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        Else
            lciselectionReleveTabTresoInclureComptePlacement.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        End If

        ' The start date defaults to six days before now. For example, on the 10th of a month the
        ' start becomes the 4th, and the time of day is kept because it comes from Now.
        deselectionReleveTabTresoDateDebutMin.DateTime = Now.AddDays(-6)

    End Sub

    ''' <summary>
    ''' The detailed treasury table follows the same pattern: realised entries are always checked,
    ''' projected entries only when gintAfficherEcrituresPrevisionnelles is 1, the lists are
    ''' unbound, and the investment option depends on Placement_OPCVM.
    ''' </summary>
    Private Sub RechercheInitRechercheREL_TABLEAU_DE_TRESORERIE_DETAILLE()

        teselectionReleveTabTresoDetailleDateDebutMax.Text = ""

        ceselectionReleveTabTresoDetailleEcrituresRealisees.Checked = True

        If (gintAfficherEcrituresPrevisionnelles = 1) Then
            ceselectionReleveTabTresoDetailleEcrituresPrevisionnelles.Checked = True
        Else
            ceselectionReleveTabTresoDetailleEcrituresPrevisionnelles.Checked = False
        End If

        cboselectionReleveTabTresoDetailleSociete.DataSource = Nothing
        cboselectionReleveTabTresoDetailleBanque.DataSource = Nothing
        cboselectionReleveTabTresoDetailleCompteBancaire.DataSource = Nothing
        cboselectionReleveTabTresoDetaillePeriode.DataSource = Nothing

        deselectionReleveTabTresoDetailleDateDebutMin.DateTime = Now.AddDays(-6)

        If Not AccesModule.NumeroSerie.Placement_OPCVM Then
            lciselectionReleveTabTresoDetailleComptesPlacement.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        Else
            lciselectionReleveTabTresoDetailleComptesPlacement.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        End If

    End Sub

    Private Sub RechercheInitRechercheREL_REPONSE_AUX_LCR()

        Dim objGestionIni As GestionFichierIni

        ' The option is read from bpeuro.ini in the executable's folder, section Portefeuille, key
        ' AfficherCompteAvecLCRAPayer, with "True" passed as the default value.
        objGestionIni = New GestionFichierIni(Path.GetDirectoryName(Application.ExecutablePath) & "\bpeuro.ini")
        ' CBool accepts True/False text and numeric text ("0" gives False, any other number True).
        ' Any other text throws InvalidCastException, which is not caught here.
        ceSelectionReleveReponseAuxLCRAPayerAfficherUniquementCompteAvecInfo.Checked = CBool(objGestionIni.LireINI("Portefeuille", "AfficherCompteAvecLCRAPayer", "True"))
    End Sub

    Private Sub RechercheInitRechercheTRANS_OPERATION()

        ' Unbinds the server list and selects the all-operations option.
        cboselectionTransmissionOperationsServeur.DataSource = Nothing
        ceselectionTransmissionOperationsselectionTransmissionOperationsToutesOpe.Checked = True
    End Sub

    Private Sub RechercheInitRecherchePARAPH_HISTORIQUE()

    End Sub

#End Region

#Region "Evenements de la recherche"

#Region "Portefeuille"

    ''' <summary>
    ''' A committed choice in any of the four portfolio combos reruns the validated search.
    ''' SelectionChangeCommitted is raised only by user selection, so code that refills these lists
    ''' does not trigger a search.
    ''' </summary>
    Public Sub RechercheEvenementsPORT_PORTEFEUILLE_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles kcSearchPortEnAttentePourLAcceptation.SelectionChangeCommitted, kcSearchPortEnAttentePourLaCategorie.SelectionChangeCommitted, kcSearchPortEnAttenteJusquaLEcheanceDu.SelectionChangeCommitted, kcSearchPortEnAttenteAEcheanceDu.SelectionChangeCommitted

        If blnActiverEvenementsRecherche = True Then
            RechercherPORT_PORTEFEUILLERechercher()
        End If

    End Sub

    ''' <summary>
    ''' Opening any one of the three lists refreshes every list whose checkbox is checked, not just
    ''' the sender. The acceptance combo is not a sender here, and this handler never refreshes it.
    ''' </summary>
    Public Sub RechercheEvenementsPORT_PORTEFEUILLE_DropDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles kcSearchPortEnAttentePourLaCategorie.DropDown, _
        kcSearchPortEnAttenteJusquaLEcheanceDu.DropDown, _
        kcSearchPortEnAttenteAEcheanceDu.DropDown

        If blnActiverEvenementsRecherche = True Then
            If ceSearchPortEnAttenteAEcheanceDu.Checked = True Then
                MAJkcSearchPortEnAttenteAEcheanceDu(True, False)
            End If

            If ceSearchPortEnAttenteJusquaLEcheanceDu.Checked = True Then
                MAJkcSearchPortEnAttenteJusquaLEcheanceDu(True, False)
            End If

            If ceSearchPortEnAttentePourLaCategorie.Checked = True Then
                MAJkcSearchPortEnAttentePourLaCategorie(True, False)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shared by the five criterion checkboxes. Any change recomputes the enabled state of every
    ''' criterion control, not only the sender's, and then may search. Each combo's update is
    ''' wrapped in SuspendLayout and ResumeLayout to batch its layout changes.
    ''' </summary>
    Public Sub RechercheEvenementsPORT_PORTEFEUILLE_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ceSearchPortEnAttenteAEcheanceDu.CheckedChanged, _
        ceSearchPortEnAttenteJusquaLEcheanceDu.CheckedChanged, _
        ceSearchPortEnAttentePourLAcceptation.CheckedChanged, _
        ceSearchPortEnAttentePourLaCategorie.CheckedChanged, _
        ceSearchPortEnAttentePourUnMontantTotalDe.CheckedChanged

        If blnActiverEvenementsRecherche = True Then
            kcSearchPortEnAttenteAEcheanceDu.SuspendLayout()
            If ceSearchPortEnAttenteAEcheanceDu.Checked Then
                kcSearchPortEnAttenteAEcheanceDu.Enabled = True
                ' Enabling a due-date combo also reloads its list with (False, False), whereas the
                ' drop-down handler passes True as the first argument.
                MAJkcSearchPortEnAttenteAEcheanceDu(False, False)
            Else
                kcSearchPortEnAttenteAEcheanceDu.Enabled = False
            End If
            kcSearchPortEnAttenteAEcheanceDu.ResumeLayout()

            kcSearchPortEnAttenteJusquaLEcheanceDu.SuspendLayout()
            If ceSearchPortEnAttenteJusquaLEcheanceDu.Checked Then
                kcSearchPortEnAttenteJusquaLEcheanceDu.Enabled = True
                MAJkcSearchPortEnAttenteJusquaLEcheanceDu(False, False)
            Else
                kcSearchPortEnAttenteJusquaLEcheanceDu.Enabled = False
            End If
            kcSearchPortEnAttenteJusquaLEcheanceDu.ResumeLayout()

            ' The amount box and its Calculer button are enabled or disabled together.
            If ceSearchPortEnAttentePourUnMontantTotalDe.Checked = True Then
                teSearchPortEnAttentePourUnMontantTotalDe.Enabled = True
                sbSearchPortEnAttenteCalculer.Enabled = True
            Else
                teSearchPortEnAttentePourUnMontantTotalDe.Enabled = False
                sbSearchPortEnAttenteCalculer.Enabled = False
            End If

            kcSearchPortEnAttentePourLAcceptation.SuspendLayout()
            If ceSearchPortEnAttentePourLAcceptation.Checked Then
                ' When the box is checked and nothing is selected, the first item is picked so the
                ' combo holds a value. With an empty list the index stays at -1.
                If kcSearchPortEnAttentePourLAcceptation.SelectedIndex = -1 And kcSearchPortEnAttentePourLAcceptation.Items.Count <> 0 Then
                    kcSearchPortEnAttentePourLAcceptation.SelectedIndex = 0
                End If
                kcSearchPortEnAttentePourLAcceptation.Enabled = True
            Else
                kcSearchPortEnAttentePourLAcceptation.Enabled = False
            End If
            kcSearchPortEnAttentePourLAcceptation.ResumeLayout()

            kcSearchPortEnAttentePourLaCategorie.SuspendLayout()
            If ceSearchPortEnAttentePourLaCategorie.Checked Then
                ' Same default for the category. An enabled category with no selection would make
                ' RechercherPORT_PORTEFEUILLERechercher stop on message 5905.
                If kcSearchPortEnAttentePourLaCategorie.SelectedIndex = -1 And kcSearchPortEnAttentePourLaCategorie.Items.Count <> 0 Then
                    kcSearchPortEnAttentePourLaCategorie.SelectedIndex = 0
                End If
                kcSearchPortEnAttentePourLaCategorie.Enabled = True
            Else
                kcSearchPortEnAttentePourLaCategorie.Enabled = False
            End If
            kcSearchPortEnAttentePourLaCategorie.ResumeLayout()


            ' When the total-amount box is checked, the search waits for the Calculer button. The
            ' amount box has just been enabled, and if it is still empty, searching now would only
            ' stop on message 5906.
            If ceSearchPortEnAttentePourUnMontantTotalDe.Checked = False Then
                RechercherPORT_PORTEFEUILLERechercher()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Calculer runs the same validated search as the combo handlers.
    ''' </summary>
    Public Sub RecherchesbSearchPortEnAttenteCalculer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sbSearchPortEnAttenteCalculer.Click

        If blnActiverEvenementsRecherche = True Then
            RechercherPORT_PORTEFEUILLERechercher()
        End If
    End Sub

    ''' <summary>
    ''' Validates the portfolio criteria in order, category then amount. On the first failed check
    ''' it shows that message and returns without searching.
    ''' </summary>
    Private Sub RechercherPORT_PORTEFEUILLERechercher()

        ' DirectCast needs SelectedValue to be a String or Nothing; any other type throws. Nothing
        ' compares equal to "" in VB, so an enabled category with no selection (index -1) fails
        ' here. A disabled category is never checked.
        If DirectCast(kcSearchPortEnAttentePourLaCategorie.SelectedValue, String) = "" AndAlso kcSearchPortEnAttentePourLaCategorie.Enabled Then
            AlerteAfficherMessage(5905, "", "", "")
            Return
        End If

        ' An empty amount blocks the search only while the amount box is enabled, which
        ' CheckedChanged ties to its checkbox.
        If teSearchPortEnAttentePourUnMontantTotalDe.Text = "" AndAlso teSearchPortEnAttentePourUnMontantTotalDe.Enabled Then
            AlerteAfficherMessage(5906, "", "", "")
            Return
        End If

        ' Every RechercheTraitementRecherche call in this file passes the same arguments (False,
        ' False, True).
        RechercheTraitementRecherche(False, False, True)
    End Sub


#End Region

#Region "Portefeuille Clients"

    Private Sub btnRapportPORT_CLIENTS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                Handles sbselectionPortClientsRapportRating.Click

        ' This request is not guarded by blnActiverEvenementsRecherche and uses the company held
        ' in gintSocieteSelectionne.
        GestionDemandeRapportXML(gintSocieteSelectionne, Nothing)
    End Sub

    Private Sub btnRechercherPORT_CLIENTS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
               Handles sbsearchPortClientsActiver.Click

        If blnActiverEvenementsRecherche = True Then
            RechercheTraitementRecherche(False, False, True)
        End If


    End Sub


#End Region

#Region "Radios Port En cours"

    ''' <summary>
    ''' The code-client and bank-account boxes choose which in-progress view is active. The node key
    ''' comes from whichever box is checked. If both were checked, the bank-account key wins because
    ''' it is assigned last.
    ''' </summary>
    Private Sub EvenementsRadioPORT_EN_COURS_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ceselectionPortEncoursCodeClient.CheckedChanged, _
        ceselectionPortEncoursCompteBancaire.CheckedChanged
        Dim objCheckedCaller As DevExpress.XtraEditors.CheckEdit
        Dim objEventargs As DevExpress.XtraNavBar.ViewInfo.NavBarSelectedLinkChangedEventArgs

        If blnActiverEvenementsRecherche = True Then
            ' The implicit conversion requires the sender to be a CheckEdit, which holds for both
            ' handled controls.
            objCheckedCaller = sender

            If ceselectionPortEncoursCodeClient.Checked = True Then
                gstrNoeudSelectionne = ModulePortefeuille.PORT_EN_COURS_CC
            End If

            If ceselectionPortEncoursCompteBancaire.Checked = True Then
                gstrNoeudSelectionne = ModulePortefeuille.PORT_EN_COURS_CB
            End If


            ' Only a box that has just become checked reloads the view. If the pair toggles
            ' together, the box losing its check also raises CheckedChanged, and this test keeps
            ' that call from reloading a second time.
            If objCheckedCaller.Checked = True Then
                ' on simule un click sur le noeud de l'arbo en cours.
                objEventargs = New DevExpress.XtraNavBar.ViewInfo.NavBarSelectedLinkChangedEventArgs(gfrmMainForm.nbgPORT, gfrmMainForm.nbi_PortEncours.Links(0))
                ' The arguments name the first link of nbi_PortEncours in group nbgPORT, so the
                ' navigation handler receives the in-progress link as if it had been clicked,
                ' after gstrNoeudSelectionne is already updated.
                mNavBarControl.NavBarControl_nbcModulesFrame1_SelectedLinkChanged(gfrmMainForm.nbcModulesFrame1, objEventargs)

            End If


        End If

    End Sub

    ''' <summary>
    ''' When the bank-account box gets a new parent, the node key is resynchronised with the checked
    ''' box, without reloading the view.
    ''' </summary>
    Private Sub ceselectionPortEncoursCompteBancaire_ParentChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ceselectionPortEncoursCompteBancaire.ParentChanged
        If blnActiverEvenementsRecherche = True Then
            If ceselectionPortEncoursCodeClient.Checked = True Then
                gstrNoeudSelectionne = ModulePortefeuille.PORT_EN_COURS_CC
            End If

            If ceselectionPortEncoursCompteBancaire.Checked = True Then
                gstrNoeudSelectionne = ModulePortefeuille.PORT_EN_COURS_CB
            End If
        End If
    End Sub

    ''' <summary>
    ''' The three remittance-state boxes refresh the panel through RechercheMAJPanelRecherche
    ''' instead of RechercheTraitementRecherche, as the combo handlers below also do.
    ''' </summary>
    Private Sub EvenementsChkPORT_EN_COURS_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ceselectionPortEncoursRemisEtEchus.CheckedChanged, _
        ceselectionPortEncoursRemisEtNonEchus.CheckedChanged, _
        ceselectionPortEncoursNonRemis.CheckedChanged

        If blnActiverEvenementsRecherche = True Then

            RechercheMAJPanelRecherche(False, Nothing, False, True)
        End If

    End Sub

    ''' <summary>
    ''' Opening either combo refreshes every list whose box is checked, not only the one opened.
    ''' </summary>
    Private Sub EvenementsPORT_EN_COURS_DropDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboselectionPortEncoursCodeClient.DropDown, cboselectionPortEncoursCompteBancaire.DropDown

        If blnActiverEvenementsRecherche = True Then
            If ceselectionPortEncoursCodeClient.Checked = True Then
                MAJcboselectionPortEncoursCodeClient(True, False)
            End If

            If ceselectionPortEncoursCompteBancaire.Checked = True Then
                MAJcboselectionPortEncoursCompteBancaire(True, False)
            End If
        End If
    End Sub

    ''' <summary>
    ''' The remittance-type combo is hooked to SelectedValueChanged, which WinForms also raises when
    ''' code changes the value, for instance when a DataSource is assigned. Unlike the two
    ''' SelectionChangeCommitted senders, it can therefore refresh the panel without a user action
    ''' while the flag is on.
    ''' </summary>
    Private Sub EvenementsPORT_EN_COURS_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboselectionPortEncoursCodeClient.SelectionChangeCommitted, _
        cboselectionPortEncoursCompteBancaire.SelectionChangeCommitted, _
        cboselectionPortEncoursTypeRemise.SelectedValueChanged

        If blnActiverEvenementsRecherche = True Then
            RechercheMAJPanelRecherche(False, Nothing, False, True)
        End If
    End Sub

#End Region

#Region "Virements"

    Private Sub cbosearchVirementEnAttenteDateExecution_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosearchVirementEnAttenteDateExecution.SelectionChangeCommitted
        If blnActiverEvenementsRecherche = True Then
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub


    ''' <summary>
    ''' Reparenting reloads the execution-date list with (False, False), while opening the list
    ''' reloads it with (True, False).
    ''' </summary>
    Private Sub cbosearchVirementEnAttenteDateExecution_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosearchVirementEnAttenteDateExecution.ParentChanged
        If blnActiverEvenementsRecherche = True Then
            MAJcbosearchVirementEnAttenteDateExecution(False, False)
        End If
    End Sub

    Private Sub cbosearchVirementEnAttenteDateExecution_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosearchVirementEnAttenteDateExecution.DropDown
        If blnActiverEvenementsRecherche = True Then
            MAJcbosearchVirementEnAttenteDateExecution(True, False)
        End If
    End Sub


    Private Sub sbsearchVirementBeneficiairesActiver_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sbsearchVirementBeneficiairesActiver.Click
        If blnActiverEvenementsRecherche = True Then
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub

    ''' <summary>
    ''' Only toggles the group combo. The search follows from its EnabledChanged handler when the
    ''' beneficiaries node is selected.
    ''' </summary>
    Private Sub cesearchVirementBeneficiairesPourLeGroupe_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cesearchVirementBeneficiairesPourLeGroupe.CheckedChanged

        If blnActiverEvenementsRecherche = True Then
            If cesearchVirementBeneficiairesPourLeGroupe.Checked = True Then
                cbosearchVirementBeneficiairesPourLeGroupe.Enabled = True
            Else
                cbosearchVirementBeneficiairesPourLeGroupe.Enabled = False
            End If
        End If
    End Sub

    Private Sub cbosearchVirementBeneficiairesPourLeGroupe_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbosearchVirementBeneficiairesPourLeGroupe.SelectionChangeCommitted
        If blnActiverEvenementsRecherche = True Then
            ' The list is closed and the control three parents up is repainted before the search,
            ' so the screen is current while the search runs. All three Parent levels must exist,
            ' or a NullReferenceException is thrown.
            cbosearchVirementBeneficiairesPourLeGroupe.DroppedDown = False
            cbosearchVirementBeneficiairesPourLeGroupe.Parent.Parent.Parent.Refresh()
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub

    Private Sub cbosearchVirementBeneficiairesPourLeGroupe_DropDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbosearchVirementBeneficiairesPourLeGroupe.DropDown
        If blnActiverEvenementsRecherche = True Then
            MAJcbosearchVirementBeneficiairesPourLeGroupe(True, False)
        End If
    End Sub

    ''' <summary>
    ''' Reapplies the checkbox state to Enabled after reparenting. An actual change raises
    ''' EnabledChanged below.
    ''' </summary>
    Private Sub cbosearchVirementBeneficiairesPourLeGroupe_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosearchVirementBeneficiairesPourLeGroupe.ParentChanged
        If blnActiverEvenementsRecherche = True Then
            If cesearchVirementBeneficiairesPourLeGroupe.Checked = False Then
                cbosearchVirementBeneficiairesPourLeGroupe.Enabled = False
            Else
                cbosearchVirementBeneficiairesPourLeGroupe.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Enabling reloads the group list and disabling blanks its text. In either case the search
    ''' reruns when the current node is the beneficiaries view, so a change to the checkbox reaches
    ''' the search through the Enabled state.
    ''' </summary>
    Private Sub cbosearchVirementBeneficiairesPourLeGroupe_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosearchVirementBeneficiairesPourLeGroupe.EnabledChanged
        If blnActiverEvenementsRecherche = True Then
            If cbosearchVirementBeneficiairesPourLeGroupe.Enabled = True Then
                MAJcbosearchVirementBeneficiairesPourLeGroupe(True, False)
            Else
                cbosearchVirementBeneficiairesPourLeGroupe.Text = ""
            End If

            If gstrNoeudSelectionne = ModuleVirement.VIR_BENEFICIAIRES Then
                RechercheTraitementRecherche(False, False, True)
            End If
        End If
    End Sub

    ''' <summary>
    ''' The Activer button reruns the search for the beneficiary-group view.
    ''' </summary>
    Private Sub sbselectionVirementGroupeDeBenefActiver_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sbselectionVirementGroupeDeBenefActiver.Click
        If blnActiverEvenementsRecherche = True Then
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub

    Private Sub cboselectionVirementGroupeDeBenefSelectionnezUnGroupe_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboselectionVirementGroupeDeBenefSelectionnezUnGroupe.SelectionChangeCommitted
        If blnActiverEvenementsRecherche = True Then
            cboselectionVirementGroupeDeBenefSelectionnezUnGroupe.DroppedDown = False
            ' Same close-and-repaint sequence as the beneficiaries group combo, for the same
            ' reason and with the same three-parent requirement.
            cboselectionVirementGroupeDeBenefSelectionnezUnGroupe.Parent.Parent.Parent.Refresh()
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub

    ''' <summary>
    ''' One handler serves both DropDown and ParentChanged, so reparenting reloads the list with the
    ''' same arguments as opening it. The third argument is passed as Nothing.
    ''' </summary>
    Private Sub cboselectionVirementGroupeDeBenefSelectionnezUnGroupe_ParentChanged_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionVirementGroupeDeBenefSelectionnezUnGroupe.DropDown, cboselectionVirementGroupeDeBenefSelectionnezUnGroupe.ParentChanged
        If blnActiverEvenementsRecherche = True Then
            MAJcboselectionVirementGroupeDeBenefSelectionnezUnGroupe(True, False, Nothing)
        End If
    End Sub

    Private Sub sbselectionVirementVirGroupesBoutonActiver_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sbselectionVirementVirGroupesBoutonActiver.Click
        Dim strReference As String
        Dim strLibelle As String
        If blnActiverEvenementsRecherche = True Then

            strLibelle = teselectionVirementVirGroupesLibelle.Text

            strReference = teselectionVirementVirGroupesReference.Text

            ' The label and reference typed in the two boxes go to
            ' VirementChangerLibelleReferenceVirementsGroupes exactly as entered, including when
            ' either box is empty.
            VirementChangerLibelleReferenceVirementsGroupes(strLibelle, strReference)

        End If
    End Sub

    Private Sub cboselectionVirementVirGroupesSelectionnezUnGroupe_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionVirementVirGroupesSelectionnezUnGroupe.ParentChanged
        If blnActiverEvenementsRecherche = True Then
            ' Reparenting loads the group list with (False, False), and opening it below uses
            ' (True, False).
            MAJcboselectionVirementVirGroupesSelectionnezUnGroupe(False, False)
        End If
    End Sub

    Private Sub cboselectionVirementVirGroupesSelectionnezUnGroupe_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionVirementVirGroupesSelectionnezUnGroupe.DropDown
        If blnActiverEvenementsRecherche = True Then
            MAJcboselectionVirementVirGroupesSelectionnezUnGroupe(True, False)
        End If
    End Sub


    Private Sub cboselectionVirementVirGroupesSelectionnezUnGroupe_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboselectionVirementVirGroupesSelectionnezUnGroupe.SelectionChangeCommitted
        If blnActiverEvenementsRecherche = True Then
            ' Choosing another group empties the label and reference boxes before searching, so
            ' text typed for the previous group is not sent with the new one when Activer is
            ' pressed.
            teselectionVirementVirGroupesLibelle.Text = ""
            teselectionVirementVirGroupesReference.Text = ""
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub
    ''' <summary>
    ''' A committed group choice for in-progress transfers reruns the search.
    ''' </summary>
    Private Sub cboselectionVirementEncoursPourLeGroupe_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboselectionVirementEncoursPourLeGroupe.SelectionChangeCommitted
        If blnActiverEvenementsRecherche = True Then
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub

    Private Sub cboselectionVirementEncoursPourLeGroupe_ParentChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboselectionVirementEncoursPourLeGroupe.ParentChanged
        If blnActiverEvenementsRecherche = True Then
            MAJcboselectionVirementEncoursPourLeGroupe(False, False)
        End If
    End Sub

    ''' <summary>
    ''' This method also handles ParentChanged, so a reparent runs both it with (True, False) and
    ''' the ParentChanged handler above with (False, False).
    ''' </summary>
    Private Sub cboselectionVirementEncoursPourLeGroupe_DropDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboselectionVirementEncoursPourLeGroupe.DropDown, cboselectionVirementEncoursPourLeGroupe.ParentChanged
        If blnActiverEvenementsRecherche = True Then
            MAJcboselectionVirementEncoursPourLeGroupe(True, False)
        End If
    End Sub

    ''' <summary>
    ''' A committed beneficiary code reruns the search. Reparenting and opening reload the list with
    ''' the same argument pattern as the group combo.
    ''' </summary>
    Private Sub cboselectionVirementEncoursCodeBenefSelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboselectionVirementEncoursCodeBenef.SelectionChangeCommitted
        If blnActiverEvenementsRecherche = True Then
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub


    Private Sub cboselectionVirementEncoursCodeBenef_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionVirementEncoursCodeBenef.ParentChanged
        If blnActiverEvenementsRecherche = True Then
            MAJcboselectionVirementEncoursCodeBenef(False, False)
        End If
    End Sub

    Private Sub cboselectionVirementEncoursCodeBenef_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboselectionVirementEncoursCodeBenef.DropDown
        If blnActiverEvenementsRecherche = True Then
            MAJcboselectionVirementEncoursCodeBenef(True, False)
        End If
    End Sub


    ''' <summary>
    ''' The three status boxes search on MouseUp, not CheckedChanged. Changing them from the
    ''' keyboard or from code raises no MouseUp and starts no search.
    ''' </summary>
    Private Sub ceselectionVirementEncoursEnAttente_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ceselectionVirementEncoursEnAttente.MouseUp, ceselectionVirementEncoursRemiseEtNonExecutes.MouseUp, ceselectionVirementEncoursRemisEtExecutes.MouseUp
        If blnActiverEvenementsRecherche = True Then
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub

#End Region

#Region "Virements Euro"

    ''' <summary>
    ''' Euro transfers follow the transfer handlers: a committed choice searches, reparenting
    ''' reloads the list with (False, False), and opening it uses (True, False).
    ''' </summary>
    Private Sub cbosearchVirEuroEnAttente_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosearchVirEuroEnAttente.SelectionChangeCommitted
        If blnActiverEvenementsRecherche = True Then
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub

    Private Sub cbosearchVirEuroEnAttente_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosearchVirEuroEnAttente.ParentChanged
        If blnActiverEvenementsRecherche = True Then
            MAJcbosearchVirEuroEnAttente(False, False)
        End If
    End Sub

    Private Sub cbosearchVirEuroEnAttente_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosearchVirEuroEnAttente.DropDown
        If blnActiverEvenementsRecherche = True Then
            MAJcbosearchVirEuroEnAttente(True, False)
        End If
    End Sub

    ''' <summary>
    ''' The Activer button reruns the euro beneficiaries search.
    ''' </summary>
    Private Sub sbsearchVirEuroBeneficiairesBoutonActiver_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sbsearchVirEuroBeneficiairesBoutonActiver.Click
        If blnActiverEvenementsRecherche = True Then
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub

    ''' <summary>
    ''' Toggling only enables or disables the euro group combo. Within this file that change starts
    ''' no search.
    ''' </summary>
    Private Sub cesearchVirEuroBeneficiairesPourLeGroupe_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cesearchVirEuroBeneficiairesPourLeGroupe.CheckedChanged

        If blnActiverEvenementsRecherche = True Then
            If cesearchVirEuroBeneficiairesPourLeGroupe.Checked = True Then
                cbosearchVirEuroBeneficiairesPourLeGroupe.Enabled = True
            Else
                cbosearchVirEuroBeneficiairesPourLeGroupe.Enabled = False
            End If
        End If
    End Sub

    Private Sub cbosearchVirEuroBeneficiairesPourLeGroupe_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbosearchVirEuroBeneficiairesPourLeGroupe.SelectionChangeCommitted
        If blnActiverEvenementsRecherche = True Then
            ' Same close-and-repaint sequence before searching, and it needs the same three parent
            ' levels.
            cbosearchVirEuroBeneficiairesPourLeGroupe.DroppedDown = False
            cbosearchVirEuroBeneficiairesPourLeGroupe.Parent.Parent.Parent.Refresh()
            RechercheTraitementRecherche(False, False, True)
        End If
    End Sub


    ''' <summary>
    ''' Opening the euro group list reloads it with (True, False).
    ''' </summary>
    Private Sub cbosearchVirEuroBeneficiairesPourLeGroupe_DropDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbosearchVirEuroBeneficiairesPourLeGroupe.DropDown
        If blnActiverEvenementsRecherche = True Then
            MAJcbosearchVirEuroBeneficiairesPourLeGroupe(True, False)
        End If
    End Sub


    ''' <summary>
    ''' After reparenting, the combo's Enabled state is set again from its checkbox.
    ''' </summary>
    Private Sub cbosearchVirEuroBeneficiairesPourLeGroupe_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbosearchVirEuroBeneficiairesPourLeGroupe.ParentChanged
        If blnActiverEvenementsRecherche = True Then
            If cesearchVirEuroBeneficiairesPourLeGroupe.Checked = False Then
                cbosearchVirEuroBeneficiairesPourLeGroupe.Enabled = False
            Else
                cbosearchVirEuroBeneficiairesPourLeGroupe.Enabled = True
            End If
        End If
    End Sub


#End Region


#End Region

End Module
