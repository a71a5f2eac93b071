' Links the main form's controls to handlers that mostly live in other objects, and adds a few
' handlers that do their own work. Reports from the Ellisphere synchronisation worker carry a
' small code in ProgressPercentage. Each code picks a status bar update, and the text, bar range
' and finished or cancelled flags it uses are read from the shared
' ModuleEllisphere.clsDonneesUtilisateurEllisphere object, so the worker must fill those fields
' before it reports. The currency-rate worker checks an INI flag before updating rates. Bar and
' menu clicks are routed by the bar they came from, or passed with their sender and arguments to
' Toolbar1, SuiteEntreprise.Menu, Accueil or ComboSociete. The grid's context menu opens checking,
' splitting, schedule and notification-letter actions for the selected remittance file or row.
#Region "Import"

Imports System.ComponentModel
Imports System.IO

Imports DevExpress.XtraEditors

Imports TurboDLL
Imports TurboDLL.General
Imports TurboDLL.AccesBanques
Imports TurboDLL.AccesModules
Imports TurboDLL.ContenuFichier

Imports TurboDLL.FichierECS

Imports TurboDLL.GestionDesFichiersIni
Imports TurboDLL.GestionDesFichiersIni.GestionFichierIni

Imports TurboDLL.ParapheurValideur

Imports ComponentFactory.Krypton.Toolkit
Imports ComponentFactory.Krypton.Navigator
Imports System.Security.Cryptography.X509Certificates

Imports Newtonsoft.Json.Linq

#End Region

Partial Public Class Mainform
    Inherits DevExpress.XtraEditors.XtraForm

