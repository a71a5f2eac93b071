' Start dialog where the user picks Import or Export. Each radio button writes its choice into the
' shared gstrModuleSelec, and Load first resets that value to "Import". Next, or the Enter key,
' closes the form with OK; Cancel closes it with Cancel. The value left in gstrModuleSelec when
' the form closes records the choice.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository

Public Class FormAccueil
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub New()
        MyBase.New()

        'Cet appel est requis par le Concepteur Windows Form.
        InitializeComponent()

        'Ajoutez une initialisation quelconque après l'appel InitializeComponent()
        Me.Icon = IconeSuiteEntreprise

        Me.Logo.Image = LogoSuiteEntreprise
        Me.LogoEvreRa.Image = Main.LogoBandeau

        ' Registers the skin libraries and turns on skinning for forms and MDI forms. Forcing a
        ' default look-and-feel change makes controls pick up the skin settings.
        DevExpress.UserSkins.OfficeSkins.Register()
        DevExpress.UserSkins.BonusSkins.Register()
        DevExpress.Skins.SkinManager.EnableFormSkins()
        DevExpress.LookAndFeel.LookAndFeelHelper.ForceDefaultLookAndFeelChanged()
        DevExpress.Skins.SkinManager.EnableMdiFormSkins()

        If TurboDLL.General.gblnAfficherLogoTurbo Then
            Me.imgLogoTurbo.Visible = True
        Else
            Me.imgLogoTurbo.Visible = False
        End If

        ' The logo is stretched into a fixed 132×50 box, so any image size fits the layout.
        imgLogoTurbo.Size = New System.Drawing.Size(132, 50)
        Me.imgLogoTurbo.SizeMode = Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgLogoTurbo.Image = Main.LogoTurbo
    End Sub

    Private Sub BtnAnnuler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAnnuler.Click
        ' Setting DialogResult on a modal form closes it.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub RadioImport_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioImport.CheckedChanged
        gstrModuleSelec = "Import"
    End Sub

    Private Sub RadioExport_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioExport.CheckedChanged
        gstrModuleSelec = "Export"
    End Sub

    Private Sub BtnSuivant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSuivant.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub FormAccueil_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The default is reset on every load, so an earlier choice does not carry over.
        gstrModuleSelec = "Import"
    End Sub

    Private Sub FormAccueil_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Enter does the same as Next and keeps the current gstrModuleSelec.
        If e.KeyCode = Keys.Enter Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub
End Class
