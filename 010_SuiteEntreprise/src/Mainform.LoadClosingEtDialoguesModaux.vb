#Region "Imports"

Imports Microsoft.Win32
Imports System
Imports System.IO
Imports System.Threading
Imports TurboDLL.GestionDesFichiersIni
Imports TurboDLL

Imports System.Reflection
Imports SuiteEntreprise.Outils.OutilsGrid
Imports SuiteEntreprise.Outils.OutilsImage

Imports ComponentFactory.Krypton.Toolkit
Imports ComponentFactory.Krypton.Navigator
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraNavBar.ViewInfo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Skins
Imports DevExpress.Utils
Imports DevExpress.Utils.Drawing
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.Window
Imports DevExpress.XtraTreeList
Imports System.Diagnostics
Imports System.ComponentModel

#End Region

Partial Public Class Mainform
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Déclaration Variables"

#End Region

#Region "Evènements du formulaire"

    ''' <summary>
    ''' Layout and window settings are saved before any question, so they are written even when the
    ''' close is then cancelled.
    ''' </summary>
    Private Sub Mainform_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Dim FichierIni As TurboDLL.GestionDesFichiersIni.GestionFichierIni
        Dim strCheminFichier As String
        Dim strValue As String
        Dim DrReponse As DialogResult

        ' SaveToXml below writes into this directory.
        If Not Directory.Exists(gstrCheminFichiersXML) Then
            Directory.CreateDirectory(gstrCheminFichiersXML)
        End If

        strCheminFichier = Path.Combine(My.Application.Info.DirectoryPath, "RalreRex.ini")
        FichierIni = New TurboDLL.GestionDesFichiersIni.GestionFichierIni(strCheminFichier)


        'Contrôle du répertoire de sauvegarde automatique            
        strValue = FichierIni.LireINI("GENERAL", "CheminSauvegardeAuto", "-1")
        ' A missing key ("-1") or an empty value means no automatic backup; the warning does not
        ' stop the close.
        If (strValue <> "-1") AndAlso (strValue <> "") Then
            If Not Directory.Exists(strValue) Then
                Alerte1.AlerteAfficherMessage(8325, "", "", "")
            End If
        End If


        'Sauvegarde de la disposition des barres de navigation et de la fenêtre
        Try
            If nbcModulesFrame1.Visible = True Then
                ' Navigation bar layouts are saved only while the INI language is "FRA" and no
                ' language change happened this session; otherwise the existing XML files are left
                ' as they are.
                If FichierIni.LireINI("GENERAL", "Langue", "-1") = "FRA" Then
                    If gblnChangementLangue = False Then
                        nbcModulesFrame1.SaveToXml(Path.Combine(gstrCheminFichiersXML, nbcModulesFrame1.Name & ".xml"))
                    End If
                End If
            End If
            If nbcFrame2Demarrage.Visible = True Then
                If FichierIni.LireINI("GENERAL", "Langue", "-1") = "FRA" Then
                    If gblnChangementLangue = False Then
                        nbcFrame2Demarrage.SaveToXml(Path.Combine(gstrCheminFichiersXML, nbcFrame2Demarrage.Name & ".xml"))
                    End If
                End If
            End If
            ' A minimized window does not report its restored size and position, so the previous
            ' values are kept; Save still runs.
            If Me.WindowState <> FormWindowState.Minimized Then
                My.Settings.MainFormSize = Me.Size
                My.Settings.MainFormLocation = Me.Location
                My.Settings.Splitter1Position = Me.SplitContainerControl1.SplitterPosition
                My.Settings.Splitter2Position = Me.SplitContainerControl2.SplitterPosition
                My.Settings.MainFormWindowState = Me.WindowState
                My.Settings.UpdateRequired = False
            End If

            My.Settings.Save()

        Catch ex As Exception
            ' Any failure while saving only shows message 8154 and the close goes on.
            Alerte1.AlerteAfficherMessage(8154, "", "", "")
        End Try

        'Demander si désire transmettre
        If gblnChangementNumeroSerie = False Then
            If (gblnPoserQuestionFermetureApplication = True) AndAlso (GeneralFichiersRemisePresent() = True) Then
                ' Answering Yes cancels the close and opens the transmission module instead.
                If (Alerte1.AlerteAfficherMessage(6933, "", "", "") = MsgBoxResult.Yes) Then
                    e.Cancel = True
                    NavBarControl_SelectionnerGroup(TurboDLL.AccesModules.ListeModule.ModuleTransmission.ValeurModule)
                End If
            End If
        End If

        'Demander si arrêter le job de mise à jour des ratings
        If gintActiverCofaceRating = 1 AndAlso Not e.Cancel Then
            ' Asks only while the rating job is running and has not already been asked to stop.
            If gfrmMainForm.bgwCofaceRatingSychroGlobale.CancellationPending = False AndAlso gfrmMainForm.bgwCofaceRatingSychroGlobale.IsBusy = True Then
                Dim strInstallationMAJ As String
                Dim strActiverMAJAuto As String
                strInstallationMAJ = FichierIni.LireINI("GENERAL", "InstallationMAJ", "-1")
                strActiverMAJAuto = FichierIni.LireINI("GENERAL", "ActiverMAJAuto", "-1")
                ' No question when closing questions are off or automatic update is installed and
                ' enabled; the job is simply cancelled.
                If (gblnPoserQuestionFermetureApplication = False) OrElse (strActiverMAJAuto = "1" AndAlso strInstallationMAJ = "1") Then
                    gfrmMainForm.bgwCofaceRatingSychroGlobale.CancelAsync()
                Else
                    DrReponse = Alerte1.AlerteAfficherMessage(6920, "", "", "")
                    ' No keeps the application open and the job running.
                    If DrReponse = Windows.Forms.DialogResult.No Then
                        e.Cancel = True
                    Else
                        gfrmMainForm.bgwCofaceRatingSychroGlobale.CancelAsync()
                    End If
                End If

            End If
        End If


        'Arrêter le job de mise à jour des devises
        If Not e.Cancel AndAlso gfrmMainForm.bgwUpdateDevise.CancellationPending = False AndAlso gfrmMainForm.bgwUpdateDevise.IsBusy = True Then
            ' Runs only when the close was not cancelled above, so the currency job keeps running
            ' otherwise.
            gfrmMainForm.bgwUpdateDevise.CancelAsync()
        End If

    End Sub

    Private Sub Mainform_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim FichierIniGeneral As GestionFichierIni
        Dim strCheminFichier As String
        '----------

        gfrmFormChargement.FermerLaForm()

        'Remet à jour la werelease après la mise à jour

        My.Settings.Reload()

        ' Location and Size come before WindowState so they become the restore bounds of a
        ' maximized window.
        Me.Location = My.Settings.MainFormLocation
        Me.Size = My.Settings.MainFormSize
        SplitContainerControl1.SplitterPosition = My.Settings.Splitter1Position
        SplitContainerControl2.SplitterPosition = My.Settings.Splitter2Position
        Me.WindowState = CType(My.Settings.MainFormWindowState, FormWindowState)

        ' Settings from a fresh or upgraded profile can lack Preference; it is created so later
        ' code can use it.
        If My.Settings.Preference Is Nothing Then
            My.Settings.Preference = New Preference.ConfigurationPreferences()
        End If


        'Timer permettant de détecter l'heure limite de consultation au guichet
        ConnexionReseau.TimerRAZConnexion.Interval = 60000
        ' Checks once a minute (60000 ms).
        ConnexionReseau.TimerRAZConnexion.Enabled = True

        'Timer permettant de mettre la valeur de gblnTSS à true si on a une connexion internet
        ConnexionReseau.TimerTSS.Interval = 1000
        ' Ticks every second (1000 ms).
        ConnexionReseau.TimerTSS.Enabled = True

        ConnexionReseau.TimerTSS_ProcessTssLinker.Interval = 1000
        ConnexionReseau.TimerTSS_ProcessTssLinker.Enabled = True


        'Ecriture d'un flag dans le fichier INI (bpeuro.ini, where LireFichierIniBpeuro reads it)
        strCheminFichier = Path.Combine(My.Application.Info.DirectoryPath, "bpeuro.ini")
        FichierIniGeneral = New GestionFichierIni(strCheminFichier)
        ' CStr(True) writes "True".
        FichierIniGeneral.EcrireINI("GENERAL", "SuiteDejaLancee", CStr(True))

        'Lancement Threading 
        gfrmMainForm.bgwUpdateDevise.RunWorkerAsync()

        'Activation TSS
        If AccesModules.AccesModule.NumeroSerie.TSS Then
            'TSS
            gfrmMainForm.beiStatusBarTss_LinkerRefresh.Visibility = DevExpress.XtraBars.BarItemVisibility.Always

        Else
            'NO TSS
            gfrmMainForm.beiStatusBarTss_LinkerRefresh.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

        End If
        'TSS Linker
        gfrmMainForm.beiStatusBarTSS_LINKER.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        ' Called after the status bar items are hidden or shown, so it starts from that state.
        LancementTSS_Linker(Nothing)

        '--------------------------
    End Sub

    Private Sub Mainform_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Runs in Shown so Size is the restored one; a stored 200 is replaced by half the height,
        ' e.g. 801 gives 400.5, rounded to 400.
        If SplitContainerControl2.SplitterPosition = 200 Then
            SplitContainerControl2.SplitterPosition = Me.Size.Height / 2
        End If
    End Sub


    ''' <summary>
    ''' Order matters: the database is closed before the external tools start, and the semaphore is
    ''' released before IxroZo runs.
    ''' </summary>
    Private Sub MainForm_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed

        Dim strCheminFichier As String
        Dim ComptLog As TurboDLL.GestionDesFichiersIni.GestionFichierIni
        Dim strValue As String
        Dim strArguments As String
        Dim strInstallationMAJ As String
        Dim strInstallationDonnees As String
        Dim strActiverMAJAuto As String
        '----------

        If (Not DataGrid1.threadManager Is Nothing AndAlso DataGrid1.threadManager.IsAlive) Then
            DataGrid1.threadManager.Abort()
        End If
        ' Hides the window while the cleanup below runs.
        Visible = False

        'Timer permettant de détecter l'heure limite de consultation au guichet
        ConnexionReseau.TimerRAZConnexion.Enabled = False
        'Timer permettant de mettre la valeur de gblnTSS à true si on a une connexion internet
        ConnexionReseau.TimerTSS.Enabled = False
        'Libère tous les accès de l'utilisateur
        ConnexionLiberrerSociete(gintIdUtilisateur)

        'Appel à la sub de purge des fichiers de log
        GestionLogs.GestionLog.PurgerLog(30, 50)
        PurgeLogTSS()

        'Fermeture de la connexion à la base de données et du Access avant lancement du bat
        FermetureBasesDeDonnees()

        'Ecriture d'un flag dans le fichier INI
        strCheminFichier = Path.Combine(Application.StartupPath, "RalreRex.ini")
        ComptLog = New TurboDLL.GestionDesFichiersIni.GestionFichierIni(strCheminFichier)


        'On entre dans le fichier semaphore pour vérifier qu'il n'y ait pas un autre utilsateur connecté
        If GeneralOuvrirSemaphore() = True Then

            'Compactage avec access de la base turbo.mdb
            If gintActiverCompressionBase = 1 Then
                ' The counter is reset to 1 only after a successful compaction, in bpeuro.ini where
                ' CompacterBase counts the starts.
                If (CompacterBase() = True) Then
                    General.GBPEuroIni.EcrireINI("GENERAL", "NbAvantCompactage", CStr(1))
                End If
            End If

            'Appel sauvegarde avant fermeture de la Suite
            If IO.File.Exists(Path.Combine(Application.StartupPath, "Turbo_Sauvegarde.exe")) Then
                'Lance le Turbo_Sauvegarde.exe 
                'Lecture du fichier Ralrerex.ini qui dans la section GENERAL, lis la ligne CheminSauvegardeAuto
                'Si cette clé n'est pas vide, alors lancer la sauvegarde

                strValue = ""
                ' strValue stays "" when the INI file does not exist, so no backup starts.
                If File.Exists(strCheminFichier) Then
                    strValue = ComptLog.LireINI("GENERAL", "CheminSauvegardeAuto", "-1")
                    If (strValue <> "-1") AndAlso (strValue <> "") Then
                        If Directory.Exists(strValue) Then
                            If gstrNomUtilisateurProfilEnCours <> "-1" AndAlso gstrNomUtilisateurProfilEnCours <> "" Then
                                ' Double quotes are stripped from the profile name so it cannot
                                ' end the quoted argument early.
                                strArguments = Application.StartupPath & "\Turbo_Sauvegarde.exe 1 1 """ & gstrNomUtilisateurProfilEnCours.Replace("""", "") & """"
                                Shell(strArguments, AppWinStyle.NormalFocus)
                            Else
                                strArguments = Application.StartupPath & "\Turbo_Sauvegarde.exe 1 1"
                                Shell(strArguments, AppWinStyle.NormalFocus)
                            End If
                        End If
                    End If

                End If

            End If

        End If


        'Fermeture sémaphore
        GeneralFermerSemaphore()

        'Appel Mise à jour de la base après installation de la Suite
        If IO.File.Exists(Path.Combine(Application.StartupPath, "IxroZo.exe")) Then
            'Lance le IxroZo.exe 
            'Lecture du fichier Ralrerex.ini qui dans la section GENERAL, lis la ligne InstallationMAJ=1
            'Si cette clé existe et si =1, alors lancer MAJ de la base

            strInstallationMAJ = ComptLog.LireINI("GENERAL", "InstallationMAJ", "-1")
            strInstallationDonnees = ComptLog.LireINI("GENERAL", "InstallationDonnees", "-1")
            strActiverMAJAuto = ComptLog.LireINI("GENERAL", "ActiverMAJAuto", "-1")

            ' AndAlso stops early: question 6921 is shown only when automatic update is enabled,
            ' installation is flagged and IxroZo is not already running.
            If strActiverMAJAuto = "1" AndAlso strInstallationMAJ = "1" AndAlso DetectionProcess("IxroZo") = False _
                    AndAlso Alerte1.AlerteAfficherMessage(6921, "", "", "") = MsgBoxResult.Yes Then
                strArguments = Path.Combine(My.Application.Info.DirectoryPath, "IxroZo.exe")
                Shell(strArguments, AppWinStyle.NormalFocus)
            ElseIf strInstallationDonnees = "1" Then
                ' Path.Combine only joins the text; Shell then splits off /INSTALL_DONNEES as the
                ' argument.
                strArguments = Path.Combine(My.Application.Info.DirectoryPath, "IxroZo.exe /INSTALL_DONNEES")
                Shell(strArguments, AppWinStyle.NormalFocus)

            End If

        End If

    End Sub

    Public Sub MainForm_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        AideAfficherAide()
        ' Marks help as handled so the event goes no further.
        hlpevent.Handled = True
    End Sub

    Private Sub Mainform_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Dim objResult As Object()

        'Permet de relancer les traitements
        'SELON LE CONTEXTE EN COURS
        'Rafraichir si F5
        If e.KeyCode = Keys.F5 Then

            'Réaffilage des vérifications si on reclique sur Découpage par exemple
            gblnDecoupeEffectuee = False
            ' Cleared so F5 runs these checks again.
            gblnDecoupeSMREffectuee = False
            gblnConversionEffectuee = False


            'Si pas sur page d'accueil
            If gstrModuleSelectionne <> TurboDLL.AccesModules.ListeModule.ModulePageDemarrage.ValeurModule Then

                ' Remembers the current node before the refresh.
                gstrAncienNoeudSelectionne = gstrNoeudSelectionne

                Select Case gstrNoeudSelectionne

                    Case TurboDLL.AccesModules.ListeModule.ModuleReleve.REL_TABLEAU_DE_TRESORERIE

                        ' The returned array must have at least 13 entries, since index 12 is
                        ' read.
                        objResult = RechercheRecupererElementRecherche()

                        'On force la recherche suivant ses critères / To force the search
                        RechercheMAJPanelRecherche(False, Nothing, CBool(objResult(12)), True)

                    Case TurboDLL.AccesModules.ListeModule.ModuleSociete.SOC_DOMICILIATION
                        DetailMAJDetail()

                    Case TurboDLL.AccesModules.ListeModule.ModuleTransmission.TRANS_BOITE_DENVOI

                        'On force le refresh du datagrid en asynchrone / To force the asynch refresh
                        DatagridRemplirRafraichirDatagrid(Nothing)

                    Case TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_GESTION_DES_MANDATS
                        ' Raised before the search so it reloads instead of reusing the previous
                        ' result.
                        gblnNeedRefresh = True
                        RechercheTraitementRecherche(False, False, True)

                    Case Else

                        'On force la recherche suivant ses critères / To force the search
                        RechercheMAJPanelRecherche(False, Nothing, False, True)

                End Select

            Else

                AccueilCreerAccueil()

            End If


        ElseIf e.KeyCode = Keys.F1 Then
            AideAfficherAide()
        End If

        'Raccourci pour modifier un client (touche entrée) et supprimer un client (touche suppprimer)
        If gstrNoeudSelectionne = TurboDLL.AccesModules.ListeModule.ModuleSociete.SOC_DOMICILIATION Then
            If e.KeyCode = Keys.Enter Then
                ToolbarModifier(Nothing, False)
            ElseIf e.KeyCode = Keys.Delete Then
                ToolbarSupprimer(Nothing, False, "")
            End If
        End If

    End Sub

    ' Delegate déclaration for modal form dialog box
    Public Delegate Sub ShowModalFormHandler(ByRef Clsmsgbox As ClsModalForm)
    Public Delegate Function ShowModalMsgBoxHandler(ByRef Clsmsgbox As ClsModalMsgBox) As System.Windows.Forms.DialogResult
    Public Delegate Sub CursorModalHandler(ByRef cCurseur As Cursor)


    ''' <summary>
    ''' From a worker thread this returns at once and the dialog runs later on the UI thread; the
    ''' caller may read dr and tag from Clsmsgbox only after blnAttenteFormModal is back to False.
    ''' </summary>
    Public Sub ShowModalFormDialog(ByRef Clsmsgbox As ClsModalForm)

        Dim frmModalForm As Form
        Dim objTag() As String
        Dim strData() As String

        'Check any call
        'to modal dialog
        ' if Invoke is required, then invoke Main thread,
        ' which cause this routine to be called again,
        ' but with invoke not required.


        If Me.InvokeRequired Then

            ' Raised before BeginInvoke so it is already True when the caller starts waiting, even
            ' if the UI thread answers first.
            blnAttenteFormModal = True
            Me.BeginInvoke( _
                New ShowModalFormHandler(AddressOf ShowModalFormDialog), _
                    New Object() {Clsmsgbox})

        Else

            ' Formulaire must be one of the four cases below, or frmModalForm is still Nothing
            ' when ShowDialog is reached.
            frmModalForm = Nothing

            'Rechargement de la form modal en fonction du type de la classe

            Select Case Clsmsgbox.Formulaire

                Case ClsModalForm.Type_Form.FormMessage
                    frmModalForm = New FormMessage()

                Case ClsModalForm.Type_Form.FormReleveCreerCompte

                    'if devise = deviseeur 
                    'alors affichage du formCompte
                    'Else affichage de FormReleveCreerCompte
                    If TurboDLL.General.IsEmpty(Clsmsgbox.strDeviseReleveLCR, True) OrElse Clsmsgbox.strDeviseReleveLCR.ToUpper = "EUR" Then
                        Dim blnCreationSociete As Boolean = False
                        frmModalForm = New FormCompte( _
                                                blnCreationSociete, _
                                                Clsmsgbox.strCodeBanque & Clsmsgbox.strCodeGuichet & Clsmsgbox.strCompte & Clsmsgbox.strCleRIB, _
                                                False, _
                                                TurboDLL.AccesModules.ListeModule.ModuleReleve.ValeurModule, _
                                                Nothing, Nothing, False, Nothing, Nothing, Clsmsgbox.strSocParDefaut, _
                                                False)
                    Else
                        frmModalForm = New FormReleveCreerCompte(Clsmsgbox.strCodeBanque, _
                                                                 Clsmsgbox.strCodeGuichet, _
                                                                 Clsmsgbox.strCompte, _
                                                                 Clsmsgbox.strCleRIB, _
                                                                 Clsmsgbox.strDeviseReleveLCR)
                    End If

                Case ClsModalForm.Type_Form.FormSelectionEcrituresComptables
                    frmModalForm = New FormSelection(Clsmsgbox.strContenu, Clsmsgbox.enumType, Clsmsgbox.strSens, Clsmsgbox.strSensFormat)

                Case ClsModalForm.Type_Form.FormApercuIntegrationEcrituresComptables
                    frmModalForm = New FormApercuIntegration(Clsmsgbox.ListeEcritures, Clsmsgbox.blnIntegrationAuto)

            End Select

            'Si intégration automatique alors on ne passe par le modal
            If Clsmsgbox.Formulaire = ClsModalForm.Type_Form.FormApercuIntegrationEcrituresComptables _
                        AndAlso Clsmsgbox.blnIntegrationAuto _
                        AndAlso gblnAccepterAutomatiquementPropositionIntegrationEcrituresComptables Then

            Else

                'ShowDialog to show modal form
                Clsmsgbox.dr = frmModalForm.ShowDialog()

                'Récupère le tag retourné par le modal pour récupérer ses informations
                Clsmsgbox.tag = frmModalForm.Tag

                'Si formulaire = Compte alors on récupère la société par défaut choisie dans le form modal
                If frmModalForm.GetType Is GetType(FormCompte) Then

                    Clsmsgbox.strSocParDefaut = CType(frmModalForm, FormCompte)._strSocParDefaut

                End If


                'Si formulaire = créer compte
                If Not TurboDLL.General.IsEmpty(Clsmsgbox.strDeviseReleveLCR, True) AndAlso Clsmsgbox.strDeviseReleveLCR.ToUpper <> "EUR" Then

                    ' ReDim 10 gives 11 slots, indices 0 to 10.
                    ReDim strData(10)

                    ' Tag must hold a String array with at least 5 entries; its entries 2 and 1 go
                    ' to slots 7 and 8 in that order.
                    objTag = frmModalForm.Tag
                    If objTag IsNot Nothing Then

                        strData(0) = objTag(0).ToString
                        strData(1) = Clsmsgbox.strCodeBanque
                        strData(2) = Clsmsgbox.strCodeGuichet
                        strData(3) = Clsmsgbox.strCompte
                        strData(4) = Clsmsgbox.strCleRIB
                        strData(5) = Clsmsgbox.strDeviseReleveLCR

                        ' "-1" means no decimal count was supplied, so it is derived from the
                        ' currency.
                        If (Clsmsgbox.strNbDecimal = "-1") Then
                            strData(6) = getNbDeviseFromDevise(Clsmsgbox.strDeviseReleveLCR)
                        Else
                            strData(6) = Clsmsgbox.strNbDecimal
                        End If
                        strData(7) = objTag(2).ToString
                        strData(8) = objTag(1).ToString
                        strData(9) = objTag(3).ToString
                        strData(10) = objTag(4).ToString

                        ReleveCreationDomiciliationSociete(strData, Nothing, CStr(2), Nothing)
                    End If

                End If

                frmModalForm.Dispose()

            End If

            ' Only reached when nothing above throws; after an exception the flag stays True.
            blnAttenteFormModal = False

        End If

    End Sub
    ''' <summary>
    ''' Fire-and-forget: from a worker thread the cursor changes later and nothing signals when.
    ''' </summary>
    Public Sub CursorModal(ByRef cCurseur As Cursor)
        If Me.InvokeRequired Then
            Me.BeginInvoke( _
                New CursorModalHandler(AddressOf CursorModal), _
                    New Object() {cCurseur})
        Else
            Me.Cursor = cCurseur
        End If

    End Sub
    ''' <summary>
    ''' From a worker thread this returns DialogResult.None at once; the real answer is in
    ''' drResultat once blnAttenteMsgBoxModal is False.
    ''' </summary>
    Public Function ShowModalMsgBoxDialog(ByRef Clsmsgbox As ClsModalMsgBox) As System.Windows.Forms.DialogResult

        'Check any call
        'to modal dialog
        ' if Invoke is required, then invoke Main thread,
        ' which cause this routine to be called again,
        ' but with invoke not required.


        If Me.InvokeRequired Then

            blnAttenteMsgBoxModal = True
            Me.BeginInvoke( _
                New ShowModalMsgBoxHandler(AddressOf ShowModalMsgBoxDialog), _
                    New Object() {Clsmsgbox})

            Return DialogResult.None
        Else

            Clsmsgbox.drResultat = DevExpress.XtraEditors.XtraMessageBox.Show(Clsmsgbox.StrContenuMsgBox, Clsmsgbox.strCaptionMsgbox, Clsmsgbox.MsgBoxButtons, Clsmsgbox.IconMsgBox)
            blnAttenteMsgBoxModal = False
            Return Clsmsgbox.drResultat

        End If

    End Function

    Private Sub ComboBoxEdit1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxEdit1.SelectedIndexChanged

        ' EditValue must be a skin name; the header labels are then refreshed to match the new
        ' skin.
        gfrmFormSkinSuiteEntreprise.DefaultLookAndFeelSE.LookAndFeel.SetSkinStyle(CStr(ComboBoxEdit1.EditValue))
        MAJSkinHeaderLabel()

    End Sub

#End Region

#Region "Evènements Kryptonnavigator"

    Friend Sub knFrame2_SelectedPageChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles knFrame2.SelectedPageChanged

        Dim strSelectedPage As String

        strSelectedPage = knFrame2.SelectedPage.Name

        ' Page names are "kpFrame2_" plus the module value; the start page shows only the first
        ' panel.
        If strSelectedPage = "kpFrame2_" & TurboDLL.AccesModules.ListeModule.ModulePageDemarrage.ValeurModule Then
            SplitContainerControl2.PanelVisibility = DevExpress.XtraEditors.SplitPanelVisibility.Panel1
        Else
            SplitContainerControl2.PanelVisibility = DevExpress.XtraEditors.SplitPanelVisibility.Both
        End If

    End Sub

    Friend Sub knSearch_SelectedPageChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles knSearch.SelectedPageChanged

        RechercheChangerTaillePanelRecherche()

    End Sub

    Friend Sub knSelection_SelectedPageChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles knSelection.SelectedPageChanged

        RechercheChangerTaillePanelSelection()

    End Sub

#End Region

#Region "Evènements PageDémarrage"

    Private Sub pcHeaderFrame2Et3_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pcHeaderFrame2Et3.Resize

        ' Vertically centred, 1 px higher: client height 30 and label 14 give y = 7.
        lcHeaderFrame2Et3Caption.Location = New Point(lcHeaderFrame2Et3Caption.Location.X, (CSng((pcHeaderFrame2Et3.ClientSize.Height - lcHeaderFrame2Et3Caption.Height) / 2)) - 1)
        ' Right-aligned with a 10 px margin: width 500 and label 120 give x = 370.
        lcHeaderFrame2Et3Description.Location = New Point(CSng(pcHeaderFrame2Et3.ClientSize.Width - 10 - lcHeaderFrame2Et3Description.Width), CSng((pcHeaderFrame2Et3.ClientSize.Height - lcHeaderFrame2Et3Description.Height) / 2))
    End Sub

    Private Sub lcHeaderFrame2Et3Description_ClientSizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lcHeaderFrame2Et3Description.ClientSizeChanged
        ' Same placement as in Resize, redone when the label's size changes.
        lcHeaderFrame2Et3Description.Location = New Point(CSng(pcHeaderFrame2Et3.ClientSize.Width - 10 - lcHeaderFrame2Et3Description.ClientSize.Width), CSng((pcHeaderFrame2Et3.ClientSize.Height - lcHeaderFrame2Et3Description.ClientSize.Height) / 2))
    End Sub

    Private Sub lcHeaderFrame2Et3Description_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lcHeaderFrame2Et3Description.TextChanged
        ' Text changes can resize the label, so it is placed again.
        lcHeaderFrame2Et3Description.Location = New Point(CSng(pcHeaderFrame2Et3.ClientSize.Width - 10 - lcHeaderFrame2Et3Description.ClientSize.Width), CSng((pcHeaderFrame2Et3.ClientSize.Height - lcHeaderFrame2Et3Description.ClientSize.Height) / 2))
    End Sub

    Private Sub pcHeaderFrame2Et3_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pcHeaderFrame2Et3.Paint

        Dim objFieldInfo As FieldInfo
        Dim objSkin As SkinElement
        Dim objSkinElement As ViewInfo.NavigationPaneViewInfo

        objSkin = NavPaneSkins.GetSkin(pcHeaderFrame2Et3.LookAndFeel)(NavPaneSkins.SkinCaption)

        Dim info As DevExpress.Skins.SkinElementInfo = New SkinElementInfo(objSkin, New Rectangle(0, 0, pcHeaderFrame2Et3.Width, pcHeaderFrame2Et3.Height))
        ' Released in Finally even if drawing throws.
        Dim gcache As GraphicsCache = New GraphicsCache(e)
        Try
            ObjectPainter.DrawObject(gcache, SkinElementPainter.Default, info)

            If Not IsNothing(pcHeaderFrame2Et3.Appearance.Image) Then

                ' Image drawn 3 px from the left, vertically centred.
                gcache.Graphics.DrawImage(pcHeaderFrame2Et3.Appearance.Image, 3, CSng(pcHeaderFrame2Et3.ClientSize.Height - pcHeaderFrame2Et3.Appearance.Image.Height) / 2, pcHeaderFrame2Et3.Appearance.Image.Width, pcHeaderFrame2Et3.Appearance.Image.Height)

            End If
        Finally
            If Not (gcache Is Nothing) Then
                CType(gcache, IDisposable).Dispose()
            End If
        End Try

        ' Reads the non-public DevExpress field "viewInfo"; if it is renamed, GetField returns
        ' Nothing and GetValue throws.
        objFieldInfo = GetType(NavBarControl).GetField("viewInfo", BindingFlags.Instance Or BindingFlags.NonPublic)

        ' TryCast yields Nothing unless nbcSocieteFrame1 uses the navigation pane view, and Calc
        ' would then throw.
        objSkinElement = TryCast(objFieldInfo.GetValue(nbcSocieteFrame1), NavigationPaneViewInfo)

        objSkinElement.Calc(nbcSocieteFrame1.ClientRectangle)

        ' Matches the navigation bar header height so both headers line up; changing Height here
        ' raises Resize, which re-centres the labels.
        pcHeaderFrame2Et3.Height = objSkinElement.HeaderBounds.Height

    End Sub

    Private Sub rtbFrame2Demarrage_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkClickedEventArgs) Handles rtbFrame2DemarrageMessagesBanque.LinkClicked, rtbFrame2DemarrageContacterBanque.LinkClicked
        Try
            ' Opened with the system's default handler; any failure is ignored and the click does
            ' nothing.
            Process.Start(e.LinkText)

        Catch ex As Exception

        End Try

    End Sub

    Private Sub hleFrame2DemarrageContacterBanqueEmail_OpenLink(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.OpenLinkEventArgs) Handles hleFrame2DemarrageContacterBanqueEmail.OpenLink

        Try
            ' A Nothing EditValue throws at ToString and ends up in the empty Catch.
            Process.Start("mailto:" & e.EditValue.ToString)

        Catch ex As Exception

        End Try

    End Sub

#End Region

End Class
