Imports System.Security.Cryptography
Imports System.Text.RegularExpressions

Partial Public Module Releve

    ''' <summary>
    ''' The files of the statement folder and what their reading found, one row per record kept,
    ''' as the suite's statement screens build and show them (its columns are set by the suite).
    ''' </summary>
    Public TableDetailFichierAIntegrer As New DataTable("TableDetailFichierAIntegrer")

    ''' <summary>The date shifts of the forecast integration (DECALAGE_INTEGRATION_PREV) read for the current file; Nothing to read them again.</summary>
    Public dvListeDecalage As DataView = Nothing
    ''' <summary>The account whose bank the shifts were looked up for last, and that bank (DOS_CODE|DOS_BANQUE).</summary>
    Public strLastDosCode As String = ""

    ''' <summary>The file whose report is being formatted, and the lines of that report.</summary>
    Public strFilePath As String = ""
    Public lstRapportFormate As New List(Of String)

    ''' <summary>The counters of the last integration of SEPAmail missives and of entries.</summary>
    Public intNbSMR_EnrollTotal As Integer = 0
    Public intNbEcrituresFaites As Integer = 0

    ''' <summary>A text read from a file, as it goes between quotes in a request: its apostrophes doubled.</summary>
    Public Function RelevesFormaterTexte(ByVal strTexte As String) As String
        Return TransformeCStr(strTexte, False, False).Replace("'", "''")
    End Function

    ''' <summary>True when a CFONB date (JJMMAA) is a date.</summary>
    Public Function RelevesControlerDates(ByVal strDate As String) As Boolean
        Return RelevesFormaterDates(strDate) <> Nothing
    End Function

    ''' <summary>The number of the last entry written (ECRITURE.ECR_NUM), 0 when there is none.</summary>
    Public Function RelevesRecupererIDDerniereEcritureInseree() As Integer
        Dim dr As DataRow = BaseDeDonnees.RecupererDonneesDataRow("SELECT MAX(ECR_NUM) FROM ECRITURE", AccesModules.ListeModule.ModuleReleve.BDD)
        If dr Is Nothing OrElse IsDBNull(dr(0)) Then Return 0
        Return TransformeCInt(dr(0))
    End Function

    ''' <summary>Adds an error to the report of the integrations.</summary>
    Public Sub AddEntreeErreurIntegration(ByVal strTexte As String)
        AddEntreeRapportIntegration(strTexte, True)
    End Sub

    ''' <summary>
    ''' Integrates one record of a CFONB 120 statement of the account intCodeCompte: "01" makes
    ''' its statement (RELEVE, intIDExtrait), "04" an entry (ECRITURE, intID), "05" a complement
    ''' (ECR_05) of the last entry, "07" closes the statement (its new balance, checked against the
    ''' old one and the entries: strMsg says why when it doesn't match) and makes it the account's last
    ''' one, its first one when it has none; the account is then marked for its balances
    ''' (intCalculSolde). False when the record can't be written.
    ''' </summary>
    Public Function RelevesIntegrationDesSoldesEtMouvements(ByVal strData As String, ByVal intCodeCompte As Integer, ByRef intIDExtrait As Integer, ByRef intID As Integer, ByRef intCalculSolde As Integer, ByRef strMsg As String,
                                                            ByVal blnCompteMono As Boolean, ByVal intTypeDecimalDos As Integer, ByVal strNomFichier As String, Optional ByVal intTypeReleve As Integer = 0) As Boolean
        Dim bdd As BaseDeDonnees.ListeBDD = AccesModules.ListeModule.ModuleReleve.BDD
        Dim strLigne As String = TransformeCStr(strData, False, False).Replace(Chr(0), " ").PadRight(120)
        Dim intDecimales As Integer = If(intTypeDecimalDos < 0, 2, intTypeDecimalDos)
        Try
            Select Case strLigne.Substring(0, 2)
                Case "01"
                    Dim dtDebut As Date = RelevesFormaterDates(strLigne.Substring(34, 6))
                    Dim dblSolde As Double = RelevesControlerMontant(strLigne.Substring(90, 14), intDecimales)
                    Dim strDevise As String = strLigne.Substring(16, 3).Trim()
                    If BaseDeDonnees.ExecuterRequete("INSERT INTO RELEVE (DOS_CODE, REL_DATE_DEBUT, REL_SOLDE_DEBUT, REL_DEVISE, REL_TYPE_RELEVE, REL_CHECKSUM) VALUES (@P1, @P2, @P3, @P4, @P5, @P6)", bdd, False, Nothing, True, -1,
                                                     ParametresReleve(intCodeCompte, dtDebut, dblSolde, If(strDevise = "", "EUR", strDevise), intTypeReleve, strNomFichier)) < 0 Then Return False
                    intIDExtrait = BaseDeDonnees.RecupererDonneeIdDernierChampInserer(bdd)
                    _dblSoldeReleve = dblSolde
                    _dblSoldeDebutReleve = dblSolde
                Case "04"
                    If intIDExtrait <= 0 Then Return False
                    Dim dblMontant As Double = RelevesControlerMontant(strLigne.Substring(90, 14), intDecimales)
                    Dim strCode As String = strLigne.Substring(32, 2).Trim()
                    Dim dtOperation As Date = RelevesFormaterDates(strLigne.Substring(34, 6))
                    Dim dtValeur As Date = RelevesFormaterDates(strLigne.Substring(42, 6))
                    If dtValeur = Nothing Then dtValeur = ReleveDecalerDate(dtOperation, strCode, CStr(intCodeCompte))
                    If BaseDeDonnees.ExecuterRequete("INSERT INTO ECRITURE (DOS_CODE, REL_NUM, ECR_DATEOPE, ECR_DATEVAL, ECR_PREV, ECR_MONTANT_TRANSMIS, ECR_LIBELLE, ECR_REF, ECR_NUMPIECE, ECR_CODEOPE, ECR_MOTIF_REJET, ECR_05, ECR_COMMENTAIRE) " &
                                                     "VALUES (@P1, @P2, @P3, @P4, False, @P5, @P6, @P7, @P8, @P9, @P10, False, False)", bdd, False, Nothing, True, -1,
                                                     ParametresReleve(intCodeCompte, intIDExtrait, dtOperation, dtValeur, dblMontant, strLigne.Substring(48, 31).Trim(), strLigne.Substring(104, 16).Trim(), strLigne.Substring(81, 7).Trim(), strCode, strLigne.Substring(40, 2).Trim())) < 0 Then Return False
                    intID = BaseDeDonnees.RecupererDonneeIdDernierChampInserer(bdd)
                    ' The entry heads its group (ECR_NUM_04, its own number): its complements join it,
                    ' and the screens and reports order and total the entries by it.
                    BaseDeDonnees.ExecuterRequete("UPDATE ECRITURE SET ECR_NUM_04 = @P1 WHERE ECR_NUM = @P2", bdd, False, Nothing, True, -1, ParametresReleve(intID, intID))
                    _dtDernier04 = dtOperation
                    _dtDernierValeur04 = dtValeur
                    _strDernierCode04 = strCode
                    _dblSoldeReleve += dblMontant
                    intNbEcrituresFaites += 1
                Case "05"
                    If intID <= 0 OrElse intIDExtrait <= 0 Then Return True
                    ' A complement (ECR_05) of its entry: its qualifier (columns 46-48) and its 70 characters.
                    If BaseDeDonnees.ExecuterRequete("INSERT INTO ECRITURE (DOS_CODE, REL_NUM, ECR_DATEOPE, ECR_DATEVAL, ECR_PREV, ECR_MONTANT_TRANSMIS, ECR_CODEOPE, ECR_05_CODE, ECR_COMPL, ECR_NUM_04, ECR_05, ECR_COMMENTAIRE) " &
                                                     "VALUES (@P1, @P2, @P3, @P4, False, 0, @P5, @P6, @P7, @P8, True, False)", bdd, False, Nothing, True, -1,
                                                     ParametresReleve(intCodeCompte, intIDExtrait, _dtDernier04, _dtDernierValeur04, _strDernierCode04, strLigne.Substring(45, 3).Trim(), strLigne.Substring(48, 70).Trim(), intID)) < 0 Then Return False
                Case "07"
                    If intIDExtrait <= 0 Then Return False
                    Dim dtFin As Date = RelevesFormaterDates(strLigne.Substring(34, 6))
                    Dim dblSoldeFin As Double = RelevesControlerMontant(strLigne.Substring(90, 14), intDecimales)
                    If Math.Round(_dblSoldeReleve, intDecimales) <> Math.Round(dblSoldeFin, intDecimales) Then
                        strMsg = "Le relevé du " & dtFin.ToString("dd/MM/yyyy") & " ne mène pas de son ancien solde (" & _dblSoldeDebutReleve & ") à son nouveau solde (" & dblSoldeFin & ") (" & strNomFichier & ")"
                        AddEntreeErreurIntegration(strMsg)
                        Return False
                    End If
                    BaseDeDonnees.ExecuterRequete("UPDATE RELEVE SET REL_DATE_FIN = @P1, REL_SOLDE_FIN = @P2 WHERE REL_NUM = @P3", bdd, False, Nothing, True, -1, ParametresReleve(dtFin, dblSoldeFin, intIDExtrait))
                    Dim bddSociete As BaseDeDonnees.ListeBDD = AccesModules.ListeModule.ModuleSociete.BDD
                    BaseDeDonnees.ExecuterRequete("UPDATE DOMICILIATION_SOCIETE SET DOS_NUM_PREM_RLV = @P1, DOS_SOLDE_INI = @P2 WHERE DOS_CODE = @P3 AND DOS_NUM_PREM_RLV IS NULL", bddSociete, False, Nothing, True, -1, ParametresReleve(intIDExtrait, _dblSoldeDebutReleve, intCodeCompte))
                    BaseDeDonnees.ExecuterRequete("UPDATE DOMICILIATION_SOCIETE SET DOS_NUM_DERN_RLV = @P1 WHERE DOS_CODE = @P2", bddSociete, False, Nothing, True, -1, ParametresReleve(intIDExtrait, intCodeCompte))
                    ReleveActiverCalculSoldes(intCodeCompte)
                    intCalculSolde = -1
                    BaseDeDonnees.PurgeBddMemoire(BaseDeDonnees.ListeBDDMemoire.SE_SOC_DOMICILIATION)
            End Select
            Return True
        Catch ex As Exception
            strMsg = ex.Message
            AddErreurSev2ToLog("RelevesIntegrationDesSoldesEtMouvements > " & ex.Message)
            Return False
        End Try
    End Function

    ' What the records of the statement being integrated carried over from one to the next.
    Private _dblSoldeReleve As Double
    Private _dblSoldeDebutReleve As Double
    Private _dtDernier04 As Date
    Private _dtDernierValeur04 As Date
    Private _strDernierCode04 As String = ""

    ''' <summary>
    ''' The integration of a file already integrated (FICHIER_INTEGRE of SE_RELW, by its content:
    ''' the SHA-1 of the file in Base64): its date and profile (DATE_INTEGRATION,
    ''' PROFIL_INTEGRATEUR); Nothing when it never was.
    ''' </summary>
    Public Function IsFichierDejaIntegre(ByVal strCheminFichier As String) As DataRow
        Dim strHash As String = HashFichierIntegre(strCheminFichier)
        If strHash Is Nothing Then Return Nothing
        Return BaseDeDonnees.RecupererDonneesDataRow("SELECT * FROM FICHIER_INTEGRE WHERE HASH_FICHIER = @P1 ORDER BY DATE_INTEGRATION DESC", AccesModules.ListeModule.ModuleReleve.BDD, Nothing, False, -1, Nothing, ParametresReleve(strHash))
    End Function

    ''' <summary>Records that a file was integrated, now, by the profile logged in.</summary>
    Public Sub AjoutIntegrationFichier(ByVal strCheminFichier As String)
        Dim strHash As String = HashFichierIntegre(strCheminFichier)
        If strHash Is Nothing Then Return
        BaseDeDonnees.ExecuterRequete("INSERT INTO FICHIER_INTEGRE (HASH_FICHIER, NOM_FICHIER, DATE_INTEGRATION, PROFIL_INTEGRATEUR) VALUES (@P1, @P2, @P3, @P4)", AccesModules.ListeModule.ModuleReleve.BDD, False, Nothing, True, -1,
                                      ParametresReleve(strHash, Path.GetFileName(strCheminFichier), Now, TransformeCStr(gstrNomUtilisateurProfilEnCours)))
    End Sub

    Private Function HashFichierIntegre(ByVal strCheminFichier As String) As String
        If IsEmpty(strCheminFichier) OrElse Not File.Exists(strCheminFichier) Then Return Nothing
        Using sha As SHA1 = SHA1.Create()
            Using fs As New FileStream(strCheminFichier, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                Return Convert.ToBase64String(sha.ComputeHash(fs))
            End Using
        End Using
    End Function

    ''' <summary>
    ''' How the batches found in statements are integrated (bpeuro.ini [Releves] InteRemise): 0
    ''' not at all, 1 chosen by the user each time, 2 automatically for every batch, 3 batch by
    ''' batch; GetModeIntegrationRemise reads it back.
    ''' </summary>
    Public Sub SetModeIntegrationRemise(ByVal strMode As String)
        GestionDesFichiersIni.EcrireFichierINI(GestionDesFichiersIni.gstrPathBPEuroIni, "Releves", "InteRemise", TransformeCStr(strMode))
    End Sub

    ''' <summary>
    ''' The CFONB operation code of a camt entry: its proprietary code when the bank gives one
    ''' (its two first characters), else by its bank transaction code (domain PMNT): received credit
    ''' transfers (RCDT) 05, issued credit transfers (ICDT) 12, issued direct debits (IDDT) B3, B4
    ''' for the business-to-business ones (sub-family BBDD), received direct debits (RDDT) B1, B2
    ''' for the business-to-business ones; two blanks otherwise. blnEstAvSDD tells a received
    ''' direct debit (an advice of SEPA direct debit). The three flags of the callers (domestic,
    ''' international, returns) leave the reading the same.
    ''' </summary>
    Public Function BankTransactionCodeToCodeCfonb(ByVal strCodeProprietaire As String, ByVal strDomaine As String, ByVal strFamille As String, ByVal strSousFamille As String,
                                                   ByVal blnNational As Boolean, ByVal blnInternational As Boolean, ByVal blnRetours As Boolean, Optional ByRef blnEstAvSDD As Boolean = False) As String
        Dim strFamilleMaj As String = TransformeCStr(strFamille).ToUpperInvariant()
        Dim strSousFamilleMaj As String = TransformeCStr(strSousFamille).ToUpperInvariant()
        blnEstAvSDD = strFamilleMaj = "RDDT"
        If Not IsEmpty(strCodeProprietaire) Then Return CutString(TransformeCStr(strCodeProprietaire), 2).PadRight(2)
        Select Case strFamilleMaj
            Case "RCDT" : Return "05"
            Case "ICDT" : Return "12"
            Case "IDDT" : Return If(strSousFamilleMaj = "BBDD", "B4", "B3")
            Case "RDDT" : Return If(strSousFamilleMaj = "BBDD", "B2", "B1")
        End Select
        Return "  "
    End Function

    ''' <summary>
    ''' The code of a camt.054 entry that the integration of the SEPA returns handles (B3, B4 the
    ''' returns of direct debits, 12 of credit transfers, 05 the credit transfers received), as
    ''' BankTransactionCodeToCodeCfonb reads it; "" for another entry.
    ''' </summary>
    Public Function BankTransactionCodeIntegrable(ByVal strCodeProprietaire As String, ByVal strDomaine As String, ByVal strFamille As String, ByVal strSousFamille As String) As String
        Dim strCode As String = BankTransactionCodeToCodeCfonb(strCodeProprietaire, strDomaine, strFamille, strSousFamille, False, False, True)
        Return If({"B3", "B4", "12", "05"}.Contains(strCode), strCode, "")
    End Function

End Module
