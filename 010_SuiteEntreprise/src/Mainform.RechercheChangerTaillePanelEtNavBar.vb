Imports TurboDLL
Imports TurboDLL.General
Imports TurboDLL.AccesModules
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports Microsoft.Win32.TaskScheduler


Partial Public Class Mainform
    Inherits DevExpress.XtraEditors.XtraForm

    ' Drapeau pour déterminé si le chargement à débuter ou non


#Region "Barre de Recherche"

    ''' <summary>
    ''' Changer la taille du panel recherche en fonction du parametre envoyé.
    ''' </summary>
    ''' <remarks></remarks>
    Sub RechercheChangerTaillePanelRecherche()
        ' On mémorise la taille du tableau de recherche et donc du pane recherche 
        Dim strElem As String = "kpSearch_"
        ' The case labels are "kpSearch_" followed by the module constant, so a search page is
        ' matched only if it is named that way. A page with no case here keeps whatever height the
        ' previous page set. A page must be selected, because SelectedPage.Name is read without a
        ' check.
        Select Case knSearch.SelectedPage.Name

            Case strElem & ListeModule.ModulePortefeuille.PORT_PORTEFEUILLE
                ' Heights are set in pixels, one fixed value for each page.
                PanelRecherche.Height = 146

            Case strElem & ListeModule.ModulePortefeuille.PORT_CLIENTS
                PanelRecherche.Height = 100

            Case strElem & ListeModule.ModuleVirement.VIR_VIREMENT_EN_ATTENTE
                PanelRecherche.Height = 80

            Case strElem & ListeModule.ModuleVirement.VIR_BENEFICIAIRES
                PanelRecherche.Height = 150

            Case strElem & ListeModule.ModulePrelevement.PREL_PRELEVEMENT_EN_ATTENTE
                PanelRecherche.Height = 70

            Case strElem & ListeModule.ModulePrelevement.PREL_DESTINATAIRES
                PanelRecherche.Height = 150

            Case strElem & ListeModule.ModuleVIREUR.VIREUR_VIREMENT_EN_ATTENTE
                PanelRecherche.Height = 70

            Case strElem & ListeModule.ModuleVIREUR.VIREUR_BENEFICIAIRES
                PanelRecherche.Height = 150

            Case strElem & ListeModule.ModuleSEPACreditTransfert.SCT_EN_ATTENTE
                PanelRecherche.Height = 70

            Case strElem & ListeModule.ModuleSEPACreditTransfert.SCT_BENEFICIAIRES
                PanelRecherche.Height = 150

            Case strElem & ListeModule.ModuleSEPADebitDirect.SDD_DESTINATAIRES
                PanelRecherche.Height = 150

            Case strElem & ListeModule.ModuleVIRINT.VIRINT_VIREMENT_EN_ATTENTE
                PanelRecherche.Height = 70

            Case strElem & ListeModule.ModuleVIRINT.VIRINT_BENEFICIAIRES
                PanelRecherche.Height = 150

            Case strElem & ListeModule.ModuleMT101.MT101_VIREMENT_EN_ATTENTE
                PanelRecherche.Height = 70

            Case strElem & ListeModule.ModuleMT101.MT101_BENEFICIAIRES
                PanelRecherche.Height = 150

            Case strElem & ListeModule.ModuleReleve.REL_ECRITURES
                PanelRecherche.Height = 160

            Case strElem & ListeModule.ModuleSEPAmailRUBIS.SMR_EN_ATTENTE
                PanelRecherche.Height = 80

            Case strElem & ListeModule.ModuleSEPAmailRUBIS.SMR_DESTINATAIRES
                PanelRecherche.Height = 145

        End Select
    End Sub

    ''' <summary>
    ''' Changer la taille du panel selection en fonction du parametre envoyé.
    ''' </summary>
    ''' <remarks></remarks>
    Sub RechercheChangerTaillePanelSelection()
        ' On mémorise la taille du tableau de selection et donc du pane selection
        Dim strElem As String = "kpSelection_"
        ' Pages are matched on "kpSelection_" plus the module constant. There is no Case Else, so
        ' any unlisted page keeps the height left by the page shown before it.
        Select Case knSelection.SelectedPage.Name

            ' This empty case is still needed. Matching here ends the Select, and the panel keeps
            ' its current height for the Portefeuille page.
            Case strElem & ListeModule.ModulePortefeuille.PORT_PORTEFEUILLE
                'La barre de selection n'evolue pas

            Case strElem & ListeModule.ModulePortefeuille.PORT_CLIENTS
                ' The selection panel heights are independent of the search panel heights above.
                ' For example, PORT_CLIENTS uses 100 there and 77 here.
                PanelSelection.Height = 77

            Case strElem & ListeModule.ModulePortefeuille.PORT_RISQUE_CLIENT
                PanelSelection.Height = 120

            ' Both outstanding pages, CC and CB, share one height. Add any new sibling page to
            ' this same list.
            Case strElem & ListeModule.ModulePortefeuille.PORT_EN_COURS_CC, _
            strElem & ListeModule.ModulePortefeuille.PORT_EN_COURS_CB
                PanelSelection.Height = 140

            Case strElem & ListeModule.ModuleVirement.VIR_GROUPE_BENEF
                PanelSelection.Height = 100

            Case strElem & ListeModule.ModuleVirement.VIR_VIREMENTS_GROUPES
                PanelSelection.Height = 100

            Case strElem & ListeModule.ModuleVirement.VIR_EN_COURS
                PanelSelection.Height = 120

            Case strElem & ListeModule.ModulePrelevement.PREL_GROUPE_DEST
                PanelSelection.Height = 130

            Case strElem & ListeModule.ModulePrelevement.PREL_GENERATION_AUTOMATIQUE
                PanelSelection.Height = 75

            Case strElem & ListeModule.ModulePrelevement.PREL_PRELEVEMENTS_GROUPES
                PanelSelection.Height = 100

            Case strElem & ListeModule.ModulePrelevement.PREL_EN_COURS
                PanelSelection.Height = 120

            Case strElem & ListeModule.ModuleVIREUR.VIREUR_GROUPE_BENEF
                PanelSelection.Height = 130

            Case strElem & ListeModule.ModuleVIREUR.VIREUR_VIREMENTS_GROUPES
                PanelSelection.Height = 70

            Case strElem & ListeModule.ModuleVIREUR.VIREUR_EN_COURS
                PanelSelection.Height = 120

            Case strElem & ListeModule.ModuleSEPACreditTransfert.SCT_GROUPE_BENEF
                PanelSelection.Height = 130

            Case strElem & ListeModule.ModuleSEPACreditTransfert.SCT_GROUPES
                PanelSelection.Height = 115

            Case strElem & ListeModule.ModuleSEPACreditTransfert.SCT_EN_COURS
                PanelSelection.Height = 120

            Case strElem & ListeModule.ModuleSEPAmailRUBIS.SMR_GROUPE_DEST
                PanelSelection.Height = 130

            Case strElem & ListeModule.ModuleSEPAmailRUBIS.SMR_GENERATION_AUTO
                PanelSelection.Height = 80

            Case strElem & ListeModule.ModuleSEPAmailRUBIS.SMR_GROUPES
                PanelSelection.Height = 130

            Case strElem & ListeModule.ModuleSEPAmailRUBIS.SMR_EN_COURS
                PanelSelection.Height = 120

            Case strElem & ListeModule.ModuleSEPAmailRUBIS.SMR_SUIVI_FLUX
                PanelSelection.Height = 155

            Case strElem & ListeModule.ModuleSEPAmailRUBIS.SMR_INFOS_COMPLEMENTAIRES
                PanelSelection.Height = 100

            Case strElem & ListeModule.ModuleSEPADebitDirect.SDD_EN_ATTENTE
                PanelSelection.Height = 70

            Case strElem & ListeModule.ModuleSEPADebitDirect.SDD_GROUPE_DEST
                PanelSelection.Height = 130

            Case strElem & ListeModule.ModuleSEPADebitDirect.SDD_GENERATION_AUTOMATIQUE
                PanelSelection.Height = 100

            Case strElem & ListeModule.ModuleSEPADebitDirect.SDD_GROUPES
                PanelSelection.Height = 140

            Case strElem & ListeModule.ModuleSEPADebitDirect.SDD_EN_COURS
                PanelSelection.Height = 120

            Case strElem & ListeModule.ModuleSEPADebitDirect.SDD_GESTION_DES_MANDATS
                PanelSelection.Height = 110


            Case strElem & ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_EN_ATTENTE
                PanelSelection.Height = 70

            Case strElem & ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_DESTINATAIRES
                PanelSelection.Height = 77

            Case strElem & ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_GROUPE_DEST
                PanelSelection.Height = 130

            Case strElem & ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_GENERATION_AUTOMATIQUE
                PanelSelection.Height = 100

            Case strElem & ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_GROUPES
                PanelSelection.Height = 140

            Case strElem & ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_EN_COURS
                PanelSelection.Height = 120

            Case strElem & ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_GESTION_DES_MANDATS
                PanelSelection.Height = 110


            Case strElem & ListeModule.ModuleVIRINT.VIRINT_GROUPE_BENEF
                PanelSelection.Height = 130

            Case strElem & ListeModule.ModuleVIRINT.VIRINT_VIREMENTS_GROUPES
                PanelSelection.Height = 70

            Case strElem & ListeModule.ModuleVIRINT.VIRINT_EN_COURS
                PanelSelection.Height = 120

            Case strElem & ListeModule.ModuleMT101.MT101_GROUPE_BENEF
                PanelSelection.Height = 130

            Case strElem & ListeModule.ModuleMT101.MT101_VIREMENTS_GROUPES
                PanelSelection.Height = 70

            Case strElem & ListeModule.ModuleMT101.MT101_EN_COURS
                PanelSelection.Height = 120

            Case strElem & ListeModule.ModuleTransmission.TRANS_BOITE_DENVOI
                PanelSelection.Height = 75

            Case strElem & ListeModule.ModuleTransmission.TRANS_OPERATION
                PanelSelection.Height = 130

            Case strElem & ListeModule.ModuleReleve.REL_RELEVE
                PanelSelection.Height = 150

            ' REL_ECRITURES also appears in the search panel with 160. The two panels use
            ' different page prefixes, so the two heights never collide.
            Case strElem & ListeModule.ModuleReleve.REL_ECRITURES
                PanelSelection.Height = 105

            Case strElem & ListeModule.ModuleReleve.REL_INFORMATIONS_COMPLEMENTAIRES
                PanelSelection.Height = 100

            Case strElem & ListeModule.ModuleReleve.REL_TABLEAU_DE_TRESORERIE
                PanelSelection.Height = 105

            Case strElem & ListeModule.ModuleReleve.REL_TABLEAU_DE_TRESORERIE_DETAILLE
                PanelSelection.Height = 100

            Case strElem & ListeModule.ModuleReleve.REL_REPONSE_AUX_LCR
                PanelSelection.Height = 100

            Case strElem & ListeModule.ModuleParapheur.PARAPH_HISTORIQUE
                PanelSelection.Height = 105

            Case strElem & ListeModule.ModuleTresorerie.TRESO_RAPPROCHEMENT
                PanelSelection.Height = 120

            Case strElem & ListeModule.ModuleTresorerie.TRESO_VIREMENTS_EQUILIBRAGE
                PanelSelection.Height = 90

            Case strElem & ListeModule.ModuleTresorerie.TRESO_PLACEMENT_EXCEDENT
                PanelSelection.Height = 90

            Case strElem & ListeModule.ModuleTresorerie.TRESO_HISTORIQUE_PLACEMENT
                PanelSelection.Height = 90

            Case strElem & ListeModule.ModuleParapheur.PARAPH_FICHIERS_EN_ATTENTE
                PanelSelection.Height = 92

            Case strElem & ListeModule.ModuleTransmission.TRANS_JOURNAL_ACTION
                PanelSelection.Height = 110

            Case strElem & ListeModule.ModuleTransmission.TRANS_JOURNAL_TELETRANSMISSION
                PanelSelection.Height = 110

        End Select
    End Sub

    ''' <summary>
    ''' Action quand le foncus change de page dans le navigateur knFrame3
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Friend Sub knFrame3_SelectedPageChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles knFrame3.SelectedPageChanged
        ' Every page except frame3_PortEnAttente gets a forced layout pass. That page is matched
        ' on its literal name, so renaming it puts it back on the PerformLayout path.
        Select Case knFrame3.SelectedPage.Name

            ' Left empty on purpose, so that this one page skips the relayout.
            Case "frame3_PortEnAttente"
            Case Else

                knFrame3.PerformLayout()

        End Select
    End Sub
