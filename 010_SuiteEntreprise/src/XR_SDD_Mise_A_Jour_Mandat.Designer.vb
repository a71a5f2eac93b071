<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XR_SDD_Mise_A_Jour_Mandat
    Inherits DevExpress.XtraReports.UI.XtraReport

    'Component overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Component Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.  Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XR_SDD_Mise_A_Jour_Mandat))
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
        Me.Text10 = New DevExpress.XtraReports.UI.XRLabel
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand
        Me.lblContenuObjet = New DevExpress.XtraReports.UI.XRLabel
        Me.lblObjet = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDEST_MAIL = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDEST_AD1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDEST_RS = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSOC_CPSOC_VILLE = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSOC_AD1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSOC_NOM = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSOC_AD2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSOC_SIRET = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDEST_AD2 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel4 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDEST_REF = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblTexteLettreChangementNOM = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDOS_EMETTEUR = New DevExpress.XtraReports.UI.XRLabel
        Me.lblMANDAT_REF = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel2 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel3 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel5 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblTexteLettreChangementICS = New DevExpress.XtraReports.UI.XRLabel
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text10})
        Me.PageFooter.Height = 32
        Me.PageFooter.Name = "PageFooter"
        '
        'Text10
        '
        Me.Text10.BackColor = System.Drawing.Color.Transparent
        Me.Text10.BorderColor = System.Drawing.Color.Black
        Me.Text10.CanGrow = False
        Me.Text10.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text10.ForeColor = System.Drawing.Color.Black
        Me.Text10.Location = New System.Drawing.Point(0, 17)
        Me.Text10.Name = "Text10"
        Me.Text10.Size = New System.Drawing.Size(666, 15)
        Me.Text10.StylePriority.UseBackColor = False
        Me.Text10.Text = "TURBO Suite Entreprise v2"
        Me.Text10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrPageInfo1, Me.lblDate})
        Me.PageHeader.Height = 23
        Me.PageHeader.Name = "PageHeader"
        '
        'XrPageInfo1
        '
        Me.XrPageInfo1.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.XrPageInfo1.Format = "Page 1 sur 1"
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
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblContenuObjet, Me.lblObjet, Me.lblDEST_MAIL, Me.lblDEST_AD1, Me.lblDEST_RS, Me.lblSOC_CPSOC_VILLE, Me.lblSOC_AD1, Me.lblSOC_NOM, Me.lblSOC_AD2, Me.lblSOC_SIRET, Me.lblDEST_AD2, Me.XrLabel4, Me.lblDEST_REF, Me.XrLabel1, Me.lblTexteLettreChangementNOM, Me.lblDOS_EMETTEUR, Me.lblMANDAT_REF, Me.XrLabel2, Me.XrLabel3, Me.XrLabel5, Me.lblTexteLettreChangementICS})
        Me.Detail.Height = 639
        Me.Detail.KeepTogether = True
        Me.Detail.KeepTogetherWithDetailReports = True
        Me.Detail.Name = "Detail"
        '
        'lblContenuObjet
        '
        Me.lblContenuObjet.Location = New System.Drawing.Point(79, 294)
        Me.lblContenuObjet.Name = "lblContenuObjet"
        Me.lblContenuObjet.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblContenuObjet.Size = New System.Drawing.Size(300, 17)
        Me.lblContenuObjet.Text = "Mise à jour de votre mandat"
        '
        'lblObjet
        '
        Me.lblObjet.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblObjet.Location = New System.Drawing.Point(0, 294)
        Me.lblObjet.Name = "lblObjet"
        Me.lblObjet.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblObjet.Size = New System.Drawing.Size(50, 17)
        Me.lblObjet.StylePriority.UseFont = False
        Me.lblObjet.Text = "Objet :"
        '
        'lblDEST_MAIL
        '
        Me.lblDEST_MAIL.Location = New System.Drawing.Point(400, 198)
        Me.lblDEST_MAIL.Name = "lblDEST_MAIL"
        Me.lblDEST_MAIL.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblDEST_MAIL.Size = New System.Drawing.Size(267, 17)
        Me.lblDEST_MAIL.StylePriority.UseTextAlignment = False
        Me.lblDEST_MAIL.Text = "lblDEST_MAIL"
        Me.lblDEST_MAIL.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'lblDEST_AD1
        '
        Me.lblDEST_AD1.Location = New System.Drawing.Point(400, 162)
        Me.lblDEST_AD1.Name = "lblDEST_AD1"
        Me.lblDEST_AD1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblDEST_AD1.Size = New System.Drawing.Size(267, 17)
        Me.lblDEST_AD1.StylePriority.UseTextAlignment = False
        Me.lblDEST_AD1.Text = "lblDEST_AD1"
        Me.lblDEST_AD1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'lblDEST_RS
        '
        Me.lblDEST_RS.Location = New System.Drawing.Point(400, 145)
        Me.lblDEST_RS.Name = "lblDEST_RS"
        Me.lblDEST_RS.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblDEST_RS.Size = New System.Drawing.Size(267, 17)
        Me.lblDEST_RS.StylePriority.UseTextAlignment = False
        Me.lblDEST_RS.Text = "lblDEST_RS"
        Me.lblDEST_RS.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'lblSOC_CPSOC_VILLE
        '
        Me.lblSOC_CPSOC_VILLE.Location = New System.Drawing.Point(0, 59)
        Me.lblSOC_CPSOC_VILLE.Name = "lblSOC_CPSOC_VILLE"
        Me.lblSOC_CPSOC_VILLE.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblSOC_CPSOC_VILLE.Size = New System.Drawing.Size(308, 17)
        Me.lblSOC_CPSOC_VILLE.Text = "lblSOC_CPSOC_VILLE"
        '
        'lblSOC_AD1
        '
        Me.lblSOC_AD1.Location = New System.Drawing.Point(0, 25)
        Me.lblSOC_AD1.Name = "lblSOC_AD1"
        Me.lblSOC_AD1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblSOC_AD1.Size = New System.Drawing.Size(308, 17)
        Me.lblSOC_AD1.Text = "lblSOC_AD1"
        '
        'lblSOC_NOM
        '
        Me.lblSOC_NOM.Location = New System.Drawing.Point(0, 8)
        Me.lblSOC_NOM.Name = "lblSOC_NOM"
        Me.lblSOC_NOM.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblSOC_NOM.Size = New System.Drawing.Size(308, 17)
        Me.lblSOC_NOM.Text = "lblSOC_NOM"
        '
        'lblSOC_AD2
        '
        Me.lblSOC_AD2.Location = New System.Drawing.Point(0, 42)
        Me.lblSOC_AD2.Name = "lblSOC_AD2"
        Me.lblSOC_AD2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblSOC_AD2.Size = New System.Drawing.Size(308, 17)
        Me.lblSOC_AD2.Text = "lblSOC_AD2"
        '
        'lblSOC_SIRET
        '
        Me.lblSOC_SIRET.Location = New System.Drawing.Point(139, 76)
        Me.lblSOC_SIRET.Name = "lblSOC_SIRET"
        Me.lblSOC_SIRET.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblSOC_SIRET.Size = New System.Drawing.Size(262, 17)
        Me.lblSOC_SIRET.Text = "lblSOC_SIRET"
        '
        'lblDEST_AD2
        '
        Me.lblDEST_AD2.Location = New System.Drawing.Point(400, 180)
        Me.lblDEST_AD2.Name = "lblDEST_AD2"
        Me.lblDEST_AD2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblDEST_AD2.Size = New System.Drawing.Size(267, 17)
        Me.lblDEST_AD2.StylePriority.UseTextAlignment = False
        Me.lblDEST_AD2.Text = "lblDEST_AD2"
        Me.lblDEST_AD2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'XrLabel4
        '
        Me.XrLabel4.Location = New System.Drawing.Point(86, 503)
        Me.XrLabel4.Name = "XrLabel4"
        Me.XrLabel4.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel4.Size = New System.Drawing.Size(483, 17)
        Me.XrLabel4.Text = "Veuillez agréer, Madame, Monsieur, l'expression de nos salutations distinguées."
        '
        'lblDEST_REF
        '
        Me.lblDEST_REF.Location = New System.Drawing.Point(400, 215)
        Me.lblDEST_REF.Name = "lblDEST_REF"
        Me.lblDEST_REF.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblDEST_REF.Size = New System.Drawing.Size(267, 17)
        Me.lblDEST_REF.StylePriority.UseTextAlignment = False
        Me.lblDEST_REF.Text = "lblDEST_REF"
        Me.lblDEST_REF.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'XrLabel1
        '
        Me.XrLabel1.Location = New System.Drawing.Point(79, 346)
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel1.Size = New System.Drawing.Size(276, 17)
        Me.XrLabel1.Text = "Madame, Monsieur,"
        '
        'lblTexteLettreChangementNOM
        '
        Me.lblTexteLettreChangementNOM.Location = New System.Drawing.Point(0, 384)
        Me.lblTexteLettreChangementNOM.Multiline = True
        Me.lblTexteLettreChangementNOM.Name = "lblTexteLettreChangementNOM"
        Me.lblTexteLettreChangementNOM.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblTexteLettreChangementNOM.Size = New System.Drawing.Size(650, 34)
        Me.lblTexteLettreChangementNOM.Text = Global.Microsoft.VisualBasic.ChrW(9) & "Dans le cadre d’un besoin interne de réorganisation, notre société <<OLD_CREDITOR" & _
            "_NAME>> change de raison sociale au profit de <<SOC_NOM>>." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'lblDOS_EMETTEUR
        '
        Me.lblDOS_EMETTEUR.Location = New System.Drawing.Point(139, 94)
        Me.lblDOS_EMETTEUR.Name = "lblDOS_EMETTEUR"
        Me.lblDOS_EMETTEUR.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblDOS_EMETTEUR.Size = New System.Drawing.Size(264, 17)
        Me.lblDOS_EMETTEUR.Text = "lblDOS_EMETTEUR"
        '
        'lblMANDAT_REF
        '
        Me.lblMANDAT_REF.Location = New System.Drawing.Point(139, 113)
        Me.lblMANDAT_REF.Name = "lblMANDAT_REF"
        Me.lblMANDAT_REF.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblMANDAT_REF.Size = New System.Drawing.Size(264, 17)
        Me.lblMANDAT_REF.Text = "lblMANDAT_REF"
        '
        'XrLabel2
        '
        Me.XrLabel2.Location = New System.Drawing.Point(1, 113)
        Me.XrLabel2.Name = "XrLabel2"
        Me.XrLabel2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel2.Size = New System.Drawing.Size(132, 17)
        Me.XrLabel2.Text = "Référence du mandat :"
        '
        'XrLabel3
        '
        Me.XrLabel3.Location = New System.Drawing.Point(1, 94)
        Me.XrLabel3.Name = "XrLabel3"
        Me.XrLabel3.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel3.Size = New System.Drawing.Size(138, 17)
        Me.XrLabel3.Text = "Id. du créancier (ICS) :"
        '
        'XrLabel5
        '
        Me.XrLabel5.Location = New System.Drawing.Point(1, 77)
        Me.XrLabel5.Name = "XrLabel5"
        Me.XrLabel5.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel5.Size = New System.Drawing.Size(93, 17)
        Me.XrLabel5.Text = "N° de SIRET :"
        '
        'lblTexteLettreChangementICS
        '
        Me.lblTexteLettreChangementICS.Location = New System.Drawing.Point(0, 419)
        Me.lblTexteLettreChangementICS.Multiline = True
        Me.lblTexteLettreChangementICS.Name = "lblTexteLettreChangementICS"
        Me.lblTexteLettreChangementICS.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblTexteLettreChangementICS.Size = New System.Drawing.Size(650, 52)
        Me.lblTexteLettreChangementICS.Text = resources.GetString("lblTexteLettreChangementICS.Text")
        '
        'XR_SDD_Mise_A_Jour_Mandat
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.PageHeader, Me.PageFooter})
        Me.Margins = New System.Drawing.Printing.Margins(80, 80, 80, 40)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.ShowPreviewMarginLines = False
        Me.SnapToGrid = False
        Me.Version = "9.2"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents Text10 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents lblDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents lblContenuObjet As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblObjet As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDEST_MAIL As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDEST_AD1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDEST_RS As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSOC_CPSOC_VILLE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSOC_AD1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSOC_NOM As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSOC_AD2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSOC_SIRET As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDEST_AD2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTexteLettreChangementNOM As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDEST_REF As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDOS_EMETTEUR As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblMANDAT_REF As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTexteLettreChangementICS As DevExpress.XtraReports.UI.XRLabel
End Class
