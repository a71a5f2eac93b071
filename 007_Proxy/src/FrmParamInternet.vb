' Lets the user choose how the application reaches the internet (direct connection,
' auto-detection, manual proxy or automatic configuration script), enter optional proxy
' credentials, and test that choice. On load the form fills itself from the [INTERNET] section of
' bpeuro.ini, then fills any still-empty address fields from the current user's Windows proxy
' settings. Validating saves the form through EnregistreParametreProxyINI. The test button runs
' TestDetectionProxy on a BackgroundWorker, which saves the same settings to a temporary
' Internet.ini, builds a proxy from that file, requests a test page and sends the outcome back to
' the UI thread as a message box.
Option Explicit On 
Option Strict On

Imports System
Imports System.Net
Imports System.IO
Imports DevExpress.XtraEditors

Public Class FrmParamInternet

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        'Ajout 30.11.2009 gestion logo 
        Call gestionLogo()
        ' The icon is set again in Frmproxy_Load.
        Icon = IconeSuiteEntreprise


        'Add any initialization after the InitializeComponent() call

    End Sub

Private Sub BtnValider_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnValider.Click

    ' An empty file name is passed here, whereas the connection test passes the temporary
    ' Internet.ini path.
    Call EnregistreParametreProxyINI(Me, "")
    Me.DialogResult = DialogResult.OK

End Sub

Private Sub BtnAnnuler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAnnuler.Click

    Me.DialogResult = DialogResult.Cancel

End Sub

Private Sub Frmproxy_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    'Ajout 30.11.2009 gestion logo 
    Me.Icon = IconeSuiteEntreprise

    Dim FichierIni As String
    Dim lpProxyConfig As winhttpvb.WINHTTP_CURRENT_USER_IE_PROXY_CONFIG
    Dim RetourProxy As Boolean
    Dim Str_Type_Proxy As String

    FichierIni = Application.StartupPath & "\bpeuro.ini"

    'Récup du type de paramétrage proxy connexion directe, autodetection, configuration manuel c'est comme ça aussi
    'que je récup mes paramètres.
    Str_Type_Proxy = LireFichierINI(FichierIni, "INTERNET", "Type_Proxy", "")
    ' A missing or unrecognised Type_Proxy value leaves every radio button unchecked.
    Select Case Str_Type_Proxy
        Case "Connexion_Directe"
            Me.RadioConnexionDirecte.Checked = True
        Case "Proxy_Detection_Auto"
            Me.RadioProxyDetectionAuto.Checked = True
        Case "Proxy_Configuration_Manuel"
            Me.RadioProxyConfigurationManuel.Checked = True
        Case "Proxy_Configuration_Proxy_Automatique"
            Me.RadioProxyConfigurationProxyAutomatique.Checked = True
    End Select


    Me.TxtAdresseProxy.Text = LireFichierINI(FichierIni, "INTERNET", "AdresseProxy", "")
    Me.TxtPortProxy.Text = LireFichierINI(FichierIni, "INTERNET", "PortProxy", "")
    Me.TxtAdresseProxyDynamique.Text = LireFichierINI(FichierIni, "INTERNET", "AdresseProxyDynamique", "")

    ' The value is compared after UCase$, so "oui" or "Oui" also enable the credential fields.
    If UCase$(LireFichierINI(FichierIni, "INTERNET", "ParametrageUserPassword", "")) = "OUI" Then
        Me.ChkUserPassword.Checked = True
    End If
    Me.TxtLogin.Text = LireFichierINI(FichierIni, "INTERNET", "LoginProxy", "")
    ' The stored password goes through DeCrypter before it is displayed.
    Me.TxtPassword.Text = DeCrypter(LireFichierINI(FichierIni, "INTERNET", "PasswordProxy", ""))
    Me.TxtDomaineProxy.Text = LireFichierINI(FichierIni, "INTERNET", "DomaineProxy", "")

    'Lecture de la config PROXY standard sur windows avec l'object winhtpvb
    Try
        lpProxyConfig = Nothing
        ' Any failure while reading the Windows settings is swallowed by the outer Try, so the
        ' form keeps the values read from the INI file.
        RetourProxy = winhttpvb.WinHttpGetIEProxyConfigForCurrentUser(lpProxyConfig)

        'Lecture de l'adresse du proxy dans la config de windows
        Try
            ' In VB a Nothing string compares equal to "", so an unset value skips this block.
            If lpProxyConfig.lpszProxy <> "" Then
                Dim partiesProxy() As String = Split(lpProxyConfig.lpszProxy, ":")
                ' The Windows value is used only when the INI file gave no address and the setting
                ' holds exactly one host:port pair. For example, "proxy.local:8080" splits into
                ' address "proxy.local" and port "8080". A per-protocol value such as
                ' "http=a:80;https=a:443" is ignored because it contains "=", and a bare
                ' "proxy.local" is ignored because it splits into one part.
                If Me.TxtAdresseProxy.Text = "" AndAlso partiesProxy.Length = 2 AndAlso InStr(lpProxyConfig.lpszProxy, "=") = 0 Then
                    Me.TxtAdresseProxy.Text = partiesProxy(0)
                    Me.TxtPortProxy.Text = partiesProxy(1)
                End If
            End If
        Catch ex As Exception
        End Try

        'Lecture de l'adresse de configuration automatique dans la config de windows
        Try
            If lpProxyConfig.lpszAutoConfigUrl <> "" Then
                ' An address from the INI file takes precedence over the Windows automatic
                ' configuration URL.
                If Me.TxtAdresseProxyDynamique.Text = "" Then
                    Me.TxtAdresseProxyDynamique.Text = lpProxyConfig.lpszAutoConfigUrl
                End If
            End If
        Catch ex As Exception
        End Try

    Catch ex As Exception

    End Try

