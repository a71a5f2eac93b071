Imports TurboDLL

''' <summary>
''' An install made for the try, in a temporary folder: the program's folder (the program is
''' started as if installed there) with bpeuro.ini and Config.XML (the profiles _DEFAULT_ and
''' COMPTA, every right given, the profiles managed or not), a data folder whose bases are made
''' blank from their schemas as on a fresh install, holding one company and one account, and a
''' folder for the files of the test. The whole folder is taken away at the end.
''' </summary>
Public Class Installation
    Implements IDisposable

    Public Const PROFIL As String = "COMPTA"
    Public Const MOT_DE_PASSE As String = "Secret42"
    Public Const SOCIETE As String = "SOCIETE ESSAI"
    Public Const IBAN_COMPTE As String = "FR7630001007941234567890185"
    Public Const BIC_COMPTE As String = "BDFEFRPPCCT"

    Public ReadOnly Racine As String = Path.Combine(Path.GetTempPath(), "imp013_" & Guid.NewGuid().ToString("N"))
    Public ReadOnly Programme As String = Path.Combine(Racine, "Programme")
    Public ReadOnly Donnees As String = Path.Combine(Racine, "Donnees")
    Public ReadOnly Fichiers As String = Path.Combine(Racine, "Fichiers")
    Public ReadOnly Config As String = Path.Combine(Racine, "Programme", "Config.XML")
    Public ReadOnly Rapport As String = Path.Combine(Racine, "Programme", "log", "RapportImportation.txt")
    Public SocCode As Integer
    Public DosCode As Integer
    Private ReadOnly strArgumentsProcessus As String() = Environment.GetCommandLineArgs()
    Private ReadOnly cultureProcessus As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture

    ''' <summary>
    ''' Mono's Application.StartupPath is the folder of the process's first argument: while the
    ''' install lives, the test process is given the program's path in it, as when the program is
    ''' started from its folder, and gets its own back at the end.
    ''' </summary>
    <Runtime.InteropServices.DllImport("__Internal")>
    Private Shared Function mono_runtime_set_main_args(ByVal argc As Integer, ByVal argv As String()) As Integer
    End Function

    Public Sub New(Optional ByVal blnGestionDesProfils As Boolean = False)
        Directory.CreateDirectory(Programme)
        Directory.CreateDirectory(Donnees)
        Directory.CreateDirectory(Fichiers)
        mono_runtime_set_main_args(1, {Path.Combine(Programme, "TurboImport.exe")})
        ' The program's user works in French (dates dd/MM/yyyy, decimal comma), its workers too.
        Globalization.CultureInfo.DefaultThreadCurrentCulture = New Globalization.CultureInfo("fr-FR")
        Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.DefaultThreadCurrentCulture

        Assert.True(BaseDeDonnees.TestPresenceBaseDeDonnees(Donnees, True, False))
        BaseDeDonnees.gstrCheminDonnees = Donnees
        BaseDeDonnees.FermetureBasesDeDonnees()
        BaseDeDonnees.PurgeBddMemoire()
        Executer("SE_SOCW.accdb", "INSERT INTO SOCIETE (SOC_NOM, SOC_CODEPAYS) VALUES (?, 'FR')", SOCIETE)
        SocCode = CInt(Valeur("SE_SOCW.accdb", "SELECT MAX(SOC_CODE) FROM SOCIETE"))
        Executer("SE_SOCW.accdb", "INSERT INTO DOMICILIATION_SOCIETE (SOC_CODE, DOS_INTITULE, DOS_CB, DOS_CG, DOS_COMPTE, DOS_CLERIB, DOS_IBAN, DOS_BIC, DOS_DEVISE) VALUES (?, 'COMPTE COURANT', '30001', '00794', '12345678901', '85', ?, ?, 'EUR')",
                  SocCode, IBAN_COMPTE, BIC_COMPTE)
        DosCode = CInt(Valeur("SE_SOCW.accdb", "SELECT MAX(DOS_CODE) FROM DOMICILIATION_SOCIETE"))

        ' The BIC/IBAN directory is installed beside the program too (import_SDD opens it there).
        ' It knows the bank of the test's accounts (its values are kept encrypted, as the program reads them).
        Dim strRepertoireBic As String = Path.Combine(Programme, "SE_SWIFT_BICPlusIBAN.accdb")
        File.Copy(BaseDeDonnees.CheminBase(ListeBDD.SWIFT_BICPlusIBAN), strRepertoireBic)
        Executer(strRepertoireBic, "INSERT INTO TAILLE_CODE_BANQUE (CODE_PAYS, TAILLE, BankIdentifierPosition) VALUES ('FR', 5, 5)")
        Executer(strRepertoireBic, "INSERT INTO BANQUE (IbanCountryCode, UniqueIbanNationalId, IbanBicCode, UniqueBicCode, ParentBankCode, InstitutionName) VALUES (?, ?, ?, ?, 'BDF', ?)",
                 TurboDLL.General.Crypter("FR"), TurboDLL.General.Crypter("30001"), TurboDLL.General.Crypter(BIC_COMPTE), TurboDLL.General.Crypter(BIC_COMPTE), TurboDLL.General.Crypter("BANQUE DE FRANCE"))
        File.WriteAllText(Path.Combine(Programme, "bpeuro.ini"), "[IMPEXP]" & vbCrLf & "GestionAutoCycleMandat=True" & vbCrLf)

        Dim configuration As CONFIG_SE = CONFIG_SE.getInstance()
        configuration.FichierConfig = Config
        configuration.NUM_SERIE = "SERIE-ESSAI-013"
        configuration.GESTION_DES_PROFILS = TurboDLL.General.Crypter(If(blnGestionDesProfils, "oui", "non"))
        configuration.PARTAGE_CONFIG = TurboDLL.General.Crypter("non")
        configuration.CONFIG_PATH = Config
        configuration.CLE = "CLE-ESSAI"
        configuration.PROFILSCollection = Nothing
        configuration.PROFILSCollection.Add(NouveauProfil("_DEFAULT_", ""))
        configuration.PROFILSCollection.Add(NouveauProfil(PROFIL, MOT_DE_PASSE))
        configuration.Serialize(Config, True)

        ' The program's globals live as long as the process: each test starts it afresh.
        Main.gProfil = Nothing
        Main.gstrProfil = String.Empty
        Main.gstrModuleSelec = "Import"
        Main.gblnAfficherRapport = True
        Main.gblnImportAuto = False
        Main.gblnExportAuto = False
        Main.blnAuto = False
        Main.gstrCheminRapportImportation = Rapport
        Main.gstrCheminFichierLogImp = Path.GetDirectoryName(Rapport)
        Main.gstrNomGroupeImport = String.Empty
        Main.gstrNomSocieteImport = String.Empty
        Main.frmImport = Nothing
        Main.frmExport = Nothing
    End Sub

    Private Function NouveauProfil(ByVal strNom As String, ByVal strMotDePasse As String) As PROFILS
        Dim p As New PROFILS With {.NOM = strNom, .CHEMINDONNEES = Donnees,
            .PASSWORD = If(strMotDePasse = "", "", TurboDLL.General.Crypter(strMotDePasse)),
            .INTERDIRE_GESTION_CLIENT = TurboDLL.General.Crypter("non"), .DROITS_ADMINISTRATEUR = TurboDLL.General.Crypter("oui"),
            .INTERDIRE_HISTORIQUE = TurboDLL.General.Crypter("non")}
        Dim a As New AUTORISATIONS
        Dim oui As String = TurboDLL.General.Crypter("oui")
        a.ACCES_PORT = oui : a.ACCES_VIR = oui : a.ACCES_VIRINT = oui : a.ACCES_PREL = oui : a.ACCES_REL = oui
        a.ACCES_SCT = oui : a.ACCES_SDD = oui : a.ACCES_SOC = oui : a.ACCES_SMR = oui : a.ACCES_SDD_B2B = oui
        p.AUTORISATIONSCollection.Add(a)
        Return p
    End Function

    ''' <summary>A request on a base of the data folder (or the base at the path given), its values given as parameters.</summary>
    Public Sub Executer(ByVal strBase As String, ByVal strRequete As String, ByVal ParamArray valeurs As Object())
        Using cnx As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Path.Combine(Donnees, strBase))
            cnx.Open()
            Using cmd As OleDbCommand = cnx.CreateCommand()
                cmd.CommandText = strRequete
                For i As Integer = 0 To valeurs.Length - 1
                    cmd.Parameters.AddWithValue("@p" & i, valeurs(i))
                Next
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ''' <summary>The rows of a request on a base of the data folder.</summary>
    Public Function Lire(ByVal strBase As String, ByVal strRequete As String) As DataTable
        Using cnx As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Path.Combine(Donnees, strBase))
            cnx.Open()
            Dim dt As New DataTable
            Using da As New OleDbDataAdapter(strRequete, cnx)
                da.Fill(dt)
            End Using
            Return dt
        End Using
    End Function

    Public Function Valeur(ByVal strBase As String, ByVal strRequete As String) As Object
        Dim dt As DataTable = Lire(strBase, strRequete)
        Return If(dt.Rows.Count = 0, Nothing, dt.Rows(0)(0))
    End Function

    ''' <summary>Writes a file of the test (code page 1252, as the bank files are).</summary>
    Public Function Fichier(ByVal strNom As String, ByVal ParamArray strLignes As String()) As String
        Dim strChemin As String = Path.Combine(Fichiers, strNom)
        File.WriteAllText(strChemin, String.Join(vbCrLf, strLignes) & vbCrLf, Text.Encoding.GetEncoding(1252))
        Return strChemin
    End Function

    ''' <summary>Starts the program as the suite does, the windows being answered by the test.</summary>
    Public Function Lancer(ByVal reponse As Func(Of Form, Boolean), ByVal ParamArray strArguments As String()) As Repondeur
        Dim r As New Repondeur(reponse)
        Try
            Main.Main(strArguments)
        Finally
            r.Dispose()
        End Try
        If r.Erreur IsNot Nothing Then Throw New Exception("Réponse aux fenêtres : " & r.Erreur.Message & " (fenêtres : " & String.Join(", ", r.Fenetres) & " ; messages : " & String.Join(" | ", r.Messages) & ")", r.Erreur)
        Return r
    End Function

    ''' <summary>The program's logs (log folder beside it), for the messages of a failed test.</summary>
    Public Function Journaux() As String
        Dim strDossier As String = Path.Combine(Programme, "log")
        If Not Directory.Exists(strDossier) Then Return ""
        Return String.Join(vbCrLf, Directory.GetFiles(strDossier).Select(Function(f) Path.GetFileName(f) & " : " & File.ReadAllText(f, Text.Encoding.GetEncoding(1252))))
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        BaseDeDonnees.FermetureBasesDeDonnees()
        BaseDeDonnees.PurgeBddMemoire()
        mono_runtime_set_main_args(strArgumentsProcessus.Length, strArgumentsProcessus)
        Threading.Thread.CurrentThread.CurrentCulture = cultureProcessus
        Globalization.CultureInfo.DefaultThreadCurrentCulture = Nothing
        Try
            If Directory.Exists(Racine) Then Directory.Delete(Racine, True)
        Catch
        End Try
    End Sub
End Class
