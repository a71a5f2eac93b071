' Wraps HttpWebRequest for the update workflow: it fetches short text replies from the update
' server, picks a download host, measures and downloads the update archives with progress
' reporting, and posts a file as multipart form data. Text calls go through OpenUrl, which catches
' request errors and returns a message starting with "Erreur Internet", so callers test for that
' prefix or for an expected reply format. Get_Liste_Version_Fichier writes Liste_MAJ.XML and
' Get_ServeurTelechargement sets ServeurWebTelechargement; RecupTailleFichiersATelecharger reads
' both, so both must run first. ActivationTLS sets the process-wide protocol list once, guarded by
' a module flag.
Imports System.Net
Imports System.IO
Imports System.Xml
Imports System.Text
Imports Microsoft.Win32
Imports DevExpress.XtraEditors

Module Internet

    Public LoginProxy As String
    Public PasswordProxy As String
    ''' <summary>
    ''' Set once ActivationTLS has assigned the protocol list, so later calls skip that assignment;
    ''' the certificate-callback check that follows it is not guarded by this flag.
    ''' </summary>
    Dim IsActivationTLSDone As Boolean = False

    '----------------------------------------------------
    ' OpenUrl
    ' Retourne la page demandée, sous forme de 'String'
    '----------------------------------------------------

    Public Function OpenUrl(ByVal strURL As String) As String

        ' Bytes arrive into this buffer in chunks of at most 1000 (ReDim 999 gives indexes 0 to
        ' 999) and are appended to Webpage one character per byte through Chr, so the reply is
        ' built as text without a separate decoding step.
        Dim byData() As Byte
        Dim Webpage As String
        Dim objHttpRequest As HttpWebRequest
        Dim objHttpResponse As HttpWebResponse = Nothing
        Dim objStream As Stream = Nothing
        Dim byteLoaded As Integer
        Dim n As Integer

        ReDim byData(999)
        Webpage = ""

        ' Called before every request so the TLS protocol set and the optional certificate
        ' callback are in place even if no earlier call made them.
        ActivationTLS()

        Call Ecrit_Log("--> " & strURL)

        Try
            objHttpRequest = DirectCast(HttpWebRequest.Create(strURL), HttpWebRequest)
            ' Timeout is in milliseconds; the INI value is converted implicitly to Integer, and
            ' the default 120000 gives a two-minute limit.
            objHttpRequest.Timeout = LireFichierINI(inifile, "INTERNET", "TIMEOUT", "120000")
            objHttpRequest.Headers.Set("Cache-Control", "no-cache")

            objHttpResponse = DirectCast(objHttpRequest.GetResponse(), HttpWebResponse)
            objStream = objHttpRequest.GetResponse.GetResponseStream
            ' Read returns 0 only at the end of the stream, which ends the loop; a 2500-byte reply
            ' takes reads of 1000, 1000, 500 and a final 0.
            Do
                byteLoaded = objStream.Read(byData, 0, 1000)
                For n = 0 To byteLoaded - 1
                    Webpage = Webpage & Chr(byData(n))
                Next

                ' DoEvents lets the window process its messages between chunks, because the
                ' download runs synchronously on the calling thread.
                Application.DoEvents()
            Loop While (Not byteLoaded = 0)
            objStream.Close()
            objHttpResponse.Close()

            byData = Nothing
            objHttpRequest = Nothing
            objHttpResponse = Nothing
            objStream = Nothing

            Call Ecrit_Log("OK " & strURL & " " & Webpage)

        Catch exp As System.Net.WebException
            ' The status code is found by searching the exception message text: 407 yields the
            ' proxy-settings message, 404 the page-not-found message, and anything else carries
            ' the raw message; each text starts with "Erreur Internet", which
            ' Get_Liste_Version_Fichier tests for.
            If InStr(exp.Message, "407") <> 0 Then
                Call Ecrit_Log("OpenUrl WebException : " & exp.Message)
                Return "Erreur Internet : Connexion impossible vers le serveur. " & vbCrLf & "Veuillez vérifier vos paramètres proxy."
            ElseIf InStr(exp.Message, "404") <> 0 Then
                Call Ecrit_Log("OpenUrl WebException : " & exp.Message)
                Return ("Erreur Internet : La page demandée est introuvable. Veuillez vérifier votre connexion Internet.")
            Else
                Call Ecrit_Log("OpenUrl WebException : " & exp.Message)
                Return ("Erreur Internet : Connexion impossible vers le serveur. " & vbCrLf & vbCrLf & "Message d'erreur : " & vbCrLf & exp.Message)
            End If
        Catch exp As Exception
            Call Ecrit_Log("Download URL Exception : " & exp.Message)
            Return ("Erreur Internet : Connexion impossible vers le serveur. " & vbCrLf & vbCrLf & "Message d'erreur : " & vbCrLf & exp.Message)
        Finally
            If objStream IsNot Nothing Then objStream.Close()
            If objHttpResponse IsNot Nothing Then objHttpResponse.Close()
        End Try
        Call Ecrit_Log("<-- " & Webpage)
        Return Webpage

    End Function

    ''' <summary>
    ''' Sums the Content-Length of each archive listed in Liste_MAJ.XML that ControleMAJ reports as
    ''' needing an update and TestDejaEnCache reports as not cached, opening one request per archive
    ''' on ServeurWebTelechargement without reading its body. Returns 0 on any WebException and -1
    ''' on any other exception caught inside the Try, discarding the partial sum in both cases.
    ''' </summary>
    Public Function RecupTailleFichiersATelecharger() As Integer

        Dim TailleTotaleFichiers As Integer = 0
        Dim objHttpRequest As HttpWebRequest
        Dim objHttpResponse As HttpWebResponse

        Dim ds As New DataSet
        Dim nomfichier As String = ""

        Dim MajNecessaire As Boolean
        Dim i As Integer

        ' Reading the XML happens outside the Try, so a missing or malformed Liste_MAJ.XML throws
        ' to the caller instead of returning -1.
        ds.ReadXml(Application.StartupPath & "\Liste_MAJ.XML")

        Try

            If ds.Tables.Count > 0 Then

                ' When blInstall_donnees or blTelech_donnees is set, only rows 0 to 2 are checked;
                ' otherwise every row is. With 10 rows and neither flag, i runs from 0 to 9; with
                ' either flag it runs from 0 to 2.
                For i = 0 To CInt(IIf(blInstall_donnees OrElse blTelech_donnees, 2, ds.Tables(0).Rows.Count - 1))

                    Dim dr As DataRow = ds.Tables(0).Rows(i)

                    MajNecessaire = ControleMAJ(CType(dr("Nom"), String), CType(dr("Version"), String), CType(dr("Date_Modification"), Date))
                    If MajNecessaire Then
                        If Not TestDejaEnCache(CType(dr("Nom"), String), CType(dr("Version"), String), CType(dr("Date_Modification"), Date)) Then
                            ' Il faut mettre à jour...
                            nomfichier = dr("Nom") & ".zip"

                            objHttpRequest = DirectCast(HttpWebRequest.Create(ServeurWebTelechargement & nomfichier), HttpWebRequest)
                            ' The default 1800000 ms is thirty minutes, far longer than the two
                            ' minutes OpenUrl uses for text replies.
                            objHttpRequest.Timeout = LireFichierINI(inifile, "INTERNET", "TIMEOUT", "1800000")
                            objHttpRequest.Headers.Set("Cache-Control", "no-cache")
                            ' With Credentials and PreAuthenticate set, later requests to the same
                            ' URI send authorization without waiting for a challenge.
                            objHttpRequest.Credentials = New NetworkCredential("<USER>", "<PASSWORD>")
                            objHttpRequest.PreAuthenticate = True
                            objHttpRequest.AllowAutoRedirect = True
                            objHttpResponse = DirectCast(objHttpRequest.GetResponse(), HttpWebResponse)

                            ' Only the headers are needed for the size; closing the response
                            ' without reading the body releases the connection for the next
                            ' archive.
                            TailleTotaleFichiers += CInt(objHttpResponse.ContentLength)
                            objHttpResponse.Close()
                        End If
                    End If
                    dr = Nothing
                Next
            End If

        Catch exp As System.Net.WebException
            ' Every WebException branch logs and returns 0 alike, whichever status code the
            ' message contains.
            If InStr(exp.Message, "407") <> 0 Then
                Call Ecrit_Log("Download URL WebException : " & exp.Message)
                Return 0
            ElseIf InStr(exp.Message, "401") <> 0 Then
                Call Ecrit_Log("Download URL WebException : " & exp.Message)
                Return 0
            ElseIf InStr(exp.Message, "404") <> 0 Then
                Call Ecrit_Log("Download URL WebException : " & exp.Message)
                Return 0
            Else
                Call Ecrit_Log("Download URL WebException : " & exp.Message)
                Return 0
            End If

        Catch exp As Exception
            ' Returning -1 separates non-network failures, such as a missing column or an
            ' unconvertible date in a row, from network failures, which return 0.
            Call Ecrit_Log("Download URL Exception : " & exp.Message)
            Return -1
        End Try

        Return TailleTotaleFichiers

    End Function

    ''' <summary>
    ''' Streams sURL into Filename, deleting any existing file first, and reports progress to
    ''' FormMiseAjour's background worker through the shared
    ''' clsDonneesUtilisateurAAfficherFrmMiseAJour object. Returns True only when the read loop
    ''' reaches end of stream; a WebException, any other exception or a user interruption returns
    ''' False.
    ''' </summary>
    Public Function DownloadUrl(ByVal sURL As String, ByVal Filename As String) As Boolean

        Dim blnDownloadURL As Boolean = False

        If File.Exists(Filename) Then
            File.Delete(Filename)
        End If

        Dim objHttpRequest As HttpWebRequest
        Dim objHttpResponse As HttpWebResponse = Nothing
        Dim objStream As Stream = Nothing
        ' The output file is created before the Try, so a failure to create it throws to the
        ' caller rather than returning False.
        Dim objStreamToWrite As New FileStream(Filename, FileMode.Create)
        Dim byData() As Byte
        Dim byteLoaded As Double = 0
        Dim VitesseTransfert As Double

        ReDim byData(999)

        Call Ecrit_Log(sURL)

        Try

            ' Reporting progress 0 with the bar enabled lets the form show the bar before the
            ' connection opens.
            clsDonneesUtilisateurAAfficherFrmMiseAJour.EnableProgressBar1 = True
            FormMiseAjour.BgwReception.ReportProgress(0, clsDonneesUtilisateurAAfficherFrmMiseAJour)

            objHttpRequest = DirectCast(HttpWebRequest.Create(sURL), HttpWebRequest)
            objHttpRequest.Timeout = LireFichierINI(inifile, "INTERNET", "TIMEOUT", "1800000")
            objHttpRequest.Headers.Set("Cache-Control", "no-cache")
            objHttpRequest.Credentials = New NetworkCredential("<USER>", "<PASSWORD>")
            objHttpRequest.PreAuthenticate = True
            objHttpRequest.AllowAutoRedirect = True
            objHttpResponse = DirectCast(objHttpRequest.GetResponse(), HttpWebResponse)

            objStream = objHttpRequest.GetResponse.GetResponseStream

            Dim total As Long
            Dim nbrecut As Long
            Dim pourcentage As Integer

            total = objHttpResponse.ContentLength
            nbrecut = 0
            pourcentage = 0

            ' The size is shown in units of 1000 bytes truncated by Int: 2,345,678 bytes displays
            ' as 2345Ko.
            clsDonneesUtilisateurAAfficherFrmMiseAJour.TextLblTailleFichier = "Taille du fichier : " & Int(objHttpResponse.ContentLength / 1000) & "Ko"
            clsDonneesUtilisateurAAfficherFrmMiseAJour.EnableProgressBar1 = True
            FormMiseAjour.BgwReception.ReportProgress(pourcentage, clsDonneesUtilisateurAAfficherFrmMiseAJour)

            Do
                ' Interruption_Utilisateur is polled before each chunk; the thrown exception lands
                ' in the generic catch, which logs it and returns False.
                If Interruption_Utilisateur Then Throw New Exception("Interruption utilisateur")
                byteLoaded = objStream.Read(byData, 0, 1000)
                ' byteRecuperes and byteTotal are not local, so the SILENT-mode tooltip shows
                ' progress relative to byteTotal rather than to this file: with byteTotal
                ' 4,000,000 and 1,000,000 received it reads 25.00%.
                byteRecuperes += byteLoaded
                If Mode = "SILENT" Then
                    VitesseTransfert = byteRecuperes * 100 / byteTotal
                    FormMiseAjour.MAJTooltips("Mise à jour : téléchargement en cours." & vbCrLf & Format(VitesseTransfert, "###0.00") & "%")
                End If
                ' Only byteLoaded bytes are written, so the short last chunk does not copy
                ' leftover buffer contents.
                objStreamToWrite.Write(byData, 0, byteLoaded)

                nbrecut += byteLoaded

                ' This file's percentage: 2500 of 10000 bytes gives CInt(25.0) = 25; if more bytes
                ' arrive than Content-Length announced, it is capped at 100.
                If nbrecut > total Then
                    pourcentage = 100
                Else
                    pourcentage = CInt((nbrecut / total) * 100)
                End If

                FormMiseAjour.BgwReception.ReportProgress(pourcentage, clsDonneesUtilisateurAAfficherFrmMiseAJour)
                Application.DoEvents()
            Loop While Not byteLoaded = 0

            ' Set only after the loop ends normally, so any exception leaves the result False.
            blnDownloadURL = True

            clsDonneesUtilisateurAAfficherFrmMiseAJour.EnableProgressBar1 = False
            FormMiseAjour.BgwReception.ReportProgress(pourcentage, clsDonneesUtilisateurAAfficherFrmMiseAJour)

            objStream.Close()
            objStreamToWrite.Close()

            byData = Nothing
            objHttpRequest = Nothing
            objStream = Nothing
            objStreamToWrite = Nothing

        Catch exp As System.Net.WebException
            ' Every WebException branch logs and returns False alike, whichever status code the
            ' message contains.
            If InStr(exp.Message, "407") <> 0 Then
                Call Ecrit_Log("Download URL WebException : " & exp.Message)
                Return False
            ElseIf InStr(exp.Message, "401") <> 0 Then
                Call Ecrit_Log("Download URL WebException : " & exp.Message)
                Return False
            ElseIf InStr(exp.Message, "404") <> 0 Then
                Call Ecrit_Log("Download URL WebException : " & exp.Message)
                Return False
            Else
                Call Ecrit_Log("Download URL WebException : " & exp.Message)
                Return False
            End If
        Catch exp As Exception

            Call Ecrit_Log("Download URL Exception : " & exp.Message)
            Return False
        Finally
            If objStream IsNot Nothing Then objStream.Close()
            If objHttpResponse IsNot Nothing Then objHttpResponse.Close()
            If objStreamToWrite IsNot Nothing Then objStreamToWrite.Close()
        End Try

        clsDonneesUtilisateurAAfficherFrmMiseAJour.EnableProgressBar1 = False
        FormMiseAjour.BgwReception.ReportProgress(100, clsDonneesUtilisateurAAfficherFrmMiseAJour)

        Return blnDownloadURL

    End Function


    '-------------------------------------------------------------------
    ' Get_ServeurTelechargement
    '-------------------------------------------------------------------

    Public Function Get_ServeurTelechargement(Optional ByVal Mode As String = "") As Boolean

        Try
            Dim StrTempo As String

            ' A reply of the form OK::host sets ServeurWebTelechargement to host; any other reply,
            ' including an empty host, extra "::" fields or an OpenUrl error text, falls back to
            ' ServeurWeb. So True comes back whatever the server says, and False only when an
            ' exception escapes.
            StrTempo = OpenUrl(ServeurWeb & "file_attente.php?" & _
                        "&numero_serie=" & Numero_Serie & "" & _
                        "&type_suite=SEV2" & _
                        "&modemanuel=true")

            Dim MonTexte() As String = Split(StrTempo, "::")

            If MonTexte(0) = "OK" Then
                If MonTexte.Length = 2 Then
                    If MonTexte(1) <> "" Then
                        ServeurWebTelechargement = MonTexte(1)
                        Return True
                    Else
                        ServeurWebTelechargement = ServeurWeb
                        Return True
                    End If
                Else
                    ServeurWebTelechargement = ServeurWeb
                    Return True
                End If
            Else
                ServeurWebTelechargement = ServeurWeb
                Return True
            End If

        Catch ex As Exception
            Return False
        End Try

    End Function

    '----------------------------------------------------
    ' UploadFile
    ' Envoie un fichier sur un serveur web
    ' Arguments :
    '      - DestURL : URL de destination
    '      - FileName : nom du fichier à envoyer
    '      - FieldName : nom du champs de type File (Par défaut 'file')
    '----------------------------------------------------

    Public Function UploadFile(ByVal DestURL As String, ByVal FileName As String, Optional ByVal FieldName As String = "file") As String

        Try

            Dim dataRet As String
            dataRet = ""

            ' envoi le fichier vers le serveur
            Dim strpostdata As String
            Dim bytes() As Byte
            ReDim bytes(999)
            ' The file is decoded with the Default code page here, and the whole body is encoded
            ' back with Default before sending, so the same code page is used in both directions.
            strpostdata = FileToString(FileName)
            ' Parts are delimited by a boundary line and closed by that line followed by "--", as
            ' multipart/form-data requires; these body lines must equal the Content-Type boundary
            ' with two extra leading dashes.
            strpostdata = "-----------------------------0123456789012" & vbCrLf & _
            "Content-Disposition: form-data; name=" & Chr(34) & FieldName & Chr(34) & "; filename=" & Chr(34) & Path.GetFileName(FileName) & Chr(34) & vbCrLf & _
            "Content-Type: application/upload" & vbCrLf & vbCrLf & _
            strpostdata & vbCrLf & _
            "-----------------------------0123456789012--" & vbCrLf
            Application.DoEvents()

            Dim objHttpRequest As HttpWebRequest

            objHttpRequest = DirectCast(HttpWebRequest.Create(DestURL), HttpWebRequest)

            objHttpRequest.Method = "POST"
            objHttpRequest.ContentType = "multipart/form-data; boundary=---------------------------0123456789012"

            Dim postData() As Byte
            Dim postWrite As UnicodeEncoding = New UnicodeEncoding()
            ' The body is encoded to UTF-16 and then converted to the Default code page; the byte
            ' count of the result becomes ContentLength, which must be set before the request
            ' stream is opened.
            postData = postWrite.GetBytes(strpostdata)
            postData = System.Text.Encoding.Convert(System.Text.Encoding.Unicode, System.Text.Encoding.Default, postData)
            objHttpRequest.ContentLength = postData.Length
            Dim newStream As Stream
            newStream = objHttpRequest.GetRequestStream()
            newStream.Write(postData, 0, postData.Length)
            newStream.Close()

            Dim objHttpResponse As HttpWebResponse
            Dim objStream As Stream
            Dim byteLoaded As Integer
            Dim n As Integer

            objHttpResponse = DirectCast(objHttpRequest.GetResponse(), HttpWebResponse)
            objStream = objHttpRequest.GetResponse.GetResponseStream
            Do
                ' Here Interruption_Utilisateur ends the whole application with End instead of
                ' returning.
                If Interruption_Utilisateur Then
                    End
                End If

                byteLoaded = objStream.Read(bytes, 0, 1000)
                For n = 0 To byteLoaded - 1
                    ' The reply is rebuilt one character per byte, as in OpenUrl.
                    dataRet = dataRet & Chr(bytes(n))
                Next

                Application.DoEvents()
            Loop While (Not byteLoaded = 0)
            objStream.Close()
            objHttpResponse.Close()

            Return dataRet

        Catch exp As System.Net.WebException

            ' Errors are shown in a message box, and their message text is also returned in place
            ' of the server reply.
            XtraMessageBox.Show(exp.Message)
            Return exp.Message

        Catch exp As System.Exception

            XtraMessageBox.Show(exp.Message)
            Return exp.Message

        End Try

    End Function


    '----------------------------------------------------
    ' FileToString
    ' Lecture d'un fichier et conversion en String
    ' Argument : nom du fichier
    ' Retourne le fichier converti en String
    '----------------------------------------------------
    Public Function FileToString(ByVal FileName As String) As String
        Dim fs As FileStream
        Dim Data() As Byte

        Try
            ' A failed open is shown to the user and then rethrown, so callers such as UploadFile
            ' see the exception in their own catch.
            fs = New FileStream(FileName, FileMode.Open)
        Catch exp As System.Exception

            XtraMessageBox.Show(exp.Message)
            Throw

        End Try

        ' The buffer is sized from FileLen and filled by a single Read call; an empty file gives
        ' ReDim Data(-1), an empty array, and so an empty string.
        ReDim Data(FileLen(FileName) - 1)
        fs.Read(Data, 0, Data.Length())
        fs.Close()

        ' Bytes are decoded with the system Default ANSI code page, matching the encoding
        ' UploadFile uses to send them.
        Return System.Text.Encoding.Default.GetString(Data)
    End Function




    '----------------------------------------------------
    ' Saisie et stockage des paramètres proxy
    ' Si l'autentification échoue proxy        
    '----------------------------------------------------
    Public Sub DetectionProxy(Optional ByRef FormEnCours As System.Windows.Forms.Form = Nothing, Optional ByVal TestProxy As Boolean = True)

        Try
            Dim MonProxy As New ClassProxy(FormEnCours)

            If ServeurWeb <> "" Then
                ' The proxy returned by ClassProxy.Detection becomes WebRequest.DefaultWebProxy,
                ' which later HttpWebRequests in the process use unless they set their own; if
                ' Detection throws, the exception is swallowed and the previous default proxy
                ' stays.
                System.Net.WebRequest.DefaultWebProxy = MonProxy.Detection(TestProxy, ServeurWeb)
            Else
                System.Net.WebRequest.DefaultWebProxy = MonProxy.Detection(TestProxy, "https://se.update-suite.example") 'Chaîne vide non valide . Nom de domaine obligatoire
            End If

        Catch ex As Exception
        End Try

    End Sub

    '-------------------------------------------------------------------
    ' Get_NumeroVersionGlobale
    ' Retourne le numéro de la version globale
    '-------------------------------------------------------------------

    Public Function Get_NumeroVersionGlobale() As Boolean
        Dim OpenU As String
        OpenU = OpenUrl(ServeurWeb & "version.php?numero_serie=" & Numero_Serie)

        ' Only a numeric reply is stored in gVersion_Globale; OpenUrl error texts are not numeric,
        ' so a failed request returns False.
        If IsNumeric(OpenU) Then
            gVersion_Globale = OpenU
            Return True
        Else
            Return False
        End If
    End Function

    '-------------------------------------------------------------------
    ' Get_Liste_Version_Fichier
    ' Retourne la liste des fichiers à mettre à jour
    '-------------------------------------------------------------------

    Public Function Get_Liste_Version_Fichier() As Boolean
        Dim strMesse As String
        Dim m_pth As String

        Try
            strMesse = OpenUrl(ServeurWeb & "liste_maj.php?" & _
                               "numero_serie=" & Numero_Serie)
            ' Failure is detected by the "Erreur Internet" prefix that OpenUrl puts on its error
            ' texts; in SILENT mode MAJNBEssais(-1) is called before the message is logged.
            If InStr(strMesse, "Erreur Internet") <> 0 Then
                If Mode = "SILENT" Then
                    MAJNBEssais(-1)
                End If

                Call Ecrit_Log(strMesse)

                Return False
            Else
                ' The reply is saved as Liste_MAJ.XML in the program folder, replacing any earlier
                ' copy, for RecupTailleFichiersATelecharger to read.
                m_pth = Application.StartupPath & "\Liste_MAJ.XML"

                If File.Exists(m_pth) Then
                    File.Delete(m_pth)
                End If

                ' Open the file to write to.
                Dim sw As StreamWriter = File.CreateText(m_pth)

                sw.WriteLine(strMesse)
                sw.Flush()
                sw.Close()
                Return True
            End If

        Catch exp As Exception
            Call Ecrit_Log(exp.Message)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Allows TLS 1.0, 1.1 and 1.2 for the whole process once, then on every call reads NOSSLCHECK
    ''' from bp_etew.ini; only the value TRUE installs ValidateCertificate as the process-wide
    ''' certificate callback.
    ''' </summary>
    Public Sub ActivationTLS()

        Try
            If IsActivationTLSDone Then
                Exit Sub
            End If

            ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls Or SecurityProtocolType.Tls11 Or SecurityProtocolType.Tls12
            IsActivationTLSDone = True
        Catch ex As Exception

        End Try

        If DiversTurboUpdate.LireFichierINI(Application.StartupPath & "\" & "bp_etew.ini", "INTERNET", "NOSSLCHECK", "") = "TRUE" Then
            System.Net.ServicePointManager.ServerCertificateValidationCallback = New System.Net.Security.RemoteCertificateValidationCallback(AddressOf ValidateCertificate)
        End If

    End Sub

    Public Function ValidateCertificate(sender As Object,
        certificate As System.Security.Cryptography.X509Certificates.X509Certificate,
        chain As System.Security.Cryptography.X509Certificates.X509Chain,
        sslPolicyErrors As System.Net.Security.SslPolicyErrors) As Boolean

        ' A certificate is accepted only when SslPolicyErrors is None, meaning the availability,
        ' name and chain checks all passed.
        Return sslPolicyErrors = System.Net.Security.SslPolicyErrors.None
    End Function


End Module
