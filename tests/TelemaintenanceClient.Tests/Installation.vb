Imports System.Runtime.InteropServices

''' <summary>
''' An install of the program made for the test in a temporary folder: the program folder (with
''' proxyv2.dll, bpeuro.ini and Config.XML, whose default profile keeps its bases in DONNEES), and
''' the bank's maintenance server (the stand-in) on 127.0.0.1, named in bpeuro.ini. The test
''' process is started as if from TurboMaintenance.exe there (Application.StartupPath), and gets
''' its own start back at the end, when the folder is taken away.
''' </summary>
Public NotInheritable Class Installation
    Implements IDisposable

    ''' <summary>A serial number without the telemaintenance subscription (Controle_Habilitation refuses it).</summary>
    Public Const NumSerie As String = "1000-0001"

    Public ReadOnly Racine As String = Path.Combine(Path.GetTempPath(), "tm006_" & Guid.NewGuid().ToString("N"))
    Public ReadOnly Programme As String = Path.Combine(Racine, "Programme")
    Public ReadOnly Donnees As String = Path.Combine(Programme, "DONNEES")
    Public ReadOnly Intervention As String = Path.Combine(Programme, "Intervention")
    Public ReadOnly BpeuroIni As String = Path.Combine(Programme, "bpeuro.ini")
    Public ReadOnly Serveur As ServeurTelemaintenance.Serveur
    Private ReadOnly ArgumentsProcessus As String() = Environment.GetCommandLineArgs()

    ' Mono's Application.StartupPath is the folder of the process's first argument.
    <DllImport("__Internal")>
    Private Shared Function mono_runtime_set_main_args(ByVal argc As Integer, ByVal argv As String()) As Integer
    End Function

    ''' <param name="LignesTelemaintenance">More lines of bpeuro.ini [TELEMAINTENANCE].</param>
    Public Sub New(ByVal ParamArray LignesTelemaintenance As String())
        Directory.CreateDirectory(Donnees)
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "proxyv2.dll"), Path.Combine(Programme, "proxyv2.dll"))
        mono_runtime_set_main_args(1, {Path.Combine(Programme, "TurboMaintenance.exe")})
        Serveur = New ServeurTelemaintenance.Serveur(0, Path.Combine(Racine, "Banque"))
        Serveur.Demarrer()
        File.WriteAllLines(BpeuroIni, {"[GENERAL]", "Profil=_DEFAULT_", "[TELEMAINTENANCE]", "ServeurWeb=" & Serveur.Adresse}.Concat(LignesTelemaintenance))
        File.WriteAllText(Path.Combine(Programme, "Config.XML"),
            "<?xml version=""1.0"" encoding=""utf-8""?>" & vbLf &
            "<CONFIG_SE><NUM_SERIE>" & NumSerie & "</NUM_SERIE>" &
            "<PROFILS><NOM>_DEFAULT_</NOM><CHEMINDONNEES>" & Donnees & "</CHEMINDONNEES></PROFILS></CONFIG_SE>" & vbLf)
        CreerBase(Path.Combine(Donnees, "SE_SOCW.accdb"), "ORIGINALE")
        CreerBase(Path.Combine(Donnees, "SE_ETEW.accdb"), "ORIGINALE")
    End Sub

    ''' <summary>An Access base (an SQLite file under the Access engine stand-in) with one row in ETAT.</summary>
    Public Shared Sub CreerBase(ByVal Fichier As String, ByVal Etat As String)
        Using cnx As New SqliteConnection("Data Source=" & Fichier & ";Version=3;Pooling=False")
            cnx.Open()
            Using cmd As SqliteCommand = cnx.CreateCommand()
                cmd.CommandText = "CREATE TABLE ETAT (LIBELLE TEXT); INSERT INTO ETAT VALUES (@etat)"
                cmd.Parameters.AddWithValue("@etat", Etat)
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ''' <summary>The row of ETAT in a base.</summary>
    Public Shared Function EtatBase(ByVal Fichier As String) As String
        Using cnx As New SqliteConnection("Data Source=" & Fichier & ";Version=3;Pooling=False;FailIfMissing=True")
            cnx.Open()
            Using cmd As SqliteCommand = cnx.CreateCommand()
                cmd.CommandText = "SELECT LIBELLE FROM ETAT"
                Return CStr(cmd.ExecuteScalar())
            End Using
        End Using
    End Function

    ''' <summary>A key of bpeuro.ini [TELEMAINTENANCE].</summary>
    Public Function Telemaintenance(ByVal Cle As String) As String
        Return Main.LireFichierINI(BpeuroIni, "TELEMAINTENANCE", Cle, "")
    End Function

    ''' <summary>
    ''' The bank's side of a repair: the archive of the given bases, encrypted as the program
    ''' decrypts it (AES, with the key start followed by the case's number), put back on the server.
    ''' </summary>
    Public Sub DeposerBasesReparees(ByVal Numero As String, ByVal Bases As String())
        Dim zip As String = Path.Combine(Racine, "repare.zip")
        Dim cry As String = Path.Combine(Racine, "repare.cry")
        Using archive As ZipArchive = ZipFile.Open(zip, ZipArchiveMode.Create)
            For Each base As String In Bases
                archive.CreateEntryFromFile(base, Path.GetFileName(base))
            Next
        End Using
        Assert.True(Main.EncryptOrDecryptFile(zip, cry, Text.Encoding.UTF8.GetBytes(Main.AES_Debut_Cle & Numero), Main.AES_IV, Main.CryptoAction.ActionEncrypt))
        Assert.True(Serveur.BasesReparees(Numero, File.ReadAllBytes(cry)))
    End Sub

    ''' <summary>
    ''' The program as Main starts it, from behind its licence check (Controle_Habilitation, which
    ''' stays in force and refuses the test's serial number): what Main reads before the check,
    ''' then its windows chained as Main chains them. Where Main ends the process (Annuler,
    ''' Terminer), the test closes the window instead.
    ''' </summary>
    Public Sub Lancer()
        Dim frm As New SchedulerScenario.FormSkin
        Logo.gestionLogo()
        Main.LogCommunication = Application.StartupPath & "\Log_Telemaintenance.txt"
        Internet.IniFile = Application.StartupPath & "\bpeuro.ini"
        ' Config.XML beside the program.
        Main.GConfigXMLSe.FichierConfig = Path.Combine(Programme, "Config.XML")
        Assert.True(Main.GConfigXMLSe.Deserialize(Nothing, True))
        Main.Num_serie = Main.GConfigXMLSe.NUM_SERIE
        ' (Controle_Habilitation)
        Main.ServeurWeb = Main.LireFichierINI(Internet.IniFile, "TELEMAINTENANCE", "ServeurWeb", "https://telemaintenance.example/se2/intervention/")

        If New FrmAccueil().ShowDialog() <> DialogResult.OK Then Return
        If Main.Module_Selectionne = "Envoi" Then
            If New FrmSelectionModule().ShowDialog() = DialogResult.OK Then
                Main.Frm_Envoi = New FrmEnvoi
                Main.Frm_Envoi.ShowDialog()
            End If
        Else
            If New FrmReceptionAvertissement().ShowDialog() = DialogResult.OK Then
                Main.Frm_Reception = New FrmReception
                Main.Frm_Reception.ShowDialog()
            End If
        End If
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Serveur.Dispose()
        mono_runtime_set_main_args(ArgumentsProcessus.Length, ArgumentsProcessus)
        Directory.Delete(Racine, True)
    End Sub
End Class