End Sub

Private Sub BtnTestConnexion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    If Not Me.BgwDetection.IsBusy Then
        BgwDetection.RunWorkerAsync()
    End If

End Sub
Private Sub ChkUserPassword_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkUserPassword.CheckedChanged

    ' Login, domain and password can be edited only while the box is ticked.
    If Not Me.ChkUserPassword.Checked Then
        Me.TxtLogin.Enabled = False
        Me.TxtDomaineProxy.Enabled = False
        Me.TxtPassword.Enabled = False
    Else
        Me.TxtLogin.Enabled = True
        Me.TxtDomaineProxy.Enabled = True
        Me.TxtPassword.Enabled = True

    End If

End Sub

Private Sub RadioProxyConfigurationManuel_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioProxyConfigurationManuel.CheckedChanged
    ' The proxy address and port can be edited only in manual mode.
    If Me.RadioProxyConfigurationManuel.Checked Then
        Me.TxtAdresseProxy.Enabled = True
        Me.TxtPortProxy.Enabled = True
    Else
        Me.TxtAdresseProxy.Enabled = False
        Me.TxtPortProxy.Enabled = False
    End If
End Sub

Private Sub RadioProxyConfigurationProxyAutomatique_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioProxyConfigurationProxyAutomatique.CheckedChanged
    ' The configuration script address can be edited only in automatic configuration mode.
    If Me.RadioProxyConfigurationProxyAutomatique.Checked Then
        Me.TxtAdresseProxyDynamique.Enabled = True
    Else
        Me.TxtAdresseProxyDynamique.Enabled = False
    End If
End Sub

''' <summary>
''' Runs on the BackgroundWorker thread and reports results only through ReportProgress, so the
''' message boxes are shown on the UI thread by BgwDetection_ProgressChanged.
''' </summary>
Public Sub TestDetectionProxy() 'Source http://support.microsoft.com/kb/308820/fr

    Dim URL As String
    Dim Request As HttpWebRequest
    Dim Response As HttpWebResponse
    Dim WebError As WebException
    Dim FichierIni As String
    Dim Strtexte As String
    Dim proxyWeb As IWebProxy

    ' The test address is read from bpeuro.ini [INTERNET] AdresseTestConnexion, this site by default.
    URL = LireFichierINI(Application.StartupPath & "\bpeuro.ini", "INTERNET", "AdresseTestConnexion", "http://www.test-connexion.example")
    Request = CType(HttpWebRequest.Create(URL), HttpWebRequest)
    FichierIni = Application.StartupPath & "\Internet.ini"

    Try
        ' Saving reads the form's controls, so it is marshalled to the UI thread with Invoke. It
        ' must finish before InitialisationProxyINI reads the same file back.
        Me.Invoke(New Action(Of String)(AddressOf EnregistreParametresTest), FichierIni)
        proxyWeb = InitialisationProxyINI(True, FichierIni)
        ' 10000 ms gives a ten-second timeout.
        Request.Timeout = 10000

        Request.Proxy = proxyWeb
        Response = CType(Request.GetResponse(), HttpWebResponse)
        Response.Close()

        BgwDetection.ReportProgress(100, "La connexion a réussi")
    Catch WebError
        ' A WebException whose message contains "404" is shown as "server not found"; any other
        ' WebException is reported with its own message.
        If InStr(WebError.Message, "404") <> 0 Then
            Strtexte = "Detection Proxy : Le serveur est introuvable."
            BgwDetection.ReportProgress(100, Strtexte)
        Else
            Strtexte = "Detection Proxy : " & WebError.Message

            BgwDetection.ReportProgress(100, Strtexte)
        End If
    Catch ex As Exception

        BgwDetection.ReportProgress(100, "Detection Proxy : " & ex.Message & vbCrLf)

    End Try

    ' This step is reached after a success or after any caught error, so the temporary
    ' Internet.ini does not outlive the test.
    If File.Exists(FichierIni) = True Then
        File.Delete(FichierIni)
    End If

End Sub

Private Sub EnregistreParametresTest(ByVal Fichier As String)
    Call EnregistreParametreProxyINI(Me, Fichier)
End Sub

Private Sub BtnTestConnexion_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnTestConnexion.Click

    ' The button stays disabled until RunWorkerCompleted, and the IsBusy check prevents a second
    ' concurrent run.
    Me.BtnTestConnexion.Enabled = False

    If Not Me.BgwDetection.IsBusy Then
        BgwDetection.RunWorkerAsync()
    End If

End Sub


Private Sub BgwDetection_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BgwDetection.DoWork
    TestDetectionProxy()

End Sub

Private Sub BgwDetection_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BgwDetection.ProgressChanged

    ' UserState carries the text passed as the second argument to ReportProgress.
    DevExpress.XtraEditors.XtraMessageBox.Show(CStr(e.UserState), "Résultat du test de connexion", MessageBoxButtons.OK, MessageBoxIcon.Information)
End Sub

Private Sub BgwDetection_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BgwDetection.RunWorkerCompleted
    Me.BtnTestConnexion.Enabled = True
End Sub
End Class
