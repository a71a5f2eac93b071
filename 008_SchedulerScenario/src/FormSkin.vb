Imports DevExpress.XtraEditors
Imports DevExpress.UserSkins
Imports DevExpress.Skins
Imports DevExpress.LookAndFeel

''' <summary>
''' Never shown; building it registers the skins and sets the default look for every XtraForm.
''' </summary>
Public Class FormSkin

    Public Sub New()

        ' Cet appel est requis par le concepteur.
        InitializeComponent()

        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().
        DevExpress.UserSkins.OfficeSkins.Register()
        DevExpress.UserSkins.BonusSkins.Register()
        SkinManager.EnableFormSkins()
        LookAndFeelHelper.ForceDefaultLookAndFeelChanged()
        SkinManager.EnableMdiFormSkins()
    End Sub
End Class
