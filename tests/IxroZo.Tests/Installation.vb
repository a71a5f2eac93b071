Imports System.Runtime.InteropServices

''' <summary>
''' An install of the updater made for the test in a temporary folder: the program folder (with
''' bpeuro.ini naming the update server, Config.XML with a serial number, accueil.XML), and the
''' update server (the stand-in) on 127.0.0.1 serving a made-up global version from its own
''' folder. The test process is started as if from IxroZo.exe there (Application.StartupPath), in
''' that folder (as 010 starts it), and gets its own start back at the end, when the folder is
''' taken away.
''' </summary>
Public NotInheritable Class Installation
    Implements IDisposable

    ''' <summary>A serial number without the TurboUpdate module (Controle_Habilitation refuses it).</summary>
    Public Const NumSerie As String = "1000-0001"
    ''' <summary>The made-up global version that the server offers.</summary>
    Public Const Version As String = "9001"
    Public Const Evolutions As String = "Nouveau format des virements SEPA, corrections diverses"

    Public ReadOnly Racine As String = Path.Combine(Path.GetTempPath(), "ixrozo_" & Guid.NewGuid().ToString("N"))
    Public ReadOnly Programme As String = Path.Combine(Racine, "Programme")
    Public ReadOnly Cache As String = Path.Combine(Racine, "Programme", "TurboUpdate", Version)
    Public ReadOnly MisesAJour As String = Path.Combine(Racine, "Serveur")
    Public ReadOnly BpeuroIni As String = Path.Combine(Racine, "Programme", "bpeuro.ini")
    Public ReadOnly Serveur As ServeurTurboUpdate.Serveur
    ''' <summary>The pages the server was asked for, in order.</summary>
    Public ReadOnly Pages As New List(Of String)
    Private ReadOnly Lignes As New List(Of String)
    Private ReadOnly ArgumentsProcessus As String() = Environment.GetCommandLineArgs()
    Private ReadOnly DossierCourant As String = Environment.CurrentDirectory

    ' Mono's Application.StartupPath is the folder of the process's first argument.
    <DllImport("__Internal")>
    Private Shared Function mono_runtime_set_main_args(ByVal argc As Integer, ByVal argv As String()) As Integer
    End Function

    Public Sub New()
        Directory.CreateDirectory(Programme)
        Directory.CreateDirectory(Path.Combine(MisesAJour, Version))
        mono_runtime_set_main_args(1, {Path.Combine(Programme, "IxroZo.exe")})
        Environment.CurrentDirectory = Programme
        Serveur = New ServeurTurboUpdate.Serveur(0, MisesAJour)
        AddHandler Serveur.Requete, Sub(page, parametres)
                                        SyncLock Pages
                                            Pages.Add(page)
                                        End SyncLock
                                    End Sub
        Serveur.Demarrer()
        File.WriteAllLines(BpeuroIni, {"[INTERNET]", "ServeurTurboUpdate=" & Serveur.Adresse, "AdresseTestConnexion=" & Serveur.Adresse})
        File.WriteAllText(Path.Combine(Programme, "Config.XML"),
            "<?xml version=""1.0"" encoding=""utf-8""?>" & vbLf & "<CONFIG_SE><NUM_SERIE>" & NumSerie & "</NUM_SERIE></CONFIG_SE>" & vbLf)
        File.WriteAllText(Path.Combine(Programme, "accueil.XML"),
            "<?xml version=""1.0"" encoding=""utf-8""?>" & vbLf & "<ACCUEIL><TURBOUPDATE><VERSION>" & Version & "</VERSION><EVOLUTIONS>" & Evolutions & "</EVOLUTIONS></TURBOUPDATE></ACCUEIL>" & vbLf)
        EcrireListe()
        GConfigXMLSe.FichierConfig = Path.Combine(Programme, "Config.XML")

        ' The updater's state as a new process has it.
        Interruption_Utilisateur = False
        FlagMAJonQuit = False
        Mode = ""
        blTelech_donnees = False
        blInstall_donnees = False
        gVersion_Globale = ""
        ServeurWebTelechargement = Nothing
        byteRecuperes = 0
        byteTotal = 0
        gListe_Fichier_A_Installer = Nothing
    End Sub

    ''' <summary>
    ''' A file of the made-up version: its row in Liste_MAJ.XML, and &lt;Nom&gt;.zip on the server
    ''' holding the given entries (name, text).
    ''' </summary>
    Public Sub AjouterFichier(ByVal Nom As String, ByVal VersionFichier As String, ByVal DateModification As Date, ByVal MAJ As String, ByVal ParamArray Entrees As String())
        Lignes.Add("<FICHIER><Nom>" & Nom & "</Nom><Version>" & VersionFichier & "</Version><Date_Modification>" & DateModification.ToString("s") & "</Date_Modification><MAJ>" & MAJ & "</MAJ></FICHIER>")
        EcrireListe()
        Using archive As ZipArchive = ZipFile.Open(Path.Combine(MisesAJour, Version, Nom & ".zip"), ZipArchiveMode.Create)
            For i As Integer = 0 To Entrees.Length - 1 Step 2
                Using ecrivain As New StreamWriter(archive.CreateEntry(Entrees(i)).Open())
                    ecrivain.Write(Entrees(i + 1))
                End Using
            Next
        End Using
    End Sub

    Private Sub EcrireListe()
        File.WriteAllText(Path.Combine(MisesAJour, Version, "Liste_MAJ.XML"), "<?xml version=""1.0"" encoding=""utf-8""?>" & vbLf & "<LISTE_MAJ>" & String.Join("", Lignes) & "</LISTE_MAJ>")
    End Sub

    ''' <summary>A file of the program folder (or of its update cache) with its text.</summary>
    Public Function Texte(ByVal ParamArray Chemin As String()) As String
        Return File.ReadAllText(Path.Combine({Programme}.Concat(Chemin).ToArray()))
    End Function

    ''' <summary>A key of bpeuro.ini.</summary>
    Public Function Ini(ByVal Section As String, ByVal Cle As String) As String
        Return LireFichierINI(BpeuroIni, Section, Cle, "")
    End Function

    ''' <summary>
    ''' The updater as 010 starts it (IxroZo.exe with the argument), in this process: Main, the
    ''' windows answered by the test. Main goes as far as the licence check, which refuses the
    ''' test's serial number; where Main ends the process (End), the test must not lead it.
    ''' </summary>
    Public Sub Lancer(ByVal ParamArray Arguments As String())
        DiversTurboUpdate.Main(Arguments)
        ' The update's worker ends after the window closed (its last reports are posted to the window).
        Dim attente As Date = Now.AddSeconds(10)
        While FormMiseAjour IsNot Nothing AndAlso FormMiseAjour.BgwReception.IsBusy AndAlso Now < attente
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' The update from behind its licence check (Controle_Habilitation, which stays in force and
    ''' refuses the test's serial number), as Lancement_Mise_A_Jour goes on after it: what Main and
    ''' Lancement_Mise_A_Jour set before the check (the settings read, the global version, the
    ''' download server), then the list of updates, the download of the newer files into the
    ''' version's cache and, but in SILENT mode, their install. The window of the update is made
    ''' but not shown (its worker, which would start at the check, is not run).
    ''' </summary>
    ''' <returns>What the install gave (True for SILENT, where nothing is installed).</returns>
    Public Function MettreAJourApresControle() As Boolean
        IniFile = Application.StartupPath & "\bpeuro.ini"
        ServeurWeb = LireFichierINI(IniFile, "INTERNET", "ServeurTurboUpdate", "")
        Assert.True(GConfigXMLSe.Deserialize(Nothing, True))
        Numero_Serie = GConfigXMLSe.NUM_SERIE
        FormMiseAjour = New FrmMiseAJour
        Assert.True(Get_NumeroVersionGlobale())
        Directory.CreateDirectory(Cache)
        Assert.True(Get_ServeurTelechargement(""))
        ' (Controle_Habilitation)
        Assert.True(Get_Liste_Version_Fichier())
        If Not MiseAJourNecessaire() Then Return True
        byteTotal = RecupTailleFichiersATelecharger()
        Assert.True(FormMiseAjour.Telechargement_Mise_A_Jour())
        If Mode = "SILENT" Then Return True
        Return Installation_Mise_A_Jour()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Serveur.Dispose()
        If FormMiseAjour IsNot Nothing Then FormMiseAjour.Dispose()
        FormMiseAjour = Nothing
        Environment.CurrentDirectory = DossierCourant
        mono_runtime_set_main_args(ArgumentsProcessus.Length, ArgumentsProcessus)
        Directory.Delete(Racine, True)
    End Sub
End Class
