' Stand-in for the web site that the Internet settings dialog's "Tester la connexion" reaches
' (www.test-connexion.example, or the address set in bpeuro.ini [INTERNET] AdresseTestConnexion)
' and for a company proxy in front of the Internet: a small HTTP/1.1 server on 127.0.0.1, one
' request a connection.
' - The site's pages (GET /path, or GET http://www.test-connexion.example/path through the
'   proxy): "/" is the home page (200, a short text); any other path is not found (404).
' - A request in proxy form (GET http://host:port/path): the server is the proxy. Started with
'   "utilisateur:motdepasse", it asks for them (407 with Proxy-Authenticate: Basic) until the
'   request carries them in Proxy-Authorization. It serves the test site itself and makes the
'   request to any other address directly, handing back the status and the body (502 when the
'   address can't be reached).
' Every request is written on the console.
Public Class Serveur
    Implements IDisposable

    ''' <summary>The host name of the test site, which the server serves also through the proxy.</summary>
    Public Const SiteTest As String = "www.test-connexion.example"

    Private ReadOnly Ecoute As TcpListener
    Private ReadOnly Identifiants As String
    Private Boucle As Thread

    ''' <param name="port">0 takes a free port (see Port).</param>
    ''' <param name="identifiants">"utilisateur:motdepasse" that the proxy asks for; empty for none.</param>
    Public Sub New(ByVal port As Integer, Optional ByVal identifiants As String = "")
        Ecoute = New TcpListener(IPAddress.Loopback, port)
        Me.Identifiants = identifiants
    End Sub

    Public ReadOnly Property Port As Integer
        Get
            Return CType(Ecoute.LocalEndpoint, IPEndPoint).Port
        End Get
    End Property

    Public Sub Demarrer()
        Ecoute.Start()
        Boucle = New Thread(AddressOf Accepter) With {.IsBackground = True}
        Boucle.Start()
    End Sub

    Private Sub Accepter()
        Try
            Do
                Dim client As TcpClient = Ecoute.AcceptTcpClient()
                ThreadPool.QueueUserWorkItem(Sub() Servir(client))
            Loop
        Catch ex As SocketException
            ' Stopped.
        Catch ex As ObjectDisposedException
        End Try
    End Sub

    Private Sub Servir(ByVal client As TcpClient)
        Using client
            Try
                Dim flux As NetworkStream = client.GetStream()
                Dim ligne As String = LireLigne(flux)
                If String.IsNullOrEmpty(ligne) Then Return
                Dim entetes As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
                Do
                    Dim entete As String = LireLigne(flux)
                    If String.IsNullOrEmpty(entete) Then Exit Do
                    Dim i As Integer = entete.IndexOf(":"c)
                    If i > 0 Then entetes(entete.Substring(0, i).Trim()) = entete.Substring(i + 1).Trim()
                Loop
                Dim longueur As Integer
                If entetes.ContainsKey("Content-Length") AndAlso Integer.TryParse(entetes("Content-Length"), longueur) Then
                    Dim corps(longueur - 1) As Byte
                    Dim lus As Integer = 0
                    While lus < longueur
                        Dim n As Integer = flux.Read(corps, lus, longueur - lus)
                        If n = 0 Then Exit While
                        lus += n
                    End While
                End If
                Console.WriteLine(ligne)

                Dim parties As String() = ligne.Split(" "c)
                Dim adresse As String = If(parties.Length > 1, parties(1), "/")
                If adresse.StartsWith("http://", StringComparison.OrdinalIgnoreCase) Then
                    ServirProxy(flux, parties(0), adresse, entetes)
                Else
                    ServirPage(flux, adresse)
                End If
            Catch ex As IOException
                ' The client went away.
            End Try
        End Using
    End Sub

    Private Sub ServirProxy(ByVal flux As NetworkStream, ByVal methode As String, ByVal adresse As String, ByVal entetes As Dictionary(Of String, String))
        If Identifiants <> "" Then
            Dim attendu As String = "Basic " & Convert.ToBase64String(Encoding.UTF8.GetBytes(Identifiants))
            Dim recu As String = Nothing
            If Not entetes.TryGetValue("Proxy-Authorization", recu) OrElse recu <> attendu Then
                Repondre(flux, 407, "Proxy Authentication Required", "Authentification du proxy requise", "Proxy-Authenticate: Basic realm=""ServeurTestConnexion""")
                Return
            End If
        End If
        Dim cible As New Uri(adresse)
        If String.Equals(cible.Host, SiteTest, StringComparison.OrdinalIgnoreCase) Then
            ServirPage(flux, cible.PathAndQuery)
            Return
        End If
        Dim requete As HttpWebRequest = CType(WebRequest.Create(cible), HttpWebRequest)
        requete.Method = methode
        requete.Proxy = Nothing
        requete.Timeout = 10000
        Dim reponse As HttpWebResponse
        Try
            reponse = CType(requete.GetResponse(), HttpWebResponse)
        Catch ex As WebException
            reponse = TryCast(ex.Response, HttpWebResponse)
            If reponse Is Nothing Then
                Repondre(flux, 502, "Bad Gateway", "Adresse injoignable : " & ex.Message)
                Return
            End If
        End Try
        Using reponse
            Using lecteur As New StreamReader(reponse.GetResponseStream())
                Repondre(flux, CInt(reponse.StatusCode), reponse.StatusDescription, lecteur.ReadToEnd())
            End Using
        End Using
    End Sub

    Private Shared Sub ServirPage(ByVal flux As NetworkStream, ByVal chemin As String)
        If chemin = "/" Then
            Repondre(flux, 200, "OK", "Connexion Internet : OK")
        Else
            Repondre(flux, 404, "Not Found", "Page introuvable : " & chemin)
        End If
    End Sub

    Private Shared Sub Repondre(ByVal flux As NetworkStream, ByVal code As Integer, ByVal libelle As String, ByVal texte As String, Optional ByVal entete As String = "")
        Dim corps As Byte() = Encoding.UTF8.GetBytes(texte)
        Dim tete As New StringBuilder()
        tete.Append("HTTP/1.1 ").Append(code).Append(" ").Append(libelle).Append(vbCrLf)
        tete.Append("Content-Type: text/plain; charset=utf-8").Append(vbCrLf)
        tete.Append("Content-Length: ").Append(corps.Length).Append(vbCrLf)
        If entete <> "" Then tete.Append(entete).Append(vbCrLf)
        tete.Append("Connection: close").Append(vbCrLf).Append(vbCrLf)
        Dim octets As Byte() = Encoding.ASCII.GetBytes(tete.ToString())
        flux.Write(octets, 0, octets.Length)
        flux.Write(corps, 0, corps.Length)
        flux.Flush()
    End Sub

    ' One line of the request head, without its CR LF; Nothing at the end of the stream.
    Private Shared Function LireLigne(ByVal flux As NetworkStream) As String
        Dim octets As New List(Of Byte)
        Do
            Dim b As Integer = flux.ReadByte()
            If b < 0 Then Return If(octets.Count = 0, Nothing, Encoding.ASCII.GetString(octets.ToArray()))
            If b = 10 Then Exit Do
            If b <> 13 Then octets.Add(CByte(b))
        Loop
        Return Encoding.ASCII.GetString(octets.ToArray())
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Ecoute.Stop()
    End Sub

End Class
