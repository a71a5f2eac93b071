' Lets the user choose a data folder, a backup folder and a backup file name before a backup. On
' load it creates the global folders if they are missing and fills the fields from the global
' values, hiding a trailing ".zip" on the file name. The browse buttons copy folder-picker choices
' into the text boxes, and the name box drops characters Windows forbids in file names. Closing
' with OK checks the entries. The globals are overwritten only if every check passes; otherwise
' the close is cancelled.
Option Explicit On 

Imports System.IO
Public Class FormSauvegardeJalmeRauve2009

    Public strRepertoireDonnees As String = ""
    Public strCheminFichierSauvegarde As String = ""

    Public Sub New()
        MyBase.New()

        'Cet appel est requis par le Concepteur Windows Form.
        InitializeComponent()
        ' InitializeComponent must run first so these controls exist before their designer images
        ' are replaced with the Logo ones.
        Icon = Logo.IconeSuiteEntreprise
        Me.pbLogo.Image = Logo.LogoSuiteEntreprise
        Me.pbGroupe.Image = Logo.LogoBandeau

        If Logo.gblnAfficherLogoTurbo Then
            imgLogoTurbo.Visible = True
        Else
            imgLogoTurbo.Visible = False
        End If

        ' The size and StretchImage mode scale whatever LogoTurbo holds into a 132x50 box, whether
        ' or not the box is visible.
        imgLogoTurbo.Size = New System.Drawing.Size(132, 50)
        imgLogoTurbo.SizeMode = PictureBoxSizeMode.StretchImage
        imgLogoTurbo.Image = Logo.LogoTurbo

    End Sub

    Private Sub FormSauvegarde_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        Me.HelpProvider1.HelpNamespace = Application.StartupPath & "\Suite_Entreprise.chm"
        Help.ShowHelp(Me, Me.HelpProvider1.HelpNamespace, HelpNavigator.Topic, "Utilitaires/Sauvegarde_restauration.htm")
        'Définissez le gestionnaire comme traité afin qu'aucun autre gestionnaire ne soit appelé
        hlpevent.Handled = True
    End Sub

    Private Sub FormSauvegarde_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Au cas où les répertoires n'existent pas (sauvegarde automatique au démarrage) 
        'alors on les créé
        If Not System.IO.Directory.Exists(gstrCheminRepertoireDonnees) Then
            ' Creating the default folders here means the existence checks made on OK pass for
            ' these paths even on a first run.
            System.IO.Directory.CreateDirectory(gstrCheminRepertoireDonnees)
        End If

        If Not System.IO.Directory.Exists(gstrCheminRepertoireSauvegarde) Then
            System.IO.Directory.CreateDirectory(gstrCheminRepertoireSauvegarde)
        End If

        txtRepertoireDonnees.Text = gstrCheminRepertoireDonnees
        txtRepertoireSauvegarde.Text = gstrCheminRepertoireSauvegarde
        RepertoireDonnees.SelectedPath = gstrCheminRepertoireDonnees
        RepertoireSauvegarde.SelectedPath = gstrCheminRepertoireSauvegarde
        ' Example: "copie.zip" is shown as "copie". "copie.ZIP" is shown whole because the ordinal
        ' comparison is case-sensitive. Nothing stays Nothing.
        txtNomFichierSauvegarde.Text = If(gstrNomFichierSauvegarde IsNot Nothing AndAlso gstrNomFichierSauvegarde.EndsWith(".zip", StringComparison.Ordinal), gstrNomFichierSauvegarde.Substring(0, gstrNomFichierSauvegarde.Length - 4), gstrNomFichierSauvegarde)

    End Sub

    Private Sub btnParcourirRepDonnees_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnParcourirRepDonnees.Click
        ' The dialog result is ignored. On Cancel, SelectedPath keeps its previous value, so the
        ' text box gets the old path back.
        RepertoireDonnees.ShowDialog()
        txtRepertoireDonnees.Text = RepertoireDonnees.SelectedPath
    End Sub

    Private Sub btnParcourirRepSauvegarde_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnParcourirRepSauvegarde.Click
        RepertoireSauvegarde.ShowDialog()
        txtRepertoireSauvegarde.Text = RepertoireSauvegarde.SelectedPath
    End Sub

    Private Sub txtNomFichierSauvegarde_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNomFichierSauvegarde.KeyPress
        'Caractères spéciaux non autorisés : " \ / : * ? < > |

        Select Case Asc(e.KeyChar)
            ' These are the ASCII codes of " * / : < > ? \ |. Setting Handled discards the
            ' keystroke. Text pasted into the box does not pass through this handler.
            Case 34, 42, 47, 58, 60, 62, 63, 92, 124
                e.Handled = True
        End Select

    End Sub

    Private Sub FormSauvegardeJalmeRauve2009_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Only an OK result is checked. Any other result closes the form and leaves the globals
        ' untouched.
        Select Case Me.DialogResult
            Case DialogResult.OK
                Dim bOK As Boolean
                bOK = True

                ' The checks run one after another and do not stop early, so several messages can
                ' appear in one attempt.
                If Not System.IO.Directory.Exists(txtRepertoireDonnees.Text) Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(DefautLookAndFeelSauvegarde, "Le répertoire des données saisi n'existe pas. Sélectionnez ou saisissez un autre répertoire.", "Répertoire des données : Saisie incorrecte", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    bOK = False
                End If

                If Not System.IO.Directory.Exists(txtRepertoireSauvegarde.Text) Then
                    MsgBox("Le répertoire de sauvegarde saisi n'existe pas. Sélectionnez ou saisissez un autre répertoire.", MsgBoxStyle.Critical, "Répertoire de sauvegarde : Saisie incorrecte")
                    bOK = False
                End If

                ' AndAlso asks the overwrite question only when the file already exists. Answering
                ' Yes leaves bOK as it was.
                If System.IO.File.Exists(System.IO.Path.Combine(txtRepertoireSauvegarde.Text, txtNomFichierSauvegarde.Text & ".zip")) AndAlso DevExpress.XtraEditors.XtraMessageBox.Show(DefautLookAndFeelSauvegarde, "Le fichier spécifié pour la sauvegarde existe déjà. Voulez-vous continuer ?", "Sauvegarde", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
                    bOK = False
                End If

                If bOK Then
                    gstrCheminRepertoireDonnees = txtRepertoireDonnees.Text
                    gstrCheminRepertoireSauvegarde = txtRepertoireSauvegarde.Text
                    ' ".zip" is added back so the global keeps the full file name that Load strips
                    ' for display.
                    gstrNomFichierSauvegarde = txtNomFichierSauvegarde.Text & ".zip"
                    Me.DialogResult = DialogResult.OK
                Else
                    ' Cancelling the close keeps the dialog open with the user's entries so they
                    ' can be corrected.
                    e.Cancel = True
                End If
        End Select
    End Sub

End Class
