Imports System.Net

''' <summary>
''' TurboDLL.Internet: the posts to the servers of the suite (TSS) and the proxy that they go
''' through, as the Internet settings of bpeuro.ini give it (the 007_Proxy dialog writes them).
''' </summary>
Public Module Internet

    ''' <summary>
    ''' Posts the bytes (text/xml) and gives the server's response; Nothing, with the reason in
    ''' strErreur, when the post fails. With gblnLogPost what is posted is written to
    ''' log\LogPost_&lt;date&gt;.txt.
    ''' </summary>
    Public Function PostDonnee(ByVal url As String, ByVal Buffer() As Byte, Optional ByRef strErreur As String = Nothing) As WebResponse
        Try
            ServicePointManager.Expect100Continue = False
            If gblnLogPost Then EcrireLignesLog("LogPost_" & Today.ToString("yyyy_MM_dd") & ".txt", {Now.ToString("dd/MM/yyyy HH:mm:ss") & " POST " & url, Text.Encoding.UTF8.GetString(Buffer)})
            Dim request As WebRequest = WebRequest.Create(url)
            request.Method = "POST"
            request.ContentLength = Buffer.Length
            request.ContentType = "text/xml"
            Using requestStream As Stream = request.GetRequestStream()
                requestStream.Write(Buffer, 0, Buffer.Length)
            End Using
            Return request.GetResponse()
        Catch ex As Exception
            strErreur = ex.Message
            AddErreurSev2ToLog("PostDonnee > " & url & " : " & ex.Message)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Sets the proxy of the posts from bpeuro.ini [INTERNET]: Type_Proxy Proxy_Configuration_Manuel
    ''' (AdresseProxy, PortProxy, with LoginProxy, PasswordProxy encrypted and DomaineProxy when
    ''' ParametrageUserPassword is OUI), Proxy_Detection_Auto or Proxy_Configuration_Proxy_Automatique
    ''' (the system's proxy), otherwise a direct connection. The form and the test are for the
    ''' programs with a user; a failure leaves the previous proxy.
    ''' </summary>
    Public Sub DetectionProxy(Optional ByRef FormPP As Form = Nothing, Optional ByVal TestProxy As Boolean = True)
        Try
            Dim ini As New GestionDesFichiersIni.GestionFichierIni(GestionDesFichiersIni.gstrPathBPEuroIni)
            Select Case ini.LireINI("INTERNET", "Type_Proxy", "")
                Case "Proxy_Configuration_Manuel"
                    Dim proxy As New WebProxy(ini.LireINI("INTERNET", "AdresseProxy", ""), CInt(Val(ini.LireINI("INTERNET", "PortProxy", "0"))))
                    If UCase(ini.LireINI("INTERNET", "ParametrageUserPassword", "")) = "OUI" Then
                        proxy.Credentials = New NetworkCredential(ini.LireINI("INTERNET", "LoginProxy", ""), DeCrypter(ini.LireINI("INTERNET", "PasswordProxy", "")), ini.LireINI("INTERNET", "DomaineProxy", ""))
                    End If
                    WebRequest.DefaultWebProxy = proxy
                Case "Proxy_Detection_Auto", "Proxy_Configuration_Proxy_Automatique"
                    WebRequest.DefaultWebProxy = WebRequest.GetSystemWebProxy()
                Case Else
                    WebRequest.DefaultWebProxy = New WebProxy()
            End Select
        Catch ex As Exception
            'si erreur,on ne fait rien
        End Try
    End Sub

End Module
