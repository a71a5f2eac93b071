' Welcome dialog where the user turns profile management on or off. The constructor brands the
' form, sets its titles and applies translation. Help requests set help parameters before handing
' off to the main form's handler. On an OK close, the chosen option is written encrypted to the
' configuration and mirrored as a Boolean in Tag for the caller.
Imports System.ComponentModel
Imports TurboDLL.General
Imports TurboDLL.GestionFichierXML

Public Class FormAccueilGestionDesProfils


#Region "sub formLoad"
    Public Sub New()

        ' Cet appel est requis par le Concepteur Windows Form.
        InitializeComponent()

        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().
        Me.Icon = IconeSuiteEntreprise
        Logo.Image = LogoSuiteEntreprise

        LogoGroupeBP.Image = LogoBandeau

        lblEnTete.Text = "Bienvenue dans la gestion des profils de la " & gstrNomProduit
        Me.Text = gstrNomProduit & " : Accueil gestion des profils"

        If gblnAfficherLogoTurbo = True Then
            imgLogoTurbo.Visible = True
        Else
            imgLogoTurbo.Visible = False
        End If
        ' The logo is stretched to a fixed 132 by 50 size, whatever the source image's dimensions.
        imgLogoTurbo.Size = New System.Drawing.Size(132, 50)
        imgLogoTurbo.SizeMode = PictureBoxSizeMode.StretchImage
        imgLogoTurbo.Image = LogoTurbo

        GeneralRechercherControlATraduire(Me)

    End Sub
#End Region

#Region "sub Main_HelpRequested"
    Private Sub FormAccueilGestionDesProfils_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested

        AideMajParametres("-1", , "PROFILS")
        gfrmMainForm.MainForm_HelpRequested(sender, hlpevent)

    End Sub
#End Region

#Region "sub FormClosing"
    Private Sub FormAccueilGestionDesProfils_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        Dim strData As String = ""

        ' Any other dialog result leaves both the configuration and Tag unchanged.
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            If radActiverGestion.Checked = True Then
                strData = Crypter("oui")
                Me.Tag = True
            ElseIf radNePasActiverGestion.Checked = True Then
                strData = Crypter("non")
                Me.Tag = False
            End If

            ' If neither radio button is checked, strData stays empty and the empty string is
            ' stored.
            ConfigXMLSe.GESTION_DES_PROFILS = strData

        End If
    End Sub
#End Region

End Class
