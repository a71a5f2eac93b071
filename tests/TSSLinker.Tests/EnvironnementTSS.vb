Imports System.Data.SqlClient
Imports System.Security.Cryptography.X509Certificates

''' <summary>
''' What a run of TSSLinker finds, made for each test: a folder with a data folder (the bases of a
''' fresh install), the remittance and statement (AFB) folders, Config.XML with its _DEFAULT_
''' profile on them, bpeuro.ini pointing at the TSS server stand-in started on 127.0.0.1, and the
''' globals of a fresh process.
''' </summary>
Public Class EnvironnementTSS
    Implements IDisposable

    Public Const MATRICULE As String = "TEST01"
    Public Const ID_SUITE As String = "SUITE1"

    Public ReadOnly strRacine As String = Path.Combine(Path.GetTempPath(), "TSSLinker.Tests." & Guid.NewGuid().ToString("N"))
    Public ReadOnly strDonnees As String
    Public ReadOnly strRemises As String
    Public ReadOnly strAFB As String
    Public ReadOnly Serveur As ServeurTSS.ServeurTSS

    Public Sub New()
        strDonnees = Path.Combine(strRacine, "donnees")
        strRemises = Path.Combine(strRacine, "remises")
        strAFB = Path.Combine(strRacine, "afb")
        For Each strDossier As String In {strDonnees, strRemises, strAFB}
            Directory.CreateDirectory(strDossier)
        Next

        ' A fresh process: no job chosen yet, no module opened by a serial.
        gblnEnvoiStats = False : gblnEnvoiReleves = False : gblnIntegrationAuto = False
        gblnIntegrationImpayesAuto = False : gblnConversionOperationsCFONB = False : gblnIntegrationSEPAmail = False
        gstrId = Nothing : gstrCurrentCertificatePath = Nothing : gstrProfilsXMLForRequete = Nothing
        lstIdValnotraToResendData.Clear()
        gintNbEcrituresReleveMax = 1
        Statistic.gCurrentStatistic = Nothing
        AccesModules.AccesModule.NumeroSerie.InitialiserAccesModule(Nothing)
        BaseDeDonnees.gstrCheminDonnees = strDonnees
        Assert.True(BaseDeDonnees.TestPresenceBaseDeDonnees(strDonnees, True, False))

        ConfigXMLSe.FichierConfig = Path.Combine(strRacine, "Config.XML")
        ConfigXMLSe.PROFILSCollection = Nothing
        ConfigXMLSe.NUM_SERIE = Nothing
        ConfigXMLSe.PARTAGE_CONFIG = Nothing
        ConfigXMLSe.GESTION_DES_PROFILS = TurboDLL.General.Crypter("non")
        Dim profil As New PROFILS With {.NOM = "_DEFAULT_", .CHEMINDONNEES = strDonnees, .CHEMINAFB = strAFB, .CHEMINREMISES = strRemises, .RESTREINDRE_SOCIETES_COMPTES = False}
        profil.AUTORISATIONSCollection.Add(New AUTORISATIONS With {.ACCES_VIR = TurboDLL.General.Crypter("oui"), .ACCES_SCT = TurboDLL.General.Crypter("non"), .ACCES_PREL = TurboDLL.General.Crypter("non"), .ACCES_SDD = TurboDLL.General.Crypter("non")})
        ConfigXMLSe.PROFILSCollection.Add(profil)
        ConfigXMLSe.Serialize(Nothing, False)

        Serveur = New ServeurTSS.ServeurTSS(Path.Combine(strRacine, "serveur"), PortLibre())
        Serveur.Demarrer()
        File.WriteAllText(GestionDesFichiersIni.gstrPathBPEuroIni, String.Join(vbLf, {"[TSS]", "Adresse=" & Serveur.Url, "Debug_Log=false", "ActivationLogTexte=true", "DesactivationLogEnBDD=true", "[GENERAL]", "CheckConnectionState=False"}) & vbLf)
        ' The address Main reads from bpeuro.ini, for the tests that start behind it.
        gstrServeurTSS = Serveur.Url
        gstrFileNameRapportTSS = "RapportTSS_" & Path.GetFileName(strRacine) & ".txt"
    End Sub

    Private Shared Function PortLibre() As Integer
        Dim ecoute As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        ecoute.Start()
        Dim intPort As Integer = CType(ecoute.LocalEndpoint, Net.IPEndPoint).Port
        ecoute.Stop()
        Return intPort
    End Function

    ''' <summary>Starts TSSLinker as scheduled tasks and the suite do: its Main with the job's argument.</summary>
    Public Shared Sub LancerTSSLinker(ParamArray args As String())
        GetType(TSSLinker.General).Assembly.GetType("TSSLinker.ModuleMain").GetMethod("Main").Invoke(Nothing, New Object() {args})
    End Sub

    ''' <summary>The report of the run.</summary>
    Public Function Rapport() As String
        Dim strFichier As String = Path.Combine(Path.GetDirectoryName(GetType(TurboDLL.General).Assembly.Location), "log", gstrFileNameRapportTSS)
        Return If(File.Exists(strFichier), File.ReadAllText(strFichier, Text.Encoding.GetEncoding(1252)), "")
    End Function

    Public Shared Sub Executer(ByVal strRequete As String, ByVal bdd As BaseDeDonnees.ListeBDD, ParamArray valeurs() As Object)
        Dim lst As New List(Of SqlParameter)
        For i As Integer = 0 To valeurs.Length - 1
            lst.Add(New SqlParameter("@P" & (i + 1), valeurs(i)))
        Next
        Assert.True(BaseDeDonnees.ExecuterRequete(strRequete, bdd, False, Nothing, True, -1, lst) >= 0, strRequete)
    End Sub

    Public Shared Function Lire(ByVal strRequete As String, ByVal bdd As BaseDeDonnees.ListeBDD) As DataTable
        Dim dt As DataTable = BaseDeDonnees.RecupererDonneesBase(strRequete, bdd, True)
        Assert.NotNull(dt)
        Return dt
    End Function

    ''' <summary>A company and its account 30002 00550 0000157841Z, with the statements service (TRVW); its DOS_CODE.</summary>
    Public Function CreerCompte() As Integer
        Executer("INSERT INTO SOCIETE (SOC_NOM) VALUES ('SOCIETE TEST')", BaseDeDonnees.ListeBDD.SE_SOCW)
        Executer("INSERT INTO DOMICILIATION_SOCIETE (SOC_CODE, DOS_INTITULE, DOS_CB, DOS_CG, DOS_COMPTE, DOS_CLERIB, DOS_DEVISE) VALUES (1, 'COMPTE COURANT', '30002', '00550', '0000157841Z', '25', 'EUR')", BaseDeDonnees.ListeBDD.SE_SOCW)
        Dim intDosCode As Integer = BaseDeDonnees.RecupererDonneeIdDernierChampInserer(BaseDeDonnees.ListeBDD.SE_SOCW)
        Executer("INSERT INTO NO_EMETTEUR (DOS_CODE, APPL_CODE, DOS_EMETTEUR) VALUES (@P1, 'TRVW', '')", BaseDeDonnees.ListeBDD.SE_SOCW, intDosCode)
        Return intDosCode
    End Function

    ''' <summary>
    ''' A suite enrolled on the server: what the serial number of a TSS customer opens (set here,
    ''' as the check would; no serial is made), its key in the data folder, its id and the server's
    ''' public key (AUTH_SEV2), a profile that validates every file and receives the statements,
    ''' and its smartphone S1, known to both sides.
    ''' </summary>
    Public Sub PreparerSuite()
        AccesModules.AccesModule.NumeroSerie.TSS = True
        AccesModules.AccesModule.NumeroSerie.Matricule = MATRICULE
        Dim strCle As String = Path.Combine(strDonnees, "Keys", "TSS", MATRICULE & ".p12")
        Directory.CreateDirectory(Path.GetDirectoryName(strCle))
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Donnees", MATRICULE & ".p12"), strCle)
        gstrCurrentCertificatePath = strCle
        Serveur.EnregistrerSuite(ID_SUITE, New X509Certificate2(strCle, MATRICULE))
        Serveur.AjouterSmartphone(New ServeurTSS.SmartphoneServeur With {.Id = "S1", .IdSuite = ID_SUITE, .Profil = "_DEFAULT_"})

        Executer("INSERT INTO AUTH_SEV2 (ID_SUITE, ACTIF, NB_ECR_REL_MAX, NB_OPE_REM_MAX, CLE_TSS) VALUES (@P1, True, 10, 10, @P2)", BaseDeDonnees.ListeBDD.TSS, ID_SUITE, Serveur.ClePublique)
        Executer("INSERT INTO VALID_PROFIL (PROFIL_SE, VALIDATION, RELEVE) VALUES ('_DEFAULT_', True, True)", BaseDeDonnees.ListeBDD.TSS)
        Executer("INSERT INTO VALID_SERVICE (SOC_CODE, DOS_CODE, TYPE_OPERATION, MONTANT) VALUES (0, 0, '0', 0)", BaseDeDonnees.ListeBDD.TSS)
        Executer("INSERT INTO VALID_VALIDEUR (ID_SERVICE, PROFIL_SE) VALUES (1, '_DEFAULT_')", BaseDeDonnees.ListeBDD.TSS)
        Executer("INSERT INTO SMARTPHONES (ID_TSS, PROFIL_SE, STATE, CAPABLE_ZIP) VALUES ('S1', '_DEFAULT_', 'OK', False)", BaseDeDonnees.ListeBDD.TSS)
        BaseDeDonnees.PurgeBddMemoire()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Serveur.Arreter()
        BaseDeDonnees.PurgeBddMemoire()
        BaseDeDonnees.FermetureBasesDeDonnees()
        Try
            Directory.Delete(strRacine, True)
        Catch
        End Try
    End Sub

End Class
