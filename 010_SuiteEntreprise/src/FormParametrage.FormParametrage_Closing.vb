' Saves the settings form when it closes, and also holds the three folder-picker buttons that fill
' path fields the save uses. On closing, it first decides whether to save: either the dialog
' result is OK, or it is Cancel, fields were modified and the user answers Yes. It then validates
' mandatory fields and paths, and any failure sets e.Cancel so the form stays open. On success it
' copies control values into shared globals of General and BaseDeDonnees and writes many keys
' through a GestionFichierIni instance. It also writes one PARAM_DIVERS row in the SEPA direct
' debit database, may reopen the databases, serializes an XML configuration and can show a restart
' message.
Imports System.IO
Imports System.Data.SqlClient
Imports Microsoft.VisualBasic.FileIO
Imports DevExpress.XtraEditors
Imports TurboDLL.General
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.GestionDesFichiersIni
Imports TurboDLL.AccesModules.AlertesModule
Imports TurboDLL.AccesModules

Partial Public Class FormParametrage
    Inherits XtraForm

    ''' <summary>
    ''' Runs for every FormClosing; only a DialogResult of OK or Cancel can lead to saving, and any
    ''' other result leaves blnEnregistrer False so the form closes without writing anything.
    ''' </summary>
    Private Sub FormParametrage_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.FormClosing
        ' The hint is hidden before any branching, so no tooltip is left showing whether the close
        ' goes ahead or is cancelled below.
        ToolTipController1.HideHint()

        ' Single switch for the whole save block; it is set only by OK or by a Yes answer to the
        ' modification question.
        Dim blnEnregistrer As Boolean = False

        If Me.DialogResult = System.Windows.Forms.DialogResult.OK Then
            blnEnregistrer = True
        ElseIf Me.DialogResult = System.Windows.Forms.DialogResult.Cancel Then
            ' A Cancel with no detected modification closes silently; the question is asked only
            ' when TestModificationChamps reports a change.
            If TestModificationChamps() Then
                ' Yes turns the cancel into a save, No closes and discards the edits, and any
                ' other answer sets e.Cancel so the user stays on the form.
                Select Case Alerte1.AlerteAfficherMessage(7200, "", "", "")
                    Case MsgBoxResult.Yes
                        blnEnregistrer = True
                    Case MsgBoxResult.No
                    Case Else
                        e.Cancel = True
                End Select
            End If
        End If

        If blnEnregistrer Then
            Dim intResult As Integer = 0

            ' TestChampsObligatoires returns 0 when the mandatory fields pass; any other value is
            ' a message code handed straight to the alert, and the form stays open.
            intResult = TestChampsObligatoires()
            If TestChampsObligatoires() <> 0 Then
                Alerte1.AlerteAfficherMessage(intResult, "", "", "")
                e.Cancel = True
            Else
                ' Paths are checked only after the mandatory fields pass, with the same
                ' convention: 0 means success and any other value is the message code to show.
                intResult = TestChemins()
                If intResult <> 0 Then
                    Alerte1.AlerteAfficherMessage(intResult, "", "", "")
                    e.Cancel = True
                Else
                    'Paramétrage du Fichier ini
                    Dim requiertRedemarrage As Boolean = False

                    ' Every EcrireINI and LireINI call below goes through this instance, bound to
                    ' strRepertoireFichier.
                    Dim IniFile As New GestionFichierIni(strRepertoireFichier)

                    General.gblnEditerBordereauSimplifie = chkEditionSimplifiee.Checked
                    General.gblnAfficherEquivalent = chkEquivalent.Checked
                    ' This setting is kept as the text "1" or "0", not as a Boolean.
                    If chkTurboUpdateAuto.Checked Then
                        General.gstrMAJAutoBPeuro = "1"
                    Else
                        General.gstrMAJAutoBPeuro = "0"
                    End If

                    ' These Integer globals take the text through implicit String to Integer
                    ' conversion, so each field must hold a whole number when the form closes.
                    TurboDLL.General.gintDureeHistorique = txtnumDureeHistorique.Text
                    General.gintDelaiSauvegarde = txtnumDelaiSauvegarde.Text
                    General.gintDelaiRappel = txtDelaiRappel.Text
                    General.gintDelaiRappelPrelAuto = txtDelaiRappelPrelAuto.Text
                    TurboDLL.General.gintDelaiRappelExpMandat = SpinEditRappelMandat.EditValue
                    General.gblnIntegrationAuto = chkIntegrationAuto.Checked
                    General.gblnForcageIntegration = chkForcageIntegration.Checked
                    General.gblnIntegrationRemiseInconnues = chkIntegRemiseInconnu.Checked
                    General.gblnSuppressionEcritureAuto = radSuppAuto.Checked
                    General.gblnEditionRapportIntegration = chkEditionRapp.Checked
                    General.gblnAfficherLibellesComp = chkLibellesComp.Checked
                    General.gblnEditionAutomatiqueReleve = chkEditionAuto.Checked
                    General.gblnEditionExtraitsVides = chkExtraitsVides.Checked
                    General.gblnSaisieAdresseObligatoire = chkSaisieAdresses.Checked
                    General.gblnGenerationAutoPrelevement = chkGenerationAuto.Checked
                    General.gblnComptsLibresActives = chkActiverCompteLibre.Checked
                    General.gblnMailDefaut = radMailDefaut.Checked
                    ' Stored as the integers 1 and 0 rather than as a Boolean, unlike the
                    ' neighbouring flags.
                    If chkGenererRemisePourAcceptation.Checked = True Then
                        General.gintGenererRemisePourAcceptation = 1
                    Else
                        General.gintGenererRemisePourAcceptation = 0
                    End If
                    If chkUltimate.Checked = True Then
                        General.gintUltimate = 1
                    Else
                        General.gintUltimate = 0
                    End If

                    If chkSCTv4.Checked = True Then
                        General.gblnActiverSCTv4 = True
                    Else
                        General.gblnActiverSCTv4 = False
                    End If

                    'Intégration Auto
                    If radIntegRemiseInactive.Checked Then
                        ' The four radio buttons map onto IntegRemiseEnum; if none is checked,
                        ' gintIntegrationRemise keeps its previous value.
                        General.gintIntegrationRemise = General.IntegRemiseEnum.Inactive
                    ElseIf radIntegRemiseManuelle.Checked Then
                        General.gintIntegrationRemise = General.IntegRemiseEnum.Manuelle
                    ElseIf radIntegRemiseAuto.Checked Then
                        General.gintIntegrationRemise = General.IntegRemiseEnum.AutoTotal
                    ElseIf radIntegRemiseSemiAuto.Checked Then
                        General.gintIntegrationRemise = General.IntegRemiseEnum.AutoRemise
                    End If

                    ' Concatenates four combo indexes as text. For example, indexes 2, 0, 1 and 1
                    ' give "2011". An index of -1 (nothing selected) or of 10 and above adds extra
                    ' characters to the string.
                    General.gstrTriBordereaux = cboTriBordereaux1.SelectedIndex & cboTriBordereauxOrdre1.SelectedIndex & cboTriBordereaux2.SelectedIndex & cboTriBordereauxOrdre2.SelectedIndex

                    General.gblnCreationEcritureDetaille = radTypeEcritureDetaille.Checked
                    General.gblnEditionDetailleeTrans = chkEditionDetailleeTrans.Checked

                    General.gblnSaisieIBANObligatoire = chkSaisieIBANobligatoire.Checked

                    ' The data path set here is compared later with strSauvCheminBases to decide
                    ' whether the databases must be reopened.
                    TurboDLL.General.gstrCheminAFB = txtCheminAfb.Text.Trim
                    TurboDLL.BaseDeDonnees.gstrCheminDonnees = txtCheminBases.Text.Trim
                    TurboDLL.General.gstrCheminRemises = txtCheminRemises.Text.Trim

                    'System Langue
                    If TurboDLL.General.TransformeCStr(Me.cboLangues.EditValue, False, True) = "FRA" AndAlso General.gstrLangueUtilisee <> "FRA" Then
                        ' PaquetMAJ.exe is launched hidden, without waiting for it to finish. This
                        ' happens only when switching to FRA from another language and when the
                        ' program sits in the application folder.
                        If File.Exists(Path.Combine(My.Application.Info.DirectoryPath, "PaquetMAJ.exe")) Then
                            Shell(Path.Combine(My.Application.Info.DirectoryPath, "PaquetMAJ.exe"), AppWinStyle.Hide, False, -1)
                        End If
                    End If

                    ' This comparison must run before the next assignment overwrites
                    ' gstrLangueUtilisee; otherwise the change flag would always be False.
                    If General.gstrLangueUtilisee <> Me.cboLangues.EditValue.ToString Then
                        General.gblnChangementLangue = True
                    Else
                        General.gblnChangementLangue = False
                    End If

                    General.gstrLangueUtilisee = Me.cboLangues.EditValue

                    'Modules
                    If blnRemplirComboModules = False Then
                        ' When blnRemplirComboModules is True, these four module codes keep their
                        ' previous values.
                        General.gstrCodeEco = Me.cboEco.SelectedValue
                        General.gstrCodeFrais = Me.cboFrais.SelectedValue
                        General.gstrModeReg = Me.cboModeReg.SelectedValue
                        General.gstrIndiceDebitRemise = Me.cboIndiceRemise.SelectedValue
                    End If

                    'Société par défaut
                    If donnees(34) <> TurboDLL.General.TransformeCStr(Me.cboSocDefaut.SelectedValue, False, True) Then
                        ' The default company is reassigned only when the combo value, normalised
                        ' by TransformeCStr, differs from the value held in donnees(34).
                        General.gintSocieteParDefautBPEuro = Me.cboSocDefaut.SelectedValue
                    End If

                    'MEDIA
                    Dim cheminSauvegarde As String = ""

                    If chkSauvegarde.Checked Then
                        ' When backup is unchecked, cheminSauvegarde stays empty, so
                        ' EcrireFichierIniBpeuro receives an empty backup path.
                        cheminSauvegarde = txtCheminSauvegarde.Text.Trim
                    End If

                    ' The first argument of EcrireFichierIniBpeuro selects teletransmission (True,
                    ' with its path and scenario) or disquette (False, with its path).
                    ' gintMediaUtilise is set to match.
                    If radTeletransmission.Checked Then
                        General.gstrScenarioDefaut = Me.txtScenario.Text
                        Call General.EcrireFichierIniBpeuro(True, txtCheminTeletrans.Text.Trim, cheminSauvegarde)
                        General.gintMediaUtilise = General.MediaEnum.Teletransmission
                    Else
                        Call General.EcrireFichierIniBpeuro(False, Me.txtCheminDisquette.Text.Trim, cheminSauvegarde)
                        General.gintMediaUtilise = General.MediaEnum.Disquette
                    End If

                    'Nouveaux parametres (10/06/11)
                    If chkAfficherLesOpe.Checked Then
                        ' These keys use "1" or "0", while others below use "TRUE" or "FALSE",
                        ' "True" or "False", or pass the Boolean itself. Whatever reads each key
                        ' must expect that key's own format.
                        IniFile.EcrireINI("TRANSMISSION", "AfficherOperations", "1")
                    Else
                        IniFile.EcrireINI("TRANSMISSION", "AfficherOperations", "0")
                    End If

                    If chkAfficherCheminComplet.Checked Then
                        IniFile.EcrireINI("TRANSMISSION", "AfficherCheminComplet", "1")
                    Else
                        IniFile.EcrireINI("TRANSMISSION", "AfficherCheminComplet", "0")
                    End If

                    IniFile.EcrireINI("TRANSMISSION", "BoiteEnvoiAsync", CheckEditBoiteEnvoiAsynchrone.Checked)

                    'Gestion conflit remise dans la MAJ
                    IniFile.EcrireINI("TRANSMISSION", "SiConflitRemise", ComboBoxEditConflitRemise.Properties.Items.IndexOf(ComboBoxEditConflitRemise.EditValue))

                    'Code BIC
                    IniFile.EcrireINI("GENERAL", "EmpecherSaisieBicIncoherent", CheckEditEmpecherCodeBicIncoherent.Checked)

                    'Compte Libre
                    If chkActiverCompteLibre.Checked Then
                        IniFile.EcrireINI("GENERAL", "CompteLibre", "True")
                    Else
                        IniFile.EcrireINI("GENERAL", "CompteLibre", "False")
                    End If

                    'Code bloquant
                    If CheckEditCodeBloquant.Checked Then
                        IniFile.EcrireINI("GENERAL", "CodeBloquant", "TRUE")
                    Else
                        IniFile.EcrireINI("GENERAL", "CodeBloquant", "FALSE")
                    End If

                    'Rapprochement automatique 
                    If radRapprochement.Checked Then
                        IniFile.EcrireINI("RELEVES", "RapprochementAuto", "TRUE")
                        General.gblnRapprochementAuto = True
                    Else
                        IniFile.EcrireINI("RELEVES", "RapprochementAuto", "FALSE")
                        General.gblnRapprochementAuto = False
                    End If

                    'Conversion comptabilisation
                    Dim comptabilisationSCT As String = String.Empty
                    ' Maps indexes 0, 1 and 2 to names; any other index, such as -1 for no
                    ' selection, leaves an empty string, which is still written.
                    Select Case cboSCTComptabilisation.SelectedIndex
                        Case 0
                            comptabilisationSCT = "NonSpecifiee"
                        Case 1
                            comptabilisationSCT = "Globale"
                        Case 2
                            comptabilisationSCT = "Unitaire"
                    End Select
                    IniFile.EcrireINI("SCT", "Comptabilisation", comptabilisationSCT)

                    'Conversion automatique SDD
                    IniFile.EcrireINI("GENERAL", "Conv160", CheckEditConv160.Checked)
                    IniFile.EcrireINI("GENERAL", "Conv320", CheckEditConv320.Checked)
                    IniFile.EcrireINI("GENERAL", "ConvAVP", CheckEditConvAVP.Checked)
                    IniFile.EcrireINI("GENERAL", "BloquerCreationMandats", CheckEditConvAVPInsererNouveauxMandats.Checked)
                    IniFile.EcrireINI("GENERAL", "SupprimerExtensionFichierCree", chkSupprimerExtension.Checked)

                    IniFile.EcrireINI("GENERAL", "RapprocherRUMAvecComptesBancaire", CheckEditConvAVPRapprocherRUMavecComptesBancairesUniquement.Checked)
                    IniFile.EcrireINI("GENERAL", "DateFinMigration", deDateFinMigration.EditValue)

                    ' The globals mirror the ini keys just written, so the running session sees
                    ' the change without rereading the file.
                    General.gblnConversionAutomatique160 = CheckEditConv160.Checked
                    General.gblnConversionAutomatique320 = CheckEditConv320.Checked
                    General.gblnConversionAutomatiqueAVP = CheckEditConvAVP.Checked

                    'Correction RUM
                    TurboDLL.General.SDDsetGenerationRUMPersonnalisee(CheckEditRefMan.Checked)

                    IniFile.EcrireINI("GENERAL", "AfficherRapportConversion", CheckEditAfficherRapportConversion.Checked)

                    'Correction Bic / Iban automatique
                    IniFile.EcrireINI("GENERAL", "CorrectionBicIbanAutomatique", CheckEditCorrectionAutomatique.Checked)
                    General.gblnCorrectionBicIbanAutomatique = CheckEditCorrectionAutomatique.Checked

                    IniFile.EcrireINI("GENERAL", "AfficherRapportCorrection", CheckEditRapportCorrection.Checked)
                    'Gestion suppression des écritures autorisees ou non
                    IniFile.EcrireINI("GENERAL", "SuppressionEcrituresAutorisees", chkSupprimerLesEcritures.Checked)

                    IniFile.EcrireINI("GENERAL", "AfficherCodeDansBordereau", chkEditionCodeBenef.Checked)

                    'Code Opération
                    IniFile.EcrireINI("RELEVES", "UtiliserCodeOpe", CheckEditAfficherCodeOpe.Checked)
                    General.gblnUtiliseCodeOperationEtLibelle = CheckEditAfficherCodeOpe.Checked

                    'MAJ cours devises
                    IniFile.EcrireINI("GENERAL", "CoursDeviseAuto", CheckEditMajAutoCoursDevises.Checked)

                    'libelle code opération dans l'édition
                    IniFile.EcrireINI("RELEVES", "LibelleCodeOpeDansEdition", CheckEditLibelleCodeOpeDansImpression.Checked)
                    General.gblnUtiliseCodeOperationDansEdition = CheckEditLibelleCodeOpeDansImpression.Checked

                    IniFile.EcrireINI("RELEVES", "EcritureNonAffectees", chkAutoriserEcrituresNonAffectees.Checked)
                    General.gblnUtiliserEcritureNonAffectees = chkAutoriserEcrituresNonAffectees.Checked

                    'relevés = empecher la création de remise d'intégration depuis un releve CAMT
                    IniFile.EcrireINI("RELEVES", "EmpecherCreationRemiseIntegrationCAMT", chkEmpecherCreationRemiseIntegrationCAMT.Checked)

                    'gestion des écritures comptables : automatiser reprise des écritures comptables
                    IniFile.EcrireINI("RELEVES", "AutomatiserIntegrationEcrituresComptables", chkECAutomatiserIntegrationEcrituresComptables.Checked)
                    General.gblnDeclencherAutomatisationIntegrationEcrituresComptables = chkECAutomatiserIntegrationEcrituresComptables.Checked

                    'gestion des écritures comptables : accepter automatiquement les propositions de rapprochements
                    IniFile.EcrireINI("RELEVES", "ValiderAutoPropositionIntegration", chkECValiderPropositionIntegration.Checked)
                    General.gblnAccepterAutomatiquementPropositionIntegrationEcrituresComptables = chkECValiderPropositionIntegration.Checked

                    'gestion des écritures comptables : proposer dans l'intégration de reprendre les écritures antérieures aux évènements J
                    IniFile.EcrireINI("RELEVES", "EcrituresComptablesIntegrerEcrituresAnterieuresAJ", chkECIntegrerEcrituresAnterieuresAJ.Checked)

                    'Gestion taille max transmission
                    IniFile.EcrireINI("GENERAL", "TailleFichierMaxTransmission", TxtTailleFichierMaxTransmission.Text)
                    ' The raw text is written to the ini first and then converted with CLng, which
                    ' raises an exception for empty or non-numeric text.
                    General.gintTailleFichierMaxTransmission = CLng(TxtTailleFichierMaxTransmission.Text)

                    If requiertRedemarrage = False Then
                        ' Reads the previous mode, defaulting to "1" when the key is missing. For
                        ' example, a stored 1 and a newly selected index 0 set requiertRedemarrage
                        ' to True.
                        requiertRedemarrage = (Me.cbeModeVisualisation.SelectedIndex <> CDbl(IniFile.LireINI("Releves", "ModeVisualisationTableauTresorerie", "1")))
                    End If
                    ' The write must follow the read above; reversing the two would compare the
                    ' new value with itself and never flag a restart.
                    IniFile.EcrireINI("Releves", "ModeVisualisationTableauTresorerie", Me.cbeModeVisualisation.SelectedIndex)


                    '   Gestion des comportements du controle des BBAN et IBAN avant envoi
                    IniFile.EcrireINI("Transmission", "ControleBbanIbanAvantEnvoi", ceControleBbanIbanAvantEnvoi.Checked)
                    ' The behaviour is stored as the combo's SelectedIndex, so the meaning of each
                    ' number follows the order of the combo items.
                    IniFile.EcrireINI("Transmission", "ComportementControleBbanIban", Me.cbeComportementControleBBan.SelectedIndex)
                    IniFile.EcrireINI("Transmission", "ControleBbanIbanRapportSiErreur", ceControleBbanIbanAfficherRapport.Checked)

                    '   Gestion de l'analyse du fichier a l'import
                    IniFile.EcrireINI("GENERAL", "AnalyseRapideFichier", CheckEditUtiliserAnalyseFichierRapide.Checked)
                    IniFile.EcrireINI("GENERAL", "PoserQuestionEditionRemiseLorsCreation", CheckEditProposerEditionBordereauRemise.Checked)

                    General.gblnPoserQuestionEditonBordereauLorsCreation = CheckEditProposerEditionBordereauRemise.Checked
                    General.gblnAnalyseRapideFichier = CheckEditUtiliserAnalyseFichierRapide.Checked
                    ' The same checkbox also sets gblnUseHashRapide, so the two fast-analysis
                    ' flags always end up equal.
                    TurboDLL.General.gblnUseHashRapide = CheckEditUtiliserAnalyseFichierRapide.Checked

                    '   Gestion du controle du bic et de l'iban avant creation de la remise
                    General.gblnControleBicIbanCreationRemise = CheckEditControleBicIbanCreationRemise.Checked

                    IniFile.EcrireINI("GENERAL", "ControleBicIbanCreationRemise", CheckEditControleBicIbanCreationRemise.Checked)
                    IniFile.EcrireINI("GENERAL", "PasRenommageCamt54Origine", CheckEditPasRenommageCamt54Origine.Checked)

                    'test camt054
                    IniFile.EcrireINI("TRESORERIE", "ChoixIntegrationEcriture", If(radEcritureUnitaire.Checked = False, "0", "1"))

                    IniFile.EcrireINI("GENERAL", "ConvAutoCamt54", ceConversionAutoCamt54.Checked)
                    General.gblnConversionAutomatiqueCamt54 = ceConversionAutoCamt54.Checked

                    IniFile.EcrireINI("GENERAL", "EditerCourriersNotification", ceEditerLettresNotificationsSDD.Checked)
                    General.gblnEditerLettresNotification = ceEditerLettresNotificationsSDD.Checked

                    IniFile.EcrireINI("GENERAL", "SauvegarderMontants", chkSauvegarderMontants.Checked.ToString())

                    ' DossierArchivage carries either the folder path or the literal "False", so
                    ' one key serves as both the switch and the path.
                    If chkArchivageReleves.Checked Then
                        IniFile.EcrireINI("RELEVES", "DossierArchivage", Me.beDossierDArchivage.Text)
                    Else
                        IniFile.EcrireINI("RELEVES", "DossierArchivage", "False")
                    End If

                    If rbIntegrationReleve_Renommer.Checked Then
                        IniFile.EcrireINI("RELEVES", "RenommerEtHorodater", "Renommer")
                    Else
                        IniFile.EcrireINI("RELEVES", "RenommerEtHorodater", "RenommerEtHorodater")
                    End If

                    '------------------
                    'MODULE SEPAmail
                    '------------------
                    'Date Expiration du message SEPAmail
                    If AccesModule.NumeroSerie.SEPAmailRUBIS Then
                        If DateExpiration.Checked Then
                            ' Convert.ToInt32 raises an exception for non-numeric text. Zero or
                            ' negative counts are stored as "0", the same value written when the
                            ' option is unchecked.
                            If Convert.ToInt32(NbJours.Text) > 0 Then
                                IniFile.EcrireINI("SEPAmail", "DateExpiration", NbJours.Text)
                            Else
                                IniFile.EcrireINI("SEPAmail", "DateExpiration", "0")
                            End If
                        Else
                            IniFile.EcrireINI("SEPAmail", "DateExpiration", "0")
                        End If
                        'Paiement Immédiat accepté
                        If PaiemImmAcc.Checked Then
                            IniFile.EcrireINI("SEPAmail", "PaiementImmAccepte", "TRUE")
                        Else
                            IniFile.EcrireINI("SEPAmail", "PaiementImmAccepte", "FALSE")
                        End If
                        'Modification du paiement acceptée
                        If ModPaimentAcc.Checked Then
                            IniFile.EcrireINI("SEPAmail", "ModifPaiementAcceptee", "TRUE")
                        Else
                            IniFile.EcrireINI("SEPAmail", "ModifPaiementAcceptee", "FALSE")
                        End If
                        'Intégration automatique
                        IniFile.EcrireINI("SEPAmail", "IntegrationAuto", chkSMRIntegrationAutomatique.Checked.ToString())
                        'Afficher le rapport d'intégration
                        IniFile.EcrireINI("SEPAmail", "AfficherRapport", chkSMRAfficherRapportApresIntegrationAutomatique.Checked.ToString())
                        'Archivage des Reports
                        If chkSMRArchiverReports.Checked = True AndAlso TurboDLL.General.IsEmpty(Me.beSMRDossierArchivage.Text, True) = False Then
                            IniFile.EcrireINI("SEPAmail", "ArchiverReports", chkSMRArchiverReports.Checked.ToString())
                            'Dossier d'archivage des Reports
                            IniFile.EcrireINI("SEPAmail", "DossierArchivage", Me.beSMRDossierArchivage.Text.ToString())
                        Else
                            IniFile.EcrireINI("SEPAmail", "ArchiverReports", False)
                            IniFile.EcrireINI("SEPAmail", "DossierArchivage", "")
                        End If
                    End If


                    '-------------------
                    'MODULE SWIFT
                    '-------------------
                    If AccesModule.NumeroSerie.OperationSwift Then
                        ' The bank code table key is written only when the serial number enables
                        ' OperationSwift.
                        IniFile.EcrireINI("RFT", "TABLECODEBANQUE", txtTABLECODEBANQUEMT101.Text)
                    End If

                    ' The connection string is saved exactly as typed; the one used at run time is
                    ' rebuilt below with other credentials.
                    IniFile.EcrireINI("SQL", "ConnectionString", SQLServer_txtConnectionString.Text)
                    ' Collects the database codes to host on SQL Server. For example, LOG and
                    ' Releves checked give "SE_LOGW,SE_RELW", and no checked boxes give an empty
                    ' value.
                    Dim ListeBdd = New List(Of String)
                    If SQLServer_chkLOG.Checked = True Then
                        ListeBdd.Add("SE_LOGW")
                    End If
                    If SQLServer_chkReleves.Checked = True Then
                        ListeBdd.Add("SE_RELW")
                    End If
                    If SQLServer_chkVALNOTRA.Checked = True Then
                        ListeBdd.Add("SE_TSS")
                    End If
                    If SQLServer_chkMandatsNum.Checked = True Then
                        ListeBdd.Add("SE_MANDATS")
                    End If

                    IniFile.EcrireINI("SQL", "ListeBdd", String.Join(",", ListeBdd.ToArray()))
                    ' Empty text clears the runtime connection string. Otherwise
                    ' SqlConnectionStringBuilder parses the text, which raises ArgumentException
                    ' if malformed, and replaces the user ID and password before the result is
                    ' stored globally.
                    If String.IsNullOrEmpty(SQLServer_txtConnectionString.Text) Then
                        TurboDLL.BaseDeDonnees.gstrConnectionString = ""
                    Else
                        Dim builder = New SqlConnectionStringBuilder(SQLServer_txtConnectionString.Text)
                        builder.UserID = "sa"
                        builder.Password = TurboDLL.General.getBddPassSQLServer()

                        TurboDLL.BaseDeDonnees.gstrConnectionString = builder.ToString()
                    End If

                    ' The global receives this same list instance, not a copy.
                    TurboDLL.BaseDeDonnees.glstBddSql = ListeBdd

                    ' Works as an upsert: when no CONV_NOUVEAU_COMPTE row exists (Nothing), one is
                    ' inserted; otherwise the row is updated. The value is the combo's
                    ' SelectedIndex written as text.
                    Dim row = RecupererDonneesDataRow("SELECT * FROM PARAM_DIVERS WHERE NOM_PARAM = 'CONV_NOUVEAU_COMPTE'", ListeModule.ModuleSEPADebitDirect.BDD(), Nothing, True, -1, Nothing, Nothing)
                    If row Is Nothing Then
                        ExecuterRequete(String.Format("INSERT INTO PARAM_DIVERS (NOM_PARAM, VALEUR_PARAM) VALUES ('CONV_NOUVEAU_COMPTE','{0}')", cbeConvSDDConflitNouveauCompte.SelectedIndex), ListeModule.ModuleSEPADebitDirect.BDD(), True, Nothing, True, -1, Nothing)
                    Else
                        ExecuterRequete(String.Format("UPDATE PARAM_DIVERS SET VALEUR_PARAM = '{0}' WHERE NOM_PARAM = 'CONV_NOUVEAU_COMPTE'", cbeConvSDDConflitNouveauCompte.SelectedIndex), ListeModule.ModuleSEPADebitDirect.BDD(), True, Nothing, True, -1, Nothing)
                    End If

                    ' When the data path changed, the user's company connection is released, the
                    ' databases are closed and reopened in read/write mode, and the connection is
                    ' released again.
                    If TurboDLL.BaseDeDonnees.gstrCheminDonnees <> strSauvCheminBases Then
                        ConnexionLiberrerSociete(TurboDLL.General.gintIdUtilisateur)
                        FermetureBasesDeDonnees()
                        OuvertureBasesDeDonnees(ADODB.ConnectModeEnum.adModeReadWrite, False)
                        ConnexionLiberrerSociete(TurboDLL.General.gintIdUtilisateur)
                    End If

                    'Utilisation config partagé
                    If chkConfigXML.Checked <> CBool(donnees(43)) OrElse txtCheminConfigXML.Text <> donnees(44) Then
                        If chkConfigXML.Checked = True Then
                            ConfigXMLLocal.PARTAGE_CONFIG = TurboDLL.General.Crypter("oui")
                            ConfigXMLLocal.CONFIG_PATH = txtCheminConfigXML.Text
                            ConfigXMLLocal.Serialize()
                        Else
                            ConfigXMLLocal.PARTAGE_CONFIG = TurboDLL.General.Crypter("non")
                            ConfigXMLLocal.CONFIG_PATH = Nothing
                            ConfigXMLLocal.Serialize()
                        End If

                        Alerte1.AlerteAfficherMessage(5912, "", "", "")
                        ' Clearing the flag here means the shared-config message replaces the
                        ' restart message, so at most one of the two is shown.
                        requiertRedemarrage = False
                    Else
                        TurboDLL.GestionFichierXML.ConfigXMLSe.Serialize(Nothing, True)
                    End If

                    If requiertRedemarrage Then
                        ' Reached only when the visualisation mode changed and the shared-config
                        ' branch above did not run.
                        Alerte1.AlerteAfficherMessage(59301, "", "", "")
                    End If
                End If
            End If
        End If
    End Sub



    ''' <summary>
    ''' The single FolderBrowserDialog is shared by three buttons, so each handler resets
    ''' SelectedPath and Description every time. The dialog opens on the current text, and only OK
    ''' replaces it. The chosen path is used on closing only when chkSauvegarde is checked.
    ''' </summary>
    Private Sub btnCheminSauvegarde_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCheminSauvegarde.Click
        Me.FolderBrowserDialog.SelectedPath = txtCheminSauvegarde.Text
        Me.FolderBrowserDialog.Description = TurboDLL.General.Traduire("Sélectionnez le répertoire de sauvegarde : ") & Chr(13) & Chr(10) & TurboDLL.General.Traduire("Répertoir actuel : ") & Chr(13) & Chr(10) & txtCheminSauvegarde.Text
        If Me.FolderBrowserDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Me.txtCheminSauvegarde.Text = Me.FolderBrowserDialog.SelectedPath
        End If
    End Sub

    ''' <summary>
    ''' The chosen folder is trimmed and stored in gstrCheminRemises when the form is saved.
    ''' </summary>
    Private Sub btnCheminRemises_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCheminRemises.Click
        Me.FolderBrowserDialog.SelectedPath = Me.txtCheminRemises.Text
        Me.FolderBrowserDialog.Description = TurboDLL.General.Traduire("Sélectionnez le répertoire de stockage des remises : ") & Chr(13) & Chr(10) & TurboDLL.General.Traduire("Répertoir actuel : ") & Chr(13) & Chr(10) & txtCheminRemises.Text
        If Me.FolderBrowserDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Me.txtCheminRemises.Text = Me.FolderBrowserDialog.SelectedPath
        End If
    End Sub

    ''' <summary>
    ''' The chosen folder goes through TestChemins on closing before being trimmed and stored in
    ''' gstrCheminAFB.
    ''' </summary>
    Private Sub btnCheminAfb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCheminAfb.Click
        Me.FolderBrowserDialog.SelectedPath = Me.txtCheminAfb.Text
        Me.FolderBrowserDialog.Description = TurboDLL.General.Traduire("Sélectionnez le répertoire de réception des fichiers bancaires : ") & Chr(13) & Chr(10) & TurboDLL.General.Traduire("Répertoir actuel : ") & Chr(13) & Chr(10) & txtCheminAfb.Text
        If Me.FolderBrowserDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Me.txtCheminAfb.Text = Me.FolderBrowserDialog.SelectedPath
        End If

    End Sub

End Class
