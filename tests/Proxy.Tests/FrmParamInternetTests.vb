' Drives FrmParamInternet as a modal dialog, with Repondeur acting on the form from its timer
' while ShowDialog runs. One test records what the form loads from bpeuro.ini, and another fills
' the fields, validates, and checks what was saved. TesterLaConnexion presses the connection test,
' waits for the message box and for the test to end, then closes the dialog. The last two tests
' run it against the local Serveur.
Imports DevExpress.XtraEditors
Imports Proxy
Imports ServeurTestConnexion

Public Class FrmParamInternetTests

    ''' <summary>
    ''' Shorthand for finding a named text field anywhere in the form.
    ''' </summary>
    Private Shared Function Texte(ByVal frm As Form, ByVal nom As String) As TextEdit
        Return Repondeur.Controle(Of TextEdit)(frm, nom)
    End Function

    ''' <summary>
    ''' Shorthand for the check and radio controls, which are both CheckEdit.
    ''' </summary>
    Private Shared Function Case_(ByVal frm As Form, ByVal nom As String) As CheckEdit
        Return Repondeur.Controle(Of CheckEdit)(frm, nom)
    End Function

    <Fact>
    Public Sub Chargement_lit_les_parametres_Internet_de_bpeuro_ini()
        ' The password is stored encrypted with Crypter, so the form has to decrypt it for the
        ' field to show "secret".
        Using install As New Installation("[INTERNET]", "Type_Proxy=Proxy_Configuration_Manuel", "AdresseProxy=10.0.0.8", "PortProxy=3128",
                                          "ParametrageUserPassword=oui", "LoginProxy=jdupont", "PasswordProxy=" & TurboDLL.General.Crypter("secret"), "DomaineProxy=AGENCE")
            ' Values are collected inside the answer and asserted only after the dialog has
            ' closed. Assertion failures then surface directly instead of being caught by
            ' Repondeur.
            Dim lus As New Dictionary(Of String, Object)
            Using New Repondeur(Function(frm)
                                    For Each nom In {"TxtAdresseProxy", "TxtPortProxy", "TxtAdresseProxyDynamique", "TxtLogin", "TxtPassword", "TxtDomaineProxy"}
                                        lus(nom) = Texte(frm, nom).Text
                                    Next
                                    For Each nom In {"RadioConnexionDirecte", "RadioProxyConfigurationManuel", "ChkUserPassword"}
                                        lus(nom) = Case_(frm, nom).Checked
                                    Next
                                    lus("Saisie de l'adresse") = Texte(frm, "TxtAdresseProxy").Enabled
                                    lus("Saisie du login") = Texte(frm, "TxtLogin").Enabled
                                    ' Setting DialogResult closes the modal dialog; Cancel makes
                                    ' sure nothing is saved.
                                    frm.DialogResult = DialogResult.Cancel
                                    Return True
                                End Function)
                Assert.Equal(DialogResult.Cancel, New FrmParamInternet().ShowDialog())
            End Using
            Assert.Equal("10.0.0.8", lus("TxtAdresseProxy"))
            Assert.Equal("3128", lus("TxtPortProxy"))
            ' The machine has no proxy settings (WinHTTP stand-in): the empty field stays empty.
            Assert.Equal("", lus("TxtAdresseProxyDynamique"))
            Assert.Equal("jdupont", lus("TxtLogin"))
            Assert.Equal("secret", lus("TxtPassword"))
            Assert.Equal("AGENCE", lus("TxtDomaineProxy"))
            Assert.Equal(False, lus("RadioConnexionDirecte"))
            Assert.Equal(True, lus("RadioProxyConfigurationManuel"))
            Assert.Equal(True, lus("ChkUserPassword"))
            ' Both fields are enabled because manual mode and the login checkbox are loaded as
            ' set.
            Assert.Equal(True, lus("Saisie de l'adresse"))
            Assert.Equal(True, lus("Saisie du login"))
        End Using
    End Sub

    <Fact>
    Public Sub OK_enregistre_les_parametres_dans_bpeuro_ini()
        ' The file starts with only a [GENERAL] key, so the test can check that saving leaves
        ' other sections alone.
        Using install As New Installation("[GENERAL]", "Profil=_DEFAULT_")
            Using New Repondeur(Function(frm)
                                    Case_(frm, "RadioProxyConfigurationManuel").Checked = True
                                    Texte(frm, "TxtAdresseProxy").Text = "10.0.0.8"
                                    Texte(frm, "TxtPortProxy").Text = "3128"
                                    Case_(frm, "ChkUserPassword").Checked = True
                                    Texte(frm, "TxtLogin").Text = "jdupont"
                                    Texte(frm, "TxtPassword").Text = "secret"
                                    Texte(frm, "TxtDomaineProxy").Text = "AGENCE"
                                    ' Clicking the button runs the form's own save and close path,
                                    ' which should yield OK.
                                    Repondeur.Controle(Of SimpleButton)(frm, "BtnValider").PerformClick()
                                    Return True
                                End Function)
                Assert.Equal(DialogResult.OK, New FrmParamInternet().ShowDialog())
            End Using
            Assert.Equal("Proxy_Configuration_Manuel", install.Internet("Type_Proxy"))
            Assert.Equal("10.0.0.8", install.Internet("AdresseProxy"))
            Assert.Equal("3128", install.Internet("PortProxy"))
            ' The unused dynamic address is written as an empty value, unlike a missing key, which
            ' Internet returns as Nothing.
            Assert.Equal("", install.Internet("AdresseProxyDynamique"))
            Assert.Equal("OUI", install.Internet("ParametrageUserPassword"))
            Assert.Equal("jdupont", install.Internet("LoginProxy"))
            ' The stored value equals a fresh Crypter("secret"), so encrypting the same text gives
            ' the same result each time.
            Assert.Equal(TurboDLL.General.Crypter("secret"), install.Internet("PasswordProxy"))
            Assert.Equal("AGENCE", install.Internet("DomaineProxy"))
            Assert.Equal("_DEFAULT_", TurboDLL.GestionDesFichiersIni.LireFichierINI(install.BpeuroIni, "GENERAL", "Profil"))
        End Using
    End Sub

    ' Clicks "Tester la connexion", answers the result and closes the dialog once the test is over.
    Private Shared Function TesterLaConnexion() As Repondeur
        ' The state is kept in the closure across timer ticks: the first tick clicks the button,
        ' and later ticks wait.
        Dim clique As Boolean = False
        ' r is declared before the Repondeur is made, so the answer can read r.Messages. Ticks
        ' only fire during ShowDialog, after r has been assigned.
        Dim r As Repondeur = Nothing
        r = New Repondeur(Function(frm)
                              ' A message box is the window on top, and Repondeur has already
                              ' recorded its text; closing it with OK lets the test continue.
                              If Repondeur.TexteMessage(frm) IsNot Nothing Then
                                  frm.DialogResult = DialogResult.OK
                                  Return True
                              End If
                              Dim bouton = Repondeur.Controle(Of SimpleButton)(frm, "BtnTestConnexion")
                              If Not clique Then
                                  clique = True
                                  bouton.PerformClick()
                                  ' Returning False keeps the form out of the handled set, so
                                  ' later ticks come back to it.
                                  Return False
                              End If
                              ' The button is enabled again when the test is over.
                              If r.Messages.Count = 0 OrElse Not bouton.Enabled Then Return False
                              ' Cancel closes the dialog without saving, once a message has been
                              ' seen and the button is enabled again.
                              frm.DialogResult = DialogResult.Cancel
                              Return True
                          End Function)
        Using r
            ' The dialog's result is not used; the outcome is read from the recorded messages.
            Call New FrmParamInternet().ShowDialog()
        End Using
        ' Returned after disposal, which has already thrown on any error or timeout, while
        ' Messages can still be read.
        Return r
    End Function

    <Fact>
    Public Sub Tester_la_connexion_interroge_l_adresse_de_test_puis_supprime_Internet_ini()
        Using serveur As New Serveur(0)
            serveur.Demarrer()
            ' The test address points to the local server's root, which answers successfully.
            Using install As New Installation("[INTERNET]", "AdresseTestConnexion=http://127.0.0.1:" & serveur.Port & "/")
                Dim r As Repondeur = TesterLaConnexion()
                ' Exactly one message box is expected, with the success text.
                Assert.Equal({"La connexion a réussi"}, r.Messages)
                Assert.False(File.Exists(install.InternetIni))
                ' The settings on screen were tried from Internet.ini: bpeuro.ini waits for OK.
                Assert.Null(install.Internet("Type_Proxy"))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub Tester_la_connexion_signale_le_serveur_introuvable()
        Using serveur As New Serveur(0)
            serveur.Demarrer()
            ' The same server, but a path under it that the server does not serve.
            Using install As New Installation("[INTERNET]", "AdresseTestConnexion=http://127.0.0.1:" & serveur.Port & "/absente")
                ' The failure message is shown as the only message box.
                Assert.Equal({"Detection Proxy : Le serveur est introuvable."}, TesterLaConnexion().Messages)
                ' Internet.ini is removed after a failed test as well as after a successful one.
                Assert.False(File.Exists(install.InternetIni))
            End Using
        End Using
    End Sub

End Class
