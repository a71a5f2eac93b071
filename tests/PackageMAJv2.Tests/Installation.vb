Imports System.Diagnostics
Imports System.Text

''' <summary>
''' An install made for the test in a temporary folder: the program's folder, holding PaquetMAJ.exe
''' and the libraries it loads (copied from the test's folder, where the build put them), and the
''' data folders, whose bases are made from the schemas (Donnees\Schemas) and given the rows of the
''' previous version (Donnees\AncienneVersion). PaquetMAJ.exe ends with End, which ends its
''' process: it is started as 010 starts it, a process of its own, from its folder. The whole
''' folder is taken away at the end.
''' </summary>
Public Class Installation
    Implements IDisposable

    Public ReadOnly Racine As String = Path.Combine(Path.GetTempPath(), "paquetmaj005_" & Guid.NewGuid().ToString("N"))
    Public ReadOnly Programme As String = Path.Combine(Racine, "Programme")
    Public ReadOnly Config As String = Path.Combine(Programme, "Config.XML")
    Public ReadOnly Bpeuro As String = Path.Combine(Programme, "bpeuro.ini")

    ''' <summary>What the program loads beside it.</summary>
    Private Shared ReadOnly FichiersProgramme As String() = {"PaquetMAJ.exe", "PaquetMAJ.exe.config", "Install_CheckSum.dll", "AccessEngine.dll", "Mono.Data.Sqlite.dll", "Xceed.dll", "DevExpress.dll", "libwin32stub.so"}

    ''' <summary>The bases to which the previous version gives rows.</summary>
    Public Shared ReadOnly BasesAncienneVersion As String() = {"SE_PaysDevise", "SE_ETEW", "SE_SOCW", "SE_SEPA_CT", "SE_SEPA_DD", "SE_LOGW"}

    Private Shared ReadOnly Property DossierTest As String
        Get
            Return AppDomain.CurrentDomain.BaseDirectory
        End Get
    End Property

    Public Sub New()
        Directory.CreateDirectory(Programme)
        For Each strFichier As String In FichiersProgramme
            File.Copy(Path.Combine(DossierTest, strFichier), Path.Combine(Programme, strFichier))
        Next
    End Sub

    ''' <summary>A data folder of the previous version: each base from its schema's tables (without the rows that this version ships), then its old rows.</summary>
    Public Function DossierAncienneVersion(ByVal strNom As String, Optional ByVal bases As String() = Nothing) As String
        Dim strDossier As String = Path.Combine(Racine, strNom)
        Directory.CreateDirectory(strDossier)
        For Each strBase As String In If(bases, BasesAncienneVersion)
            Dim strTables As String = Path.Combine(Racine, strBase & ".tables.sql")
            File.WriteAllLines(strTables, File.ReadAllLines(Path.Combine(DossierTest, "Donnees", "Schemas", strBase & ".sql")).Where(Function(l) Not l.StartsWith("INSERT")))
            CreerBase(Path.Combine(strDossier, strBase & ".accdb"), strTables,
                      Path.Combine(DossierTest, "Donnees", "AncienneVersion", strBase & ".sql"))
        Next
        Return strDossier
    End Function

    ''' <summary>A base of the Access engine made from scripts of Access SQL (-- starts a comment line).</summary>
    Public Shared Sub CreerBase(ByVal strBase As String, ByVal ParamArray scripts As String())
        File.WriteAllBytes(strBase, New Byte() {})
        Using cnx As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & strBase)
            cnx.Open()
            For Each strScript As String In scripts
                Using cmd As OleDbCommand = cnx.CreateCommand()
                    cmd.CommandText = String.Join(vbLf, File.ReadAllLines(strScript).Where(Function(l) Not l.StartsWith("--")))
                    cmd.ExecuteNonQuery()
                End Using
            Next
        End Using
    End Sub

    ''' <summary>Config.XML as the suite writes it: one profile a data folder.</summary>
    Public Shared Sub EcrireConfig(ByVal strFichier As String, ByVal dossiers As String(), Optional ByVal strPartage As String = Nothing, Optional ByVal strCheminConfig As String = Nothing)
        Dim configuration As New CONFIG_SE()
        configuration.NUM_SERIE = "SERIE-ESSAI-005"
        configuration.PARTAGE_CONFIG = strPartage
        configuration.CONFIG_PATH = strCheminConfig
        For i As Integer = 0 To dossiers.Length - 1
            configuration.PROFILSCollection.Add(New PROFILS With {.NOM = If(i = 0, "_DEFAULT_", "PROFIL" & i), .CHEMINDONNEES = dossiers(i)})
        Next
        Directory.CreateDirectory(Path.GetDirectoryName(strFichier))
        configuration.Serialize(strFichier, False)
    End Sub

    ''' <summary>Starts PaquetMAJ.exe from its folder, without argument, and waits for its end.</summary>
    Public Sub Lancer()
        Dim sbErreurs As New StringBuilder()
        Dim info As New ProcessStartInfo("mono", """" & Path.Combine(Programme, "PaquetMAJ.exe") & """") With {
            .UseShellExecute = False, .WorkingDirectory = Programme, .RedirectStandardError = True}
        info.EnvironmentVariables("MONO_IOMAP") = "all"
        Using p As Process = Process.Start(info)
            AddHandler p.ErrorDataReceived, Sub(s, e)
                                                SyncLock sbErreurs
                                                    sbErreurs.AppendLine(e.Data)
                                                End SyncLock
                                            End Sub
            p.BeginErrorReadLine()
            If Not p.WaitForExit(30000) Then
                p.Kill()
                Throw New TimeoutException("PaquetMAJ.exe ne s'est pas terminé (une fenêtre de message attend ?)")
            End If
            p.WaitForExit()
            Assert.True(p.ExitCode = 0, "PaquetMAJ.exe : code " & p.ExitCode & vbLf & sbErreurs.ToString())
        End Using
    End Sub

    ''' <summary>The rows of a request on a base, its values (?) given in order.</summary>
    Public Shared Function Lire(ByVal strBase As String, ByVal strRequete As String, ByVal ParamArray valeurs As Object()) As DataTable
        Using cnx As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & strBase)
            cnx.Open()
            Dim dt As New DataTable()
            Using da As New OleDbDataAdapter(strRequete, cnx)
                For i As Integer = 0 To valeurs.Length - 1
                    da.SelectCommand.Parameters.AddWithValue("@p" & i, valeurs(i))
                Next
                da.Fill(dt)
            End Using
            Return dt
        End Using
    End Function

    ''' <summary>The values of the first column of a request, as text.</summary>
    Public Shared Function Valeurs(ByVal strBase As String, ByVal strRequete As String, ByVal ParamArray valeursRequete As Object()) As String()
        Return Lire(strBase, strRequete, valeursRequete).Rows.Cast(Of DataRow)().Select(Function(r) Convert.ToString(r(0))).ToArray()
    End Function

    ''' <summary>The values of a row, as text.</summary>
    Public Shared Function Texte(ByVal ligne As DataRow) As String()
        Return ligne.ItemArray.Select(Function(v) Convert.ToString(v)).ToArray()
    End Function

    Public Shared Function Tables(ByVal strBase As String) As String()
        Using cnx As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & strBase)
            cnx.Open()
            Return cnx.GetOleDbSchemaTable(OleDbSchemaGuid.Tables, New Object() {Nothing, Nothing, Nothing, "TABLE"}).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("TABLE_NAME"))).ToArray()
        End Using
    End Function

    ''' <summary>The lines of an ini file of the program's folder.</summary>
    Public Function Ini(ByVal strNom As String) As String()
        Return File.ReadAllLines(Path.Combine(Programme, strNom)).Select(Function(l) l.Trim()).ToArray()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        If Directory.Exists(Racine) Then Directory.Delete(Racine, True)
    End Sub
End Class
