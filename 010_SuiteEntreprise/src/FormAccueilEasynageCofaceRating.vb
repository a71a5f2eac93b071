' Welcome form for the step that obtains each client's SIREN number from Ellisphere. The
' constructor applies the suite's shared icon and logos, then runs the translation pass over the
' controls. Load fills in the conditions text. F1 help first sets this page's help parameters,
' then hands the event to the main form's handler.
Imports System.Windows.Forms
Imports System
Imports TurboDLL

Public Class FormAccueilEasynageCofaceRating

    Dim imagesResources As System.Resources.ResourceManager = System.Resources.ResourceManager.CreateFileBasedResourceManager("images", My.Application.Info.DirectoryPath, Nothing)

    Private Sub FormAccueilEasynageCofaceRating_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.RichTextBoxConditions.Text = "Les informations en provenance d'Ellisphere sont identifiées par le n°SIREN, cette étape vous aidera à obtenir le n°SIREN de chacun de vos clients et l'actualisation des champs manquants dans vos fiches clientsdans le cas où ceux-ci font défaut." & vbCrLf & vbCrLf & "Cette prestation vous est facturée aux conditions figurant dans votre contrat Ellisphere."

    End Sub

    Private Sub FormAccueilEasynageCofaceRating_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        ' Runs before the main form's handler so the start-page module, anchor and key are already
        ' set when that handler runs.
        AideMajParametres(AccesModules.ListeModule.ModulePageDemarrage.ValeurModule, "#Sirénisation", _
            "TURBO@RATING")
        gfrmMainForm.MainForm_HelpRequested(sender, hlpevent)
    End Sub

    Public Sub New()

        ' Cet appel est requis par le concepteur de formulaires Windows.
        InitializeComponent()

        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().
        Me.Icon = General.IconeSuiteEntreprise
        Me.Logo.Image = General.LogoSuiteEntreprise
        Me.LogoEvreRa.Image = General.LogoBandeau

        ' The global flag alone decides whether the logo shows.
        If gblnAfficherLogoTurbo Then
            Me.imgLogoTurbo.Visible = True
        Else
            Me.imgLogoTurbo.Visible = False
        End If
        ' StretchImage scales the logo to exactly 132×50, whatever its native size.
        Me.imgLogoTurbo.Size = New System.Drawing.Size(132, 50)
        Me.imgLogoTurbo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgLogoTurbo.Image = General.LogoTurbo

        ' Recherche de controls ATraduire
        GeneralRechercherControlATraduire(Me)
    End Sub

End Class
