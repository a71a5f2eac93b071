''' <summary>
''' An install made for the try, in a temporary folder: the program's folder (the program is
''' started as if installed there) with RalreRex.ini and Config.XML (profile _DEFAULT_), a data
''' folder holding every database of the backup list (SE_ETEW.accdb a real one, made from its
''' schema through the Access engine, its PROFILS table naming a .p12 key), and the backup
''' folders. The whole folder is taken away at the end.
''' </summary>
Public Class Installation
    Implements IDisposable

    Public Const NUM_SERIE As String = "SERIE-ESSAI-009"
    Public ReadOnly Racine As String = Path.Combine(Path.GetTempPath(), "sauv009_" & Guid.NewGuid().ToString("N"))
    Public ReadOnly Programme As String = Path.Combine(Racine, "Programme")
    Public ReadOnly Donnees As String = Path.Combine(Racine, "Donnees")
    Public ReadOnly Sauvegardes As String = Path.Combine(Racine, "Sauvegardes")
    Public ReadOnly SauvegardesAuto As String = Path.Combine(Racine, "Auto")
    Public ReadOnly Cle As String = Path.Combine(Racine, "Keys", "banque.p12")
    Public ReadOnly Ini As String = Path.Combine(Programme, "RalreRex.ini")
    Public ReadOnly Config As String = Path.Combine(Programme, "Config.XML")
    Private ReadOnly strArgumentsProcessus As String() = Environment.GetCommandLineArgs()

    ''' <summary>The databases of the backup list (LanceurSauvegarde.Main).</summary>
    Public Shared ReadOnly Bases As String() = {"SE_PAYSDEVISE", "SE_COFACERATING", "SE_CONNEXION", "SE_VIRW", "SE_VIRINTW", "SE_PREW", "SE_RELW", "SE_SOCW", "SE_ETEW", "SE_PTFW", "SE_RELLCRW", "SE_SEPA_CT", "SE_SEPA_DD", "SE_SEPA_DD_B2B", "SE_LOGW", "SE_TSS", "SE_MANDATS", "SE_SMR", "SE_PJ_SMR"}

    ''' <summary>
    ''' Mono's Application.StartupPath is the folder of the process's first argument: while the
    ''' install lives, the test process is given the program's path in it as that argument, as
    ''' when the program is started from its folder, and gets its own back at the end.
    ''' </summary>
    <Runtime.InteropServices.DllImport("__Internal")>
    Private Shared Function mono_runtime_set_main_args(ByVal argc As Integer, ByVal argv As String()) As Integer
    End Function

    Public Sub New(Optional ByVal blnAvecDossierAuto As Boolean = True)
        Directory.CreateDirectory(Programme)
        mono_runtime_set_main_args(1, {Path.Combine(Programme, "Turbo_Sauvegarde.exe")})
        Directory.CreateDirectory(Donnees)
        Directory.CreateDirectory(Sauvegardes)
        If blnAvecDossierAuto Then Directory.CreateDirectory(SauvegardesAuto)
        Directory.CreateDirectory(Path.GetDirectoryName(Cle))
        File.WriteAllBytes(Cle, {1, 2, 3, 4})
        For Each strBase As String In Bases
            If strBase <> "SE_ETEW" Then File.WriteAllText(Path.Combine(Donnees, strBase & ".accdb"), strBase)
        Next
        ' SE_ETEW.accdb: a blank base of the Access engine made from its schema, as on a fresh
        ' install, with the key named as the suite writes it ("PKCS12;" then the Windows path).
        Dim strEtew As String = Path.Combine(Donnees, "SE_ETEW.accdb")
        File.WriteAllBytes(strEtew, New Byte() {})
        Using cnx As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & strEtew)
            cnx.Open()
            Using cmd As OleDbCommand = cnx.CreateCommand()
                cmd.CommandText = String.Join(vbLf, File.ReadAllLines(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Donnees", "Schemas", "SE_ETEW.sql")).Where(Function(l) Not l.StartsWith("--")))
                cmd.ExecuteNonQuery()
                cmd.CommandText = "INSERT INTO PROFILS (ID_PROFIL, NOM_PROFIL_SE, CONFIG_CERT_AUTH, CONFIG_CERT_ENCR, CONFIG_CERT_SIGN) VALUES (1, ?, ?, ?, ?)"
                cmd.Parameters.AddWithValue("@NOM", "_DEFAULT_")
                cmd.Parameters.AddWithValue("@AUTH", "PKCS12;" & Cle.Replace("/", "\"))
                cmd.Parameters.AddWithValue("@ENCR", "PKCS12;" & Cle.Replace("/", "\"))
                cmd.Parameters.AddWithValue("@SIGN", "")
                cmd.ExecuteNonQuery()
            End Using
        End Using

        File.WriteAllText(Ini, "[GENERAL]" & vbCrLf & "Profil=_DEFAULT_" & vbCrLf & "CheminSauvegardeAuto=" & SauvegardesAuto & vbCrLf &
                          "[SAUVEGARDE]" & vbCrLf & "CheminSauvegarde=" & Sauvegardes & vbCrLf)

        Dim configuration As CONFIG_SE = CONFIG_SE.getInstance()
        configuration.FichierConfig = Config
        configuration.NUM_SERIE = NUM_SERIE
        configuration.PROFILSCollection = Nothing
        configuration.PROFILSCollection.Add(New PROFILS With {.NOM = "_DEFAULT_", .CHEMINDONNEES = Donnees})
        configuration.Serialize(Config, False)

        ' The program is started once a process; each test starts it again on a fresh list.
        LanceurSauvegarde.ListeFichiersNormalementPresentDansLaSauvegarde.Clear()
    End Sub

    ''' <summary>Starts the program as 010 does, the windows being answered by the test.</summary>
    Public Function Lancer(ByVal reponse As Func(Of Form, Boolean), ByVal ParamArray strArguments As String()) As Repondeur
        Dim r As New Repondeur(reponse)
        Try
            LanceurSauvegarde.Main(strArguments)
        Finally
            r.Dispose()
        End Try
        If r.Erreur IsNot Nothing Then Throw New Exception("Réponse aux fenêtres : " & r.Erreur.Message, r.Erreur)
        Return r
    End Function

    ''' <summary>The names of the items of an archive (the trailer after the zip data is skipped).</summary>
    Public Shared Function Contenu(ByVal strArchive As String) As List(Of String)
        Dim archive As New Xceed.Zip.ZipArchive(New Xceed.FileSystem.DiskFile(strArchive))
        Return archive.GetFiles(Nothing, Nothing, True).Select(Function(f) f.FullName.TrimStart("\"c, "/"c).Replace("\", "/")).ToList()
    End Function

    ''' <summary>The automatic backup of the profile (010 at exit: "1 1 profil"): no window to answer.</summary>
    Public Function SauvegardeAuto() As String
        Dim r As Repondeur = Lancer(Function(f)
                                        If Repondeur.EstMessage(f) Then f.DialogResult = DialogResult.OK
                                        Return Repondeur.EstMessage(f)
                                    End Function, "1", "1", "_DEFAULT_")
        Assert.Empty(r.Messages)
        Return Path.Combine(SauvegardesAuto, "Sauvegarde Suite Entreprise _DEFAULT_ " & Aujourdhui & ".zip")
    End Function

    Public Shared ReadOnly Property Aujourdhui As String
        Get
            Return Format(Today, "dd") & "-" & Format(Today, "MM") & "-" & Format(Today, "yyyy")
        End Get
    End Property

    ''' <summary>The .BAK files left in the data folder and beside the program.</summary>
    Public Function FichiersBAK() As List(Of String)
        Return Directory.GetFiles(Donnees).Concat(Directory.GetFiles(Programme)).Where(Function(f) f.EndsWith(".BAK", StringComparison.OrdinalIgnoreCase)).ToList()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        mono_runtime_set_main_args(strArgumentsProcessus.Length, strArgumentsProcessus)
        If Directory.Exists(Racine) Then Directory.Delete(Racine, True)
    End Sub
End Class
