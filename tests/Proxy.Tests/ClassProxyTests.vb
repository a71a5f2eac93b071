' Tests ClassProxy.Detection against the local Serveur acting as a proxy that requires a login and
' password. ProxyManuel writes a manual proxy setting into bpeuro.ini. Repondeur answers the
' parameters dialog that Detection opens when the proxy refuses authentication. The returned
' IWebProxy, the dialog count and bpeuro.ini are then checked.
Imports DevExpress.XtraEditors
Imports Proxy
Imports ServeurTestConnexion

Public Class ClassProxyTests

    ' A manual proxy in bpeuro.ini: the local server, which asks for jdupont/secret and serves
    ' the test site (a loopback address would not go through the proxy).
    Private Shared Function ProxyManuel(ByVal serveur As Serveur) As Installation
        ' The arguments become the lines of bpeuro.ini, and the port is the one the started server
        ' reports.
        Return New Installation("[INTERNET]", "Type_Proxy=Proxy_Configuration_Manuel", "AdresseProxy=127.0.0.1", "PortProxy=" & serveur.Port)
    End Function

    <Fact>
    Public Sub Detection_demande_les_parametres_quand_le_proxy_refuse_l_authentification()
        Using serveur As New Serveur(0, "jdupont:secret")
            serveur.Demarrer()
            Dim proxy As String = "http://127.0.0.1:" & serveur.Port & "/"
            Using install As Installation = ProxyManuel(serveur)
                ' Incremented inside the answer, so it counts how many times the dialog was shown.
                Dim fenetres As Integer = 0
                Dim proxyWeb As IWebProxy
                ' Disposing Repondeur before the assertions rethrows any exception raised inside
                ' the answer, and fails the test if a window stayed open.
                Using New Repondeur(Function(frm)
                                        fenetres += 1
                                        Repondeur.Controle(Of CheckEdit)(frm, "ChkUserPassword").Checked = True
                                        Repondeur.Controle(Of TextEdit)(frm, "TxtLogin").Text = "jdupont"
                                        Repondeur.Controle(Of TextEdit)(frm, "TxtPassword").Text = "secret"
                                        Repondeur.Controle(Of SimpleButton)(frm, "BtnValider").PerformClick()
                                        Return True
                                    End Function)
                    proxyWeb = New ClassProxy(Nothing).Detection(True, "http://www.test-connexion.example/")
                End Using
                ' Exactly one dialog: correct credentials must be accepted without asking again.
                Assert.Equal(1, fenetres)
                Assert.Equal(New Uri(proxy), proxyWeb.GetProxy(New Uri("http://www.test-connexion.example/")))
                ' The credentials are read for the proxy URI with the Basic scheme, which is how
                ' the server's login and password pair would be presented.
                Dim identifiants As NetworkCredential = proxyWeb.Credentials.GetCredential(New Uri(proxy), "Basic")
                Assert.Equal("jdupont", identifiants.UserName)
                Assert.Equal("secret", identifiants.Password)
                ' The checkbox choice is stored in upper case in bpeuro.ini.
                Assert.Equal("OUI", install.Internet("ParametrageUserPassword"))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub Detection_garde_le_proxy_quand_la_fenetre_est_annulee()
        Using serveur As New Serveur(0, "jdupont:secret")
            serveur.Demarrer()
            Using install As Installation = ProxyManuel(serveur)
                Dim fenetres As Integer = 0
                Dim proxyWeb As IWebProxy
                Using New Repondeur(Function(frm)
                                        fenetres += 1
                                        ' Cancel is clicked without filling anything in.
                                        Repondeur.Controle(Of SimpleButton)(frm, "BtnAnnuler").PerformClick()
                                        Return True
                                    End Function)
                    proxyWeb = New ClassProxy(Nothing).Detection(True, "http://www.test-connexion.example/")
                End Using
                Assert.Equal(1, fenetres)
                ' After a cancel, Detection still returns the configured proxy rather than failing
                ' or going direct.
                Assert.Equal(New Uri("http://127.0.0.1:" & serveur.Port & "/"), proxyWeb.GetProxy(New Uri("http://www.test-connexion.example/")))
                ' Nothing means the key is absent, so a cancelled dialog writes nothing to
                ' bpeuro.ini.
                Assert.Null(install.Internet("ParametrageUserPassword"))
            End Using
        End Using
    End Sub

End Class
