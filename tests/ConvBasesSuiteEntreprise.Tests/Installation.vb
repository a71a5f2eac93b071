Imports System.Runtime.InteropServices

''' <summary>
''' A conversion tried in a temporary folder: the program folder of the Suite Entreprise v2 (the
''' Application.StartupPath of the run, with its blank bases made from the schemas, its
''' Config.XML, bpeuro.ini and bp_etew.ini), and the folder of the older range with its Config.xml,
''' its ini files and its data folder, whose bases are made from the old schemas with the rows each
''' test gives. The test process gets its own start back at the end, when the folder is taken
''' away.
''' </summary>
Public NotInheritable Class Installation
    Implements IDisposable

    Public ReadOnly Racine As String = Path.Combine(Path.GetTempPath(), "ConvBases002_" & Guid.NewGuid().ToString("N"))
    Public ReadOnly Programme As String = Path.Combine(Racine, "Programme")
    Public ReadOnly AncienneGamme As String = Path.Combine(Racine, "SE2005")
    Public ReadOnly NouvelleGamme As String = Path.Combine(Racine, "SEv2")
    Public ReadOnly AnciennesDonnees As String = Path.Combine(Racine, "SE2005", "Donnees")
    Public ReadOnly NouvellesDonnees As String = Path.Combine(Racine, "SEv2", "Donnees")
    Private ReadOnly ArgumentsProcessus As String() = Environment.GetCommandLineArgs()

    ''' <summary>The blank bases of the Suite Entreprise v2 that the conversion starts from.</summary>
    Public Shared ReadOnly BasesCibles As String() = {"SE_SOCW", "SE_ETEW", "SE_PtfW", "SE_PREW", "SE_RELW", "SE_VIRW", "SE_RELLCRW", "SE_VIRINTW",
                                                      "SE_cofacerating", "SE_SEPA_CT", "SE_CONNEXION", "SE_semaphore", "SE_PaysDevise", "SE_LOGW", "SE_SEPA_DD"}

    ' Mono's Application.StartupPath is the folder of the process's first argument.
    <DllImport("__Internal")>
    Private Shared Function mono_runtime_set_main_args(ByVal argc As Integer, ByVal argv As String()) As Integer
    End Function

    Public Sub New(ByVal ParamArray ProfilsNouvelleGamme As String())
        Directory.CreateDirectory(AnciennesDonnees)
        Directory.CreateDirectory(NouvelleGamme)
        mono_runtime_set_main_args(1, {Path.Combine(Programme, "ConvBasesSuiteEntreprise.exe")})

        ' The program folder of the new range, as installed.
        For Each strBase As String In BasesCibles
            CreerBase(Path.Combine(Programme, "Donnees", "Bases", strBase & ".accdb"), Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Donnees", "Schemas", strBase & ".sql"))
        Next
        File.WriteAllLines(Path.Combine(Programme, "bpeuro.ini"), {"[GENERAL]", "Historique=120", "[INTERNET]", "Type_Proxy=Connexion_Directe"})
        File.WriteAllLines(Path.Combine(Programme, "bp_etew.ini"), {"[GENERAL]", "Nbre_essais=2"})
        Dim strProfils As String = ""
        For Each strProfil As String In {"_DEFAULT_"}.Concat(ProfilsNouvelleGamme)
            strProfils &= "<PROFILS><NOM>" & strProfil & "</NOM></PROFILS>"
        Next
        File.WriteAllText(ConfigNouvelle, "<?xml version=""1.0""?><CONFIG_SE><GESTION_DES_PROFILS>" & TurboDLL.General.Crypter("NON") & "</GESTION_DES_PROFILS>" & strProfils & "</CONFIG_SE>")

        ' The program reads the one configuration object, Config.XML beside it.
        Dim objConfig As CONFIG_SE = CONFIG_SE.getInstance()
        objConfig.FichierConfig = ConfigNouvelle
        objConfig.PROFILSCollection.Clear()
    End Sub

    Public ReadOnly Property ConfigNouvelle As String
        Get
            Return Path.Combine(Programme, "Config.XML")
        End Get
    End Property

    ''' <summary>
    ''' The Config.xml of the Suite Entreprise 2005: profiles managed or not, and its profiles as
    ''' name and data folder.
    ''' </summary>
    Public Sub ConfigAncienne(ByVal blnGestionDesProfils As Boolean, ByVal ParamArray ProfilsEtDonnees As String())
        Dim strProfils As String = ""
        For i As Integer = 0 To ProfilsEtDonnees.Length - 1 Step 2
            strProfils &= "<PROFILS><NOM>" & ProfilsEtDonnees(i) & "</NOM><CHEMINDONNEES>" & ProfilsEtDonnees(i + 1) & "</CHEMINDONNEES></PROFILS>"
        Next
        File.WriteAllText(Path.Combine(AncienneGamme, "Config.xml"), "<?xml version=""1.0""?><CONFIG_SE2005><GESTION_DES_PROFILS>" & TurboDLL.General.Crypter(If(blnGestionDesProfils, "OUI", "NON")) & "</GESTION_DES_PROFILS><PARAMETRAGE_PAR_ADMINISTRATEUR>NON</PARAMETRAGE_PAR_ADMINISTRATEUR>" & strProfils & "</CONFIG_SE2005>")
    End Sub

    ''' <summary>
    ''' An old base of the data folder (BPSOCW, BPRELW...), made from its schema with the rows
    ''' given as INSERT statements.
    ''' </summary>
    Public Sub BaseAncienne(ByVal strBase As String, ByVal ParamArray Requetes As String())
        BaseAncienneDans(AnciennesDonnees, strBase, Requetes)
    End Sub

    Public Sub BaseAncienneDans(ByVal strDossier As String, ByVal strBase As String, ByVal ParamArray Requetes As String())
        Dim strFichier As String = Path.Combine(strDossier, strBase & ".mdb")
        CreerBase(strFichier, Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Donnees", "SchemasAnciens", strBase & ".sql"))
        Using cnx As OleDbConnection = Ouvrir(strFichier)
            For Each strRequete As String In Requetes
                Using cmd As New OleDbCommand(strRequete, cnx)
                    cmd.ExecuteNonQuery()
                End Using
            Next
        End Using
    End Sub

    ''' <summary>
    ''' The companies (two, one account) and the statements (one, with one entry) of a small data
    ''' folder of the older range.
    ''' </summary>
    Public Sub BasesSocieteEtReleve(ByVal strDossier As String)
        BaseAncienneDans(strDossier, "BPSOCW",
            "INSERT INTO SOCIETE (SOC_CODE, SOC_NOM, SOC_AD1, SOC_CP, SOC_VILLE, SOC_SIRET, ID_CONTACT) VALUES (1, 'Dupont SA', '1 rue de la Paix', '75002', 'Paris', '12345678900011', 1)",
            "INSERT INTO SOCIETE (SOC_CODE, SOC_NOM, SOC_CP, SOC_VILLE) VALUES (2, 'Martin SARL', '69001', 'Lyon')",
            "INSERT INTO DOMICILIATION_SOCIETE (DOS_CODE, SOC_CODE, DOS_CB, DOS_CG, DOS_COMPTE, DOS_CLERIB, DOS_INTITULE, DOS_DEVISE, DOS_NBDECIMALE, DOS_SOLDE_INI) VALUES (1, 1, '30002', '00550', '0000157841Z', '25', 'Compte courant', 'EUR', 2, 1000.5)",
            "INSERT INTO NO_EMETTEUR (DOS_CODE, APPL_CODE, DOS_EMETTEUR) VALUES (1, 'PRE', '123456')",
            "INSERT INTO CONTACT (ID_CONTACT, CTC_NOM, CTC_PRENOM, CTC_EMAIL) VALUES (1, 'Dupont', 'Jean', 'jean.dupont@exemple.fr')")
        BaseAncienneDans(strDossier, "BPRELW",
            "INSERT INTO RELEVE (REL_NUM, DOS_CODE, REL_DATE_DEBUT, REL_SOLDE_DEBUT, REL_DATE_FIN, REL_SOLDE_FIN, REL_DEVISE, REL_TYPE_RELEVE) VALUES (1, 1, #3/1/2008#, 1000.5, #3/31/2008#, 1200.75, 'EUR', 1)",
            "INSERT INTO ECRITURE (ECR_NUM, DOS_CODE, REL_NUM, ECR_DATEOPE, ECR_DATEVAL, ECR_CODEOPE, ECR_LIBELLE, ECR_MONTANT_TRANSMIS) VALUES (1, 1, 1, #3/10/2008#, #3/11/2008#, '05', 'Virement recu', 200.25)")
    End Sub

    ''' <summary>The rows of a query on an Access file of the try.</summary>
    Public Shared Function Lire(ByVal strFichier As String, ByVal strRequete As String) As DataTable
        Using cnx As OleDbConnection = Ouvrir(strFichier)
            Dim dt As New DataTable
            Using da As New OleDbDataAdapter(strRequete, cnx)
                da.Fill(dt)
            End Using
            Return dt
        End Using
    End Function

    Private Shared Function Ouvrir(ByVal strFichier As String) As OleDbConnection
        Dim cnx As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & strFichier & ";Persist Security Info=False")
        cnx.Open()
        Return cnx
    End Function

    ''' <summary>An Access file made from a schema script, as the install's blank bases.</summary>
    Private Shared Sub CreerBase(ByVal strFichier As String, ByVal strSchema As String)
        Directory.CreateDirectory(Path.GetDirectoryName(strFichier))
        File.WriteAllBytes(strFichier, New Byte() {})
        Dim strScript As String = String.Join(vbLf, File.ReadAllLines(strSchema).Where(Function(l) Not l.TrimStart().StartsWith("--")))
        If strScript.Trim() = "" Then Return
        Using cnx As OleDbConnection = Ouvrir(strFichier)
            Using cmd As New OleDbCommand(strScript, cnx)
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Starts the program as with its command line (Main of LanceurConversion), on the program's
    ''' thread, and answers its windows there as a user would (Repondeur). Returns once the program
    ''' has ended, with what the answers met.
    ''' </summary>
    Public Shared Function LancerProgramme(ByVal reponse As Func(Of Form, Boolean), ByVal ParamArray Arguments As String()) As Repondeur
        Dim objLanceur As Type = GetType(ConvBasesSuiteEntreprise.FormConversionSE2005).Assembly.GetType("ConvBasesSuiteEntreprise.LanceurConversion")
        Dim objRepondeur As Repondeur = Nothing
        Dim exErreur As Exception = Nothing
        Dim finProgramme As New Threading.ManualResetEventSlim(False)
        FileProgramme.Add(Sub()
                              Try
                                  objRepondeur = New Repondeur(reponse, 30)
                                  objLanceur.GetMethod("Main").Invoke(Nothing, New Object() {Arguments})
                              Catch ex As Exception
                                  exErreur = ex
                              Finally
                                  If objRepondeur IsNot Nothing Then objRepondeur.Dispose()
                                  finProgramme.Set()
                              End Try
                          End Sub)
        Assert.True(finProgramme.Wait(60000), "le programme ne s'est pas terminé")
        If exErreur IsNot Nothing Then Throw exErreur
        If objRepondeur.Erreur IsNot Nothing Then Throw objRepondeur.Erreur
        Return objRepondeur
    End Function

    ''' <summary>
    ''' The thread where the program runs, as the one thread of its process: in the apartment that
    ''' its Main asks for, with the Windows Forms synchronization context that brings the workers'
    ''' events back to it. Every run of the tests goes there, one after the other.
    ''' </summary>
    Private Shared ReadOnly FileProgramme As Concurrent.BlockingCollection(Of Action) = DemarrerFilProgramme()

    Private Shared Function DemarrerFilProgramme() As Concurrent.BlockingCollection(Of Action)
        Dim file As New Concurrent.BlockingCollection(Of Action)
        Dim thProgramme As New Threading.Thread(Sub()
                                                     Threading.SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
                                                     For Each action As Action In file.GetConsumingEnumerable()
                                                         action()
                                                     Next
                                                 End Sub)
        thProgramme.IsBackground = True
        thProgramme.SetApartmentState(Threading.ApartmentState.STA)
        thProgramme.Start()
        Return file
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        mono_runtime_set_main_args(ArgumentsProcessus.Length, ArgumentsProcessus)
        Try
            Directory.Delete(Racine, True)
        Catch ex As IOException
        End Try
    End Sub
End Class
