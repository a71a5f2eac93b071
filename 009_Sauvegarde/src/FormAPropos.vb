Imports System.IO

Public Class FormAPropos
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub New()

        ' Cet appel est requis par le Concepteur Windows Form.
        InitializeComponent()

        ' Icône
        Me.Icon = Logo.IconeSuiteEntreprise

        ' Logo de la suite entreprise
        pbLogo.Image = Logo.LogoSuiteEntreprise

        ' Logo du groupe pour la suite
        pbGroupe.Image = Logo.LogoBandeau

        ' Adresse web du groupe
        Me.lbURLGroupe.Text = Logo.gstrAdresseWeb 'géré dans un module !

        ' Image du logo Turbo
        If Logo.gblnAfficherLogoTurbo Then
            Me.imgLogoTurbo.Visible = True
        Else
            Me.imgLogoTurbo.Visible = False
        End If
        ' The image is docked at the bottom, so only the 50-pixel height applies and the width
        ' follows Panel2.
        Me.imgLogoTurbo.Size = New Drawing.Size(132, 50)
        Me.imgLogoTurbo.SizeMode = PictureBoxSizeMode.StretchImage
        Me.imgLogoTurbo.Image = Logo.LogoTurbo
        ' Ajoute une initialisation quelconque après l'appel InitializeComponent()

    End Sub

    Private Sub FormAPropos_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        ' Marks the request handled so F1 does not reach a parent control's help handler.
        hlpevent.Handled = True
    End Sub

    Private Sub FormAPropos_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Without the configuration file the serial number label stays empty.
        If File.Exists(LanceurSauvegarde.ConfigXMLSe.FichierConfig) Then
            Me.Lblnum_serie.Text = LanceurSauvegarde.ConfigXMLSe.NUM_SERIE
        End If
        Dim valeur As String = Application.ProductVersion
        Me.lblVersion.Text = valeur

        Me.lblUtil2.Text = SystemInformation.ComputerName
    End Sub

    Private Sub BtnAnnuler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAnnuler.Click
        DialogResult = DialogResult.OK
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lbURLGroupe.LinkClicked
        ' The constructor replaced this text with Logo.gstrAdresseWeb, so that address is the one
        ' opened.
        Dim MyURL As String = lbURLGroupe.Text
        Try
            ' Any failure to open the address is ignored and the dialog stays as it is.
            Process.Start(MyURL)
        Catch ex As Exception
        End Try
    End Sub

End Class
