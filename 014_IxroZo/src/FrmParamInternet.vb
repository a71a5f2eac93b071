''' <summary>
''' Dialog for the internet and proxy settings. On load it fills its radio buttons and text boxes
''' from the INTERNET section of bpeuro.ini, then fills any still-empty proxy address, port and
''' auto-config URL from the current user's Internet Explorer proxy settings through WinHTTP. The
''' radio buttons and the credentials box enable only their matching text boxes. Validate hands the
''' form to EnregistreParametreProxyINI and closes with OK. The connection test runs on
''' BgwDetection: it saves the form to a temporary Internet.ini, builds a proxy from it, requests a
''' test URL, shows the outcome in a message box and deletes the file.
''' </summary>
Public Class FrmParamInternet

    Public Sub New()
        InitializeComponent()
        Logo.gestionLogo()
        Icon = Logo.IconeSuiteEntreprise
    End Sub

    Private Sub BtnValider_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnValider.Click
        ' Saved with an empty string as the path argument, unlike the test, which passes the
        ' temporary Internet.ini path; setting DialogResult then closes the modal dialog.
        EnregistreParametreProxyINI(Me, "")
        DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub BtnAnnuler_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnAnnuler.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub Frmproxy_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Icon = Logo.IconeSuiteEntreprise
        ' The settings file sits beside the executable, and every value below is read from section
        ' INTERNET with an empty default.
        Dim lpath As String = Application.StartupPath & "\bpeuro.ini"

        'Type de connexion internet
        Select Case LireFichierINI(lpath, "INTERNET", "Type_Proxy", "")
            ' A missing or unrecognised Type_Proxy value matches no case and leaves the radio
            ' buttons as designed.
            Case "Connexion_Directe"
                RadioConnexionDirecte.Checked = True
            Case "Proxy_Detection_Auto"
                RadioProxyDetectionAuto.Checked = True
            Case "Proxy_Configuration_Manuel"
                RadioProxyConfigurationManuel.Checked = True
            Case "Proxy_Configuration_Proxy_Automatique"
                RadioProxyConfigurationProxyAutomatique.Checked = True
        End Select

        'Configuration manuelle du proxy
        TxtAdresseProxy.Text = LireFichierINI(lpath, "INTERNET", "AdresseProxy", "")
        TxtPortProxy.Text = LireFichierINI(lpath, "INTERNET", "PortProxy", "")
        'Configuration du proxy automatique
        TxtAdresseProxyDynamique.Text = LireFichierINI(lpath, "INTERNET", "AdresseProxyDynamique", "")
        'Spécifier le nom d'utilisateur et le mot de passe
        If UCase(LireFichierINI(lpath, "INTERNET", "ParametrageUserPassword", "")) = "OUI" Then
            ' The value is compared after UCase, so "oui" or "Oui" also ticks the box; any other
            ' value leaves it in its designed state.
            ChkUserPassword.Checked = True
        End If
        TxtLogin.Text = LireFichierINI(lpath, "INTERNET", "LoginProxy", "")
        ' The PasswordProxy value is passed through DeCrypter before it is shown.
        TxtPassword.Text = DeCrypter(LireFichierINI(lpath, "INTERNET", "PasswordProxy", ""))
        TxtDomaineProxy.Text = LireFichierINI(lpath, "INTERNET", "DomaineProxy", "")


        ' The Windows settings only fill gaps: each value is copied only when its field is still
        ' empty after the INI read, and any exception leaves the fields as they are.
        Try
            Dim currentUserIEProxyConfig As New WINHTTP_CURRENT_USER_IE_PROXY_CONFIG

            ' Fills the structure with the current user's Internet Explorer proxy settings,
            ' including the proxy string and the auto-config script URL.
            Call WinHttpGetIEProxyConfigForCurrentUser(currentUserIEProxyConfig)

            Try
                'Adresse et port
                If currentUserIEProxyConfig.lpszProxy <> "" Then
                    Dim partiesProxy() As String = Split(currentUserIEProxyConfig.lpszProxy, ":")
                    ' A plain "proxy:8080" splits into two parts and gives address "proxy" and
                    ' port "8080". A per-protocol list such as "http=p:80;https=p:443" contains
                    ' "=" and is skipped, as is any string without exactly one colon.
                    If TxtAdresseProxy.Text = "" AndAlso partiesProxy.Length = 2 AndAlso InStr(currentUserIEProxyConfig.lpszProxy, "=") = 0 Then
                        TxtAdresseProxy.Text = partiesProxy(0)
                        TxtPortProxy.Text = partiesProxy(1)
                    End If
                End If
            Catch ex As Exception

            End Try

            Try
                'Adresse dynamique (ProxyAuto)
                If currentUserIEProxyConfig.lpszAutoConfigUrl <> "" Then
                    If TxtAdresseProxyDynamique.Text = "" Then
                        TxtAdresseProxyDynamique.Text = currentUserIEProxyConfig.lpszAutoConfigUrl
                    End If
                End If
            Catch ex As Exception

            End Try
        Catch ex As Exception

        End Try

    End Sub

    Private Sub BtnTestConnexion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If Not (BgwDetection.IsBusy) Then
            BgwDetection.RunWorkerAsync()
        End If

    End Sub

    Private Sub ChkUserPassword_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkUserPassword.CheckedChanged
        ' Login, domain and password are editable only while the box is ticked.
        If ChkUserPassword.Checked = False Then
            TxtLogin.Enabled = False
            TxtDomaineProxy.Enabled = False
            TxtPassword.Enabled = False
        Else
            TxtLogin.Enabled = True
            TxtDomaineProxy.Enabled = True
            TxtPassword.Enabled = True
        End If
    End Sub

    Private Sub RadioProxyConfigurationManuel_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioProxyConfigurationManuel.CheckedChanged
        ' Address and port are editable only in manual mode, and leaving that mode disables them
        ' again.
        If RadioProxyConfigurationManuel.Checked Then
            TxtAdresseProxy.Enabled = True
            TxtPortProxy.Enabled = True
        Else
            TxtAdresseProxy.Enabled = False
            TxtPortProxy.Enabled = False
        End If
    End Sub

    Private Sub RadioProxyConfigurationProxyAutomatique_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioProxyConfigurationProxyAutomatique.CheckedChanged
        If RadioProxyConfigurationProxyAutomatique.Checked Then
            TxtAdresseProxyDynamique.Enabled = True
        Else
            TxtAdresseProxyDynamique.Enabled = False
        End If
    End Sub


    ''' <summary>
    ''' Runs on the BgwDetection worker thread and reports its result through ReportProgress instead
    ''' of touching the UI directly.
    ''' </summary>
    Public Sub TestDetectionProxy()
        ActivationTLS()

        Dim objet As System.Net.HttpWebRequest = System.Net.WebRequest.Create("https://connexion-test.example")
        Dim resultat As System.Net.HttpWebResponse
        Dim proxy As System.Net.IWebProxy
        Dim pathINI As String = Application.StartupPath & "\Internet.ini"

        Try
            ' Because the call is handed the form, it is marshalled to the UI thread with Invoke;
            ' it writes to the temporary Internet.ini path that is read back on the next line.
            Me.Invoke(New MethodInvoker(Sub() EnregistreParametreProxyINI(Me, pathINI)))
            proxy = InitialisationProxyINI(True, pathINI)
            ' At 10000 ms the request gives up after 10 seconds, which arrives here as a
            ' WebException.
            objet.Timeout = 10000
            objet.Proxy = proxy
            resultat = objet.GetResponse()
            resultat.Close()
            BgwDetection.ReportProgress(100, "La connexion a réussi")

        Catch ws As Net.WebException
            ' InStr returns the match position, so any message containing "404" is reported as
            ' server not found.
            If InStr(ws.Message, "404") Then
                BgwDetection.ReportProgress(100, "Detection Proxy : Le serveur est introuvable.")
            Else
                BgwDetection.ReportProgress(100, "Detection Proxy : " & ws.Message)
            End If

        Catch ex As Exception
            BgwDetection.ReportProgress(100, "Detection Proxy : " & ex.Message & vbCrLf)

        End Try

        ' Runs after success and after both caught failures, so the temporary file is removed
        ' whatever the test outcome.
        If System.IO.File.Exists(pathINI) Then
            System.IO.File.Delete(pathINI)
        End If
    End Sub

    Private Sub BtnTestConnexion_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnTestConnexion.Click
        ' The button is disabled here and re-enabled only in RunWorkerCompleted, so the test
        ' cannot be started twice at once.
        BtnTestConnexion.Enabled = False
        If Not (BgwDetection.IsBusy) Then
            BgwDetection.RunWorkerAsync()
        End If
    End Sub
    Private Sub BgwDetection_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BgwDetection.DoWork
        TestDetectionProxy()
    End Sub

    Private Sub BgwDetection_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BgwDetection.ProgressChanged

        ' ProgressChanged is raised on the thread that started the worker, so the message box is
        ' shown from the UI thread; UserState carries the text built in TestDetectionProxy.
        DevExpress.XtraEditors.XtraMessageBox.Show(CStr(e.UserState), "Résultat du test de connexion", MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

    Private Sub BgwDetection_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BgwDetection.RunWorkerCompleted
        BtnTestConnexion.Enabled = True
    End Sub
End Class
