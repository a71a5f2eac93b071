' Stand-in for the suite's update server (bpeuro.ini [INTERNET] ServeurTurboUpdate, whose pages
' IxroZo.exe calls): a small HTTP server on 127.0.0.1 serving a folder of updates, one sub-folder
' a global version (a number): <dossier>/<version>/Liste_MAJ.XML, the list of the version's
' files (rows Nom, Version, Date_Modification, MAJ), and <Nom>.zip for each of them. The highest
' version is the current one.
' - version.php?numero_serie= : the current version ("ERREUR" when the folder holds none).
' - file_attente.php?numero_serie=&... : the download queue (FileAttente). "modemanuel=true" (an
'   update started by the user) is not queued: "OK::<download address>". "version_arret=OK" (a
'   background download) asks for a place: "OK::<download address>" when it has one,
'   "NOK::<ms to wait>::<position>" while it waits, "ARRET" when the updates are stopped
'   (Arret). "termine=true" frees the client's place ("OK").
' - liste_maj.php?numero_serie= : the current version's Liste_MAJ.XML.
' - /se2/liste_MAJ.php : the list of the versions published, newest first, as the suite's ? > Liste
'   des mises à jour reads it (its server is bpeuro.ini [Internet] ServeurWeb): a TURBOUPDATE row a
'   version folder, with its VERSION and its EVOLUTIONS (the version's Evolutions.txt, when published),
'   in Latin-1.
' - accueil.php?numero_serie= : the home page data of the suite (010's home page,
'   TurboDLL.Acceuil.recupAccueilXml), <dossier>/accueil.XML as it is published there, signed;
'   404 when absent.
' - /<version>/<file> (the download address is <server>/<version>/): the file, 404 when absent.
' - / : "OK" (the programs' connection and proxy tests).
' Credentials sent with the downloads are accepted as they come. Each request is raised as the
' event Requete (the console prints it) before it is answered.
Public Class Serveur
    Implements IDisposable

    Private ReadOnly Ecoute As New HttpListener()
    Private ReadOnly Dossier As String

    Public ReadOnly Port As Integer
    Public ReadOnly Attente As New FileAttente()

    ''' <summary>The time a waiting client is told to wait before asking again (ms).</summary>
    Public TempsAttente As Integer = 10000

    ''' <summary>The updates are stopped: file_attente.php answers ARRET to the background downloads.</summary>
    Public Arret As Boolean = False

    ''' <summary>A request came (page, query string); raised on the request's thread before the answer.</summary>
    Public Event Requete(ByVal Page As String, ByVal Parametres As Specialized.NameValueCollection)

    ''' <param name="port">0 takes a free port (see Port).</param>
    ''' <param name="dossier">The folder of updates.</param>
    Public Sub New(ByVal port As Integer, ByVal dossier As String)
        If port = 0 Then
            Dim libre As New TcpListener(IPAddress.Loopback, 0)
            libre.Start()
            port = CType(libre.LocalEndpoint, IPEndPoint).Port
            libre.Stop()
        End If
        Me.Port = port
        Me.Dossier = dossier
        Directory.CreateDirectory(dossier)
        Ecoute.Prefixes.Add(Adresse)
    End Sub

    ''' <summary>The address to give as ServeurTurboUpdate ("http://127.0.0.1:port/").</summary>
    Public ReadOnly Property Adresse As String
        Get
            Return "http://127.0.0.1:" & Port & "/"
        End Get
    End Property

    ''' <summary>The current version: the highest numbered sub-folder, Nothing when there is none.</summary>
    Public ReadOnly Property VersionCourante As String
        Get
            Dim versions = From d In Directory.GetDirectories(Dossier)
                           Let nom = Path.GetFileName(d)
                           Where nom <> "" AndAlso nom.All(Function(c) Char.IsDigit(c))
                           Order By Decimal.Parse(nom) Descending
                           Select nom
            Return versions.FirstOrDefault()
        End Get
    End Property

    Public Sub Demarrer()
        Ecoute.Start()
        Dim boucle As New Thread(AddressOf Accepter) With {.IsBackground = True}
        boucle.Start()
    End Sub

    Private Sub Accepter()
        Try
            Do
                Dim contexte As HttpListenerContext = Ecoute.GetContext()
                ThreadPool.QueueUserWorkItem(Sub() Servir(contexte))
            Loop
        Catch ex As HttpListenerException
            ' Stopped.
        Catch ex As ObjectDisposedException
        Catch ex As InvalidOperationException
        End Try
    End Sub

    Private Sub Servir(ByVal contexte As HttpListenerContext)
        Dim requete As HttpListenerRequest = contexte.Request
        Dim page As String = requete.Url.AbsolutePath
        Dim q As Specialized.NameValueCollection = requete.QueryString
        Try
            RaiseEvent Requete(page, q)
            Dim version As String = VersionCourante
            Select Case page.ToLowerInvariant()
                Case "/"
                    Repondre(contexte, "OK")
                Case "/version.php"
                    Repondre(contexte, If(version, "ERREUR"))
                Case "/file_attente.php"
                    Repondre(contexte, EtatFileAttente(q, version))
                Case "/liste_maj.php"
                    Dim liste As String = If(version Is Nothing, Nothing, Path.Combine(Dossier, version, "Liste_MAJ.XML"))
                    If liste Is Nothing OrElse Not File.Exists(liste) Then
                        Repondre(contexte, "Liste introuvable", 404)
                    Else
                        Envoyer(contexte, File.ReadAllBytes(liste), "text/xml")
                    End If
                Case "/se2/liste_maj.php"
                    ' In Latin-1, a byte a character, as the suite reads the page.
                    Envoyer(contexte, Encoding.GetEncoding("iso-8859-1").GetBytes(ListeDesVersions()), "text/xml; charset=iso-8859-1")
                Case "/accueil.php"
                    Dim accueil As String = Path.Combine(Dossier, "accueil.XML")
                    If Not File.Exists(accueil) Then
                        Repondre(contexte, "Accueil introuvable", 404)
                    Else
                        Envoyer(contexte, File.ReadAllBytes(accueil), "text/xml")
                    End If
                Case Else
                    ' A file of a version folder.
                    Dim chemin As String = Path.GetFullPath(Path.Combine(Dossier, Uri.UnescapeDataString(page.TrimStart("/"c))))
                    If chemin.StartsWith(Path.GetFullPath(Dossier).TrimEnd(Path.DirectorySeparatorChar) & Path.DirectorySeparatorChar) AndAlso File.Exists(chemin) Then
                        Envoyer(contexte, File.ReadAllBytes(chemin), "application/octet-stream")
                    Else
                        Repondre(contexte, "Page introuvable", 404)
                    End If
            End Select
        Catch ex As Exception
            Console.WriteLine("  " & ex.Message)
            Try
                Repondre(contexte, ex.Message, 500)
            Catch
            End Try
        End Try
    End Sub

    Private Function ListeDesVersions() As String
        Dim liste As New XElement("LISTE_MAJ")
        Dim versions = From d In Directory.GetDirectories(Dossier)
                       Let nom = Path.GetFileName(d)
                       Where nom <> "" AndAlso nom.All(Function(c) Char.IsDigit(c))
                       Order By Decimal.Parse(nom) Descending
                       Select d
        For Each dossierVersion As String In versions
            Dim evolutions As String = Path.Combine(dossierVersion, "Evolutions.txt")
            liste.Add(New XElement("TURBOUPDATE", New XElement("VERSION", Path.GetFileName(dossierVersion)),
                                   New XElement("EVOLUTIONS", If(File.Exists(evolutions), File.ReadAllText(evolutions), ""))))
        Next
        Return liste.ToString()
    End Function

    Private Function EtatFileAttente(ByVal q As Specialized.NameValueCollection, ByVal Version As String) As String
        Dim serie As String = q("numero_serie")
        Dim adresseTelechargement As String = Adresse & Version & "/"
        If q("termine") = "true" Then
            Attente.Terminer(serie)
            Return "OK"
        End If
        If Version Is Nothing Then Return "ERREUR"
        If q("modemanuel") = "true" Then Return "OK::" & adresseTelechargement
        If Arret Then
            Attente.Terminer(serie)
            Return "ARRET"
        End If
        Dim position As Integer = Attente.Demander(serie)
        If position = 0 Then Return "OK::" & adresseTelechargement
        Return "NOK::" & TempsAttente & "::" & position
    End Function

    Private Shared Sub Repondre(ByVal contexte As HttpListenerContext, ByVal Texte As String, Optional ByVal Code As Integer = 200)
        contexte.Response.StatusCode = Code
        Envoyer(contexte, Encoding.UTF8.GetBytes(Texte), "text/plain; charset=utf-8")
    End Sub

    Private Shared Sub Envoyer(ByVal contexte As HttpListenerContext, ByVal Octets As Byte(), ByVal TypeContenu As String)
        Dim reponse As HttpListenerResponse = contexte.Response
        reponse.ContentType = TypeContenu
        reponse.ContentLength64 = Octets.Length
        reponse.OutputStream.Write(Octets, 0, Octets.Length)
        reponse.Close()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Ecoute.Close()
    End Sub

End Class
