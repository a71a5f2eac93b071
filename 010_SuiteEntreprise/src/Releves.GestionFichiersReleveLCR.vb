' Integrates LCR statement files with the .RLC extension into the statement database one line at a
' time, and keeps a detail report for each file. RelevesGestionFichiersReleveLCR loads all company
' bank domiciliations into a shared sorted view, runs the conformity check and passes a conforming
' file to RelevesIntegrationReleveLCR. That reader checks the bank account on each "31" or "34"
' line through RelevesControleExistenceCompteReleveLCR, which may ask the user to create the
' account or set its currency. It then passes each line of an accepted account to the line
' integrator. A failing line stops the file and its new statement rows are deleted, while a
' successful file is registered and archived.
Imports System.IO
Imports System.Text
Imports System.Data.SqlClient
Imports System.Math
Imports TurboDLL.EbicsClientNet
Imports TurboDLL
Imports ClassImpression
Imports SuiteEntreprise.Donnees

Partial Module Releves

    'Tables pour le rapport détaillé d'intégration de relevés LCR :

    'Variables compteur pour les statistiques d'intégration des écritures comptables

    ' Fonction invoquée par ReleveIntegrationDesRelevesLCR
    ' Gère le contrôle de l'existence du compte de relevés utilisé pour stocker les relevés LCR à intégrer
    Private Function RelevesControleExistenceCompteReleveLCR(ByRef intIDCompte As Integer, ByRef strCodeBanque As String, ByRef strCodeGuichet As String, ByRef strCompte As String, ByRef strCleRIB As String, ByRef strDeviseReleveLCR As String, ByRef intNBDeDecimal As Int32, strNomFichierReleveLCR As String) As Integer
        ' Gestion du compte bancaire en relevé LCR
        Dim blnCreationNouveauCompte As Boolean = False
        ' Returns 1 when a domiciliation matches the bank, branch, account and key, whether it was
        ' found, created by the user or given a currency. Returns 0 when the user declines or
        ' cancels, or when a query returns Nothing. intIDCompte receives the matching DOS_CODE by
        ' reference. The lookup has two stages: first an account already set to EUR with 2
        ' decimals, then an account with no currency yet.
        Dim dataCompte As DataTable
        Dim strsql As String
        Dim dataCompteEuro As DataTable
        Dim strsqlEuro As String
        'Vérifie que le compte existe avec code devise renseigné
        strsql = "SELECT * FROM Domiciliation_Societe, Societe WHERE Domiciliation_Societe.DOS_CB='" & Replace(strCodeBanque, "'", "''") & "' AND Domiciliation_Societe.DOS_CG='" & Replace(strCodeGuichet, "'", "''") & "' AND Domiciliation_Societe.DOS_COMPTE='" & Replace(strCompte, "'", "''") & "' AND Domiciliation_Societe.DOS_CLERIB='" & Replace(strCleRIB, "'", "''") & "' AND Domiciliation_Societe.DOS_DEVISE='EUR' AND Domiciliation_Societe.DOS_NBDECIMALE=2 AND domiciliation_societe.SOC_CODE=societe.SOC_CODE ORDER BY DOS_DATE_DERN_RLV DESC;"
        ' Rows are ordered by DOS_DATE_DERN_RLV descending, so when several EUR accounts share the
        ' same RIB, the first row is the one with the most recent last statement date. Quotes in
        ' the RIB parts are doubled before concatenation.
        dataCompte = RecupererDonneesBase(strsql, TurboDLL.AccesModules.ListeModule.ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)
        If dataCompte Is Nothing Then Return 0
        Select Case dataCompte.Rows.Count
            ' Any number of matching rows counts as found, and only row 0 is used.
            Case Is >= 1 ' ------------------------------------------ Le compte bancaire de relevé existe, récupération de l'ID et poursuite de l'intégration
                intIDCompte = dataCompte.Rows(0).Item("DOS_CODE")
            Case 0
                'Vérifie que le compte existe avec le code devise non renseigné
                strsqlEuro = "SELECT * FROM Domiciliation_Societe, Societe WHERE Domiciliation_Societe.DOS_CB='" & Replace(strCodeBanque, "'", "''") & "' AND Domiciliation_Societe.DOS_CG='" & Replace(strCodeGuichet, "'", "''") & "' AND Domiciliation_Societe.DOS_COMPTE='" & Replace(strCompte, "'", "''") & "' AND Domiciliation_Societe.DOS_CLERIB='" & Replace(strCleRIB, "'", "''") & "' AND (Domiciliation_Societe.DOS_DEVISE IS NULL or Domiciliation_Societe.DOS_DEVISE='') AND domiciliation_societe.SOC_CODE=societe.SOC_CODE;"
                ' The second stage looks for the same RIB with a NULL or empty currency, meaning
                ' an account that can take the currency of the statement.
                dataCompteEuro = RecupererDonneesBase(strsqlEuro, TurboDLL.AccesModules.ListeModule.ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)
                If dataCompteEuro Is Nothing Then Return 0
                Select Case dataCompteEuro.Rows.Count
                    Case 0 ' ----------------------------------------Pas de compte bancaire de relevé existant...Alerte de création
                        Dim ResultAlerte1 As MsgBoxResult
                        ' The user is asked whether to create the account, and any answer other
                        ' than Yes returns 0.
                        ResultAlerte1 = AlerteAfficherMessage(6202, strCodeBanque & " " & strCodeGuichet & " " & strCompte & " (" & strDeviseReleveLCR & ")", "", "")
                        'Creation de la domiciliation dans Suite Entreprise POUR LES RELEVES LCR INTEGRES
                        If ResultAlerte1 = MsgBoxResult.Yes Then
                            Dim frmCompte As FormCompte = Nothing
                            Dim frmCompteRelevesLCR As FormReleveCreerCompte = Nothing

                            ' An empty or EUR currency opens the general account form, and any
                            ' other currency opens the dedicated statement-account form, which
                            ' reports its fields through Tag. The only caller in this file passes
                            ' "EUR", so from there the general form is opened.
                            If IsEmpty(strDeviseReleveLCR, True) OrElse strDeviseReleveLCR.ToUpper = "EUR" Then
                                frmCompte = New FormCompte(False, strCodeBanque & strCodeGuichet & strCompte & strCleRIB, True, TurboDLL.AccesModules.ListeModule.ModuleReleve.ValeurModule, Nothing, Nothing, True, Nothing, Nothing, Nothing, False)
                                frmCompte.ShowDialog()
                            Else
                                frmCompteRelevesLCR = New FormReleveCreerCompte(strCodeBanque, strCodeGuichet, strCompte, strCleRIB, strDeviseReleveLCR)
                                frmCompteRelevesLCR.ShowDialog()
                            End If
                            ' Creation counts as done when the general form closes with OK, or
                            ' when the statement-account form has set Tag. Otherwise the rejection
                            ' is written to the integration report, alert 1105 is shown and 0 is
                            ' returned.
                            If (Not frmCompte Is Nothing AndAlso frmCompte.DialogResult = System.Windows.Forms.DialogResult.OK) OrElse (Not frmCompteRelevesLCR Is Nothing AndAlso frmCompteRelevesLCR.Tag IsNot Nothing) Then
                                If Not frmCompteRelevesLCR Is Nothing Then
                                    Dim TableResultsSQL(10) As String
                                    ' Tag is read as a string array of at least five items. Item 0
                                    ' goes to slot 0, and items 1 to 4 fill label, third-party
                                    ' code, mail and phone in slots 8, 7, 9 and 10, so this order
                                    ' must match what the form stores.
                                    Dim TableChampCompte As String() = frmCompteRelevesLCR.Tag
                                    TableResultsSQL(0) = TableChampCompte(0)
                                    TableResultsSQL(1) = strCodeBanque 'Banque
                                    TableResultsSQL(2) = strCodeGuichet 'Guichet
                                    TableResultsSQL(3) = strCompte 'Compte
                                    TableResultsSQL(4) = strCleRIB 'RIB
                                    TableResultsSQL(5) = strDeviseReleveLCR 'Devise
                                    TableResultsSQL(6) = CStr(intNBDeDecimal) 'NbDecimal
                                    TableResultsSQL(7) = TableChampCompte(2) 'CodeTiers
                                    TableResultsSQL(8) = TableChampCompte(1) 'IntituleCompte
                                    TableResultsSQL(9) = TableChampCompte(3) 'Mail
                                    TableResultsSQL(10) = TableChampCompte(4) 'Telephone

                                    ' The new domiciliation's id becomes intIDCompte, and the same
                                    ' fields are copied into the LCR statement table under this
                                    ' file name.
                                    intIDCompte = ReleveCreationDomiciliationSociete(TableResultsSQL, Nothing, Nothing, Nothing)
                                    ReleveRenseignerCompteBancaireTableReleveLCR(strNomFichierReleveLCR, strCodeBanque, strCodeGuichet, strCompte, strCleRIB, TableResultsSQL(10), TableResultsSQL(8), TableResultsSQL(7), TableResultsSQL(9))
                                Else
                                    ' The general form inserts the row itself, so the id is read
                                    ' as the last inserted id on the company database. This
                                    ' depends on no other insert happening in between.
                                    intIDCompte = RecupererDonneeIdDernierChampInserer(TurboDLL.AccesModules.ListeModule.ModuleSociete.BDD, -1, Nothing, Nothing)
                                End If
                            Else
                                ReleveRenseignerRapportIntegrationExtraitReleveLCR("Compte non renseigné par l'utilisateur.", strNomFichierReleveLCR, strCodeBanque, strCodeGuichet, strCompte, strCleRIB, strDeviseReleveLCR)
                                AlerteAfficherMessage(1105, "", "", "")
                                Return 0
                            End If
                        Else
                            Return 0
                        End If
                    Case Else ' ------------------------------------------------------- Extrait de relevé doit rattrapper un compte multi-devises nécessitant une demande utilisateur
                        ' When several accounts have no currency, the first row's DOS_CODE is
                        ' taken before the user is asked to assign the statement currency to it.
                        intIDCompte = dataCompteEuro.Rows(0).Item("DOS_CODE")
                        Dim ResultAlerte1Alt As MsgBoxResult
                        ResultAlerte1Alt = AlerteAfficherMessage(6200, strCodeBanque & " " & strCodeGuichet & " " & strCompte, strDeviseReleveLCR, "")
                        'Actualisation de la domiciliation dans Suite Entreprise
                        If ResultAlerte1Alt = MsgBoxResult.Yes Then
                            ' A failed currency and decimal update returns 0, so the caller
                            ' rejects the statement.
                            If Not ReleveMAJDomiciliationSocieteReleveLCR(intIDCompte, strDeviseReleveLCR, intNBDeDecimal) Then
                                Return 0
                            End If
                        Else
                            AlerteAfficherMessage(1104, "", "", "")
                            Return 0
                        End If
                End Select
        End Select
        Return 1
    End Function

    'Ajoute au rapport détaillé la ligne d'erreur d'un fichier d'écritures comptables
    Sub ReleveErreurFichierEcritureComptable(ByVal strMsgErreur As String, ByVal intNumLigneFichier As Integer, ByVal intCompteurReleve As Integer, ByVal strCodeBanque As String, ByVal FichierEcritureComptable As FileInfo)
        ' Adds one rejection row for an accounting-entry file to
        ' TableDetailFichierEcrituresComptables, after first removing any report records already
        ' tied to that file name, so the file ends up with a single error line. The bank column is
        ' "-", integrable is "non" and the entry count is 0, and the file creation time is used as
        ' the reception date.
        ReleveSupprimerEnregistrementLiesAuFichierEcritureComptable(FichierEcritureComptable.Name)
        Dim RowRapportEcrituresComptables As DataRow = Nothing
        RowRapportEcrituresComptables = TableDetailFichierEcrituresComptables.NewRow()

        RowRapportEcrituresComptables("ID_RELEVE") = intCompteurReleve
        RowRapportEcrituresComptables("NOM_FICHIER") = FichierEcritureComptable.Name
        RowRapportEcrituresComptables("DATE_RECEPTION") = FichierEcritureComptable.CreationTime.ToString
        RowRapportEcrituresComptables("RAPPORT_CONFORMITE") = strMsgErreur
        RowRapportEcrituresComptables("DOS_CB") = "-"
        RowRapportEcrituresComptables("IS_INTEGRABLE") = "non"
        RowRapportEcrituresComptables("NB_ECRITURE") = 0

        TableDetailFichierEcrituresComptables.Rows.Add(RowRapportEcrituresComptables)
    End Sub

    'Ajoute au rapport détaillé la ligne d'erreur d'un fichier de relevés LCR
    Sub ReleveErreurFichierRemiseReleveLCR(ByVal strMsgErreur As String, ByVal intNumLigneFichier As Integer, ByVal intCompteurReleve As Integer, ByVal strCodeBanque As String, ByVal FichierReleveLCR As FileInfo)
        ' Follows the same pattern for an LCR statement file. Earlier records for the file name
        ' are removed, then one row is added with record code "31", the given bank code and zero
        ' statement and entry counts.
        ReleveSupprimerEnregistrementLiesAuFichierReleveLCR(FichierReleveLCR.Name)
        Dim RowRapportReleveLCR As DataRow = Nothing
        RowRapportReleveLCR = TableDetailFichierReleveLCR.NewRow()

        RowRapportReleveLCR("CODE_ENREGISTREMENT") = "31"
        RowRapportReleveLCR("ID_RELEVE") = intCompteurReleve
        RowRapportReleveLCR("NOM_FICHIER") = FichierReleveLCR.Name
        RowRapportReleveLCR("DATE_RECEPTION") = FichierReleveLCR.CreationTime.ToString
        RowRapportReleveLCR("RAPPORT_CONFORMITE") = strMsgErreur
        RowRapportReleveLCR("DOS_CB") = strCodeBanque
        RowRapportReleveLCR("NB_RELEVES_FICHIER") = 0
        RowRapportReleveLCR("NB_ECRITURES_FICHIER") = 0

        TableDetailFichierReleveLCR.Rows.Add(RowRapportReleveLCR)
    End Sub

    ''' <summary>
    ''' Returns the highest DOS_CODE for the company, label and currency, or 0 when the query fails
    ''' or nothing matches.
    ''' </summary>
    Private Function RecupererIdNouveauCompteReleveLCR(ByVal intIDSociete As Integer, ByVal strIntituleCompte As String, ByVal strDeviseCompte As String) As Integer
        Dim dtNouveauCompteReleveLCR As DataTable
        Dim intlastDosCodeReleveLCR As Integer
        Dim strsql As String
        strsql = "SELECT DOS_CODE from DOMICILIATION_SOCIETE WHERE SOC_CODE = " & intIDSociete & " AND DOS_INTITULE = '" & Replace(strIntituleCompte, "'", "''") & "' AND DOS_DEVISE = '" & Replace(strDeviseCompte, "'", "''") & "' ORDER BY DOS_CODE DESC;"
        dtNouveauCompteReleveLCR = Nothing
        dtNouveauCompteReleveLCR = RecupererDonneesBase(strsql, TurboDLL.AccesModules.ListeModule.ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)
        If dtNouveauCompteReleveLCR Is Nothing Then Return 0
        If dtNouveauCompteReleveLCR.Rows.Count = 0 Then Return 0

        intlastDosCodeReleveLCR = dtNouveauCompteReleveLCR.Rows(0).Item("DOS_CODE")
        Return intlastDosCodeReleveLCR
    End Function

    ''' <summary>
    ''' Returns the highest ID_LCR_A_PAYER in the LCR database, or 0 when the query fails. MAX over
    ''' an empty table yields a single NULL row, which also maps to 0. For example, ids 5, 9 and 12
    ''' give 12.
    ''' </summary>
    Private Function RelevesRecupererIDDerniereLCRInseree() As Integer
        Dim TableIDDerniereLCRInseree As DataTable

        Dim strsql As String = "SELECT MAX(LCR_A_PAYER.ID_LCR_A_PAYER) AS DernierIDLCR FROM LCR_A_PAYER;"
        TableIDDerniereLCRInseree = RecupererDonneesBase(strsql, TurboDLL.BaseDeDonnees.ListeBDD.RELEVELCR, True, Nothing, -1, Nothing, Nothing)
        If TableIDDerniereLCRInseree Is Nothing Then Return 0
        If TableIDDerniereLCRInseree.Rows.Count = 0 Or TableIDDerniereLCRInseree.Rows(0).Item("DernierIDLCR") Is DBNull.Value Then Return 0

        Return DirectCast(TableIDDerniereLCRInseree.Rows(0).Item("DernierIDLCR"), Integer)
    End Function

    ''' <summary>
    ''' Returns the highest ID_RELEVE_LCR for the account and statement number, or 0 when nothing
    ''' matches or the query fails.
    ''' </summary>
    Private Function RecupererIdReleveLCR(ByVal intIDCompte As Integer, ByVal strNumReleve As String) As Integer
        Dim dtNouveauReleveLCR As DataTable
        Dim intNouveauIDReleveLCR As Integer
        Dim strsql As String

        strsql = "SELECT ID_RELEVE_LCR FROM RELEVE_LCR WHERE DOS_CODE = " & intIDCompte & " AND REL_LCR_NUM_RELEVE = '" & Replace(strNumReleve, "'", "''") & "' ORDER BY ID_RELEVE_LCR DESC;"

        dtNouveauReleveLCR = Nothing
        dtNouveauReleveLCR = RecupererDonneesBase(strsql, TurboDLL.BaseDeDonnees.ListeBDD.RELEVELCR, True, Nothing, -1, Nothing, Nothing)
        If dtNouveauReleveLCR Is Nothing Then Return 0
        If dtNouveauReleveLCR.Rows.Count = 0 Then Return 0

        intNouveauIDReleveLCR = dtNouveauReleveLCR.Rows(0).Item("ID_RELEVE_LCR")
        Return intNouveauIDReleveLCR
    End Function

    'Suppression des nouveaux ID (identifiants de relevés, identifiants de Banques)
    Private Function ReleveSupprimerInfoReleveLCR(ByVal intIDReleveLCR As Integer) As Boolean
        Dim strSQL As String
        ' Payment lines are deleted first, both those of the statement and those still marked -1,
        ' then the statement row itself. The first ExecuterRequete result of -1 returns False, and
        ' the later delete is not run.
        strSQL = "DELETE FROM LCR_A_PAYER WHERE ID_RELEVE_LCR = " & intIDReleveLCR & " OR ID_RELEVE_LCR=-1;"
        If ExecuterRequete(strSQL, TurboDLL.BaseDeDonnees.ListeBDD.RELEVELCR, True, Nothing, True, -1, Nothing) = -1 Then Return False

        strSQL = "DELETE FROM RELEVE_LCR WHERE ID_RELEVE_LCR= " & intIDReleveLCR & ";"
        If ExecuterRequete(strSQL, TurboDLL.BaseDeDonnees.ListeBDD.RELEVELCR, True, Nothing, True, -1, Nothing) = -1 Then Return False

        Return True
    End Function

    'Sert à la saisie automatique des relevés LCR
    Public Function RelevesGestionFichiersReleveLCR(Optional ByVal strFichierReleveLCRAInteger As String = Nothing, Optional FormAttenteIntegration As FormAttenteUtilisateur = Nothing) As Boolean
        ' Entry point for one file. Returns True only when a file name is given, the conformity
        ' check returns an empty string, and both integration and archiving succeed. A Nothing or
        ' empty name skips all work and returns False, since VB compares a Nothing string as
        ' empty.
        Dim dirInfoFichiersReleveLCR As New System.IO.DirectoryInfo(TurboDLL.General.gstrCheminAFB)
        Dim strResultControleConformiteLCR As String = ""
        Dim blnIntegrationOK As Boolean = False
        Dim strsql As String = ""
        Dim dtRapportDetailsRemisesReleveLCR As New System.Data.DataTable

        ' ------------------------------ Initialisation des variables du rapport détaillé d'intégration des relevés bancaires au Format 246
        If TableDetailFichierReleveLCR.Columns.Count = 0 Then ReleveCreerTableDetailFichierReleveLCR()

        'Récupère les infos de domiciliation des sociétés
        strsql = "SELECT * FROM Domiciliation_Societe, Societe WHERE domiciliation_societe.SOC_CODE=societe.SOC_CODE;"
        ' Before any file is read, the report table gets its columns if it has none. Every company
        ' domiciliation is then loaded into the shared DataViewCompte, sorted by bank, branch and
        ' account, so later lookups see the current accounts.
        dtRapportDetailsRemisesReleveLCR = RecupererDonneesBase(strsql, TurboDLL.AccesModules.ListeModule.ModuleSociete.BDD, True, Nothing, -1, Nothing, Nothing)
        TurboDLL.Releve.DataViewCompte = New DataView(dtRapportDetailsRemisesReleveLCR)
        TurboDLL.Releve.DataViewCompte.Sort = "DOS_CB, DOS_CG, DOS_COMPTE"

        If strFichierReleveLCRAInteger <> Nothing Then
            clsDonneesUtilisateurAttenteUtilisateur.TextLblTitre = "Intégration du fichier : " & System.IO.Path.GetFileName(strFichierReleveLCRAInteger)
            clsDonneesUtilisateurAttenteUtilisateur.TextLblDescription = Nothing
            ' The shared title data is reported through the wait form's BackgroundWorker with a
            ' percentage of -1. Without a form, only the shared data object is updated.
            If FormAttenteIntegration IsNot Nothing Then FormAttenteIntegration.bgwAttenteUtilisateur.ReportProgress(-1, clsDonneesUtilisateurAttenteUtilisateur)

            ' ------------------------------------ Contrôle de conformité du fichier de relevé bancaire
            strResultControleConformiteLCR = RelevesControleConformiteFichiersReleveLCR(strFichierReleveLCRAInteger, False)
            ' Only the "Fichier inexistant." result shows alert 8413. Any other non-empty result
            ' skips integration here and returns False.
            If strResultControleConformiteLCR = "Fichier inexistant." Then
                AlerteAfficherMessage(8413, "", "", "")
                General.gfrmMainForm.Refresh()
            End If

            ' ------------------------------------ Intégration des relevés bancaires LCR
            If strResultControleConformiteLCR = "" Then
                blnIntegrationOK = RelevesIntegrationReleveLCR(strFichierReleveLCRAInteger, False, FormAttenteIntegration)
            End If
        End If

        Return blnIntegrationOK
    End Function

    ''' <summary>
    ''' Reads the .RLC file line by line and integrates it. Returns False when the file is missing
    ''' (the default Boolean), has another extension, has a failing line or cannot be archived.
    ''' blnCompteAControler marks a line that opens an account. blnReleveIntegrable says whether
    ''' lines of the current account are processed. intResultVerifExistenceReleveLCR keeps the last
    ''' account check for the lines that follow.
    ''' </summary>
    Private Function RelevesIntegrationReleveLCR(ByVal strFichierReleveLCRAInteger As String, ByVal blnRenseignerTable As Boolean, Optional FormAttenteIntegration As FormAttenteUtilisateur = Nothing) As Boolean
        Dim FichierReleveLCR As System.IO.FileInfo
        Dim StreamReleveLCR As StreamReader
        Dim ExceptionIO As System.Exception
        Dim intCompteurNBLignesFichier As Integer = 0
        Dim strCreerEcritureComptable As String = ""
        Dim strLigneReleveLCR As String = ""
        Dim blnLigneConforme As Boolean = False
        Dim blnCompteAControler As Boolean = False
        Dim blnReleveIntegrable As Boolean = False
        Dim intResultVerifExistenceReleveLCR As Integer = 0
        Dim blnRelevesIntegres As Boolean = False
        Dim intIDLcrInfoReleveLCR As Integer
        Dim intIDLcrAPayerReleveLCR As Integer
        Dim intIDCompte As Integer

        Dim strCodeBanque, strCodeGuichet, strCompte, strCleRIB As String
        Dim strTypeNumCompte As String
        Dim intNBDeDecimal As Integer

        ' Gestion du compte bancaire en relevé LCR
        Dim intCorrespondantIDCompte As Integer

        'Initialise les variables
        strCodeBanque = ""
        strCodeGuichet = ""
        strCompte = ""
        strCleRIB = ""
        ' These are the defaults before the first account line: type "E", 2 decimals and ids of 0.
        strTypeNumCompte = "E"
        intNBDeDecimal = 2
        intIDCompte = 0
        intCorrespondantIDCompte = 0


        '18/05/2007 FICHE N°48025
        'Réinitialise la Data View des décalages ID_Lcr pour la recherche
        If Not TurboDLL.Releve.dvListeDecalage Is Nothing Then TurboDLL.Releve.dvListeDecalage.Dispose()
        ' The shared offset view and the last DOS_CODE are cleared, so nothing from an earlier
        ' file is reused.
        TurboDLL.Releve.dvListeDecalage = Nothing

        TurboDLL.Releve.strLastDosCode = ""
        '---------------------------------------------------------------------------------------------

        If File.Exists(strFichierReleveLCRAInteger) Then
            ' The extension test is case-insensitive through UCase, so ".rlc" is accepted too.
            FichierReleveLCR = New System.IO.FileInfo(strFichierReleveLCRAInteger)

            If UCase(FichierReleveLCR.Extension) = ".RLC" Then
                ' Encoding.Default reads the file in the system's ANSI code page.
                StreamReleveLCR = New StreamReader(FichierReleveLCR.FullName, System.Text.Encoding.Default)
                intCompteurNBLignesFichier = 0
                intNBRelevesLCRIntegres = 0
                ' The integrated and rejected counts restart for each file. The current highest
                ' LCR payment id is then fetched and passed by reference to every line
                ' integration.
                intNBRelevesLCRRejetes = 0

                'Récupère l'ID de la dernière LCR à payer
                intIDLcrInfoReleveLCR = RelevesRecupererIDDerniereLCRInseree()

                ' The progress maximum is the file length divided by 240 and rounded by CInt. For
                ' example, a 4800-byte file gives 20 steps, and each line read advances the bar by
                ' one step.
                Dim dblTailleRelevesLcr As Integer = CInt(FichierReleveLCR.Length / 240)

                If FormAttenteIntegration IsNot Nothing Then
                    clsDonneesUtilisateurAttenteUtilisateur.ProgressBarModifierMin = 0
                    clsDonneesUtilisateurAttenteUtilisateur.ProgressBarModifierMax = dblTailleRelevesLcr
                    clsDonneesUtilisateurAttenteUtilisateur.ProgressBarModifierStep = 1

                    FormAttenteIntegration.bgwAttenteUtilisateur.ReportProgress(2)
                End If

                ' Peek returns -1 at the end of the stream, so the loop runs once per line,
                ' including a last line without a line break.
                While StreamReleveLCR.Peek() >= 0
                    Try
                        intCompteurNBLignesFichier += 1
                        dblTailleRelevesLcr -= 1

                        If FormAttenteIntegration IsNot Nothing Then FormAttenteIntegration.bgwAttenteUtilisateur.ReportProgress(1)

                        strLigneReleveLCR = StreamReleveLCR.ReadLine
                        ' NUL characters and apostrophes become spaces. Replacing them rather than
                        ' removing them keeps every later column at the same position.
                        strLigneReleveLCR = Replace(strLigneReleveLCR, Chr(0), " ")
                        strLigneReleveLCR = Replace(strLigneReleveLCR, "'", " ")
                        ' The first two characters give the record code. Mid is 1-based, so the
                        ' bank code is characters 78 to 82, the branch is 83 to 87 and the account
                        ' is 88 to 98, each trimmed.
                        Select Case Left(strLigneReleveLCR, 2)
                            Case "31"
                                strCodeBanque = Trim(Mid(strLigneReleveLCR, 78, 5))
                                strCodeGuichet = Trim(Mid(strLigneReleveLCR, 83, 5))
                                strCompte = Trim(Mid(strLigneReleveLCR, 88, 11))
                                ' The key is not read from the line. It comes from
                                ' GeneralControlerRib, applied to bank, branch and account with
                                ' "00" appended.
                                strCleRIB = GeneralControlerRib(strCodeBanque & strCodeGuichet & strCompte & "00")
                                strTypeNumCompte = Trim(Mid(strLigneReleveLCR, 17, 1))

                                clsDonneesUtilisateurAttenteUtilisateur.TextLblDescription = "Traitement du compte : " & strCodeBanque & " " & strCodeGuichet & " " & strCompte & " " & strCleRIB
                                If FormAttenteIntegration IsNot Nothing Then FormAttenteIntegration.bgwAttenteUtilisateur.ReportProgress(-1)
                                blnCompteAControler = True
                                blnReleveIntegrable = True

                            Case "34" ' Cette ligne existe dans ce format pour faciliter le regroupement des écritures, nous ne récupérons que les infos utiles à l'intégration ou au calcul statistique
                                ' A "34" line is parsed exactly like a "31" line, so either one
                                ' opens a new account and forces a new account check.
                                strCodeBanque = Trim(Mid(strLigneReleveLCR, 78, 5))
                                strCodeGuichet = Trim(Mid(strLigneReleveLCR, 83, 5))
                                strCompte = Trim(Mid(strLigneReleveLCR, 88, 11))
                                strCleRIB = GeneralControlerRib(strCodeBanque & strCodeGuichet & strCompte & "00")
                                strTypeNumCompte = Trim(Mid(strLigneReleveLCR, 17, 1))

                                clsDonneesUtilisateurAttenteUtilisateur.TextLblDescription = "Traitement du compte : " & strCodeBanque & " " & strCodeGuichet & " " & strCompte & " " & strCleRIB
                                If FormAttenteIntegration IsNot Nothing Then FormAttenteIntegration.bgwAttenteUtilisateur.ReportProgress(-1)
                                blnCompteAControler = True
                                blnReleveIntegrable = True

                            Case Else
                                ' Other records keep the last account and its check result. Lines
                                ' before the first "31" or "34" are skipped, because
                                ' blnReleveIntegrable is still False.
                                blnCompteAControler = False
                        End Select

                        ' ---------------------------------------------------- Vérification de l'existence du compte relevés et détection de l'intégration devise étrangère
                        If blnCompteAControler = True Then
                            ' The currency is always passed as "EUR" here, and intIDCompte is
                            ' updated by reference for the lines that follow.
                            intResultVerifExistenceReleveLCR = RelevesControleExistenceCompteReleveLCR(intIDCompte, strCodeBanque, strCodeGuichet, strCompte, strCleRIB, "EUR", intNBDeDecimal, FichierReleveLCR.Name)
                        End If

                        If blnReleveIntegrable = True Then
                            Select Case intResultVerifExistenceReleveLCR
                                Case 0 ' -------------------------------------------------------- Compte de relevés introuvable
                                    ' A refused account is counted once as rejected. Its following
                                    ' lines are skipped until the next "31" or "34" line resets
                                    ' the flag.
                                    blnReleveIntegrable = False
                                    intNBRelevesLCRRejetes += 1
                                Case 1 ' -------------------------------------------------------- Compte de relevés trouvé

                                    blnReleveIntegrable = True
                                    ' Each line of an accepted account, account lines included,
                                    ' goes to the line integrator with the ids passed by
                                    ' reference, so they carry over from line to line. Only "36"
                                    ' lines add to the integrated count.
                                    If RelevesIntegrationDesRelevesLCR(strLigneReleveLCR, intIDCompte, intCorrespondantIDCompte, intIDLcrInfoReleveLCR, intIDLcrAPayerReleveLCR, strCodeBanque, strCodeGuichet, strCompte, strCleRIB, blnLigneConforme, FichierReleveLCR.Name) Then
                                        blnRelevesIntegres = True
                                        If Left(strLigneReleveLCR, 2) = "36" Then intNBRelevesLCRIntegres += 1
                                    Else
                                        blnRelevesIntegres = False
                                        intNBRelevesLCRRejetes += 1
                                        ' A failing line ends the whole file rather than just the
                                        ' account, and the rows already stored are removed below.
                                        Exit While
                                    End If
                            End Select
                        End If

                    Catch ExceptionIO
                        ' Any exception, whether from reading or integrating, is handled like a
                        ' failed line: it is counted as rejected and the loop stops. The stream is
                        ' still closed after the loop.
                        blnRelevesIntegres = False
                        intNBRelevesLCRRejetes += 1
                        Exit While
                    End Try
                End While

                'Fermeture du relevé
                StreamReleveLCR.Close()
            Else
                ' A file with another extension shows alert 8415 and returns False without writing
                ' the report.
                AlerteAfficherMessage(8415, "", "", "")
                General.gfrmMainForm.Refresh()
                Exit Function
            End If

            ' The integrated and rejected counts are written to the report under the file name,
            ' whatever the outcome.
            ReleveRenseignerReleveIntegresOuRejetesReleveLCR(FichierReleveLCR.Name)

            ' blnRelevesIntegres holds the result of the last integrated line, and a refused
            ' account does not change it. So a file whose accounts were all refused returns False,
            ' while one with an accepted account before refused ones is still archived.
            If blnRelevesIntegres = True Then
                TurboDLL.Releve.AjoutIntegrationFichier(FichierReleveLCR.FullName)
                ' ArchiverReleve returns "OK" on success and otherwise a message, which is shown
                ' in an error box. AjoutIntegrationFichier has already been called by then.
                Dim ResultArchivage As String = TurboDLL.General.ArchiverReleve(FichierReleveLCR.FullName)
                If ResultArchivage <> "OK" Then
                    DevExpress.XtraEditors.XtraMessageBox.Show("Erreur lors de l'archivage du relevé : " & ResultArchivage, "Erreur lors de l'archivage", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
                Else
                    Return True
                End If
            Else
                ' The rollback uses intCorrespondantIDCompte, the value the line integrator left
                ' in it by reference. Alert 8421 is then shown and False is returned.
                ReleveSupprimerInfoReleveLCR(intCorrespondantIDCompte)
                AlerteAfficherMessage(8421, "", "", "")
                Return False
            End If
        End If
    End Function


End Module
