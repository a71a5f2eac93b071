' Shows an "about" dialog. The constructor fills the icon, images and web address from the shared
' values on Logo. Load then adds the serial number, application version and computer name.
' Clicking the link opens whatever address the label currently shows.
Imports IxroZo.DiversTurboUpdate

Public Class FormAPropos

    Public Sub New()
        ' Cet appel est requis par le Concepteur Windows Form.
        InitializeComponent()

        Me.Icon = Logo.IconeSuiteEntreprise
        Me.pbLogo.Image = Logo.LogoSuiteEntreprise
        Me.pbGroupe.Image = Logo.LogoBandeau
        Me.lbURLGroupe.Text = Logo.gstrAdresseWeb
        ' Only the visibility depends on the flag; the image below is assigned in both cases.
        If Logo.gblnAfficherLogoTurbo Then
            Me.imgLogoTurbo.Visible = True
        Else
            Me.imgLogoTurbo.Visible = False
        End If
        ' With StretchImage the logo is scaled into this fixed 132 by 50 box, whatever the image's
        ' own size.
        Me.imgLogoTurbo.Size = New Size(132, 50)
        Me.imgLogoTurbo.SizeMode = PictureBoxSizeMode.StretchImage
        Me.imgLogoTurbo.Image = Logo.LogoTurbo
    End Sub

    ''' <summary>
    ''' Inactive Alt + F4 (si aide affiché dans une autre page)
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="hlpevent"></param>
    ''' <remarks></remarks>
    Private Sub FormAPropos_HelpRequested(ByVal sender As System.Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        ' Marking the request handled keeps it from bubbling up to parent controls.
        hlpevent.Handled = True
    End Sub

#Region "Form - Load, Shown"
    Private Sub FormAPropos_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Me.Lblnum_serie.Text = GConfigXMLSe.NUM_SERIE
        Dim chaine As String = Application.ProductVersion
        Me.lblVersion.Text = chaine
        Me.lblUtil2.Text = SystemInformation.ComputerName
    End Sub
#End Region

    Private Sub BtnAnnuler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAnnuler.Click
        ' On a modal dialog, setting DialogResult closes the form, and the caller receives OK.
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lbURLGroupe.LinkClicked
        Dim chaine As String = Me.lbURLGroupe.Text
        Try
            ' The label text is handed to the shell, which opens it with its default handler. Any
            ' exception is swallowed, so a click never raises.
            Process.Start(chaine)
        Catch ex As Exception
            'Protection Erreur
        End Try
    End Sub


End Class
