' Wraps the HTTP exchanges of the telemaintenance client: checking an intervention, uploading a
' file and downloading and decrypting a file, with proxy detection and small file helpers. OpenUrl
' and DownloadUrl read a response in 1000-byte chunks and turn failures into French messages or
' False, and the higher-level functions build the server URLs and log every request with "-->" and
' every reply with "<--". Progress and status text go through the ReportProgress calls of the send
' and receive forms' background workers rather than through direct control updates. An upload is
' asynchronous: UploadFile starts it and returns at once, a completion callback stores the server
' reply in Reponse, and EnvoiFichier polls that field until it is filled.
Imports DevExpress.XtraEditors
Imports System.Net

Module Internet
    ''' <summary>
    ''' Server reply to the last upload, shared between the completion callbacks that write it and
    ''' EnvoiFichier, which waits on it.
    ''' </summary>
    Dim Reponse As String = ""
    ''' <summary>
    ''' When set to -1, the download loops call End, which terminates the whole application in the
    ''' middle of a transfer.
    ''' </summary>
    Public Interruption_Utilisateur As Int16
    Public RichTextBoxInternet As RichTextBox = Nothing
    Public ProgressBarInternet As ProgressBarControl = Nothing
    Public LblTailleFichierInternet As Label = Nothing
    Public Resultat_Internet As String

    Public LoginProxy As String
    Public PasswordProxy As String
    Public IniFile As String


    'FONCTION DE OPENURL
    '-------------------------------------------------------------------
    'But : se connecter en HTTP via une URL en tenant compte du proxy
    '-------------------------------------------------------------------
    'Paramètres d’entrée : 
    '*******************
    '/

    'Paramètres de sortie : 
    '*******************
    '/

    'Variables locales : 
    '******************
    '/

    '-------------------------------------------------------------------
    Public Function OpenUrl(ByVal strURL As String) As String
        'Deuxième version avec intégration du proxy
        'modif du 27/02/2007
        'Modif le 07/06/2007

        Dim dataStream As System.IO.Stream = Nothing
        Dim response As System.Net.HttpWebResponse = Nothing
        Dim recieve(999) As Byte
        Dim rc As Integer
        Dim request As System.Net.HttpWebRequest
        Dim Result As String
        Dim Contenue_Result As String = ""
        Dim loading_finish As Boolean = False


        Try

            ' No proxy is set on the request, so it uses WebRequest.DefaultWebProxy as set by
            ' DetectionProxy.
            request = System.Net.WebRequest.Create(strURL)

            request.Headers.Set("Cache-Control", "no-cache")

            ' Get the response stream into a reader.

            response = request.GetResponse()
            dataStream = request.GetResponse().GetResponseStream

            Do
                ' Checked once per chunk, so a stop request is seen within one 1000-byte read.
                If CInt(Interruption_Utilisateur) = -1 Then End
                'Interruption volontaire par l'utilisateur (Attention au CallBack)
                rc = dataStream.Read(recieve, 0, 1000)

                For i = 0 To rc - 1

                    ' Each byte becomes one character through Chr, so the text is built byte by
                    ' byte and is not decoded as UTF-8.
                    Contenue_Result = Contenue_Result + Chr(recieve(i))

                Next i

                Application.DoEvents()

            Loop Until rc = 0

            loading_finish = True

            dataStream.Close()
            response.Close()

        Catch err As Net.WebException
            ' InStr returns the match position, so any nonzero position selects the branch: a 407
            ' (proxy authentication) message gets the proxy hint and a 404 gets the "server not
            ' found" text.
            If InStr(err.Message, "407") Then
                Ecrit_Log("Download URL WebException : " & err.Message)
                Result = "Connexion impossible vers le serveur. " & vbCrLf & "Veuillez vérifier vos paramètres proxy."
            ElseIf InStr(err.Message, "404") Then
                Ecrit_Log("Download URL WebException : " & err.Message)
                Result = "Le serveur est introuvable. Veuillez vérifier votre connexion Internet."
            Else
                Ecrit_Log("Download URL WebException : " & err.Message)
                Result = "Connexion impossible vers le serveur. " & vbCrLf & vbCrLf & "Message d'erreur : " & vbCrLf & err.Message
            End If

            Return Result

        Catch err As Exception
            Ecrit_Log("Download URL Exception : " & err.Message)

            Result = "Connexion impossible vers le serveur. " & vbCrLf & vbCrLf & "Message d'erreur : " & vbCrLf & err.Message
            Return Result
        Finally
            ' Runs on every exit path, including the Return inside the catch blocks, so the stream
            ' and the response are always released.
            If dataStream IsNot Nothing Then dataStream.Close()
            If response IsNot Nothing Then response.Close()
        End Try

        ' Only a loop that ran to the end replaces Result with the downloaded text; every error
        ' path has already returned its own message.
        If loading_finish Then

            Result = Contenue_Result

        End If

        OpenUrl = Result

    End Function

    ''' <summary>
    ''' Downloads sURL into Filename and returns True only when the whole body has been read with no
    ''' exception, showing a message box for 407 and 404 errors.
    ''' </summary>
    Public Function DownloadUrl(ByVal sURL As String, ByVal Filename As String) As Boolean

        'modif le 27/02/2007
        'Deuxième version
        'Ceci est la première version du download avec récupération des paramètres Proxy
        'modif le 06/06/2007

        Dim ProgressBarTemporaire As ProgressBarControl = ProgressBarInternet

        Dim objStream As IO.FileStream = Nothing
        Dim bDownload As Boolean = False
        Dim pbuffer() As Byte
        Dim valeur_max As Integer
        Dim nLength As Integer
        Dim nTotalLength As Double
        Dim dataStream As System.IO.Stream = Nothing
        Dim response As System.Net.HttpWebResponse = Nothing
        Dim request As System.Net.HttpWebRequest

        Try
            ' An existing file is deleted first, so a failed download leaves a new partial file
            ' and never the old content.
            If IO.File.Exists(Filename) Then IO.File.Delete(Filename)

            objStream = New IO.FileStream(Filename, IO.FileMode.Create)

            ReDim pbuffer(999)

            clsDonneesUtilisateurReception.MontrerProgressBar1 = True
            ' ReportProgress(0 or -1, data) carries UI state such as the progress bar's visibility
            ' and the size label, while plain percentages carry progress.
            Frm_Reception.bgwReception.ReportProgress(0, clsDonneesUtilisateurReception)

            request = System.Net.WebRequest.Create(sURL)

            request.Headers.Set("Cache-Control", "no-cache")

            ' Get the response stream into a reader.

            response = request.GetResponse()
            valeur_max = CInt(response.ContentLength)

            ' Size is shown in thousands of bytes, truncated: a ContentLength of 2,500,000 gives
            ' "2500Ko".
            clsDonneesUtilisateurReception.TextLblTailleFichier = "Taille du fichier : " & Int(response.ContentLength / 1000) & "Ko"
            Frm_Reception.bgwReception.ReportProgress(-1, clsDonneesUtilisateurReception)
            dataStream = request.GetResponse().GetResponseStream

            Application.DoEvents()

            nTotalLength = 0

            Do

                If CInt(Interruption_Utilisateur) = -1 Then End
                'Interruption volontaire par l'utilisateur (Attention au CallBack)
                nLength = dataStream.Read(pbuffer, 0, 1000)

                ' The last pass reads 0 bytes and writes nothing; the loop then stops on nLength =
                ' 0.
                objStream.Write(pbuffer, 0, nLength)

                If ProgressBarTemporaire.EditValue + nLength <= valeur_max Then
                    nTotalLength += nLength
                    ' Percentage of the announced length: 500,000 bytes received out of 2,000,000
                    ' reports 25.
                    Frm_Reception.bgwReception.ReportProgress(CInt((nTotalLength / valeur_max) * 100))
                Else
                    ' When adding this chunk would go past the announced length, 100 is reported
                    ' and nTotalLength stops growing.
                    Frm_Reception.bgwReception.ReportProgress(100)
                End If

                Application.DoEvents()

            Loop While nLength <> 0

            bDownload = True

            clsDonneesUtilisateurReception.MontrerProgressBar1 = False
            Frm_Reception.bgwReception.ReportProgress(-1, clsDonneesUtilisateurReception)

            dataStream.Close()
            objStream.Close()

        Catch err As Net.WebException
            If InStr(err.Message, "407") Then
                Ecrit_Log("Download URL WebException : " & err.Message)
                XtraMessageBox.Show("La connexion vers le serveur n'a pas fonctionné. Vérifier vos paramètres proxy.")
                Return False
            ElseIf InStr(err.Message, "404") Then
                Ecrit_Log("Download URL WebException : " & err.Message)
                XtraMessageBox.Show("Le serveur est introuvable. Vérifier votre connexion Internet.")
                Return False
            Else
                Ecrit_Log("Download URL WebException : " & err.Message)
                Return False
            End If
        Catch err As Exception
            Ecrit_Log("Download URL Exception : " & err.Message)
            Return False
        Finally
            If dataStream IsNot Nothing Then dataStream.Close()
            If response IsNot Nothing Then response.Close()
            If objStream IsNot Nothing Then objStream.Close()
        End Try

        ' Hides the progress bar again after the transfer.
        clsDonneesUtilisateurReception.MontrerProgressBar1 = False
        Frm_Reception.bgwReception.ReportProgress(-1, clsDonneesUtilisateurReception)

        Return bDownload

    End Function

    ''' <summary>
    ''' Asks controle_intervention.php about the given serial number, request type and this
    ''' application's version, and returns OpenUrl's text, which is either the server's reply or an
    ''' error message built by OpenUrl.
    ''' </summary>
    Public Function Controle_Intervention(ByVal Num_Serie As String, ByVal Type As String) As String
        Dim Ctrl_Interv As String

        ' A status line is pushed to the send form only when an internet text box is registered
        ' and the type is "ENVOI"; the download path gets no line here.
        If Not RichTextBoxInternet Is Nothing Then
            If Type = "ENVOI" Then
                clsDonneesUtilisateurEnvoi.AjouterTextRichTextBoxInternet = "Contrôle de l'intervention" & vbCrLf

                If Not IsNothing(Frm_Envoi) Then Frm_Envoi.bgwEnvoi.ReportProgress(-1, clsDonneesUtilisateurEnvoi)

            Else

            End If
        End If

        Dim ctrlintervention As String = ServeurWeb & "controle_intervention.php" & "?num_serie=" & Num_Serie & "&type=" & Type & "&version=" & Application.ProductVersion

        Ecrit_Log("--> " & ctrlintervention)

        Ctrl_Interv = OpenUrl(ctrlintervention)

        Ecrit_Log("<-- Numéro d'intervention : " & Ctrl_Interv)

        Return Ctrl_Interv

    End Function

    ''' <summary>
    ''' Uploads NomFichier to upload.php, waits for the server's code, and on "CODE=0" confirms the
    ''' end of the file with confirmation_fichier.php, returning that reply; other codes give a
    ''' French message.
    ''' </summary>
    Public Function EnvoiFichier(ByVal AdresseWeb As String, ByVal Num_Serie As String, ByVal Num_Intervention As String, ByVal NomFichier As String) As String

        clsDonneesUtilisateurEnvoi.AjouterTextRichTextBoxInternet = "Envoi des bases de données " & vbCrLf
        Frm_Envoi.bgwEnvoi.ReportProgress(-1, clsDonneesUtilisateurEnvoi)

        Dim chaine As String
        Ecrit_Log("--> " & AdresseWeb & "upload.php")
        ' Assigning UploadFile's return resets the shared Reponse to "" while the async upload
        ' runs, so the wait below ends only when a completion callback writes the reply; if
        ' UploadFile fails, its exception message is non-empty and the wait is skipped.
        Reponse = UploadFile(AdresseWeb & "upload.php", NomFichier)

        Do While Reponse = ""
            ' Polls every 100 ms and blocks the calling thread until a callback fills Reponse.
            System.Threading.Thread.Sleep(100)
        Loop


        Ecrit_Log("<-- " & Reponse)

        If Reponse = "CODE=0" Then

            clsDonneesUtilisateurEnvoi.AjouterTextRichTextBoxInternet = "Fin de l'envoi des bases de données" & vbCrLf
            Frm_Envoi.bgwEnvoi.ReportProgress(-1, clsDonneesUtilisateurEnvoi)

            chaine = AdresseWeb & "confirmation_fichier.php?fin_fichier=OK" & "&numero_intervention=" & Num_Intervention & "&type=ENVOI"
            Ecrit_Log("--> " & chaine)

            Reponse = OpenUrl(chaine)
            Ecrit_Log("<-- " & Reponse)

            EnvoiFichier = Reponse
        ElseIf Reponse = "CODE=1" Then
            XtraMessageBox.Show("La taille du fichier envoyée dépasse la capacité du serveur")
            EnvoiFichier = "La taille du fichier envoyée dépasse la capacité du serveur"
        Else
            ' Any reply other than CODE=0 or CODE=1, including an exception text from UploadFile,
            ' ends up here.
            EnvoiFichier = "Erreur Internet"
        End If

    End Function

    ''' <summary>
    ''' Downloads the intervention's file as an encrypted ".cry" file beside Filename, decrypts it
    ''' into Filename with a key derived from the intervention number, and reports success from the
    ''' download status.
    ''' </summary>
    Public Function ReceptionFichier(ByVal AdresseWeb As String, ByVal Num_Serie As String, ByVal Num_Intervention As String, ByVal Filename As String) As String

        Dim cleGenere() As Byte
        Dim statut_fichier As Boolean = False
        Dim FichierCRY As String
        Dim FichierUNZ As String = ""
        Dim URL As String

        URL = AdresseWeb & "download.php" & "?num_serie=" & Num_Serie & "&num_intervention=" & Num_Intervention

        Frm_Reception.bgwReception.ReportProgress(-1, clsDonneesUtilisateurReception)

        Ecrit_Log("--> " & URL)

        ' Same folder and base name with a ".cry" extension: C:\Data\Base.mdb gives
        ' C:\Data\Base.cry.
        FichierCRY = System.IO.Path.Combine(System.IO.Path.GetDirectoryName(Filename), System.IO.Path.GetFileNameWithoutExtension(Filename)) & ".cry"

        statut_fichier = DownloadUrl(URL, FichierCRY)

        Ecrit_Log("<-- " & statut_fichier)

        ' The AES key is the UTF-8 bytes of the fixed key prefix followed by the intervention
        ' number, so each intervention gets its own key.
        cleGenere = System.Text.Encoding.UTF8.GetBytes(AES_Debut_Cle & Num_Intervention)

        'Déchiffrement du fichier "Base.cry" en fichier ZIP mot de passe
        Dim DecryptSuccessful As Boolean = EncryptOrDecryptFile(FichierCRY, Filename, cleGenere, AES_IV, CryptoAction.ActionDecrypt)

        ' Decryption is tried whatever the download status; the encrypted file is kept when
        ' decryption fails.
        If DecryptSuccessful Then System.IO.File.Delete(FichierCRY)

        If statut_fichier Then
            Frm_Reception.bgwReception.ReportProgress(-1, clsDonneesUtilisateurReception)
            ReceptionFichier = "OKFINFICHIER"
        Else
            ReceptionFichier = "Le téléchargement des bases a échoué"
        End If


    End Function

    ''' <summary>
    ''' Starts an asynchronous POST of the file and returns "" at once; the server reply comes back
    ''' later through the completion callbacks. An exception while preparing or starting returns its
    ''' message instead.
    ''' </summary>
    Public Function UploadFile(ByVal DestURL As String, ByVal FileName As String, Optional ByVal FieldName As String = "file") As String

        Try
            Dim HtmlResponse As String = ""
            'la taille de l'init nécéssaire pour la surveillance
            clsDonneesUtilisateurEnvoi.AjouterTextRichTextBoxInternet = "Taille du fichier à envoyer : " & Int((New IO.FileInfo(FileName).Length) / 1000) & " Ko" & vbCrLf
            clsDonneesUtilisateurEnvoi.TextLblTailleFichier = "Taille du fichier à envoyer : " & Int((New IO.FileInfo(FileName).Length) / 1000) & " Ko"

            Application.DoEvents()
            clsDonneesUtilisateurEnvoi.MontrerProgressBar1 = False
            Application.DoEvents()

            Frm_Envoi.bgwEnvoi.ReportProgress(-1, clsDonneesUtilisateurEnvoi)

            Dim aWebClient As New System.Net.WebClient()
            Dim destUri As New Uri(DestURL, UriKind.Absolute)
            Dim formdata As String

            ' Handlers are attached to a new WebClient on each call; UploadStringAsync completes
            ' through UploadStringCompleted, and progress goes through
            ' UploadProgressChangedCallback.
            AddHandler aWebClient.UploadProgressChanged, AddressOf UploadProgressChangedCallback
            AddHandler aWebClient.UploadDataCompleted, AddressOf UploadDataCompletedCallback
            AddHandler aWebClient.UploadStringCompleted, AddressOf UploadStringCompletedCallback

            ' The whole file is read into memory before being Base64-encoded.
            Dim buffer As Byte() = IO.File.ReadAllBytes(FileName)

            aWebClient.Headers.Add("Content-Type", "text/plain")

            ' Body format: "Filename=" then the Base64 of the UTF-8 file name, then "&File=" then
            ' the Base64 of the file content.
            formdata = "Filename=" & Convert.ToBase64String(System.Text.Encoding.UTF8.GetBytes(System.IO.Path.GetFileName(FileName))) _
            & "&" & "File=" & Convert.ToBase64String(buffer)
            ' Applies to the whole body, so every "+" of both Base64 values is sent as "-".
            formdata = formdata.Replace("+", "-")

            aWebClient.UploadStringAsync(destUri, "POST", formdata)


            Return ""
        Catch socketEx As Net.WebException
            Return socketEx.Message
        Catch err As Exception
            Return err.Message
        End Try

    End Function

    ''' <summary>
    ''' Ends the asynchronous request held in _request and _responseAsyncResult and reads its body
    ''' with progress; the content returned is not kept.
    ''' </summary>
    Private Sub ResponseCallback(ByVal state As Object)

        Dim AsyncResponse As HttpWebResponse = TryCast(_request.EndGetResponse(_responseAsyncResult), HttpWebResponse)
        Dim totalBytes As Long = AsyncResponse.ContentLength

        'ContentLength = -1 if size is unknown
        If totalBytes = -1 Then
            'Application is unable to display progress
        End If

        Dim dataStream As System.IO.Stream = AsyncResponse.GetResponseStream()
        GetContentWithProgressReporting(dataStream, totalBytes)

        AsyncResponse.Close()

    End Sub

    Private Function GetContentWithProgressReporting(ByVal responseStream As System.IO.Stream, ByVal contentLength As Long) As Byte()
        Frm_Envoi.ProgressBarControl1.Text = 0
        'initialize the expected loop count and the buffer
        Dim totalBytesToRead As Integer = CInt(contentLength - 1) + 1
        Dim content As Byte() = New Byte(totalBytesToRead - 1) {}
        'totalBytesRead is the destination position in the loop
        Dim totalBytesRead As Integer = 0

        Dim bytesRead As Integer = 0


        Dim buffer As Byte() = New Byte(255) {}

        Dim percentage As Double
        Do
            bytesRead = responseStream.Read(buffer, 0, 256)
            ' Each 256-byte read is copied at offset totalBytesRead, so the chunks are put back
            ' together in order.
            Array.Copy(buffer, 0, content, totalBytesRead, bytesRead)
            totalBytesRead += bytesRead

            'The % complete is the number of bytes read so far divided by the total

            percentage = CDbl(totalBytesRead) / CDbl(contentLength)
            Frm_Envoi.ProgressBarControl1.Text = CInt(percentage * 100)

        Loop While bytesRead < contentLength
        Frm_Envoi.ProgressBarControl1.Text = 100
        Return content
    End Function

    ' allows easy reading of text files
    Public Function FileToString(ByVal FileName As String) As String
        Dim sReadIn As IO.FileStream = Nothing
        Try
            sReadIn = New IO.FileStream(FileName, IO.FileMode.Open)
        Catch ex As Exception
            XtraMessageBox.Show(ex.Message)
            End
        End Try

        Dim bBuffer As Byte()

        Dim lFileSize As Integer = FileLen(FileName)
        ReDim bBuffer(lFileSize - 1)

        sReadIn.Read(bBuffer, 0, bBuffer.Length)
        sReadIn.Close()

        Return System.Text.Encoding.Default.GetString(bBuffer)
    End Function

    ''' <summary>
    ''' Requires proxyv2.dll in the startup folder or ends the application, then sets the
    ''' process-wide default proxy that the WebRequest and WebClient calls in this module use. Any
    ''' detection failure is ignored and the previous default proxy stays.
    ''' </summary>
    Public Sub DetectionProxy(Optional ByRef FormEnCours As System.Windows.Forms.Form = Nothing, Optional ByVal TestProxy As Boolean = True)
        If Not IO.File.Exists(Application.StartupPath & "\proxyv2.dll") Then
            XtraMessageBox.Show("Le fichier proxyv2.dll n'a pas été trouvé. L'application va se terminer")
            End
        End If
        Try


            Dim ObjProxy As New Proxy.ClassProxy(FormEnCours)
            Net.WebRequest.DefaultWebProxy = ObjProxy.Detection(TestProxy, "https://se.service.example")

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' State shared by ResponseCallback: the request and its pending async result.
    ''' </summary>
    Dim _request As HttpWebRequest
    Dim _responseAsyncResult As IAsyncResult
    ''' <summary>
    ''' Highest upload percentage reported so far; only increases are sent, so the progress bar
    ''' never goes back.
    ''' </summary>
    Private intLastProgressionSent As Integer = 0

    Private Sub UploadProgressChangedCallback(ByVal sender As Object, ByVal e As UploadProgressChangedEventArgs)

        Try
            ' Percentage of bytes sent: 250,000 out of 1,000,000 gives 25.
            Dim intProgressPourcent As Integer = TurboDLL.General.TransformeCInt(CDbl(e.BytesSent) / CDbl(e.TotalBytesToSend) * 100, 0)


            If intLastProgressionSent < intProgressPourcent Then
                intLastProgressionSent = intProgressPourcent
                Frm_Envoi.bgwEnvoi.ReportProgress(intProgressPourcent, "Envoi des bases en cours ...")
            End If

        Catch ex As Exception
            Dim a As String = ""
        End Try

    End Sub
    ''' <summary>
    ''' Stores the UTF-8 text of the upload result in Reponse; reading e.Result raises an exception
    ''' when the operation failed or was cancelled, and that exception is caught with Reponse left
    ''' unchanged.
    ''' </summary>
    Private Sub UploadFileCompletedCallback(ByVal sender As Object, ByVal e As UploadFileCompletedEventArgs)
        Try
            Reponse = Text.Encoding.UTF8.GetString(e.Result)
        Catch ex As Exception
            Dim a As String = ""
        End Try

        'Ici la réponse est la même que celle du Callback Data

    End Sub

    ''' <summary>
    ''' Same as the file callback for UploadDataAsync: Reponse changes only when e.Result can be
    ''' read.
    ''' </summary>
    Private Sub UploadDataCompletedCallback(ByVal sender As Object, ByVal e As UploadDataCompletedEventArgs)
        Try
            Reponse = Text.Encoding.UTF8.GetString(e.Result)
        Catch ex As Exception
            Dim a As String = ""
        End Try
    End Sub
    ''' <summary>
    ''' The reply to UploadStringAsync as sent by UploadFile; this is the value EnvoiFichier waits
    ''' for and compares with CODE=0 and CODE=1.
    ''' </summary>
    Private Sub UploadStringCompletedCallback(ByVal sender As Object, ByVal e As UploadStringCompletedEventArgs)
        Try
            Reponse = e.Result
        Catch ex As Exception
            Dim a As String = ""
        End Try
    End Sub

    ''' <summary>
    ''' Decodes the reply of a values upload into Reponse as UTF-8, like the other completion
    ''' callbacks.
    ''' </summary>
    Private Sub UploadValuesCompletedCallback(ByVal sender As Object, ByVal e As UploadValuesCompletedEventArgs)
        Try
            Reponse = Text.Encoding.UTF8.GetString(e.Result)
        Catch ex As Exception
            Dim a As String = ""
        End Try
    End Sub

End Module
