' Builds and prepares the main window during startup while a separate loading form shows progress.
' Each stage posts a translated status text through the loading form's worker with
' ReportProgress(-1, text), pumps messages, then calls ReportProgress(1) to advance one step. The
' stages run in order: pick the start module and company, build the controls and tooltips, open
' and upgrade the databases, release the company connection, and build the toolbar, menu, status
' bar, grids, print tools and help file. A language-administration session stops there; otherwise
' the method goes on to services, saved layouts and the start module selection. Helper subs keep
' the header labels in step with the skin and the navigation selection.
#Region " Imports "

Imports System.IO
Imports TurboDLL.General
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.Devises
Imports TurboDLL.ConversionID

Imports Microsoft.Win32
Imports TurboDLL.Menu

Imports Microsoft.Win32.TaskScheduler
Imports TurboDLL.Impression
Imports TurboDLL.Fichiers
Imports TurboDLL.Propriete
Imports TurboDLL.BanqueEuropeenne.Fichiers
Imports TurboDLL.AccesModules
Imports TurboDLL.Internet
Imports TurboDLL.ImportationExportation
Imports System.Drawing.Printing
Imports TurboDLL.Enumerations
Imports TurboDLL.Suivi
Imports ADODB
Imports System.ComponentModel
Imports System.Security.AccessControl

Imports DevExpress.XtraLayout
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPrinting

Imports TurboDLL
Imports TurboDLL.GestionDesFichiersIni

#End Region