#Region " EVENEMENTS DU BACKGROUND WORKER D'ÉLLISPHERE "

    ''' <summary>
    ''' ProgressPercentage is used as a command code here, not as a percentage. BackgroundWorker
    ''' raises ProgressChanged through the synchronization context captured when the worker was
    ''' started, which is what lets these calls touch the status bar. Any code other than -1, 1, 2,
    ''' 3 or 4 (0, for example) matches no Case and changes nothing.
    ''' </summary>
    Private Sub bgwEllisphereSynchroGlobale_ProgressChanged(ByVal sender As Object, ByVal e As ProgressChangedEventArgs) Handles bgwEllisphereSynchroGlobale.ProgressChanged
        ' Any exception from the status bar calls is caught and dropped, so a failed update leaves
        ' the bar as it was and never reaches the worker.
        Try

            Select Case e.ProgressPercentage

                ' Code -1 only refreshes the status text from TextStatusBar and does not move the
                ' progress bar.
                Case -1

                    ' Appeler la fonction permmattant de finaliser la progresson.
                    StatusBar.StatusBarChangerTextCoface(ModuleEllisphere.clsDonneesUtilisateurEllisphere.TextStatusBar, Nothing, Nothing)

                ' Code 1 advances the bar one step and then rewrites the text, so each report
                ' shows both the new position and the worker's latest message.
                Case 1

                    ' Appeler la fonction permmattant de finaliser la progresson.
                    StatusBar.StatusBarProgressionCoface()
                    StatusBar.StatusBarChangerTextCoface(ModuleEllisphere.clsDonneesUtilisateurEllisphere.TextStatusBar, Nothing, Nothing)

                ' Code 2 copies the minimum, maximum and step from the shared object into the
                ' Coface progress bar. It is the only case that reads these three fields, so the
                ' worker must set them before reporting this code.
                Case 2
                    ' Appeler la fonction définissant les paramètres de la ProgressBar de la StatusBar Coface.
                    StatusBar.StatusBarDefinirParametreProgressionCoface(ModuleEllisphere.clsDonneesUtilisateurEllisphere.ProgressBarModifierMin, ModuleEllisphere.clsDonneesUtilisateurEllisphere.ProgressBarModifierMax, ModuleEllisphere.clsDonneesUtilisateurEllisphere.ProgressBarModifierStep)

                ' Code 3 finishes the bar only when ThreadEllisphereTermine is set; without the
                ' flag the report is ignored. The status bar is finalised before Initialiser
                ' resets the shared data, so the end state is shown before the fields are cleared
                ' for a later run.
                Case 3

                    'Appeler la fonction permmattant de finaliser la progresson.
                    If ModuleEllisphere.clsDonneesUtilisateurEllisphere.ThreadEllisphereTermine Then

                        ' Appeler la fonction permmattant de finaliser la progresson.
                        StatusBar.StatusBarProgressionCofaceTerminee()

                        ' Initialiser les paramètres globaux d'Éllisphere.
                        ModuleEllisphere.clsDonneesUtilisateurEllisphere.Initialiser()
                    End If

                Case 4

                    ' Code 4 follows the same pattern for a cancelled run, guarded by
                    ' ThreadEllisphereAnnule. A code 4 report without the flag leaves the bar as
                    ' it is.
                    If ModuleEllisphere.clsDonneesUtilisateurEllisphere.ThreadEllisphereAnnule Then

                        ' Appeler la fonction permmattant de finaliser la progresson.
                        StatusBar.StatusBarProgressionCofaceAnnulee()

                        ' Initialiser les paramètres globaux d'Éllisphere.
                        ModuleEllisphere.clsDonneesUtilisateurEllisphere.Initialiser()
                    End If
            End Select

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Runs when the synchronisation worker ends, whether it finished, failed or was cancelled,
    ''' because e is never inspected. Exceptions from the refresh are swallowed.
    ''' </summary>
    Private Sub bgwEllisphereSynchroGlobale_RunWorkerCompleted(ByVal sender As Object, ByVal e As RunWorkerCompletedEventArgs) Handles bgwEllisphereSynchroGlobale.RunWorkerCompleted
        Try

            ' The search panel is rebuilt only when the portfolio module is the one currently
            ' selected, since only that module's view shows the synchronised data.
            If TurboDLL.General.gstrModuleSelectionne = ListeModule.ModulePortefeuille.ValeurModule() Then
                ' The same call, with the same arguments, is made after a file is split in
                ' tsmiGCFrame2DecouperCeFichier_ItemClick.
                Recherche.RechercheMAJPanelRecherche(False, Nothing, False, True)
            End If

        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "EVENEMENTS DU BACKGRGROUND WORKER DE MISE A JOUR DES COURS DE DEVISE"

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    '''     Fonction de mise à jour des cours de devise (Cet évenement est lancé
    '''     au démarrage de TurboCASH s'il n'est jamais rentré, et lors de la mise 
    '''     à jour de TurboCASH).
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    Private Sub bgwUpdateDevise_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwUpdateDevise.DoWork

        ' The INI file is looked up in the application's own directory, not in the user profile or
        ' the working directory.
        Dim cheminFichierINI As String = System.IO.Path.Combine(My.Application.Info.DirectoryPath, "bpeuro.ini")
        Dim fichierINI As New GestionFichierIni(cheminFichierINI)

        ' The default CStr(False) means rates are updated only when the CoursDeviseAuto key exists
        ' and converts to True. A missing key or section gives False. Text that CBool cannot
        ' convert throws, and there is no Try here, so BackgroundWorker passes the exception to
        ' RunWorkerCompleted in e.Error.
        If CBool(fichierINI.LireINI("GENERAL", "CoursDeviseAuto", CStr(False))) Then
            ' This runs on the worker thread, not the UI thread.
            CoursDevise1.UpdateDevises()
        End If

    End Sub

#End Region

#Region "EVENTS DE LA COMBOBOX DES SOCIETES DANS LE COMBO GROUP "

    'J'ai rajouté des événements pour pouvoir cloturer la combobox quand j'utilise la molette ou quand
    'je change de ligne avec les flèches. L'évènement selectionnedindexchanged est parfois insuffisant car il ne se déclenche
    'pas quand je recommence à cliquer sur le même indice que celui affiché.

    Private Sub kcbFrame1Societes_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles kcbFrame1Societes.DropDown
        ' Each of these four handlers passes sender and e unchanged to the matching ComboSociete
        ' method, so the closing logic lives there.
        ComboSociete.ComboSociete_kcbFrame1Societes_DropDown(sender, e)
    End Sub

    Private Sub kcbFrame1Societes_MouseWheel(ByVal sender As Object, ByVal e As MouseEventArgs) Handles kcbFrame1Societes.MouseWheel
        ComboSociete.ComboSociete_kcbFrame1Societes_MouseWheel(sender, e)

    End Sub

    Private Sub kcbFrame1Societes_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles kcbFrame1Societes.KeyDown
        ComboSociete.ComboSociete_kcbFrame1Societes_KeyDown(sender, e)
    End Sub

    ''' <summary>
    ''' SelectionChangeCommitted fires only when the user commits a choice, not when SelectedIndex
    ''' is set in code, so programmatic changes to the list do not reach this handler.
    ''' </summary>
    Private Sub kcbFrame1Societes_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles kcbFrame1Societes.SelectionChangeCommitted
        ComboSociete.ComboSociete_kcbFrame1Societes_SelectionChangeCommitted(sender, e)
    End Sub

#End Region

#Region "PROCEDURES APPELÉES PAR LES ÉVÈNEMENTS"


    ''' -----------------------------------------------------------------------------
    ''' <summary>
    '''     Évènement rédigé pour que tous les boutons ayant pour name "Redirectxxx_ItemClick" ou
    '''     "xxx" va dans Toolbar1.barBarreDOutil_ItemClick
    '''     EX : Pour le bouton "bbiFrame3AnalyseRapprochement" le nom du handles
    '''     sera "RedirectbbiFrame3AnalyseRapprochement_ItemClick"
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    Private Sub RedirectBarManagerMainform_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarManagerMainform.ItemClick

        ' On teste si on est en chargement de TurboCASH
        If Not blnMainEnchargement Then
            ' The whole routing is skipped while blnMainEnchargement is set, so clicks during
            ' start-up are ignored. If no bar name can be found, the empty string matches no Case
            ' below and the click does nothing.
            Dim strNomBarre As String = ""
            ' Si c'est pas nothing.
            If e.Link IsNot Nothing Then
                ' A link inside a submenu has no Bar of its own, so the bar is taken from the item
                ' that owns the submenu.
                If IsNothing(e.Link.Bar) Then
                    If Not IsNothing(e.Link.OwnerItem) Then
                        ' Checking Count first avoids an index error on an owner item that has no
                        ' links.
                        If e.Link.OwnerItem.Links.Count > 0 Then
                            If Not e.Link.OwnerItem.Links.Item(0).Bar Is Nothing Then
                                ' Only the owner's first link is used. If the owner item sits on
                                ' several bars, the first of them decides the routing.
                                strNomBarre = e.Link.OwnerItem.Links.Item(0).Bar.BarName
                            End If
                        End If
                    End If
                Else
                    strNomBarre = e.Link.Bar.BarName
                End If
            End If

            ' Only toolbar clicks are forwarded. Main menu and status bar clicks fall through on
            ' purpose, because the main menu items below have their own ItemClick handlers.
            Select Case strNomBarre

                Case barBarreDOutil.BarName
                    ' Barre d'outil
                    Toolbar1.barBarreDOutil_ItemClick(sender, e)

                Case barMainMenu.BarName

                    ' Main Menu
                Case barStatusBar.BarName

                    ' Status Bar
            End Select
        End If
    End Sub

#Region " PROCEDURES REDIRIGEES DE FRAME1 (Accueil)"

    Private Sub RedirectsbFrame2DemarrageSauvegarde_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sbFrame2DemarrageSauvegarde.Click
        Accueil.sbFrame2DemarrageSauvegarde_Click(sender, e)
    End Sub

    Private Sub RedirectsbFrame2DemarrageTurboMaintenance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sbFrame2DemarrageTurboMaintenance.Click
        Accueil.sbFrame2DemarrageTurboMaintenance_Click(sender, e)
    End Sub
    Private Sub RedirectsbFrame2DemarrageTurboUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sbFrame2DemarrageTurboUpdate.Click
        Accueil.sbFrame2DemarrageTurboUpdate_Click(sender, e)
    End Sub

    ''' <summary>
    ''' One handler serves the VisibleChanged event of the three start-up buttons; Accueil has to
    ''' tell them apart by sender.
    ''' </summary>
    Private Sub RedirectsbDemarrage_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sbFrame2DemarrageTurboMaintenance.VisibleChanged, sbFrame2DemarrageSauvegarde.VisibleChanged, sbFrame2DemarrageTurboUpdate.VisibleChanged
        Accueil.AccueilsbDemarrage_VisibleChanged(sender, e)
    End Sub

    ''' <summary>
    ''' The hyperlink's OpenLink arguments go to Accueil unchanged, so any cancelling or handling of
    ''' the link is decided there.
    ''' </summary>
    Private Sub RedirecthleFrame2DemarrageLienDetailMAJ_OpenLink(ByVal sender As System.Object, ByVal e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs) Handles hleFrame2DemarrageLienDetailMAJ.OpenLink
        Accueil.hleFrame2DemarrageLienDetailMAJ_OpenLink(sender, e)
    End Sub
#End Region

#Region "PROCEDURES REDIRIGEES POUR LE MENU  (Menu Principal)"
    ''' <summary>
    ''' Each main menu item is tied to its handler by its Handles clause, and the handler forwards
    ''' sender and e to the SuiteEntreprise.Menu method of the same name. A new menu item needs both
    ''' a Handles entry here and that method.
    ''' </summary>
    Private Sub RedirectbbiMainMenuFichiersPortefeuille_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiMainMenuFichiersPortefeuille.ItemClick
        SuiteEntreprise.Menu.bbiMainMenuFichiersPortefeuille_ItemClick(sender, e)
    End Sub

    Private Sub RedirectbbiMainMenuFichiersVirement_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiMainMenuFichiersVirement.ItemClick
        SuiteEntreprise.Menu.bbiMainMenuFichiersVirement_ItemClick(sender, e)
    End Sub

    Private Sub RedirectbbiMainMenuFichiersVirementEuropeen_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiMainMenuFichiersVirementEuropeen.ItemClick
        SuiteEntreprise.Menu.bbiMainMenuFichiersVirementEuropeen_ItemClick(sender, e)
    End Sub

    Private Sub RedirectbbiMainMenuFichiersPrelevement_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiMainMenuFichiersPrelevement.ItemClick
        SuiteEntreprise.Menu.bbiMainMenuFichiersPrelevement_ItemClick(sender, e)
    End Sub

    Private Sub RedirectbbiMainMenuFichiersEurovirementSepa_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiMainMenuFichiersEurovirementSepa.ItemClick
        SuiteEntreprise.Menu.bbiMainMenuFichiersEurovirementSepa_ItemClick(sender, e)
    End Sub

    Private Sub RedirectbbiMainMenuFichiersReleve_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiMainMenuFichiersReleve.ItemClick
        SuiteEntreprise.Menu.bbiMainMenuFichiersReleve_ItemClick(sender, e)
    End Sub

    Private Sub RedirectbbiMainMenuFichiersTransmission_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiMainMenuFichiersTransmission.ItemClick
        SuiteEntreprise.Menu.bbiMainMenuFichiersTransmission_ItemClick(sender, e)
    End Sub

    Private Sub RedirectbbiMainMenuFichiersVirementInternational_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiMainMenuFichiersVirementInternational.ItemClick
        SuiteEntreprise.Menu.bbiMainMenuFichiersVirementInternational_ItemClick(sender, e)
    End Sub

    Private Sub RedirectbbiMainMenuFichiersMt101_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiMainMenuFichiersMt101.ItemClick
        SuiteEntreprise.Menu.bbiMainMenuFichiersMt101_ItemClick(sender, e)
    End Sub

    Private Sub RedirectbbiMainMenuFichiersImpression_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiMainMenuFichiersImpression.ItemClick
        SuiteEntreprise.Menu.bbiMainMenuFichiersImpression_ItemClick(sender, e)
    End Sub

    Private Sub RedirectbbiMainMenuFichiersConfigurationDImpression_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiMainMenuFichiersConfigurationDImpression.ItemClick
        SuiteEntreprise.Menu.bbiMainMenuFichiersConfigurationDImpression_ItemClick(sender, e)
    End Sub

    Private Sub RedirectbbiMainMenuFichiersQuitter_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiMainMenuFichiersQuitter.ItemClick
        SuiteEntreprise.Menu.bbiMainMenuFichiersQuitter_ItemClick(sender, e)
    End Sub

    Private Sub RedirectbbiMainMenuParametragesSociete_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiMainMenuParametragesSociete.ItemClick
        SuiteEntreprise.Menu.bbiMainMenuParametragesSociete_ItemClick(sender, e)
    End Sub

    Private Sub RedirectbbiMainMenuParametragesParametrageGeneral_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiMainMenuParametragesParametrageGeneral.ItemClick
        SuiteEntreprise.Menu.bbiMainMenuParametragesParametrageGeneral_ItemClick(sender, e)
    End Sub

    Private Sub RedirectbbiMainMenuParametragesParametrageCommunication_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiMainMenuParametragesParametrageCommunication.ItemClick
        SuiteEntreprise.Menu.bbiMainMenuParametragesParametrageCommunication_ItemClick(sender, e)
    End Sub

    ''' <summary>
    ''' This handler is also called directly by bbiMainMenuParametrageEBICSavance_ItemClick.
    ''' </summary>
    Private Sub RedirectbbiMainMenuParametragesGestionCertificatsEBICS_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiMainMenuParametragesGestionCertificatsEBICS.ItemClick
        SuiteEntreprise.Menu.bbiMainMenuParametragesGestionCertificatsEBICS_ItemClick(sender, e)
    End Sub

    Private Sub RedirectbbiMainMenuParametragesConfigurationInternet_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiMainMenuParametragesConfigurationInternet.ItemClick
        SuiteEntreprise.Menu.bbiMainMenuParametragesConfigurationInternet_ItemClick(sender, e)
    End Sub

    Private Sub RedirectbbiMainMenuParametragesCoursDeDevises_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiMainMenuParametragesCoursDeDevises.ItemClick
        SuiteEntreprise.Menu.bbiMainMenuParametragesCoursDeDevises_ItemClick(sender, e)
    End Sub

    ' Procédure pour que les boutons puissent rediriger vers barre d'outils.
    ' Nommer le bouton "bbiParametrageTresorerieParamOPCVM" au lieu de "RedirectbbiParametrageTresorerieParamOPCVM_ItemClick" car cela pose problème lors de la publication.
    Private Sub bbiParametrageTresorerieParamRappro_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiParametrageTresorerieParamRappro.ItemClick
        ' e is passed on as it is, so Toolbar1 receives this main menu item rather than a toolbar
        ' link.
        Toolbar1.barBarreDOutil_ItemClick(sender, e)
    End Sub

    Private Sub bbiParametrageTresorerieParamVirEqui_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Toolbar1.barBarreDOutil_ItemClick(sender, e)
    End Sub

    Private Sub bbiParametrageTresorerieParamOPCVM_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiParametrageTresorerieParamOPCVM.ItemClick
        Toolbar1.barBarreDOutil_ItemClick(sender, e)
    End Sub

    ''' <summary>
    ''' The smartphone and signature-book items share this handler and are told apart only by what
    ''' Toolbar1 reads from e.
    ''' </summary>
    Private Sub bbiParametrageSmartphones_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiParametrageSmartphones.ItemClick, bbiParametrageParapheur.ItemClick
        Toolbar1.barBarreDOutil_ItemClick(sender, e)
    End Sub

    Private Sub bbiMainMenuParametragesIntegrationPrevisionelle_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiMainMenuParametragesIntegrationPrevisionelle.ItemClick
        ' A form shown with ShowDialog is not disposed when it closes, so the Using block disposes
        ' it once the dialog returns. This also happens when the dialog throws.
        Using frmParametrage As New FormParametrageDateIntegration
            frmParametrage.ShowDialog()
        End Using
    End Sub

    Private Sub bbiParametrageIntegrationEcrituresComptables_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiParametrageIntegrationEcrituresComptables.ItemClick
        ' Same modal pattern: the call blocks until the accounting-entries settings dialog closes,
        ' and then the form is disposed.
        Using frmParametrage As New FormParametrageIntegrationEcrituresComptables
            frmParametrage.ShowDialog()
        End Using
    End Sub

    Private Sub bbiMainMenuRenewCertMat_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiMainMenuRenewCertMat.ItemClick
        ' Modal renewal dialog, disposed by Using when it closes.
        Using objFormRenouvellementEBICSTS As New FormRenouvellementEBICSTS
            objFormRenouvellementEBICSTS.ShowDialog()
        End Using
    End Sub

    Private Sub bbiMainMenuRenewCertLog_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiMainMenuRenewCertLog.ItemClick
        ' Same pattern for the second renewal form, which is a different class from the one above.
        Using objFormRenouvellementEBICST As New FormRenouvellementEBICST
            objFormRenouvellementEBICST.ShowDialog()
        End Using
    End Sub

    Private Sub bbiMainMenuParametrageEBICSavance_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiMainMenuParametrageEBICSavance.ItemClick
        ' Calls the certificate management handler directly, so the advanced EBICS item and the
        ' certificate management item do exactly the same thing.
        RedirectbbiMainMenuParametragesGestionCertificatsEBICS_ItemClick(sender, e)
    End Sub


#End Region

#Region "PROCEDURES REDIRIGEES POUR LE MENU (Menu Utulitaires) +  (Menu Turbo Rating)"

    ''' <summary>
    ''' Utility menu items follow the same rule as the main menu: each handler forwards sender and e
    ''' to the SuiteEntreprise.Menu method of the same name.
    ''' </summary>
    Private Sub RedirectbbiMainMenuUtilitairesDiagnosticParapheur_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiMainMenuUtilitairesDiagnosticParapheur.ItemClick
        SuiteEntreprise.Menu.bbiMainMenuUtilitairesDiagnosticParapheur_ItemClick(sender, e)
    End Sub

    Private Sub RedirectbbiMainMenuUtilitairesSauvegardeEtRestauration_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiMainMenuUtilitairesSauvegardeEtRestauration.ItemClick
        SuiteEntreprise.Menu.bbiMainMenuUtilitairesSauvegardeEtRestauration_ItemClick(sender, e)
    End Sub

    Private Sub RedirectbbiMainMenuUtilitairesReorganisationDesBasesDeDonnees_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiMainMenuUtilitairesReorganisationDesBasesDeDonnees.ItemClick
        SuiteEntreprise.Menu.bbiMainMenuUtilitairesReorganisationDesBasesDeDonnees_ItemClick(sender, e)
    End Sub

    Private Sub RedirectbbiMainMenuUtilitairesImportationsEtExportations_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiMainMenuUtilitairesImportationsEtExportations.ItemClick
        SuiteEntreprise.Menu.bbiMainMenuUtilitairesImportationsEtExportations_ItemClick(sender, e)
    End Sub

    Private Sub RedirectbbiMainMenuUtilitairesConversionDesOperationsBancaires_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiMainMenuUtilitairesConversionDesOperationsBancaires.ItemClick
        SuiteEntreprise.Menu.bbiMainMenuUtilitairesConversionDesOperationsBancaires_ItemClick(sender, e)
    End Sub

    Private Sub RedirectbbiMainMenuUtilitairesConversionDesCheminsDeCertificatsEBICS_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiMainMenuUtilitairesConversionDesCheminsDeCertificatsEBICS.ItemClick
        SuiteEntreprise.Menu.bbiMainMenuUtilitairesConversionDesCheminsDeCertificatsEBICS_ItemClick(sender, e)
    End Sub

    Private Sub RedirectbbiMainMenuUtilitairesConversionDesBeneficiairesEnEurovirementSepa_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiMainMenuUtilitairesConversionDesBeneficiairesEnEurovirementSepa.ItemClick
        SuiteEntreprise.Menu.bbiMainMenuUtilitairesConversionDesBeneficiairesEnEurovirementSepa_ItemClick(sender, e)
    End Sub

    Private Sub RedirectbbiMainMenuUtilitairesConversionDesDestinatairesEnEuroprelevementSepa_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiMainMenuUtilitairesConversionDesDestinatairesEnEuroprelevementSepa.ItemClick
        SuiteEntreprise.Menu.bbiMainMenuUtilitairesConversionDesDestinatairesEnEuroprelevementSepa_ItemClick(sender, e)
    End Sub

    Private Sub RedirectbbiMainMenuUtilitairesCreationBatch_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiMainMenuUtilitairesCreationBatch.ItemClick
        SuiteEntreprise.Menu.bbiMainMenuUtilitairesCreationBatch_ItemClick(sender, e)
    End Sub

    Private Sub RedirectbbiMainMenuUtilitairesConversionDesSocieteesEnBeneficiaires_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiMainMenuUtilitairesConversionDesSocieteesEnBeneficiaires.ItemClick
        SuiteEntreprise.Menu.bbiMainMenuUtilitairesConversionDesSocieteesEnBeneficiaires_ItemClick(sender, e)
    End Sub

    Private Sub RedirectbbiMainMenuUtilitairesConversionDesOperationsETEBAC3EnEBICS_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiMainMenuUtilitairesConversionDesOperationsETEBAC3enEBICS.ItemClick
        SuiteEntreprise.Menu.bbiMainMenuUtilitairesConversionDesOperationsETEBAC3enEBICS_ItemClick(sender, e)
    End Sub

    Private Sub RedirectbbiMainMenuUtilitairesInitialisationDesComptesBancaires_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiMainMenuUtilitairesInitialisationDesComptesBancaires.ItemClick
        SuiteEntreprise.Menu.bbiMainMenuUtilitairesInitialisationDesComptesBancaires_ItemClick(sender, e)
    End Sub

    Private Sub RedirectbbiMainMenuUtilitairesControlCoherence_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiMainMenuUtilitairesControlCoherence.ItemClick
        SuiteEntreprise.Menu.bbiMainMenuUtilitairesControlCoherence_ItemClick(sender, e)
    End Sub

    Private Sub RedirectbbiMainMenuUtilitairesControleCoherenceBicIban_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiMainMenuUtilitairesControleCoherenceBicIban.ItemClick
        SuiteEntreprise.Menu.bbiMainMenuUtilitairesControleCoherenceBicIban_ItemClick(sender, e)
    End Sub

    Private Sub RedirectbbiMainMenuUtilitairesRemiseDispo_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiMainMenuUtilitairesRemiseDispo.ItemClick
        SuiteEntreprise.Menu.bbiMainMenuUtilitairesRemiseDispo_ItemClick(sender, e)
    End Sub

    Private Sub RedirectbbiMainMenuUtilitairesReinitialisationDeLInterface_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiMainMenuUtilitairesReinitialisationDeLInterface.ItemClick
        SuiteEntreprise.Menu.bbiMainMenuUtilitairesReinitialisationDeLInterface_ItemClick(sender, e)
    End Sub

    Private Sub RedirectbbiMainMenuUtilitairesTurboUpdate_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiMainMenuUtilitairesTurboUpdate.ItemClick
        SuiteEntreprise.Menu.bbiMainMenuUtilitairesTurboUpdate_ItemClick(sender, e)
    End Sub

    Private Sub RedirectbbiMainMenuUtilitairesTurboMaintenance_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiMainMenuUtilitairesTurboMaintenance.ItemClick
        SuiteEntreprise.Menu.bbiMainMenuUtilitairesTurboMaintenance_ItemClick(sender, e)
    End Sub

    Private Sub RedirectbbiMainMenuUtilitairesGestionDeProfils_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiMainMenuUtilitairesGestionDeProfils.ItemClick
        SuiteEntreprise.Menu.bbiMainMenuUtilitairesGestionDeProfils_ItemClick(sender, e)
    End Sub

    Private Sub RedirectbbiMainMenuUtilitairesDeverrouillage_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiMainMenuUtilitairesDeverrouillage.ItemClick
        SuiteEntreprise.Menu.bbiMainMenuUtilitairesDeverrouillage_ItemClick(sender, e)
    End Sub

    Private Sub RedirectbbiMainMenuUtilitairesChangementDeProfilUtilisateur_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiMainMenuUtilitairesChangementDeProfilUtilisateur.ItemClick
        SuiteEntreprise.Menu.bbiMainMenuUtilitairesChangementDeProfilUtilisateur_ItemClick(sender, e)
    End Sub
#End Region

#Region "PROCEDURES REDIRIGEES POUR LE CONTEXTUEL de la GRILLE"

    Private Sub tsmiGCFrame2ControlePreliminaire_ItemClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiGCFrame2ControlePreliminaire.Click
        ' The dialog is built from the remittance file chosen in the transmission view, passing
        ' True as the other file actions in this class do, and it is disposed when it closes.
        Using frmControlePreleminaire As New FormControlePreleminaire(Transmission.TransmissionRecupererFichierDeRemiseSelectionne(True))
            frmControlePreleminaire.ShowDialog()
        End Using
    End Sub

    Private Sub tsmiGCFrame2DecouperCeFichier_ItemClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiGCFrame2DecouperCeFichier.Click
        ' The signature-book object is looked up from the CHEMIN_COMPLET cell of the focused row
        ' in the outbox grid. Its file contents are used to count the operations.
        Dim ModParapheurValideur As ClassParapheurValideur = GetAvailableObjParapheurValideur(CStr(DataGrid1.gvFrame2TransmissionBoiteEnvoi.GetFocusedRowCellValue("CHEMIN_COMPLET")))

        Dim strCommandeTFC As String
        Dim Operation As TurboDLL.Remise
        Dim NombreLigneMax As Integer = CInt(General.GBPEuroIni.LireINI("GENERAL", "NBMaxOpeDecoupage", "20"))
        Dim nbOp As Integer = 0

        ' Operations are added up across every remittance in the file. For example, remittances of
        ' 40, 50 and 20 operations give nbOp = 110.
        For Each Operation In ModParapheurValideur.Contenu_Fichier.RemiseCollection
            nbOp += Operation.Nombre_Operations
        Next

        ' The limit of 100 is fixed in the code. Exactly 100 operations are still accepted, while
        ' 110 stop the method with an error message before anything runs.
        If nbOp > 100 Then
            XtraMessageBox.Show(Traduire("Le fichier contient plus de 100 opérations, il ne peut pas être découpé"), Traduire("Trop d'opérations pour effectuer le découpage"), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' Yes is the default button. Any answer other than Yes, including closing the box, ends
        ' the method without splitting.
        Dim reponse As DialogResult = XtraMessageBox.Show(Traduire("Ce fichier contient ") & CStr(nbOp) & Traduire(" opérations, souhaitez-vous continuer ?"), Traduire("Découpage en cours"), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
        If reponse <> System.Windows.Forms.DialogResult.Yes Then Exit Sub

        ' Double quotes are removed from the path and the profile name, and each value is then
        ' wrapped in quotes. This keeps spaces inside one argument and stops an embedded quote
        ' from ending it. A profile named Admin "X" becomes /profil="Admin X", followed by
        ' /monooperation.
        strCommandeTFC = "/filetocut=" & """" & Transmission.TransmissionRecupererFichierDeRemiseSelectionne(True).Replace("""", "") & """" & " /profil=" & """" & gstrNomUtilisateurProfilEnCours.Replace("""", "") & """" & " /monooperation"

        ' The wait form is shown modeless with this form as owner, so the splitting call below can
        ' run while it is on screen.
        Dim Formattente As New FormAttenteInfinieUtilisateur
        Formattente.Text = ""
        Formattente.Texte1 = "Découpage en cours ..."
        Formattente.Show(Me)
        ' The converter is started from the directory of the running executable. The wait form
        ' closes as soon as LancerProcessus returns, so it stays up exactly as long as that call
        ' blocks.
        General.LancerProcessus(Path.GetDirectoryName(System.Windows.Forms.Application.ExecutablePath) & "\" & "TurboFileConverter.exe", General.gfrmMainForm, strCommandeTFC)
        Formattente.Close()

        ' The search panel and the grid are rebuilt after the split, so the files produced by the
        ' converter appear in the list.
        Recherche.RechercheMAJPanelRecherche(False, Nothing, False, True)
        DataGrid1.DatagridRemplirRafraichirDatagrid(Nothing)
    End Sub

    Private Sub RedirectbbiMainMenuUtilitairesDerniersRapportsConversion_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiMainMenuUtilitairesDerniersRapportsConversion.ItemClick
        SuiteEntreprise.Menu.bbiMainMenuUtilitairesDerniersRapportsConversion_ItemClick(sender, e)
    End Sub

    Private Sub tsmiGCFrame2Echeancier_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiGCFrame2Echeancier.Click
        ' Opens a preview of the EcheancierDestGroupe report; the False and Nothing arguments are
        ' passed to ImpressionApercu as they are.
        Impression.ImpressionApercu(False, "EcheancierDestGroupe", Nothing, Nothing, Nothing)
    End Sub

    Private Sub tsmiGCFrame2LettreNotification_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiGCFrame2LettreNotification.Click
        ' The action depends on the selected tree node. The SEPA direct-debit history node prints
        ' the remittance notification, the statement additional-information node reads the
        ' selected statement file, and any other node prints the letter for the selected
        ' remittance file.
        If General.gstrNoeudSelectionne = ListeModule.ModuleSEPADebitDirect.SDD_HISTORIQUE Then
            DebitDirect.ApercuLettreNotificationRemise(Nothing, 0)
        ElseIf General.gstrNoeudSelectionne = ListeModule.ModuleReleve.REL_INFORMATIONS_COMPLEMENTAIRES Then
            ' For statements, the file path is built from the selected grid row, not from the
            ' transmission view used by the other branches.
            Dim strCheminFichierASRelever As String
            Dim objCurrentRow As DataRow
            Dim view As DevExpress.XtraGrid.Views.Grid.GridView = DataGrid1.DatagridRecupererView()
            objCurrentRow = DataGrid1.DataGridRecupererLigneSelectionnee(view)
            ' The method stops if no row is selected or the row's NOM_FICHIER is empty, so no path
            ' is built from an empty name.
            If objCurrentRow Is Nothing OrElse IsEmpty(TransformeCStr(objCurrentRow("NOM_FICHIER"), False, True), True) Then Exit Sub
            ' The path is gstrCheminAFB, a backslash and the file name. A folder C:\AFB and the
            ' name REL01.txt give C:\AFB\REL01.txt.
            strCheminFichierASRelever = TurboDLL.General.gstrCheminAFB & "\" & TransformeCStr(objCurrentRow("NOM_FICHIER"), False, True)
            Releves.RelevesInitialisationTableInfoFlux5(strCheminFichierASRelever)
        Else
            ' Every other node uses the remittance file selected in the transmission view, fetched
            ' with True as in the checking and splitting actions.
            DebitDirect.ApercuLettreNotification(Transmission.TransmissionRecupererFichierDeRemiseSelectionne(True))
        End If
    End Sub

    Private Sub tsmiGCFrame2DRENouveau_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiGCFrame2DRENouveau.Click
    End Sub

#End Region

#Region "PROCEDURES REDIRIGEES POUR LE CONTEXTUEL CONFIGURATION de TurboRating"

    ''' <summary>
    ''' TurboRating menu items follow the same forwarding rule and go to the SuiteEntreprise.Menu
    ''' methods of the same name.
    ''' </summary>
    Private Sub RedirectbbiMainMenuTurboRatingConfigurationTurboRating_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiMainMenuTurboRatingConfigurationTurboRating.ItemClick
        SuiteEntreprise.Menu.bbiMainMenuTurboRatingConfigurationTurboRating_ItemClick(sender, e)
    End Sub

    Private Sub RedirectbbiMainMenuTurboRatingSirenisationDesTires_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiMainMenuTurboRatingSirenisationDesTires.ItemClick
        SuiteEntreprise.Menu.bbiMainMenuTurboRatingSirenisationDesTires_ItemClick(sender, e)
    End Sub

    Private Sub RedirectbbiMainMenuTurboRatingListeDesOperationsFiltrees_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles bbiMainMenuTurboRatingListeDesOperationsFiltrees.ItemClick
        SuiteEntreprise.Menu.bbiMainMenuTurboRatingListeDesOperationsFiltrees_ItemClick(sender, e)
    End Sub

#End Region

#End Region

End Class
