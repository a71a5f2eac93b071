' Dialog that asks how to resolve a conflict in which two installations share one identifier with
' the synchronisation service, and applies the choice when it closes with OK. The constructor
' builds the product-specific texts and the logo display. The two radio handlers keep the choices
' exclusive and enable the validate button while either one is checked. The FormClosing handler
' does the work: reinitialising asks for the bank password, clears the AUTH_SEV2 rows and TSS
' data, then opens the smartphone management dialog; the other choice only sets DATE_REFERENCE to
' 'RESYNCHRO'.
Imports TurboDLL
Imports TurboDLL.BaseDeDonnees
Imports TurboDLL.AccesModules

Public Class FormResolutionConflitValnotra
    Dim frmAttente As FormAttenteUtilisateur2

    Sub New()

        ' Cet appel est requis par le concepteur.
        InitializeComponent()

        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().
        Me.Icon = IconeSuiteEntreprise

        ' Texts are assembled at run time from gstrNomProduit so they follow the configured
        ' product name; the translation pass at the end of the constructor runs after they are
        ' set.
        lblTitle.Text = "Résolution de conflit " & gstrNomProduit
        rbRestauration.Text = "Cette " & gstrNomProduit & " doit se synchroniser en utilisant l'identifiant actuel." & ControlChars.NewLine & ControlChars.NewLine & "Sélectionner cette option, si il s'agit d'un cas de restauration, d'une opération manuelle sur les bases de données."
        Me.Text = "Paramétrage " & gstrNomProduit

        lblMessageConflit.Text = "Deux " & gstrNomProduit & " avec des données différentes utilisent le même identifiant auprès du service " & gstrNomProduitValnotra & "." & ControlChars.NewLine & ControlChars.NewLine & "La présence de deux jeux de bases différents avec le même identifiant peut être due à une copie des bases de données ou à une restauration." & ControlChars.NewLine & ControlChars.NewLine & "Tant que ce conflit n'aura pas été résolu, cette Suite Entreprise v2 ne pourra plus effectuer de synchronisation." & ControlChars.NewLine & "Dans quel cas vous trouvez-vous ?"
        rbReinit.Text = "Je réinitialise les paramètres " & gstrNomProduitValnotra & " de cette " & gstrNomProduit & "." & ControlChars.NewLine & ControlChars.NewLine & "Sélectionner cette option pour obtenir un nouvel identifiant auprès du serveur. Il faudra redéfinir les valideurs et refaire les appairages pour synchroniser votre Suite à nouveau avec " & gstrNomProduitValnotra & "."

        'Configuration logo Turbo
        If TurboDLL.General.gblnAfficherLogoTurbo Then imgLogoTurbo.Visible = True Else imgLogoTurbo.Visible = False
        ' The logo is forced to 132x50 and stretched, whatever the size of the source image.
        imgLogoTurbo.Size = New Size(132, 50)
        imgLogoTurbo.SizeMode = Windows.Forms.PictureBoxSizeMode.StretchImage
        imgLogoTurbo.Image = LogoTurbo

        'Configuration logo VALNOTRA
        If TurboDLL.General.gblnAfficherLogoVALNOTRA Then imgLogoVALNOTRA.Visible = True Else imgLogoVALNOTRA.Visible = False

        'Traduction
        TurboDLL.General.GeneralRechercherControlATraduire(Me)

    End Sub

    Private Sub rbRestauration_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbRestauration.CheckedChanged
        If rbRestauration.Checked Then
            ' Unchecking the other button raises its own CheckedChanged; that handler sees this
            ' button checked and keeps btnValider enabled.
            rbReinit.Checked = False
        End If
        btnValider.Enabled = (rbRestauration.Checked OrElse rbReinit.Checked)
    End Sub

    Private Sub rbReinit_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbReinit.CheckedChanged
        If rbReinit.Checked Then
            rbRestauration.Checked = False
        End If
        btnValider.Enabled = (rbRestauration.Checked OrElse rbReinit.Checked)
    End Sub

    Private Sub FormResolutionConflitValnotra_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Nothing is written unless the form closes with OK, so cancelling leaves the database
        ' unchanged.
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            ' Reinitialising discards the identifier; the Else branch keeps it and only flags the
            ' next connection for resynchronisation.
            If rbReinit.Checked Then
                'Par mesure de sécurité, on demande le mot de passe de la Banque
                Dim frmDemandeMdp As New FormDemandeMdpGenerique("Vous êtes sur le point de restaurer les paramètres de validation de " & gstrNomProduit & "." & ControlChars.CrLf & ControlChars.CrLf & "Par mesure de sécurité, veuillez contacter votre Banque et renseigner le mot de passe ci-dessous : ", "Saisie du mot de passe Banque : ", "Quitter", Nothing)
                frmDemandeMdp.ShowDialog()
                frmDemandeMdp.Refresh()
                ' Tag is converted to a Boolean from the password dialog; when it is False nothing
                ' is deleted, yet this form still closes with OK.
                If frmDemandeMdp.Tag Then
                    'Suppression des données d'authentification
                    BaseDeDonnees.ExecuterRequete("DELETE FROM AUTH_SEV2", ListeModule.ModuleTSS.BDD(), True, Nothing, True, -1, Nothing)
                    ' The authentication row and the TSS data are removed before the management
                    ' dialog opens, so it is shown after the old credentials are gone.
                    TSS.SupprimerDonneeTSS()
                    Using frmGestionValnotra As New FormGestionSmartphone(True)
                        frmGestionValnotra.ShowDialog()
                    End Using
                End If
                ' Disposed explicitly because it is not in a Using block; this runs whether or not
                ' the password was accepted.
                frmDemandeMdp.Dispose()
            Else
                'Réinit date de référence qui permet de vérifier si ok pour synchro
                BaseDeDonnees.ExecuterRequete("UPDATE AUTH_SEV2 SET DATE_REFERENCE = 'RESYNCHRO'", ListeModule.ModuleTSS.BDD(), True, Nothing, True, -1, Nothing)
                'La resynchro se fera à la prochaine connexion
            End If
        End If
    End Sub


End Class