Partial Public Class Mainform
    Inherits XtraForm

    ''' <summary>
    ''' Returns True when the form is ready, and False when the databases cannot be opened or the
    ''' company connection cannot be released; any other failure surfaces as an exception from the
    ''' Catch below.
    ''' </summary>
    Public Function PreChargementObjetsMainForm() As Boolean

        Try
            ' "-1" is the marker for no module selected yet, so the start-page module becomes the
            ' default; the same check is repeated before the home page is loaded.
            If gstrModuleSelectionne = "-1" Then
                gstrModuleSelectionne = AccesModules.ListeModule.ModulePageDemarrage.ValeurModule
            End If
            ' Each stage stamps tempsdebut with the current time before it begins.
            tempsdebut = Now
            RecupSocieteParDefaut()

            tempsdebut = Now
            ' DoEvents pumps pending window messages so the loading form can repaint its status
            ' before the next long step runs.
            gfrmFormChargement.bgwChargement.ReportProgress(-1, Traduire("Initialisation des objets graphiques..."))
            Application.DoEvents()

            InitializeComponent()

            'Modification du caption de la page d'accueil ---------------------------------------------------------------------------
            nbgFrame2DemarrageSuiteEntreprise.Caption = gstrNomProduit
            'Fin modification du caption de la page d'accueil -----------------------------------------------------------------------

            'Rajout des infos dans les tooltips -------------------------------------------------------------------------------------
            Dim t As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
            ' Tooltip texts are rewritten after InitializeComponent so they can include the
            ' runtime product name; each button read here must already carry a SuperTip with at
            ' least one item, otherwise Item(0) throws and the Catch below logs and rethrows.
            t = bbiMainMenuFichiersConfigurationDImpression.SuperTip.Items.Item(0)
            t.Text = "Accéder à la configuration de vos impressions effectuées avec la " & gstrNomProduit & "."

            t = bbiMainMenuParametragesParametrageGeneral.SuperTip.Items.Item(0)
            t.Text = "Le paramètrage général vous permet de régler nombre de fonctionnées présentes dans votre plateforme de gestion flux"

            t = bbiMainMenuParametragesConfigurationInternet.SuperTip.Items.Item(0)
            t.Text = "Configurer la " & gstrNomProduit & " pour qu'elle puisse accèder à internet depuis votre réseau entreprise."

            ' The smartphone settings button gets its own product name rather than gstrNomProduit.
            bbiParametrageSmartphones.Caption = gstrNomProduitValnotra

            t = bbiMainMenuUtilitairesSauvegardeEtRestauration.SuperTip.Items.Item(0)
            t.Text = "Sauvegarder ou restaurer vos données " & gstrNomProduit & " (bénéficiaires, relevés...)."

            t = bbiMainMenuUtilitairesDeverrouillage.SuperTip.Items.Item(0)
            t.Text = "A utiliser avec prudence !" & vbNewLine & vbNewLine & "Permet de purger la liste des connexions utilisateur aux bases de données " & gstrNomProduit & "."

            t = bbiMainMenuUtilitairesImportationsEtExportations.SuperTip.Items.Item(0)
            t.Text = "Cet utilitaire vous permet d'importer des données provenant d'autres logiciels (ex : comptabilité) et de pouvoir exporter les données " & gstrNomProduit & " dans divers formats."

            t = bbiMainMenuUtilitairesTurboMaintenance.SuperTip.Items.Item(0)
            t.Text = "Cet utilitaire permet à votre banque de vous dépanner et/ou pour aider à paramètrer votre " & gstrNomProduit & "."

            t = beiStatusBarTSS_LINKER.SuperTip.Items.Item(0)
            t.Text = "Suite Mobile est en cours"

            t = bsiStatusBarProfil.SuperTip.Items.Item(0)
            t.Text = "Nom du profil " & gstrNomProduit & " actuellement connecté"

            t = bsiStatusBarProfil.SuperTip.Items.Item(0)
            t.Text = "Nom du profil " & gstrNomProduit & " actuellement connecté"
            'Fin rajout des infos dans les tooltips --------------------------------------------------------------------------------

            Me.Text = gstrNomProduit

            ' Only visibility depends on the global flag; the size, stretch mode and image below
            ' are applied in both cases.
            If gblnAfficherLogoTurbo Then
                pbFrame2DemarrageLogoTurbo.Visible = True
            Else
                pbFrame2DemarrageLogoTurbo.Visible = False
            End If

            ' StretchImage forces the logo into this 132 by 50 box whatever the source image's
            ' size.
            pbFrame2DemarrageLogoTurbo.Size = New System.Drawing.Size(132, 50)
            pbFrame2DemarrageLogoTurbo.SizeMode = PictureBoxSizeMode.StretchImage
            pbFrame2DemarrageLogoTurbo.Image = LogoTurbo

            ' Skin libraries are registered and form and MDI skinning enabled before the toolbar,
            ' menu and grids are built, so those controls are created under the active look and
            ' feel.
            DevExpress.UserSkins.OfficeSkins.Register()
            DevExpress.UserSkins.BonusSkins.Register()
            DevExpress.Skins.SkinManager.EnableFormSkins()
            DevExpress.LookAndFeel.LookAndFeelHelper.ForceDefaultLookAndFeelChanged()
            DevExpress.Skins.SkinManager.EnableMdiFormSkins()

            ' Each ReportProgress(1) advances the loading form by one step; the calls are paired
            ' with the status messages posted with -1.
            gfrmFormChargement.bgwChargement.ReportProgress(1)

            tempsdebut = Now
            gfrmFormChargement.bgwChargement.ReportProgress(-1, Traduire("Ouverture des bases de données..."))
            Application.DoEvents()
            ' The databases are opened read-write; on failure the load stops before anything that
            ' needs data is built.
            If Not OuvertureBasesDeDonnees(ADODB.ConnectModeEnum.adModeReadWrite, False) Then
                Return False
            End If

            gfrmFormChargement.bgwChargement.ReportProgress(1)

            tempsdebut = Now
            gfrmFormChargement.bgwChargement.ReportProgress(-1, Traduire("Mise à jour des bases de données..."))
            Application.DoEvents()
            ' The flag starts False and is read after the upgrade call to decide whether alert
            ' 59001 is shown.
            Dim blnFonctionsMisAJour As Boolean = False
            TurboDLL.MiseAJourBases.MiseAJourBasesDeDonnees(blnFonctionsMisAJour, "")
            gfrmFormChargement.bgwChargement.ReportProgress(1)

            If blnFonctionsMisAJour Then
                'Attention la base a été modifiée par une nouvelle version. Vous devriez procéder à une MAJ
                Alerte1.AlerteAfficherMessage(59001, "", "", "")
            End If

            ' When no connection object is available for the CONNEXION base after the upgrade, the
            ' databases are opened again so later stages have a connection; failure aborts the
            ' load.
            If RecupererObjConnBases(ListeBDD.CONNEXION, False, -1) Is Nothing Then
                If Not OuvertureBasesDeDonnees(ADODB.ConnectModeEnum.adModeReadWrite, False) Then
                    Return False
                End If
            End If

            tempsdebut = Now
            ' Releases the company connection for the current user; a failure ends the load with
            ' False.
            If Not ConnexionLiberrerSociete(gintIdUtilisateur) Then
                Return False
            End If

            tempsdebut = Now
            ' The European countries list is skipped while language administration is running; the
            ' discount integration mode is stored as an integer in a global.
            If gblnAdministrationDesLanguesEnCours = False Then
                GeneralRecupererPaysEuropeens()
            End If
            gintIntegrationRemise = CInt(GetModeIntegrationRemise())

            tempsdebut = Now
            gfrmFormChargement.bgwChargement.ReportProgress(-1, Traduire("Création de la barre d'outils..."))
            Application.DoEvents()

            ' bpeuro.ini sits next to the executable. When the serial-number-change flag is True,
            ' GenererBarManadgerXML is set here so that, once the toolbar and menus are built,
            ' their layout is written to XML further down.
            Dim strCheminBPEuroINI As String = System.IO.Path.GetDirectoryName(Application.ExecutablePath) & "\bpeuro.ini"
            Dim FichierINIBP As New GestionFichierIni(strCheminBPEuroINI)

            If CBool(FichierINIBP.LireINI("GENERAL", "CHGT_NUMERO_SERIE", CStr(False))) = True Then
                FichierINIBP.EcrireINI("GENERAL", "GenererBarManadgerXML", CStr(True))
            End If

            ' The toolbar must be created before it is modified and before the bar layout is saved
            ' or restored below.
            Toolbar1.ToolbarCreerToolbar()
            Toolbar1.ToolbarModifierToolbar(False)

            gfrmFormChargement.bgwChargement.ReportProgress(1)
            tempsdebut = Now
            gfrmFormChargement.bgwChargement.ReportProgress(-1, Traduire("Création et mise à jour du menu..."))
            Application.DoEvents()
            MenuModifierMenu()
            gfrmFormChargement.bgwChargement.ReportProgress(1)
            tempsdebut = Now

            gfrmFormChargement.bgwChargement.ReportProgress(-1, Traduire("Création de la barre d'informations..."))
            Application.DoEvents()
            StatusBarInitialiserStatusBar()
            gfrmFormChargement.bgwChargement.ReportProgress(1)

            tempsdebut = Now
            gfrmFormChargement.bgwChargement.ReportProgress(-1, Traduire("Création des listes, détails et recherches.."))
            Application.DoEvents()
            ' Grids, details and search panels are prebuilt only when preloading is enabled or the
            ' language is not FRA; otherwise this stage only advances the progress count.
            If gblnPrechargerObjet OrElse gstrLangueUtilisee <> "FRA" Then
                DataGrid1.CreationGrillesFrame2()
                Details.CreationDetailsFrame3()
                Recherche.CreationRechercheEtSelection()
            End If
            gfrmFormChargement.bgwChargement.ReportProgress(1)

            tempsdebut = Now
            gfrmFormChargement.bgwChargement.ReportProgress(-1, Traduire("Chargement des outils d'impression..."))
            Application.DoEvents()
            ImpressionCreerElements()
            gfrmFormChargement.bgwChargement.ReportProgress(1)

            tempsdebut = Now
            gfrmFormChargement.bgwChargement.ReportProgress(-1, Traduire("Chargement de l'aide utilisateur..."))
            Application.DoEvents()
            ' Any language other than FRA gets the English help file.
            If gstrLangueUtilisee <> "FRA" Then
                gfrmMainForm.HelpProvider1.HelpNamespace = My.Application.Info.DirectoryPath & "\Suite_Entreprise_ENG.chm"
            Else
                'Fichier d'aide en Français
                gfrmMainForm.HelpProvider1.HelpNamespace = My.Application.Info.DirectoryPath & "\Suite_Entreprise.chm"
            End If
            gfrmFormChargement.bgwChargement.ReportProgress(1)

            ' In a language-administration session the load ends here with True, so proxy
            ' detection, service launches, layout restore and start module selection are all
            ' skipped.
            If gblnAdministrationDesLanguesEnCours Then
                Return True
            End If

            tempsdebut = Now
            DetectionProxy(Nothing, False)

            gfrmFormChargement.bgwChargement.ReportProgress(-1, Traduire("Application des préférences utilisateur..."))
            Application.DoEvents()

            tempsdebut = Now
            ' Called once preferences start being applied; the True argument is passed as is.
            ConnexionNBConnectes(True)

            Me.Icon = IconeSuiteEntreprise

            tempsdebut = Now
            ' The migration status is checked, a migration is attempted only if it is not done,
            ' and the status is checked again; the service flag follows that second check, not the
            ' attempt's own return value.
            Dim Migration As Boolean = EllisphereMigrationEffectuee()
            If Migration = False Then
                If EllisphereEffectuerMigration() Then
                    Migration = EllisphereMigrationEffectuee()
                End If
            End If

            If Migration Then
                gblnEllisphereFonctionnel = True
            Else
                gblnEllisphereFonctionnel = False
            End If

            ' A rating service starts only when the setting equals 1; the migration result decides
            ' which of the two launchers runs.
            If gintActiverCofaceRating = 1 Then

                If gblnEllisphereFonctionnel Then
                    LancementEllisphere()
                Else
                    LancementCofaceRating("")
                End If
            End If

            ' Currency rates are launched only when the setting equals 1.
            If gintCoursDevise = 1 Then
                LancementCoursDevise()
            End If

            tempsdebut = Now
            GeneralRecupTableFormatBBan()
            gfrmFormChargement.bgwChargement.ReportProgress(1)

            tempsdebut = Now
            gfrmFormChargement.bgwChargement.ReportProgress(-1, Traduire("Traduction et chargement de l'accueil..."))
            Application.DoEvents()
            ' Repeats the start-module default in case the value was reset to "-1" during the
            ' stages above.
            If gstrModuleSelectionne = "-1" Then
                gstrModuleSelectionne = AccesModules.ListeModule.ModulePageDemarrage.ValeurModule
            End If
            gfrmFormChargement.bgwChargement.ReportProgress(1)

            tempsdebut = Now
            ' Header labels take their look from the current skin before the header bars are
            ' hidden below.
            MAJSkinHeaderLabel()

            knFrame2.Header.HeaderVisibleBar = False
            knSelection.Header.HeaderVisibleBar = False
            knSearch.Header.HeaderVisibleBar = False
            knFrame3.Header.HeaderVisibleBar = False

            tempsdebut = Now
            ' Groups are expanded before the XML restore below, so a saved layout for this nav bar
            ' overrides the expansion.
            For Each nbg As NavBarGroup In nbcFrame2Demarrage.Groups
                nbg.Expanded = True
            Next nbg

            PanelRecherche.Padding = New Padding(0, 0, 0, 0)
            PanelSelection.Padding = New Padding(0, 0, 0, 0)

            pbFrame2DemarrageLogoBanques.Image = LogoSuiteEntreprise

            tempsdebut = Now
            ' Search and selection panels start hidden, and the search panel size is recalculated
            ' afterwards.
            AffichagePanelRecherche(False)
            AfficherPanelSelection(False, False)
            RechercheChangerTaillePanelRecherche()

            ' Regeneration mode locks bar customization, then saves the bar manager and two nav
            ' bars to the XML folder. The flags are reset only when the serial-number-change flag
            ' is set; if GenererBarManadgerXML is True without it, the files are rewritten on
            ' every start. Windows file names ignore case, so "barmanager.xml" here and
            ' "BarManager.xml" below are the same file.
            If CBool(FichierINIBP.LireINI("GENERAL", "GenererBarManadgerXML", CStr(False))) = True Then
                BarManagerMainform.AllowCustomization = False
                BarManagerMainform.AllowMoveBarOnToolbar = False
                BarManagerMainform.AllowQuickCustomization = False
                BarManagerMainform.AllowShowToolbarsPopup = False

                barMainMenu.OptionsBar.AllowQuickCustomization = False
                barMainMenu.OptionsBar.DrawDragBorder = False

                barBarreDOutil.OptionsBar.AllowQuickCustomization = False
                barBarreDOutil.OptionsBar.DrawDragBorder = False

                BarManagerMainform.SaveLayoutToXml(System.IO.Path.Combine(gstrCheminFichiersXML, "barmanager.xml"))
                nbcModulesFrame1.SaveToXml(System.IO.Path.Combine(gstrCheminFichiersXML, nbcModulesFrame1.Name & ".xml"))
                nbcFrame2Demarrage.SaveToXml(System.IO.Path.Combine(gstrCheminFichiersXML, nbcFrame2Demarrage.Name & ".xml"))
                If CBool(FichierINIBP.LireINI("GENERAL", "CHGT_NUMERO_SERIE", CStr(False))) = True Then
                    FichierINIBP.EcrireINI("GENERAL", "GenererBarManadgerXML", CStr(False))
                    FichierINIBP.EcrireINI("GENERAL", "CHGT_NUMERO_SERIE", CStr(False))
                End If
            End If

            tempsdebut = Now
            ' For each saved layout, a file whose attributes are exactly ReadOnly, or ReadOnly
            ' plus Archive (1 + 32 = 33), is reset to Archive alone before RestoreFromXml reads
            ' it. Any other combination, such as ReadOnly with Hidden, compares unequal and is
            ' left unchanged.
            If File.Exists(System.IO.Path.Combine(gstrCheminFichiersXML, nbcSocieteFrame1.Name & ".xml")) Then
                If File.GetAttributes(System.IO.Path.Combine(gstrCheminFichiersXML, nbcSocieteFrame1.Name & ".xml")) = (FileAttributes.ReadOnly Or FileAttributes.Archive) OrElse
                    File.GetAttributes(System.IO.Path.Combine(gstrCheminFichiersXML, nbcSocieteFrame1.Name & ".xml")) = FileAttributes.ReadOnly Then
                    File.SetAttributes(System.IO.Path.Combine(gstrCheminFichiersXML, nbcSocieteFrame1.Name & ".xml"), FileAttributes.Archive)
                End If
                nbcSocieteFrame1.RestoreFromXml(System.IO.Path.Combine(gstrCheminFichiersXML, nbcSocieteFrame1.Name & ".xml"))
            End If

            If File.Exists(System.IO.Path.Combine(gstrCheminFichiersXML, nbcModulesFrame1.Name & ".xml")) Then
                If File.GetAttributes(System.IO.Path.Combine(gstrCheminFichiersXML, nbcModulesFrame1.Name & ".xml")) = (FileAttributes.ReadOnly Or FileAttributes.Archive) OrElse
                    File.GetAttributes(System.IO.Path.Combine(gstrCheminFichiersXML, nbcModulesFrame1.Name & ".xml")) = FileAttributes.ReadOnly Then
                    File.SetAttributes(System.IO.Path.Combine(gstrCheminFichiersXML, nbcModulesFrame1.Name & ".xml"), FileAttributes.Archive)
                End If
                nbcModulesFrame1.RestoreFromXml(System.IO.Path.Combine(gstrCheminFichiersXML, nbcModulesFrame1.Name & ".xml"))
            End If

            If File.Exists(System.IO.Path.Combine(gstrCheminFichiersXML, nbcFrame2Demarrage.Name & ".xml")) Then
                If File.GetAttributes(System.IO.Path.Combine(gstrCheminFichiersXML, nbcFrame2Demarrage.Name & ".xml")) = (FileAttributes.ReadOnly Or FileAttributes.Archive) OrElse
                    File.GetAttributes(System.IO.Path.Combine(gstrCheminFichiersXML, nbcFrame2Demarrage.Name & ".xml")) = FileAttributes.ReadOnly Then
                    File.SetAttributes(System.IO.Path.Combine(gstrCheminFichiersXML, nbcFrame2Demarrage.Name & ".xml"), FileAttributes.Archive)
                End If
                nbcFrame2Demarrage.RestoreFromXml(System.IO.Path.Combine(gstrCheminFichiersXML, nbcFrame2Demarrage.Name & ".xml"))
            End If

            tempsdebut = Now
            If File.Exists(System.IO.Path.Combine(gstrCheminFichiersXML, "BarManager.xml")) Then

                If File.GetAttributes(System.IO.Path.Combine(gstrCheminFichiersXML, "BarManager.xml")) = (FileAttributes.ReadOnly Or FileAttributes.Archive) OrElse
                    File.GetAttributes(System.IO.Path.Combine(gstrCheminFichiersXML, "BarManager.xml")) = FileAttributes.ReadOnly Then
                    File.SetAttributes(System.IO.Path.Combine(gstrCheminFichiersXML, "BarManager.xml"), FileAttributes.Archive)
                End If
                BarManagerMainform.RestoreLayoutFromXml(System.IO.Path.Combine(gstrCheminFichiersXML, "BarManager.xml"))
            End If
            ' The customization locks are applied again after the restore, so the final state is
            ' locked whichever branch ran above.
            BarManagerMainform.AllowCustomization = False
            BarManagerMainform.AllowMoveBarOnToolbar = False
            BarManagerMainform.AllowQuickCustomization = False
            BarManagerMainform.AllowShowToolbarsPopup = False

            barMainMenu.OptionsBar.AllowQuickCustomization = False
            barMainMenu.OptionsBar.DrawDragBorder = False

            barBarreDOutil.OptionsBar.AllowQuickCustomization = False
            barBarreDOutil.OptionsBar.DrawDragBorder = False

            ' The loading flag is cleared before the start module is selected, so code that checks
            ' it treats everything from here on as normal use.
            blnMainEnchargement = False

            tempsdebut = Now
            ' The selection key is "sel_" followed by the start-page module value.
            SelectionFrame2Et3EtRecherche("sel_" & AccesModules.ListeModule.ModulePageDemarrage.ValeurModule, True, True, True, True)

            ' The Parapheur module opens its own group; every other module opens the start group.
            If gstrModuleSelectionne = ListeModule.ModuleParapheur.ValeurModule Then
                If nbcModulesFrame1.ActiveGroup IsNot nbgPARAPH Then nbcModulesFrame1.ActiveGroup = nbgPARAPH
            Else
                If nbcModulesFrame1.ActiveGroup IsNot nbgDemarrage Then
                    nbcModulesFrame1.ActiveGroup = nbgDemarrage
                Else
                    ' Assigning a group that is already active would not raise ActiveGroupChanged,
                    ' so the handler is called directly to run its selection logic.
                    nbcModulesFrame1_ActiveGroupChanged(nbgDemarrage, New NavBarGroupEventArgs(nbgDemarrage))
                End If
            End If

            NavBarControl_nbcModulesFrame1_RenseignerTAG()
            ' The combo first shows the current skin name and is then filled with every registered
            ' skin.
            ComboBoxEdit1.EditValue = gfrmFormSkinSuiteEntreprise.DefaultLookAndFeelSE.LookAndFeel.SkinName

            For Each sk As DevExpress.Skins.SkinContainer In DevExpress.Skins.SkinManager.Default.Skins
                ComboBoxEdit1.Properties.Items.Add(sk.SkinName)
            Next sk

            Dim strCheminIniCustomisation As String = System.IO.Path.Combine(My.Application.Info.DirectoryPath, "bpeuro.ini")
            Dim FichierINICustomisation As New GestionFichierIni(strCheminIniCustomisation)
            ' The skin selector stays hidden unless the CUSTOMISATION key in bpeuro.ini holds a
            ' value other than "-1"; this path resolves to the application folder.
            If FichierINICustomisation.LireINI("GENERAL", "CUSTOMISATION", "-1") <> "-1" Then
                ComboBoxEdit1.Visible = True
            End If

            tempsdebut = Now
            ' The status bar is initialised a second time, after the layouts are restored and the
            ' start module is selected.
            StatusBarInitialiserStatusBar()

            ' The caption is set to a French text before the translation pass below runs over the
            ' form.
            nbi_SOCComptesBancaires.Caption = "Comptes Bancaires"

            ' Translation covers the form and both context menus, which are not reached through
            ' the form's control tree.
            GeneralRechercherControlATraduire(Me)
            GeneralRechercherControlATraduire(cmsGCFrame2)
            GeneralRechercherControlATraduire(cmsGCFrame3)

            gfrmFormChargement.bgwChargement.ReportProgress(-1, Traduire("Chargement terminé"))

            gfrmFormChargement.bgwChargement.ReportProgress(1)
            Application.DoEvents()

            Return True

        Catch ex As Exception
            ' The message and stack trace are written to the "trace" log, and the exception is
            ' then thrown again to the caller.
            AddTrace("Erreur lors du chargement de SEv2 : " & ex.Message & ex.StackTrace, "trace")
            Throw ex
        End Try

    End Function

    ''' <summary>
    ''' Copies the navigation pane caption appearance of the current skin onto the header caption
    ''' and description labels, gives the three start-page buttons the application's default look
    ''' and feel, and stores the group panel background colour in gCouleurFondPanel for other code
    ''' to use.
    ''' </summary>
    Private Sub MAJSkinHeaderLabel()

        Dim Skin1 As DevExpress.Skins.Skin = DevExpress.Skins.NavPaneSkins.GetSkin(gfrmFormSkinSuiteEntreprise.DefaultLookAndFeelSE.LookAndFeel)
        Dim element1 As DevExpress.Skins.SkinElement = Skin1(DevExpress.Skins.NavPaneSkins.SkinCaption)

        lcHeaderFrame2Et3Caption.Appearance.Assign(element1.GetAppearanceDefault)

        lcHeaderFrame2Et3Description.Appearance.Assign(element1.GetAppearanceDefault)
        ' Keeps the skin's font family but fixes the description size at 7.25 points.
        lcHeaderFrame2Et3Description.Appearance.Font = New Font(lcHeaderFrame2Et3Description.Appearance.Font.FontFamily, 7.25)


        sbFrame2DemarrageSauvegarde.LookAndFeel.Assign(gfrmFormSkinSuiteEntreprise.DefaultLookAndFeelSE.LookAndFeel)

        sbFrame2DemarrageTurboMaintenance.LookAndFeel.Assign(gfrmFormSkinSuiteEntreprise.DefaultLookAndFeelSE.LookAndFeel)

        sbFrame2DemarrageTurboUpdate.LookAndFeel.Assign(gfrmFormSkinSuiteEntreprise.DefaultLookAndFeelSE.LookAndFeel)

        Dim skinCommon As DevExpress.Skins.SkinElement = DevExpress.Skins.CommonSkins.GetSkin(gfrmFormSkinSuiteEntreprise.DefaultLookAndFeelSE.LookAndFeel)(DevExpress.Skins.CommonSkins.SkinGroupPanel)
        gCouleurFondPanel = skinCommon.Color.BackColor
    End Sub

    ''' <summary>
    ''' Works through gfrmMainForm rather than Me. Each header part changes only when the matching
    ''' selection exists, so with no selected link or page the previous image and texts stay.
    ''' </summary>
    Friend Sub MAJPanelCaptionEtDescription()
        If Not IsNothing(gfrmMainForm.nbcModulesFrame1.SelectedLink) Then
            gfrmMainForm.pcHeaderFrame2Et3.Appearance.Image = gfrmMainForm.nbcModulesFrame1.SelectedLink.Item.SmallImage
            gfrmMainForm.lcHeaderFrame2Et3Caption.Text = gfrmMainForm.nbcModulesFrame1.SelectedLink.Caption
        End If

        If Not IsNothing(gfrmMainForm.knFrame2.SelectedPage) Then
            gfrmMainForm.lcHeaderFrame2Et3Description.Text = gfrmMainForm.knFrame2.SelectedPage.Text
        End If
    End Sub

    ''' <summary>
    ''' Only the first link of the rating status item is shown or hidden, so the item must have at
    ''' least one link.
    ''' </summary>
    Public Sub MainFormCacherTurboRatinStatusBar(ByVal blnAfficherTurboRating As Boolean)
        beiStatusBarTurboRating.Links(0).Visible = blnAfficherTurboRating
    End Sub

End Class
