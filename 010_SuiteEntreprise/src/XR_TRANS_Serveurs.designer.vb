<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XR_TRANS_Serveurs
    Inherits DevExpress.XtraReports.UI.XtraReport

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the report Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: the following procedure is required by the report Designer
    'It can be modified using the report Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel
        Me.Text1 = New DevExpress.XtraReports.UI.XRLabel
        Me.Box5 = New DevExpress.XtraReports.UI.XRControl
        Me.ReportFooter = New DevExpress.XtraReports.UI.ReportFooterBand
        Me.lblNbTotalServeurs = New DevExpress.XtraReports.UI.XRLabel
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
        Me.Text7 = New DevExpress.XtraReports.UI.XRLabel
        Me.DetailReportEtebac = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailEtebac = New DevExpress.XtraReports.UI.DetailBand
        Me.XrLine1 = New DevExpress.XtraReports.UI.XRLine
        Me.lblTypeServeur = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel2 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel3 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel4 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblNomServeurEtebac = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCodeBanqueEtebac = New DevExpress.XtraReports.UI.XRLabel
        Me.lblTranspacEtebac = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDonneesComplementairesEtebac = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel9 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblIdentifiantClientEtebac = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel11 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblPositionIdentifiantClientEtebac = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel13 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel14 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblPositionMotDePasseEtebac = New DevExpress.XtraReports.UI.XRLabel
        Me.lblMotDePasseEtebac = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel17 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel18 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblPositionComplementIdentification = New DevExpress.XtraReports.UI.XRLabel
        Me.lblComplementIdentification = New DevExpress.XtraReports.UI.XRLabel
        Me.DetailReportEBICS = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailEBICS = New DevExpress.XtraReports.UI.DetailBand
        Me.XrLine2 = New DevExpress.XtraReports.UI.XRLine
        Me.lblAdresseDuServeurEbics = New DevExpress.XtraReports.UI.XRLabel
        Me.lblNomServeurEbics = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel6 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel7 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel5 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCodeBanqueEbics = New DevExpress.XtraReports.UI.XRLabel
        Me.DetailReportFTP = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailFTP = New DevExpress.XtraReports.UI.DetailBand
        Me.XrLine3 = New DevExpress.XtraReports.UI.XRLine
        Me.lblFTP = New DevExpress.XtraReports.UI.XRLabel
        Me.DetailReportServeur = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailServeur = New DevExpress.XtraReports.UI.DetailBand
        Me.XrLine4 = New DevExpress.XtraReports.UI.XRLine
        Me.lblServeur = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblHostID = New DevExpress.XtraReports.UI.XRLabel
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Height = 0
        Me.Detail.Name = "Detail"
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrPageInfo1, Me.lblDate, Me.Text1, Me.Box5})
        Me.PageHeader.Height = 66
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
        'Text1
        '
        Me.Text1.BackColor = System.Drawing.Color.Transparent
        Me.Text1.BorderColor = System.Drawing.Color.Black
        Me.Text1.CanGrow = False
        Me.Text1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Text1.ForeColor = System.Drawing.Color.Black
        Me.Text1.Location = New System.Drawing.Point(0, 25)
        Me.Text1.Name = "Text1"
        Me.Text1.Size = New System.Drawing.Size(667, 33)
        Me.Text1.StylePriority.UseBackColor = False
        Me.Text1.StylePriority.UseTextAlignment = False
        Me.Text1.Text = "Liste des serveurs paramétrés"
        Me.Text1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'Box5
        '
        Me.Box5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Box5.BorderColor = System.Drawing.Color.Black
        Me.Box5.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.Box5.Location = New System.Drawing.Point(0, 25)
        Me.Box5.Name = "Box5"
        Me.Box5.Size = New System.Drawing.Size(667, 33)
        Me.Box5.StylePriority.UseBackColor = False
        Me.Box5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'ReportFooter
        '
        Me.ReportFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblNbTotalServeurs})
        Me.ReportFooter.Height = 27
        Me.ReportFooter.Name = "ReportFooter"
        '
        'lblNbTotalServeurs
        '
        Me.lblNbTotalServeurs.BackColor = System.Drawing.Color.Transparent
        Me.lblNbTotalServeurs.BorderColor = System.Drawing.Color.Black
        Me.lblNbTotalServeurs.CanGrow = False
        Me.lblNbTotalServeurs.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblNbTotalServeurs.ForeColor = System.Drawing.Color.Black
        Me.lblNbTotalServeurs.Location = New System.Drawing.Point(0, 8)
        Me.lblNbTotalServeurs.Name = "lblNbTotalServeurs"
        Me.lblNbTotalServeurs.Size = New System.Drawing.Size(667, 19)
        Me.lblNbTotalServeurs.StylePriority.UseBackColor = False
        Me.lblNbTotalServeurs.Text = "Nombre total serveurs"
        Me.lblNbTotalServeurs.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text7})
        Me.PageFooter.Height = 28
        Me.PageFooter.Name = "PageFooter"
        '
        'Text7
        '
        Me.Text7.BackColor = System.Drawing.Color.Transparent
        Me.Text7.BorderColor = System.Drawing.Color.Black
        Me.Text7.CanGrow = False
        Me.Text7.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text7.ForeColor = System.Drawing.Color.Black
        Me.Text7.Location = New System.Drawing.Point(0, 17)
        Me.Text7.Name = "Text7"
        Me.Text7.Size = New System.Drawing.Size(667, 11)
        Me.Text7.StylePriority.UseBackColor = False
        Me.Text7.Text = "TURBO Suite Entreprise v2"
        Me.Text7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'DetailReportEtebac
        '
        Me.DetailReportEtebac.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailEtebac})
        Me.DetailReportEtebac.Level = 0
        Me.DetailReportEtebac.Name = "DetailReportEtebac"
        '
        'DetailEtebac
        '
        Me.DetailEtebac.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLine1, Me.lblTypeServeur, Me.XrLabel2, Me.XrLabel3, Me.XrLabel4, Me.lblNomServeurEtebac, Me.lblCodeBanqueEtebac, Me.lblTranspacEtebac, Me.lblDonneesComplementairesEtebac, Me.XrLabel9, Me.lblIdentifiantClientEtebac, Me.XrLabel11, Me.lblPositionIdentifiantClientEtebac, Me.XrLabel13, Me.XrLabel14, Me.lblPositionMotDePasseEtebac, Me.lblMotDePasseEtebac, Me.XrLabel17, Me.XrLabel18, Me.lblPositionComplementIdentification, Me.lblComplementIdentification})
        Me.DetailEtebac.Height = 128
        Me.DetailEtebac.Name = "DetailEtebac"
        '
        'XrLine1
        '
        Me.XrLine1.BackColor = System.Drawing.Color.White
        Me.XrLine1.BorderColor = System.Drawing.Color.Black
        Me.XrLine1.Borders = DevExpress.XtraPrinting.BorderSide.Top
        Me.XrLine1.ForeColor = System.Drawing.Color.Black
        Me.XrLine1.Location = New System.Drawing.Point(0, 125)
        Me.XrLine1.Name = "XrLine1"
        Me.XrLine1.Size = New System.Drawing.Size(667, 2)
        '
        'lblTypeServeur
        '
        Me.lblTypeServeur.BackColor = System.Drawing.Color.Transparent
        Me.lblTypeServeur.BorderColor = System.Drawing.Color.Black
        Me.lblTypeServeur.CanGrow = False
        Me.lblTypeServeur.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblTypeServeur.ForeColor = System.Drawing.Color.Black
        Me.lblTypeServeur.Location = New System.Drawing.Point(0, 0)
        Me.lblTypeServeur.Name = "lblTypeServeur"
        Me.lblTypeServeur.Size = New System.Drawing.Size(142, 19)
        Me.lblTypeServeur.StylePriority.UseBackColor = False
        Me.lblTypeServeur.Text = "Nom du serveur ETEBAC :"
        Me.lblTypeServeur.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel2
        '
        Me.XrLabel2.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel2.BorderColor = System.Drawing.Color.Black
        Me.XrLabel2.CanGrow = False
        Me.XrLabel2.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XrLabel2.ForeColor = System.Drawing.Color.Black
        Me.XrLabel2.Location = New System.Drawing.Point(0, 17)
        Me.XrLabel2.Name = "XrLabel2"
        Me.XrLabel2.Size = New System.Drawing.Size(142, 19)
        Me.XrLabel2.StylePriority.UseBackColor = False
        Me.XrLabel2.Text = "Code banque :"
        Me.XrLabel2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel3
        '
        Me.XrLabel3.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel3.BorderColor = System.Drawing.Color.Black
        Me.XrLabel3.CanGrow = False
        Me.XrLabel3.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XrLabel3.ForeColor = System.Drawing.Color.Black
        Me.XrLabel3.Location = New System.Drawing.Point(0, 42)
        Me.XrLabel3.Name = "XrLabel3"
        Me.XrLabel3.Size = New System.Drawing.Size(142, 19)
        Me.XrLabel3.StylePriority.UseBackColor = False
        Me.XrLabel3.Text = "N° d'accès Transpac :"
        Me.XrLabel3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel4
        '
        Me.XrLabel4.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel4.BorderColor = System.Drawing.Color.Black
        Me.XrLabel4.CanGrow = False
        Me.XrLabel4.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XrLabel4.ForeColor = System.Drawing.Color.Black
        Me.XrLabel4.Location = New System.Drawing.Point(367, 42)
        Me.XrLabel4.Name = "XrLabel4"
        Me.XrLabel4.Size = New System.Drawing.Size(142, 19)
        Me.XrLabel4.StylePriority.UseBackColor = False
        Me.XrLabel4.Text = "Données complémentaires :"
        Me.XrLabel4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblNomServeurEtebac
        '
        Me.lblNomServeurEtebac.BackColor = System.Drawing.Color.Transparent
        Me.lblNomServeurEtebac.BorderColor = System.Drawing.Color.Black
        Me.lblNomServeurEtebac.CanGrow = False
        Me.lblNomServeurEtebac.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblNomServeurEtebac.ForeColor = System.Drawing.Color.Black
        Me.lblNomServeurEtebac.Location = New System.Drawing.Point(142, 0)
        Me.lblNomServeurEtebac.Name = "lblNomServeurEtebac"
        Me.lblNomServeurEtebac.Size = New System.Drawing.Size(525, 19)
        Me.lblNomServeurEtebac.StylePriority.UseBackColor = False
        Me.lblNomServeurEtebac.Text = "Nom du serveur"
        Me.lblNomServeurEtebac.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblCodeBanqueEtebac
        '
        Me.lblCodeBanqueEtebac.BackColor = System.Drawing.Color.Transparent
        Me.lblCodeBanqueEtebac.BorderColor = System.Drawing.Color.Black
        Me.lblCodeBanqueEtebac.CanGrow = False
        Me.lblCodeBanqueEtebac.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblCodeBanqueEtebac.ForeColor = System.Drawing.Color.Black
        Me.lblCodeBanqueEtebac.Location = New System.Drawing.Point(142, 17)
        Me.lblCodeBanqueEtebac.Name = "lblCodeBanqueEtebac"
        Me.lblCodeBanqueEtebac.Size = New System.Drawing.Size(525, 19)
        Me.lblCodeBanqueEtebac.StylePriority.UseBackColor = False
        Me.lblCodeBanqueEtebac.Text = "Code banque"
        Me.lblCodeBanqueEtebac.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblTranspacEtebac
        '
        Me.lblTranspacEtebac.BackColor = System.Drawing.Color.Transparent
        Me.lblTranspacEtebac.BorderColor = System.Drawing.Color.Black
        Me.lblTranspacEtebac.CanGrow = False
        Me.lblTranspacEtebac.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblTranspacEtebac.ForeColor = System.Drawing.Color.Black
        Me.lblTranspacEtebac.Location = New System.Drawing.Point(142, 42)
        Me.lblTranspacEtebac.Name = "lblTranspacEtebac"
        Me.lblTranspacEtebac.Size = New System.Drawing.Size(225, 19)
        Me.lblTranspacEtebac.StylePriority.UseBackColor = False
        Me.lblTranspacEtebac.Text = "Transpac"
        Me.lblTranspacEtebac.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDonneesComplementairesEtebac
        '
        Me.lblDonneesComplementairesEtebac.BackColor = System.Drawing.Color.Transparent
        Me.lblDonneesComplementairesEtebac.BorderColor = System.Drawing.Color.Black
        Me.lblDonneesComplementairesEtebac.CanGrow = False
        Me.lblDonneesComplementairesEtebac.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblDonneesComplementairesEtebac.ForeColor = System.Drawing.Color.Black
        Me.lblDonneesComplementairesEtebac.Location = New System.Drawing.Point(508, 42)
        Me.lblDonneesComplementairesEtebac.Name = "lblDonneesComplementairesEtebac"
        Me.lblDonneesComplementairesEtebac.Size = New System.Drawing.Size(158, 19)
        Me.lblDonneesComplementairesEtebac.StylePriority.UseBackColor = False
        Me.lblDonneesComplementairesEtebac.Text = "Donnees complementaires"
        Me.lblDonneesComplementairesEtebac.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel9
        '
        Me.XrLabel9.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel9.BorderColor = System.Drawing.Color.Black
        Me.XrLabel9.CanGrow = False
        Me.XrLabel9.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XrLabel9.ForeColor = System.Drawing.Color.Black
        Me.XrLabel9.Location = New System.Drawing.Point(0, 58)
        Me.XrLabel9.Name = "XrLabel9"
        Me.XrLabel9.Size = New System.Drawing.Size(142, 19)
        Me.XrLabel9.StylePriority.UseBackColor = False
        Me.XrLabel9.Text = "Identifiant client :"
        Me.XrLabel9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblIdentifiantClientEtebac
        '
        Me.lblIdentifiantClientEtebac.BackColor = System.Drawing.Color.Transparent
        Me.lblIdentifiantClientEtebac.BorderColor = System.Drawing.Color.Black
        Me.lblIdentifiantClientEtebac.CanGrow = False
        Me.lblIdentifiantClientEtebac.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblIdentifiantClientEtebac.ForeColor = System.Drawing.Color.Black
        Me.lblIdentifiantClientEtebac.Location = New System.Drawing.Point(142, 58)
        Me.lblIdentifiantClientEtebac.Name = "lblIdentifiantClientEtebac"
        Me.lblIdentifiantClientEtebac.Size = New System.Drawing.Size(317, 19)
        Me.lblIdentifiantClientEtebac.StylePriority.UseBackColor = False
        Me.lblIdentifiantClientEtebac.Text = "Identifiant client"
        Me.lblIdentifiantClientEtebac.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel11
        '
        Me.XrLabel11.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel11.BorderColor = System.Drawing.Color.Black
        Me.XrLabel11.CanGrow = False
        Me.XrLabel11.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XrLabel11.ForeColor = System.Drawing.Color.Black
        Me.XrLabel11.Location = New System.Drawing.Point(458, 58)
        Me.XrLabel11.Name = "XrLabel11"
        Me.XrLabel11.Size = New System.Drawing.Size(50, 19)
        Me.XrLabel11.StylePriority.UseBackColor = False
        Me.XrLabel11.Text = "Position :"
        Me.XrLabel11.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblPositionIdentifiantClientEtebac
        '
        Me.lblPositionIdentifiantClientEtebac.BackColor = System.Drawing.Color.Transparent
        Me.lblPositionIdentifiantClientEtebac.BorderColor = System.Drawing.Color.Black
        Me.lblPositionIdentifiantClientEtebac.CanGrow = False
        Me.lblPositionIdentifiantClientEtebac.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblPositionIdentifiantClientEtebac.ForeColor = System.Drawing.Color.Black
        Me.lblPositionIdentifiantClientEtebac.Location = New System.Drawing.Point(508, 58)
        Me.lblPositionIdentifiantClientEtebac.Name = "lblPositionIdentifiantClientEtebac"
        Me.lblPositionIdentifiantClientEtebac.Size = New System.Drawing.Size(158, 19)
        Me.lblPositionIdentifiantClientEtebac.StylePriority.UseBackColor = False
        Me.lblPositionIdentifiantClientEtebac.Text = "Position Identifiant Client"
        Me.lblPositionIdentifiantClientEtebac.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel13
        '
        Me.XrLabel13.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel13.BorderColor = System.Drawing.Color.Black
        Me.XrLabel13.CanGrow = False
        Me.XrLabel13.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XrLabel13.ForeColor = System.Drawing.Color.Black
        Me.XrLabel13.Location = New System.Drawing.Point(0, 83)
        Me.XrLabel13.Name = "XrLabel13"
        Me.XrLabel13.Size = New System.Drawing.Size(142, 19)
        Me.XrLabel13.StylePriority.UseBackColor = False
        Me.XrLabel13.Text = "Mot de passe :"
        Me.XrLabel13.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel14
        '
        Me.XrLabel14.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel14.BorderColor = System.Drawing.Color.Black
        Me.XrLabel14.CanGrow = False
        Me.XrLabel14.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XrLabel14.ForeColor = System.Drawing.Color.Black
        Me.XrLabel14.Location = New System.Drawing.Point(458, 83)
        Me.XrLabel14.Name = "XrLabel14"
        Me.XrLabel14.Size = New System.Drawing.Size(50, 17)
        Me.XrLabel14.StylePriority.UseBackColor = False
        Me.XrLabel14.Text = "Position :"
        Me.XrLabel14.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblPositionMotDePasseEtebac
        '
        Me.lblPositionMotDePasseEtebac.BackColor = System.Drawing.Color.Transparent
        Me.lblPositionMotDePasseEtebac.BorderColor = System.Drawing.Color.Black
        Me.lblPositionMotDePasseEtebac.CanGrow = False
        Me.lblPositionMotDePasseEtebac.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblPositionMotDePasseEtebac.ForeColor = System.Drawing.Color.Black
        Me.lblPositionMotDePasseEtebac.Location = New System.Drawing.Point(508, 83)
        Me.lblPositionMotDePasseEtebac.Name = "lblPositionMotDePasseEtebac"
        Me.lblPositionMotDePasseEtebac.Size = New System.Drawing.Size(158, 19)
        Me.lblPositionMotDePasseEtebac.StylePriority.UseBackColor = False
        Me.lblPositionMotDePasseEtebac.Text = "Positon Mot de passe"
        Me.lblPositionMotDePasseEtebac.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblMotDePasseEtebac
        '
        Me.lblMotDePasseEtebac.BackColor = System.Drawing.Color.Transparent
        Me.lblMotDePasseEtebac.BorderColor = System.Drawing.Color.Black
        Me.lblMotDePasseEtebac.CanGrow = False
        Me.lblMotDePasseEtebac.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblMotDePasseEtebac.ForeColor = System.Drawing.Color.Black
        Me.lblMotDePasseEtebac.Location = New System.Drawing.Point(142, 83)
        Me.lblMotDePasseEtebac.Name = "lblMotDePasseEtebac"
        Me.lblMotDePasseEtebac.Size = New System.Drawing.Size(317, 19)
        Me.lblMotDePasseEtebac.StylePriority.UseBackColor = False
        Me.lblMotDePasseEtebac.Text = "Mot de passe"
        Me.lblMotDePasseEtebac.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel17
        '
        Me.XrLabel17.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel17.BorderColor = System.Drawing.Color.Black
        Me.XrLabel17.CanGrow = False
        Me.XrLabel17.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XrLabel17.ForeColor = System.Drawing.Color.Black
        Me.XrLabel17.Location = New System.Drawing.Point(0, 100)
        Me.XrLabel17.Name = "XrLabel17"
        Me.XrLabel17.Size = New System.Drawing.Size(142, 19)
        Me.XrLabel17.StylePriority.UseBackColor = False
        Me.XrLabel17.Text = "Complément identification :"
        Me.XrLabel17.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel18
        '
        Me.XrLabel18.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel18.BorderColor = System.Drawing.Color.Black
        Me.XrLabel18.CanGrow = False
        Me.XrLabel18.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XrLabel18.ForeColor = System.Drawing.Color.Black
        Me.XrLabel18.Location = New System.Drawing.Point(458, 100)
        Me.XrLabel18.Name = "XrLabel18"
        Me.XrLabel18.Size = New System.Drawing.Size(50, 19)
        Me.XrLabel18.StylePriority.UseBackColor = False
        Me.XrLabel18.Text = "Position :"
        Me.XrLabel18.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblPositionComplementIdentification
        '
        Me.lblPositionComplementIdentification.BackColor = System.Drawing.Color.Transparent
        Me.lblPositionComplementIdentification.BorderColor = System.Drawing.Color.Black
        Me.lblPositionComplementIdentification.CanGrow = False
        Me.lblPositionComplementIdentification.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblPositionComplementIdentification.ForeColor = System.Drawing.Color.Black
        Me.lblPositionComplementIdentification.Location = New System.Drawing.Point(508, 100)
        Me.lblPositionComplementIdentification.Name = "lblPositionComplementIdentification"
        Me.lblPositionComplementIdentification.Size = New System.Drawing.Size(158, 19)
        Me.lblPositionComplementIdentification.StylePriority.UseBackColor = False
        Me.lblPositionComplementIdentification.Text = "Position Complement identification"
        Me.lblPositionComplementIdentification.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblComplementIdentification
        '
        Me.lblComplementIdentification.BackColor = System.Drawing.Color.Transparent
        Me.lblComplementIdentification.BorderColor = System.Drawing.Color.Black
        Me.lblComplementIdentification.CanGrow = False
        Me.lblComplementIdentification.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblComplementIdentification.ForeColor = System.Drawing.Color.Black
        Me.lblComplementIdentification.Location = New System.Drawing.Point(142, 100)
        Me.lblComplementIdentification.Name = "lblComplementIdentification"
        Me.lblComplementIdentification.Size = New System.Drawing.Size(317, 19)
        Me.lblComplementIdentification.StylePriority.UseBackColor = False
        Me.lblComplementIdentification.Text = "Complement identification"
        Me.lblComplementIdentification.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'DetailReportEBICS
        '
        Me.DetailReportEBICS.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailEBICS})
        Me.DetailReportEBICS.Level = 1
        Me.DetailReportEBICS.Name = "DetailReportEBICS"
        '
        'DetailEBICS
        '
        Me.DetailEBICS.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLine2, Me.lblAdresseDuServeurEbics, Me.lblNomServeurEbics, Me.XrLabel6, Me.XrLabel7, Me.XrLabel5, Me.lblCodeBanqueEbics, Me.XrLabel1, Me.lblHostID})
        Me.DetailEBICS.Height = 94
        Me.DetailEBICS.Name = "DetailEBICS"
        '
        'XrLine2
        '
        Me.XrLine2.BackColor = System.Drawing.Color.White
        Me.XrLine2.BorderColor = System.Drawing.Color.Black
        Me.XrLine2.Borders = DevExpress.XtraPrinting.BorderSide.Top
        Me.XrLine2.ForeColor = System.Drawing.Color.Black
        Me.XrLine2.Location = New System.Drawing.Point(0, 92)
        Me.XrLine2.Name = "XrLine2"
        Me.XrLine2.Size = New System.Drawing.Size(667, 2)
        '
        'lblAdresseDuServeurEbics
        '
        Me.lblAdresseDuServeurEbics.BackColor = System.Drawing.Color.Transparent
        Me.lblAdresseDuServeurEbics.BorderColor = System.Drawing.Color.Black
        Me.lblAdresseDuServeurEbics.CanGrow = False
        Me.lblAdresseDuServeurEbics.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblAdresseDuServeurEbics.ForeColor = System.Drawing.Color.Black
        Me.lblAdresseDuServeurEbics.Location = New System.Drawing.Point(133, 42)
        Me.lblAdresseDuServeurEbics.Name = "lblAdresseDuServeurEbics"
        Me.lblAdresseDuServeurEbics.Size = New System.Drawing.Size(533, 19)
        Me.lblAdresseDuServeurEbics.StylePriority.UseBackColor = False
        Me.lblAdresseDuServeurEbics.Text = "Adresse du serveur"
        Me.lblAdresseDuServeurEbics.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblNomServeurEbics
        '
        Me.lblNomServeurEbics.BackColor = System.Drawing.Color.Transparent
        Me.lblNomServeurEbics.BorderColor = System.Drawing.Color.Black
        Me.lblNomServeurEbics.CanGrow = False
        Me.lblNomServeurEbics.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblNomServeurEbics.ForeColor = System.Drawing.Color.Black
        Me.lblNomServeurEbics.Location = New System.Drawing.Point(133, 0)
        Me.lblNomServeurEbics.Name = "lblNomServeurEbics"
        Me.lblNomServeurEbics.Size = New System.Drawing.Size(533, 17)
        Me.lblNomServeurEbics.StylePriority.UseBackColor = False
        Me.lblNomServeurEbics.Text = "Nom du serveur"
        Me.lblNomServeurEbics.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel6
        '
        Me.XrLabel6.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel6.BorderColor = System.Drawing.Color.Black
        Me.XrLabel6.CanGrow = False
        Me.XrLabel6.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XrLabel6.ForeColor = System.Drawing.Color.Black
        Me.XrLabel6.Location = New System.Drawing.Point(0, 42)
        Me.XrLabel6.Name = "XrLabel6"
        Me.XrLabel6.Size = New System.Drawing.Size(133, 19)
        Me.XrLabel6.StylePriority.UseBackColor = False
        Me.XrLabel6.Text = "Adresse du serveur :"
        Me.XrLabel6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel7
        '
        Me.XrLabel7.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel7.BorderColor = System.Drawing.Color.Black
        Me.XrLabel7.CanGrow = False
        Me.XrLabel7.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XrLabel7.ForeColor = System.Drawing.Color.Black
        Me.XrLabel7.Location = New System.Drawing.Point(0, 0)
        Me.XrLabel7.Name = "XrLabel7"
        Me.XrLabel7.Size = New System.Drawing.Size(133, 17)
        Me.XrLabel7.StylePriority.UseBackColor = False
        Me.XrLabel7.Text = "Nom du serveur EBICS :"
        Me.XrLabel7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel5
        '
        Me.XrLabel5.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel5.BorderColor = System.Drawing.Color.Black
        Me.XrLabel5.CanGrow = False
        Me.XrLabel5.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XrLabel5.ForeColor = System.Drawing.Color.Black
        Me.XrLabel5.Location = New System.Drawing.Point(0, 67)
        Me.XrLabel5.Name = "XrLabel5"
        Me.XrLabel5.Size = New System.Drawing.Size(133, 17)
        Me.XrLabel5.StylePriority.UseBackColor = False
        Me.XrLabel5.Text = "Host Id :"
        Me.XrLabel5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblCodeBanqueEbics
        '
        Me.lblCodeBanqueEbics.BackColor = System.Drawing.Color.Transparent
        Me.lblCodeBanqueEbics.BorderColor = System.Drawing.Color.Black
        Me.lblCodeBanqueEbics.CanGrow = False
        Me.lblCodeBanqueEbics.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblCodeBanqueEbics.ForeColor = System.Drawing.Color.Black
        Me.lblCodeBanqueEbics.Location = New System.Drawing.Point(133, 17)
        Me.lblCodeBanqueEbics.Name = "lblCodeBanqueEbics"
        Me.lblCodeBanqueEbics.Size = New System.Drawing.Size(533, 19)
        Me.lblCodeBanqueEbics.StylePriority.UseBackColor = False
        Me.lblCodeBanqueEbics.Text = "Code banque"
        Me.lblCodeBanqueEbics.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'DetailReportFTP
        '
        Me.DetailReportFTP.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailFTP})
        Me.DetailReportFTP.Level = 2
        Me.DetailReportFTP.Name = "DetailReportFTP"
        '
        'DetailFTP
        '
        Me.DetailFTP.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLine3, Me.lblFTP})
        Me.DetailFTP.Height = 19
        Me.DetailFTP.Name = "DetailFTP"
        '
        'XrLine3
        '
        Me.XrLine3.BackColor = System.Drawing.Color.White
        Me.XrLine3.BorderColor = System.Drawing.Color.Black
        Me.XrLine3.Borders = DevExpress.XtraPrinting.BorderSide.Top
        Me.XrLine3.ForeColor = System.Drawing.Color.Black
        Me.XrLine3.Location = New System.Drawing.Point(0, 17)
        Me.XrLine3.Name = "XrLine3"
        Me.XrLine3.Size = New System.Drawing.Size(667, 2)
        '
        'lblFTP
        '
        Me.lblFTP.BackColor = System.Drawing.Color.Transparent
        Me.lblFTP.BorderColor = System.Drawing.Color.Black
        Me.lblFTP.CanGrow = False
        Me.lblFTP.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblFTP.ForeColor = System.Drawing.Color.Black
        Me.lblFTP.Location = New System.Drawing.Point(0, 0)
        Me.lblFTP.Name = "lblFTP"
        Me.lblFTP.Size = New System.Drawing.Size(667, 19)
        Me.lblFTP.StylePriority.UseBackColor = False
        Me.lblFTP.Text = "FTP"
        Me.lblFTP.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'DetailReportServeur
        '
        Me.DetailReportServeur.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailServeur})
        Me.DetailReportServeur.Level = 3
        Me.DetailReportServeur.Name = "DetailReportServeur"
        '
        'DetailServeur
        '
        Me.DetailServeur.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLine4, Me.lblServeur})
        Me.DetailServeur.Height = 19
        Me.DetailServeur.Name = "DetailServeur"
        '
        'XrLine4
        '
        Me.XrLine4.BackColor = System.Drawing.Color.White
        Me.XrLine4.BorderColor = System.Drawing.Color.Black
        Me.XrLine4.Borders = DevExpress.XtraPrinting.BorderSide.Top
        Me.XrLine4.ForeColor = System.Drawing.Color.Black
        Me.XrLine4.Location = New System.Drawing.Point(0, 17)
        Me.XrLine4.Name = "XrLine4"
        Me.XrLine4.Size = New System.Drawing.Size(667, 2)
        '
        'lblServeur
        '
        Me.lblServeur.BackColor = System.Drawing.Color.Transparent
        Me.lblServeur.BorderColor = System.Drawing.Color.Black
        Me.lblServeur.CanGrow = False
        Me.lblServeur.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblServeur.ForeColor = System.Drawing.Color.Black
        Me.lblServeur.Location = New System.Drawing.Point(0, 0)
        Me.lblServeur.Name = "lblServeur"
        Me.lblServeur.Size = New System.Drawing.Size(667, 19)
        Me.lblServeur.StylePriority.UseBackColor = False
        Me.lblServeur.Text = "Autre serveur"
        Me.lblServeur.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel1
        '
        Me.XrLabel1.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel1.BorderColor = System.Drawing.Color.Black
        Me.XrLabel1.CanGrow = False
        Me.XrLabel1.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XrLabel1.ForeColor = System.Drawing.Color.Black
        Me.XrLabel1.Location = New System.Drawing.Point(0, 17)
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.Size = New System.Drawing.Size(132, 19)
        Me.XrLabel1.StylePriority.UseBackColor = False
        Me.XrLabel1.Text = "Code banque :"
        Me.XrLabel1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblHostID
        '
        Me.lblHostID.BackColor = System.Drawing.Color.Transparent
        Me.lblHostID.BorderColor = System.Drawing.Color.Black
        Me.lblHostID.CanGrow = False
        Me.lblHostID.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblHostID.ForeColor = System.Drawing.Color.Black
        Me.lblHostID.Location = New System.Drawing.Point(133, 67)
        Me.lblHostID.Name = "lblHostID"
        Me.lblHostID.Size = New System.Drawing.Size(533, 17)
        Me.lblHostID.StylePriority.UseBackColor = False
        Me.lblHostID.Text = "HOST ID"
        Me.lblHostID.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XR_TRANS_Serveurs
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.PageHeader, Me.ReportFooter, Me.PageFooter, Me.DetailReportEtebac, Me.DetailReportEBICS, Me.DetailReportFTP, Me.DetailReportServeur})
        Me.Margins = New System.Drawing.Printing.Margins(80, 80, 80, 40)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Version = "9.1"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents Box5 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents Text1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportFooter As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents lblNbTotalServeurs As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents Text7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents DetailReportEtebac As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailEtebac As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents XrLine1 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents DetailReportEBICS As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailEBICS As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents XrLine2 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents DetailReportFTP As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailFTP As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents XrLine3 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents DetailReportServeur As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailServeur As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents XrLine4 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents lblFTP As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblServeur As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTypeServeur As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNomServeurEtebac As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCodeBanqueEtebac As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTranspacEtebac As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDonneesComplementairesEtebac As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel9 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblIdentifiantClientEtebac As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel11 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblPositionIdentifiantClientEtebac As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel13 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel14 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblPositionMotDePasseEtebac As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblMotDePasseEtebac As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel17 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel18 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblPositionComplementIdentification As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblComplementIdentification As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblAdresseDuServeurEbics As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNomServeurEbics As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCodeBanqueEbics As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblHostID As DevExpress.XtraReports.UI.XRLabel
End Class
