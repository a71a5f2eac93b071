Imports System.Net

''' <summary>
''' La détection du proxy des programmes de la suite (DetectionProxy de 006, 010 et 014) : le
''' proxy vient du paramétrage Internet de bpeuro.ini ([INTERNET], voir InitialisationProxyINI).
''' Quand le test est demandé et que le proxy refuse l'authentification, la fenêtre de
''' paramétrage Internet s'ouvre pour la saisie des paramètres, puis le proxy est refait et testé
''' de nouveau, jusqu'à ce qu'il accepte ou que la fenêtre soit annulée.
''' </summary>
Public Class ClassProxy

    ' Fiche dans laquelle le proxy est détecté : propriétaire de la fenêtre de paramétrage.
    Private FormParent As System.Windows.Forms.Form

    Public Sub New(Optional ByVal FormEnCours As System.Windows.Forms.Form = Nothing)
        FormParent = FormEnCours
    End Sub

    ''' <summary>
    ''' Le proxy à utiliser pour les requêtes Internet.
    ''' </summary>
    ''' <param name="TestProxy">Tester le proxy sur URLTest et afficher les erreurs d'initialisation.</param>
    ''' <param name="URLTest">Adresse interrogée pour le test.</param>
    Public Function Detection(Optional ByVal TestProxy As Boolean = True, Optional ByVal URLTest As String = "") As IWebProxy
        Dim ProxyWeb As IWebProxy = InitialisationProxyINI(TestProxy)

        If TestProxy AndAlso URLTest <> "" Then
            Do While AuthentificationRefusee(ProxyWeb, URLTest)
                Dim FrmInternet As New FrmParamInternet
                If FrmInternet.ShowDialog(FormParent) <> DialogResult.OK Then Exit Do
                ProxyWeb = InitialisationProxyINI(TestProxy)
            Loop
        End If

        Return ProxyWeb
    End Function

    ' Vrai quand le proxy répond 407 (authentification requise) à une requête GET de l'adresse ;
    ' les autres erreurs ne tiennent pas au paramétrage du proxy.
    Private Function AuthentificationRefusee(ByVal ProxyWeb As IWebProxy, ByVal URLTest As String) As Boolean
        Dim Requete As HttpWebRequest = CType(WebRequest.Create(URLTest), HttpWebRequest)
        Requete.Proxy = ProxyWeb
        Requete.Timeout = 10000
        Try
            Requete.GetResponse().Close()
            Return False
        Catch ex As WebException
            Dim Reponse As HttpWebResponse = TryCast(ex.Response, HttpWebResponse)
            If Reponse Is Nothing Then Return False
            Dim Refus As Boolean = (Reponse.StatusCode = HttpStatusCode.ProxyAuthenticationRequired)
            Reponse.Close()
            Return Refus
        End Try
    End Function

End Class
