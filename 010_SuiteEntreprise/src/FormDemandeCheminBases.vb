Imports System.ComponentModel
Imports DevExpress.UserSkins
Imports DevExpress.Skins
Imports DevExpress.LookAndFeel
Imports System.Windows.Forms

Public Class FormDemandeCheminBases

#Region "Declarations des variables"

#End Region

#Region "Fonction d'Initialisation"

    Public Sub New()

        ' Cet appel est requis par le concepteur.
        InitializeComponent()

        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().

        'Chargement de l'icone
        Me.Icon = General.IconeSuiteEntreprise
        Logo.Image = General.LogoSuiteEntreprise
        LogoEvreRa.Image = General.LogoBandeau
        'Charge t-il l'image du logo Turbo
        If TurboDLL.General.gblnAfficherLogoTurbo Then
            imgLogoTurbo.Visible = True
        Else
            imgLogoTurbo.Visible = False
        End If
        'Charge t-il le logo
        imgLogoTurbo.Size = New System.Drawing.Size(132, 50)
        imgLogoTurbo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        imgLogoTurbo.Image = General.LogoTurbo
        TurboDLL.General.GeneralRechercherControlATraduire(Me)
    End Sub

#End Region

    Private Sub FormDemandeCheminBases_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        'Avant la fermeture du formulaire, et en cas de click sur la bouton OK,
        'Verifie le chemin d'acces, la presence de la base de donnee, la correpondance avec la version.

        If Me.DialogResult = System.Windows.Forms.DialogResult.OK Then
            ' In Visual Basic a string compared with Nothing is compared as an empty string, so
            ' both tests agree and only an empty box reaches the Else branch.
            If txtChemin.Text <> Nothing Or txtChemin.Text <> "" Then
                If TurboDLL.BaseDeDonnees.TestPresenceBaseDeDonnees(txtChemin.Text, True, True) = False Then
                    'Afficher un message d'erreur
                    Alerte1.AlerteAfficherMessage(8300, txtChemin.Text, "", "")
                    ' Cancelling the close keeps the dialog open so the user can correct the path.
                    e.Cancel = True
                End If
                'Récupère la valeur du chemin qui sera retournée au formulaire appelant
                Me.Tag = txtChemin.Text
            Else
                'Afficher un message d'erreur
                Alerte1.AlerteAfficherMessage(8301, "", "", "")
                e.Cancel = True
            End If

        ElseIf Me.DialogResult = System.Windows.Forms.DialogResult.Cancel Then
            'L'appuie sur le bouton Annuler ferme le Formulaire sans executer la procedure de fermeture.
        End If

    End Sub

    Private Sub txtChemin_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtChemin.KeyDown
        ' Clicking OK sets DialogResult to OK, so the path is checked in the Closing handler.
        If e.KeyCode = Windows.Forms.Keys.Enter Then BouttonOk.PerformClick()
    End Sub

    Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
    Handles MyBase.KeyDown
        ' KeyPreview is True, so this runs before the text box's own KeyDown handler.
        If e.KeyCode = System.Windows.Forms.Keys.Enter OrElse e.KeyCode = Windows.Forms.Keys.Enter Then
            System.Windows.Forms.SendKeys.Send("{TAB}")
        End If

    End Sub

    Private Sub Form_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) _
    Handles MyBase.HelpRequested
        ' Marking the event handled stops F1 help from reaching the parent.
        hlpevent.Handled = True
    End Sub

    Private Sub btnParcourir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnParcourir.Click
        If System.IO.Directory.Exists(txtChemin.Text) Then
            FolderBrowserDialog1.SelectedPath = txtChemin.Text
        End If
        If FolderBrowserDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            ' Only a confirmed selection is written back to the box.
            txtChemin.Text = FolderBrowserDialog1.SelectedPath
        End If
    End Sub

    Private Sub FormDemandeCheminBases_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '#Region "Chargement du Skin"
        OfficeSkins.Register()
        BonusSkins.Register()
        SkinManager.EnableFormSkins()
        DevExpress.LookAndFeel.LookAndFeelHelper.ForceDefaultLookAndFeelChanged()
        SkinManager.EnableMdiFormSkins()
        '#End Region

        txtChemin.Text = IO.Path.Combine(My.Application.Info.DirectoryPath, "Donnees")
        ' Preselects the default Donnees folder beside the executable.
        FolderBrowserDialog1.SelectedPath = txtChemin.Text
        '#Region "Code Commun a tous les formulaires"
        General.GeneralAfficherForm(Me)
    End Sub

End Class
