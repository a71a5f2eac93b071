<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XR_PORT_ClientsDetail
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Report Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Report Designer
    'It can be modified using the Report Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand
        Me.Text13 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text16 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDocAgence = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDocRib = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeaderClient = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text2 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text3 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text4 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text5 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text6 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCliAdresse = New DevExpress.XtraReports.UI.XRLabel
        Me.Text7 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCliCode = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCliRs = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCliSiren = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCliTel = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCliRefTire = New DevExpress.XtraReports.UI.XRLabel
        Me.XrControl1 = New DevExpress.XtraReports.UI.XRControl
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand
        Me.lblDetailClient = New DevExpress.XtraReports.UI.XRLabel
        Me.lblNomSociete = New DevExpress.XtraReports.UI.XRLabel
        Me.Box5 = New DevExpress.XtraReports.UI.XRControl
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
        Me.Text11 = New DevExpress.XtraReports.UI.XRLabel
        Me.CalculatedFieldTitre = New DevExpress.XtraReports.UI.CalculatedField
        Me.CalculatedFieldCodePostalVille = New DevExpress.XtraReports.UI.CalculatedField
        Me.GroupHeaderCompte = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.XrLabel2 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrControl3 = New DevExpress.XtraReports.UI.XRControl
        Me.XrControl2 = New DevExpress.XtraReports.UI.XRControl
        Me.XrControl7 = New DevExpress.XtraReports.UI.XRControl
        Me.DetailReportCompte = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailCompte = New DevExpress.XtraReports.UI.DetailBand
        Me.GroupFooter = New DevExpress.XtraReports.UI.GroupFooterBand
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Height = 0
        Me.Detail.Name = "Detail"
        Me.Detail.SortFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("DOC_CODE", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        '
        'Text13
        '
        Me.Text13.BackColor = System.Drawing.Color.Transparent
        Me.Text13.BorderColor = System.Drawing.Color.Black
        Me.Text13.CanGrow = False
        Me.Text13.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text13.ForeColor = System.Drawing.Color.Black
        Me.Text13.Location = New System.Drawing.Point(33, 25)
        Me.Text13.Name = "Text13"
        Me.Text13.Size = New System.Drawing.Size(75, 17)
        Me.Text13.StylePriority.UseBackColor = False
        Me.Text13.Text = "RIB :"
        Me.Text13.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text16
        '
        Me.Text16.BackColor = System.Drawing.Color.Transparent
        Me.Text16.BorderColor = System.Drawing.Color.Black
        Me.Text16.CanGrow = False
        Me.Text16.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text16.ForeColor = System.Drawing.Color.Black
        Me.Text16.Location = New System.Drawing.Point(33, 8)
        Me.Text16.Name = "Text16"
        Me.Text16.Size = New System.Drawing.Size(75, 17)
        Me.Text16.StylePriority.UseBackColor = False
        Me.Text16.Text = "Libellé: "
        Me.Text16.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDocAgence
        '
        Me.lblDocAgence.BackColor = System.Drawing.Color.Transparent
        Me.lblDocAgence.BorderColor = System.Drawing.Color.Black
        Me.lblDocAgence.CanGrow = False
        Me.lblDocAgence.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblDocAgence.ForeColor = System.Drawing.Color.Black
        Me.lblDocAgence.Location = New System.Drawing.Point(108, 8)
        Me.lblDocAgence.Name = "lblDocAgence"
        Me.lblDocAgence.Size = New System.Drawing.Size(558, 17)
        Me.lblDocAgence.StylePriority.UseBackColor = False
        Me.lblDocAgence.Text = "lblDocAgence"
        Me.lblDocAgence.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDocRib
        '
        Me.lblDocRib.BackColor = System.Drawing.Color.Transparent
        Me.lblDocRib.BorderColor = System.Drawing.Color.Black
        Me.lblDocRib.CanGrow = False
        Me.lblDocRib.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblDocRib.ForeColor = System.Drawing.Color.Black
        Me.lblDocRib.Location = New System.Drawing.Point(108, 25)
        Me.lblDocRib.Name = "lblDocRib"
        Me.lblDocRib.Size = New System.Drawing.Size(558, 17)
        Me.lblDocRib.StylePriority.UseBackColor = False
        Me.lblDocRib.Text = "lblDocRib"
        Me.lblDocRib.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeaderClient
        '
        Me.GroupHeaderClient.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel1, Me.Text2, Me.Text3, Me.Text4, Me.Text5, Me.Text6, Me.lblCliAdresse, Me.Text7, Me.lblCliCode, Me.lblCliRs, Me.lblCliSiren, Me.lblCliTel, Me.lblCliRefTire, Me.XrControl1})
        Me.GroupHeaderClient.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("CLI_CODE", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.GroupHeaderClient.Height = 185
        Me.GroupHeaderClient.Level = 1
        Me.GroupHeaderClient.Name = "GroupHeaderClient"
        '
        'XrLabel1
        '
        Me.XrLabel1.BackColor = System.Drawing.Color.White
        Me.XrLabel1.BorderColor = System.Drawing.Color.Black
        Me.XrLabel1.CanGrow = False
        Me.XrLabel1.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel1.ForeColor = System.Drawing.Color.Black
        Me.XrLabel1.Location = New System.Drawing.Point(17, 8)
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.Size = New System.Drawing.Size(317, 17)
        Me.XrLabel1.StylePriority.UseBackColor = False
        Me.XrLabel1.Text = "CLIENT"
        Me.XrLabel1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text2
        '
        Me.Text2.BackColor = System.Drawing.Color.Transparent
        Me.Text2.BorderColor = System.Drawing.Color.Black
        Me.Text2.CanGrow = False
        Me.Text2.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text2.ForeColor = System.Drawing.Color.Black
        Me.Text2.Location = New System.Drawing.Point(17, 33)
        Me.Text2.Name = "Text2"
        Me.Text2.Size = New System.Drawing.Size(92, 17)
        Me.Text2.StylePriority.UseBackColor = False
        Me.Text2.Text = "Code client : "
        Me.Text2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text3
        '
        Me.Text3.BackColor = System.Drawing.Color.Transparent
        Me.Text3.BorderColor = System.Drawing.Color.Black
        Me.Text3.CanGrow = False
        Me.Text3.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text3.ForeColor = System.Drawing.Color.Black
        Me.Text3.Location = New System.Drawing.Point(17, 50)
        Me.Text3.Name = "Text3"
        Me.Text3.Size = New System.Drawing.Size(92, 17)
        Me.Text3.StylePriority.UseBackColor = False
        Me.Text3.Text = "Raison sociale :"
        Me.Text3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text4
        '
        Me.Text4.BackColor = System.Drawing.Color.Transparent
        Me.Text4.BorderColor = System.Drawing.Color.Black
        Me.Text4.CanGrow = False
        Me.Text4.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text4.ForeColor = System.Drawing.Color.Black
        Me.Text4.Location = New System.Drawing.Point(17, 83)
        Me.Text4.Name = "Text4"
        Me.Text4.Size = New System.Drawing.Size(92, 50)
        Me.Text4.StylePriority.UseBackColor = False
        Me.Text4.Text = "Adresse :"
        Me.Text4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text5
        '
        Me.Text5.BackColor = System.Drawing.Color.Transparent
        Me.Text5.BorderColor = System.Drawing.Color.Black
        Me.Text5.CanGrow = False
        Me.Text5.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text5.ForeColor = System.Drawing.Color.Black
        Me.Text5.Location = New System.Drawing.Point(17, 67)
        Me.Text5.Name = "Text5"
        Me.Text5.Size = New System.Drawing.Size(92, 17)
        Me.Text5.StylePriority.UseBackColor = False
        Me.Text5.Text = "SIREN :"
        Me.Text5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text6
        '
        Me.Text6.BackColor = System.Drawing.Color.Transparent
        Me.Text6.BorderColor = System.Drawing.Color.Black
        Me.Text6.CanGrow = False
        Me.Text6.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text6.ForeColor = System.Drawing.Color.Black
        Me.Text6.Location = New System.Drawing.Point(17, 133)
        Me.Text6.Name = "Text6"
        Me.Text6.Size = New System.Drawing.Size(92, 17)
        Me.Text6.StylePriority.UseBackColor = False
        Me.Text6.Text = "Téléphone :"
        Me.Text6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblCliAdresse
        '
        Me.lblCliAdresse.BackColor = System.Drawing.Color.Transparent
        Me.lblCliAdresse.BorderColor = System.Drawing.Color.Black
        Me.lblCliAdresse.CanGrow = False
        Me.lblCliAdresse.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblCliAdresse.ForeColor = System.Drawing.Color.Black
        Me.lblCliAdresse.Location = New System.Drawing.Point(108, 83)
        Me.lblCliAdresse.Name = "lblCliAdresse"
        Me.lblCliAdresse.Size = New System.Drawing.Size(558, 50)
        Me.lblCliAdresse.StylePriority.UseBackColor = False
        Me.lblCliAdresse.Text = "lblCliAdresse"
        Me.lblCliAdresse.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text7
        '
        Me.Text7.BackColor = System.Drawing.Color.Transparent
        Me.Text7.BorderColor = System.Drawing.Color.Black
        Me.Text7.CanGrow = False
        Me.Text7.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text7.ForeColor = System.Drawing.Color.Black
        Me.Text7.Location = New System.Drawing.Point(17, 150)
        Me.Text7.Name = "Text7"
        Me.Text7.Size = New System.Drawing.Size(92, 17)
        Me.Text7.StylePriority.UseBackColor = False
        Me.Text7.Text = "Référence Tiré :"
        Me.Text7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblCliCode
        '
        Me.lblCliCode.BackColor = System.Drawing.Color.Transparent
        Me.lblCliCode.BorderColor = System.Drawing.Color.Black
        Me.lblCliCode.CanGrow = False
        Me.lblCliCode.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblCliCode.ForeColor = System.Drawing.Color.Black
        Me.lblCliCode.Location = New System.Drawing.Point(108, 33)
        Me.lblCliCode.Name = "lblCliCode"
        Me.lblCliCode.Size = New System.Drawing.Size(558, 17)
        Me.lblCliCode.StylePriority.UseBackColor = False
        Me.lblCliCode.Text = "lblCliCode"
        Me.lblCliCode.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblCliRs
        '
        Me.lblCliRs.BackColor = System.Drawing.Color.Transparent
        Me.lblCliRs.BorderColor = System.Drawing.Color.Black
        Me.lblCliRs.CanGrow = False
        Me.lblCliRs.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblCliRs.ForeColor = System.Drawing.Color.Black
        Me.lblCliRs.Location = New System.Drawing.Point(108, 50)
        Me.lblCliRs.Name = "lblCliRs"
        Me.lblCliRs.Size = New System.Drawing.Size(558, 17)
        Me.lblCliRs.StylePriority.UseBackColor = False
        Me.lblCliRs.Text = "lblCliRs"
        Me.lblCliRs.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblCliSiren
        '
        Me.lblCliSiren.BackColor = System.Drawing.Color.Transparent
        Me.lblCliSiren.BorderColor = System.Drawing.Color.Black
        Me.lblCliSiren.CanGrow = False
        Me.lblCliSiren.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblCliSiren.ForeColor = System.Drawing.Color.Black
        Me.lblCliSiren.Location = New System.Drawing.Point(108, 67)
        Me.lblCliSiren.Name = "lblCliSiren"
        Me.lblCliSiren.Size = New System.Drawing.Size(558, 17)
        Me.lblCliSiren.StylePriority.UseBackColor = False
        Me.lblCliSiren.Text = "lblCliSiren"
        Me.lblCliSiren.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblCliTel
        '
        Me.lblCliTel.BackColor = System.Drawing.Color.Transparent
        Me.lblCliTel.BorderColor = System.Drawing.Color.Black
        Me.lblCliTel.CanGrow = False
        Me.lblCliTel.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblCliTel.ForeColor = System.Drawing.Color.Black
        Me.lblCliTel.Location = New System.Drawing.Point(108, 133)
        Me.lblCliTel.Name = "lblCliTel"
        Me.lblCliTel.Size = New System.Drawing.Size(558, 17)
        Me.lblCliTel.StylePriority.UseBackColor = False
        Me.lblCliTel.Text = "lblCliTel"
        Me.lblCliTel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblCliRefTire
        '
        Me.lblCliRefTire.BackColor = System.Drawing.Color.Transparent
        Me.lblCliRefTire.BorderColor = System.Drawing.Color.Black
        Me.lblCliRefTire.CanGrow = False
        Me.lblCliRefTire.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblCliRefTire.ForeColor = System.Drawing.Color.Black
        Me.lblCliRefTire.Location = New System.Drawing.Point(108, 150)
        Me.lblCliRefTire.Name = "lblCliRefTire"
        Me.lblCliRefTire.Size = New System.Drawing.Size(558, 17)
        Me.lblCliRefTire.StylePriority.UseBackColor = False
        Me.lblCliRefTire.Text = "lblCliRefTire"
        Me.lblCliRefTire.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrControl1
        '
        Me.XrControl1.BackColor = System.Drawing.Color.Transparent
        Me.XrControl1.BorderColor = System.Drawing.Color.Black
        Me.XrControl1.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrControl1.Location = New System.Drawing.Point(0, 17)
        Me.XrControl1.Name = "XrControl1"
        Me.XrControl1.Size = New System.Drawing.Size(667, 158)
        Me.XrControl1.StylePriority.UseBackColor = False
        Me.XrControl1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblDetailClient, Me.lblNomSociete, Me.Box5, Me.XrPageInfo1, Me.lblDate})
        Me.PageHeader.Height = 85
        Me.PageHeader.Name = "PageHeader"
        '
        'lblDetailClient
        '
        Me.lblDetailClient.BackColor = System.Drawing.Color.Transparent
        Me.lblDetailClient.BorderColor = System.Drawing.Color.Black
        Me.lblDetailClient.CanGrow = False
        Me.lblDetailClient.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblDetailClient.ForeColor = System.Drawing.Color.Black
        Me.lblDetailClient.Location = New System.Drawing.Point(0, 25)
        Me.lblDetailClient.Name = "lblDetailClient"
        Me.lblDetailClient.Size = New System.Drawing.Size(667, 25)
        Me.lblDetailClient.StylePriority.UseBackColor = False
        Me.lblDetailClient.StylePriority.UseTextAlignment = False
        Me.lblDetailClient.Text = "Détail du Client : {CLI_CODE}"
        Me.lblDetailClient.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblNomSociete
        '
        Me.lblNomSociete.BackColor = System.Drawing.Color.Transparent
        Me.lblNomSociete.BorderColor = System.Drawing.Color.Black
        Me.lblNomSociete.CanGrow = False
        Me.lblNomSociete.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblNomSociete.ForeColor = System.Drawing.Color.Black
        Me.lblNomSociete.Location = New System.Drawing.Point(0, 50)
        Me.lblNomSociete.Name = "lblNomSociete"
        Me.lblNomSociete.Size = New System.Drawing.Size(667, 25)
        Me.lblNomSociete.StylePriority.UseBackColor = False
        Me.lblNomSociete.StylePriority.UseTextAlignment = False
        Me.lblNomSociete.Text = "Société : "
        Me.lblNomSociete.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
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
        Me.Box5.Size = New System.Drawing.Size(667, 50)
        Me.Box5.StylePriority.UseBackColor = False
        Me.Box5.StylePriority.UseTextAlignment = False
        Me.Box5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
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
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text11})
        Me.PageFooter.Height = 27
        Me.PageFooter.Name = "PageFooter"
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
        Me.Text11.Size = New System.Drawing.Size(666, 10)
        Me.Text11.StylePriority.UseBackColor = False
        Me.Text11.Text = "TURBO Suite Entreprise v2"
        Me.Text11.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'CalculatedFieldTitre
        '
        Me.CalculatedFieldTitre.DataMember = "DataTable1"
        Me.CalculatedFieldTitre.Expression = "'Détail du Client : '+[CLI_CODE]"
        Me.CalculatedFieldTitre.Name = "CalculatedFieldTitre"
        '
        'CalculatedFieldCodePostalVille
        '
        Me.CalculatedFieldCodePostalVille.DataMember = "DataTable1"
        Me.CalculatedFieldCodePostalVille.Expression = "[CLI_CP]+' '+[CLI_VILLE]"
        Me.CalculatedFieldCodePostalVille.Name = "CalculatedFieldCodePostalVille"
        '
        'GroupHeaderCompte
        '
        Me.GroupHeaderCompte.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel2, Me.XrControl3})
        Me.GroupHeaderCompte.Height = 16
        Me.GroupHeaderCompte.Name = "GroupHeaderCompte"
        '
        'XrLabel2
        '
        Me.XrLabel2.BackColor = System.Drawing.Color.White
        Me.XrLabel2.BorderColor = System.Drawing.Color.Black
        Me.XrLabel2.CanGrow = False
        Me.XrLabel2.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel2.ForeColor = System.Drawing.Color.Black
        Me.XrLabel2.Location = New System.Drawing.Point(17, 0)
        Me.XrLabel2.Name = "XrLabel2"
        Me.XrLabel2.Size = New System.Drawing.Size(317, 16)
        Me.XrLabel2.StylePriority.UseBackColor = False
        Me.XrLabel2.Text = "COMPTE(S) BANCAIRE(S)"
        Me.XrLabel2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrControl3
        '
        Me.XrControl3.BackColor = System.Drawing.Color.Transparent
        Me.XrControl3.BorderColor = System.Drawing.Color.Black
        Me.XrControl3.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrControl3.Location = New System.Drawing.Point(0, 8)
        Me.XrControl3.Name = "XrControl3"
        Me.XrControl3.Size = New System.Drawing.Size(666, 8)
        Me.XrControl3.StylePriority.UseBackColor = False
        Me.XrControl3.StylePriority.UseBorders = False
        Me.XrControl3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrControl2
        '
        Me.XrControl2.BackColor = System.Drawing.Color.Transparent
        Me.XrControl2.BorderColor = System.Drawing.Color.Black
        Me.XrControl2.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrControl2.Location = New System.Drawing.Point(0, 0)
        Me.XrControl2.Name = "XrControl2"
        Me.XrControl2.Size = New System.Drawing.Size(666, 50)
        Me.XrControl2.StylePriority.UseBackColor = False
        Me.XrControl2.StylePriority.UseBorders = False
        Me.XrControl2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrControl7
        '
        Me.XrControl7.BackColor = System.Drawing.Color.Transparent
        Me.XrControl7.BorderColor = System.Drawing.Color.Black
        Me.XrControl7.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrControl7.Location = New System.Drawing.Point(0, 0)
        Me.XrControl7.Name = "XrControl7"
        Me.XrControl7.Size = New System.Drawing.Size(666, 8)
        Me.XrControl7.StylePriority.UseBackColor = False
        Me.XrControl7.StylePriority.UseBorders = False
        Me.XrControl7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'DetailReportCompte
        '
        Me.DetailReportCompte.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailCompte})
        Me.DetailReportCompte.Level = 0
        Me.DetailReportCompte.Name = "DetailReportCompte"
        '
        'DetailCompte
        '
        Me.DetailCompte.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblDocRib, Me.lblDocAgence, Me.Text16, Me.Text13, Me.XrControl2})
        Me.DetailCompte.Height = 50
        Me.DetailCompte.Name = "DetailCompte"
        '
        'GroupFooter
        '
        Me.GroupFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrControl7})
        Me.GroupFooter.Height = 8
        Me.GroupFooter.Name = "GroupFooter"
        '
        'XR_PORT_ClientsDetail
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.GroupHeaderClient, Me.PageHeader, Me.PageFooter, Me.GroupHeaderCompte, Me.DetailReportCompte, Me.GroupFooter})
        Me.CalculatedFields.AddRange(New DevExpress.XtraReports.UI.CalculatedField() {Me.CalculatedFieldTitre, Me.CalculatedFieldCodePostalVille})
        Me.Margins = New System.Drawing.Printing.Margins(80, 80, 80, 40)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Version = "9.2"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents Text13 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text16 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDocAgence As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDocRib As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeaderClient As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents Text2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCliAdresse As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCliCode As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCliRs As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCliSiren As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCliTel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCliRefTire As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents lblDetailClient As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNomSociete As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Box5 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents Text11 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents lblDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents CalculatedFieldTitre As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents CalculatedFieldCodePostalVille As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents XrControl1 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeaderCompte As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents XrLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrControl3 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents XrControl2 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents XrControl7 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents DetailReportCompte As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailCompte As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents GroupFooter As DevExpress.XtraReports.UI.GroupFooterBand
End Class
