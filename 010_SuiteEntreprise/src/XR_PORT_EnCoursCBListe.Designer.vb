<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XR_PORT_EnCoursCBListe
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur de Rapport 
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur de Rapport
    'Elle peut être modifiée à l'aide du Concepteur de Rapport.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand
        Me.lblEFF_ECHEANCE = New DevExpress.XtraReports.UI.XRLabel
        Me.lblEN_COURS = New DevExpress.XtraReports.UI.XRLabel
        Me.lblTOMBEES = New DevExpress.XtraReports.UI.XRLabel
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand
        Me.Text1 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text2 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text3 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblTitre = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSoc = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDom = New DevExpress.XtraReports.UI.XRLabel
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
        Me.Text11 = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupFooter = New DevExpress.XtraReports.UI.GroupFooterBand
        Me.XrCrossBandBox1 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.XrCrossBandBox2 = New DevExpress.XtraReports.UI.XRCrossBandBox
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.BackColor = System.Drawing.Color.Transparent
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblEFF_ECHEANCE, Me.lblEN_COURS, Me.lblTOMBEES})
        Me.Detail.Height = 21
        Me.Detail.Name = "Detail"
        Me.Detail.StylePriority.UseBackColor = False
        '
        'lblEFF_ECHEANCE
        '
        Me.lblEFF_ECHEANCE.BackColor = System.Drawing.Color.Transparent
        Me.lblEFF_ECHEANCE.BorderColor = System.Drawing.Color.Black
        Me.lblEFF_ECHEANCE.CanGrow = False
        Me.lblEFF_ECHEANCE.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblEFF_ECHEANCE.ForeColor = System.Drawing.Color.Black
        Me.lblEFF_ECHEANCE.Location = New System.Drawing.Point(8, 0)
        Me.lblEFF_ECHEANCE.Name = "lblEFF_ECHEANCE"
        Me.lblEFF_ECHEANCE.Size = New System.Drawing.Size(217, 14)
        Me.lblEFF_ECHEANCE.StylePriority.UseBackColor = False
        Me.lblEFF_ECHEANCE.StylePriority.UseTextAlignment = False
        Me.lblEFF_ECHEANCE.Text = "EFF_ECHEANCE"
        Me.lblEFF_ECHEANCE.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblEN_COURS
        '
        Me.lblEN_COURS.BackColor = System.Drawing.Color.Transparent
        Me.lblEN_COURS.BorderColor = System.Drawing.Color.Black
        Me.lblEN_COURS.CanGrow = False
        Me.lblEN_COURS.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblEN_COURS.ForeColor = System.Drawing.Color.Black
        Me.lblEN_COURS.Location = New System.Drawing.Point(233, 0)
        Me.lblEN_COURS.Name = "lblEN_COURS"
        Me.lblEN_COURS.Size = New System.Drawing.Size(210, 14)
        Me.lblEN_COURS.StylePriority.UseBackColor = False
        Me.lblEN_COURS.StylePriority.UseTextAlignment = False
        Me.lblEN_COURS.Text = "EN_COURS"
        Me.lblEN_COURS.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblTOMBEES
        '
        Me.lblTOMBEES.BackColor = System.Drawing.Color.Transparent
        Me.lblTOMBEES.BorderColor = System.Drawing.Color.Black
        Me.lblTOMBEES.CanGrow = False
        Me.lblTOMBEES.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblTOMBEES.ForeColor = System.Drawing.Color.Black
        Me.lblTOMBEES.Location = New System.Drawing.Point(450, 0)
        Me.lblTOMBEES.Name = "lblTOMBEES"
        Me.lblTOMBEES.Size = New System.Drawing.Size(208, 14)
        Me.lblTOMBEES.StylePriority.UseBackColor = False
        Me.lblTOMBEES.StylePriority.UseTextAlignment = False
        Me.lblTOMBEES.Text = "TOMBEES"
        Me.lblTOMBEES.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'PageHeader
        '
        Me.PageHeader.BackColor = System.Drawing.Color.Transparent
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text1, Me.Text2, Me.Text3, Me.lblSoc, Me.lblDom, Me.XrPageInfo1, Me.lblDate, Me.lblTitre})
        Me.PageHeader.Height = 152
        Me.PageHeader.Name = "PageHeader"
        Me.PageHeader.StylePriority.UseBackColor = False
        '
        'Text1
        '
        Me.Text1.BackColor = System.Drawing.Color.Transparent
        Me.Text1.BorderColor = System.Drawing.Color.Black
        Me.Text1.CanGrow = False
        Me.Text1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text1.ForeColor = System.Drawing.Color.Black
        Me.Text1.Location = New System.Drawing.Point(8, 125)
        Me.Text1.Name = "Text1"
        Me.Text1.Size = New System.Drawing.Size(217, 17)
        Me.Text1.StylePriority.UseBackColor = False
        Me.Text1.StylePriority.UseTextAlignment = False
        Me.Text1.Text = "Date"
        Me.Text1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text2
        '
        Me.Text2.BackColor = System.Drawing.Color.Transparent
        Me.Text2.BorderColor = System.Drawing.Color.Black
        Me.Text2.CanGrow = False
        Me.Text2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text2.ForeColor = System.Drawing.Color.Black
        Me.Text2.Location = New System.Drawing.Point(233, 125)
        Me.Text2.Name = "Text2"
        Me.Text2.Size = New System.Drawing.Size(210, 17)
        Me.Text2.StylePriority.UseBackColor = False
        Me.Text2.StylePriority.UseTextAlignment = False
        Me.Text2.Text = "Encours en EUR"
        Me.Text2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'Text3
        '
        Me.Text3.BackColor = System.Drawing.Color.Transparent
        Me.Text3.BorderColor = System.Drawing.Color.Black
        Me.Text3.CanGrow = False
        Me.Text3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text3.ForeColor = System.Drawing.Color.Black
        Me.Text3.Location = New System.Drawing.Point(450, 125)
        Me.Text3.Name = "Text3"
        Me.Text3.Size = New System.Drawing.Size(208, 17)
        Me.Text3.StylePriority.UseBackColor = False
        Me.Text3.StylePriority.UseTextAlignment = False
        Me.Text3.Text = "Tombées en EUR"
        Me.Text3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblTitre
        '
        Me.lblTitre.BackColor = System.Drawing.Color.LightGray
        Me.lblTitre.BorderColor = System.Drawing.Color.Black
        Me.lblTitre.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                        Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.lblTitre.CanGrow = False
        Me.lblTitre.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitre.ForeColor = System.Drawing.Color.Black
        Me.lblTitre.Location = New System.Drawing.Point(0, 33)
        Me.lblTitre.Name = "lblTitre"
        Me.lblTitre.Size = New System.Drawing.Size(667, 25)
        Me.lblTitre.StylePriority.UseBackColor = False
        Me.lblTitre.StylePriority.UseBorders = False
        Me.lblTitre.StylePriority.UseTextAlignment = False
        Me.lblTitre.Text = "Détail de l'encours "
        Me.lblTitre.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblSoc
        '
        Me.lblSoc.BackColor = System.Drawing.Color.LightGray
        Me.lblSoc.BorderColor = System.Drawing.Color.Black
        Me.lblSoc.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.lblSoc.CanGrow = False
        Me.lblSoc.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblSoc.ForeColor = System.Drawing.Color.Black
        Me.lblSoc.Location = New System.Drawing.Point(0, 58)
        Me.lblSoc.Name = "lblSoc"
        Me.lblSoc.Size = New System.Drawing.Size(667, 25)
        Me.lblSoc.StylePriority.UseBackColor = False
        Me.lblSoc.StylePriority.UseBorders = False
        Me.lblSoc.StylePriority.UseTextAlignment = False
        Me.lblSoc.Text = "(Société : _)"
        Me.lblSoc.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblDom
        '
        Me.lblDom.BackColor = System.Drawing.Color.LightGray
        Me.lblDom.BorderColor = System.Drawing.Color.Black
        Me.lblDom.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
                        Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.lblDom.CanGrow = False
        Me.lblDom.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblDom.ForeColor = System.Drawing.Color.Black
        Me.lblDom.Location = New System.Drawing.Point(0, 83)
        Me.lblDom.Name = "lblDom"
        Me.lblDom.Size = New System.Drawing.Size(667, 25)
        Me.lblDom.StylePriority.UseBackColor = False
        Me.lblDom.StylePriority.UseBorders = False
        Me.lblDom.StylePriority.UseTextAlignment = False
        Me.lblDom.Text = "Domiciliation : "
        Me.lblDom.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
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
        'PageFooter
        '
        Me.PageFooter.BackColor = System.Drawing.Color.Transparent
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text11})
        Me.PageFooter.Height = 28
        Me.PageFooter.Name = "PageFooter"
        Me.PageFooter.StylePriority.UseBackColor = False
        '
        'Text11
        '
        Me.Text11.BackColor = System.Drawing.Color.Transparent
        Me.Text11.BorderColor = System.Drawing.Color.Black
        Me.Text11.CanGrow = False
        Me.Text11.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text11.ForeColor = System.Drawing.Color.Black
        Me.Text11.Location = New System.Drawing.Point(0, 17)
        Me.Text11.Name = "Text11"
        Me.Text11.Size = New System.Drawing.Size(667, 11)
        Me.Text11.StylePriority.UseBackColor = False
        Me.Text11.Text = "TURBO Suite Entreprise v2"
        Me.Text11.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'GroupFooter
        '
        Me.GroupFooter.Height = 2
        Me.GroupFooter.Name = "GroupFooter"
        Me.GroupFooter.RepeatEveryPage = True
        '
        'XrCrossBandBox1
        '
        Me.XrCrossBandBox1.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox1.BorderWidth = 1
        Me.XrCrossBandBox1.EndBand = Me.GroupFooter
        Me.XrCrossBandBox1.EndPoint = New System.Drawing.Point(0, 2)
        Me.XrCrossBandBox1.Name = "XrCrossBandBox1"
        Me.XrCrossBandBox1.StartBand = Me.PageHeader
        Me.XrCrossBandBox1.StartPoint = New System.Drawing.Point(0, 150)
        Me.XrCrossBandBox1.Width = 667
        '
        'XrCrossBandBox2
        '
        Me.XrCrossBandBox2.BorderWidth = 1
        Me.XrCrossBandBox2.EndBand = Me.PageHeader
        Me.XrCrossBandBox2.EndPoint = New System.Drawing.Point(0, 143)
        Me.XrCrossBandBox2.Name = "XrCrossBandBox2"
        Me.XrCrossBandBox2.StartBand = Me.PageHeader
        Me.XrCrossBandBox2.StartPoint = New System.Drawing.Point(0, 122)
        Me.XrCrossBandBox2.Width = 667
        '
        'XR_PORT_EnCoursCBListe
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.PageHeader, Me.PageFooter, Me.GroupFooter})
        Me.CrossBandControls.AddRange(New DevExpress.XtraReports.UI.XRCrossBandControl() {Me.XrCrossBandBox1, Me.XrCrossBandBox2})
        Me.Margins = New System.Drawing.Printing.Margins(80, 80, 80, 40)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Version = "9.2"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents lblEFF_ECHEANCE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblEN_COURS As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTOMBEES As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents Text1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTitre As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSoc As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDom As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents lblDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text11 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupFooter As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents XrCrossBandBox1 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents XrCrossBandBox2 As DevExpress.XtraReports.UI.XRCrossBandBox
End Class
