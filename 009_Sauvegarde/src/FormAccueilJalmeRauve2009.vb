' Welcome dialog of the backup tool: the user chooses between backing up and restoring, and for a
' restore between the automatic restore point and a manual source. Clicking Next stores that
' choice as a code in Me.Tag. When the dialog closes with OK on the restore-point option, the
' Closing handler checks that the automatic backup folder exists and cancels the close if it does
' not. The constructor applies the branding images and the product skin, and Load registers the
' skin sets.
Imports DevExpress.UserSkins

Imports DevExpress.LookAndFeel
Imports DevExpress.Skins


Public Class FormAccueilJalmeRauve2009

    Sub New()
        InitializeComponent()
        Me.Icon = Sauvegarde.Logo.IconeSuiteEntreprise
        pbLogo.Image = Sauvegarde.Logo.LogoSuiteEntreprise
        pbGroupe.Image = Sauvegarde.Logo.LogoBandeau

        'logo turbo
        If Sauvegarde.Logo.gblnAfficherLogoTurbo = True Then
            imgLogoTurbo.Visible = True
        Else
            imgLogoTurbo.Visible = False
        End If
        ' The logo is always forced to 132 by 50 and its image stretched, whether it is shown or
        ' hidden.
        imgLogoTurbo.Size = New System.Drawing.Size(132, 50)
        imgLogoTurbo.SizeMode = PictureBoxSizeMode.StretchImage
        imgLogoTurbo.Image = Sauvegarde.Logo.LogoTurbo


        Me.DefaultLookAndFeel1.LookAndFeel.SkinName = Sauvegarde.Logo.gstrThemeProduit

    End Sub


    Private Sub FormAccueilJalmeRauve2009_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        ' F1 opens the help file expected next to the executable, at the backup and restore topic.
        ' Setting Handled stops the default help processing.
        HelpProvider1.HelpNamespace = Application.StartupPath & "\" & "Suite_Entreprise.chm"
        Help.ShowHelp(Me, HelpProvider1.HelpNamespace, HelpNavigator.Topic, "Utilitaires/Sauvegarde_restauration.htm")
        hlpevent.Handled = True
    End Sub


    Private Sub btnSuivant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSuivant.Click
        If radRestaurer.Checked = True Then
            If radPointRestauration.Checked = True Then
                ' Tag codes are 0 for backup, 1 for a restore from the automatic point, and 2 for
                ' any other restore choice, which is the manual one.
                Me.Tag = 1
            Else
                Me.Tag = 2
            End If

        Else
            Me.Tag = 0
        End If

    End Sub

    Private Sub radRestaurer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radRestaurer.CheckedChanged
        ' The restore sub-options can only be selected while Restore is checked.
        If radRestaurer.Checked = True Then
            radPointRestauration.Enabled = True
            radManuelle.Enabled = True
        Else
            radPointRestauration.Enabled = False
            radManuelle.Enabled = False
        End If
    End Sub

    Private Sub FormAccueilJalmeRauve2009_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        'vérifie la présence du point de rest'auto avent de quitter la boite de dialogue
        If Me.DialogResult = DialogResult.OK Then
            If radRestaurer.Checked = True Then
                If radPointRestauration.Checked = True Then
                    If System.IO.Directory.Exists(LanceurSauvegarde.gstrCheminRepertoireSauvegardeAuto) = False Then
                        DevExpress.XtraEditors.XtraMessageBox.Show(LanceurSauvegarde.DefautLookAndFeelSauvegarde, "Le répertoire d'accès aux points de restauration n'est pas valide.", "Impossible de procéder à la restauration.", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        ' Cancelling keeps the dialog open. Clearing Tag drops the code set by
                        ' Next, so no stale choice remains while the user corrects it.
                        e.Cancel = True
                        Me.Tag = Nothing
                    End If
                End If
            End If
        End If

    End Sub

    Private Sub btnApropos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApropos.Click
        Dim f As New FormAPropos
        f.ShowDialog()
    End Sub

    'procedure de chargement de la form
    Private Sub FormAccueilJalmeRauve2009_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        OfficeSkins.Register()
        BonusSkins.Register()

        'activation du skin de la form
        SkinManager.EnableFormSkins()
        LookAndFeelHelper.ForceDefaultLookAndFeelChanged()
        SkinManager.EnableMdiFormSkins()

        ' The result is reset so that nothing reads as OK before the user confirms.
        Me.DialogResult = Windows.Forms.DialogResult.None

    End Sub

End Class
