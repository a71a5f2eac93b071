<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class XR_SDD_PrelAutoAEcheance
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the XtraReport Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the XtraReport Designer
    'It can be modified using the XtraReport Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand
        Me.lblDATE_DERNIER_PREL = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDEST_RS = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDEST_MONTANT = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSOC_NOM = New DevExpress.XtraReports.UI.XRLabel
        Me.lblNB_JOURS_AVANT_ECHEANCE = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupFooter = New DevExpress.XtraReports.UI.GroupFooterBand
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand
        Me.Text27 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text2 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text3 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text7 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text4 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblTitre = New DevExpress.XtraReports.UI.XRLabel
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel
        Me.Box2 = New DevExpress.XtraReports.UI.XRControl
        Me.Box1 = New DevExpress.XtraReports.UI.XRControl
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
        Me.Text26 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrCrossBandBox1 = New DevExpress.XtraReports.UI.XRCrossBandBox
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.BackColor = System.Drawing.Color.Transparent
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblDATE_DERNIER_PREL, Me.lblDEST_RS, Me.lblDEST_MONTANT, Me.lblSOC_NOM, Me.lblNB_JOURS_AVANT_ECHEANCE})
        Me.Detail.Height = 15
        Me.Detail.Name = "Detail"
        Me.Detail.StylePriority.UseBackColor = False
        '
        'lblDATE_DERNIER_PREL
        '
        Me.lblDATE_DERNIER_PREL.BackColor = System.Drawing.Color.Transparent
        Me.lblDATE_DERNIER_PREL.BorderColor = System.Drawing.Color.Black
        Me.lblDATE_DERNIER_PREL.CanGrow = False
        Me.lblDATE_DERNIER_PREL.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDATE_DERNIER_PREL.ForeColor = System.Drawing.Color.Black
        Me.lblDATE_DERNIER_PREL.Location = New System.Drawing.Point(325, 0)
        Me.lblDATE_DERNIER_PREL.Name = "lblDATE_DERNIER_PREL"
        Me.lblDATE_DERNIER_PREL.Size = New System.Drawing.Size(67, 15)
        Me.lblDATE_DERNIER_PREL.StylePriority.UseBackColor = False
        Me.lblDATE_DERNIER_PREL.StylePriority.UseTextAlignment = False
        Me.lblDATE_DERNIER_PREL.Text = "DATE_DERNIER_PREL"
        Me.lblDATE_DERNIER_PREL.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblDEST_RS
        '
        Me.lblDEST_RS.BackColor = System.Drawing.Color.Transparent
        Me.lblDEST_RS.BorderColor = System.Drawing.Color.Black
        Me.lblDEST_RS.CanGrow = False
        Me.lblDEST_RS.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDEST_RS.ForeColor = System.Drawing.Color.Black
        Me.lblDEST_RS.Location = New System.Drawing.Point(167, 0)
        Me.lblDEST_RS.Name = "lblDEST_RS"
        Me.lblDEST_RS.Size = New System.Drawing.Size(158, 15)
        Me.lblDEST_RS.StylePriority.UseBackColor = False
        Me.lblDEST_RS.StylePriority.UseTextAlignment = False
        Me.lblDEST_RS.Text = "DEST_RS"
        Me.lblDEST_RS.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDEST_MONTANT
        '
        Me.lblDEST_MONTANT.BackColor = System.Drawing.Color.Transparent
        Me.lblDEST_MONTANT.BorderColor = System.Drawing.Color.Black
        Me.lblDEST_MONTANT.CanGrow = False
        Me.lblDEST_MONTANT.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDEST_MONTANT.ForeColor = System.Drawing.Color.Black
        Me.lblDEST_MONTANT.Location = New System.Drawing.Point(517, 0)
        Me.lblDEST_MONTANT.Name = "lblDEST_MONTANT"
        Me.lblDEST_MONTANT.Size = New System.Drawing.Size(142, 15)
        Me.lblDEST_MONTANT.StylePriority.UseBackColor = False
        Me.lblDEST_MONTANT.StylePriority.UseTextAlignment = False
        Me.lblDEST_MONTANT.Text = "DEST_MONTANT EUR"
        Me.lblDEST_MONTANT.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblSOC_NOM
        '
        Me.lblSOC_NOM.BackColor = System.Drawing.Color.Transparent
        Me.lblSOC_NOM.BorderColor = System.Drawing.Color.Black
        Me.lblSOC_NOM.CanGrow = False
        Me.lblSOC_NOM.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblSOC_NOM.ForeColor = System.Drawing.Color.Black
        Me.lblSOC_NOM.Location = New System.Drawing.Point(8, 0)
        Me.lblSOC_NOM.Name = "lblSOC_NOM"
        Me.lblSOC_NOM.Size = New System.Drawing.Size(158, 15)
        Me.lblSOC_NOM.StylePriority.UseBackColor = False
        Me.lblSOC_NOM.StylePriority.UseTextAlignment = False
        Me.lblSOC_NOM.Text = "SOC_NOM"
        Me.lblSOC_NOM.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblNB_JOURS_AVANT_ECHEANCE
        '
        Me.lblNB_JOURS_AVANT_ECHEANCE.BackColor = System.Drawing.Color.Transparent
        Me.lblNB_JOURS_AVANT_ECHEANCE.BorderColor = System.Drawing.Color.Black
        Me.lblNB_JOURS_AVANT_ECHEANCE.CanGrow = False
        Me.lblNB_JOURS_AVANT_ECHEANCE.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblNB_JOURS_AVANT_ECHEANCE.ForeColor = System.Drawing.Color.Black
        Me.lblNB_JOURS_AVANT_ECHEANCE.Location = New System.Drawing.Point(392, 0)
        Me.lblNB_JOURS_AVANT_ECHEANCE.Name = "lblNB_JOURS_AVANT_ECHEANCE"
        Me.lblNB_JOURS_AVANT_ECHEANCE.Size = New System.Drawing.Size(125, 15)
        Me.lblNB_JOURS_AVANT_ECHEANCE.StylePriority.UseBackColor = False
        Me.lblNB_JOURS_AVANT_ECHEANCE.StylePriority.UseTextAlignment = False
        Me.lblNB_JOURS_AVANT_ECHEANCE.Text = "NB_JOURS_AVANT_ECHEANCE"
        Me.lblNB_JOURS_AVANT_ECHEANCE.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupFooter
        '
        Me.GroupFooter.BackColor = System.Drawing.Color.Transparent
        Me.GroupFooter.Height = 2
        Me.GroupFooter.Name = "GroupFooter"
        Me.GroupFooter.RepeatEveryPage = True
        Me.GroupFooter.StylePriority.UseBackColor = False
        '
        'PageHeader
        '
        Me.PageHeader.BackColor = System.Drawing.Color.Transparent
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text27, Me.Text2, Me.Text3, Me.Text7, Me.Text4, Me.lblTitre, Me.XrPageInfo1, Me.lblDate, Me.Box2, Me.Box1})
        Me.PageHeader.Height = 106
        Me.PageHeader.Name = "PageHeader"
        Me.PageHeader.StylePriority.UseBackColor = False
        '
        'Text27
        '
        Me.Text27.BackColor = System.Drawing.Color.Transparent
        Me.Text27.BorderColor = System.Drawing.Color.Black
        Me.Text27.CanGrow = False
        Me.Text27.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text27.ForeColor = System.Drawing.Color.Black
        Me.Text27.Location = New System.Drawing.Point(167, 75)
        Me.Text27.Name = "Text27"
        Me.Text27.Size = New System.Drawing.Size(158, 13)
        Me.Text27.StylePriority.UseBackColor = False
        Me.Text27.StylePriority.UseTextAlignment = False
        Me.Text27.Text = "Destinataire"
        Me.Text27.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text2
        '
        Me.Text2.BackColor = System.Drawing.Color.Transparent
        Me.Text2.BorderColor = System.Drawing.Color.Black
        Me.Text2.CanGrow = False
        Me.Text2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text2.ForeColor = System.Drawing.Color.Black
        Me.Text2.Location = New System.Drawing.Point(325, 75)
        Me.Text2.Name = "Text2"
        Me.Text2.Size = New System.Drawing.Size(67, 26)
        Me.Text2.StylePriority.UseBackColor = False
        Me.Text2.StylePriority.UseTextAlignment = False
        Me.Text2.Text = "Date de dernier prélèv."
        Me.Text2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'Text3
        '
        Me.Text3.BackColor = System.Drawing.Color.Transparent
        Me.Text3.BorderColor = System.Drawing.Color.Black
        Me.Text3.CanGrow = False
        Me.Text3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text3.ForeColor = System.Drawing.Color.Black
        Me.Text3.Location = New System.Drawing.Point(392, 75)
        Me.Text3.Name = "Text3"
        Me.Text3.Size = New System.Drawing.Size(126, 13)
        Me.Text3.StylePriority.UseBackColor = False
        Me.Text3.StylePriority.UseTextAlignment = False
        Me.Text3.Text = "Nb de jours avant échéance"
        Me.Text3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text7
        '
        Me.Text7.BackColor = System.Drawing.Color.Transparent
        Me.Text7.BorderColor = System.Drawing.Color.Black
        Me.Text7.CanGrow = False
        Me.Text7.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text7.ForeColor = System.Drawing.Color.Black
        Me.Text7.Location = New System.Drawing.Point(517, 75)
        Me.Text7.Name = "Text7"
        Me.Text7.Size = New System.Drawing.Size(142, 13)
        Me.Text7.StylePriority.UseBackColor = False
        Me.Text7.StylePriority.UseTextAlignment = False
        Me.Text7.Text = "Montant"
        Me.Text7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'Text4
        '
        Me.Text4.BackColor = System.Drawing.Color.Transparent
        Me.Text4.BorderColor = System.Drawing.Color.Black
        Me.Text4.CanGrow = False
        Me.Text4.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text4.ForeColor = System.Drawing.Color.Black
        Me.Text4.Location = New System.Drawing.Point(8, 75)
        Me.Text4.Name = "Text4"
        Me.Text4.Size = New System.Drawing.Size(158, 13)
        Me.Text4.StylePriority.UseBackColor = False
        Me.Text4.StylePriority.UseTextAlignment = False
        Me.Text4.Text = "Société"
        Me.Text4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblTitre
        '
        Me.lblTitre.BackColor = System.Drawing.Color.Transparent
        Me.lblTitre.BorderColor = System.Drawing.Color.Black
        Me.lblTitre.CanGrow = False
        Me.lblTitre.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitre.ForeColor = System.Drawing.Color.Black
        Me.lblTitre.Location = New System.Drawing.Point(0, 25)
        Me.lblTitre.Multiline = True
        Me.lblTitre.Name = "lblTitre"
        Me.lblTitre.Size = New System.Drawing.Size(667, 42)
        Me.lblTitre.StylePriority.UseBackColor = False
        Me.lblTitre.StylePriority.UseTextAlignment = False
        Me.lblTitre.Text = "Titre"
        Me.lblTitre.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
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
        'Box2
        '
        Me.Box2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Box2.BorderColor = System.Drawing.Color.Black
        Me.Box2.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Box2.Location = New System.Drawing.Point(0, 25)
        Me.Box2.Name = "Box2"
        Me.Box2.Size = New System.Drawing.Size(667, 42)
        Me.Box2.StylePriority.UseBackColor = False
        Me.Box2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Box1
        '
        Me.Box1.BackColor = System.Drawing.Color.Transparent
        Me.Box1.BorderColor = System.Drawing.Color.Black
        Me.Box1.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Box1.Location = New System.Drawing.Point(0, 75)
        Me.Box1.Name = "Box1"
        Me.Box1.Size = New System.Drawing.Size(667, 26)
        Me.Box1.StylePriority.UseBackColor = False
        Me.Box1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'PageFooter
        '
        Me.PageFooter.BackColor = System.Drawing.Color.Transparent
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text26})
        Me.PageFooter.Height = 32
        Me.PageFooter.Name = "PageFooter"
        Me.PageFooter.StylePriority.UseBackColor = False
        '
        'Text26
        '
        Me.Text26.BackColor = System.Drawing.Color.Transparent
        Me.Text26.BorderColor = System.Drawing.Color.Black
        Me.Text26.CanGrow = False
        Me.Text26.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text26.ForeColor = System.Drawing.Color.Black
        Me.Text26.Location = New System.Drawing.Point(0, 17)
        Me.Text26.Name = "Text26"
        Me.Text26.Size = New System.Drawing.Size(666, 15)
        Me.Text26.StylePriority.UseBackColor = False
        Me.Text26.Text = "TURBO Suite Entreprise v2"
        Me.Text26.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrCrossBandBox1
        '
        Me.XrCrossBandBox1.AnchorVertical = CType((DevExpress.XtraReports.UI.VerticalAnchorStyles.Top Or DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom), DevExpress.XtraReports.UI.VerticalAnchorStyles)
        Me.XrCrossBandBox1.BorderWidth = 1
        Me.XrCrossBandBox1.EndBand = Me.GroupFooter
        Me.XrCrossBandBox1.EndPoint = New System.Drawing.Point(0, 2)
        Me.XrCrossBandBox1.Name = "XrCrossBandBox1"
        Me.XrCrossBandBox1.StartBand = Me.PageHeader
        Me.XrCrossBandBox1.StartPoint = New System.Drawing.Point(0, 104)
        Me.XrCrossBandBox1.Width = 667
        '
        'XR_SDD_PrelAutoAEcheance
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.GroupFooter, Me.PageHeader, Me.PageFooter})
        Me.CrossBandControls.AddRange(New DevExpress.XtraReports.UI.XRCrossBandControl() {Me.XrCrossBandBox1})
        Me.Margins = New System.Drawing.Printing.Margins(80, 80, 80, 40)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Version = "9.2"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents lblDATE_DERNIER_PREL As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDEST_RS As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDEST_MONTANT As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSOC_NOM As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNB_JOURS_AVANT_ECHEANCE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupFooter As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents Box2 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents Box1 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents Text27 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTitre As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents lblDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text26 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrCrossBandBox1 As DevExpress.XtraReports.UI.XRCrossBandBox
End Class
