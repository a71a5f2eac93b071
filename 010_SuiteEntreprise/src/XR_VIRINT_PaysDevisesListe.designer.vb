<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XR_VIRINT_PaysDevisesListe
  Inherits DevExpress.XtraReports.UI.XtraReport

  'XtraReport remplace la méthode Dispose pour nettoyer la liste des composants.
  <System.Diagnostics.DebuggerNonUserCode()> _
  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    If disposing AndAlso components IsNot Nothing Then
      components.Dispose()
    End If
    MyBase.Dispose(disposing)
  End Sub

  'Requise par le Concepteur d'états
  Private components As System.ComponentModel.IContainer

  'REMARQUE : la procédure suivante est requise par le Concepteur d'états
  'Elle peut être modifiée à l'aide du Concepteur d'états.  
  'Ne la modifiez pas à l'aide de l'éditeur de code.
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Me.Detail = New DevExpress.XtraReports.UI.DetailBand
    Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand
    Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo
    Me.lblDate = New DevExpress.XtraReports.UI.XRLabel
    Me.lblTitre_Value = New DevExpress.XtraReports.UI.XRLabel
    Me.lblTri = New DevExpress.XtraReports.UI.XRLabel
    Me.lblPays = New DevExpress.XtraReports.UI.XRLabel
    Me.lblDecimale = New DevExpress.XtraReports.UI.XRLabel
    Me.lblDevise = New DevExpress.XtraReports.UI.XRLabel
    Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
    Me.Text12 = New DevExpress.XtraReports.UI.XRLabel
    Me.GroupHeader = New DevExpress.XtraReports.UI.GroupHeaderBand
    Me.lblTaux = New DevExpress.XtraReports.UI.XRLabel
    Me.GroupHeadertri = New DevExpress.XtraReports.UI.GroupHeaderBand
    Me.DetailReportListe = New DevExpress.XtraReports.UI.DetailReportBand
    Me.DetailPaysDevises = New DevExpress.XtraReports.UI.DetailBand
    Me.lblNomPays_Value = New DevExpress.XtraReports.UI.XRLabel
    Me.lblCodePays_Value = New DevExpress.XtraReports.UI.XRLabel
    Me.lblCodeDevise_Value = New DevExpress.XtraReports.UI.XRLabel
    Me.lblDecimales_Value = New DevExpress.XtraReports.UI.XRLabel
    Me.lblTaux_Value = New DevExpress.XtraReports.UI.XRLabel
    Me.lblNomDevise_Value = New DevExpress.XtraReports.UI.XRLabel
    Me.GroupFooter = New DevExpress.XtraReports.UI.GroupFooterBand
    Me.XrCrossBandBox1 = New DevExpress.XtraReports.UI.XRCrossBandBox
    Me.XrCrossBandBox2 = New DevExpress.XtraReports.UI.XRCrossBandBox
    CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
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
    Me.lblTitre_Value.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Bottom) _
            Or DevExpress.XtraPrinting.BorderSide.Left) _
            Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
    Me.lblTitre_Value.CanGrow = False
    Me.lblTitre_Value.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
    Me.lblTitre_Value.ForeColor = System.Drawing.Color.Black
    Me.lblTitre_Value.Location = New System.Drawing.Point(0, 25)
    Me.lblTitre_Value.Name = "lblTitre_Value"
    Me.lblTitre_Value.Size = New System.Drawing.Size(667, 25)
    Me.lblTitre_Value.StylePriority.UseBackColor = False
    Me.lblTitre_Value.StylePriority.UseBorders = False
    Me.lblTitre_Value.Text = "Liste des pays et devises"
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
    'lblPays
    '
    Me.lblPays.BackColor = System.Drawing.Color.Transparent
    Me.lblPays.BorderColor = System.Drawing.Color.Black
    Me.lblPays.CanGrow = False
    Me.lblPays.Font = New System.Drawing.Font("Arial", 7.0!)
    Me.lblPays.ForeColor = System.Drawing.Color.Black
    Me.lblPays.Location = New System.Drawing.Point(8, 1)
    Me.lblPays.Name = "lblPays"
    Me.lblPays.Size = New System.Drawing.Size(250, 17)
    Me.lblPays.StylePriority.UseBackColor = False
    Me.lblPays.Text = "Pays"
    Me.lblPays.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
    '
    'lblDecimale
    '
    Me.lblDecimale.BackColor = System.Drawing.Color.Transparent
    Me.lblDecimale.BorderColor = System.Drawing.Color.Black
    Me.lblDecimale.CanGrow = False
    Me.lblDecimale.Font = New System.Drawing.Font("Arial", 7.0!)
    Me.lblDecimale.ForeColor = System.Drawing.Color.Black
    Me.lblDecimale.Location = New System.Drawing.Point(558, 1)
    Me.lblDecimale.Name = "lblDecimale"
    Me.lblDecimale.Size = New System.Drawing.Size(58, 17)
    Me.lblDecimale.StylePriority.UseBackColor = False
    Me.lblDecimale.Text = "Decimales"
    Me.lblDecimale.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
    '
    'lblDevise
    '
    Me.lblDevise.BackColor = System.Drawing.Color.Transparent
    Me.lblDevise.BorderColor = System.Drawing.Color.Black
    Me.lblDevise.CanGrow = False
    Me.lblDevise.Font = New System.Drawing.Font("Arial", 7.0!)
    Me.lblDevise.ForeColor = System.Drawing.Color.Black
    Me.lblDevise.Location = New System.Drawing.Point(267, 1)
    Me.lblDevise.Name = "lblDevise"
    Me.lblDevise.Size = New System.Drawing.Size(283, 17)
    Me.lblDevise.StylePriority.UseBackColor = False
    Me.lblDevise.Text = "Devise"
    Me.lblDevise.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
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
    Me.GroupHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblDevise, Me.lblDecimale, Me.lblPays, Me.lblTaux})
    Me.GroupHeader.Height = 34
    Me.GroupHeader.Name = "GroupHeader"
    Me.GroupHeader.RepeatEveryPage = True
    '
    'lblTaux
    '
    Me.lblTaux.BackColor = System.Drawing.Color.Transparent
    Me.lblTaux.BorderColor = System.Drawing.Color.Black
    Me.lblTaux.CanGrow = False
    Me.lblTaux.Font = New System.Drawing.Font("Arial", 7.0!)
    Me.lblTaux.ForeColor = System.Drawing.Color.Black
    Me.lblTaux.Location = New System.Drawing.Point(625, 1)
    Me.lblTaux.Name = "lblTaux"
    Me.lblTaux.Size = New System.Drawing.Size(33, 17)
    Me.lblTaux.StylePriority.UseBackColor = False
    Me.lblTaux.Text = "Taux"
    Me.lblTaux.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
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
    Me.DetailReportListe.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailPaysDevises})
    Me.DetailReportListe.Level = 0
    Me.DetailReportListe.Name = "DetailReportListe"
    '
    'DetailPaysDevises
    '
    Me.DetailPaysDevises.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblNomPays_Value, Me.lblCodePays_Value, Me.lblCodeDevise_Value, Me.lblDecimales_Value, Me.lblTaux_Value, Me.lblNomDevise_Value})
    Me.DetailPaysDevises.Height = 20
    Me.DetailPaysDevises.Name = "DetailPaysDevises"
    '
    'lblNomPays_Value
    '
    Me.lblNomPays_Value.BackColor = System.Drawing.Color.Transparent
    Me.lblNomPays_Value.BorderColor = System.Drawing.Color.Black
    Me.lblNomPays_Value.CanGrow = False
    Me.lblNomPays_Value.Font = New System.Drawing.Font("Arial", 7.0!)
    Me.lblNomPays_Value.ForeColor = System.Drawing.Color.Black
    Me.lblNomPays_Value.Location = New System.Drawing.Point(42, 0)
    Me.lblNomPays_Value.Name = "lblNomPays_Value"
    Me.lblNomPays_Value.Size = New System.Drawing.Size(217, 17)
    Me.lblNomPays_Value.StylePriority.UseBackColor = False
    Me.lblNomPays_Value.Text = "Pays"
    Me.lblNomPays_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
    '
    'lblCodePays_Value
    '
    Me.lblCodePays_Value.BackColor = System.Drawing.Color.Transparent
    Me.lblCodePays_Value.BorderColor = System.Drawing.Color.Black
    Me.lblCodePays_Value.CanGrow = False
    Me.lblCodePays_Value.Font = New System.Drawing.Font("Arial", 7.0!)
    Me.lblCodePays_Value.ForeColor = System.Drawing.Color.Black
    Me.lblCodePays_Value.Location = New System.Drawing.Point(8, 0)
    Me.lblCodePays_Value.Name = "lblCodePays_Value"
    Me.lblCodePays_Value.Size = New System.Drawing.Size(25, 17)
    Me.lblCodePays_Value.StylePriority.UseBackColor = False
    Me.lblCodePays_Value.Text = "CodePays"
    Me.lblCodePays_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
    '
    'lblCodeDevise_Value
    '
    Me.lblCodeDevise_Value.BackColor = System.Drawing.Color.Transparent
    Me.lblCodeDevise_Value.BorderColor = System.Drawing.Color.Black
    Me.lblCodeDevise_Value.CanGrow = False
    Me.lblCodeDevise_Value.Font = New System.Drawing.Font("Arial", 7.0!)
    Me.lblCodeDevise_Value.ForeColor = System.Drawing.Color.Black
    Me.lblCodeDevise_Value.Location = New System.Drawing.Point(267, 0)
    Me.lblCodeDevise_Value.Name = "lblCodeDevise_Value"
    Me.lblCodeDevise_Value.Size = New System.Drawing.Size(25, 17)
    Me.lblCodeDevise_Value.StylePriority.UseBackColor = False
    Me.lblCodeDevise_Value.Text = "CODE"
    Me.lblCodeDevise_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
    '
    'lblDecimales_Value
    '
    Me.lblDecimales_Value.BackColor = System.Drawing.Color.Transparent
    Me.lblDecimales_Value.BorderColor = System.Drawing.Color.Black
    Me.lblDecimales_Value.CanGrow = False
    Me.lblDecimales_Value.Font = New System.Drawing.Font("Arial", 7.0!)
    Me.lblDecimales_Value.ForeColor = System.Drawing.Color.Black
    Me.lblDecimales_Value.Location = New System.Drawing.Point(558, 0)
    Me.lblDecimales_Value.Multiline = True
    Me.lblDecimales_Value.Name = "lblDecimales_Value"
    Me.lblDecimales_Value.Size = New System.Drawing.Size(25, 17)
    Me.lblDecimales_Value.StylePriority.UseBackColor = False
    Me.lblDecimales_Value.Text = "DEC"
    Me.lblDecimales_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
    '
    'lblTaux_Value
    '
    Me.lblTaux_Value.BackColor = System.Drawing.Color.Transparent
    Me.lblTaux_Value.BorderColor = System.Drawing.Color.Black
    Me.lblTaux_Value.CanGrow = False
    Me.lblTaux_Value.Font = New System.Drawing.Font("Arial", 7.0!)
    Me.lblTaux_Value.ForeColor = System.Drawing.Color.Black
    Me.lblTaux_Value.Location = New System.Drawing.Point(625, 0)
    Me.lblTaux_Value.Multiline = True
    Me.lblTaux_Value.Name = "lblTaux_Value"
    Me.lblTaux_Value.Size = New System.Drawing.Size(25, 17)
    Me.lblTaux_Value.StylePriority.UseBackColor = False
    Me.lblTaux_Value.Text = "DEC"
    Me.lblTaux_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
    '
    'lblNomDevise_Value
    '
    Me.lblNomDevise_Value.BackColor = System.Drawing.Color.Transparent
    Me.lblNomDevise_Value.BorderColor = System.Drawing.Color.Black
    Me.lblNomDevise_Value.CanGrow = False
    Me.lblNomDevise_Value.Font = New System.Drawing.Font("Arial", 7.0!)
    Me.lblNomDevise_Value.ForeColor = System.Drawing.Color.Black
    Me.lblNomDevise_Value.Location = New System.Drawing.Point(300, 0)
    Me.lblNomDevise_Value.Name = "lblNomDevise_Value"
    Me.lblNomDevise_Value.Size = New System.Drawing.Size(250, 17)
    Me.lblNomDevise_Value.StylePriority.UseBackColor = False
    Me.lblNomDevise_Value.Text = "Nom devise"
    Me.lblNomDevise_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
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
    Me.XrCrossBandBox2.EndPoint = New System.Drawing.Point(0, 19)
    Me.XrCrossBandBox2.Name = "XrCrossBandBox2"
    Me.XrCrossBandBox2.StartBand = Me.GroupHeader
    Me.XrCrossBandBox2.StartPoint = New System.Drawing.Point(0, 0)
    Me.XrCrossBandBox2.Width = 667
    '
    'XR_VIRINT_PaysDevisesListe
    '
    Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.PageHeader, Me.PageFooter, Me.GroupHeader, Me.GroupHeadertri, Me.DetailReportListe, Me.GroupFooter})
    Me.CrossBandControls.AddRange(New DevExpress.XtraReports.UI.XRCrossBandControl() {Me.XrCrossBandBox1, Me.XrCrossBandBox2})
    Me.Margins = New System.Drawing.Printing.Margins(80, 80, 80, 40)
    Me.PageHeight = 1169
    Me.PageWidth = 827
    Me.PaperKind = System.Drawing.Printing.PaperKind.A4
    Me.Version = "9.2"
    CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

  End Sub
  Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
  Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
  Friend WithEvents lblTitre_Value As DevExpress.XtraReports.UI.XRLabel
  Friend WithEvents lblTri As DevExpress.XtraReports.UI.XRLabel
  Friend WithEvents lblPays As DevExpress.XtraReports.UI.XRLabel
  Friend WithEvents lblDecimale As DevExpress.XtraReports.UI.XRLabel
  Friend WithEvents lblDevise As DevExpress.XtraReports.UI.XRLabel
  Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
  Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
  Friend WithEvents lblDate As DevExpress.XtraReports.UI.XRLabel
  Friend WithEvents Text12 As DevExpress.XtraReports.UI.XRLabel
  Friend WithEvents GroupHeader As DevExpress.XtraReports.UI.GroupHeaderBand
  Friend WithEvents GroupHeadertri As DevExpress.XtraReports.UI.GroupHeaderBand
  Friend WithEvents DetailReportListe As DevExpress.XtraReports.UI.DetailReportBand
  Friend WithEvents DetailPaysDevises As DevExpress.XtraReports.UI.DetailBand
  Friend WithEvents GroupFooter As DevExpress.XtraReports.UI.GroupFooterBand
  Friend WithEvents XrCrossBandBox1 As DevExpress.XtraReports.UI.XRCrossBandBox
  Friend WithEvents lblNomPays_Value As DevExpress.XtraReports.UI.XRLabel
  Friend WithEvents lblCodePays_Value As DevExpress.XtraReports.UI.XRLabel
  Friend WithEvents lblCodeDevise_Value As DevExpress.XtraReports.UI.XRLabel
  Friend WithEvents lblDecimales_Value As DevExpress.XtraReports.UI.XRLabel
  Friend WithEvents lblNomDevise_Value As DevExpress.XtraReports.UI.XRLabel
  Friend WithEvents lblTaux As DevExpress.XtraReports.UI.XRLabel
  Friend WithEvents lblTaux_Value As DevExpress.XtraReports.UI.XRLabel
  Friend WithEvents XrCrossBandBox2 As DevExpress.XtraReports.UI.XRCrossBandBox
End Class
