''' <summary>
''' The start dialog of the tool when it is started without arguments: the user chooses the
''' conversion (1: Suite Entreprise 2005, 2 and 3: Gamme Entreprise Euro) and the six folders of it
''' (data, remises and AFB, to convert and converted). LanceurConversion reads intChoixUtilisateur
''' and the six editors once the dialog is closed with OK.
''' </summary>
Public Class FormAccueilConvBases

    ''' <summary>
    ''' 1 for the conversion of the Suite Entreprise 2005, 2 for the Gamme Entreprise Euro, 3 for
    ''' the successive conversions of the Gamme Entreprise Euro; 0 until the user validates.
    ''' </summary>
    Public intChoixUtilisateur As Integer = 0

    Public Sub New()
        InitializeComponent()

        If Logo.IconeSuiteEntreprise IsNot Nothing Then Me.Icon = Logo.IconeSuiteEntreprise
        If Logo.LogoSuiteEntreprise IsNot Nothing Then pbLogo.Image = Logo.LogoSuiteEntreprise

        ' Each browse button fills the editor beside it.
        btnParcourirDonneesAConvertir.Tag = meCheminDonneesAConvertir
        btnParcourirDonneesCibles.Tag = meCheminDonneesCibles
        btnParcourirRemisesAConvertir.Tag = meCheminRemisesAConvertir
        btnParcourirRemisesCibles.Tag = meCheminRemisesCibles
        btnParcourirAfbAConvertir.Tag = meCheminAfbAConvertir
        btnParcourirAfbCibles.Tag = meCheminAfbCibles
    End Sub

    Private Sub btnValider_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnValider.Click
        If rbSE2005.Checked Then
            intChoixUtilisateur = 1
        ElseIf rbGEE.Checked Then
            intChoixUtilisateur = 2
        ElseIf rbGEESuccessive.Checked Then
            intChoixUtilisateur = 3
        End If
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub btnParcourir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnParcourirDonneesAConvertir.Click, btnParcourirDonneesCibles.Click, btnParcourirRemisesAConvertir.Click, btnParcourirRemisesCibles.Click, btnParcourirAfbAConvertir.Click, btnParcourirAfbCibles.Click
        Dim objEditeur As DevExpress.XtraEditors.MemoEdit = DirectCast(DirectCast(sender, Control).Tag, DevExpress.XtraEditors.MemoEdit)
        Using dlgRepertoire As New FolderBrowserDialog
            dlgRepertoire.SelectedPath = objEditeur.Text.Trim
            If dlgRepertoire.ShowDialog(Me) = DialogResult.OK Then
                objEditeur.Text = dlgRepertoire.SelectedPath
            End If
        End Using
    End Sub

End Class
