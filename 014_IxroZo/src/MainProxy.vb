' Saves the program's proxy settings to the INTERNET section of an INI file, then loads them back
' as an IWebProxy for web requests. mainProxy shows the settings form modally.
' EnregistreParametreProxyINI checks that form and writes the keys. InitialisationProxyINI later
' reads the same keys, so the key names and the Type_Proxy values must match in both places. For
' the two automatic modes the loader calls Detection_Proxy_Auto to get a proxy string from
' WinHTTP. The password is stored through Crypter and read back through DeCrypter, and both
' functions use bpeuro.ini in the startup folder when no file is given.
Imports System.Net
Imports System
Imports Microsoft.Win32
Public Module MainProxy

    Public Sub mainProxy()
        Dim TestFenetreIniProxy As New FrmParamInternet
        TestFenetreIniProxy.ShowDialog()
    End Sub

    Public Function EnregistreParametreProxyINI(ByRef FormEnCours As FrmParamInternet, Optional ByVal FichierIni As String = "") As Boolean
        Try
            If FichierIni = "" Then FichierIni = Application.StartupPath & "\bpeuro.ini"
            If FormEnCours.RadioProxyConfigurationManuel.Checked Then
                If FormEnCours.TxtAdresseProxy.Text = "" Then
                    DevExpress.XtraEditors.XtraMessageBox.Show("L'adresse du proxy doit être renseignée (Exemple : 127.0.0.1)", "Mise à jour")
                    FormEnCours.TxtAdresseProxy.Focus()
                    Exit Function
                End If
                If FormEnCours.TxtPortProxy.Text = "" Then
                    DevExpress.XtraEditors.XtraMessageBox.Show("Le port du proxy doit être renseigné (Exemple : 8080)", "Mise à jour")
                    FormEnCours.TxtPortProxy.Focus()
                    Exit Function
                End If
            End If
            ' The script URL is required only in the automatic-script mode; the other modes accept
            ' an empty field here.
            If FormEnCours.RadioProxyConfigurationProxyAutomatique.Checked AndAlso FormEnCours.TxtAdresseProxyDynamique.Text = "" Then
                DevExpress.XtraEditors.XtraMessageBox.Show("L'adresse du script de configuration automatique doit être renseignée (Exemple : http://127.0.0.1/proxy.pac)", "Mise à jour")
                FormEnCours.TxtAdresseProxyDynamique.Focus()
                Exit Function
            End If

            ' If none of the four radios is checked, no Type_Proxy value is written and the
            ' earlier one stays in the file.
            If FormEnCours.RadioConnexionDirecte.Checked Then
                EcrireFichierINI(FichierIni, "INTERNET", "Type_Proxy", "Connexion_Directe")
            ElseIf FormEnCours.RadioProxyDetectionAuto.Checked Then
                EcrireFichierINI(FichierIni, "INTERNET", "Type_Proxy", "Proxy_Detection_Auto")
            ElseIf FormEnCours.RadioProxyConfigurationManuel.Checked Then
                EcrireFichierINI(FichierIni, "INTERNET", "Type_Proxy", "Proxy_Configuration_Manuel")
            ElseIf FormEnCours.RadioProxyConfigurationProxyAutomatique.Checked Then
                EcrireFichierINI(FichierIni, "INTERNET", "Type_Proxy", "Proxy_Configuration_Proxy_Automatique")
            End If

            ' Clearing the flag first means an unchecked box erases an earlier OUI. The loader
            ' applies the saved credentials only when it reads OUI.
            EcrireFichierINI(FichierIni, "INTERNET", "ParametrageUserPassword", "")
            If FormEnCours.ChkUserPassword.Checked Then
                EcrireFichierINI(FichierIni, "INTERNET", "ParametrageUserPassword", "OUI")
            End If
            ' Login, password and domain are saved even when the box is unchecked, so they are
            ' kept when the box is turned back on.
            EcrireFichierINI(FichierIni, "INTERNET", "LoginProxy", FormEnCours.TxtLogin.Text)
            EcrireFichierINI(FichierIni, "INTERNET", "PasswordProxy", Crypter(FormEnCours.TxtPassword.Text))
            EcrireFichierINI(FichierIni, "INTERNET", "DomaineProxy", FormEnCours.TxtDomaineProxy.Text)

            ' Address, port and script URL are saved for every mode; the loader reads only the
            ' ones its mode needs.
            EcrireFichierINI(FichierIni, "INTERNET", "AdresseProxy", FormEnCours.TxtAdresseProxy.Text)
            EcrireFichierINI(FichierIni, "INTERNET", "PortProxy", FormEnCours.TxtPortProxy.Text)
            EcrireFichierINI(FichierIni, "INTERNET", "AdresseProxyDynamique", FormEnCours.TxtAdresseProxyDynamique.Text)

        Catch ex As Exception
            ' Any exception, from the INI writes or from Crypter, is reported and returns False.
            ' Keys written before the failure stay in the file.
            DevExpress.XtraEditors.XtraMessageBox.Show("Problème lors de l'enregistrement des paramètres du proxy." & vbCrLf & vbCrLf & "Message d'erreur : " & ex.Message, "Mise à jour")
            Return False
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Asks WinHTTP for the proxy to use for a fixed URL, using the given configuration script
    ''' URL, or auto-detection when none is given. It returns WinHTTP's proxy string, or an empty string when the
    ''' lookup fails or throws.
    ''' </summary>
    Public Function Detection_Proxy_Auto(Optional ByVal URLScriptAuto As String = "") As String
        Dim IpProxy As String

        ' The proxy rules are evaluated for this address only, so a script that routes hosts
        ' differently may answer other URLs another way.
        Dim Url As String = "http://se.update.example"
        Dim wphOption As New WINHTTP_AUTOPROXY_OPTIONS
        Dim ProxyInfo As New PROXY_INFO
        ' Without a script URL, WinHTTP finds the script itself through DHCP and DNS. With a URL,
        ' it downloads that script and no discovery flags are set.
        If URLScriptAuto = "" Then
            wphOption.dwFlags = WINHTTP_AUTOPROXY_AUTO_DETECT
            wphOption.dwAutoDetectFlags = WINHTTP_AUTO_DETECT_TYPE_DHCP Or WINHTTP_AUTO_DETECT_TYPE_DNS_A
        Else
            wphOption.dwFlags = WINHTTP_AUTOPROXY_CONFIG_URL
            wphOption.dwAutoDetectFlags = 0
        End If
        wphOption.autoConfigUrl = URLScriptAuto
        wphOption.lpReserved = IntPtr.Zero
        wphOption.dwReserved = 0
        ' WinHTTP reads any nonzero value as true, which lets it send the user's logon credentials
        ' if the script server asks for them.
        wphOption.autoLogon = -1
        Try
            Dim hsession As IntPtr
            Dim UserAgent As String = "Mozilla/4.0 (compatible; MSIE 6.0; Windows NT 5.1; SV1)"
            ' The session is opened with no proxy, so fetching the script goes out directly.
            hsession = WinHttpOpen(UserAgent, WINHTTP_ACCESS_TYPE_NO_PROXY, "", "", 0)
            ' Both outcomes close the session handle before returning.
            If WinHttpGetProxyForUrl(hsession, Url, wphOption, ProxyInfo) = True Then
                WinHttpCloseHandle(hsession)
                IpProxy = ProxyInfo.proxy
                Return IpProxy
            Else
                WinHttpCloseHandle(hsession)
                Return ""
            End If
        Catch ex As Exception
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Builds the proxy from the INI settings, starting from the system default proxy. TestRequete
    ''' is created only so its Proxy.Credentials can be copied in the direct and fallback cases.
    ''' </summary>
    Public Function InitialisationProxyINI(Optional ByVal TestProxy As Boolean = True, Optional ByVal FichierIni As String = "") As System.Net.IWebProxy
        '----------------------------------
        'Cette fonction renvoit un objet IWebProxy utilisé dans un webrequest
        'Paramétrage ajouté le 19/01/2009
        '----------------------------------
        Dim WebProxy As System.Net.IWebProxy = WebRequest.DefaultWebProxy
        Dim TestRequete As Net.HttpWebRequest = CType(WebRequest.Create("https://se.update.example"), HttpWebRequest)
        Dim LoginProxy As String
        Dim PwdProxy As String
        Dim DomProxy As String
        Dim strTypeProxy As String

        Try
            If FichierIni = "" Then FichierIni = Application.StartupPath & "\bpeuro.ini"
            Dim IpProxy As String
            strTypeProxy = LireFichierINI(FichierIni, "INTERNET", "Type_Proxy")
            ' Any Type_Proxy value not listed below is handled the same way as Connexion_Directe.
            Select Case strTypeProxy
                Case "Connexion_Directe"
                    WebProxy = WebRequest.DefaultWebProxy
                    WebProxy.Credentials = TestRequete.Proxy.Credentials
                Case "Proxy_Detection_Auto"
                    IpProxy = Detection_Proxy_Auto()
                    If IpProxy <> "" Then
                        If InStr(IpProxy, ":") = 0 Then
                        Else
                            WebProxy = New System.Net.WebProxy(IpProxy)
                        End If
                    End If
                Case "Proxy_Configuration_Manuel"
                    Dim AdresseProxy As String = LireFichierINI(FichierIni, "INTERNET", "AdresseProxy")
                    Dim PortProxy As String = LireFichierINI(FichierIni, "INTERNET", "PortProxy")
                    ' CInt throws on an empty or non-numeric port. Control then goes to the Catch,
                    ' which returns the default proxy.
                    WebProxy = New System.Net.WebProxy(AdresseProxy, CInt(PortProxy))
                Case "Proxy_Configuration_Proxy_Automatique"
                    Dim AdresseProxyDynamique As String = LireFichierINI(FichierIni, "INTERNET", "AdresseProxyDynamique")
                    ' Handled the same way as auto-detection, except that WinHTTP runs the script
                    ' at the saved URL.
                    IpProxy = Detection_Proxy_Auto(AdresseProxyDynamique)
                    If IpProxy <> "" Then
                        If InStr(IpProxy, ":") = 0 Then
                        Else
                            WebProxy = New System.Net.WebProxy(IpProxy)
                        End If
                    End If
                Case Else
                    WebProxy = WebRequest.DefaultWebProxy
                    WebProxy.Credentials = TestRequete.Proxy.Credentials
            End Select

            ' Credentials are set after the Select, on whichever proxy was chosen. With OUI they
            ' come from the saved login, the decrypted password and the domain; otherwise they are
            ' those of the current Windows user.
            If UCase$(LireFichierINI(FichierIni, "INTERNET", "ParametrageUserPassword")) = "OUI" Then
                LoginProxy = LireFichierINI(FichierIni, "INTERNET", "LoginProxy")
                PwdProxy = DeCrypter(LireFichierINI(FichierIni, "INTERNET", "PasswordProxy"))
                DomProxy = LireFichierINI(FichierIni, "INTERNET", "DomaineProxy")
                WebProxy.Credentials = New System.Net.NetworkCredential(LoginProxy, PwdProxy, DomProxy)
            Else
                WebProxy.Credentials = System.Net.CredentialCache.DefaultCredentials
            End If
        Catch ex As Exception
            ' Errors are always logged. The message box appears only when TestProxy is True, so
            ' callers can run this without any dialog.
            Dim MsgErreur As String = "Turbo MAJ Détection Proxy : " & ex.Message & ex.StackTrace
            Ecrit_Log(MsgErreur)

            If TestProxy Then
                DevExpress.XtraEditors.XtraMessageBox.Show("Problème lors de l'initialisation des paramètres Internet" & vbNewLine & ex.Message, "Turbo Télétransmission")
            End If
            WebProxy = WebRequest.DefaultWebProxy
        End Try
        Return WebProxy
    End Function


End Module
