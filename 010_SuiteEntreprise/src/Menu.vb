' Enables, disables or hides the main window's menu items from two sources of rights: modules
' granted by the serial number (AccesModule.NumeroSerie) and, when profile management is on,
' modules granted to the current profile (AccesModule.Profil). MenuMAJMenu applies these
' per-module rules to the Fichiers entries and to a few utilities and settings items.
' MenuModifierMenu calls it first, resets most settings and utility entries to disabled, then
' re-enables them according to TurboDLL.General.gstrModuleSelectionne, the value the click
' handlers set. Because it runs second, MenuModifierMenu wins for items both routines touch.
Option Strict Off
Option Explicit On

Imports System.Drawing.Printing
Imports TurboDLL.GestionDesFichiersIni
Imports TurboDLL.Traitements
Imports TurboDLL.FonctionsControles
Imports TurboDLL
Imports TurboDLL.Comptes
Imports TurboDLL.DeviseSysteme
Imports TurboDLL.Erreurs

Imports TurboDLL.BaseDeDonnees
Imports System.Data.SqlClient
Imports TurboDLL.Migration
Imports TurboDLL.GestionFichiers
Imports TurboDLL.Facture.BPCE
Imports TurboDLL.Affacturage.BPCE
Imports TurboDLL.Parametres.ModifParametragesChequeSepa
Imports TurboDLL.AccesModules
Imports TurboDLL.GestionFichierXML
Imports TurboDLL.GestionDesFichiersIni.BPEuro
Imports DevExpress.XtraBars

