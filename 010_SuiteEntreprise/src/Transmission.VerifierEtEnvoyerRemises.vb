Imports System.IO
Imports TurboDLL
Imports TurboDLL.General
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.GestionDesFichiersIni
Imports ControlUtil.OutilsDevExpress
Imports SuiteEntreprise.AutoMiseAJour
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid


Partial Module Transmission

#Region "Déclenchement de la MAJ des bénéf/destinataires vers le SEPA"

    ' Il est appelé au démarrage de l'application
    Public Function TransmissionDeclencherMAJBenefVersSEPA(ByVal blnConvSCT As Boolean, ByVal blnConvSDD As Boolean) As String

        Dim StrConvSCT As String
        Dim StrConvSDD As String

        If blnConvSCT Then
            StrConvSCT = GBPEuroIni.LireINI("GENERAL", "ConvSCT", "")

            ' ConvSCT holds the data folders already migrated, joined by ";" (see the append
            ' below). The match ignores case and compares whole entries. With "C:\Donnees;D:\Compta"
            ' stored, the folder "c:\donnees" is skipped.
            If Array.Exists(StrConvSCT.Split(";"c), Function(s) String.Equals(s, BaseDeDonnees.gstrCheminDonnees, StringComparison.OrdinalIgnoreCase)) Then
                blnConvSCT = False
            End If
        End If

        If blnConvSDD Then
            StrConvSDD = GBPEuroIni.LireINI("GENERAL", "ConvSDD", "")

            If Array.Exists(StrConvSDD.Split(";"c), Function(s) String.Equals(s, BaseDeDonnees.gstrCheminDonnees, StringComparison.OrdinalIgnoreCase)) Then
                blnConvSDD = False
            End If
        End If

        ' Empty string means nothing was due. Otherwise the result is "OK" on success or the error
        ' text.
        If Not blnConvSCT AndAlso Not blnConvSDD Then
            Return ""
        End If

        ' Si la mise à jour SEPA n'est pas encore déclenchée
        Dim strRetour As String = String.Empty
        Dim blnOkSuite As Boolean = True
        Try
            AddEntreeRapport("---------------------------", Nothing, False, False, False)
            ' Pour voir si c'est SCT, SDD ou les deux
            Dim strConvTmp As String = String.Empty
            Dim strDestinataires As String = String.Empty
            If blnConvSCT AndAlso blnConvSDD Then
                strConvTmp = "SCT et le SDD"
                strDestinataires = "de vos bénéficiaires et destinataires domestiques"
            ElseIf blnConvSCT Then
                strConvTmp = "SCT"
                strDestinataires = "de vos bénéficiaires domestiques"
            Else
                strConvTmp = "SDD"
                strDestinataires = "de vos destinataires domestiques"
            End If
            AddEntreeRapport("Lancement d'une nouvelle conversion vers le " & strConvTmp, Nothing, False, False, False)

            DevExpress.XtraEditors.XtraMessageBox.Show("Suite à une action de votre Banque, la " & gstrNomProduit & " va lancer la migration automatique de vos opérations, " & vbCrLf & strDestinataires & " vers le SEPA." & vbCrLf & "Cliquez sur OK pour démarrer la migration des opérations bancaires vers le SEPA", "Déclenchement de la migration SEPA", MessageBoxButtons.OK, MessageBoxIcon.Information)

            ' Lancer la conversion des opérations
            Try
                ' The old report is removed so that a report found after TSSLinker belongs to this
                ' run. A missing file is not an error.
                File.Delete(Path.Combine(Application.StartupPath, "log\RapportFormate.txt"))
            Catch
            End Try

            ' Lancer le TSSlinker pour la conversion des opérations
            LancerProcessus(Path.Combine(Application.StartupPath, "TSSLinker.exe"), gfrmMainForm, "/conversion_operations_cfonb")

            ' Ouvrir le rapport
            Dim finfo As New FileInfo(Path.Combine(Application.StartupPath, "log\RapportFormate.txt"))
            ' A missing or empty report means TSSLinker found no operation left to migrate.
            If Not finfo.Exists OrElse finfo.Length = 0 Then
                DevExpress.XtraEditors.XtraMessageBox.Show("Toutes les opérations sont déjà correctement migrées, cliquez sur OK pour continuer le processus.", "Toutes les conversion d'opérations sont déjà effectuées", MessageBoxButtons.OK)
            Else
                Dim fRapport As New FormRapport("Rapport de migration des opérations", "")
                fRapport.ShowDialog()
            End If

            ' Ensuite, la conversion des bénéficiaires
            If blnConvSCT Then
                ' SCT runs before SDD. Any failure returns at once, so neither the Conv flags nor
                ' the ConvSCT/ConvSDD folder entries are written, and the check at the top does
                ' not skip this folder on the next call.
                Try
                    ' Lancer la conversion SCT
                    CreditTransfert.ConvertirSCT()
                Catch ex As Exception
                    Dim strMessageErreurSct As String = "Erreur bloquante lors du lancement de la conversion des bénéficiaires : " & ex.Message & ex.StackTrace
                    blnOkSuite = False
                    AddErreurSev2ToLog(strMessageErreurSct)
                    strRetour = strMessageErreurSct
                    Return strRetour
                End Try
            End If

            If blnConvSDD Then
                Try
                    DebitDirect.ConvertirSDD()
                Catch ex As Exception
                    Dim strMessageErreurSdd As String = "Erreur bloquante lors du lancement de la conversion des destinataires : " & ex.Message & ex.StackTrace
                    AddErreurSev2ToLog(strMessageErreurSdd)
                    blnOkSuite = False
                    strRetour = strMessageErreurSdd
                    Return strRetour
                End Try
            End If

            ' SCT sets both the 160 and 320 conversion flags, and SDD sets the AVP flag. The flags
            ' are held in memory and in the INI.
            If blnConvSCT Then
                gblnConversionAutomatique160 = True
                gblnConversionAutomatique320 = True
                GBPEuroIni.EcrireINI("GENERAL", "Conv160", "True")
                GBPEuroIni.EcrireINI("GENERAL", "Conv320", "True")
            End If

            If blnConvSDD Then
                gblnConversionAutomatiqueAVP = True
                GBPEuroIni.EcrireINI("GENERAL", "ConvAVP", "True")
            End If

            ' The folder is recorded only after every requested conversion returned without error.
            If blnOkSuite Then
                If blnConvSCT Then
                    Dim strConvSCTMaj As String

                    strConvSCTMaj = GBPEuroIni.LireINI("GENERAL", "ConvSCT", "")
                    ' Appends the current folder to the list. With "" stored it writes
                    ' "C:\Donnees"; with "C:\Donnees" stored it writes "C:\Donnees;D:\Compta".
                    strConvSCTMaj &= If(strConvSCTMaj = String.Empty, gstrCheminDonnees, ";" & gstrCheminDonnees)
                    GBPEuroIni.EcrireINI("GENERAL", "ConvSCT", strConvSCTMaj)
                End If

                If blnConvSDD Then
                    Dim strConvSDDMaj As String

                    strConvSDDMaj = GBPEuroIni.LireINI("GENERAL", "ConvSDD", "")
                    strConvSDDMaj &= If(strConvSDDMaj = String.Empty, gstrCheminDonnees, ";" & gstrCheminDonnees)
                    GBPEuroIni.EcrireINI("GENERAL", "ConvSDD", strConvSDDMaj)
                End If
            End If

            DevExpress.XtraEditors.XtraMessageBox.Show("L'opération de migration est désormais effectuée.", "Migration SEPA terminée", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            Dim strMessageErreur As String = "Erreur bloquante lors de la conversion des bénéficiaires vers le SEPA : " & ex.Message & vbCrLf & ex.StackTrace
            AddErreurSev2ToLog(strMessageErreur)
            strRetour = strMessageErreur
            Return strRetour
        End Try

        Return "OK"
    End Function

#End Region

#Region "Gestion des envois de remises, scénarios et relevés"
    ' Pour vérifier les codes de sécurité d'un message en mode parapheur
    ' Paramètre strCheminCompletFichierPP      ->  Chemin complet du fichier pour renvoyer son état de validation (Si la fonction n'est appelée avec aucun paramètre, alors c'est le fichier de remise sélectionné dans la grille des remises à envoyer qui sera pris en référence)
    ' Paramètre blnAfficherMessageErreurPP     ->  Renvoie True pour afficher le message d'erreur; sinon, False
    ' Paramètre strIDOperationPP               ->  ID de l'opérationà envoyer
    ' Retourne Function Boolean						        ->  True ou False  	
    Public Function TransmissionVerifierSignatureAvantEnvoi(Optional ByVal strCheminCompletFichierPP As String = Nothing, _
                                                            Optional ByVal blnAfficherMessageErreurPP As Boolean = True, _
                                                            Optional ByVal strIDOperationPP As String = Nothing) As Boolean

        ' TSS31 : Remplacer la DLL AccesBaseDeDonnees par TurboDLL
        Dim lngIDOperation As Long
        ' Comparing to Nothing also treats an empty string as absent. The SQL text is built from
        ' the parsed Long, so only a number reaches it. An operation whose SENS_TRANSFERT is "R"
        ' skips every signature check.
        If strIDOperationPP <> Nothing AndAlso Long.TryParse(strIDOperationPP, lngIDOperation) Then
            Dim dtOperation As DataTable
            Dim strSensTransferRequest As String = Nothing
            Dim strSensTransfer As String = Nothing
            strSensTransferRequest = "SELECT SENS_TRANSFERT FROM OPERATION WHERE ID_OPERATION = " & lngIDOperation
            dtOperation = RecupererDonneesBase(strSensTransferRequest, AccesModules.ListeModule.ModuleTransmission.BDD, True, Nothing, -1, Nothing, Nothing)
            If dtOperation IsNot Nothing AndAlso dtOperation.Rows.Count > 0 Then
                strSensTransfer = CStr(dtOperation.Rows(0)("SENS_TRANSFERT"))
                If strSensTransfer = "R" Then
                    Return True
                End If
            End If
        End If

        Dim blnResultat As Boolean = True

        ' Vérifier la validité du paramètrage de l'application
        Dim ParamIni As New GestionFichierIni(IO.Path.Combine(My.Application.Info.DirectoryPath, "bpeuro.ini"))

        ' 02072012 - Récupérer le chemin complet du fichier dans la grille des remises à envoyer si la fonction n'est pas appelée avec un paramètre
        If IsNothing(strCheminCompletFichierPP) Then
            strCheminCompletFichierPP = TransmissionRecupererFichierDeRemiseSelectionne(True)
        End If

        ' With the parapheur inactive, the result stays True and no file is read.
        If ParapheurValideur.Parapheur_fct_Parapheur_Active Then

            ' Variables Locales 
            Dim lngIDService As Integer = -1
            Dim varObjService As ParapheurValideur.ClassParapheurValideur
            Dim vNomService As String = Nothing
            Dim resultTB As MsgBoxResult

            ' Récupérer les informations du fichier à vérifier
            varObjService = ContenuFichier.GetAvailableObjParapheurValideur(strCheminCompletFichierPP)

            ' En premier lieu, on vérifie si le message est déjà signé. Si ce n'est pas le cas, on prend en compte le paramètrage
            If Not varObjService.FluxSigne Then

                ' An unsigned file is refused unless the user confirms below and the signature
                ' file is removed.
                blnResultat = False

                ' Only modes 0, 1 and 2 are handled. Any other value leaves the result False, so
                ' the unsigned file is refused.
                Select Case ParapheurValideur.Parapheur_fct_RecupParametrageEnvoiModeT()
                    Case 0 ' Pas de sécurisation requise

                        If blnAfficherMessageErreurPP Then
                            ' Mode 0 only informs the user. The file is still refused.
                            Alerte1.AlerteAfficherMessage(8432, vNomService, strCheminCompletFichierPP, "")
                        End If

                    Case 1 ' Utilisation d'un service de sécurisation par défaut

                        ' Pour demander la mise à jour du statut du flux
                        resultTB = Alerte1.AlerteAfficherMessage(68100, strCheminCompletFichierPP, "", "")

                        If resultTB = vbYes Then
                            ' The result of removing the signature file decides whether the send
                            ' goes on.
                            blnResultat = ParapheurValideur.Parapheur_fct_Suppression_Fichier_Signature(strCheminCompletFichierPP)
                        End If

                    Case 2 ' Utilisation d'un processus par défaut (Sélection de la personne qui a initié l'envoi)

                        ' The file is already tied to a signature service, so it only reports and
                        ' stays refused.
                        If varObjService.IDServiceSignature <> "-1" Then

                            Alerte1.AlerteAfficherMessage(8431, vNomService, strCheminCompletFichierPP, "")

                        Else

                            ' Pour demander la mise à jour du statut du flux
                            resultTB = Alerte1.AlerteAfficherMessage(68100, strCheminCompletFichierPP, "", "")

                            If resultTB = vbYes Then

                                blnResultat = ParapheurValideur.Parapheur_fct_Suppression_Fichier_Signature(strCheminCompletFichierPP)

                            End If

                        End If 'If varObjService.IDServiceSignature <> "-1" Then

                End Select

            End If 'If Not varObjService.FluxSigne Then

        End If 'If ParapheurValideur.Parapheur_fct_Parapheur_Active Then

        Return blnResultat

    End Function


    ' Pour vérifier les codes de validation d'un message en mode TSS
    ' Paramètre strCheminCompletFichierPP      ->  Chemin complet du fichier pour renvoyer son état de validation (Si la fonction n'est appelée avec aucun paramètre, alors c'est le fichier de remise sélectionné dans la grille des remises à envoyer qui sera pris en référence)
    ' Paramètre blnAfficherMessageErreurPP     ->  Renvoie True pour afficher le message d'erreur; sinon, False
    ' Paramètre strIDOperationPP               ->  ID de l'opérationà envoyer
    ' Retourne Function Boolean						        ->  True ou False  	
    Public Function TransmissionVerifierValidationAvantEnvoi(Optional ByVal strCheminCompletFichierPP As String = Nothing, _
                                                            Optional ByVal blnAfficherMessageErreurPP As Boolean = True, _
                                                            Optional ByVal strIDOperationPP As String = Nothing) As Boolean

        Dim blnResultat As Boolean = True

        ' Vérifier la validité du paramètrage de l'application
        Dim ParamIni As New GestionFichierIni(IO.Path.Combine(My.Application.Info.DirectoryPath, "bpeuro.ini"))

        ' 02072012 - Récupérer le chemin complet du fichier dans la grille des remises à envoyer si la fonction n'est pas appelée avec un paramètre
        If IsNothing(strCheminCompletFichierPP) Then
            strCheminCompletFichierPP = TransmissionRecupererFichierDeRemiseSelectionne(True)
        End If

        ' TSS31 : Remplacer la DLL AccesBaseDeDonnees par TurboDLL
        Dim lngIDOperation As Long
        ' The same "R" bypass as the signature check, but here the grid lookup above has already
        ' run.
        If strIDOperationPP <> Nothing AndAlso Long.TryParse(strIDOperationPP, lngIDOperation) Then
            Dim dtOperation As DataTable
            Dim strSensTransferRequest As String = Nothing
            Dim strSensTransfer As String = Nothing

            strSensTransferRequest = "SELECT SENS_TRANSFERT FROM OPERATION WHERE ID_OPERATION = " & lngIDOperation
            dtOperation = RecupererDonneesBase(strSensTransferRequest, AccesModules.ListeModule.ModuleTransmission.BDD, True, Nothing, -1, Nothing, Nothing)
            If dtOperation IsNot Nothing AndAlso dtOperation.Rows.Count > 0 Then
                strSensTransfer = CStr(dtOperation.Rows(0)("SENS_TRANSFERT"))
                If strSensTransfer = "R" Then
                    Return True
                End If
            End If
        End If

        ' Si TSS, vérifie si le message est déjà validé. Si ce n'est pas le cas, on ne peut pas l'envoyer
        If AccesModules.AccesModule.NumeroSerie.TSS AndAlso TSS.IsSuiteActive() Then

            ' Variables Locales 
            Dim lngIDService As Integer = -1
            Dim varObjService As ParapheurValideur.ClassParapheurValideur
            Dim vNomService As String = Nothing

            ' Récupérer les informations du fichier à vérifier
            varObjService = New ParapheurValideur.ClassParapheurValideur(strCheminCompletFichierPP, Nothing)

            ' Only these two states let the file go. Every other validation state blocks the send.
            If varObjService.FluxValide = ParapheurValideur.EtatValidationFlux.TOUS_VALIDES OrElse varObjService.FluxValide = ParapheurValideur.EtatValidationFlux.SIGNATAIRE_OK Then
                blnResultat = True
            Else
                If blnAfficherMessageErreurPP Then
                    Alerte1.AlerteAfficherMessage(8433, vNomService, strCheminCompletFichierPP, "")
                End If
                blnResultat = False
            End If

        End If

        Return blnResultat

    End Function

    ' Pour envoyer une remise de crédit/débit
    '  Si on a un paramètre strNomDuFichierDeRemise, on lance la commande suivante:
    '   TSSSend.Exe nomdufichier /ope+"strNomDuFichierDeRemise"
    '  Sinon, Si on a un paramètre intIDOperation, on lance la commande suivante:
    '   TSSSend.Exe nomdufichier /ido+"intIDOperation"
    ' Paramètre strNomDuFichierDeRemise		Valeur par défaut		->	Nothing
    ' Paramètre intIDOperation						  Valeur par défaut		->	-1
    Public Sub TransmissionEnvoyerRemise(Optional ByVal strNomDuFichierDeRemise As String = Nothing, _
                                     Optional ByVal intIDOperation As Integer = -1)

        ' 04/07/2011
        ' Vérifier que le fichier est "signé" avant de l'envoyer
        If Not TransmissionVerifierSignatureAvantEnvoi(strNomDuFichierDeRemise, , intIDOperation) Then
            ' Signature is checked before validation, and both must pass before any transfer or
            ' copy.
            Exit Sub
        End If

        'Déplacé - 27/02/2016 : TSS31 Transmission CFEnvoyer
        If Not TransmissionVerifierValidationAvantEnvoi(strNomDuFichierDeRemise, , intIDOperation) Then
            Exit Sub
        End If

        ' 1 is teletransmission and 2 is removable media. Any other value only shows the
        ' missing-settings message.
        If gintMediaUtilise = 1 Then ' TELETRANSMISSION

            ' On vérifie la validité du paramètrage
            Dim ParamIni As New GestionFichierIni(My.Application.Info.DirectoryPath & "\bpeuro.ini")

            'On regarde si le paramétrage de l'ETEBAC a été réalisé
            Dim strCheminETEBACIni As String = ParamIni.LireINI("GENERAL", "ETEBAC", "-1")
            Dim strProfilUtilisateur As String = ""

            ' An empty value, or the "-1" yielded by a missing key, stops here.
            If strCheminETEBACIni = "" OrElse strCheminETEBACIni = "-1" Then
                AlerteAfficherMessage(8120, "", "", "")
                Exit Sub
            End If

            'Gestion des profils
            If gblnGestionDesProfilsActivee = True AndAlso gstrNomUtilisateurProfilEnCours <> "" Then strProfilUtilisateur = " /profils+""" & gstrNomUtilisateurProfilEnCours & """" Else strProfilUtilisateur = ""

            ' The file name wins over the operation ID. With neither given, nothing is launched
            ' and no message is shown.
            If strNomDuFichierDeRemise <> Nothing Then

                ' Example arguments: /ope+"C:\Remises\f.txt" /profils+"user1". The profile part is
                ' added only when profiles are on and a user is set.
                LancerProcessus(strCheminETEBACIni, gfrmMainForm, "/ope+""" & strNomDuFichierDeRemise & """" & strProfilUtilisateur)

            ElseIf intIDOperation <> -1 Then

                LancerProcessus(strCheminETEBACIni, gfrmMainForm, "/ido+""" & intIDOperation & """" & strProfilUtilisateur)

            End If

        ElseIf gintMediaUtilise = 2 Then ' MEDIA

            ' On vérifie la validité du paramètrage
            Dim ParamIniBPE As New GestionFichierIni(My.Application.Info.DirectoryPath & "\bpeuro.ini")
            Dim ParamIniETEW As New GestionFichierIni(My.Application.Info.DirectoryPath & "\bp_etew.ini")
            Dim strCheminMedia As String = ""
            Dim strSuppressionFichier As String = ""
            Try
                ' If reading fails, both values stay empty, and the empty media path is reported
                ' just below.
                strCheminMedia = ParamIniBPE.LireINI("GENERAL", "CheminDisquette", "-1")
                strSuppressionFichier = ParamIniETEW.LireINI("GENERAL", "Suppression_fichier", "-1")
            Catch ex As Exception
            End Try
            If strCheminMedia = "" Then
                AlerteAfficherMessage(8120, "", "", "")
                Exit Sub
            End If

            ' On effectue une copie du fichier de remise sur le media
            Dim dlgResultat As System.Windows.Forms.DialogResult
            ' The "\" added keeps the combined path inside the media folder even when it is a bare
            ' drive such as "A:".
            Dim strCheminFichierSurMedia As String = Path.Combine(strCheminMedia & "\", Path.GetFileName(strNomDuFichierDeRemise))
            Dim IOX As System.IO.IOException
            Try
                If File.Exists(strCheminFichierSurMedia) Then
                    dlgResultat = AlerteAfficherMessage(6915, Path.GetFileName(strNomDuFichierDeRemise), "", "")
                    ' Only No cancels. Any other answer overwrites the file already on the media.
                    If dlgResultat = MsgBoxResult.No Then
                        AlerteAfficherMessage(1114, "", "", "")
                        Exit Sub
                    End If
                End If
                ' Only IOException is caught here. Other exceptions leave this method.
                File.Copy(strNomDuFichierDeRemise, strCheminFichierSurMedia, True)
            Catch IOX
                AlerteAfficherMessage(8119, IOX.Message, "", "")
                Exit Sub
            End Try
            AlerteAfficherMessage(1113, "", "", "")

            ' => Copie effectuée, on traite la suppression du fichier de remise en fonction du paramétrage
            Select Case strSuppressionFichier
                ' "N" keeps the remise. "BAK" keeps a copy and deletes it. Any other value,
                ' including the "-1" default, deletes it.
                Case "N" ' NON
                Case "BAK"  ' Sauvegarde
                    ' When strNomDuFichierDeRemise is an absolute path, Path.Combine returns it
                    ' unchanged, so the .BAK is written beside the source.
                    Dim strCheminBackupFichierRemise As String = Path.Combine(gstrCheminRemises & "\", strNomDuFichierDeRemise & ".BAK")
                    ' The backup is copied before the delete, so a failed copy leaves the remise
                    ' in place.
                    File.Copy(strNomDuFichierDeRemise, strCheminBackupFichierRemise, True)
                    File.Delete(strNomDuFichierDeRemise)
                Case Else ' OUI, par défaut
                    File.Delete(strNomDuFichierDeRemise)
            End Select

        Else ' Mode Ligne / Inconnu
            AlerteAfficherMessage(8120, "", "", "")
        End If

    End Sub

    ' Pour envoyer un fichier de scénario
    '  On lance la commande suivante:
    '   TSSSend.Exe nomdufichier /sce+"strNomScenario"
    ' Paramètre blnScenarioParDefaut						  Valeur par défaut		->	False
    Public Sub TransmissionEnvoyerScenario(Optional ByVal blnScenarioParDefaut As Boolean = False)

        ' On vérifie la validité du paramètrage
        Dim ParamIni As New GestionFichierIni(My.Application.Info.DirectoryPath & "\bpeuro.ini")

        'On regarde si le paramétrage de l'ETEBAC a été réalisé
        Dim strCheminETEBACIni As String = ParamIni.LireINI("GENERAL", "ETEBAC", "-1")
        Dim lignedata As DataRow
        Dim varRetour As String = ParamIni.LireINI("RELEVES", "RelScenario", "-1")
        Dim strNomScenario As String = ""
        Dim strProfilUtilisateur As String = ""

        If strCheminETEBACIni = "" OrElse strCheminETEBACIni = "-1" Then
            AlerteAfficherMessage(8120, "", "", "")
            Exit Sub
        End If

        ' Effectuer les contrôles avant l'envoi
        If Not blnScenarioParDefaut Then
            ' Without the default flag, the scenario comes from the selected grid row.
            Dim varView As GridView = DataGrid1.DatagridRecupererView()
            lignedata = DataGrid1.DataGridRecupererLigneSelectionnee(varView)
            strNomScenario = CStr(lignedata("NOM_SCENARIO"))
        ElseIf varRetour <> "" And varRetour IsNot Nothing And varRetour <> "-1" Then
            strNomScenario = varRetour
        Else
            AlerteAfficherMessage(8955, "", "", "") 'Aucun scénario défini par défaut dans le fichier INI
            Exit Sub
        End If

        'Gestion des profils
        If gblnGestionDesProfilsActivee = True AndAlso gstrNomUtilisateurProfilEnCours <> "" Then strProfilUtilisateur = " /profils+""" & gstrNomUtilisateurProfilEnCours & """" Else strProfilUtilisateur = ""

        ' Lancer l'envoi
        LancerProcessus(strCheminETEBACIni, gfrmMainForm, "/sce+""" & strNomScenario & """" & strProfilUtilisateur)

    End Sub

    ' Pour envoyer les fichiers de remises de crédit/débit
    '  pour  les remises de la boite d'envoi en cours
    ' ---> Multi organismes / Mode batch
    Public Sub TransmissionEnvoyerToutesRemises()

        'TSS31
        If gintMediaUtilise = 1 Then

            ' On vérifie la validité du paramètrage
            Dim ParamIni As New GestionFichierIni(My.Application.Info.DirectoryPath & "\bpeuro.ini")

            'On regarde si le paramétrage de l'ETEBAC a été réalisé
            Dim strCheminETEBACIni As String = ParamIni.LireINI("GENERAL", "ETEBAC", "-1")
            Dim i As Integer
            Dim strDossierlogstechniques As String = Nothing
            Dim strProfilUtilisateur As String = ""
            Dim strSerializationFileName As String = Nothing

            ' Contrôle que l'ETEBAC soit paramètré
            If strCheminETEBACIni = "" OrElse Not File.Exists(strCheminETEBACIni) Then
                AlerteAfficherMessage(8120, "", "", "") ' ETEBAC non paramétré
                Exit Sub
            End If

            Dim strNOMFichierCourant As String = ""
            Dim lignedata As DataRow
            Dim strChemin As String

            'Effacement de la table SCE_OPE
            ExecuterRequete("DELETE * FROM SCE_OPE WHERE ID_Scenario=-1;", AccesModules.ListeModule.ModuleTransmission.BDD, True, Nothing, True, -1, Nothing)

            'Pour chaque ligne de la grille
            Dim lstFichiers As New ListeFichier.Liste_Fichier
            ' The list only keeps files that pass both sendability checks, so unsigned or
            ' unvalidated remises are left out of the batch.
            For i = 0 To DataGrid1.gvFrame2TransmissionBoiteEnvoi.RowCount - 1
                lignedata = DataGrid1.gvFrame2TransmissionBoiteEnvoi.GetDataRow(i)
                strChemin = TransformeCStr(lignedata("CHEMIN_COMPLET"), False, True)
                ' Each row is compared only with the last file kept, so a path is dropped only
                ' when it repeats on adjacent rows.
                If strChemin <> strNOMFichierCourant AndAlso isFichierEnvoyable(strChemin) AndAlso TransmissionIsFichierEnvoyable(strChemin) Then
                    Dim objFichier As New ListeFichier.Fichier
                    objFichier.Value = strChemin
                    lstFichiers.Add(objFichier)
                    strNOMFichierCourant = strChemin
                End If
            Next
            ' The log folder comes from bp_etew.ini beside the transfer tool, with
            ' StartupPath\log\ as the default. Without that INI, it is a "log" folder beside the
            ' tool.
            If File.Exists(strCheminETEBACIni) Then
                Dim strBpEtewIniFile As String = Path.Combine(Path.GetDirectoryName(strCheminETEBACIni), "bp_etew.ini")
                If File.Exists(strBpEtewIniFile) Then
                    Dim objGestionFichierIni As New GestionFichierIni(strBpEtewIniFile)
                    strDossierlogstechniques = objGestionFichierIni.LireINI("LOG", "PATH_LOG_TECHNIQUE", Application.StartupPath & "\log\")
                Else
                    strDossierlogstechniques = Path.Combine(Path.GetDirectoryName(ParamIni.LireINI("GENERAL", "ETEBAC", "-1")), "log")
                End If
                If Not Directory.Exists(strDossierlogstechniques) Then
                    Directory.CreateDirectory(strDossierlogstechniques)
                End If
            End If
            ' The file list is written before the tool is launched with /MOPE+.
            strSerializationFileName = Path.Combine(strDossierlogstechniques, gstrNomFichierXMLToutEnvoyer)
            SerializeObjectToFileXML(strSerializationFileName, lstFichiers, GetType(ListeFichier.Liste_Fichier))

            'Gestion des profils
            If gblnGestionDesProfilsActivee = True AndAlso gstrNomUtilisateurProfilEnCours <> "" Then strProfilUtilisateur = " /profils+""" & gstrNomUtilisateurProfilEnCours & """" Else strProfilUtilisateur = ""

            'Lancer l'envoi
            LancerProcessus(strCheminETEBACIni, gfrmMainForm, "/MOPE+" & strProfilUtilisateur)

        ElseIf gintMediaUtilise = 2 Then

            ' On vérifie la validité du paramètrage
            Dim ParamIniBPE As New GestionFichierIni(My.Application.Info.DirectoryPath & "\bpeuro.ini")
            Dim ParamIniETEW As New GestionFichierIni(My.Application.Info.DirectoryPath & "\bp_etew.ini")

            Dim strCheminMedia As String = ""
            Dim strSuppressionFichier As String = ""
            Try
                strCheminMedia = ParamIniBPE.LireINI("GENERAL", "CheminDisquette", "-1")
                strSuppressionFichier = ParamIniETEW.LireINI("GENERAL", "Suppression_fichier", "-1")
            Catch ex As Exception
            End Try
            If strCheminMedia = "" Then
                AlerteAfficherMessage(8120, "", "", "")
                Exit Sub
            End If

            ' On effectue une copie de chaque fichier de la grille
            Dim dtFichiers As DataTable = TransmissionRecupererTableFichierDeRemise()
            Dim strNOMFichierCourant As String = ""
            Dim strCheminFichierSurMedia As String = ""
            Dim blnFichierCopieSurMedia As Boolean = False
            Dim strCheminFichierLogique As String = ""
            ' Files are copied one by one. Those already copied stay on the media, and stay
            ' deleted or backed up, if a later file stops the loop.
            For Each dataLigne As DataRow In dtFichiers.Rows
                gfrmMainForm.Cursor = Cursors.WaitCursor
                ' As above, only a name repeated on the next row is skipped.
                If dataLigne("NOM_FICHIER").ToString <> strNOMFichierCourant Then
                    strCheminFichierSurMedia = Path.Combine(strCheminMedia & "\", CStr(dataLigne("NOM_FICHIER")))
                    strCheminFichierLogique = Path.Combine(gstrCheminRemises & "\", CStr(dataLigne("NOM_FICHIER")))
                    If File.Exists(strCheminFichierSurMedia) Then
                        ' The wait cursor is cleared before the dialog so the user can answer it.
                        gfrmMainForm.Cursor = Cursors.Default
                        ' Cancel stops the whole batch, No skips this file only, and any other
                        ' answer overwrites it.
                        Dim dlgResultat As DialogResult = AlerteAfficherMessage(7201, CStr(dataLigne("NOM_FICHIER")), "", "")
                        If dlgResultat = MsgBoxResult.Cancel Then
                            AlerteAfficherMessage(1114, "", "", "")
                            Exit Sub
                        ElseIf dlgResultat = MsgBoxResult.No Then
                            'On ne copie pas le fichier
                        Else
                            Try
                                gfrmMainForm.Cursor = Cursors.WaitCursor
                                File.Copy(strCheminFichierLogique, strCheminFichierSurMedia, True)
                                blnFichierCopieSurMedia = True
                                Select Case strSuppressionFichier
                                    Case "N" ' NON
                                    Case "BAK"  ' Sauvegarde
                                        ' Here the backup is the logical path plus ".BAK", so it
                                        ' sits beside the remise.
                                        Dim strCheminBackupFichierRemise As String = strCheminFichierLogique & ".BAK"
                                        File.Copy(strCheminFichierLogique, strCheminBackupFichierRemise, True)
                                        File.Delete(strCheminFichierLogique)
                                    Case Else ' OUI, par défaut
                                        File.Delete(strCheminFichierLogique)
                                End Select
                            Catch ex As IOException
                                gfrmMainForm.Cursor = Cursors.Default
                                AlerteAfficherMessage(8119, ex.Message, "", "")
                                Exit Sub
                            End Try
                        End If
                    Else
                        Try
                            File.Copy(strCheminFichierLogique, strCheminFichierSurMedia, True)
                            blnFichierCopieSurMedia = True
                            Select Case strSuppressionFichier
                                Case "N" ' NON
                                Case "BAK"  ' Sauvegarde
                                    Dim strCheminBackupFichierRemise As String = strCheminFichierLogique & ".BAK"
                                    File.Copy(strCheminFichierLogique, strCheminBackupFichierRemise, True)
                                    File.Delete(strCheminFichierLogique)
                                Case Else ' OUI, par défaut
                                    File.Delete(strCheminFichierLogique)
                            End Select
                        Catch ex As IOException
                            gfrmMainForm.Cursor = Cursors.Default
                            AlerteAfficherMessage(8119, ex.Message, "", "")
                            Exit Sub
                        End Try
                    End If
                    ' The name is recorded even when the file was skipped, so its adjacent rows
                    ' are not asked again.
                    strNOMFichierCourant = CStr(dataLigne("NOM_FICHIER"))
                End If
            Next
            gfrmMainForm.Cursor = Cursors.Default
            ' The success message appears only if at least one file was actually copied.
            If blnFichierCopieSurMedia Then
                AlerteAfficherMessage(1113, "", "", "")
            End If
        Else
            AlerteAfficherMessage(8120, "", "", "")
        End If

    End Sub

#End Region

    ' Pour vérifier si un fichier est "chiffrable" (Il n'y a pas besoin de le chiffrer, c'est à dire un fichier du parapheur/valideur non signé) -> 30/06/2011
    ' Paramètre objParapheurValideur -> Informations du fichier
    Public Function TransmissionIsFichierEnvoyable(ByVal objParapheurValideur As ParapheurValideur.ClassParapheurValideur) As Boolean

        If ParapheurValideur.Parapheur_fct_Parapheur_Active Then
            ' An unsigned flux already bound to a signature service is never sendable in mode 2,
            ' whatever the validation state.
            If Not objParapheurValideur.FluxSigne AndAlso objParapheurValideur.IDServiceSignature > 0 AndAlso ParapheurValideur.Parapheur_fct_RecupParametrageEnvoiModeT() = 2 Then
                Return False
            End If
        End If


        ' Reduced, this is false in two cases. The first is parapheur active, send mode below 1,
        ' and the flux not signed. The second is the TSS suite active and the flux neither
        ' SIGNATAIRE_OK nor TOUS_VALIDES. Keep both halves in step with the two checks run before
        ' a single send.
        If (((ParapheurValideur.Parapheur_fct_Parapheur_Active() AndAlso ParapheurValideur.Parapheur_fct_RecupParametrageEnvoiModeT() < 1) AndAlso ((Not ParapheurValideur.Parapheur_fct_Parapheur_Active() OrElse Not objParapheurValideur.FluxSigne)) OrElse (TSS.IsSuiteActive AndAlso (Not TSS.IsSuiteActive OrElse (objParapheurValideur.FluxValide <> ParapheurValideur.EtatValidationFlux.SIGNATAIRE_OK AndAlso objParapheurValideur.FluxValide <> ParapheurValideur.EtatValidationFlux.TOUS_VALIDES))))) Then
            Return False
        End If


        Return True
    End Function

    ' Paramètre strFichier -> Chemin complet du fichier
    Public Function TransmissionIsFichierEnvoyable(ByVal strFichier As String) As Boolean
        ' Builds the file information from the path and applies the same rules as the overload
        ' above.
        Dim objParapheurValideur As New ParapheurValideur.ClassParapheurValideur(strFichier, Nothing)
        Return TransmissionIsFichierEnvoyable(objParapheurValideur)
    End Function

End Module
