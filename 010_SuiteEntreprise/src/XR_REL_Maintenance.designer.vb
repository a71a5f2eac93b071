<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XR_REL_Maintenance
    Inherits DevExpress.XtraReports.UI.XtraReport

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le concepteur
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur
    'Peut être modifiée à l'aide du Concepteur. 
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand
        Me.lblECR_DATEOPE = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_MONTANT_TRANSMIS_DOS_DEVISE = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_DATEVAL = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSOC_NOM = New DevExpress.XtraReports.UI.XRLabel
        Me.lblLIBELLE = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDOS_INTITULE = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupFooter = New DevExpress.XtraReports.UI.GroupFooterBand
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand
        Me.Text16 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text7 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text23 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text2 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text3 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text4 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text5 = New DevExpress.XtraReports.UI.XRLabel
        Me.Box5 = New DevExpress.XtraReports.UI.XRControl
        Me.Box2 = New DevExpress.XtraReports.UI.XRControl
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo
        Me.ReportFooter = New DevExpress.XtraReports.UI.ReportFooterBand
        Me.lblTotal = New DevExpress.XtraReports.UI.XRLabel
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
        Me.Text24 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrCrossBandBox1 = New DevExpress.XtraReports.UI.XRCrossBandBox
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblECR_DATEOPE, Me.lblECR_MONTANT_TRANSMIS_DOS_DEVISE, Me.lblECR_DATEVAL, Me.lblSOC_NOM, Me.lblLIBELLE, Me.lblDOS_INTITULE})
        Me.Detail.Height = 14
        Me.Detail.Name = "Detail"
        '
        'lblECR_DATEOPE
        '
        Me.lblECR_DATEOPE.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_DATEOPE.BorderColor = System.Drawing.Color.Black
        Me.lblECR_DATEOPE.CanGrow = False
        Me.lblECR_DATEOPE.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblECR_DATEOPE.ForeColor = System.Drawing.Color.Black
        Me.lblECR_DATEOPE.Location = New System.Drawing.Point(430, 0)
        Me.lblECR_DATEOPE.Name = "lblECR_DATEOPE"
        Me.lblECR_DATEOPE.Size = New System.Drawing.Size(50, 14)
        Me.lblECR_DATEOPE.StylePriority.UseBackColor = False
        Me.lblECR_DATEOPE.StylePriority.UseTextAlignment = False
        Me.lblECR_DATEOPE.Text = "ECR_DATEOPE"
        Me.lblECR_DATEOPE.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblECR_MONTANT_TRANSMIS_DOS_DEVISE
        '
        Me.lblECR_MONTANT_TRANSMIS_DOS_DEVISE.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_MONTANT_TRANSMIS_DOS_DEVISE.BorderColor = System.Drawing.Color.Black
        Me.lblECR_MONTANT_TRANSMIS_DOS_DEVISE.CanGrow = False
        Me.lblECR_MONTANT_TRANSMIS_DOS_DEVISE.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblECR_MONTANT_TRANSMIS_DOS_DEVISE.ForeColor = System.Drawing.Color.Black
        Me.lblECR_MONTANT_TRANSMIS_DOS_DEVISE.Location = New System.Drawing.Point(542, 0)
        Me.lblECR_MONTANT_TRANSMIS_DOS_DEVISE.Name = "lblECR_MONTANT_TRANSMIS_DOS_DEVISE"
        Me.lblECR_MONTANT_TRANSMIS_DOS_DEVISE.Size = New System.Drawing.Size(123, 14)
        Me.lblECR_MONTANT_TRANSMIS_DOS_DEVISE.StylePriority.UseBackColor = False
        Me.lblECR_MONTANT_TRANSMIS_DOS_DEVISE.StylePriority.UseTextAlignment = False
        Me.lblECR_MONTANT_TRANSMIS_DOS_DEVISE.Text = "ECR_MONTANT_TRANSMIS_DOS_DEVISE"
        Me.lblECR_MONTANT_TRANSMIS_DOS_DEVISE.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblECR_DATEVAL
        '
        Me.lblECR_DATEVAL.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_DATEVAL.BorderColor = System.Drawing.Color.Black
        Me.lblECR_DATEVAL.CanGrow = False
        Me.lblECR_DATEVAL.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblECR_DATEVAL.ForeColor = System.Drawing.Color.Black
        Me.lblECR_DATEVAL.Location = New System.Drawing.Point(492, 0)
        Me.lblECR_DATEVAL.Name = "lblECR_DATEVAL"
        Me.lblECR_DATEVAL.Size = New System.Drawing.Size(50, 14)
        Me.lblECR_DATEVAL.StylePriority.UseBackColor = False
        Me.lblECR_DATEVAL.StylePriority.UseTextAlignment = False
        Me.lblECR_DATEVAL.Text = "ECR_DATEVAL"
        Me.lblECR_DATEVAL.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblSOC_NOM
        '
        Me.lblSOC_NOM.BackColor = System.Drawing.Color.Transparent
        Me.lblSOC_NOM.BorderColor = System.Drawing.Color.Black
        Me.lblSOC_NOM.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblSOC_NOM.ForeColor = System.Drawing.Color.Black
        Me.lblSOC_NOM.Location = New System.Drawing.Point(2, 0)
        Me.lblSOC_NOM.Name = "lblSOC_NOM"
        Me.lblSOC_NOM.Size = New System.Drawing.Size(123, 14)
        Me.lblSOC_NOM.StylePriority.UseBackColor = False
        Me.lblSOC_NOM.StylePriority.UseTextAlignment = False
        Me.lblSOC_NOM.Text = "SOC_NOM"
        Me.lblSOC_NOM.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblLIBELLE
        '
        Me.lblLIBELLE.BackColor = System.Drawing.Color.Transparent
        Me.lblLIBELLE.BorderColor = System.Drawing.Color.Black
        Me.lblLIBELLE.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblLIBELLE.ForeColor = System.Drawing.Color.Black
        Me.lblLIBELLE.Location = New System.Drawing.Point(283, 0)
        Me.lblLIBELLE.Name = "lblLIBELLE"
        Me.lblLIBELLE.Size = New System.Drawing.Size(158, 14)
        Me.lblLIBELLE.StylePriority.UseBackColor = False
        Me.lblLIBELLE.StylePriority.UseTextAlignment = False
        Me.lblLIBELLE.Text = "ECR_LIBELLE"
        Me.lblLIBELLE.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDOS_INTITULE
        '
        Me.lblDOS_INTITULE.BackColor = System.Drawing.Color.Transparent
        Me.lblDOS_INTITULE.BorderColor = System.Drawing.Color.Black
        Me.lblDOS_INTITULE.CanGrow = False
        Me.lblDOS_INTITULE.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDOS_INTITULE.ForeColor = System.Drawing.Color.Black
        Me.lblDOS_INTITULE.Location = New System.Drawing.Point(125, 0)
        Me.lblDOS_INTITULE.Name = "lblDOS_INTITULE"
        Me.lblDOS_INTITULE.Size = New System.Drawing.Size(157, 14)
        Me.lblDOS_INTITULE.StylePriority.UseBackColor = False
        Me.lblDOS_INTITULE.StylePriority.UseTextAlignment = False
        Me.lblDOS_INTITULE.Text = "DOS_INTITULE"
        Me.lblDOS_INTITULE.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupFooter
        '
        Me.GroupFooter.Height = 2
        Me.GroupFooter.Name = "GroupFooter"
        Me.GroupFooter.RepeatEveryPage = True
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text16, Me.Text7, Me.Text23, Me.Text2, Me.Text3, Me.Text4, Me.Text5, Me.Box5, Me.Box2, Me.lblDate, Me.XrPageInfo1})
        Me.PageHeader.Height = 110
        Me.PageHeader.Name = "PageHeader"
        '
        'Text16
        '
        Me.Text16.BackColor = System.Drawing.Color.Transparent
        Me.Text16.BorderColor = System.Drawing.Color.Black
        Me.Text16.CanGrow = False
        Me.Text16.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Text16.ForeColor = System.Drawing.Color.Black
        Me.Text16.Location = New System.Drawing.Point(0, 25)
        Me.Text16.Multiline = True
        Me.Text16.Name = "Text16"
        Me.Text16.Size = New System.Drawing.Size(667, 50)
        Me.Text16.StylePriority.UseBackColor = False
        Me.Text16.StylePriority.UseTextAlignment = False
        Me.Text16.Text = "Rapport de maintenance automatique" & vbCrLf & "Suppression des écritures prévisionnelles"
        Me.Text16.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'Text7
        '
        Me.Text7.BackColor = System.Drawing.Color.Transparent
        Me.Text7.BorderColor = System.Drawing.Color.Black
        Me.Text7.CanGrow = False
        Me.Text7.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text7.ForeColor = System.Drawing.Color.Black
        Me.Text7.Location = New System.Drawing.Point(492, 83)
        Me.Text7.Name = "Text7"
        Me.Text7.Size = New System.Drawing.Size(50, 17)
        Me.Text7.StylePriority.UseBackColor = False
        Me.Text7.StylePriority.UseTextAlignment = False
        Me.Text7.Text = "Date valeur"
        Me.Text7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text23
        '
        Me.Text23.BackColor = System.Drawing.Color.Transparent
        Me.Text23.BorderColor = System.Drawing.Color.Black
        Me.Text23.CanGrow = False
        Me.Text23.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text23.ForeColor = System.Drawing.Color.Black
        Me.Text23.Location = New System.Drawing.Point(2, 83)
        Me.Text23.Name = "Text23"
        Me.Text23.Size = New System.Drawing.Size(123, 17)
        Me.Text23.StylePriority.UseBackColor = False
        Me.Text23.StylePriority.UseTextAlignment = False
        Me.Text23.Text = "Société"
        Me.Text23.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text2
        '
        Me.Text2.BackColor = System.Drawing.Color.Transparent
        Me.Text2.BorderColor = System.Drawing.Color.Black
        Me.Text2.CanGrow = False
        Me.Text2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text2.ForeColor = System.Drawing.Color.Black
        Me.Text2.Location = New System.Drawing.Point(125, 83)
        Me.Text2.Name = "Text2"
        Me.Text2.Size = New System.Drawing.Size(158, 17)
        Me.Text2.StylePriority.UseBackColor = False
        Me.Text2.StylePriority.UseTextAlignment = False
        Me.Text2.Text = "Domiciliation"
        Me.Text2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text3
        '
        Me.Text3.BackColor = System.Drawing.Color.Transparent
        Me.Text3.BorderColor = System.Drawing.Color.Black
        Me.Text3.CanGrow = False
        Me.Text3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text3.ForeColor = System.Drawing.Color.Black
        Me.Text3.Location = New System.Drawing.Point(283, 83)
        Me.Text3.Name = "Text3"
        Me.Text3.Size = New System.Drawing.Size(158, 17)
        Me.Text3.StylePriority.UseBackColor = False
        Me.Text3.StylePriority.UseTextAlignment = False
        Me.Text3.Text = "Libelle"
        Me.Text3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text4
        '
        Me.Text4.BackColor = System.Drawing.Color.Transparent
        Me.Text4.BorderColor = System.Drawing.Color.Black
        Me.Text4.CanGrow = False
        Me.Text4.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text4.ForeColor = System.Drawing.Color.Black
        Me.Text4.Location = New System.Drawing.Point(430, 83)
        Me.Text4.Name = "Text4"
        Me.Text4.Size = New System.Drawing.Size(50, 17)
        Me.Text4.StylePriority.UseBackColor = False
        Me.Text4.StylePriority.UseTextAlignment = False
        Me.Text4.Text = "Date"
        Me.Text4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text5
        '
        Me.Text5.BackColor = System.Drawing.Color.Transparent
        Me.Text5.BorderColor = System.Drawing.Color.Black
        Me.Text5.CanGrow = False
        Me.Text5.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text5.ForeColor = System.Drawing.Color.Black
        Me.Text5.Location = New System.Drawing.Point(542, 83)
        Me.Text5.Name = "Text5"
        Me.Text5.Size = New System.Drawing.Size(123, 17)
        Me.Text5.StylePriority.UseBackColor = False
        Me.Text5.StylePriority.UseTextAlignment = False
        Me.Text5.Text = "Montant"
        Me.Text5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'Box5
        '
        Me.Box5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Box5.BorderColor = System.Drawing.Color.Black
        Me.Box5.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Box5.Location = New System.Drawing.Point(0, 25)
        Me.Box5.Name = "Box5"
        Me.Box5.Size = New System.Drawing.Size(667, 50)
        Me.Box5.StylePriority.UseBackColor = False
        Me.Box5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Box2
        '
        Me.Box2.BackColor = System.Drawing.Color.Transparent
        Me.Box2.BorderColor = System.Drawing.Color.Black
        Me.Box2.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Box2.Location = New System.Drawing.Point(0, 83)
        Me.Box2.Name = "Box2"
        Me.Box2.Size = New System.Drawing.Size(667, 17)
        Me.Box2.StylePriority.UseBackColor = False
        Me.Box2.StylePriority.UseTextAlignment = False
        Me.Box2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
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
        'ReportFooter
        '
        Me.ReportFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTotal})
        Me.ReportFooter.Height = 23
        Me.ReportFooter.Name = "ReportFooter"
        '
        'lblTotal
        '
        Me.lblTotal.BackColor = System.Drawing.Color.Transparent
        Me.lblTotal.BorderColor = System.Drawing.Color.Black
        Me.lblTotal.CanGrow = False
        Me.lblTotal.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblTotal.ForeColor = System.Drawing.Color.Black
        Me.lblTotal.Location = New System.Drawing.Point(0, 8)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(667, 15)
        Me.lblTotal.StylePriority.UseBackColor = False
        Me.lblTotal.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text24})
        Me.PageFooter.Height = 28
        Me.PageFooter.Name = "PageFooter"
        '
        'Text24
        '
        Me.Text24.BackColor = System.Drawing.Color.Transparent
        Me.Text24.BorderColor = System.Drawing.Color.Black
        Me.Text24.CanGrow = False
        Me.Text24.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text24.ForeColor = System.Drawing.Color.Black
        Me.Text24.Location = New System.Drawing.Point(0, 17)
        Me.Text24.Name = "Text24"
        Me.Text24.Size = New System.Drawing.Size(667, 11)
        Me.Text24.StylePriority.UseBackColor = False
        Me.Text24.Text = "TURBO Suite Entreprise v2"
        Me.Text24.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrCrossBandBox1
        '
        Me.XrCrossBandBox1.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox1.BorderWidth = 1
        Me.XrCrossBandBox1.EndBand = Me.GroupFooter
        Me.XrCrossBandBox1.EndPoint = New System.Drawing.Point(0, 2)
        Me.XrCrossBandBox1.Name = "XrCrossBandBox1"
        Me.XrCrossBandBox1.StartBand = Me.PageHeader
        Me.XrCrossBandBox1.StartPoint = New System.Drawing.Point(0, 108)
        Me.XrCrossBandBox1.Width = 667
        '
        'XR_REL_Maintenance
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.GroupFooter, Me.PageHeader, Me.ReportFooter, Me.PageFooter})
        Me.CrossBandControls.AddRange(New DevExpress.XtraReports.UI.XRCrossBandControl() {Me.XrCrossBandBox1})
        Me.Margins = New System.Drawing.Printing.Margins(80, 80, 80, 40)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Version = "9.2"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents lblECR_DATEOPE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblECR_MONTANT_TRANSMIS_DOS_DEVISE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblECR_DATEVAL As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSOC_NOM As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblLIBELLE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDOS_INTITULE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupFooter As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents Text16 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text23 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Box5 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents Box2 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents ReportFooter As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents lblTotal As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents lblDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents Text24 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrCrossBandBox1 As DevExpress.XtraReports.UI.XRCrossBandBox
End Class
