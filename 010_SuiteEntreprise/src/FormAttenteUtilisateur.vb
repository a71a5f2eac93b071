Imports System.ComponentModel
Imports TurboDLL
Imports TurboDLL.AccesModules.ListeModule

Public Class FormAttenteUtilisateur

    Dim strAttente As String
    Dim blnIntegrationAuto As Boolean ' Utilisé principalement pour la maintenance automatique. Passe à True si l'intégration est effectuée en automatique.
    Dim blnEditionAuto As Boolean = False ' Utilisé principalement pour la maintenance automatique, Passe à True pour lancer une edition automatique des extraits.
    Dim blnEditionAutoEcrituresComptables As Boolean = False ' Utilisé pour la maintenance automatique. Edition au moment du clône pour que le motif de rejet puisse être visible dans le rapport intégration.

#Region "Declaration"

    ''' <summary>
    ''' Filled from a -1 progress signal, then shown and cleared when the worker completes.
    ''' </summary>
    Public gRapport As DevExpress.XtraReports.UI.XtraReport

#End Region

    Sub New(ByVal strAttenteAGenerer As String, Optional ByVal blnIntegrationAutoPP As Boolean = False, Optional ByVal blnEditionAutoEcrituresComptablesPP As Boolean = False)

        ' Pending messages are processed before the form's controls are created.
        Application.DoEvents()

        ' Cet appel est requis par la conception Windows Form.
        InitializeComponent()

        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().
        strAttente = strAttenteAGenerer
        blnIntegrationAuto = blnIntegrationAutoPP
        ' Chooses which automatic edition Closing performs: a panel refresh for accounting
        ' entries, or a printout of extracts otherwise.
        blnEditionAutoEcrituresComptables = blnEditionAutoEcrituresComptablesPP
        Me.Icon = IconeSuiteEntreprise

        GeneralRechercherControlATraduire(Me)
    End Sub

    ''' <summary>
    ''' The task starts as soon as the form loads, so showing the form is what runs the chosen task.
    ''' </summary>
    Private Sub FormAttenteUtilisateur_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Démarrage automatique.
        bgwAttenteUtilisateur.RunWorkerAsync()

    End Sub

    Private Sub ActiverConversionDestinataires()

        Try
            ' On vérifie d'abord que tout les paramétrages locaux nécessaire à la conversion soient OK.

            If DebitDirect.SDDControlerParametrageAvantConversionInterne(False) = False Then Exit Sub

            If DebitDirect.SDDControlerPresenceCompteEmetteurSDD() = False Then
                ' Le compte émetteur n'est pas renseigné malgré les ordres de débit.
                Alerte1.AlerteAfficherMessage(8165)
                Exit Sub
            End If

            ' Les fonctions globales permettant de modifier les bases de données sont exécutés à partir d'ici.
            If DebitDirect.ConvertirSEPADESTINATAIREs(Me) = True Then
            Else
                ' Message d'erreur.
                Alerte1.AlerteAfficherMessage(8150)
            End If

        Catch ex As Exception

            Dim errng As New Alerte1.GestionDesExceptionsNonInterceptees(False)
            errng.OnException(Me, ex)

        Finally

        End Try

    End Sub

    Private Sub ActiverConversionBeneficiaires()

        Try

            ' Conversion des iban bene XP au format Domestique.
            If CreditTransfert.ConvertirSEPABeneficiairesFullMemory(Me, "Domestique") = False Then
                ' Message d'erreur.
                Alerte1.AlerteAfficherMessage(8150)
            End If

            ' Purge les bases mémoire du module de conversion
            TurboDLL.BaseDeDonnees.PurgeBddMemoire()

            ' An exception skips the purge. A conversion that returns False still purges.
            Exit Sub

        Catch ex As Exception

            Dim errng As New Alerte1.GestionDesExceptionsNonInterceptees(False)
            errng.OnException(Me, ex)

        Finally

        End Try

    End Sub

    Private Sub ActiverConversionBeneficiairesEur()

        Try

            ' Conversion des iban bene XP au format Europeen.
            If CreditTransfert.ConvertirSEPABeneficiairesFullMemory(Me, "Europeen") = False Then
                ' Message d'erreur.
                Alerte1.AlerteAfficherMessage(8150)
            End If

            ' Purge les bases mémoire du module de conversion
            TurboDLL.BaseDeDonnees.PurgeBddMemoire()

            Exit Sub

        Catch ex As Exception

            Dim errng As New Alerte1.GestionDesExceptionsNonInterceptees(False)
            errng.OnException(Me, ex)

        Finally

        End Try

    End Sub

    ''' <summary>
    ''' Création de la procédure permettant les appels instancié par le Threading.
    ''' </summary>
    ''' <remarks></remarks>

    Private Sub ActiverGenerationDesSoldes()

        Try
            ReleveGenerationDesSoldes(Me)

        Catch ex As Exception

            Dim errng As New Alerte1.GestionDesExceptionsNonInterceptees(False)
            errng.OnException(Me, ex)

        Finally

        End Try

    End Sub

    Private Sub ActiverMaintenanceAutomatique()

        Try

            ReleveMaintenanceAutomatique(Me)

        Catch ex As Exception

            Dim errng As New Alerte1.GestionDesExceptionsNonInterceptees(False)
            errng.OnException(Me, ex)

        Finally

        End Try

    End Sub

    Private Sub ActiverIntegrationDesExtraits()

        Try

            ' Manual mode takes the selected file and routes it by type, either statement or LCR.
            ' Automatic mode passes Nothing and keeps the result so Closing can start the
            ' printout.
            If blnIntegrationAuto = False Then
                If ReleveRecupererTypeDuFichierSelectionne() = TurboDLL.AccesDonnees.AccesDonnees.eTypeFichiersIntegres.Releve Then
                    RelevesGestionFichiersExtraits(ReleveRecupererFichierSelectionne(True), Me)
                Else
                    ' C'est un LCR.
                    RelevesGestionFichiersReleveLCR(ReleveRecupererFichierSelectionne(True), Me)
                End If
            Else
                blnEditionAuto = RelevesGestionFichiersExtraits(Nothing, Me)
            End If

        Catch ex As Exception

            Dim errng As New Alerte1.GestionDesExceptionsNonInterceptees(False)
            errng.OnException(Me, ex)

        Finally

        End Try

    End Sub

    ''' <summary>
    ''' Called from the task code with this form. Each call becomes a ReportProgress code that the
    ''' ProgressChanged handler decodes on the UI thread: -1 hands over a report, 2 resets the bar's
    ''' bounds and 1 advances it one step. With no form, a call without a report does nothing.
    ''' </summary>
    Public Shared Sub ReporterAvancement(ByVal gIntLigne As Integer, ByVal intNombreLignesFichierEnCours As Integer, ByVal texteInput As String, ByVal frmAttente As FormAttenteUtilisateur, Optional ByVal report As DevExpress.XtraReports.UI.XtraReport = Nothing)

        ' Si une demande de rapport est la cause du signal.
        If IsNothing(report) = False Then
            ' The report travels in the shared object rather than as the signal argument. If no
            ' form is given, it stays stored there until the next -1 signal picks it up.
            clsDonneesUtilisateurAttenteUtilisateur.rapportDevExpress = report
            If IsNothing(frmAttente) = False Then
                frmAttente.bgwAttenteUtilisateur.ReportProgress(-1, clsDonneesUtilisateurAttenteUtilisateur)
            End If
        Else
            ' Quitte si pas de form d'attente.
            If IsNothing(frmAttente) = True Then Exit Sub
            ' Initialise herarchie format et maximum l' avancement de l'integration d'un releve
            If gIntLigne = 0 Then
                clsDonneesUtilisateurAttenteUtilisateur.ProgressBarModifierMin = 0
                clsDonneesUtilisateurAttenteUtilisateur.ProgressBarModifierMax = 100
                clsDonneesUtilisateurAttenteUtilisateur.ProgressBarModifierStep = 1
                frmAttente.bgwAttenteUtilisateur.ReportProgress(2, clsDonneesUtilisateurAttenteUtilisateur)
            Else
                frmAttente.bgwAttenteUtilisateur.ReportProgress(1, clsDonneesUtilisateurAttenteUtilisateur)
            End If
        End If
    End Sub

    Private Sub ActiverIntegrationDesEcrituresComptables()

        Try

            ' Same split as for extracts. In automatic mode the return value decides whether
            ' Closing runs its edition step.
            If blnIntegrationAuto = False Then

                RelevesGestionFichiersEcrituresComptables(ReleveRecupererFichierEcritureComptableSelectionne(True), Me)
            Else
                blnEditionAuto = RelevesGestionFichiersEcrituresComptables(Nothing, Me)
            End If

        Catch ex As Exception

            Dim errng As New Alerte1.GestionDesExceptionsNonInterceptees(False)
            errng.OnException(Me, ex)

        Finally

        End Try

    End Sub

    Private Sub ActiverDecoupeFichiers(Optional ByVal isSMR As Boolean = False)

        Try

            ' isSMR is True only for code 726.
            Convertisseur.DecouperToutFichierBoiteEnvoi(Me, isSMR)

        Catch ex As Exception

            Dim errng As New Alerte1.GestionDesExceptionsNonInterceptees(False)
            errng.OnException(Me, ex)

        Finally

        End Try

    End Sub

    Private Sub ActiverIntegrationSMR()

        ' procédure de dispatch des flux malgré l'arret du protocole mail
        ' si ok, génération d'un rapport d'intégration.

        Try
            ' Génération rapport et exploitation routine de dispatch.
            SEPAmailModule.SMRIntegrationSEPAmailReports(Me)

            ' On contrôle que l'on doive afficher le rapport.
            If CBool(General.GBPEuroIni.LireINI("SEPAmail", "AfficherRapport", "False")) = True Then

                Dim cheminRapportSMR As String = IO.Path.Combine(Application.StartupPath, "log\RapportSMR.txt")

                ' Pas de rapport si le fichier rapport de dispatch est absent ou vide.

                If IO.File.Exists(cheminRapportSMR) Then

                    Dim fi As IO.FileInfo = New IO.FileInfo(IO.Path.Combine(Application.StartupPath, "log\RapportSMR.txt"))

                    If fi.Length <> 0 Then

                        ' instantiation de la matrice du report et placement du texte.
                        Dim report As XR_SMR_RapportIntegration = New XR_SMR_RapportIntegration(Nothing, "", "")

                        ' Appel du rapport SMR via la procédure "ReporterAvancement".
                        ReporterAvancement(CBool(gIntLigne = 0), 0, "", Me, report)

                    End If

                End If

            End If

        Catch ex As Exception

            Dim errng As New Alerte1.GestionDesExceptionsNonInterceptees(False)
            errng.OnException(Me, ex)

        Finally

        End Try

    End Sub

    Private Sub Forms_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        ' Marking F1 as handled stops the help request from going any further.
        hlpevent.Handled = True
    End Sub

    Private blnAltF4Presse As Boolean = False

    ''' <summary>
    ''' Closing is cancelled only after Alt+F4 and before the worker has set DialogResult to OK. The
    ''' flag is then cleared so a later close is judged afresh.
    ''' </summary>
    Private Sub FormAttenteUtilisateur_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

        ' Gestion de la fermeture de la fenetre de traitement.

        If blnAltF4Presse = True Then
            If Me.DialogResult <> DialogResult.OK Then
                e.Cancel = True
                Exit Sub
            End If
        End If
        blnAltF4Presse = False

        ' Edition des extraits automatique pour fin de traitement automatique de maintenance.
        If blnEditionAuto = True Then
            If blnEditionAutoEcrituresComptables = True Then
                RechercheMAJPanelRecherche(True, Nothing, False, True) ' Mise à jour de la datatable du releve pour permettre le retour du motif de rejet.
            Else
                ' Lancement de l'edition automatique des extraits integrés pour la maintenance automatique.
                If gblnEditionExtraitsVides = False Then

                    ' The extracts are printed only when ReleveSupprimerExtraitsVides returns
                    ' False. A True result shows message 1115 instead and prints nothing.
                    If ReleveSupprimerExtraitsVides() = False Then
                        ImpressionDirecte(False, Nothing, Nothing, blnEditionAuto)
                        gfrmMainForm.Refresh()
                    Else
                        Alerte1.AlerteAfficherMessage(1115)
                    End If

                Else
                    ImpressionDirecte(False, Nothing, Nothing, blnEditionAuto)
                    gfrmMainForm.Refresh()
                End If
            End If
        End If

    End Sub


    Private Sub FormAttenteUtilisateur_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        ' This matches Alt alone with F4. Alt combined with other modifiers does not set the flag.
        If e.Modifiers = Keys.Alt AndAlso e.KeyCode = Keys.F4 Then blnAltF4Presse = True

    End Sub

    Private Sub bgwAttenteUtilisateur_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwAttenteUtilisateur.DoWork

        Try
            ' Skin setup failures are ignored so the task still runs.
            Dim frmLancement As FormSkinSuiteEntreprise = New FormSkinSuiteEntreprise
            DevExpress.UserSkins.OfficeSkins.Register()
            DevExpress.UserSkins.BonusSkins.Register()
            DevExpress.Skins.SkinManager.EnableFormSkins()
            DevExpress.LookAndFeel.LookAndFeelHelper.ForceDefaultLookAndFeelChanged()
            DevExpress.Skins.SkinManager.EnableMdiFormSkins()
            frmLancement.Dispose()
        Catch ex As Exception
        End Try

        dtDebut = Now
        Me.Invoke(New MethodInvoker(AddressOf TimerUser.Start))

        ' strAttente selects the task. Codes not listed here run nothing, and the worker completes
        ' straight away.
        Select Case strAttente


            Case ModuleReleve.REL_TABLEAU_DE_TRESORERIE, ModuleReleve.REL_TABLEAU_DE_TRESORERIE_DETAILLE

                ActiverGenerationDesSoldes()

            Case ModuleReleve.REL_FICHIERS_A_INTEGRER, ModuleReleve.REL_INFORMATIONS_COMPLEMENTAIRES

                ActiverIntegrationDesExtraits()

            Case "723" ' Intégration des écritures comptables.

                ' Integration fichiers ecritures comptables.
                ActiverIntegrationDesEcrituresComptables()

            Case "724" ' Découper fichier banque.

                ActiverDecoupeFichiers()

            Case "725" ' Intégration via SEPAmail.

                ' Redirection technique du rapport.
                TurboDLL.General.EntreeRapport.CheminRapport = IO.Path.Combine(Application.StartupPath, "log\RapportSMR.txt")
                ' Efface le fichier rapport.
                TurboDLL.General.EntreeRapport.creerNouveau()

                ActiverIntegrationSMR()

            Case "726" ' Découper fichiers SMR.

                ' Decoupage fichier envoi.
                ActiverDecoupeFichiers(True)

            Case "-2" ' Maintenance Automatique

                ActiverMaintenanceAutomatique()

            Case "-3" ' Conversion des beneficiaires permettant d'utiliser les virements XP.

                ActiverConversionBeneficiaires()

            Case "-4" ' Conversion des beneficiaires permettant d'utiliser les virements XP.

                ActiverConversionBeneficiairesEur()

            Case "-5" ' Conversion de la base des destinataire permettant de passer au SDD.

                ActiverConversionDestinataires()

        End Select

    End Sub

    Private Sub bgwAttenteUtilisateur_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwAttenteUtilisateur.ProgressChanged

        Select Case e.ProgressPercentage
            Case -1
                If IsNothing(e.UserState) = False Then

                    ' transmise photo de renvoi à impression.
                    If IsNothing(clsDonneesUtilisateurAttenteUtilisateur.rapportDevExpress) = False Then
                        ' Once moved to gRapport, the slot is cleared so the same report is not
                        ' taken twice. Exiting here means a -1 that carries a report skips the
                        ' title, description and cursor updates.
                        gRapport = clsDonneesUtilisateurAttenteUtilisateur.rapportDevExpress
                        clsDonneesUtilisateurAttenteUtilisateur.rapportDevExpress = Nothing
                        Exit Sub
                    End If

                    If IsNothing(clsDonneesUtilisateurAttenteUtilisateur.TextLblTitre) = False Then
                        Call DefinirTitreProgression(clsDonneesUtilisateurAttenteUtilisateur.TextLblTitre)
                    End If

                    If IsNothing(clsDonneesUtilisateurAttenteUtilisateur.TextLblDescription) = False Then
                        Call DefinirDescriptionProgression(clsDonneesUtilisateurAttenteUtilisateur.TextLblDescription)
                    End If

                    ' Affectation du curseur.
                    If IsNothing(clsDonneesUtilisateurAttenteUtilisateur.CurseurEncours) = False Then
                        gfrmMainForm.Cursor = clsDonneesUtilisateurAttenteUtilisateur.CurseurEncours
                    End If
                End If
            Case 1
                Call Progression()
            Case 2
                Call DefinirParametreProgression(clsDonneesUtilisateurAttenteUtilisateur.ProgressBarModifierMin, _
                                                    clsDonneesUtilisateurAttenteUtilisateur.ProgressBarModifierMax, _
                                                        clsDonneesUtilisateurAttenteUtilisateur.ProgressBarModifierStep, _
                                                            clsDonneesUtilisateurAttenteUtilisateur.ProgressBarValeurProgression)

        End Select

    End Sub

    Public Sub DefinirParametreProgression(ByVal intPalierMinimum As Integer, ByVal intPalierMaximum As Integer, ByVal intPas As Integer, ByVal intValeurProgression As Integer)

        pgbPregressionAttente.Text = 0

        ' Negative bounds are clamped to 0. Maximum is not compared with Minimum.
        If intPalierMinimum >= 0 Then
            pgbPregressionAttente.Properties.Minimum = intPalierMinimum
        Else
            pgbPregressionAttente.Properties.Minimum = 0
        End If

        If intPalierMaximum >= 0 Then
            pgbPregressionAttente.Properties.Maximum = intPalierMaximum
        Else
            pgbPregressionAttente.Properties.Maximum = 0
        End If

        pgbPregressionAttente.Properties.Step = intPas

        ' A value of 0 or less leaves the current position unchanged.
        If intValeurProgression > 0 Then
            pgbPregressionAttente.EditValue = intValeurProgression
        End If

    End Sub

    Public Sub DefinirTitreProgression(ByVal strTitre As String)

        lblTitreAttente.Text = strTitre
        ' Pumps messages so the label repaints while the task is still running.
        Application.DoEvents()

    End Sub

    Public Sub DefinirDescriptionProgression(ByVal strDescription As String)

        lblDescriptionTache.Text = strDescription
        Application.DoEvents()

    End Sub

    Public Sub Progression()

        pgbPregressionAttente.PerformStep()

    End Sub

    Private Sub bgwAttenteUtilisateur_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwAttenteUtilisateur.RunWorkerCompleted

        ' DialogResult must be OK before Close, or the Alt+F4 guard in Closing cancels the close.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()


        ' transmise photo de renvoi à impression.
        If IsNothing(gRapport) = False Then
            gfrmImpressionDevExpress = New FormImpressionDevExpress
            gfrmImpressionDevExpress.ShowPreview(gRapport)
            gRapport = Nothing
        End If

        ' The string is converted to a number here. Only positive codes reach the refresh, so
        ' maintenance (-2) and the conversions (-3 to -5) skip it.
        If strAttente > 0 Then
            Select Case strAttente
                Case ModuleReleve.REL_TABLEAU_DE_TRESORERIE, ModuleReleve.REL_TABLEAU_DE_TRESORERIE_DETAILLE ' Soldes.
                    ' rien.
                Case "724" ' Découper fichier banque.
                    gblnConversionEffectuee = True
                    DataGrid1.DatagridRemplirRafraichirDatagrid(Nothing)
                Case "725" ' Intégration via SEPAmail.
                    gblnIntegrationSMREffectuee = True
                    DataGrid1.DatagridRemplirRafraichirDatagrid(Nothing)
                Case Else

                    ' mise à jour de la datatable du releve pour permettre l' affichage de la colonne de rejet.
                    RechercheMAJPanelRecherche(False, Nothing, False, True)
            End Select
        End If


    End Sub

    Dim dtDebut As Date = Now

    Private Sub TimerUser_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerUser.Tick

        Select Case strAttente
            Case "-5"
                Try
                    ' Only the SDD conversion (-5) shows a running count, every 500 ms. Failures
                    ' are ignored, for example ToString on an EditValue that is still Nothing, so
                    ' the timer keeps ticking.
                    Me.Invoke(New MAJInfo_Del(AddressOf MAJInfo), pgbPregressionAttente.EditValue.ToString + " éléments traités sur " + pgbPregressionAttente.Properties.Maximum.ToString)
                Catch ex As Exception
                End Try
        End Select

    End Sub
    ''' <summary>
    ''' Used with Invoke so the label is written on the form's thread.
    ''' </summary>
    Private Delegate Sub MAJInfo_Del(ByVal args As String)

    Private Sub MAJInfo(ByVal args As String)
        lblDescriptionTache.Text = args
    End Sub

End Class
