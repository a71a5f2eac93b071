Imports System.IO
Imports System.Text
Imports System.Net
''' <summary>
''' The three UI fields are optional display targets. When they are Nothing, transfers run without
''' size or progress output. They are shared, so every call writes to whatever controls were
''' assigned last.
''' </summary>
Module Internet
    Public RichTextBoxInternet As RichTextBox = Nothing
    Public ProgressBarInternet As ProgressBar = Nothing
    Public LblTailleFichierInternet As Label = Nothing

    Function OpenUrl(ByVal strURL As String) As String
        Dim b() As Byte
        Dim ReturnValue As String
        Dim HTTPRequest As HttpWebRequest = Nothing
        Dim HTTPResponse As HttpWebResponse = Nothing
        Dim ReadStream As Stream = Nothing
        Dim lCounter As Integer
        Dim lReadBytes As Integer
        Dim Success As Boolean = False

        b = New Byte(999) {}
        ReturnValue = ""

        Try
            ' Open the requested URL
            HTTPRequest = CType(WebRequest.Create(strURL),  _
            HttpWebRequest)
            ' Timeout of 30 s, in milliseconds, covers getting the response.
            HTTPRequest.Timeout = 30000
            HTTPRequest.Headers.Set("Cache-Control", "no-cache")
            HTTPResponse = CType(HTTPRequest.GetResponse(),  _
            HttpWebResponse)
            ReadStream = HTTPRequest.GetResponse().GetResponseStream()

            'Do until the entire document is retreived 1000 bytes at a time
            Do
                lReadBytes = ReadStream.Read(b, 0, 1000)
                For lCounter = 0 To lReadBytes - 1
                    ' Each byte becomes one character through Chr, so multi-byte text is not
                    ' decoded as a unit.
                    ReturnValue = ReturnValue & Chr(b(lCounter))
                Next
                ' DoEvents keeps the form responsive during this synchronous read, so UI events
                ' can run in the middle of the transfer.
                Application.DoEvents()
            Loop Until lReadBytes = False

            'Notify that no error occurred so null can be  _
            'returned and close the stream
            Success = True
            ReadStream.Close()
            HTTPResponse.Close()
        Catch WebExcept As WebException
            'Notify there was an error so null will be returned
            Return Nothing
        Catch e As Exception
            'Notify there was an error so null will be returned
            Return Nothing
        Finally
            If Not ReadStream Is Nothing Then ReadStream.Close()
            If Not HTTPResponse Is Nothing Then HTTPResponse.Close()
        End Try

        'Return the results
        Return ReturnValue
    End Function

    ''' <summary>
    ''' Returns True only after the whole stream was written. Any existing file is removed before
    ''' the request, so a failed download does not leave the previous file in place.
    ''' </summary>
    Function DownloadUrl(ByVal sURL As String, _
    ByVal Filename As String) As Boolean
        Dim FileWriteStream As FileStream
        Dim b() As Byte
        Dim lReadBytes As Integer
        Dim HTTPRequest As HttpWebRequest
        Dim HTTPResponse As HttpWebResponse = Nothing
        Dim ReadStream As Stream = Nothing
        Dim objProgressBar As ProgressBar
        Dim Success As Boolean = False

        objProgressBar = ProgressBarInternet
        ' If file already exists, delete it
        If Dir(Filename, FileAttribute.Normal) <> "" Then _
        Kill(Filename)

        FileWriteStream = New FileStream(Filename,  _
        FileMode.Create)
        b = New Byte(999) {}

        Try
            If Not objProgressBar Is Nothing Then
                objProgressBar.Visible = True
            End If
            If Not objProgressBar Is Nothing Then
                objProgressBar.Value = 0
            End If

            HTTPRequest = CType(WebRequest.Create(sURL),  _
            HttpWebRequest)
            HTTPRequest.Headers.Set("Cache-Control", "no-cache")
            Dim MyCreds As New NetworkCredential("YOUR_USER_NAME", "YOUR_PASSWORD")
            HTTPRequest.Credentials = MyCreds
            HTTPRequest.PreAuthenticate = True
            HTTPRequest.AllowAutoRedirect = True
            HTTPResponse = CType(HTTPRequest.GetResponse(),  _
            HttpWebResponse)
            ReadStream = HTTPRequest.GetResponse().GetResponseStream()

            If Not objProgressBar Is Nothing Then
                objProgressBar.Maximum = Math.Max(0, HTTPResponse.ContentLength)
            End If
            If Not RichTextBoxInternet Is Nothing Then
                ' Sizes use 1000 bytes per Ko. For 2500 bytes this text shows 2.5 (culture
                ' format), while the label below truncates with Int and shows 2.
                RichTextBoxInternet.AppendText(" (" + (HTTPResponse.ContentLength / 1000).ToString + "Ko)" + Chr(9) + Chr(9))
            End If
            If Not LblTailleFichierInternet Is Nothing Then
                LblTailleFichierInternet.Text = "Taille du fichier : " + Int(HTTPResponse.ContentLength / 1000).ToString + "Ko"
            End If

            Application.DoEvents()

            'Read from the connection 1000 bytes at a time and  _
            'wait for end of stream to be reached
            Do
                lReadBytes = ReadStream.Read(b, 0, 1000)

                FileWriteStream.Write(b, 0, lReadBytes)
                If Not objProgressBar Is Nothing Then
                    ' Clamped because setting Value above Maximum throws.
                    If (objProgressBar.Value + lReadBytes <=  _
                    objProgressBar.Maximum) Then
                        objProgressBar.Value = objProgressBar.Value + lReadBytes
                    Else
                        objProgressBar.Value = objProgressBar.Maximum
                    End If
                    Application.DoEvents()
                End If
            Loop Until lReadBytes = False

            Success = True
            If Not objProgressBar Is Nothing Then
                objProgressBar.Visible = False
            End If
            ReadStream.Close()
            FileWriteStream.Close()
        Catch webExcept As WebException
            If InStr(webExcept.Message, "407") Then
                Return False
            ElseIf InStr(webExcept.Message, "401") Then
                Return False
            ElseIf InStr(webExcept.Message, "404") Then
                Return False
            Else
                Return False
            End If
        Catch ex As Exception
            Return False

        Finally
            If Not ReadStream Is Nothing Then ReadStream.Close()
            If Not HTTPResponse Is Nothing Then HTTPResponse.Close()
            FileWriteStream.Close()
            If Not objProgressBar Is Nothing Then
                objProgressBar.Visible = False
            End If
        End Try

        If Not objProgressBar Is Nothing Then
            objProgressBar.Visible = False
        End If
        Return Success

    End Function

    ''' <summary>
    ''' Returns the server reply on success but the exception message on failure. Both are strings,
    ''' so callers must inspect the content.
    ''' </summary>
    Function UploadFile(ByVal DestURL As String, _
ByVal FileName As String, _
Optional ByVal FieldName As String = "file") As String
        Dim HTTPGetRequest As HttpWebRequest
        Dim HTTPPostRequest As HttpWebRequest
        Dim HTTPResponse As HttpWebResponse = Nothing
        Dim ReadStream As Stream = Nothing
        Dim WriteStream As Stream = Nothing
        Dim ReturnValue As String
        Dim FileContents As String
        Dim FormContents As String
        Dim UnicodeFormContents As String
        Dim strBoundary As String
        Dim b() As Byte
        Dim unicodeb() As Byte
        Dim lReadBytes As Integer
        Dim u As UnicodeEncoding
        Dim lCounter As Integer

        Try
            ReturnValue = ""
            strBoundary = "---------------------------" _
                    + "0123456789012"

            'Convert the file to upload into a string
            FileContents = FileToString(FileName)

            'Create the form contents and convert it to a string
            FormContents = "--" + strBoundary + vbCrLf + "Content-Disposition: form-data; name=""" + FieldName + """; filename=""" + System.IO.Path.GetFileName(FileName) + """" + vbCrLf + "Content-Type: application/upload" + vbCrLf + vbCrLf + FileContents + vbCrLf + "--" + strBoundary + "--" + vbCrLf

            If Not RichTextBoxInternet Is Nothing Then
                RichTextBoxInternet.AppendText("Taille du fichier à envoyer : " + Int(FormContents.Length / 1000).ToString + " Ko" + vbCrLf)
            End If
            If Not LblTailleFichierInternet Is Nothing Then
                ' The Ko figure counts the whole form, headers included, e.g. 1999 characters
                ' shows 1 Ko.
                LblTailleFichierInternet.Text = "Taille du fichier à envoyer : " + Int(FormContents.Length / 1000).ToString + " Ko"
            End If
            Application.DoEvents()

            If Not ProgressBarInternet Is Nothing Then
                ' Upload reports no progress, so the bar is hidden.
                ProgressBarInternet.Visible = False
            End If

            Application.DoEvents()

            'Create a memory for the response
            b = New Byte(999) {}

            'Get a reference to the URL to upload to
            HTTPGetRequest = CType(WebRequest.Create(DestURL),  _
            HttpWebRequest)

            'Change the request type to Post
            HTTPGetRequest.Method = "POST"

            'Change the content type as per the RFC for the protocol
            HTTPGetRequest.ContentType = "multipart/form-data; boundary=" + strBoundary

            'Convert the form contents to unicode and an array of bytes
            u = New UnicodeEncoding
            unicodeb = u.GetBytes(FormContents)
            ' FileToString decoded the bytes with Encoding.Default and they are encoded back with
            ' it here. The request body must match ContentLength exactly, so the length is the
            ' byte count, not the character count.
            unicodeb = Encoding.Convert(Encoding.Unicode,  _
            Encoding.Default, unicodeb)

            'Change the length so we know when the request has completed
            HTTPGetRequest.ContentLength = unicodeb.Length

            'Get a reference to the request stream
            WriteStream = HTTPGetRequest.GetRequestStream()

            'Write the file data to the posting stream to be  _
            'sent to the requesting URL
            WriteStream.Write(unicodeb, 0, unicodeb.Length)
            WriteStream.Close()

            'Get the response to the request
            HTTPResponse = CType(HTTPGetRequest.GetResponse(),  _
            HttpWebResponse)
            ReadStream = HTTPGetRequest.GetResponse().GetResponseStream()

            Do
                lReadBytes = ReadStream.Read(b, 0, 1000)

                For lCounter = 0 To (lReadBytes - 1)
                    'Concat the responses until the end of stream is  _
                    'reached which signales that the command has completed
                    ReturnValue = ReturnValue + Chr(b(lCounter))
                Next
                Application.DoEvents()
            Loop Until lReadBytes = 0
            ReadStream.Close()
            HTTPResponse.Close()
            Return ReturnValue
        Catch WebExcept As WebException
            MsgBox(WebExcept.Message)
            Return WebExcept.Message
        Catch Except As Exception
            MsgBox(Except.Message)
            Return Except.Message
        Finally
            If Not WriteStream Is Nothing Then WriteStream.Close()
            If Not ReadStream Is Nothing Then ReadStream.Close()
            If Not HTTPResponse Is Nothing Then HTTPResponse.Close()
        End Try

    End Function

    Function FileToString(ByVal FileName As String) As String
        Dim b() As Byte
        Dim ReturnValue As String
        Dim objFS As FileStream

        Try
            objFS = New FileStream(FileName, _
                FileMode.Open, FileAccess.Read)
        Catch Except As Exception
            MsgBox(Except.Message)
            Throw
        End Try

        Dim filelen As Integer
        filelen = Microsoft.VisualBasic.FileSystem.FileLen(FileName)
        b = New Byte(filelen - 1) {}
        objFS.Read(b, 0, b.Length)
        objFS.Close()
        ' The whole file is held in memory as a string.
        ReturnValue = System.Text.Encoding.Default.GetString(b)
        Return (ReturnValue)
    End Function

    ''' <summary>
    ''' détecte le système utilisé (authentification/pas d'autentification,proxy ou pas, etc...)
    ''' </summary>
    ''' <param name="FormPP">fiche dans laquelle le proxy est détecté (par défaut, pas de fiche)</param>
    ''' <param name="TestProxy">Indique si nous souhaitons tester le proxy lors de la détection (par défaut oui)</param>
    Public Sub DetectionProxy(Optional ByRef FormPP As Form = Nothing, Optional ByVal TestProxy As Boolean = True)
        Try
            Dim CP As New Proxy.ClassProxy(FormPP)
            ' This sets the process-wide default proxy used by every later WebRequest.Create, so
            ' it must run before requests are made. On error the previous default stays.
            System.Net.WebRequest.DefaultWebProxy = CP.Detection(TestProxy, "http://proxytest.example")
        Catch ex As Exception
            'si erreur,on ne fait rien
        End Try
    End Sub

    Public LoginProxy As String
    Public PasswordProxy As String

    Function PostDonnee(ByVal url As String, ByVal Buffer() As Byte) As System.Net.WebResponse
        ActivationTLS()
        ' Process-wide setting: the body is sent at once instead of waiting for a 100-Continue
        ' reply.
        System.Net.ServicePointManager.Expect100Continue = False
        Dim request As System.Net.WebRequest = System.Net.WebRequest.Create(url)
        request.Method = "POST"
        request.ContentLength = Buffer.Length
        request.ContentType = "text/xml"

        Dim requestStream As System.IO.Stream = request.GetRequestStream()
        requestStream.Write(Buffer, 0, Buffer.Length)
        requestStream.Close()

        ' No Try here, so errors reach the caller. The caller owns the returned response and must
        ' close it.
        Return request.GetResponse()
    End Function

    Private IsActivationTLSDone As Boolean = False

    ''' <summary>
    ''' Turns on TLS 1.0, 1.1 and 1.2 for every later request of the process (once), and when
    ''' bp_etew.ini [INTERNET] NOSSLCHECK is TRUE, checks server certificates with
    ''' ValidateCertificate. Same as TSSLinker's and IxroZo's.
    ''' </summary>
    Public Sub ActivationTLS()
        Try
            If IsActivationTLSDone Then Exit Sub
            System.Net.ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls Or SecurityProtocolType.Tls11 Or SecurityProtocolType.Tls12
            IsActivationTLSDone = True
        Catch ex As Exception

        End Try

        If TurboDLL.GestionDesFichiersIni.LireFichierINI(System.Windows.Forms.Application.StartupPath & "\bp_etew.ini", "INTERNET", "NOSSLCHECK", "") = "TRUE" Then
            System.Net.ServicePointManager.ServerCertificateValidationCallback = AddressOf ValidateCertificate
        End If
    End Sub

    Public Function ValidateCertificate(ByVal sender As Object, ByVal certificate As System.Security.Cryptography.X509Certificates.X509Certificate, ByVal chain As System.Security.Cryptography.X509Certificates.X509Chain, ByVal sslPolicyErrors As System.Net.Security.SslPolicyErrors) As Boolean
        Return sslPolicyErrors = System.Net.Security.SslPolicyErrors.None
    End Function

End Module
