''' <summary>
''' L'accueil de la mise à jour en mode normal (Main le montre avant FrmMiseAJour) : Suivant
''' lance la mise à jour (OK), Annuler la quitte. Les paramètres Internet (la fenêtre du proxy, par
''' MainProxy), la liste des évolutions (accueil.XML) et l'A propos s'ouvrent d'ici.
''' </summary>
Public Class FrmAccueil
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub New()
        MyBase.New()

        'Cet appel est requis par le Concepteur Windows Form.
        InitializeComponent()

        Me.Icon = Logo.IconeSuiteEntreprise
        Me.pbLogo.Image = Logo.LogoSuiteEntreprise
        Me.pbGroupe.Image = Logo.LogoBandeau
        If Logo.gblnAfficherLogoTurbo = True Then
            imgLogoTurbo.Visible = True
        Else
            imgLogoTurbo.Visible = False
        End If
        imgLogoTurbo.Size = New Size(132, 50)
        imgLogoTurbo.SizeMode = PictureBoxSizeMode.StretchImage
        imgLogoTurbo.Image = Logo.LogoTurbo

        Me.LblMessage.Text = "Bienvenue dans la mise à jour de " & Logo.gstrNomProduit & "." & vbNewLine & vbNewLine & _
                             "La mise à jour recherche sur Internet les nouvelles versions des fichiers de votre logiciel, les télécharge puis les installe." & vbNewLine & vbNewLine & _
                             "Veuillez fermer l'application " & Logo.gstrNomProduit & " avant de continuer." & vbNewLine & vbNewLine & _
                             "Cliquez sur 'Suivant' pour lancer la mise à jour."
    End Sub

    Private Sub BtnSuivant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSuivant.Click
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub BtnAnnuler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAnnuler.Click
        Me.DialogResult = DialogResult.Cancel
    End Sub

    Private Sub BtnParamInternet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnParamInternet.Click
        MainProxy.mainProxy()
    End Sub

    Private Sub BtnAPropos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAPropos.Click
        Dim FrmApropos As New FormAPropos
        FrmApropos.ShowDialog()
    End Sub

    Private Sub LienEnSavoirPlus_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LienEnSavoirPlus.LinkClicked
        Dim FrmEnSavoirPlus As New FormEnSavoirPlus
        FrmEnSavoirPlus.ShowDialog()
    End Sub

End Class
