<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XR_Impression_Lettre_Fusion
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Descriptif destiné au Concepteur de rapports XtraReport
    'doit être modifié avec le Concepteur de rapports XtraReport
    'Du Concepteur de rapports. Pour déplacer, utiliser la méthode 'Glisser-déplacer'
    'du Concepteur de rapport ou la fenêtre des propriétés pour éliminer
    'tout le code de l'implémentation qui peut être généré.
    'Supprimez les lignes de commentaire entre ci-dessous. Pour supprimer le code de méthode,
    'Réduisez la méthode, puis cliquez sur le + gauche.
    '-- Début du code ignoré --

    'Requise par le concepteur
    Private components As System.ComponentModel.IContainer

    'doit être modifiée en utilisant le Concepteur de rapports XtraReport
    'Vous pouvez déplacer et supprimer ce code. Pour la conservation maximum,
    'utilisez la méthode Glisser-déplacer dans le Concepteur de rapports XtraReport
    'des éléments pour modifier le code via les menus contextuels
    'Disponible dans le Concepteur lorsque l'emplacement de code approprié est sélectionné.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XR_Impression_Lettre_Fusion))
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand
        Me.DetailReport = New DevExpress.XtraReports.UI.DetailReportBand
        Me.Details = New DevExpress.XtraReports.UI.DetailBand
        Me.XrRichTextContent = New DevExpress.XtraReports.UI.XRRichText
        Me.DetailReportPageBreak = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailPageBreak = New DevExpress.XtraReports.UI.DetailBand
        Me.XrPageBreak = New DevExpress.XtraReports.UI.XRPageBreak
        CType(Me.XrRichTextContent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.BackColor = System.Drawing.Color.Transparent
        Me.Detail.Height = 0
        Me.Detail.Name = "Detail"
        Me.Detail.StylePriority.UseBackColor = False
        '
        'DetailReport
        '
        Me.DetailReport.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Details})
        Me.DetailReport.Level = 0
        Me.DetailReport.Name = "DetailReport"
        '
        'Details
        '
        Me.Details.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrRichTextContent})
        Me.Details.Height = 25
        Me.Details.Name = "Details"
        '
        'XrRichTextContent
        '
        Me.XrRichTextContent.CanShrink = True
        Me.XrRichTextContent.Location = New System.Drawing.Point(0, 0)
        Me.XrRichTextContent.Name = "XrRichTextContent"
        Me.XrRichTextContent.SerializableRtfString = resources.GetString("XrRichTextContent.SerializableRtfString")
        Me.XrRichTextContent.Size = New System.Drawing.Size(667, 25)
        '
        'DetailReportPageBreak
        '
        Me.DetailReportPageBreak.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailPageBreak})
        Me.DetailReportPageBreak.Level = 1
        Me.DetailReportPageBreak.Name = "DetailReportPageBreak"
        '
        'DetailPageBreak
        '
        Me.DetailPageBreak.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrPageBreak})
        Me.DetailPageBreak.Height = 2
        Me.DetailPageBreak.Name = "DetailPageBreak"
        '
        'XrPageBreak
        '
        Me.XrPageBreak.Location = New System.Drawing.Point(0, 0)
        Me.XrPageBreak.Name = "XrPageBreak"
        Me.XrPageBreak.Visible = False
        '
        'XR_Impression_Lettre_Fusion
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.DetailReport, Me.DetailReportPageBreak})
        Me.Margins = New System.Drawing.Printing.Margins(80, 80, 80, 40)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Version = "9.2"
        CType(Me.XrRichTextContent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailReport As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Details As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents XrRichTextContent As DevExpress.XtraReports.UI.XRRichText
    Friend WithEvents DetailReportPageBreak As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailPageBreak As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents XrPageBreak As DevExpress.XtraReports.UI.XRPageBreak
    '-- Fin du code ignoré --

End Class
