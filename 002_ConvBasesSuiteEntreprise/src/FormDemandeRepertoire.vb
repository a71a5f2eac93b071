''' <summary>
''' Asks the user to confirm or change the six folders of a conversion (data, remises and AFB, of
''' the Suite Entreprise 2005 and of the Suite Entreprise v2), prefilled with the folders given.
''' The caller reads the _strChemin fields after ShowDialog: the folders typed when the user
''' validates, the ones given otherwise.
''' </summary>
Public Class FormDemandeRepertoire

    Public _strCheminDonneesSE2005 As String
    Public _strCheminDonneesSEv2 As String
    Public _strCheminRemisesSE2005 As String
    Public _strCheminRemisesSEv2 As String
    Public _strCheminAfbSE2005 As String
    Public _strCheminAfbSEv2 As String

    Public Sub New(ByVal strCheminDonneesSE2005 As String, ByVal strCheminDonneesSEv2 As String, _
                   ByVal strCheminRemisesSE2005 As String, ByVal strCheminRemisesSEv2 As String, _
                   ByVal strCheminAfbSE2005 As String, ByVal strCheminAfbSEv2 As String)

        InitializeComponent()
        If Logo.IconeSuiteEntreprise IsNot Nothing Then Me.Icon = Logo.IconeSuiteEntreprise

        _strCheminDonneesSE2005 = strCheminDonneesSE2005
        _strCheminDonneesSEv2 = strCheminDonneesSEv2
        _strCheminRemisesSE2005 = strCheminRemisesSE2005
        _strCheminRemisesSEv2 = strCheminRemisesSEv2
        _strCheminAfbSE2005 = strCheminAfbSE2005
        _strCheminAfbSEv2 = strCheminAfbSEv2

        txtCheminDonneesSE2005.Text = strCheminDonneesSE2005
        txtCheminDonneesSEv2.Text = strCheminDonneesSEv2
        txtCheminRemisesSE2005.Text = strCheminRemisesSE2005
        txtCheminRemisesSEv2.Text = strCheminRemisesSEv2
        txtCheminAfbSE2005.Text = strCheminAfbSE2005
        txtCheminAfbSEv2.Text = strCheminAfbSEv2
    End Sub

    Private Sub btnValider_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnValider.Click
        _strCheminDonneesSE2005 = txtCheminDonneesSE2005.Text.Trim
        _strCheminDonneesSEv2 = txtCheminDonneesSEv2.Text.Trim
        _strCheminRemisesSE2005 = txtCheminRemisesSE2005.Text.Trim
        _strCheminRemisesSEv2 = txtCheminRemisesSEv2.Text.Trim
        _strCheminAfbSE2005 = txtCheminAfbSE2005.Text.Trim
        _strCheminAfbSEv2 = txtCheminAfbSEv2.Text.Trim
        Me.DialogResult = DialogResult.OK
    End Sub

End Class