Partial Module Menu
    ''' <summary>
    ''' Each module entry follows one rule: disabled if the serial number lacks the module, else
    ''' disabled if profiles are active and the profile lacks it, else enabled. The serial number
    ''' always wins. Example: NumeroSerie.Portefeuille True with Profil.Portefeuille False gives
    ''' disabled when gblnGestionDesProfilsActivee is True and enabled when it is False.
    ''' </summary>
    Public Sub MenuMAJMenu()
        ' en fonction de l'accessibilité au module :
        If AccesModules.AccesModule.NumeroSerie.Portefeuille = False Then
            gfrmMainForm.bbiMainMenuFichiersPortefeuille.Enabled = False
        ElseIf AccesModules.AccesModule.Profil.Portefeuille = False And TurboDLL.General.gblnGestionDesProfilsActivee = True Then
            gfrmMainForm.bbiMainMenuFichiersPortefeuille.Enabled = False
        Else
            gfrmMainForm.bbiMainMenuFichiersPortefeuille.Enabled = True
        End If

        If AccesModules.AccesModule.NumeroSerie.Virement = False Then
            gfrmMainForm.bbiMainMenuFichiersVirement.Enabled = False
        ElseIf AccesModules.AccesModule.Profil.Virement = False And TurboDLL.General.gblnGestionDesProfilsActivee = True Then
            gfrmMainForm.bbiMainMenuFichiersVirement.Enabled = False
        Else
            gfrmMainForm.bbiMainMenuFichiersVirement.Enabled = True
        End If

        If AccesModules.AccesModule.NumeroSerie.VirementEuropeen = False Then
            gfrmMainForm.bbiMainMenuFichiersVirementEuropeen.Enabled = False
        ElseIf AccesModules.AccesModule.Profil.VirementEuropeen = False And TurboDLL.General.gblnGestionDesProfilsActivee = True Then
            gfrmMainForm.bbiMainMenuFichiersVirementEuropeen.Enabled = False
        Else
            gfrmMainForm.bbiMainMenuFichiersVirementEuropeen.Enabled = True
        End If

        If AccesModules.AccesModule.NumeroSerie.Prelevement = False Then
            gfrmMainForm.bbiMainMenuFichiersPrelevement.Enabled = False
        ElseIf AccesModules.AccesModule.Profil.Prelevement = False And TurboDLL.General.gblnGestionDesProfilsActivee = True Then
            gfrmMainForm.bbiMainMenuFichiersPrelevement.Enabled = False
        Else
            gfrmMainForm.bbiMainMenuFichiersPrelevement.Enabled = True
        End If

        If AccesModules.AccesModule.NumeroSerie.SEPACreditTransfert = False Then
            gfrmMainForm.bbiMainMenuFichiersEurovirementSepa.Enabled = False
        ElseIf AccesModules.AccesModule.Profil.SEPACreditTransfert = False And TurboDLL.General.gblnGestionDesProfilsActivee = True Then
            gfrmMainForm.bbiMainMenuFichiersEurovirementSepa.Enabled = False
        Else
            gfrmMainForm.bbiMainMenuFichiersEurovirementSepa.Enabled = True
        End If

        If AccesModules.AccesModule.NumeroSerie.SEPADebitDirect = False Then
            ' Missing serial rights for SEPA direct debit also hide the item's first link. A
            ' profile refusal only disables it and leaves its visibility as it was.
            gfrmMainForm.bbiMainMenuFichiersEuroprelevementSepa.Links(0).Visible = False
            gfrmMainForm.bbiMainMenuFichiersEuroprelevementSepa.Enabled = False
        ElseIf AccesModules.AccesModule.Profil.SEPADebitDirect = False And TurboDLL.General.gblnGestionDesProfilsActivee = True Then
            gfrmMainForm.bbiMainMenuFichiersEuroprelevementSepa.Enabled = False
        Else
            gfrmMainForm.bbiMainMenuFichiersEuroprelevementSepa.Links(0).Visible = True
            gfrmMainForm.bbiMainMenuFichiersEuroprelevementSepa.Enabled = True
        End If

        If AccesModules.AccesModule.NumeroSerie.SEPADebitDirect = False Then
            gfrmMainForm.bbiMainMenuFichiersEuroprelevementSepa.Links(0).Visible = False
            gfrmMainForm.bbiMainMenuFichiersEuroprelevementSepa.Enabled = False
        ElseIf AccesModules.AccesModule.Profil.SEPADebitDirect = False And TurboDLL.General.gblnGestionDesProfilsActivee = True Then
            gfrmMainForm.bbiMainMenuFichiersEuroprelevementSepa.Enabled = False
        Else
            gfrmMainForm.bbiMainMenuFichiersEuroprelevementSepa.Links(0).Visible = True
            gfrmMainForm.bbiMainMenuFichiersEuroprelevementSepa.Enabled = True
        End If
        '"En fonction de la configuration du profil si la gestion des profils est activée
        If AccesModules.AccesModule.NumeroSerie.Releve = False Then
            gfrmMainForm.bbiMainMenuFichiersReleve.Enabled = False
        ElseIf AccesModules.AccesModule.Profil.Releve = False And TurboDLL.General.gblnGestionDesProfilsActivee = True Then
            gfrmMainForm.bbiMainMenuFichiersReleve.Enabled = False
        Else
            gfrmMainForm.bbiMainMenuFichiersReleve.Enabled = True
        End If

        If AccesModules.AccesModule.NumeroSerie.Transmission = False Then
            gfrmMainForm.bbiMainMenuFichiersTransmission.Enabled = False
        ElseIf AccesModules.AccesModule.Profil.Transmission = False And TurboDLL.General.gblnGestionDesProfilsActivee = True Then
            gfrmMainForm.bbiMainMenuFichiersTransmission.Enabled = False
        Else
            gfrmMainForm.bbiMainMenuFichiersTransmission.Enabled = True
        End If

        ' Société has no serial number check. Only a profile refusal with profiles active disables
        ' it.
        If AccesModules.AccesModule.Profil.Societe = False And TurboDLL.General.gblnGestionDesProfilsActivee = True Then
            gfrmMainForm.bbiMainMenuParametragesSociete.Enabled = False
        Else
            gfrmMainForm.bbiMainMenuParametragesSociete.Enabled = True
        End If

        If AccesModules.AccesModule.NumeroSerie.VirementInternational = False Then
            gfrmMainForm.bbiMainMenuFichiersVirementInternational.Enabled = False
        ElseIf AccesModules.AccesModule.Profil.VirementInternational = False And TurboDLL.General.gblnGestionDesProfilsActivee = True Then
            gfrmMainForm.bbiMainMenuFichiersVirementInternational.Enabled = False
        Else
            gfrmMainForm.bbiMainMenuFichiersVirementInternational.Enabled = True
        End If

        ' The MT101 entry's visibility follows the OperationSwift serial flag only. No profile
        ' rule and no Enabled change are applied here.
        If AccesModules.AccesModule.NumeroSerie.OperationSwift = False Then
            gfrmMainForm.bbiMainMenuFichiersMt101.Links(0).Visible = False
        Else
            gfrmMainForm.bbiMainMenuFichiersMt101.Links(0).Visible = True
        End If


        ' "UTILITAIRES
        '""Conversion bénéficiaires domestiques ou européens en en besa sct
        If AccesModules.AccesModule.NumeroSerie.SEPACreditTransfert = False OrElse (AccesModules.AccesModule.NumeroSerie.Virement = False AndAlso AccesModules.AccesModule.NumeroSerie.VirementEuropeen = False) Then
            gfrmMainForm.bbiMainMenuUtilitairesConversionDesBeneficiairesEnEurovirementSepa.Enabled = False
        ElseIf TurboDLL.General.gblnGestionDesProfilsActivee = True AndAlso AccesModules.AccesModule.Profil.SEPACreditTransfert = False Then
            gfrmMainForm.bbiMainMenuUtilitairesConversionDesBeneficiairesEnEurovirementSepa.Enabled = False
        ElseIf TurboDLL.General.gblnGestionDesProfilsActivee = True AndAlso AccesModules.AccesModule.Profil.Virement = False AndAlso AccesModules.AccesModule.Profil.VirementEuropeen = False Then
            gfrmMainForm.bbiMainMenuUtilitairesConversionDesBeneficiairesEnEurovirementSepa.Enabled = False
        Else
            gfrmMainForm.bbiMainMenuUtilitairesConversionDesBeneficiairesEnEurovirementSepa.Enabled = True
            ' The caption names the source beneficiaries from the Profil flags, and these are read
            ' even when profile management is off. Example: Profil.Virement False gives the
            ' European wording. Virement True with VirementEuropeen and VirementInternational both
            ' False gives the domestic wording.
            If AccesModules.AccesModule.Profil.Virement = False Then
                gfrmMainForm.bbiMainMenuUtilitairesConversionDesBeneficiairesEnEurovirementSepa.Caption = "Conversion des bénéficiaires européens vers Virement SEPA"
            ElseIf AccesModules.AccesModule.Profil.VirementEuropeen = False AndAlso AccesModules.AccesModule.Profil.VirementInternational = False Then
                gfrmMainForm.bbiMainMenuUtilitairesConversionDesBeneficiairesEnEurovirementSepa.Caption = "Conversion des bénéficiaires domestiques vers Virement SEPA"
            Else
                gfrmMainForm.bbiMainMenuUtilitairesConversionDesBeneficiairesEnEurovirementSepa.Caption = "Conversion des bénéficiaires vers Virement SEPA"
            End If
        End If

        '""Conversion destinataire en europrélèvement sepadd
        If AccesModules.AccesModule.NumeroSerie.SEPADebitDirect = False OrElse AccesModules.AccesModule.NumeroSerie.Prelevement = False Then
            gfrmMainForm.bbiMainMenuUtilitairesConversionDesDestinatairesEnEuroprelevementSepa.Enabled = False
        ElseIf TurboDLL.General.gblnGestionDesProfilsActivee = True AndAlso AccesModules.AccesModule.Profil.SEPADebitDirect = False Then
            gfrmMainForm.bbiMainMenuUtilitairesConversionDesDestinatairesEnEuroprelevementSepa.Enabled = False
        ElseIf TurboDLL.General.gblnGestionDesProfilsActivee = True AndAlso AccesModules.AccesModule.Profil.Prelevement = False Then
            gfrmMainForm.bbiMainMenuUtilitairesConversionDesDestinatairesEnEuroprelevementSepa.Enabled = False
        Else
            gfrmMainForm.bbiMainMenuUtilitairesConversionDesDestinatairesEnEuroprelevementSepa.Enabled = True
        End If

        '" ""Création de Batch
        gfrmMainForm.bbiMainMenuUtilitairesCreationBatch.Enabled = True

        If AccesModules.AccesModule.NumeroSerie.Rapprochement = False Then
            gfrmMainForm.bbiParametrageIntegrationEcrituresComptables.Enabled = False
        Else
            gfrmMainForm.bbiParametrageIntegrationEcrituresComptables.Enabled = True
        End If
        ' The EBICS certificate entry follows the serial number flag directly. MenuModifierMenu
        ' assigns the same value again at its end.
        gfrmMainForm.bbiMainMenuParametragesGestionCertificatsEBICS.Enabled = AccesModules.AccesModule.NumeroSerie.EBICS


    End Sub


    ''' <summary>
    ''' Full menu refresh. The order of steps matters: serial and profile rules first, then
    ''' module-independent defaults, then the module-specific enabling in the Select Case.
    ''' </summary>
    Public Sub MenuModifierMenu()

        ' en fonction de l'accessibilité au module :

        MenuMAJMenu()

        Dim intindex As Integer = 0

        ' onglets "FICHIERS"
        gfrmMainForm.bbiMainMenuFichiersImpression.Enabled = True

        'Menu "PARAMETRAGES"
        gfrmMainForm.bbiMainMenuParametragesParametrageGeneral.Enabled = False

        gfrmMainForm.bbiMainMenuParametragesParametrageCommunication.Enabled = False

        ' Menu "UTILITAIRES"
        gfrmMainForm.bbiMainMenuUtilitairesSauvegardeEtRestauration.Enabled = False
        ' Maintenance utilities start disabled here. In this method, only the start page case
        ' turns them back on.
        gfrmMainForm.bbiMainMenuUtilitairesReorganisationDesBasesDeDonnees.Enabled = False
        gfrmMainForm.bbiMainMenuUtilitairesImportationsEtExportations.Enabled = False
        gfrmMainForm.bbiMainMenuUtilitairesConversionDesOperationsBancaires.Enabled = False
        '"Mise à jour du Menu Utilitaires : Conversions des types de données
        gfrmMainForm.bbiMainMenuUtilitairesConversionDesBeneficiairesEnEurovirementSepa.Enabled = False
        ' Company-to-beneficiary conversion starts disabled and is re-enabled only in the Société
        ' case, under its own rights test.
        gfrmMainForm.bbiMainMenuUtilitairesConversionDesSocieteesEnBeneficiaires.Enabled = False
        '""Initialisation des comptes bancaires
        gfrmMainForm.bbiMainMenuUtilitairesInitialisationDesComptesBancaires.Enabled = False

        '""Désactivation du contrôle de cohérence
        gfrmMainForm.bbiMainMenuUtilitairesControlCoherence.Enabled = False
        '""Désactivation de la remise à disposition
        gfrmMainForm.bbiMainMenuUtilitairesRemiseDispo.Enabled = False

        ' MAJ de l'accès à la gestion des profils utilisateurs
        gfrmMainForm.bbiMainMenuUtilitairesGestionDeProfils.Enabled = False

        ' en fonction de la version achetée. Si existence de l'option de changement de profil....

        If TurboDLL.General.gblnGestionDesProfilsActivee = False Then
            ' Without profile management, profile switching and the parapheur and smartphone
            ' settings are hidden entirely, not just disabled.
            gfrmMainForm.bbiMainMenuUtilitairesChangementDeProfilUtilisateur.Links(0).Visible = False
            gfrmMainForm.bbiParametrageParapheur.Visibility = BarItemVisibility.Never
            gfrmMainForm.bbiParametrageSmartphones.Visibility = BarItemVisibility.Never
        Else
            gfrmMainForm.bbiMainMenuUtilitairesChangementDeProfilUtilisateur.Links(0).Visible = True
            ' IIf returns Object, so Option Strict Off is needed for the implicit conversion to
            ' BarItemVisibility. Each item is shown only if its serial flag is set.
            gfrmMainForm.bbiParametrageParapheur.Visibility = IIf(AccesModules.AccesModule.NumeroSerie.Parapheur = True, BarItemVisibility.Always, BarItemVisibility.Never)
            gfrmMainForm.bbiParametrageSmartphones.Visibility = IIf(AccesModules.AccesModule.NumeroSerie.TSS = True, BarItemVisibility.Always, BarItemVisibility.Never)

            ' Both items start disabled even when visible. Only the start page case re-enables
            ' them, and only for an administrator profile.
            gfrmMainForm.bbiParametrageParapheur.Enabled = False
            gfrmMainForm.bbiParametrageSmartphones.Enabled = False

            gfrmMainForm.bbiMainMenuUtilitairesChangementDeProfilUtilisateur.Enabled = False

        End If

        '""Conversion bénéficiaires domestiques ou européens en en besa sct
        If AccesModules.AccesModule.NumeroSerie.SEPACreditTransfert = True AndAlso UCase(TurboDLL.General.DeCrypter(ConfigXMLSe.GESTION_DES_PROFILS)) = "NON" Then
            gfrmMainForm.bbiMainMenuUtilitairesConversionDesBeneficiairesEnEurovirementSepa.Enabled = True
        ElseIf AccesModules.AccesModule.NumeroSerie.SEPACreditTransfert = True AndAlso UCase(TurboDLL.General.DeCrypter(ConfigXMLSe.GESTION_DES_PROFILS)) = "OUI" Then
            If AccesModules.AccesModule.Profil.SEPACreditTransfert Then
                gfrmMainForm.bbiMainMenuUtilitairesConversionDesBeneficiairesEnEurovirementSepa.Enabled = True
            Else
                gfrmMainForm.bbiMainMenuUtilitairesConversionDesBeneficiairesEnEurovirementSepa.Enabled = False
            End If
        Else
            gfrmMainForm.bbiMainMenuUtilitairesConversionDesBeneficiairesEnEurovirementSepa.Enabled = False
        End If

        '' Menu : Turbo-rating

        ' Si accès au module Turbo Rating :
        If TurboDLL.General.gblnAccessCoface = True Then
            ' The whole rating submenu is shown or hidden through its first link, according to
            ' gblnAccessCoface.
            gfrmMainForm.bsiMainMenuTurboRating.Links(0).Visible = True
        Else
            gfrmMainForm.bsiMainMenuTurboRating.Links(0).Visible = False
        End If
        ' All three rating entries start disabled. The portfolio and start page cases are the only
        ' places in this method that enable any of them.
        gfrmMainForm.bbiMainMenuTurboRatingConfigurationTurboRating.Enabled = False
        gfrmMainForm.bbiMainMenuTurboRatingSirenisationDesTires.Enabled = False
        gfrmMainForm.bbiMainMenuTurboRatingListeDesOperationsFiltrees.Enabled = False

        ' Si Accès à la fonction permettant de paramétrer "l'intégration des ecritures comptables"
        If AccesModules.AccesModule.NumeroSerie.Rapprochement = False Then
            gfrmMainForm.bbiParametrageIntegrationEcrituresComptables.Enabled = False
        Else
            gfrmMainForm.bbiParametrageIntegrationEcrituresComptables.Enabled = True
        End If

        ' Changing the serial number is disabled by default. Only the start page case enables it,
        ' for administrators or when profiles are off.
        gfrmMainForm.bbiMainMenuAideChangementNumSerie.Enabled = False

        If AccesModules.AccesModule.NumeroSerie.ConvertisseurSCT = True OrElse AccesModules.AccesModule.NumeroSerie.ConvertisseurSDD = True Then
            ' "MAJ du Menu Utilitaires : Derniers rapports de conversion
            gfrmMainForm.bbiMainMenuUtilitairesDerniersRapportsConversion.Links(0).Visible = True
        Else
            gfrmMainForm.bbiMainMenuUtilitairesDerniersRapportsConversion.Links(0).Visible = False
        End If
        ' The item is enabled under the same condition that makes it visible just above, so a
        ' hidden item is never left enabled by this line.
        gfrmMainForm.bbiMainMenuUtilitairesDerniersRapportsConversion.Enabled = IIf(AccesModules.AccesModule.NumeroSerie.ConvertisseurSCT = True OrElse AccesModules.AccesModule.NumeroSerie.ConvertisseurSDD = True, True, False)

        ' Any exception in this block is swallowed. Items keep whatever state they had reached
        ' when it was thrown.
        Try
            Select Case TurboDLL.General.gstrModuleSelectionne
                Case AccesModules.ListeModule.ModulePortefeuille.ValeurModule()
                    ' "Gestion de Coface Rating
                    If TurboDLL.General.gblnAccessCoface = True Then
                        gfrmMainForm.bbiMainMenuTurboRatingConfigurationTurboRating.Enabled = False
                        gfrmMainForm.bbiMainMenuTurboRatingSirenisationDesTires.Enabled = False

                        If gintActiverCofaceRating = 1 And gblnDroitsManagerRisque = True Then
                            gfrmMainForm.bbiMainMenuTurboRatingListeDesOperationsFiltrees.Enabled = True
                        Else
                            gfrmMainForm.bbiMainMenuTurboRatingListeDesOperationsFiltrees.Enabled = False
                        End If
                    End If

                    '"Virement
                    '"VIREUR
                    '"SCT
                Case AccesModules.ListeModule.ModuleVirement.ValeurModule(), AccesModules.ListeModule.ModuleVIREUR.ValeurModule(), AccesModules.ListeModule.ModulePrelevement.ValeurModule(), AccesModules.ListeModule.ModuleSEPACreditTransfert.ValeurModule()

                ' These three relevé utilities are enabled only while the relevé module is
                ' selected. Two of them take the database lock when clicked.
                Case AccesModules.ListeModule.ModuleReleve.ValeurModule()
                    ' "Initialisation des comptes bancaires
                    gfrmMainForm.bbiMainMenuUtilitairesInitialisationDesComptesBancaires.Enabled = True

                    ' "Remise a disposition
                    gfrmMainForm.bbiMainMenuUtilitairesRemiseDispo.Enabled = True

                    ' "Control de cohérence
                    gfrmMainForm.bbiMainMenuUtilitairesControlCoherence.Enabled = True
                    '"Transmission
                Case AccesModules.ListeModule.ModuleTransmission.ValeurModule()
                    ' "Menu Parametrage : paramétrage de la communication
                    gfrmMainForm.bbiMainMenuParametragesParametrageCommunication.Enabled = True

                Case AccesModules.ListeModule.ModuleSociete.ValeurModule()
                    ' Conversion is allowed if either domestic transfer or SEPA credit transfer is
                    ' granted. The serial number is checked first, then the profile when profiles
                    ' are active.
                    If AccesModules.AccesModule.NumeroSerie.Virement = False AndAlso AccesModules.AccesModule.NumeroSerie.SEPACreditTransfert = False Then
                        gfrmMainForm.bbiMainMenuUtilitairesConversionDesSocieteesEnBeneficiaires.Enabled = False
                    ElseIf AccesModules.AccesModule.Profil.Virement = False And AccesModules.AccesModule.Profil.SEPACreditTransfert = False And TurboDLL.General.gblnGestionDesProfilsActivee = True Then
                        gfrmMainForm.bbiMainMenuUtilitairesConversionDesSocieteesEnBeneficiaires.Enabled = False
                    Else
                        gfrmMainForm.bbiMainMenuUtilitairesConversionDesSocieteesEnBeneficiaires.Enabled = True
                    End If

                Case AccesModules.ListeModule.ModulePageDemarrage.ValeurModule()
                    ' "Menu Fichier
                    gfrmMainForm.bbiMainMenuFichiersImpression.Enabled = False

                    ' "Menu utilitaire
                    gfrmMainForm.bbiMainMenuUtilitairesSauvegardeEtRestauration.Enabled = True
                    gfrmMainForm.bbiMainMenuUtilitairesReorganisationDesBasesDeDonnees.Enabled = True
                    gfrmMainForm.bbiMainMenuUtilitairesImportationsEtExportations.Enabled = True
                    gfrmMainForm.bbiMainMenuUtilitairesConversionDesOperationsBancaires.Enabled = True
                    gfrmMainForm.bbiMainMenuUtilitairesChangementDeProfilUtilisateur.Enabled = True

                    ' Parapheur and smartphone settings follow the administrator flag. Visibility
                    ' was already decided above from the serial number.
                    gfrmMainForm.bbiParametrageParapheur.Enabled = gblnProfilEnCoursAdministrateur

                    gfrmMainForm.bbiParametrageSmartphones.Enabled = gblnProfilEnCoursAdministrateur
                    ' Menu Turbo-Rating : Sirenisation de tiers
                    gfrmMainForm.bbiMainMenuTurboRatingSirenisationDesTires.Enabled = True

                    ' Si le profil en cours est "Administrateur" ou que l'utilisateur n'a pas choisi le profil Administrateur
                    If gblnProfilEnCoursAdministrateur = True OrElse TurboDLL.General.gblnGestionDesProfilsActivee = False Then

                        gfrmMainForm.bsiMainMenuParametrages.Enabled = True

                        If gblnProfilEnCoursAdministrateur = True Then

                            ' Accès à la fenêtre de parametrage de la société
                            If AccesModules.AccesModule.Profil.Societe = True Then
                                gfrmMainForm.bbiMainMenuParametragesSociete.Enabled = True
                            Else
                                gfrmMainForm.bbiMainMenuParametragesSociete.Enabled = False
                            End If

                        End If

                        ' Accès aux 2 autres entrées du Menu Paramètre
                        gfrmMainForm.bbiMainMenuParametragesParametrageGeneral.Enabled = True
                        gfrmMainForm.bbiMainMenuParametragesParametrageCommunication.Enabled = True

                        ' Accès à la gestion des profils utilisateurs
                        gfrmMainForm.bbiMainMenuUtilitairesGestionDeProfils.Enabled = True
                        gfrmMainForm.bbiMainMenuAideChangementNumSerie.Enabled = True

                    Else

                        ' gblnAccesParametrageAdmin True disables the whole settings submenu for a
                        ' non-administrator. Otherwise it stays enabled with the Société entry
                        ' controlled by the profile.
                        If gblnAccesParametrageAdmin = True Then
                            ' si l'utilisateur connecté est un simple utilisateur qui n'a pas accès à la fenêtre 'Gestion des changements de profil utilisateur'
                            gfrmMainForm.bsiMainMenuParametrages.Enabled = False
                        Else
                            gfrmMainForm.bsiMainMenuParametrages.Enabled = True
                            ' Accès à la fenêtre de parametrage de la société
                            If AccesModules.AccesModule.Profil.Societe = True Then
                                gfrmMainForm.bbiMainMenuParametragesSociete.Enabled = True
                            Else
                                gfrmMainForm.bbiMainMenuParametragesSociete.Enabled = False
                            End If

                            gfrmMainForm.bbiMainMenuParametragesParametrageGeneral.Enabled = True
                            gfrmMainForm.bbiMainMenuParametragesParametrageCommunication.Enabled = True

                        End If

                        ' Non-administrators with profiles active never get profile management or
                        ' serial number change.
                        gfrmMainForm.bbiMainMenuUtilitairesGestionDeProfils.Enabled = False
                        gfrmMainForm.bbiMainMenuAideChangementNumSerie.Enabled = False

                    End If

                    If TurboDLL.General.gblnAccessCoface = True Then
                        ' Rating configuration is open when profiles are off or the user has risk
                        ' manager rights. Otherwise, with profiles on, it stays disabled.
                        If TurboDLL.General.gblnGestionDesProfilsActivee = False Or gblnDroitsManagerRisque = True Then
                            gfrmMainForm.bbiMainMenuTurboRatingConfigurationTurboRating.Enabled = True
                        ElseIf TurboDLL.General.gblnGestionDesProfilsActivee = True Then
                            gfrmMainForm.bbiMainMenuTurboRatingConfigurationTurboRating.Enabled = False
                        End If

                        If gintActiverCofaceRating = 1 Then
                            gfrmMainForm.bbiMainMenuTurboRatingSirenisationDesTires.Enabled = True
                        Else
                            gfrmMainForm.bbiMainMenuTurboRatingSirenisationDesTires.Enabled = False
                        End If

                        If gintActiverCofaceRating = 1 AndAlso gblnDroitsManagerRisque = True Then
                            gfrmMainForm.bbiMainMenuTurboRatingListeDesOperationsFiltrees.Enabled = True
                        Else
                            gfrmMainForm.bbiMainMenuTurboRatingListeDesOperationsFiltrees.Enabled = False
                        End If
                    End If
            End Select
        Catch ex As Exception
        End Try

        ' Kept in a separate Try, so any failure in the Select Case above does not stop the
        ' treasury settings from being applied.
        Try

            gfrmMainForm.bbiParametrageTresorerie.Links(0).Visible = True

            ' si accès au paramétrage de rapprochement (selon numéro de série)
            gfrmMainForm.bbiParametrageTresorerieParamRappro.Links(0).Visible = AccesModules.AccesModule.NumeroSerie.Rapprochement
            ' si accès au paramétrage des OPCVM selon le valcor
            gfrmMainForm.bbiParametrageTresorerieParamOPCVM.Links(0).Visible = AccesModules.AccesModule.NumeroSerie.Placement_OPCVM

        Catch ex As Exception

        End Try


        ' Assigned again after both Try blocks, so the EBICS entry follows the serial flag
        ' whatever happened above.
        gfrmMainForm.bbiMainMenuParametragesGestionCertificatsEBICS.Enabled = AccesModules.AccesModule.NumeroSerie.EBICS


    End Sub

    ''' <summary>
    ''' Returns Nothing every time; no menu object is built.
    ''' </summary>
    Public Function MenuRecupererMenu() As MainMenu
        Return Nothing
    End Function

End Module
