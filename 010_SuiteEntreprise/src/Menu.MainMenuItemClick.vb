' Click handlers for the main window's menu bar, each wired to a DevExpress bar item. Module
' entries save the current value of TurboDLL.General.gstrModuleSelectionne in
' gstrAncienModuleSelectionne, write the new module value and activate the matching navigation
' group on gfrmMainForm; the Select Case in MenuModifierMenu reads that value to decide which menu
' items are enabled. Other entries open modal forms, or close the main window and start a
' companion executable from the application folder. Some hold a database lock while a maintenance
' dialog is open, and some read or write settings in bpeuro.ini. The update list downloads an XML
' reply and shows its version notes in a dialog.
Option Strict Off
Option Explicit On

Imports System.IO
Imports System.Windows.Forms

Imports TurboDLL.GestionDesFichiersIni
Imports TurboDLL.Traitements
Imports TurboDLL
Imports TurboDLL.BaseDeDonnees
Imports System.Data.SqlClient
Imports TurboDLL.Migration
Imports TurboDLL.Facture.BPCE
Imports TurboDLL.Affacturage.BPCE
Imports TurboDLL.Parametres.ModifParametragesChequeSepa
Imports TurboDLL.GestionFichierXML

Partial Module Menu

    ''' <summary>
    ''' The previous module is stored before the comparison, so when the portfolio module is already
    ''' selected both globals end up holding the same value. The navigation group is switched only
    ''' when the module really changes.
    ''' </summary>
    Friend Sub bbiMainMenuFichiersPortefeuille_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        gstrAncienModuleSelectionne = TurboDLL.General.gstrModuleSelectionne


        If TurboDLL.General.gstrModuleSelectionne <> TurboDLL.AccesModules.ListeModule.ModulePortefeuille.ValeurModule Then
            TurboDLL.General.gstrModuleSelectionne = AccesModules.ListeModule.ModulePortefeuille.ValeurModule
            ' The global module value and the visible navigation group are changed together, so
            ' the module that MenuModifierMenu reads matches the panel on screen.
            gfrmMainForm.nbcModulesFrame1.ActiveGroup = gfrmMainForm.nbgPORT
        End If
    End Sub

    ' menu "Virement"
    Friend Sub bbiMainMenuFichiersVirement_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        ' Same pattern as the portfolio entry: save the old module unconditionally, then switch
        ' the module value and the nbgVIR group only when the module differs.
        gstrAncienModuleSelectionne = TurboDLL.General.gstrModuleSelectionne

        If TurboDLL.General.gstrModuleSelectionne <> AccesModules.ListeModule.ModuleVirement.ValeurModule Then
            TurboDLL.General.gstrModuleSelectionne = AccesModules.ListeModule.ModuleVirement.ValeurModule
            gfrmMainForm.nbcModulesFrame1.ActiveGroup = gfrmMainForm.nbgVIR
        End If
    End Sub


    ' menu "Virement Européen"
    Friend Sub bbiMainMenuFichiersVirementEuropeen_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        gstrAncienModuleSelectionne = TurboDLL.General.gstrModuleSelectionne
        ' ModuleVIREUR is paired with the nbgVIREUR group. If a new module entry is added, its
        ' value and group must be paired the same way.
        If TurboDLL.General.gstrModuleSelectionne <> AccesModules.ListeModule.ModuleVIREUR.ValeurModule Then
            TurboDLL.General.gstrModuleSelectionne = AccesModules.ListeModule.ModuleVIREUR.ValeurModule
            gfrmMainForm.nbcModulesFrame1.ActiveGroup = gfrmMainForm.nbgVIREUR
        End If
    End Sub

    ' menu "Prélèvement"
    Friend Sub bbiMainMenuFichiersPrelevement_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        gstrAncienModuleSelectionne = TurboDLL.General.gstrModuleSelectionne
        If TurboDLL.General.gstrModuleSelectionne <> AccesModules.ListeModule.ModulePrelevement.ValeurModule Then
            TurboDLL.General.gstrModuleSelectionne = AccesModules.ListeModule.ModulePrelevement.ValeurModule
            gfrmMainForm.nbcModulesFrame1.ActiveGroup = gfrmMainForm.nbgPREL
        End If
    End Sub


    ' menu "Virement Sepa"
    Friend Sub bbiMainMenuFichiersEurovirementSepa_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        gstrAncienModuleSelectionne = TurboDLL.General.gstrModuleSelectionne
        ' The SEPA credit transfer module is paired with the nbgSCT group. MenuModifierMenu
        ' handles this module value in the same case as transfers and direct debits, so selecting
        ' it enables no extra utilities.
        If TurboDLL.General.gstrModuleSelectionne <> AccesModules.ListeModule.ModuleSEPACreditTransfert.ValeurModule Then
            TurboDLL.General.gstrModuleSelectionne = AccesModules.ListeModule.ModuleSEPACreditTransfert.ValeurModule
            gfrmMainForm.nbcModulesFrame1.ActiveGroup = gfrmMainForm.nbgSCT
        End If
    End Sub

    ' menu "Relevé"
    Friend Sub bbiMainMenuFichiersReleve_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        gstrAncienModuleSelectionne = TurboDLL.General.gstrModuleSelectionne
        If TurboDLL.General.gstrModuleSelectionne <> AccesModules.ListeModule.ModuleReleve.ValeurModule Then
            TurboDLL.General.gstrModuleSelectionne = AccesModules.ListeModule.ModuleReleve.ValeurModule
            gfrmMainForm.nbcModulesFrame1.ActiveGroup = gfrmMainForm.nbgREL
        End If
    End Sub


    ' menu "Transmission"
    Friend Sub bbiMainMenuFichiersTransmission_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        ' Unlike the other module entries, this handler leaves gstrAncienModuleSelectionne
        ' unchanged, so it keeps whatever module was saved before.
        If TurboDLL.General.gstrModuleSelectionne <> AccesModules.ListeModule.ModuleTransmission.ValeurModule Then
            TurboDLL.General.gstrModuleSelectionne = AccesModules.ListeModule.ModuleTransmission.ValeurModule
            gfrmMainForm.nbcModulesFrame1.ActiveGroup = gfrmMainForm.nbgTRANS
        End If
    End Sub

    Friend Sub bbiMainMenuFichiersVirementInternational_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        gstrAncienModuleSelectionne = TurboDLL.General.gstrModuleSelectionne
        ' ModuleVIRINT and ModuleMT101 count as one family here. Example: if the current module is
        ' ModuleVIRINT and gblnModuleRFTEnCours is False, nothing changes. If gblnModuleRFTEnCours
        ' is True, the nbgVIRINT group is activated again even though the module value stays the
        ' same.
        If (TurboDLL.General.gstrModuleSelectionne <> AccesModules.ListeModule.ModuleVIRINT.ValeurModule AndAlso TurboDLL.General.gstrModuleSelectionne <> AccesModules.ListeModule.ModuleMT101.ValeurModule) OrElse gblnModuleRFTEnCours = True Then
            TurboDLL.General.gstrModuleSelectionne = AccesModules.ListeModule.ModuleVIRINT.ValeurModule
            gfrmMainForm.nbcModulesFrame1.ActiveGroup = gfrmMainForm.nbgVIRINT
        End If

    End Sub

    Friend Sub bbiMainMenuFichiersMt101_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        gstrAncienModuleSelectionne = TurboDLL.General.gstrModuleSelectionne
        ' Mirror of the international transfer entry with the flag test reversed. If the current
        ' module is in the VIRINT/MT101 family, the switch happens only when gblnModuleRFTEnCours
        ' is False. The module value written is ModuleVIRINT while the group activated is
        ' nbgMT101.
        If (TurboDLL.General.gstrModuleSelectionne <> AccesModules.ListeModule.ModuleVIRINT.ValeurModule AndAlso TurboDLL.General.gstrModuleSelectionne <> AccesModules.ListeModule.ModuleMT101.ValeurModule) OrElse gblnModuleRFTEnCours = False Then
            TurboDLL.General.gstrModuleSelectionne = AccesModules.ListeModule.ModuleVIRINT.ValeurModule
            gfrmMainForm.nbcModulesFrame1.ActiveGroup = gfrmMainForm.nbgMT101
        End If
    End Sub

    Friend Sub bbiMainMenuFichiersImpression_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        ' Prints directly, with every optional argument left as False or Nothing.
        Impression.ImpressionDirecte(False, Nothing, Nothing, False)
    End Sub

    Friend Sub bbiMainMenuFichiersConfigurationDImpression_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Impression.ImpressionConfigurer(Nothing)
    End Sub

    ''' <summary>
    ''' Closing goes through the main form's normal closing path. Unlike the tool launchers below,
    ''' gblnPoserQuestionFermetureApplication is not cleared first.
    ''' </summary>
    Friend Sub bbiMainMenuFichiersQuitter_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        gfrmMainForm.Close()
    End Sub

    Friend Sub bbiMainMenuParametragesSociete_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        ' Here the old module is saved only inside the branch, so selecting Société while it is
        ' already active leaves gstrAncienModuleSelectionne as it was.
        If TurboDLL.General.gstrModuleSelectionne <> AccesModules.ListeModule.ModuleSociete.ValeurModule Then
            gstrAncienModuleSelectionne = TurboDLL.General.gstrModuleSelectionne
            TurboDLL.General.gstrModuleSelectionne = AccesModules.ListeModule.ModuleSociete.ValeurModule
            gfrmMainForm.nbcModulesFrame1.ActiveGroup = gfrmMainForm.nbgSOC
        End If
    End Sub

    Friend Sub bbiMainMenuParametragesParametrageGeneral_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Dim frmParametrage As New FormParametrage

        ' Modal: the menu handler does not return until the general settings dialog is closed.
        frmParametrage.ShowDialog()
    End Sub


    Friend Sub bbiMainMenuParametragesParametrageCommunication_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        ' bpeuro.ini is read from the application folder. Its GENERAL/ETEBAC key holds the full
        ' path of the communication executable.
        Dim objFichIni As New GestionFichierIni(My.Application.Info.DirectoryPath & "\bpeuro.ini")
        Dim strCheminEtebacIni As String
        strCheminEtebacIni = objFichIni.LireINI("GENERAL", "ETEBAC", "-1")
        ' "-1" is the default returned when the key is missing. The executable is started only
        ' when the key exists and the file is present on disk; otherwise alert 1109 is shown.
        If strCheminEtebacIni <> "-1" AndAlso System.IO.File.Exists(strCheminEtebacIni) = True Then

            ' The /PARAM argument is passed so the external program starts in its own settings
            ' mode rather than a normal session.
            LancerProcessus(strCheminEtebacIni, gfrmMainForm, "/PARAM")
        Else
            ' Impossible d'accéder à l'exécutable Etebac. Vérifier la prsence de "Etebac3.exe"
            AlerteAfficherMessage(1109, "", "", "")
        End If
    End Sub

    Friend Sub bbiMainMenuParametragesGestionCertificatsEBICS_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Dim Frm As FormGestionCertificatsEBICS
        Frm = New FormGestionCertificatsEBICS()

        Frm.ShowDialog()
    End Sub

    Friend Sub bbiMainMenuParametragesConfigurationInternet_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Dim objFrmInternet As Proxy.FrmParamInternet
        objFrmInternet = New Proxy.FrmParamInternet

        objFrmInternet.ShowDialog()

    End Sub

    Friend Sub bbiMainMenuParametragesCoursDeDevises_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Dim objFrmCours As FormModifCoursDevises
        objFrmCours = New FormModifCoursDevises
        objFrmCours.ShowDialog()

    End Sub

    Friend Sub bbiMainMenuUtilitairesSauvegardeEtRestauration_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        ' Companion tools are launched in a fixed order: check the executable exists, ask for
        ' confirmation, clear the closing question, close the main window, then start the tool.
        If File.Exists(Path.Combine(My.Application.Info.DirectoryPath, "Turbo_Sauvegarde.exe")) Then
            Dim varReponse As MsgBoxResult = AlerteAfficherMessage(6900, "", "", "")
            If varReponse = MsgBoxResult.Yes Then
                ' Cleared before Close, so closing the main window does not ask the user a second
                ' time after the confirmation just given.
                gblnPoserQuestionFermetureApplication = False
                gfrmMainForm.Close()
                ' The path is wrapped in quotes so folders containing spaces still work. Wait is
                ' False, so Shell returns at once and does not wait for the tool to exit.
                Shell("""" & Path.Combine(My.Application.Info.DirectoryPath, "Turbo_Sauvegarde.exe") & """", AppWinStyle.NormalFocus, False, -1)
            End If
        Else
            'Le fichier d'exécution Turbo_Sauvegarde n'existe pas
            AlerteAfficherMessage(1107, "", "", "")
        End If
    End Sub

    Friend Sub bbiMainMenuUtilitairesDiagnosticParapheur_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)

        ' Using disposes the dialog when it closes. Nothing is passed to the constructor, so no
        ' particular context is supplied.
        Using Frm As New FormDiagnosticParapheur(Nothing)
            Frm.ShowDialog()
        End Using

    End Sub

    Friend Sub bbiMainMenuUtilitairesReorganisationDesBasesDeDonnees_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)

        ' The maintenance dialog is opened only if the user answers Yes to alert 69683.
        If AlerteAfficherMessage(69683, "", "", "") = MsgBoxResult.Yes Then
            ' "MAINTENANCE_BASES" selects which job the waiting form runs. False is the second
            ' constructor argument, as required by that form.
            Using frmBASE As New FormAttenteUtilisateur3("MAINTENANCE_BASES", False)
                frmBASE.ShowDialog()
            End Using

        End If
    End Sub

    Friend Sub bbiMainMenuUtilitairesImportationsEtExportations_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        If File.Exists(Path.Combine(My.Application.Info.DirectoryPath, "TurboImport.exe")) Then
            Dim varReponse As MsgBoxResult = AlerteAfficherMessage(6901, "", "", "")
            If varReponse = MsgBoxResult.Yes Then
                gblnPoserQuestionFermetureApplication = False
                gfrmMainForm.Close()
                ' Same launch sequence as the backup tool, using confirmation 6901 and, when the
                ' executable is missing, alert 1111.
                Shell("""" & Path.Combine(My.Application.Info.DirectoryPath, "TurboImport.exe") & """", AppWinStyle.NormalFocus, False, -1)
            End If
        Else
            'Le fichier d'exécution TurboImport n'existe pas
            AlerteAfficherMessage(1111, "", "", "")
        End If
    End Sub

    Friend Sub bbiMainMenuUtilitairesConversionDesCheminsDeCertificatsEBICS_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Dim frmConvEBICS As FormConvCheminCertificats
        frmConvEBICS = New FormConvCheminCertificats

        frmConvEBICS.ShowDialog()

    End Sub

    '" Mise à jour du Menu Utilitaires : Conversions des types de données
    Friend Sub bbiMainMenuUtilitairesConversionDesOperationsBancaires_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Dim Frm As FormConvOpeBancaire
        Frm = New FormConvOpeBancaire
        Frm.ShowDialog()
    End Sub

    'Conversion bénéficiaire en credit besa sct cat31
    Friend Sub bbiMainMenuUtilitairesConversionDesBeneficiairesEnEurovirementSepa_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        ' The conversion is handled entirely by CreditTransfert.ConvertirSCT; this entry is
        ' enabled or disabled in Menu.vb according to the serial number and profile rights.
        CreditTransfert.ConvertirSCT()
    End Sub

    'Conversion destinataire en europrélèvement sepadd
    Friend Sub bbiMainMenuUtilitairesConversionDesDestinatairesEnEuroprelevementSepa_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        DebitDirect.ConvertirSDD()
    End Sub

    Friend Sub bbiMainMenuUtilitairesCreationBatch_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Dim Frm As FormGestionTachesPlanifiees
        Frm = New FormGestionTachesPlanifiees
        Frm.ShowDialog()

    End Sub

    Friend Sub bbiMainMenuUtilitairesConversionDesSocieteesEnBeneficiaires_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Dim Frm As FormConvComptesEnBeneficiaires
        Frm = New FormConvComptesEnBeneficiaires
        Frm.ShowDialog()
    End Sub

    Friend Sub bbiMainMenuUtilitairesConversionDesOperationsETEBAC3enEBICS_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Dim Frm As FormConvOperationsETEBAC
        Frm = New FormConvOperationsETEBAC
        ' The dialog shown is the project's default instance from My.Forms, not the Frm object
        ' created just above.
        My.Forms.FormConvOperationsETEBAC.ShowDialog()
    End Sub

    Friend Sub bbiMainMenuUtilitairesInitialisationDesComptesBancaires_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Dim Frm As FormReleveInitCompte

        ' "Mise à jour de la date de modif dans la table des règlement de type relevé

        If BaseDeDonnees.ConnexionVerouiller(TurboDLL.General.gintIdUtilisateur, 0, 0, 0, -1, 0, TurboDLL.General.ListeTypeElement.TYPE_RELEVE_GROUPE1, -1) Then
            ' on appelle la fenêtre de gestion
            Frm = New FormReleveInitCompte
            Frm.ShowDialog()

            ' The lock is released only after the modal dialog has closed, so the whole
            ' initialisation session runs under the lock.
            ConnexionLiberrerElements(TurboDLL.General.gintIdUtilisateur, True)

        Else
            'Traitmentm, un autre traitement en cours sur la base de données 
            '  ==> Impossible de réaliser un traitement SQL sur la base de données
            AlerteAfficherMessage(8107, "", "", "")
        End If

    End Sub

    Friend Sub bbiMainMenuUtilitairesControlCoherence_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        ' Same lock, dialog, release sequence as the bank account initialisation. Here the form is
        ' disposed by Using before the lock is released.
        If BaseDeDonnees.ConnexionVerouiller(TurboDLL.General.gintIdUtilisateur, 0, 0, 0, -1, 0, TurboDLL.General.ListeTypeElement.TYPE_RELEVE_GROUPE1, -1) Then
            ' on appelle la fenêtre de gestion
            Using FrmCTRLCOH As New FormReleveControlCoherence()

                FrmCTRLCOH.ShowDialog()
            End Using
            ConnexionLiberrerElements(TurboDLL.General.gintIdUtilisateur, True)
        Else
            'Traitement, un autre traitement en cours sur la base de données 
            '  ==> Impossible de réaliser un traitement SQL sur la base de données
            AlerteAfficherMessage(8107, "", "", "")
        End If
    End Sub

    Friend Sub bbiMainMenuUtilitairesControleCoherenceBicIban_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Using FrmIBAN As New FormControleCoherenceBicIban(Nothing)

            FrmIBAN.ShowDialog()
        End Using
    End Sub

    Friend Sub bbiMainMenuUtilitairesRemiseDispo_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)

        Using FrmDISPO As New FormRemiseDisposition
            FrmDISPO.ShowDialog()
        End Using


    End Sub

    Friend Sub bbiMainMenuUtilitairesReinitialisationDeLInterface_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Dim strCheminProfilChoisi As String
        Dim objFichIni As GestionFichierIni

        ' The reference copies of the interface XML files are kept in a "Defaut" subfolder of
        ' gstrCheminFichiersXML.
        strCheminProfilChoisi = IO.Path.Combine(gstrCheminFichiersXML, "Defaut")

        ' blnMainEnchargement is set while the files are replaced, and the Finally block resets it
        ' on failure.
        gfrmMainForm.blnMainEnchargement = True

        ' Saved preferences are replaced with a fresh ConfigurationPreferences object before the
        ' files are copied.
        My.Settings.Preference = New Preference.ConfigurationPreferences

        Try

            ' on va remplacer le fichiers au format XML avec ceux du dossier par défaut
            Dim strFile As String
            ' Only *.xml files directly inside the Defaut folder are copied. If that folder is
            ' missing, GetFiles throws and the Catch shows alert 8153.
            For Each strFile In IO.Directory.GetFiles(strCheminProfilChoisi, "*.xml")

                If File.Exists(IO.Path.Combine(gstrCheminFichiersXML, Path.GetFileName(strFile))) = True Then

                    ' File.Copy with overwrite fails on a read-only destination, so the attributes
                    ' are first set to Archive alone. Only the two exact values ReadOnly+Archive
                    ' and ReadOnly are cleared this way.
                    If File.GetAttributes(IO.Path.Combine(gstrCheminFichiersXML, Path.GetFileName(strFile))) = FileAttributes.ReadOnly + FileAttributes.Archive OrElse _
                    File.GetAttributes(IO.Path.Combine(gstrCheminFichiersXML, Path.GetFileName(strFile))) = FileAttributes.ReadOnly Then
                        File.SetAttributes(IO.Path.Combine(gstrCheminFichiersXML, Path.GetFileName(strFile)), FileAttributes.Archive)
                    End If
                End If

                ' Overwrite is True, so each default file replaces the user's file of the same
                ' name. Files in the target folder with no counterpart in Defaut are left in
                ' place.
                IO.File.Copy(strFile, IO.Path.Combine(gstrCheminFichiersXML, Path.GetFileName(strFile)), True)
            Next

            ' on spécifie qu'il faudra réinitaliser l'environnement au lancement de l'interface
            objFichIni = New GestionFichierIni(My.Application.Info.DirectoryPath & "\bpeuro.ini")
            ' CType(True, String) writes "True". The flag is checked at the next start, where the
            ' environment is initialised again.
            objFichIni.EcrireINI("GENERAL", "CHGT_NUMERO_SERIE", CType(True, String))

            ' After alert 1132, the End statement stops the whole process at once, so the
            ' application must be restarted to load the reset interface.
            AlerteAfficherMessage(1132, "", "", "")
            End

        Catch ex As Exception
            ' Any failure while copying or writing the INI file is reported with the exception
            ' text, and the application keeps running.
            AlerteAfficherMessage(8153, ex.Message, "", "")
        Finally
            gfrmMainForm.blnMainEnchargement = False
        End Try

    End Sub

    Friend Sub bbiMainMenuUtilitairesTurboUpdate_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        ' Same launch sequence as the other tools, with confirmation 6902 and alert 1108. The
        ' executable name IxroZo.exe is used exactly as written.
        If System.IO.File.Exists(IO.Path.Combine(My.Application.Info.DirectoryPath, "IxroZo.exe")) Then

            Dim varReponse As MsgBoxResult = AlerteAfficherMessage(6902, "", "", "")
            If varReponse = MsgBoxResult.Yes Then
                gblnPoserQuestionFermetureApplication = False
                gfrmMainForm.Close()
                Shell("""" & Path.Combine(My.Application.Info.DirectoryPath, "IxroZo.exe") & """", AppWinStyle.NormalFocus, False, -1)
            End If
        Else
            'Le fichier d'exécution IxroZo n'existe pas
            AlerteAfficherMessage(1108, "", "", "")
        End If

    End Sub

    Friend Sub bbiMainMenuUtilitairesTurboMaintenance_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        ' Same launch sequence for TurboMaintenance.exe, with confirmation 6908 and, when the file
        ' is missing, alert 1110.
        If System.IO.File.Exists(IO.Path.Combine(My.Application.Info.DirectoryPath, "TurboMaintenance.exe")) Then

            Dim varReponse As MsgBoxResult = AlerteAfficherMessage(6908, "", "", "")
            If varReponse = MsgBoxResult.Yes Then
                gblnPoserQuestionFermetureApplication = False
                gfrmMainForm.Close()
                Shell("""" & Path.Combine(My.Application.Info.DirectoryPath, "TurboMaintenance.exe") & """", AppWinStyle.NormalFocus, False, -1)
            End If
        Else
            'Le fichier d'exécution TurboMaintenance n'existe pas
            AlerteAfficherMessage(1110, "", "", "")
        End If


    End Sub

    Friend Sub bbiMainMenuUtilitairesGestionDeProfils_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)

        ' on propose à l'utilisateur de cliquer sur OUI pour lancer la fenetre de gestion des profils

        If LancementGestionDesProfils() = True Then
            LancementFenetreChangementProfil()
        End If

    End Sub

    Friend Sub bbiMainMenuUtilitairesDeverrouillage_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Dim varReponse As MsgBoxResult = AlerteAfficherMessage(5900, "", "", "")
        ' Alert 5900 is compared to Ok, not Yes. The base is unlocked first and the relance table
        ' is purged afterwards.
        If varReponse = MsgBoxResult.Ok Then
            ' on déverrouille la base 
            ConnexionDeverouillage()
            ' on purge la table de relance
            PurgeTableRelance()
        End If
    End Sub

    Friend Sub bbiMainMenuUtilitairesChangementDeProfilUtilisateur_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        ' on propose à l'utilisateur de cliquer sur OUI pour lancer la fenetre de gestion des profils
        LancementFenetreChangementProfil()
    End Sub

    Friend Sub bbiMainMenuUtilitairesDerniersRapportsConversion_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Using frmListeMIG As New FormRapportMigration
            frmListeMIG.ShowDialog()
        End Using
    End Sub

    Friend Sub bbiMainMenuTurboRatingConfigurationTurboRating_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)

        Dim objFrmCoface As FormParametrageGestionCoface
        ' When gintActiverCofaceRating is 1, rating is already set up, so the access management
        ' form opens directly. Any other value, including 0 or unset, leads to the setup form.
        If gintActiverCofaceRating = 1 Then
            ' Coface Actif => Gestion des Accès Coface
            Dim objFrmAccesCoface As FormGestionDesAccesCoface
            objFrmAccesCoface = New FormGestionDesAccesCoface
            objFrmAccesCoface.ShowDialog()
        Else
            ' Coface pas Actif (Inactif ou Non renseigné!...)
            objFrmCoface = New FormParametrageGestionCoface
            objFrmCoface.ShowDialog()
            ' The setup dialog may set gintActiverCofaceRating to 1. In that case the access form
            ' follows at once, so the first setup continues straight into access management.
            If gintActiverCofaceRating = 1 Then
                ' Coface Actif âprés la première configuration
                ' => Gestion des Accès Coface
                Dim objFrmAccesCoface As FormGestionDesAccesCoface
                objFrmAccesCoface = New FormGestionDesAccesCoface
                objFrmAccesCoface.ShowDialog()
            End If
        End If


    End Sub


    ' "Menu Outils Sirenisation des tiers
    Friend Sub bbiMainMenuTurboRatingSirenisationDesTires_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        ' Nothing happens unless the rating flag is 1. gblnEllisphereFonctionnel then chooses
        ' which of the two easynage routines runs.
        If gintActiverCofaceRating = 1 Then
            If gblnEllisphereFonctionnel Then
                ModuleEllisphere.EllisphereGestionEasynage()
            Else
                CofaceRating1.CofaceRatingGestionEasynage()
            End If
        End If
    End Sub

    Friend Sub bbiMainMenuTurboRatingListeDesOperationsFiltrees_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        ' "Gestion de Coface Rating
        If gintActiverCofaceRating = 1 And gblnDroitsManagerRisque = True Then
            Dim objFrmForcage As FormListeForcagesCoface
            objFrmForcage = New FormListeForcagesCoface
            objFrmForcage.ShowDialog()
        End If
    End Sub

    Friend Sub bbiMainMenuAideAppelDeLAide_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        ' Sends F1 to the window that has focus, so the normal help key handling runs and no
        ' separate help call is made here.
        System.Windows.Forms.SendKeys.Send("{F1}")
    End Sub

    Friend Sub bbiMainMenuAideAProposDe_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Dim Frm As FormAPropos
        Frm = New FormAPropos()
        Frm.ShowDialog()
    End Sub

    Friend Sub bbiMainMenuAideChangementNumSerie_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        ' changement de numéro de série
        Dim strNumSerie As String
        Dim dlgRetour As DialogResult
        Dim Frm As FormNumSerie
        Dim vieuxnum_serie As String

        Frm = New FormNumSerie(True)
        ' The current serial number is kept so the code can later tell whether the dialog actually
        ' changed it.
        vieuxnum_serie = ConfigXMLSe.NUM_SERIE

        dlgRetour = Frm.ShowDialog
        ' FormNumSerie returns the entered number through its Tag. With Option Strict Off, the
        ' Object is converted to String implicitly.
        strNumSerie = Frm.Tag


        ' A new value is saved only if the dialog closed with OK and its Tag is not Nothing.
        ' Cancelling leaves the configuration untouched.
        If dlgRetour = DialogResult.OK And Not strNumSerie Is Nothing Then
            ' on enregistre le nouveau numéro de série dans le XML
            ConfigXMLSe.NUM_SERIE = strNumSerie
            ' The configuration is written back to its XML file right away, before the old and new
            ' numbers are compared.
            ConfigXMLSe.Serialize(Nothing, True)

            ' si l'ancien numéro de série est différent du nouveau...
            If ConfigXMLSe.NUM_SERIE <> vieuxnum_serie Then

                Dim CheminBpeuro As String, objFichIni1 As GestionFichierIni

                ' The INI path is built from the executable's folder, the same bpeuro.ini read and
                ' written by the other handlers.
                CheminBpeuro = Path.GetDirectoryName(Application.ExecutablePath)
                CheminBpeuro = CheminBpeuro & "\bpeuro.ini"
                objFichIni1 = New GestionFichierIni(CheminBpeuro)

                objFichIni1.EcrireINI("GENERAL", "CHGT_NUMERO_SERIE", CType(True, String))

                ' on récupe le numéro de série en base
                gblnChangementNumeroSerie = True
                ' gblnChangementNumeroSerie is set before UpdateNumeroSerie, so that routine runs
                ' knowing a serial change is in progress.
                UpdateNumeroSerie()

            End If
        End If

    End Sub

    Friend Sub bbiMainMenuAideListeDesMisesAJours_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Dim objFichIni As GestionFichierIni

        objFichIni = New GestionFichierIni(System.IO.Path.Combine(My.Application.Info.DirectoryPath, "bpeuro.ini"))

        Dim strHttpRetour As String = "" ' Retour de la page HTML 

        Dim dtsReponse As DataSet = New DataSet
        Dim objReader As System.IO.StringReader

        Dim objRow As DataRow
        Dim objTable As DataTable
        Dim StrTableName As String
        Dim sbLeTexte As Text.StringBuilder = New Text.StringBuilder
        Dim strAdresseWeb As String
        ' The server address comes from the Internet/ServeurWeb key. Both the "-1" missing-key
        ' default and an empty value fall back to the built-in address.
        strAdresseWeb = objFichIni.LireINI("Internet", "ServeurWeb", "-1")
        If strAdresseWeb = "-1" Or strAdresseWeb = "" Then
            strAdresseWeb = "https://updates.example"
        End If

        ' If the download returns an empty string, the handler stops silently and no dialog is
        ' shown.
        strHttpRetour = Internet.OpenUrl(strAdresseWeb & "/se2/liste_MAJ.php")
        If strHttpRetour = "" Then
            Exit Sub
        End If

        objReader = New System.IO.StringReader(strHttpRetour)
        Dim objSettings As New System.Xml.XmlReaderSettings
        ' DTD processing is ignored and the resolver is removed, so the downloaded reply cannot
        ' pull in external entities or DTD content while it is loaded.
        objSettings.DtdProcessing = System.Xml.DtdProcessing.Ignore
        objSettings.XmlResolver = Nothing
        Using objXmlReader As System.Xml.XmlReader = System.Xml.XmlReader.Create(objReader, objSettings)
            ' ReadXml builds one DataTable per repeating element. Only the table named TURBOUPDATE
            ' is used below, and other tables are ignored.
            dtsReponse.ReadXml(objXmlReader)
        End Using
        If dtsReponse.Tables.Count > 0 Then
            For Each objTable In dtsReponse.Tables
                StrTableName = objTable.TableName
                Select Case StrTableName
                    Case "TURBOUPDATE"
                        If sbLeTexte Is Nothing Then
                            sbLeTexte = New Text.StringBuilder
                        End If
                        ' The builder is cleared each time a TURBOUPDATE table is met, so if the
                        ' reply held several, only the last one's rows would be shown.
                        sbLeTexte.Remove(0, sbLeTexte.Length)
                        For Each objRow In objTable.Rows
                            ' A row is skipped only when both columns are empty. Example: VERSION
                            ' "x" with empty EVOLUTIONS still adds "Version x", two line breaks,
                            ' then one more line break. A missing column makes Item throw.
                            If objRow.Item("VERSION").ToString <> "" OrElse objRow.Item("EVOLUTIONS").ToString <> "" Then
                                sbLeTexte.Append("Version " & objRow.Item("VERSION").ToString & vbNewLine & vbNewLine & objRow.Item("EVOLUTIONS").ToString & vbNewLine)
                            End If
                        Next objRow
                End Select
            Next
        End If
        If sbLeTexte Is Nothing Then
            sbLeTexte = New Text.StringBuilder
        End If
        Dim Frm As FormListeMAJ
        ' The dialog also opens when no rows matched; in that case it shows an empty text under
        ' the product-name title.
        Frm = New FormListeMAJ(sbLeTexte, TurboDLL.General.gstrNomProduit & " : Liste des mises à jour")
        Frm.ShowDialog()

    End Sub

End Module
