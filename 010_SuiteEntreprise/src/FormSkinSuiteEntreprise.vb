Public Class FormSkinSuiteEntreprise

    Private Sub FormSkinSuiteEntreprise_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Product theme must be set after InitializeComponent, replacing the designer skin.
    ''' </summary>
    Public Sub New()

        ' Cet appel est requis par le concepteur.
        InitializeComponent()

        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().
        DefaultLookAndFeelSE.LookAndFeel.SkinName = TurboDLL.General.gstrThemeProduit

    End Sub
End Class
