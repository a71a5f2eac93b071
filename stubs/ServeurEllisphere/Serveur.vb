' Stand-in for the Ellisphere rating service (010's ModuleEllisphere posts its requests to
' RalreRex.ini [Ellisphere] URL + "/" + the service's name): a small HTTP server on 127.0.0.1
' reading the XML requests and answering in the service's XML, from a folder of made-up data:
' - Comptes.txt: the accounts, one a line "contrat;utilisateur;mot de passe";
' - Entreprises.txt: the companies, one a line "SIREN;raison sociale;adresse;code postal;ville;
'   téléphone;mail;code NAF;activité;score;score précédent".
' Every request carries its account (admin/client: contractId, userId, password); an unknown one
' is answered with result/majorCode 1 and its reason, as the service does.
' - svcListUserList: the account's check ("0", and its monitored list's name).
' - svcSearch: the companies whose SIREN is the one asked (searchCriteria/id), or whose name holds
'   the one asked and whose postal code and town are those asked when given; as establishments.
' - svcOnlineOrder: the report of the SIREN asked (identity, head office, score and the one before);
'   majorCode 2 when the SIREN is unknown.
' - svcManageUserList: adds (add) or removes (delete) the SIREN in the account's monitored list.
' - svcConsultList: the account's monitored companies with their score.
' Each request is raised as the event Requete (service, user) before it is answered.
Public Class Serveur
    Implements IDisposable

    Private ReadOnly Ecoute As New HttpListener()
    Private ReadOnly Dossier As String
    ''' <summary>The monitored lists, by account (contract/user).</summary>
    Private ReadOnly Surveillance As New Dictionary(Of String, List(Of String))

    Public ReadOnly Port As Integer

    ''' <summary>A request came (service, user of the request); raised on the request's thread before the answer.</summary>
    Public Event Requete(ByVal Service As String, ByVal Utilisateur As String)

    ''' <param name="port">0 takes a free port (see Port).</param>
    ''' <param name="dossier">The folder of Comptes.txt and Entreprises.txt.</param>
    Public Sub New(ByVal port As Integer, ByVal dossier As String)
        If port = 0 Then
            Dim libre As New TcpListener(IPAddress.Loopback, 0)
            libre.Start()
            port = CType(libre.LocalEndpoint, IPEndPoint).Port
            libre.Stop()
        End If
        Me.Port = port
        Me.Dossier = dossier
        Ecoute.Prefixes.Add(Adresse)
    End Sub

    ''' <summary>The address to give as RalreRex.ini [Ellisphere] URL ("http://127.0.0.1:port/").</summary>
    Public ReadOnly Property Adresse As String
        Get
            Return "http://127.0.0.1:" & Port & "/"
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
        Dim service As String = contexte.Request.Url.AbsolutePath.TrimEnd("/"c)
        service = service.Substring(service.LastIndexOf("/"c) + 1)
        Try
            Dim requete As XElement
            Using lecteur As New StreamReader(contexte.Request.InputStream, Encoding.UTF8)
                requete = XDocument.Parse(lecteur.ReadToEnd()).Root
            End Using
            Dim client As XElement = requete.Element("admin")?.Element("client")
            Dim strContrat As String = Texte(client?.Element("contractId"))
            Dim strUtilisateur As String = Texte(client?.Element("userId"))
            RaiseEvent Requete(service, strUtilisateur)
            Dim reponse As New XElement(service & "Response")
            If Not CompteConnu(strContrat, strUtilisateur, Texte(client?.Element("password"))) Then
                reponse.Add(Resultat("1", "Identifiant, mot de passe ou contrat inconnu : accès refusé."))
                Envoyer(contexte, reponse)
                Return
            End If
            Dim strCompte As String = strContrat & "/" & strUtilisateur
            Dim corps As XElement = requete.Element("request")
            Select Case service
                Case "svcListUserList"
                    reponse.Add(Resultat("0", "OK"), New XElement("response", New XElement("userList", New XElement("name", strUtilisateur))))
                Case "svcSearch"
                    Dim trouvees As List(Of String()) = Rechercher(corps?.Element("searchCriteria"))
                    reponse.Add(Resultat("0", "OK"), New XElement("response", New XElement("totalHits", trouvees.Count), New XElement("providedHits", trouvees.Count),
                                                                  trouvees.Select(AddressOf Etablissement)))
                Case "svcOnlineOrder"
                    Dim e As String() = Entreprise(Texte(corps?.Element("id")))
                    If e Is Nothing Then
                        reponse.Add(Resultat("2", "Aucune entreprise pour ce SIREN."))
                    Else
                        reponse.Add(Resultat("0", "OK"), New XElement("response", Rapport(e)))
                    End If
                Case "svcManageUserList"
                    Dim strSiren As String = Texte(corps?.Element("id"))
                    If Entreprise(strSiren) Is Nothing Then
                        reponse.Add(Resultat("2", "Aucune entreprise pour ce SIREN."))
                    Else
                        SyncLock Surveillance
                            If Not Surveillance.ContainsKey(strCompte) Then Surveillance(strCompte) = New List(Of String)
                            Dim liste As List(Of String) = Surveillance(strCompte)
                            Dim strAction As String = CStr(corps.Element("action")?.Attribute("type"))
                            If strAction = "delete" Then
                                liste.Remove(strSiren)
                            ElseIf Not liste.Contains(strSiren) Then
                                liste.Add(strSiren)
                            End If
                        End SyncLock
                        reponse.Add(Resultat("0", "OK"))
                    End If
                Case "svcConsultList"
                    Dim lstSiren As New List(Of String)
                    SyncLock Surveillance
                        If Surveillance.ContainsKey(strCompte) Then lstSiren.AddRange(Surveillance(strCompte))
                    End SyncLock
                    Dim societes = lstSiren.Select(AddressOf Entreprise).Where(Function(e) e IsNot Nothing).ToList()
                    reponse.Add(Resultat("0", "OK"), New XElement("response", New XElement("totalHits", societes.Count),
                        societes.Select(Function(e) New XElement("company", New XElement("id", New XAttribute("type", "register"), New XAttribute("idName", "SIREN"), e(0)),
                                                                 New XElement("name", e(1)), New XElement("score", New XAttribute("scale", "10"), e(9))))))
                Case Else
                    reponse.Add(Resultat("9", "Service inconnu : " & service))
            End Select
            Envoyer(contexte, reponse)
        Catch ex As Exception
            Console.WriteLine("  " & ex.Message)
            Try
                contexte.Response.StatusCode = 500
                contexte.Response.Close()
            Catch
            End Try
        End Try
    End Sub

    Private Function CompteConnu(ByVal strContrat As String, ByVal strUtilisateur As String, ByVal strMotDePasse As String) As Boolean
        For Each strLigne As String In Lignes("Comptes.txt")
            Dim c As String() = strLigne.Split(";"c)
            If c.Length >= 3 AndAlso c(0) = strContrat AndAlso c(1) = strUtilisateur AndAlso c(2) = strMotDePasse Then Return True
        Next
        Return False
    End Function

    ''' <summary>The folder's companies (each split into its 11 fields).</summary>
    Private Function Entreprises() As List(Of String())
        Return Lignes("Entreprises.txt").Select(Function(l) (l & ";;;;;;;;;;").Split(";"c)).Where(Function(c) c(0) <> "").ToList()
    End Function

    Private Function Entreprise(ByVal strSiren As String) As String()
        Return Entreprises().FirstOrDefault(Function(c) c(0) = Trim(strSiren))
    End Function

    Private Function Rechercher(ByVal critere As XElement) As List(Of String())
        If critere Is Nothing Then Return New List(Of String())
        Dim strSiren As String = Texte(critere.Element("id"))
        If strSiren <> "" Then Return Entreprises().Where(Function(c) c(0) = strSiren).ToList()
        Dim strNom As String = Texte(critere.Element("name")).ToUpperInvariant()
        Dim adresse As XElement = critere.Element("address")
        Dim strVille As String = Texte(adresse?.Element("cityName")).ToUpperInvariant()
        Dim strCP As String = Texte(adresse?.Element("cityCode"))
        Return Entreprises().Where(Function(c) strNom <> "" AndAlso c(1).ToUpperInvariant().Contains(strNom) AndAlso
                                                (strCP = "" OrElse c(3) = strCP) AndAlso (strVille = "" OrElse c(4).ToUpperInvariant() = strVille)).ToList()
    End Function

    Private Function Etablissement(ByVal e As String()) As XElement
        Return New XElement("establishment", New XElement("name", e(1)),
                            New XElement("id", New XAttribute("type", "register"), New XAttribute("idName", "SIREN"), e(0)),
                            New XElement("address", New XElement("country", New XAttribute("code", "FR")), New XElement("cityName", e(4)),
                                         New XElement("cityCode", e(3)), New XElement("addressLine", e(2))),
                            New XElement("activity", New XAttribute("code", e(7)), e(8)),
                            New XElement("communication", New XAttribute("type", "phone"), e(5)),
                            New XElement("communication", New XAttribute("type", "mail"), e(6)))
    End Function

    Private Function Rapport(ByVal e As String()) As XElement
        Dim score As New XElement("scoreModule", New XElement("actualScore", New XElement("score", e(9)), New XElement("update", Date.Today.ToString("yyyy-MM-dd"))))
        If e(10) <> "" Then score.Add(New XElement("historicalScoreS-1", New XElement("score", e(10)), New XElement("update", Date.Today.AddYears(-1).ToString("yyyy-MM-dd"))))
        Return New XElement("report",
                            New XElement("identityModule", New XElement("companyId", New XAttribute("type", "SIREN"), e(0)), New XElement("officialCompanyName", e(1)),
                                         New XElement("headEstablishment", New XElement("phoneNumber", e(5)),
                                                      New XElement("address", New XAttribute("postalDelivery", e(3) & " " & e(4)), New XAttribute("address", e(2))),
                                                      New XElement("email", e(6)))),
                            score)
    End Function

    Private Shared Function Resultat(ByVal strCode As String, ByVal strMessage As String) As XElement
        Return New XElement("result", New XElement("majorCode", strCode), New XElement("majorMessage", strMessage))
    End Function

    Private Function Lignes(ByVal strFichier As String) As String()
        Dim strChemin As String = Path.Combine(Dossier, strFichier)
        If Not File.Exists(strChemin) Then Return New String() {}
        Return File.ReadAllLines(strChemin, Encoding.UTF8).Where(Function(l) l.Trim() <> "" AndAlso Not l.StartsWith("#")).ToArray()
    End Function

    Private Shared Function Texte(ByVal element As XElement) As String
        Return If(element Is Nothing, "", element.Value.Trim())
    End Function

    Private Shared Sub Envoyer(ByVal contexte As HttpListenerContext, ByVal reponse As XElement)
        Dim octets As Byte() = Encoding.UTF8.GetBytes("<?xml version=""1.0"" encoding=""utf-8""?>" & reponse.ToString(SaveOptions.DisableFormatting))
        contexte.Response.ContentType = "application/xml; charset=utf-8"
        contexte.Response.ContentLength64 = octets.Length
        contexte.Response.OutputStream.Write(octets, 0, octets.Length)
        contexte.Response.Close()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Ecoute.Close()
    End Sub

End Class