#End Region 'Barre de Recherche


#Region "Evenement: Click sur le contrôle Pane"


    ''' <summary>
    ''' Quand l'utilisateur clique sur un bouton, l'action definie 
    ''' est realiser par cet evenement. (Action_NavBarControl.vb)
    ''' </summary>
    ''' <param name="sender">Element qui a provoquer l'evenement</param>
    ''' <param name="e">argument de l'evenement</param>
    ''' <remarks></remarks>
    Private Sub nbcModulesFrame1_LinkPressed(ByVal sender As Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs) Handles nbcModulesFrame1.LinkPressed

        ' All link handling is forwarded unchanged to mNavBarControl with the same sender and
        ' arguments.
        mNavBarControl.NavBarControl_nbcModulesFrame1_LinkPressed(sender, e)

    End Sub

#End Region 'Evenement: Click sur le contrôle Pane 


#Region "Evenement: Element du nav panel sélectioné"

    ''' <summary>
    ''' Changer le menu de l'onglet précedant, selon le nouvel onglet sélectionné
    ''' </summary>
    ''' <param name="sender">Element qui a provoquer l'evenement</param>
    ''' <param name="e">argument de l'evenement</param>
    ''' <remarks></remarks>
    Private Sub nbcModulesFrame1_SelectedLinkChanged(ByVal sender As Object, ByVal e As DevExpress.XtraNavBar.ViewInfo.NavBarSelectedLinkChangedEventArgs) Handles nbcModulesFrame1.SelectedLinkChanged
        'La propriété montant du datagrid
        If General.gstrNoeudSelectionne = ListeModule.ModuleSEPACreditTransfert.SCT_GROUPES OrElse _
         General.gstrNoeudSelectionne = ListeModule.ModuleSEPADebitDirect.SDD_GROUPES OrElse _
         General.gstrNoeudSelectionne = ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_GROUPES OrElse _
         General.gstrNoeudSelectionne = ListeModule.ModuleSEPAmailRUBIS.SMR_GROUPES Then
            ' This runs before the call below, so the test sees gstrNoeudSelectionne as it was on
            ' entry. Amounts are backed up only when that node is one of the four group pages
            ' (SCT, SDD, SDD B2B, SEPAmail RUBIS groups); on any other node nothing is backed up.
            DataGrid1.DatagridBackuperMontantsGroupes()
        End If

        ' The forwarding call comes after the backup, so the group amounts are saved before the
        ' selected link is handled.
        mNavBarControl.NavBarControl_nbcModulesFrame1_SelectedLinkChanged(sender, e)

    End Sub

#End Region 'Evenement: Element du nav panel sélectioné

#Region "Evenement: Ouverture d'un nouvel onglet principale"

    ''' <summary>
    ''' Demander le rechargement du datagrid et calculer :
    ''' le nombre d'enregistrement + somme des montant HT/TTC des 20 premiers enreg
    ''' </summary>
    ''' <param name="sender">Element qui a provoquer l'evenement</param>
    ''' <param name="e">argument de l'evenement</param>
    ''' <remarks></remarks>
    Private Sub nbcModulesFrame1_ActiveGroupChanged(ByVal sender As Object, ByVal e As DevExpress.XtraNavBar.NavBarGroupEventArgs) Handles nbcModulesFrame1.ActiveGroupChanged

        ' While blnMainEnchargement is True, group changes raised during the main window load are
        ' not forwarded.
        If Not blnMainEnchargement Then mNavBarControl.NavBarControl_nbcModulesFrame1_ActiveGroupChanged(sender, e)

    End Sub

