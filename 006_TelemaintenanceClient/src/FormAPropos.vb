''' <summary>
''' About dialog that takes its icon, images and web address from Logo when it is built, then on
''' load shows the serial number, product version and machine name; clicking the address opens it.
''' </summary>
Public Class FormAPropos

    Public Sub New()
        MyBase.New()

        InitializeComponent()
        Me.Icon = Logo.IconeSuiteEntreprise
        pbLogo.Image = Logo.LogoSuiteEntreprise
        pbGroupe.Image = Logo.LogoBandeau
        lbURLGroupe.Text = Logo.gstrAdresseWeb
    End Sub

    Private Sub FormAPropos_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        ' Marking the help request handled stops further help processing, so F1 on this dialog
        ' does nothing.
        hlpevent.Handled = True
    End Sub

    Private Sub FormAPropos_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The serial number is read only when the configuration file exists; otherwise the label
        ' keeps its designer text.
        If IO.File.Exists(CONFIG_SE.getInstance().FichierConfig) Then
            Lblnum_serie.Text = CONFIG_SE.getInstance().NUM_SERIE
        End If
        Dim VersionNumber As String
        ' récupération du numéro de version
        VersionNumber = Application.ProductVersion()
        lblVersion.Text = VersionNumber
        lblUtil2.Text = System.Windows.Forms.SystemInformation.ComputerName
    End Sub

    Private Sub BtnAnnuler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAnnuler.Click
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lbURLGroupe.LinkClicked
        Dim strURL As String = lbURLGroupe.Text
        Try
            ' The label's own text is the target, and any exception from starting it is swallowed
            ' without a message.
            System.Diagnostics.Process.Start(strURL)
        Catch ex As Exception

        End Try
    End Sub

End Class
