' Stand-in for the older rating service (010's CofaceRating1, for the accounts without an
' Ellisphere contract): a small HTTP server on 127.0.0.1 answering the signed GETs that 010 sends
' to RalreRex.ini [CofaceRating] URL + "/sda/requetes/<page>.asp", in the service's XML (a REPONSE
' with its code CS_RET, the companies as CS_SOCIETE rows), from what the test gives it:
' - Comptes: the accounts, login (COS) -> password;
' - Societes: the companies, one a line "SIREN;raison sociale;adresse;code postal;ville;téléphone;
'   mail;code NAF;activité;cote;cote précédente" (Entreprises.txt's form); their number (NSCRL) is
'   their SIREN.
' Every request is signed: K is the MD5 (lowercase hex, of the UTF-8 text) of
' "SOC=..&COS=..&COC=..&J=..&H=.." followed by the account's password and "ServeurSda"; an unknown
' login or a wrong K is refused with CS_RET (C_RET for gestion_siren) "01".
' - infos.asp: by siren or nscrl, the company's report (REPONSE: identity and cote, CS_COTATION: its
'   earlier cotes); by raisoc (cpos, ville), the companies whose name holds it, as CS_SOCIETE rows.
' - gestion_siren.asp: insertsoc/supprsoc=oui adds/removes the nscrl in the account's portfolio.
' - liste_siren.asp: the account's portfolio as CS_SOCIETE rows.
' - LecSocBAL.asp: the portfolio's companies changed since dlecbal (none: the cotes here don't
'   change); SuppSocBAL.asp empties that mailbox.
Public Class ServeurCoface
    Implements IDisposable

    Private ReadOnly Ecoute As New HttpListener()
    Private ReadOnly Portefeuilles As New Dictionary(Of String, List(Of String))

    Public ReadOnly Port As Integer
    ''' <summary>The accounts: login -> password.</summary>
    Public ReadOnly Comptes As New Dictionary(Of String, String)
    ''' <summary>The companies (see the top of the file).</summary>
    Public ReadOnly Societes As New List(Of String)

    ''' <param name="port">0 takes a free port.</param>
    Public Sub New(ByVal port As Integer)
        If port = 0 Then
            Dim libre As New TcpListener(IPAddress.Loopback, 0)
            libre.Start()
            port = CType(libre.LocalEndpoint, IPEndPoint).Port
            libre.Stop()
        End If
        Me.Port = port
        Ecoute.Prefixes.Add(Adresse & "/")
    End Sub

    ''' <summary>The address to give as RalreRex.ini [CofaceRating] URL (no ending "/": the code adds "/sda/...").</summary>
    Public ReadOnly Property Adresse As String
        Get
            Return "http://127.0.0.1:" & Port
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
        Catch ex As ObjectDisposedException
        Catch ex As InvalidOperationException
        End Try
    End Sub

    Private Sub Servir(ByVal contexte As HttpListenerContext)
        Dim q As Specialized.NameValueCollection = contexte.Request.QueryString
        Dim strPage As String = contexte.Request.Url.AbsolutePath
        strPage = strPage.Substring(strPage.LastIndexOf("/"c) + 1).ToLowerInvariant()
        Dim strRet As String = If(strPage = "gestion_siren.asp", "C_RET", "CS_RET")
        Dim reponse As New XElement("RESULTAT")
        Dim strMotDePasse As String = Nothing
        SyncLock Comptes
            Comptes.TryGetValue(If(q("COS"), ""), strMotDePasse)
        End SyncLock
        Dim strSigne As String = "SOC=" & q("SOC") & "&COS=" & q("COS") & "&COC=" & q("COC") & "&J=" & q("J") & "&H=" & q("H") & strMotDePasse & "ServeurSda"
        If strMotDePasse Is Nothing OrElse q("K") <> Signature(strSigne) Then
            reponse.Add(New XElement("REPONSE", New XElement(strRet, "01"), New XElement("CS_LIBRET", "Identification refusée")))
            Envoyer(contexte, reponse)
            Return
        End If
        Dim strCompte As String = q("COS")
        SyncLock Portefeuilles
            If Not Portefeuilles.ContainsKey(strCompte) Then Portefeuilles(strCompte) = New List(Of String)
        End SyncLock
        Select Case strPage
            Case "infos.asp"
                Dim strNumero As String = If(q("siren"), If(q("nscrl"), ""))
                If strNumero = "" AndAlso q("raisoc") IsNot Nothing Then
                    Dim strNom As String = q("raisoc").ToUpperInvariant()
                    Dim strCP As String = If(q("cpos"), "")
                    Dim strVille As String = If(q("ville"), "").ToUpperInvariant()
                    reponse.Add(Ok(strRet), Entreprises().Where(Function(c) strNom <> "" AndAlso c(1).ToUpperInvariant().Contains(strNom) AndAlso
                                    (strCP = "" OrElse c(3) = strCP) AndAlso (strVille = "" OrElse c(4).ToUpperInvariant() = strVille)).Select(AddressOf Societe))
                Else
                    Dim e As String() = Entreprise(strNumero)
                    If e Is Nothing Then
                        reponse.Add(New XElement("REPONSE", New XElement(strRet, "01"), New XElement("CS_LIBRET", "Société inconnue")))
                    Else
                        reponse.Add(Rapport(e))
                        ' The earlier cotes, the latest last (the current one when there is none).
                        Dim blnPrecedente As Boolean = e(10) <> ""
                        reponse.Add(New XElement("CS_COTATION", New XElement("CS_DATCOT", If(blnPrecedente, Date.Today.AddYears(-1), Date.Today).ToString("ddMMyyyy")),
                                                 New XElement("CS_COTEXP", If(blnPrecedente, e(10), e(9)))))
                    End If
                End If
            Case "gestion_siren.asp"
                SyncLock Portefeuilles
                    Dim liste As List(Of String) = Portefeuilles(strCompte)
                    If q("supprsoc") = "oui" Then liste.Remove(q("nscrl"))
                    If q("insertsoc") = "oui" AndAlso Entreprise(q("nscrl")) IsNot Nothing AndAlso Not liste.Contains(q("nscrl")) Then liste.Add(q("nscrl"))
                End SyncLock
                reponse.Add(Ok(strRet))
            Case "liste_siren.asp"
                Dim lst As List(Of String)
                SyncLock Portefeuilles
                    lst = Portefeuilles(strCompte).ToList()
                End SyncLock
                reponse.Add(Ok(strRet), lst.Select(AddressOf Entreprise).Where(Function(e) e IsNot Nothing).Select(AddressOf Societe))
            Case "lecsocbal.asp", "suppsocbal.asp"
                reponse.Add(Ok(strRet))
            Case Else
                contexte.Response.StatusCode = 404
                contexte.Response.Close()
                Return
        End Select
        Envoyer(contexte, reponse)
    End Sub

    ''' <summary>The protocol's K: MD5 of the UTF-8 text, lowercase hex.</summary>
    Private Shared Function Signature(ByVal strTexte As String) As String
        Using md5 As Security.Cryptography.MD5 = Security.Cryptography.MD5.Create()
            Return String.Concat(md5.ComputeHash(Encoding.UTF8.GetBytes(strTexte)).Select(Function(b) b.ToString("x2")))
        End Using
    End Function

    Private Function Entreprises() As List(Of String())
        SyncLock Societes
            Return Societes.Select(Function(l) (l & ";;;;;;;;;;").Split(";"c)).Where(Function(c) c(0) <> "").ToList()
        End SyncLock
    End Function

    Private Function Entreprise(ByVal strSiren As String) As String()
        Return Entreprises().FirstOrDefault(Function(c) c(0) = Trim(strSiren))
    End Function

    Private Shared Function Ok(ByVal strRet As String) As XElement
        Return New XElement("REPONSE", New XElement(strRet, "00"))
    End Function

    Private Shared Function Societe(ByVal e As String()) As XElement
        Return New XElement("CS_SOCIETE", New XElement("CS_NSCRL", e(0)), New XElement("CS_SIREN", e(0)), New XElement("CS_RAISOC", e(1)),
                            New XElement("CS_SIGLE", ""), New XElement("CS_ADR", e(2)), New XElement("CS_CPOS", e(3)), New XElement("CS_VILLE", e(4)),
                            New XElement("CS_PAYS", "FR"), New XElement("CS_TEL", e(5)), New XElement("CS_FAX", ""), New XElement("CS_EMAIL", e(6)),
                            New XElement("CS_URL", ""), New XElement("CS_CNAF", e(7)), New XElement("CS_LACT", e(8)), New XElement("CS_ISIN", ""))
    End Function

    Private Shared Function Rapport(ByVal e As String()) As XElement
        Return New XElement("REPONSE", New XElement("CS_RET", "00"), New XElement("CS_NSCRL", e(0)), New XElement("CS_SIREN", e(0)),
                            New XElement("CS_RAISOC1", e(1)), New XElement("CS_RAISOC2", ""), New XElement("CS_ADR1", e(2)), New XElement("CS_ADR2", ""),
                            New XElement("CS_CPOS", e(3)), New XElement("CS_VILLE", e(4)), New XElement("CS_TEL", e(5)), New XElement("CS_ADRMAIL", e(6)),
                            New XElement("CS_COTEXP", e(9)))
    End Function

    Private Shared Sub Envoyer(ByVal contexte As HttpListenerContext, ByVal reponse As XElement)
        Dim octets As Byte() = Encoding.UTF8.GetBytes("<?xml version=""1.0"" encoding=""utf-8""?>" & reponse.ToString(SaveOptions.DisableFormatting))
        contexte.Response.ContentType = "text/xml; charset=utf-8"
        contexte.Response.ContentLength64 = octets.Length
        contexte.Response.OutputStream.Write(octets, 0, octets.Length)
        contexte.Response.Close()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Ecoute.Close()
    End Sub

End Class
