<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class XR_VIRINT_BanquesListe
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur de rapports
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur de rapports
    'Elle peut être modifiée à l'aide du Concepteur de rapports.
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel
        Me.lblTitre_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblTri = New DevExpress.XtraReports.UI.XRLabel
        Me.lblNom = New DevExpress.XtraReports.UI.XRLabel
        Me.lblPays = New DevExpress.XtraReports.UI.XRLabel
        Me.lblAdresse = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBic = New DevExpress.XtraReports.UI.XRLabel
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
        Me.Text12 = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeader = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.GroupHeadertri = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.DetailReportListe = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailBanque = New DevExpress.XtraReports.UI.DetailBand
        Me.lblNom_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblPays_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBic_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblAdresse_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupFooter = New DevExpress.XtraReports.UI.GroupFooterBand
        Me.XrCrossBandBox1 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.XrCrossBandBox2 = New DevExpress.XtraReports.UI.XRCrossBandBox
        DirectCast(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Height = 0
        Me.Detail.Name = "Detail"
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrPageInfo1, Me.lblDate, Me.lblTitre_Value})
        Me.PageHeader.Height = 61
        Me.PageHeader.Name = "PageHeader"
        '
        'XrPageInfo1
        '
        Me.XrPageInfo1.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.XrPageInfo1.Format = "Page {0} / {1}"
        Me.XrPageInfo1.Location = New System.Drawing.Point(333, 0)
        Me.XrPageInfo1.Name = "XrPageInfo1"
        Me.XrPageInfo1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrPageInfo1.Size = New System.Drawing.Size(333, 17)
        Me.XrPageInfo1.StylePriority.UseFont = False
        Me.XrPageInfo1.StylePriority.UseTextAlignment = False
        Me.XrPageInfo1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblDate
        '
        Me.lblDate.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.lblDate.Location = New System.Drawing.Point(0, 0)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 0, 0, 0, 100.0!)
        Me.lblDate.Size = New System.Drawing.Size(333, 17)
        Me.lblDate.StylePriority.UseFont = False
        Me.lblDate.StylePriority.UsePadding = False
        Me.lblDate.StylePriority.UseTextAlignment = False
        Me.lblDate.Text = "Date"
        Me.lblDate.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblTitre_Value
        '
        Me.lblTitre_Value.BackColor = System.Drawing.Color.LightGray
        Me.lblTitre_Value.BorderColor = System.Drawing.Color.Black
        Me.lblTitre_Value.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.lblTitre_Value.CanGrow = False
        Me.lblTitre_Value.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitre_Value.ForeColor = System.Drawing.Color.Black
        Me.lblTitre_Value.Location = New System.Drawing.Point(0, 25)
        Me.lblTitre_Value.Name = "lblTitre_Value"
        Me.lblTitre_Value.Size = New System.Drawing.Size(667, 25)
        Me.lblTitre_Value.StylePriority.UseBackColor = False
        Me.lblTitre_Value.StylePriority.UseBorders = False
        Me.lblTitre_Value.Text = "Liste des banques internationales"
        Me.lblTitre_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblTri
        '
        Me.lblTri.BackColor = System.Drawing.Color.Transparent
        Me.lblTri.BorderColor = System.Drawing.Color.Black
        Me.lblTri.CanGrow = False
        Me.lblTri.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblTri.ForeColor = System.Drawing.Color.Black
        Me.lblTri.Location = New System.Drawing.Point(0, 0)
        Me.lblTri.Name = "lblTri"
        Me.lblTri.Size = New System.Drawing.Size(667, 17)
        Me.lblTri.StylePriority.UseBackColor = False
        Me.lblTri.Text = "Tri"
        Me.lblTri.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblNom
        '
        Me.lblNom.BackColor = System.Drawing.Color.Transparent
        Me.lblNom.BorderColor = System.Drawing.Color.Black
        Me.lblNom.CanGrow = False
        Me.lblNom.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblNom.ForeColor = System.Drawing.Color.Black
        Me.lblNom.Location = New System.Drawing.Point(8, 1)
        Me.lblNom.Name = "lblNom"
        Me.lblNom.Size = New System.Drawing.Size(217, 17)
        Me.lblNom.StylePriority.UseBackColor = False
        Me.lblNom.Text = "Nom"
        Me.lblNom.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblPays
        '
        Me.lblPays.BackColor = System.Drawing.Color.Transparent
        Me.lblPays.BorderColor = System.Drawing.Color.Black
        Me.lblPays.CanGrow = False
        Me.lblPays.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblPays.ForeColor = System.Drawing.Color.Black
        Me.lblPays.Location = New System.Drawing.Point(233, 1)
        Me.lblPays.Name = "lblPays"
        Me.lblPays.Size = New System.Drawing.Size(25, 17)
        Me.lblPays.StylePriority.UseBackColor = False
        Me.lblPays.Text = "Pays"
        Me.lblPays.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblAdresse
        '
        Me.lblAdresse.BackColor = System.Drawing.Color.Transparent
        Me.lblAdresse.BorderColor = System.Drawing.Color.Black
        Me.lblAdresse.CanGrow = False
        Me.lblAdresse.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblAdresse.ForeColor = System.Drawing.Color.Black
        Me.lblAdresse.Location = New System.Drawing.Point(367, 1)
        Me.lblAdresse.Name = "lblAdresse"
        Me.lblAdresse.Size = New System.Drawing.Size(292, 17)
        Me.lblAdresse.StylePriority.UseBackColor = False
        Me.lblAdresse.Text = "Adresse"
        Me.lblAdresse.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBic
        '
        Me.lblBic.BackColor = System.Drawing.Color.Transparent
        Me.lblBic.BorderColor = System.Drawing.Color.Black
        Me.lblBic.CanGrow = False
        Me.lblBic.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblBic.ForeColor = System.Drawing.Color.Black
        Me.lblBic.Location = New System.Drawing.Point(275, 1)
        Me.lblBic.Name = "lblBic"
        Me.lblBic.Size = New System.Drawing.Size(83, 17)
        Me.lblBic.StylePriority.UseBackColor = False
        Me.lblBic.Text = "Code BIC"
        Me.lblBic.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text12})
        Me.PageFooter.Height = 32
        Me.PageFooter.Name = "PageFooter"
        '
        'Text12
        '
        Me.Text12.BackColor = System.Drawing.Color.Transparent
        Me.Text12.BorderColor = System.Drawing.Color.Black
        Me.Text12.CanGrow = False
        Me.Text12.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text12.ForeColor = System.Drawing.Color.Black
        Me.Text12.Location = New System.Drawing.Point(0, 17)
        Me.Text12.Name = "Text12"
        Me.Text12.Size = New System.Drawing.Size(667, 15)
        Me.Text12.StylePriority.UseBackColor = False
        Me.Text12.Text = "TURBO Suite Entreprise v2"
        Me.Text12.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'GroupHeader
        '
        Me.GroupHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblBic, Me.lblAdresse, Me.lblPays, Me.lblNom})
        Me.GroupHeader.Height = 34
        Me.GroupHeader.Name = "GroupHeader"
        Me.GroupHeader.RepeatEveryPage = True
        '
        'GroupHeadertri
        '
        Me.GroupHeadertri.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTri})
        Me.GroupHeadertri.Height = 25
        Me.GroupHeadertri.Level = 1
        Me.GroupHeadertri.Name = "GroupHeadertri"
        '
        'DetailReportListe
        '
        Me.DetailReportListe.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailBanque})
        Me.DetailReportListe.Level = 0
        Me.DetailReportListe.Name = "DetailReportListe"
        '
        'DetailBanque
        '
        Me.DetailBanque.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblNom_Value, Me.lblPays_Value, Me.lblBic_Value, Me.lblAdresse_Value})
        Me.DetailBanque.Height = 18
        Me.DetailBanque.Name = "DetailBanque"
        '
        'lblNom_Value
        '
        Me.lblNom_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblNom_Value.BorderColor = System.Drawing.Color.Black
        Me.lblNom_Value.CanGrow = False
        Me.lblNom_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblNom_Value.ForeColor = System.Drawing.Color.Black
        Me.lblNom_Value.Location = New System.Drawing.Point(8, 0)
        Me.lblNom_Value.Name = "lblNom_Value"
        Me.lblNom_Value.Size = New System.Drawing.Size(217, 17)
        Me.lblNom_Value.StylePriority.UseBackColor = False
        Me.lblNom_Value.Text = "Nom"
        Me.lblNom_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblPays_Value
        '
        Me.lblPays_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblPays_Value.BorderColor = System.Drawing.Color.Black
        Me.lblPays_Value.CanGrow = False
        Me.lblPays_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblPays_Value.ForeColor = System.Drawing.Color.Black
        Me.lblPays_Value.Location = New System.Drawing.Point(233, 0)
        Me.lblPays_Value.Name = "lblPays_Value"
        Me.lblPays_Value.Size = New System.Drawing.Size(25, 17)
        Me.lblPays_Value.StylePriority.UseBackColor = False
        Me.lblPays_Value.Text = "Pays"
        Me.lblPays_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBic_Value
        '
        Me.lblBic_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblBic_Value.BorderColor = System.Drawing.Color.Black
        Me.lblBic_Value.CanGrow = False
        Me.lblBic_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblBic_Value.ForeColor = System.Drawing.Color.Black
        Me.lblBic_Value.Location = New System.Drawing.Point(275, 0)
        Me.lblBic_Value.Name = "lblBic_Value"
        Me.lblBic_Value.Size = New System.Drawing.Size(83, 17)
        Me.lblBic_Value.StylePriority.UseBackColor = False
        Me.lblBic_Value.Text = "Code BIC"
        Me.lblBic_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblAdresse_Value
        '
        Me.lblAdresse_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblAdresse_Value.BorderColor = System.Drawing.Color.Black
        Me.lblAdresse_Value.CanGrow = False
        Me.lblAdresse_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblAdresse_Value.ForeColor = System.Drawing.Color.Black
        Me.lblAdresse_Value.Location = New System.Drawing.Point(367, 0)
        Me.lblAdresse_Value.Multiline = True
        Me.lblAdresse_Value.Name = "lblAdresse_Value"
        Me.lblAdresse_Value.Size = New System.Drawing.Size(292, 17)
        Me.lblAdresse_Value.StylePriority.UseBackColor = False
        Me.lblAdresse_Value.Text = "Adresse"
        Me.lblAdresse_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupFooter
        '
        Me.GroupFooter.Height = 9
        Me.GroupFooter.Name = "GroupFooter"
        Me.GroupFooter.RepeatEveryPage = True
        '
        'XrCrossBandBox1
        '
        Me.XrCrossBandBox1.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox1.BorderWidth = 1
        Me.XrCrossBandBox1.EndBand = Me.GroupFooter
        Me.XrCrossBandBox1.EndPoint = New System.Drawing.Point(0, 9)
        Me.XrCrossBandBox1.Name = "XrCrossBandBox1"
        Me.XrCrossBandBox1.StartBand = Me.GroupHeader
        Me.XrCrossBandBox1.StartPoint = New System.Drawing.Point(0, 25)
        Me.XrCrossBandBox1.Width = 667
        '
        'XrCrossBandBox2
        '
        Me.XrCrossBandBox2.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox2.BorderWidth = 1
        Me.XrCrossBandBox2.EndBand = Me.GroupHeader
        Me.XrCrossBandBox2.EndPoint = New System.Drawing.Point(0, 20)
        Me.XrCrossBandBox2.Name = "XrCrossBandBox2"
        Me.XrCrossBandBox2.StartBand = Me.GroupHeader
        Me.XrCrossBandBox2.StartPoint = New System.Drawing.Point(0, 0)
        Me.XrCrossBandBox2.Width = 667
        '
        'XR_VIRINT_BanquesListe
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.PageHeader, Me.PageFooter, Me.GroupHeader, Me.GroupHeadertri, Me.DetailReportListe, Me.GroupFooter})
        Me.CrossBandControls.AddRange(New DevExpress.XtraReports.UI.XRCrossBandControl() {Me.XrCrossBandBox1, Me.XrCrossBandBox2})
        Me.Margins = New System.Drawing.Printing.Margins(80, 80, 80, 40)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Version = "9.2"
        DirectCast(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents lblTitre_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTri As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNom As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblPays As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblAdresse As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBic As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents lblDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text12 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeader As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeadertri As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents DetailReportListe As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailBanque As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents GroupFooter As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents XrCrossBandBox1 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents lblNom_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblPays_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBic_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblAdresse_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrCrossBandBox2 As DevExpress.XtraReports.UI.XRCrossBandBox
End Class
