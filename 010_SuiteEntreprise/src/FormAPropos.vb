' Shows product identity in a DevExpress dialog. The constructor sets icons, logos and the product
' name and then runs translation over the form's controls. Load adds the serial number,
' application version, computer name and web address before displaying the form, and clicking the
' link opens that address.
Imports TurboDLL.GestionFichierXML


Public Class FormAPropos
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub New()
        MyBase.New()
        'Cet appel est requis par le Concepteur Windows Form.
        InitializeComponent()


        'Add any initialization after the InitializeComponent() call

        ' Affecter les icones
        Me.Icon = General.IconeSuiteEntreprise
        Logo.Image = General.LogoSuiteEntreprise

        LogoEvreRa.Image = General.LogoBandeau

        lbSuiteEnt.Text = TurboDLL.General.gstrNomProduit

        ' The Turbo logo's visibility simply mirrors the global flag.
        If TurboDLL.General.gblnAfficherLogoTurbo Then
            imgLogoTurbo.Visible = True
        Else
            imgLogoTurbo.Visible = False
        End If

        ' The fixed 132x50 box with StretchImage scales the logo to fill it, whatever the image's
        ' own proportions.
        imgLogoTurbo.Size = New System.Drawing.Size(132, 50)
        imgLogoTurbo.SizeMode = PictureBoxSizeMode.StretchImage
        imgLogoTurbo.Image = General.LogoTurbo

        'Mise à jour des Traductions
        TurboDLL.General.GeneralRechercherControlATraduire(Me)

    End Sub

    Private Sub FormAPropos_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        ' Marking the request handled stops it from being passed on to parent controls.
        hlpevent.Handled = True
    End Sub

    Private Sub FormAPropos_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim lstrVersionApplication As String

        Lblnum_serie.Text = ConfigXMLSe.NUM_SERIE
        lstrVersionApplication = System.Windows.Forms.Application.ProductVersion
        lblVersion.Text = lstrVersionApplication
        lblUtil2.Text = SystemInformation.ComputerName
        LinkLabel1.Text = TurboDLL.General.gstrAdresseWeb

        'Affiche la forme correctement
        General.GeneralAfficherForm(Me)

    End Sub

    Private Sub BtnAnnuler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAnnuler.Click
        ' Setting DialogResult closes the form when it is shown modally.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' The address opened is the label's own text, so it always matches what is displayed. Any
        ' launch failure is caught, and the dialog stays open.
        Dim strUrl As String = LinkLabel1.Text

        Try
            Process.Start(strUrl)
        Catch ex As Exception
            'ne pas traiter defaut
        End Try

    End Sub

End Class
