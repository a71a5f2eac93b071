' Stands in for the TSS (VALNOTRA) smartphone server: an HTTP listener on 127.0.0.1 that takes
' the signed messages of the suites (USERS, USERS_ORDER, USERS_ACK, GET_SYNC_DATES, USERS_RELEVE,
' historique_msg_ota) and their statistics, checks each against the certificate of the suite
' that sent it, keeps what they carry (its smartphones' files and states, the statements they
' received), and answers with a message signed by its own key, or an error code
' (ERR-SUITE.1 unknown suite, ERR-SUITE.2 bad signature, ERR-MESSAGE.3 unreadable,
' ERR-MESSAGE.4 unknown kind). Its smartphones and their validations are given to it
' (AjouterSmartphone, AjouterValidation, or etat.xml), as the smartphones would.
Imports System.Net
Imports System.Security.Cryptography
Imports System.Security.Cryptography.X509Certificates

Public Class ServeurTSS

    Private ReadOnly _listener As New HttpListener()
    Private _thread As Threading.Thread
    Private ReadOnly _cle As RSACryptoServiceProvider

    Public ReadOnly Property Dossier As String
    Public ReadOnly Property Port As Integer
    Public ReadOnly Property Etat As EtatServeur

    Public ReadOnly Property Url As String
        Get
            Return "http://127.0.0.1:" & Port & "/"
        End Get
    End Property

    ''' <summary>The server's public key, as a suite keeps it (RSA key XML).</summary>
    Public ReadOnly Property ClePublique As String
        Get
            Return _cle.ToXmlString(False)
        End Get
    End Property

    Public Sub New(ByVal strDossier As String, ByVal intPort As Integer)
        Dossier = strDossier
        Port = intPort
        Directory.CreateDirectory(Path.Combine(strDossier, "recus"))
        Directory.CreateDirectory(Path.Combine(strDossier, "suites"))
        _cle = New RSACryptoServiceProvider(2048)
        Dim strCle As String = Path.Combine(strDossier, "cle_serveur.xml")
        If File.Exists(strCle) Then
            _cle.FromXmlString(File.ReadAllText(strCle))
        Else
            File.WriteAllText(strCle, _cle.ToXmlString(True))
        End If
        File.WriteAllText(Path.Combine(strDossier, "cle_publique.xml"), _cle.ToXmlString(False))
        Etat = EtatServeur.Charger(Path.Combine(strDossier, "etat.xml"))
        For Each strCer As String In Directory.GetFiles(Path.Combine(strDossier, "suites"), "*.cer")
            EnregistrerSuite(Path.GetFileNameWithoutExtension(strCer), New X509Certificate2(strCer))
        Next
    End Sub

    Public Sub Demarrer()
        _listener.Prefixes.Add(Url)
        _listener.Start()
        _thread = New Threading.Thread(AddressOf Ecouter) With {.IsBackground = True}
        _thread.Start()
    End Sub

    Public Sub Arreter()
        Try
            _listener.Stop()
            _listener.Close()
        Catch
        End Try
        If _thread IsNot Nothing Then _thread.Join(2000)
    End Sub

    ''' <summary>Makes a suite known by its id and its certificate (kept as suites\&lt;id&gt;.cer).</summary>
    Public Sub EnregistrerSuite(ByVal strId As String, ByVal certificat As X509Certificate2)
        SyncLock Etat
            Etat.Suites.RemoveAll(Function(s) s.Id = strId)
            Etat.Suites.Add(New SuiteServeur With {.Id = strId, .Certificat = Convert.ToBase64String(certificat.Export(X509ContentType.Cert)), .DateReference = Now.ToString(MessageTss.FORMAT_DATE)})
            File.WriteAllBytes(Path.Combine(Dossier, "suites", strId & ".cer"), certificat.Export(X509ContentType.Cert))
            Enregistrer()
        End SyncLock
    End Sub

    Public Sub AjouterSmartphone(ByVal smartphone As SmartphoneServeur)
        SyncLock Etat
            Etat.Smartphones.RemoveAll(Function(s) s.Id = smartphone.Id)
            Etat.Smartphones.Add(smartphone)
            Enregistrer()
        End SyncLock
    End Sub

    Public Sub AjouterValidation(ByVal validation As ValidationServeur)
        SyncLock Etat
            Etat.Validations.Add(validation)
            Enregistrer()
        End SyncLock
    End Sub

    Private Sub Enregistrer()
        Etat.Enregistrer(Path.Combine(Dossier, "etat.xml"))
    End Sub

    Private Sub Ecouter()
        While _listener.IsListening
            Dim ctx As HttpListenerContext
            Try
                ctx = _listener.GetContext()
            Catch
                Exit While
            End Try
            Try
                Dim strCorps As String
                Using lecteur As New StreamReader(ctx.Request.InputStream, Text.Encoding.UTF8)
                    strCorps = lecteur.ReadToEnd()
                End Using
                Dim octets As Byte() = Text.Encoding.UTF8.GetBytes(Repondre(strCorps))
                ctx.Response.ContentType = "text/xml; charset=utf-8"
                ctx.Response.ContentLength64 = octets.Length
                ctx.Response.OutputStream.Write(octets, 0, octets.Length)
                ctx.Response.Close()
            Catch
                Try
                    ctx.Response.Abort()
                Catch
                End Try
            End Try
        End While
    End Sub

    ''' <summary>The answer to a posted body.</summary>
    Public Function Repondre(ByVal strCorps As String) As String
        SyncLock Etat
            Dim racine As XElement
            Try
                racine = XDocument.Parse(strCorps.TrimStart(ChrW(&HFEFF))).Root
            Catch
                Return "ERR-MESSAGE.3"
            End Try
            If racine.Name.LocalName = "Statistiques" Then
                Garder(strCorps, New MessageRecu With {.Type = "STATISTIQUES"})
                Return "OK"
            End If
            If racine.Name.LocalName <> "Tss_Xml" Then Return "ERR-MESSAGE.3"

            Dim msg As MessageTss = MessageTss.Lire(racine)
            Dim suite As SuiteServeur = Etat.Suites.Find(Function(s) s.Id = msg.IdSuite)
            If suite Is Nothing Then Return "ERR-SUITE.1"
            Using cleSuite As RSA = New X509Certificate2(Convert.FromBase64String(suite.Certificat)).GetRSAPublicKey()
                If Not msg.Verifier(cleSuite) Then Return "ERR-SUITE.2"
            End Using

            Dim recu As New MessageRecu With {.Type = msg.Type, .IdSuite = suite.Id, .Action = msg.Action, .OrderId = msg.OrderId, .Destinataires = If(msg.Pieces.Count > 0, msg.Pieces(0).Destinataires, msg.IdSems)}
            Dim reponse As New MessageTss With {.Type = msg.Type, .IdSuite = suite.Id, .IdEmetteur = "TSS", .ReturnCode = "OK"}
            Try
                Select Case msg.Type
                    Case "USERS"
                        reponse.Pieces.Add(PieceTss.Depuis(If(msg.Synchro, ReponseSmartphones(suite), ReponseFlux(suite)), "REPONSE"))
                    Case "USERS_ORDER"
                        recu.Contenu = RecevoirFlux(suite, msg)
                    Case "USERS_ACK"
                        RecevoirAcquittement(suite, msg)
                    Case "GET_SYNC_DATES"
                        reponse.Pieces.Add(PieceTss.Depuis(ReponseDatesSynchro(suite), "REPONSE"))
                    Case "USERS_RELEVE"
                        recu.Contenu = RecevoirReleves(suite, msg)
                    Case "historique_msg_ota"
                        reponse.Pieces.Add(PieceTss.Depuis(New XElement("TssResponse"), "REPONSE"))
                    Case Else
                        Return "ERR-MESSAGE.4"
                End Select
            Catch
                Return "ERR-MESSAGE.3"
            End Try
            Garder(strCorps, recu)
            reponse.Signer(_cle)
            Return reponse.VersXml().ToString()
        End SyncLock
    End Function

    Private Sub Garder(ByVal strCorps As String, ByVal recu As MessageRecu)
        recu.Numero = Etat.Recus.Count + 1
        recu.Fichier = Path.Combine(Dossier, "recus", recu.Numero.ToString("0000") & "_" & recu.Type & ".xml")
        File.WriteAllText(recu.Fichier, strCorps, Text.Encoding.UTF8)
        Etat.Recus.Add(recu)
        Enregistrer()
    End Sub

    ''' <summary>The suite's smartphones and its reference date.</summary>
    Private Function ReponseSmartphones(ByVal suite As SuiteServeur) As XElement
        Return New XElement("TssResponse",
            New XElement("Smartphones", Etat.Smartphones.Where(Function(s) s.IdSuite = suite.Id).Select(Function(s) New XElement("MiniSmart",
                New XElement("Id_Valnotra", s.Id), New XElement("Profil_SE", s.Profil), New XElement("State", s.State), New XElement("Zip", If(s.Zip, "true", "false")),
                If(s.Commentaire Is Nothing, Nothing, New XElement("Commentaire", s.Commentaire))))),
            New XElement("Date_Reference", suite.DateReference))
    End Function

    ''' <summary>The dates up to which the suite's smartphones received their statements.</summary>
    Private Function ReponseDatesSynchro(ByVal suite As SuiteServeur) As XElement
        Dim dates As New List(Of XElement)
        For Each s As SmartphoneServeur In Etat.Smartphones.Where(Function(x) x.IdSuite = suite.Id)
            dates.Add(New XElement("DateSynchroReleve", New XElement("IdValnotra", s.Id), New XElement("DateReception", s.DateReception.ToString(MessageTss.FORMAT_DATE))))
        Next
        Return New XElement("TssResponse", New XElement("Dates_Synchros", dates))
    End Function

    ''' <summary>What the server knows of the suite's files, and the validations of its smartphones, each signed.</summary>
    Private Function ReponseFlux(ByVal suite As SuiteServeur) As XElement
        Dim validations As New List(Of XElement)
        For Each v As ValidationServeur In Etat.Validations.Where(Function(x) x.IdSuite = suite.Id)
            Dim m As New MessageTss With {.Type = "USERS_ACK", .IdSuite = suite.Id, .IdEmetteur = v.IdValnotra, .OrderId = v.Hashes, .Action = v.Action, .Timestamp = v.DateAction.ToString(MessageTss.FORMAT_DATE)}
            m.Signer(_cle)
            validations.Add(m.VersXml())
        Next
        Return New XElement("TssResponse",
            New XElement("Order_Ids", Etat.Ordres.Where(Function(o) o.IdSuite = suite.Id).Select(Function(o) New XElement("Order_Id",
                New XElement("Order_Id", o.Hash), New XElement("Id_Valnotra", o.IdValnotra), New XElement("Action", o.Action),
                If(o.SentBy Is Nothing, Nothing, New XElement("Sent_By", o.SentBy)), If(o.SentAt Is Nothing, Nothing, New XElement("Sent_At", o.SentAt)),
                If(o.SignedBy Is Nothing, Nothing, New XElement("Signed_By", o.SignedBy)), If(o.SignedAt Is Nothing, Nothing, New XElement("Signed_At", o.SignedAt))))),
            New XElement("tss_Xmls", validations))
    End Function

    ''' <summary>A file for smartphones: each gets it, pending validation. Gives the file's name.</summary>
    Private Function RecevoirFlux(ByVal suite As SuiteServeur, ByVal msg As MessageTss) As String
        Dim piece As PieceTss = msg.Pieces(0)
        Dim strNom As String = CStr(piece.Contenu().Element("Nom_Fichier"))
        For Each strId As String In If(piece.Destinataires, "").Split(";"c).Where(Function(s) s.Trim() <> "")
            Etat.Ordres.RemoveAll(Function(o) o.IdSuite = suite.Id AndAlso o.Hash = piece.OrderId AndAlso o.IdValnotra = strId)
            Etat.Ordres.Add(New OrdreServeur With {.IdSuite = suite.Id, .Hash = piece.OrderId, .IdValnotra = strId, .NomFichier = strNom})
        Next
        Return strNom
    End Function

    ''' <summary>What happened to a file: deleted (for some smartphones or all), validated or refused, sent, signed.</summary>
    Private Sub RecevoirAcquittement(ByVal suite As SuiteServeur, ByVal msg As MessageTss)
        Dim ordres As List(Of OrdreServeur) = Etat.Ordres.Where(Function(o) o.IdSuite = suite.Id AndAlso o.Hash = msg.OrderId).ToList()
        Select Case msg.Action
            Case "DELETED"
                Dim lstIds As String() = If(msg.IdSems, "").Split("|"c).Where(Function(s) s <> "").ToArray()
                Etat.Ordres.RemoveAll(Function(o) ordres.Contains(o) AndAlso (lstIds.Length = 0 OrElse lstIds.Contains(o.IdValnotra)))
            Case "ACCEPTED", "REFUSED"
                ordres.ForEach(Sub(o) o.Action = msg.Action)
                Etat.Validations.RemoveAll(Function(v) v.IdSuite = suite.Id AndAlso v.Hashes.Split("|"c).Contains(msg.OrderId))
            Case "SENT"
                ordres.ForEach(Sub(o)
                                   o.SentBy = msg.ProfilAction
                                   o.SentAt = msg.Timestamp
                               End Sub)
            Case "SIGNED"
                ordres.ForEach(Sub(o)
                                   o.SignedBy = String.Join(";", msg.Signatures.Select(Function(s) s(0)))
                                   o.SignedAt = String.Join(";", msg.Signatures.Select(Function(s) s(1)))
                               End Sub)
        End Select
    End Sub

    ''' <summary>Statements for smartphones: each has them from now. Gives the accounts.</summary>
    Private Function RecevoirReleves(ByVal suite As SuiteServeur, ByVal msg As MessageTss) As String
        Dim lstComptes As New List(Of String)
        For Each piece As PieceTss In msg.Pieces
            lstComptes.Add(CStr(piece.Contenu().Element("Dos_Code")))
            For Each strId As String In If(piece.Destinataires, "").Split(";"c)
                Dim smart As SmartphoneServeur = Etat.Smartphones.Find(Function(s) s.IdSuite = suite.Id AndAlso s.Id = strId)
                If smart IsNot Nothing Then smart.DateReception = Now
            Next
        Next
        Return String.Join(";", lstComptes)
    End Function

End Class
