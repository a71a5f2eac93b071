Partial Public Class FormConversionGEE
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub bgwConversion_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwConversion.DoWork

        ' Because the exception is caught here, the worker ends as if it succeeded.
        Try

            LancerConversion()

        Catch ex As Exception
            'En cas d'erreur lors du traitement en tache de fond, on affiche un message d'avertissement.
            DevExpress.XtraEditors.XtraMessageBox.Show(LanceurConversion.DefautLookAndFeelConversion, ex.Message, "Utilitaire de conversion des bases", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub

    ''' <summary>
    ''' Runs on the thread that created the worker, which is why the controls can be set here
    ''' directly.
    ''' </summary>
    Private Sub bgwConversion_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwConversion.ProgressChanged

        ' A report without UserState changes nothing on the form.
        If Not IsNothing(e.UserState) Then
            ' UserState must be a clsDonneesAAfficherConversionGEE; any other type makes
            ' DirectCast throw.
            Dim DonneesAAfficher As General.clsDonneesAAfficherConversionGEE = DirectCast(e.UserState, General.clsDonneesAAfficherConversionGEE) 'on lui affecte les donnees a afficher dans les controles ( les textes , les images de la progress bar...)

            'Contrôle d'execution avant de trafiquer la progressBar
            If e.ProgressPercentage <> -1 AndAlso DonneesAAfficher.stepProgress <> -1 Then
                ' A value of -1 in either ProgressPercentage or stepProgress means the report
                ' carries no progress step, so the bar stays where it is. Otherwise the bar moves
                ' forward by stepProgress, e.g. from 30 with a step of 10 it goes to 40.
                Me.pbcConvBase.Properties.Step = DonneesAAfficher.stepProgress
                Me.pbcConvBase.PerformStep()
            End If

            'Affectation de l'image à la groupBox SOCIETE
            Me.gcSociete.CaptionImage = DonneesAAfficher.imgSOCAAfficher
            'Affectation de l'image à la groupBox PORTEFEUILLE
            Me.gcPortefeuille.CaptionImage = DonneesAAfficher.imgPORTAAfficher
            'Affectation de l'image à la groupBox PRELEVEMENT
            Me.gcPrelevement.CaptionImage = DonneesAAfficher.imgPRELAAfficher
            'Affectation de l'image à la groupBox RELEVE
            Me.gcReleve.CaptionImage = DonneesAAfficher.imgRELAAfficher
            'Affectation de l'image à la groupBox VIREMENT
            Me.gcVirement.CaptionImage = DonneesAAfficher.imgVIRAAfficher
            'Affectation de l'image à la groupBox TRANSMISSION
            Me.gcTransmission.CaptionImage = DonneesAAfficher.imgTRANSAAfficher
            'Affectation libelle 'Tache effectuee'
            Me.lblTacheEffectuee.Text = DonneesAAfficher.TextLblTacheEffectuee
            'Affectation activation/desactivation du bouton 'btnQuitter'
            Me.btnQuitter.Enabled = DonneesAAfficher.EnabledBtnQuitter
            'Affectation du curseur
            Me.Cursor = DonneesAAfficher.curseurFormAAfficher

            'Affectation des texts des textboxes
            If Not IsNothing(DonneesAAfficher.objTextbox1) Then DonneesAAfficher.objTextbox1.Text = DonneesAAfficher.TextTextbox1
            ' Each text box is optional; a null one is skipped.
            If Not IsNothing(DonneesAAfficher.objTextbox2) Then DonneesAAfficher.objTextbox2.Text = DonneesAAfficher.TextTextbox2
            'Fin affectaion bloc
        End If

    End Sub

    Private Sub btnApropos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApropos.Click

        Using frmApropos As New FormAPropos
            ' ShowDialog blocks here until the about box is closed.
            frmApropos.ShowDialog()
        End Using
    End Sub

    Private Sub btnAide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAide.Click

        ' The help file must sit in the same folder as the executable.
        HelpProvider1.HelpNamespace = Application.StartupPath & "\Suite_Entreprise.chm"
        Help.ShowHelp(Me, HelpProvider1.HelpNamespace, HelpNavigator.Topic, "Utilitaires/ConvBase.htm")

    End Sub

End Class
