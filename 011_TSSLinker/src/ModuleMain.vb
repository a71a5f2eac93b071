Imports System.Data
Imports System.Data.SqlClient
Imports System.Xml
Imports TurboDLL
Imports TurboDLL.Logger
Imports TurboDLL.TSS
Imports TurboDLL.TSS.UniversalOrder
Imports TurboDLL.TSS.Transaction
Imports System.Net
Imports System.Net.Security
Imports System.Security.Cryptography.X509Certificates

Module ModuleMain
  Private IsActivationTLSDone As Boolean = False

  Sub Main(ByVal ParamArray args As String())
    Try
      ' 1) A faire pour tous les processus
      ActivationTLS()
      TurboDLL.SQLHelper.GetParametresSQLServer()

      'On teste le premier paramètre pour savoir quel processus lancer
      Dim strParm1 As String = If(args.Length() > 0, args(0), Nothing)

      'On récupère l'argument d'execution demandé
      If strParm1 = "/statistic" Then
        TurboDLL.TSS.gblnEnvoiStats = True
        TurboDLL.TSS.gstrFileNameRapportTSS = "LogStatistic.txt"
      ElseIf strParm1 = "/releve" Then
        TurboDLL.TSS.gblnEnvoiReleves = True
      ElseIf strParm1 = "/integration" Then
        TurboDLL.TSS.gblnIntegrationAuto = True
      ElseIf strParm1 = "/integration_impayes" Then
        TurboDLL.TSS.gblnIntegrationImpayesAuto = True
      ElseIf strParm1 = "/conversion_operations_cfonb" Then
        TurboDLL.General.EntreeRapport.creerNouveau()
        TurboDLL.TSS.gblnConversionOperationsCFONB = True
      ElseIf strParm1 = "/integration_sepamail" Then
        TurboDLL.General.EntreeRapport.CheminRapport = System.IO.Path.Combine(System.Windows.Forms.Application.StartupPath, "log\RapportSMR.txt")
        TurboDLL.General.EntreeRapport.creerNouveau()
        TurboDLL.TSS.gblnIntegrationSEPAmail = True
      End If

      BaseDeDonnees.gblnAccesMemoireSiDispo = True

      'NE PAS MODIFIER !!!!
      Alerte1.gblnNoErrorOrWarningMessageBox = True
      Alerte1.gblnWriteMessageErrorOrWarningInLogTss = True

      'TSS
      Dim objFicIniGeneral As New TurboDLL.GestionDesFichiersIni.GestionFichierIni(TurboDLL.GestionDesFichiersIni.gstrPathBPEuroIni)

      'Paramétrage
      TurboDLL.General.gblnLogPost = CBool(objFicIniGeneral.LireINI("TSS", "LOG_POST", "False"))
      'Adresse du serveur TSS
      If objFicIniGeneral.LireINI("TSS", "Adresse", "-1") <> "-1" Then
        gstrServeurTSS = objFicIniGeneral.LireINI("TSS", "Adresse", "-1")
      Else
        gstrServeurTSS = "https://valnotra.server.example/"
      End If
      TurboDLL.TSS.gblnFullLogDebug = CBool(objFicIniGeneral.LireINI("TSS", "Debug_Log", "false"))
      'TSSH
      TurboDLL.TSS.gblnDesactivationLogEnBDD = CBool(objFicIniGeneral.LireINI("TSS", "DesactivationLogEnBDD", "false"))
      TurboDLL.TSS.gblnActivationLogTexte = CBool(objFicIniGeneral.LireINI("TSS", "ActivationLogTexte", "false"))
      gblnDesactivationCheckSynchroTSS = CBool(objFicIniGeneral.LireINI("TSS", "DesactivationCheckSynchroTSS", "false"))

      BaseDeDonnees.gblnCheckConnectionState = CBool(objFicIniGeneral.LireINI("GENERAL", "CheckConnectionState", "False"))

      'DOGBQT-31 : Ajout d'un booléen de desactivation pour le releve CAMT
      TurboDLL.General.gblnEmpecherCreationRemiseIntegrationCAMT054 = CBool(objFicIniGeneral.LireINI("Releves", "EmpecherCreationRemiseIntegrationCAMT", "False"))
      'BEPOSDEM-1855 - Empecher le rapprochement RUM / compte bancaire
      BaseDeDonnees.gblnRapprocherMandatAvecCompteBancaire = CBool(objFicIniGeneral.LireINI("GENERAL", "RapprocherRUMAvecComptesBancaire", "False"))
      'Fin paramétrage
      TurboDLL.General.AddEntreeRapport("---------------------------------------------------------------")
      TurboDLL.General.AddEntreeRapport("Debut des cycles de TSS_LINKER")

      'On charge la config xml en mémoire
      If Not ChargementConfigXML() Then
        TurboDLL.General.AddEntreeRapport("Problème au chargement du Config XML", , False, True)
        Exit Try
      End If

      'Identifiant utilisateur qui sera utilisé tout au long de ce programme d'intégration.
      'On génère un nouveau nombre aléatoire à chaque lancement du programme.
      '-> Meilleure mutualisation des verrous et connexions.
      TurboDLL.General.gintIdUtilisateur = TurboDLL.General.rnd.Next(0, 1000000000)

      For idx As Integer = 0 To TurboDLL.TSS.glstCheminBaseDeDonnee.Count - 1
        '_____________________________________________________________________________________________________________________________
        'Commun à tous les processus
        '-----------------------------------------------------------------------------------------------------------------------------
        TurboDLL.General.AddEntreeRapport("---------------------------------------------------------------", , , , True)
        TurboDLL.General.AddEntreeRapport("- Parcours du chemin n° " & idx + 1 & " : chemin : " & TurboDLL.TSS.glstCheminBaseDeDonnee(idx), , , , True)
        BaseDeDonnees.gstrCheminDonnees = TurboDLL.TSS.glstCheminBaseDeDonnee(idx)
        Dim SynchronisationReussie As Boolean = False

        'On initialise l'accès à la base de données
        Try
          SynchronisationReussie = LanceurGeneralMainTSS()

          TurboDLL.General.AddEntreeRapport("Vérification que pour ce jeu de bases de données, un jeu de bases de données SQL est présent")
          For Each objProfil As TurboDLL.GestionFichierXML.PROFILS In TurboDLL.GestionFichierXML.ConfigXMLSe.PROFILSCollection
            If objProfil.NOM <> "_DEFAULT_" AndAlso objProfil.CHEMINDONNEES.Equals(TurboDLL.TSS.glstCheminBaseDeDonnee(idx), StringComparison.InvariantCultureIgnoreCase) Then
              If Not String.IsNullOrEmpty(objProfil.SQL_SERVER_CONNECTION_STRING) Then
                TurboDLL.General.AddEntreeRapport(String.Format("Une connectionString est présente pour le profil {0} et pour la base de données {1}, récupération des paramètres SQL Server", objProfil.NOM, objProfil.CHEMINDONNEES))
                TurboDLL.SQLHelper.GetParametresSQLServer(objProfil)
                Exit For
              End If
            End If
          Next
        Catch ex As Exception
          TurboDLL.General.AddEntreeRapport("Erreur lors de la vérification que pour ce jeu de bases de données, un jeu de bases de données SQL " &
                                   "est présent : " & ex.Message & ex.StackTrace)
          TurboDLL.SQLHelper.GetParametresSQLServer()
        End Try

        Try
          If String.IsNullOrEmpty(BaseDeDonnees.gstrConnectionString) Then
            TurboDLL.General.AddEntreeRapport("SQL Server non activé", , , , True)
          Else
            TurboDLL.General.AddEntreeRapport("SQL Server activé", , , , True)

            Dim connectStr = New SqlConnectionStringBuilder(BaseDeDonnees.gstrConnectionString)
            connectStr.UserID = ""
            connectStr.Password = ""

            TurboDLL.General.AddEntreeRapport("gstrConnectionString = " + connectStr.ToString(), , , , True)
            TurboDLL.General.AddEntreeRapport("glstBdd = " + String.Join(",", BaseDeDonnees.glstBddSql.ToArray()), , , , True)

          End If

          If Not IO.Directory.Exists(BaseDeDonnees.gstrCheminDonnees) Then
            Throw New Exception(String.Format("Le chemin de données '{0}' n'est pas accessible.", BaseDeDonnees.gstrCheminDonnees))
          ElseIf Not TurboDLL.BaseDeDonnees.OuvertureBasesDeDonneesAutorisee() Then
            Throw New Exception(String.Format("Le chemin de données '{0}' est ouvert en mode exclusif", BaseDeDonnees.gstrCheminDonnees))
          Else

            ' Mise à jour des bases
            Dim blnUpdateTurboNecessaire As Boolean = False
            Dim strResultatTestMiseAJourBases As String = String.Empty
            TurboDLL.MiseAJourBases.MiseAJourBasesDeDonnees(blnUpdateTurboNecessaire, strResultatTestMiseAJourBases)
            If blnUpdateTurboNecessaire Then
              If Not String.IsNullOrEmpty(strResultatTestMiseAJourBases) Then
                TurboDLL.General.AddEntreeRapport(String.Format("Résultat du test de mise à jour des bases : {0}", strResultatTestMiseAJourBases))
              End If
              Throw New Exception("Attention ! Un TurboUpdate est nécessaire.")
            End If
            'Une seule détection de proxy ou appel webservice dans le process : c'est souvent lourd côté windows et si on fait cela souvent on est ralenti
            Dim objfrmFormulaireLogin As Form = Nothing
            TurboDLL.Internet.DetectionProxy(objfrmFormulaireLogin, False)

            'On lance le cycle qui va bien pour le processus demandé par l'utilisateur
            If strParm1 = "/statistic" Then
              If gCurrentStatistic Is Nothing Then
                gCurrentStatistic = New TurboDLL.Statistic.StatisticClient()
              End If
              gCurrentStatistic.Load()
            Else
              'Gestion des intégrations automatiques
              If gblnIntegrationAuto Then
                General.IntegrationAuto()
              ElseIf gblnIntegrationImpayesAuto Then
                General.IntegrationImpayesAuto()
              ElseIf gblnConversionOperationsCFONB Then
                General.ConversionOperationsCFONB()
              ElseIf gblnIntegrationSEPAmail Then
                General.IntegrationSEPAmailAuto()
              ElseIf gblnEnvoiReleves Then
                TurboDLL.TSS.gstrId = RecupererID()
                General.EnvoyerReleve(True) 'Cycle spécifique aux relevés
                Exit Try
              End If

              'On récupère toutes les suites existantes pour le matricule
              'Cf FIC - 61098 - Erreur de traitement / Modification de l etat d une remise - Correctif blocage
              TurboDLL.TSS.gstrProfilsXMLForRequete = Nothing 'Chaine utilisée pour la requete des smartphones

              Dim drvRows() As DataRowView = BaseDeDonnees.RecupererDonneesBaseMemoire(Nothing, Nothing, TurboDLL.BaseDeDonnees.ListeBDDMemoire.TSS_SMARTPHONES)
              For Each drvRow As DataRowView In drvRows
                If (TurboDLL.TSS.gstrProfilsXMLForRequete Is Nothing) OrElse (Not TurboDLL.TSS.gstrProfilsXMLForRequete.Contains("'" & TurboDLL.General.TransformeCStr(drvRow("PROFIL_SE")) & "'")) Then
                  If (TurboDLL.TSS.gstrProfilsXMLForRequete IsNot Nothing) Then
                    TurboDLL.TSS.gstrProfilsXMLForRequete += ","
                  End If
                  TurboDLL.TSS.gstrProfilsXMLForRequete += "'" & TurboDLL.General.TransformeCStr(drvRow("PROFIL_SE")) & "'"
                End If
              Next

              'Et on récupère l'id associé au matricule
              TurboDLL.TSS.gstrId = RecupererID()
              TurboDLL.General.AddEntreeRapport("IdSuite = " & TurboDLL.TSS.gstrId)
              If TurboDLL.TSS.gstrId <> "SUITE_PIPO" AndAlso TurboDLL.TSS.IsSuiteActive() Then
                If (TurboDLL.TSS.gstrId Is Nothing) Then
                  TurboDLL.General.AddEntreeRapport("Suite non initialisée", , , True)
                  SynchronisationReussie = False
                End If

                'Si le certificat du client est présent.
                TurboDLL.TSS.gstrCurrentCertificatePath = System.IO.Path.Combine(BaseDeDonnees.gstrCheminDonnees, "Keys\TSS\" & TurboDLL.AccesModules.AccesModule.NumeroSerie.Matricule & ".p12")
                If RecupererP12SuiteTSS() Is Nothing Then
                  TurboDLL.General.AddEntreeRapport("Certificat non présent", , , True)
                  SynchronisationReussie = False
                End If

                If SynchronisationReussie Then
                  General.RecupererParametrageSuite()

                  If Not TurboDLL.TSS.gblnDesactivationCheckSynchroTSS Then
                    Dim objValeurSynchronisation As Object = BaseDeDonnees.RecupererDonneeChamp(TurboDLL.AccesModules.ListeModule.ModuleTSS.BDD, "AUTH_SEV2", "DATE_REFERENCE")
                    If TurboDLL.General.TransformeCStr(objValeurSynchronisation) = "CONFLIT" Then
                      Throw New Exception("Suite en conflit")
                    End If
                  End If

                  If BaseDeDonnees.glstBddSql IsNot Nothing AndAlso BaseDeDonnees.glstBddSql.Contains(BaseDeDonnees.SQLGetDbNameFromModule(TurboDLL.AccesModules.ListeModule.ModuleTSS.BDD)) Then
                    BaseDeDonnees.ExecuterRequete("UPDATE AUTH_SEV2 SET DERNIERE_ACTIVITE = CURRENT_TIMESTAMP", TurboDLL.AccesModules.ListeModule.ModuleTSS.BDD)
                  Else
                    'Maj date dernière activité
                    BaseDeDonnees.ExecuterRequete("UPDATE AUTH_SEV2 SET DERNIERE_ACTIVITE = " & TurboDLL.General.FormaterDate(Now), TurboDLL.AccesModules.ListeModule.ModuleTSS.BDD)
                  End If

                  lstIdValnotraToResendData.Clear()

                  'On verrouille la BDD pour toutes les opération de synchronisation
                  '/!\ On utilise un utilisateur 666 arbitrairement afin de pouvoir
                  '    empêcher Framework de verrouiller la table util_verrous
                  '    lors d'un verrouillage d'un profil de suite.
                  If Not TurboDLL.BaseDeDonnees.ConnexionVerouillerDeverouillerElement(TurboDLL.General.gintIdUtilisateur, 666, 0, 0, 0, 666, 0, 0, TurboDLL.General.ListeTypeElement.TYPE_TSS) Then
                    Throw New Exception("Base Tss verrouillée pour la synchronisation")
                  End If

                  'On vérifie la synchronisation 
                  If Not SynchronisationVALNOTRA() Then
                    TurboDLL.BaseDeDonnees.ConnexionDeverrouillerUtilisateur(TurboDLL.General.gintIdUtilisateur)
                    Throw New Exception("Problème de synchronisation")
                  End If

                  'Verrou réccurent
                  TurboDLL.BaseDeDonnees.ConnexionDeverrouillerUtilisateur(TurboDLL.General.gintIdUtilisateur)

                  'Ensuite, on fait la récupération et la validation des flux


                  If Nothing Is strParm1 OrElse gblnIntegrationAuto Then

                    ' FEATURE 57539 - L'ensemble des boutons de gauche doivent toujours être visible même avec UN Smartphone non actif
                    ghtSmartList = TurboDLL.TSS.Valnotra.GetAllMiniSmart()
                    gstrProfilsForRequete = TurboDLL.TSS.GetProfilWithSmartphoneForRequest()

                    If ghtSmartList Is Nothing OrElse ghtSmartList.Count = 0 Then
                      'Aucun smartphone distant n'est disponible, tout est déjà répertorié dans nos données locales
                      LoadFilesWithoutSmartphones()

                      TurboDLL.General.AddEntreeRapport("Aucun smartphone pour cette suite")

                    Else
                      'Gestion des smartphones 
                      Dim drOrderId As New List(Of Order_Id)
                      Dim drTransaction As New List(Of Tss_Xml)
                      If Not General.RecuperationFluxEtValidation(drOrderId, drTransaction) Then
                        Throw New Exception("Problème de réception de flux : arrêt du cycle de cette base de donnée.")
                      End If
                      TurboDLL.General.AddEntreeRapport("Récupération flux et validation terminée")

                      'Maj des données et mises à jour
                      General.UpdateFluxAValider(drOrderId, drTransaction)

                      If SQLHelper.IsBaseSQL(TurboDLL.AccesModules.ListeModule.ModuleTSS.BDD) Then
                        BaseDeDonnees.ExecuterRequete("UPDATE AUTH_SEV2 SET ENVOI_FLUX_NECESSAIRE = 0", TurboDLL.AccesModules.ListeModule.ModuleTSS.BDD)
                      Else
                        BaseDeDonnees.ExecuterRequete("UPDATE AUTH_SEV2 SET ENVOI_FLUX_NECESSAIRE = " & CStr(False), TurboDLL.AccesModules.ListeModule.ModuleTSS.BDD)
                      End If

                      Dim lstReqFlux As New List(Of String)
                      For Each idSmart In lstIdValnotraToResendData
                        'Cas où l'on rejoue tous les relevés d'un smartphone (Remise de MàJ download modules par exemple)
                        lstReqFlux.Add("DELETE FROM SYNC_REL_TSS WHERE ID_SMARTPHONE = '" & Replace(idSmart, "'", "''") & "'")
                      Next
                      BaseDeDonnees.ExecuterTransaction(lstReqFlux, TurboDLL.AccesModules.ListeModule.ModuleTSS.BDD)

                      'Envoie des fichiers
                      General.EnvoyerReleve(False)


                      If BaseDeDonnees.RecupererDonneeChampMemoire(TurboDLL.BaseDeDonnees.ListeBDDMemoire.TSS_AUTH_SEV2, "TRANSMISSION_AUTO") Then
                        If ParapheurValideur.IsFichiersEnvoyable() Then
                          TurboDLL.General.AddEntreeRapport("Il existe des fichiers à télétransmettre.", , True)
                          Dim strProfilTransmission As String = TurboDLL.General.TransformeCStr(BaseDeDonnees.RecupererDonneeChampMemoire(TurboDLL.BaseDeDonnees.ListeBDDMemoire.TSS_AUTH_SEV2, "PROFIL_SE_TRANSMISSION"), True)

                          If strProfilTransmission IsNot Nothing Then
                            'Cf controle FEATURE 28850
                            If (Not ParapheurValideur.Parapheur_fct_Parapheur_Active()) OrElse
                               (ParapheurValideur.Parapheur_fct_droits_profil_en_cours("T", strProfilTransmission)) Then
                              Call Transmission.EnvoyerToutFichiers(strProfilTransmission)
                            Else
                              TurboDLL.General.AddEntreeRapport("Le profil " + strProfilTransmission + " n'a pas le droit de transmettre (d'après le paramétrage du parapheur)", , True)
                            End If
                          Else
                            TurboDLL.General.AddEntreeRapport("Il n'y a aucun profil de transmission automatique de spécifié", , True)
                          End If
                        End If
                      End If
                    End If
                  End If
                End If
              End If
            End If
          End If

        Catch ex As Exception
          TurboDLL.General.AddEntreeRapport("Erreur : " & ex.ToString(), , , True)
        Finally
          TurboDLL.BaseDeDonnees.ConnexionDeverrouillerUtilisateur(TurboDLL.General.gintIdUtilisateur)
        End Try

        TurboDLL.BaseDeDonnees.FermetureBasesDeDonnees()
        TurboDLL.General.PrintLog(True)
      Next

      If strParm1 = "/statistic" AndAlso gCurrentStatistic IsNot Nothing Then
        UploadStatistic()
      End If

      TurboDLL.General.AddEntreeRapport("Fin des cycles de TSS_LINKER")
      TurboDLL.General.AddEntreeRapport("---------------------------------------------------------------")
    Catch ex As Exception
      TurboDLL.General.AddEntreeRapport("Problème général : " & ex.ToString(), , , True)
    End Try

    TurboDLL.General.PrintLog(True)
  End Sub

  Public Sub ActivationTLS()
    Try
      If IsActivationTLSDone Then Exit Sub
      System.Net.ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls Or SecurityProtocolType.Tls11 Or SecurityProtocolType.Tls12
      IsActivationTLSDone = True
    Catch ex As Exception

    End Try

    'A NE PAS SUPPRIMER CETTE PARTIE ELLE EST TRES IMPORTANTE POUR POUVOIR AVOIR
    'accès à notre nouveau serveur VALNOTRA en mode .net qui ne vas plus accepter
    'le SSLv3 donc par défaut il y a une erreur de ce type dans 99% des outils non
    'à jour "L'authentification ou le cryptage du serveur a échoué"
    If TurboDLL.GestionDesFichiersIni.LireFichierINI(System.Windows.Forms.Application.StartupPath & "\bp_etew.ini", "INTERNET", "NOSSLCHECK", "") = "TRUE" Then
      System.Net.ServicePointManager.ServerCertificateValidationCallback = AddressOf ValidateCertificate
    End If
  End Sub

  Public Function ValidateCertificate(ByVal sender As Object, ByVal certificate As X509Certificate, ByVal chain As X509Chain, ByVal sslPolicyErrors As SslPolicyErrors) As Boolean
    Return sslPolicyErrors = SslPolicyErrors.None
  End Function

End Module
