Partial Class Rapport_de_conversion
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport remplace la méthode Dispose pour nettoyer la liste des composants.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ReportHeader = New DevExpress.XtraReports.UI.ReportHeaderBand()
        Me.lblTitre = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDateRapport = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblNbBDDTraitees = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblNbSansErreurs = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblNbAvecErreurs = New DevExpress.XtraReports.UI.XRLabel()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.lblNomProfil = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblCheminBDD = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblStatutProfil = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailReportTaches = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.DetailTaches = New DevExpress.XtraReports.UI.DetailBand()
        Me.lblTypeTache = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblMessageTache = New DevExpress.XtraReports.UI.XRLabel()
        '
        'ReportHeader
        '
        Me.ReportHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTitre, Me.lblDateRapport, Me.lblNbBDDTraitees, Me.lblNbSansErreurs, Me.lblNbAvecErreurs})
        Me.ReportHeader.Height = 110
        Me.ReportHeader.Name = "ReportHeader"
        '
        'lblTitre
        '
        Me.lblTitre.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitre.Location = New System.Drawing.Point(0, 0)
        Me.lblTitre.Name = "lblTitre"
        Me.lblTitre.Size = New System.Drawing.Size(650, 30)
        Me.lblTitre.Text = "Rapport de conversion des bases de données"
        '
        'lblDateRapport
        '
        Me.lblDateRapport.Location = New System.Drawing.Point(0, 35)
        Me.lblDateRapport.Name = "lblDateRapport"
        Me.lblDateRapport.Size = New System.Drawing.Size(650, 20)
        '
        'lblNbBDDTraitees
        '
        Me.lblNbBDDTraitees.Location = New System.Drawing.Point(0, 65)
        Me.lblNbBDDTraitees.Name = "lblNbBDDTraitees"
        Me.lblNbBDDTraitees.Size = New System.Drawing.Size(210, 20)
        '
        'lblNbSansErreurs
        '
        Me.lblNbSansErreurs.Location = New System.Drawing.Point(220, 65)
        Me.lblNbSansErreurs.Name = "lblNbSansErreurs"
        Me.lblNbSansErreurs.Size = New System.Drawing.Size(210, 20)
        '
        'lblNbAvecErreurs
        '
        Me.lblNbAvecErreurs.Location = New System.Drawing.Point(440, 65)
        Me.lblNbAvecErreurs.Name = "lblNbAvecErreurs"
        Me.lblNbAvecErreurs.Size = New System.Drawing.Size(210, 20)
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblNomProfil, Me.lblStatutProfil, Me.lblCheminBDD})
        Me.Detail.Height = 50
        Me.Detail.Name = "Detail"
        '
        'lblNomProfil
        '
        Me.lblNomProfil.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "NomProfil", "Profil : {0}"))
        Me.lblNomProfil.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblNomProfil.Location = New System.Drawing.Point(0, 5)
        Me.lblNomProfil.Name = "lblNomProfil"
        Me.lblNomProfil.Size = New System.Drawing.Size(500, 20)
        '
        'lblStatutProfil
        '
        Me.lblStatutProfil.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblStatutProfil.Location = New System.Drawing.Point(510, 5)
        Me.lblStatutProfil.Name = "lblStatutProfil"
        Me.lblStatutProfil.Size = New System.Drawing.Size(140, 20)
        '
        'lblCheminBDD
        '
        Me.lblCheminBDD.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "CheminBDD", "Chemin des bases : {0}"))
        Me.lblCheminBDD.Location = New System.Drawing.Point(0, 27)
        Me.lblCheminBDD.Name = "lblCheminBDD"
        Me.lblCheminBDD.Size = New System.Drawing.Size(650, 20)
        '
        'DetailReportTaches
        '
        Me.DetailReportTaches.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailTaches})
        Me.DetailReportTaches.Level = 0
        Me.DetailReportTaches.Name = "DetailReportTaches"
        '
        'DetailTaches
        '
        Me.DetailTaches.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTypeTache, Me.lblMessageTache})
        Me.DetailTaches.Height = 22
        Me.DetailTaches.Name = "DetailTaches"
        '
        'lblTypeTache
        '
        Me.lblTypeTache.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Type"))
        Me.lblTypeTache.Location = New System.Drawing.Point(20, 0)
        Me.lblTypeTache.Name = "lblTypeTache"
        Me.lblTypeTache.Size = New System.Drawing.Size(80, 20)
        '
        'lblMessageTache
        '
        Me.lblMessageTache.DataBindings.Add(New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "Message"))
        Me.lblMessageTache.Location = New System.Drawing.Point(110, 0)
        Me.lblMessageTache.Multiline = True
        Me.lblMessageTache.Name = "lblMessageTache"
        Me.lblMessageTache.Size = New System.Drawing.Size(540, 20)
        '
        'Rapport_de_conversion
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.ReportHeader, Me.Detail, Me.DetailReportTaches})
        Me.Margins = New System.Drawing.Printing.Margins(100, 100, 100, 100)
        Me.DisplayName = "Rapport de conversion"

    End Sub

    Private WithEvents ReportHeader As DevExpress.XtraReports.UI.ReportHeaderBand
    Private WithEvents lblTitre As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents lblDateRapport As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents lblNbBDDTraitees As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents lblNbSansErreurs As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents lblNbAvecErreurs As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Private WithEvents lblNomProfil As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents lblCheminBDD As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents lblStatutProfil As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents DetailReportTaches As DevExpress.XtraReports.UI.DetailReportBand
    Private WithEvents DetailTaches As DevExpress.XtraReports.UI.DetailBand
    Private WithEvents lblTypeTache As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents lblMessageTache As DevExpress.XtraReports.UI.XRLabel
End Class
