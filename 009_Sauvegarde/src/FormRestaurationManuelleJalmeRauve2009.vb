''' <summary>
''' Lets the user choose a data folder and a backup file for a manual restore, then validates both
''' when the form is closed with OK. On load, it creates the shared data folder if needed and uses
''' the shared LanceurSauvegarde paths to fill the text box and set the starting folders of both
''' dialogs. The browse buttons copy each dialog's choice into its text box. On closing, the typed
''' or chosen paths are checked. If both exist, they are written back into the shared
''' LanceurSauvegarde fields; otherwise the close is cancelled.
''' </summary>
Public Class FormRestaurationManuelleJalmeRauve2009

#Region "Initialisation du formulaire"
    Public Sub New()

        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        Me.Icon = Logo.IconeSuiteEntreprise
        Me.pbLogo.Image = Logo.LogoSuiteEntreprise
        Me.pbGroupe.Image = Logo.LogoBandeau
        ' The turbo logo's visibility follows the shared flag, but its size and image below are
        ' set in every case.
        If Logo.gblnAfficherLogoTurbo Then
            Me.imgLogoTurbo.Visible = True
        Else
            Me.imgLogoTurbo.Visible = False
        End If

        ' A fixed 132 by 50 box with stretching makes any source image fill that area regardless
        ' of its own proportions.
        Me.imgLogoTurbo.Size = New System.Drawing.Size(132, 50)
        Me.imgLogoTurbo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgLogoTurbo.Image = Logo.LogoTurbo

    End Sub
#End Region

    Private Sub FormSauvegarde_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        'Aide contextuelle
        HelpProvider1.HelpNamespace = Application.StartupPath & _
                "\Suite_Entreprise.chm"
        ' The help file is looked up in the executable's folder and opened at the restore topic;
        ' marking the event handled stops it from reaching a parent.
        Help.ShowHelp(CType(Me, Control), HelpProvider1.HelpNamespace, HelpNavigator.Topic, _
            "Utilitaires/Sauvegarde_restauration.htm")
        hlpevent.Handled = True
    End Sub

    Private Sub FormSauvegarde_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'On crée le répertoire des données s'il n'existe pas
        If System.IO.Directory.Exists(LanceurSauvegarde.gstrCheminRepertoireDonnees) = False Then
            ' Creating the folder here means the default path shown below exists, so the check on
            ' closing passes unless the user changes it.
            System.IO.Directory.CreateDirectory(LanceurSauvegarde.gstrCheminRepertoireDonnees)
        End If

        'On met le répertoire des données
        Me.txtRepertoireDonnees.Text = LanceurSauvegarde.gstrCheminRepertoireDonnees
        Me.RepertoireDonnees.SelectedPath = LanceurSauvegarde.gstrCheminRepertoireDonnees
        Me.FichierSauvegarde.InitialDirectory = LanceurSauvegarde.gstrCheminRepertoireSauvegarde

    End Sub

    Private Sub btnParcourirRepDonnees_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnParcourirRepDonnees.Click
        Me.RepertoireDonnees.ShowDialog()
        ' The dialog's result is ignored, so the text box receives whatever path the dialog holds
        ' after closing.
        Me.txtRepertoireDonnees.Text = Me.RepertoireDonnees.SelectedPath
    End Sub

    Private Sub btnParcourirFichierSauvegarde_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnParcourirFichierSauvegarde.Click
        Me.FichierSauvegarde.ShowDialog()
        Me.txtFichierSauvegarde.Text = Me.FichierSauvegarde.FileName
    End Sub

    Private Sub FormRestaurationJalmeRauve2009_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

        ' Only an OK result is validated; any other result closes the form without checks or
        ' changes to shared paths.
        Select Case Me.DialogResult

            Case Windows.Forms.DialogResult.OK
                ' Both checks run independently, so the user sees a message for each wrong path
                ' before the close is cancelled.
                Dim blnCorrect As Boolean = True

                'On vérifie que le répertoire des données existe
                If System.IO.Directory.Exists(Me.txtRepertoireDonnees.Text) = False Then
                    'Erreur
                    DevExpress.XtraEditors.XtraMessageBox.Show(LanceurSauvegarde.DefautLookAndFeelSauvegarde, "Le répertoire des données saisi n'existe pas. Sélectionnez ou saisissez un autre répertoire.", "Répertoire des données : Saisie incorrecte", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    blnCorrect = False
                End If

                'On vérifie que le fichier de sauvegarde existe
                If System.IO.File.Exists(Me.txtFichierSauvegarde.Text) = False Then
                    'Erreur
                    DevExpress.XtraEditors.XtraMessageBox.Show(LanceurSauvegarde.DefautLookAndFeelSauvegarde, "Le fichier de sauvegarde saisi n'existe pas. Sélectionnez ou saisissez un autre fichier.", "Fichier de sauvegarde : Saisie incorrecte", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    blnCorrect = False
                End If

                'On enregistre les chemins si tout est OK
                If blnCorrect = True Then
                    LanceurSauvegarde.gstrCheminRepertoireDonnees = Me.txtRepertoireDonnees.Text
                    ' The full file path is split into a folder and a name, for example
                    ' "C:\Svg\base.bak" gives "C:\Svg" and "base.bak".
                    LanceurSauvegarde.gstrCheminRepertoireSauvegarde = System.IO.Path.GetDirectoryName(Me.txtFichierSauvegarde.Text)
                    LanceurSauvegarde.gstrNomFichierSauvegarde = System.IO.Path.GetFileName(Me.txtFichierSauvegarde.Text)
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                Else
                    'On annule la restauration
                    e.Cancel = True

                End If

        End Select

    End Sub

End Class
