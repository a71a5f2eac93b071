' Stand-in for the bank's telemaintenance server (bpeuro.ini [TELEMAINTENANCE] ServeurWeb, whose
' pages TurboMaintenance calls): a small HTTP server on 127.0.0.1 that answers the four pages as
' the program reads them, and keeps the files it is sent in a folder.
' - controle_intervention.php?num_serie=&type=ENVOI|RECEPTION&version= : the customer's open case.
'   ENVOI: "OK::<number>" while the case waits for the bases, "EN_COURS" once they came.
'   RECEPTION: "EN_ATTENTE_BASES" while the case waits for the bases, "REPARATION_BANQUE" while
'   the bank repairs them, "OK::<number>" once the repaired archive waits. Without an open case:
'   "AUCUNE_INTERVENTION".
' - upload.php (POST "Filename=<base64>&File=<base64>", the program's "+" sent as "-"): keeps the
'   file, named <serial><number>.cry, under its case's number (<number>.cry). "CODE=0" when kept,
'   "CODE=1" when larger than TailleMaximale, "CODE=2" when no case waiting for bases has that name.
' - confirmation_fichier.php?fin_fichier=OK&numero_intervention=&type=ENVOI|RECEPTION: ENVOI moves a
'   case whose file came on to the bank's repair, RECEPTION closes a case whose repaired archive
'   waited; "OKFINFICHIER", or "ERREUR" when the case is not at that step.
' - download.php?num_serie=&num_intervention=: the repaired archive of the case (<number>.repare.cry),
'   404 when there is none.
' The bank's side, which the program never calls, is there for the people who try it:
' /banque/ouvrir_intervention?num_serie= opens a case (answers its number), and
' /banque/bases_reparees?numero_intervention= puts the repaired archive back: the body of a POST
' (encrypted by the bank as the program expects), or else the file the customer sent, unchanged
' (once it came).
' The cases are kept in memory; each request is written on the console.
Public Class Serveur
    Implements IDisposable

    Private ReadOnly Ecoute As New HttpListener()
    Private ReadOnly Dossier As String
    Private ReadOnly Interventions As New List(Of Intervention)
    Private DernierNumero As Integer = 10000

    ''' <summary>The largest file that upload.php takes (bytes).</summary>
    Public TailleMaximale As Long = 200L * 1024 * 1024

    Public ReadOnly Port As Integer

    ''' <param name="port">0 takes a free port (see Port).</param>
    ''' <param name="dossier">The folder of the files sent and of the repaired archives.</param>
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

    ''' <summary>The address to give as ServeurWeb ("http://127.0.0.1:port/").</summary>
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

    ''' <summary>The bank opens a case for a serial number; returns its number (five digits: the
    ''' program makes its AES key of its key start followed by this number).</summary>
    Public Function OuvrirIntervention(ByVal NumSerie As String) As String
        SyncLock Interventions
            DernierNumero += 1
            Interventions.Add(New Intervention(CStr(DernierNumero), NumSerie))
            Return CStr(DernierNumero)
        End SyncLock
    End Function

    ''' <summary>The bank puts the repaired (or updated) archive of an open case back: the given
    ''' bytes, or else the file that the customer sent. False when there is nothing to put back.</summary>
    Public Function BasesReparees(ByVal Numero As String, Optional ByVal Archive As Byte() = Nothing) As Boolean
        SyncLock Interventions
            Dim cas As Intervention = Chercher(Numero)
            If cas Is Nothing OrElse cas.Etape = Intervention.Etapes.Terminee Then Return False
            If Archive Is Nothing Then
                If cas.Etape <> Intervention.Etapes.ReparationBanque Then Return False
                Archive = File.ReadAllBytes(Fichier(Numero, ".cry"))
            End If
            File.WriteAllBytes(Fichier(Numero, ".repare.cry"), Archive)
            cas.Etape = Intervention.Etapes.BasesReparees
            Return True
        End SyncLock
    End Function

    ''' <summary>The step a case has reached; Nothing for an unknown number.</summary>
    Public Function Etape(ByVal Numero As String) As Intervention.Etapes?
        SyncLock Interventions
            Dim cas As Intervention = Chercher(Numero)
            Return If(cas Is Nothing, Nothing, CType(cas.Etape, Intervention.Etapes?))
        End SyncLock
    End Function

    ''' <summary>The file kept for a case: ".cry" for the one sent, ".repare.cry" for the repaired one.</summary>
    Public Function Fichier(ByVal Numero As String, ByVal Extension As String) As String
        Return Path.Combine(Dossier, Numero & Extension)
    End Function

    Private Function Chercher(ByVal Numero As String) As Intervention
        Return Interventions.Find(Function(i) i.Numero = Numero)
    End Function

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
        Console.WriteLine(requete.HttpMethod & " " & requete.Url.PathAndQuery)
        Dim q As Specialized.NameValueCollection = requete.QueryString
        Try
            Select Case requete.Url.AbsolutePath.ToLowerInvariant()
                Case "/controle_intervention.php"
                    Repondre(contexte, ControleIntervention(q("num_serie"), q("type")))
                Case "/upload.php"
                    Dim corps As String
                    Using lecteur As New StreamReader(requete.InputStream, Encoding.ASCII)
                        corps = lecteur.ReadToEnd()
                    End Using
                    Repondre(contexte, Reception(corps))
                Case "/confirmation_fichier.php"
                    Repondre(contexte, Confirmation(q("numero_intervention"), q("type"), q("fin_fichier")))
                Case "/download.php"
                    Dim archive As String = ArchiveReparee(q("num_serie"), q("num_intervention"))
                    If archive Is Nothing Then
                        Repondre(contexte, "Fichier introuvable", 404)
                    Else
                        Envoyer(contexte, File.ReadAllBytes(archive), "application/octet-stream")
                    End If
                Case "/banque/ouvrir_intervention"
                    Repondre(contexte, OuvrirIntervention(q("num_serie")))
                Case "/banque/bases_reparees"
                    Dim archive As Byte() = Nothing
                    If requete.HttpMethod = "POST" Then
                        Using memoire As New MemoryStream()
                            requete.InputStream.CopyTo(memoire)
                            archive = memoire.ToArray()
                        End Using
                    End If
                    Repondre(contexte, If(BasesReparees(q("numero_intervention"), archive), "OK", "ERREUR"))
                Case Else
                    Repondre(contexte, "Page introuvable", 404)
            End Select
        Catch ex As Exception
            Console.WriteLine("  " & ex.Message)
            Try
                Repondre(contexte, ex.Message, 500)
            Catch
            End Try
        End Try
    End Sub

    Private Function ControleIntervention(ByVal NumSerie As String, ByVal Type As String) As String
        SyncLock Interventions
            Dim cas As Intervention = Interventions.FindLast(Function(i) i.NumSerie = NumSerie AndAlso i.Etape <> Intervention.Etapes.Terminee)
            If cas Is Nothing Then Return "AUCUNE_INTERVENTION"
            If Type = "ENVOI" Then
                Return If(cas.Etape = Intervention.Etapes.EnAttenteBases, "OK::" & cas.Numero, "EN_COURS")
            End If
            Select Case cas.Etape
                Case Intervention.Etapes.EnAttenteBases
                    Return "EN_ATTENTE_BASES"
                Case Intervention.Etapes.ReparationBanque
                    Return "REPARATION_BANQUE"
                Case Else
                    Return "OK::" & cas.Numero
            End Select
        End SyncLock
    End Function

    ' The form sent by upload.php: Filename and File in base64, where the program sends "-" for "+".
    Private Function Reception(ByVal Corps As String) As String
        Dim champs As New Dictionary(Of String, String)
        For Each champ As String In Corps.Split("&"c)
            Dim i As Integer = champ.IndexOf("="c)
            If i > 0 Then champs(champ.Substring(0, i)) = champ.Substring(i + 1).Replace("-", "+")
        Next
        If Not champs.ContainsKey("Filename") OrElse Not champs.ContainsKey("File") Then Return "CODE=2"
        Dim nom As String = Encoding.UTF8.GetString(Convert.FromBase64String(champs("Filename")))
        Dim contenu As Byte() = Convert.FromBase64String(champs("File"))
        If contenu.Length > TailleMaximale Then Return "CODE=1"
        SyncLock Interventions
            Dim cas As Intervention = Interventions.Find(Function(i) i.Etape = Intervention.Etapes.EnAttenteBases AndAlso String.Equals(i.NomFichierEnvoye, nom, StringComparison.OrdinalIgnoreCase))
            If cas Is Nothing Then Return "CODE=2"
            File.WriteAllBytes(Fichier(cas.Numero, ".cry"), contenu)
        End SyncLock
        Return "CODE=0"
    End Function

    Private Function Confirmation(ByVal Numero As String, ByVal Type As String, ByVal FinFichier As String) As String
        SyncLock Interventions
            Dim cas As Intervention = Chercher(Numero)
            If cas Is Nothing OrElse FinFichier <> "OK" Then Return "ERREUR"
            If Type = "ENVOI" AndAlso cas.Etape = Intervention.Etapes.EnAttenteBases AndAlso File.Exists(Fichier(Numero, ".cry")) Then
                cas.Etape = Intervention.Etapes.ReparationBanque
            ElseIf Type = "RECEPTION" AndAlso cas.Etape = Intervention.Etapes.BasesReparees Then
                cas.Etape = Intervention.Etapes.Terminee
            Else
                Return "ERREUR"
            End If
            Return "OKFINFICHIER"
        End SyncLock
    End Function

    Private Function ArchiveReparee(ByVal NumSerie As String, ByVal Numero As String) As String
        SyncLock Interventions
            Dim cas As Intervention = Chercher(Numero)
            If cas Is Nothing OrElse cas.NumSerie <> NumSerie OrElse cas.Etape <> Intervention.Etapes.BasesReparees Then Return Nothing
            Return Fichier(Numero, ".repare.cry")
        End SyncLock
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