#End Region 'Evenement: Ouverture d'un nouvel onglet principale

    Private Sub nbcModulesFrame1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles nbcModulesFrame1.LostFocus
        ' Si le menu est en mode rabattu et que la form ouverte contient quelque de chose on la masque
        If nbcModulesFrame1.OptionsNavPane.NavPaneState = DevExpress.XtraNavBar.NavPaneState.Collapsed Then
            ' The popup is hidden only in collapsed mode and only when NavPaneForm is set. AndAlso
            ' stops evaluation before Hide is called on Nothing.
            If Not IsDBNull(nbcModulesFrame1.NavPaneForm) AndAlso Not IsNothing(nbcModulesFrame1.NavPaneForm) Then
                nbcModulesFrame1.NavPaneForm.Hide()
            End If
        End If
    End Sub

    Private Sub nbcSocieteFrame1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles nbcSocieteFrame1.LostFocus
        ' Si le menu est en mode rabattu et que la form ouverte contient quelque de chose on la masque
        If nbcSocieteFrame1.OptionsNavPane.NavPaneState = DevExpress.XtraNavBar.NavPaneState.Collapsed Then
            ' Same rule as the modules bar: the popup is hidden only when the pane is collapsed
            ' and the popup exists.
            If Not IsDBNull(nbcSocieteFrame1.NavPaneForm) AndAlso Not IsNothing(nbcSocieteFrame1.NavPaneForm) Then
                nbcSocieteFrame1.NavPaneForm.Hide()
            End If
        End If
    End Sub

    ''' <summary>
    ''' This uses the same load guard as ActiveGroupChanged. State changes made while the form is
    ''' loading are ignored.
    ''' </summary>
    Private Sub nbcSocieteFrame1_NavPaneStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nbcSocieteFrame1.NavPaneStateChanged

        'Eviter que l'evenement soit lancé lors du chargement
        If Not blnMainEnchargement Then mNavBarControl.NavBarControl_nbcSocieteFrame1_NavPaneStateChanged(sender, e)

    End Sub


    ''' <summary>
    ''' Se produit lors du chargement de la fenetre principal
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e">arguments de l'evenement</param>
    ''' <remarks></remarks>
    Private Sub bgwCofaceRatingSychroGlobale_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwCofaceRatingSychroGlobale.DoWork

        'Traitement de la synchronisation Coface
        CofaceRating1.CofaceRatingSychroGlobale()

    End Sub

    ''' <summary>
    ''' Barre de progression
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub bgwCofaceRatingSychroGlobale_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwCofaceRatingSychroGlobale.ProgressChanged

        ' Any exception raised while updating the status bar is caught and discarded, so the
        ' handler always returns normally.
        Try

            ' ProgressPercentage bas sur 100
            '  -1 changement du message dans la barre d'etat
            '  1 desactivation du bouton annulé dans la barre
            '  2  redefinir les parametres de la barre dans la barre d'etat
            '  3 affichage message de fin si le thread est termnié
            '  4 affichage message d'annulation si le thread est annulé
            Select Case e.ProgressPercentage

                ' ProgressPercentage is used here as a command code from the worker, not as a
                ' percentage. Only -1, 1, 2, 3 and 4 are handled; any other value, including 0 or
                ' a real percentage, does nothing.
                Case -1 ' On definit le message de la barre d'etat
                    ' Only the text is changed here; both other arguments are passed as Nothing.
                    StatusBar.StatusBarChangerTextCoface(CofaceRating1.clsDonneesUtilisateurCofaceRating.TextStatusBar, Nothing, Nothing)

                Case 1 ' Annuler désactivé
                    ' Code 1 changes the progress state and then refreshes the text, so the status
                    ' bar shows the current message after the cancel button is turned off.
                    StatusBar.StatusBarProgressionCoface()
                    StatusBar.StatusBarChangerTextCoface(CofaceRating1.clsDonneesUtilisateurCofaceRating.TextStatusBar, Nothing, Nothing)


                Case 2 ' On definit les parametres de la barre de progression
                    ' The minimum, maximum and step are read from the shared Coface data at the
                    ' moment this code is handled. They must be set before the worker reports code
                    ' 2.
                    StatusBar.StatusBarDefinirParametreProgressionCoface(CofaceRating1.clsDonneesUtilisateurCofaceRating.ProgressBarModifierMin, CofaceRating1.clsDonneesUtilisateurCofaceRating.ProgressBarModifierMax, CofaceRating1.clsDonneesUtilisateurCofaceRating.ProgressBarModifierStep)

                Case 3 'affichage message de fin si le thread est termniné

                    ' A code 3 with ThreadCofaceRatingTermine still False changes nothing.
                    ' Initialiser runs only after the end message has been shown, so the shared
                    ' values are reset once per finished run.
                    If CofaceRating1.clsDonneesUtilisateurCofaceRating.ThreadCofaceRatingTermine Then

                        StatusBar.StatusBarProgressionCofaceTerminee()

                        'Reinitialiser les valeures de la class
                        CofaceRating1.clsDonneesUtilisateurCofaceRating.Initialiser()
                    End If

                Case 4 'affichage message d'annulation si le thread est annulé

                    ' As with code 3, Initialiser runs only when the cancel flag is set, and only
                    ' after the cancel message is shown.
                    If CofaceRating1.clsDonneesUtilisateurCofaceRating.ThreadCofaceRatingAnnule Then

                        StatusBar.StatusBarProgressionCofaceAnnulee()

                        'Reinitialiser les valeures de la class
                        CofaceRating1.clsDonneesUtilisateurCofaceRating.Initialiser()
                    End If

            End Select
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Traitement lorsque tout la synchronisation est terminé
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub bgwCofaceRatingSychroGlobale_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwCofaceRatingSychroGlobale.RunWorkerCompleted
        ' This runs whether the worker finished, was cancelled or failed, because e.Error and
        ' e.Cancelled are not read. Any exception from the refresh is discarded.
        Try
            ' On rafraichie le panel recherche
            If TurboDLL.General.gstrModuleSelectionne = ListeModule.ModulePortefeuille.ValeurModule() Then
                Recherche.RechercheMAJPanelRecherche(False, Nothing, False, True)
            End If
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Se produit lors de la synchronisation unitaire
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e">arguments de l'evenement</param>
    ''' <remarks></remarks>
    Private Sub bgwCofaceRatingSynchroUnitaire_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwCofaceRatingSynchroUnitaire.DoWork

        'Traitement de la synchronisation Coface
        CofaceRating1.CofaceRatingSynchroUnitaire()

    End Sub

    ''' <summary>
    ''' Traitement de la synchronisation globale Ellisphere
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e">arguments de l'evenement</param>
    ''' <remarks></remarks>
    Private Sub bgwEllisphereSynchroGlobale_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwEllisphereSynchroGlobale.DoWork

        'Traitement de la synchronisation Ellisphere
        ModuleEllisphere.EllisphereSychroGlobale()

    End Sub

End Class
