''' <summary>
''' Shows a dialog asking for the bank unlock password and reports the outcome to the caller through
''' Tag. The constructor stores the explanation, header, quit-button caption and matricule, and Load
''' copies them into the controls. Closing checks the password when DialogResult is OK. A wrong
''' entry cancels the close until the third failure, after which the form closes with Tag False.
''' Enter and Escape are routed to the OK and quit buttons.
''' </summary>
Public Class FormDemandeMdpGenerique

    ''' <summary>
    ''' Counts wrong passwords across close attempts. Reaching 3 lets the form close instead of
    ''' asking again.
    ''' </summary>
    Private intCompteEssai As Integer = 0
    Private strMessage As String
    Private strEnTete As String
    Private strTextBtnQuitter As String
    ''' <summary>
    ''' Passed along with the typed password to IsPasswordBanqueValide. It is Nothing unless the
    ''' caller supplies one.
    ''' </summary>
    Private strMatricule As String = Nothing

    Public Sub New(Optional ByVal strMessagePP As String = Nothing, Optional ByVal strEntetePP As String = "Saisie du mot de passe Banque : ", Optional ByVal strTextBtnQuitterPP As String = "Quitter", Optional ByVal strMatriculePP As String = Nothing)
        MyBase.New()
        InitializeComponent()
        'Icone de l'application
        Me.Icon = IconeSuiteEntreprise
        Me.Logo.Image = LogoSuiteEntreprise
        Me.LogoEvreRa.Image = LogoBandeau
        strMessage = strMessagePP
        strEnTete = strEntetePP
        strTextBtnQuitter = strTextBtnQuitterPP
        strMatricule = strMatriculePP
        ' This title is temporary; Load replaces it with strEnTete.
        Me.Text = TurboDLL.General.gstrNomProduit & " :  Sélection d'un profil utilisateur"
        'Affichage du logo
        If TurboDLL.General.gblnAfficherLogoTurbo Then
            imgLogoTurbo.Visible = True
        Else
            imgLogoTurbo.Visible = False
        End If
        imgLogoTurbo.Size = New Size(132, 50)
        imgLogoTurbo.SizeMode = PictureBoxSizeMode.StretchImage
        imgLogoTurbo.Image = LogoTurbo
        ' The default explanation is used only when no message was given. The two CR/LF pairs
        ' leave a blank line before the request.
        If strMessagePP Is Nothing Then strMessage = "Un ou plusieurs fichiers nécessaires au bon fonctionnement de la " & TurboDLL.General.gstrNomProduit & " ont été modifiés." & _
                                    Chr(13) & Chr(10) & Chr(13) & Chr(10) & "Par mesure de sécurité, veuillez contacter votre banque et renseigner le mot de passe de déverrouillage ci-dessous : "
        TurboDLL.General.GeneralRechercherControlATraduire(Me)
    End Sub

    Private Sub FormDemandeMdpGenerique_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        'Inhibition de l'aide sur la touche F1
        hlpevent.Handled = True
    End Sub

    Private Sub FormDemandeMdpGenerique_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DevExpress.UserSkins.OfficeSkins.Register()
        DevExpress.UserSkins.BonusSkins.Register()
        DevExpress.Skins.SkinManager.EnableFormSkins()
        DevExpress.LookAndFeel.LookAndFeelHelper.ForceDefaultLookAndFeelChanged()
        DevExpress.Skins.SkinManager.EnableMdiFormSkins()
        btnQuitter.Text = strTextBtnQuitter
        Me.Text = strEnTete
        lblExplication.Text = strMessage
        txtMDP.Select()
        ' Resetting to None makes Closing refuse any close that no button has decided.
        Me.DialogResult = DialogResult.None
    End Sub

    Private Sub FormDemandeMdpGenerique_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Tag holds the answer: True for a valid password, False for quitting or after three
        ' failures.
        Select Case Me.DialogResult
            Case DialogResult.OK
                ' Controle du mot de passe banque saisi
                If TurboDLL.General.IsPasswordBanqueValide(txtMDP.Text, strMatricule) Then
                    Me.Tag = True
                Else
                    ' Mot de passe incorrect --> Affichage d'un message d'erreur
                    Alerte1.AlerteAfficherMessage(8202, "", "", "")
                    ' Example: failures one and two cancel the close and reselect the text for
                    ' retyping. The third failure shows message 8200 and lets the form close.
                    intCompteEssai = intCompteEssai + 1
                    If intCompteEssai = 3 Then
                        Alerte1.AlerteAfficherMessage(8200, "", "", "")
                        Me.Tag = False
                        gblnPoserQuestionFermetureApplication = False
                    Else
                        txtMDP.Focus()
                        txtMDP.SelectAll()
                        e.Cancel = True
                    End If
                End If
            Case DialogResult.None
                e.Cancel = True
            Case Else
                Me.Tag = False
        End Select
    End Sub

    ''' <summary>
    ''' Handles KeyDown for both the text box and the form, so the keys work wherever focus sits.
    ''' </summary>
    Private Sub FormDemandeMdpGenerique_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMDP.KeyDown, MyBase.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnOK.PerformClick()
        ElseIf e.KeyCode = Keys.Escape Then
            btnQuitter.PerformClick()
        End If
    End Sub

End Class
