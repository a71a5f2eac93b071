Partial Class XR_PORT_BordereauRemise
    Inherits DevExpress.XtraReports.UI.XtraReport

    'NOTE: The following procedure is required by the report designer
    'It can be modified using the report designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XR_PORT_BordereauRemise))
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand
        Me.GroupHeaderTitre = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.lblTitre = New DevExpress.XtraReports.UI.XRLabel
        Me.Text3 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text6 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text7 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text17 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text19 = New DevExpress.XtraReports.UI.XRLabel
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo
        Me.lblEFF_ACCEPT1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblEFF_CP_EFF_VILLE = New DevExpress.XtraReports.UI.XRLabel
        Me.lblEFF_REFTIRE = New DevExpress.XtraReports.UI.XRLabel
        Me.lblEFF_REFTIREUR = New DevExpress.XtraReports.UI.XRLabel
        Me.lblEFF_ECHEANCE1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblEFF_CREATION = New DevExpress.XtraReports.UI.XRLabel
        Me.lblEFF_AGENCE = New DevExpress.XtraReports.UI.XRLabel
        Me.lblEFF_MONTANT1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblEFF_AD1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblRIB_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblEFF_AD2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblEFF_RS1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblEFF_SIREN = New DevExpress.XtraReports.UI.XRLabel
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
        Me.Text26 = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeaderEntetes = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel
        Me.DetailReportListe = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailListe = New DevExpress.XtraReports.UI.DetailBand
        Me.XrPageBreak2 = New DevExpress.XtraReports.UI.XRPageBreak
        Me.GroupHeaderDomiciliation = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.lblMontantTotal = New DevExpress.XtraReports.UI.XRLabel
        Me.lblAgence = New DevExpress.XtraReports.UI.XRLabel
        Me.lblNombreTotal = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDateRemise = New DevExpress.XtraReports.UI.XRLabel
        Me.Text15 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text14 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblReferenceRemise = New DevExpress.XtraReports.UI.XRLabel
        Me.Text13 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblTypeRemise = New DevExpress.XtraReports.UI.XRLabel
        Me.Text12 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDateValeur = New DevExpress.XtraReports.UI.XRLabel
        Me.Text11 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text10 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblNo_emetteur = New DevExpress.XtraReports.UI.XRLabel
        Me.Text9 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblRib = New DevExpress.XtraReports.UI.XRLabel
        Me.Text8 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text29 = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeaderFax = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.lblFaxContact = New DevExpress.XtraReports.UI.XRLabel
        Me.lblContact = New DevExpress.XtraReports.UI.XRLabel
        Me.lblNomSoc = New DevExpress.XtraReports.UI.XRLabel
        Me.Text28 = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeaderTelContact = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.lblTelContact = New DevExpress.XtraReports.UI.XRLabel
        Me.XrCrossBandBox1 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.DetailReportSautDePage = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailSautDePage = New DevExpress.XtraReports.UI.DetailBand
        Me.XrPageBreak1 = New DevExpress.XtraReports.UI.XRPageBreak
        Me.lblMontantTotalActeCession = New DevExpress.XtraReports.UI.XRLabel
        Me.Text44 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text41 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDos_Banque = New DevExpress.XtraReports.UI.XRLabel
        Me.Text52 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text49 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblTypeRemiseActeCession = New DevExpress.XtraReports.UI.XRLabel
        Me.Text58 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text30 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text48 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblAdresse = New DevExpress.XtraReports.UI.XRLabel
        Me.Text55 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblFormuleLegale = New DevExpress.XtraReports.UI.XRLabel
        Me.lblNom_Soc = New DevExpress.XtraReports.UI.XRLabel
        Me.Text56 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblNombreTotalActeCession = New DevExpress.XtraReports.UI.XRLabel
        Me.Text46 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblAgenceActeCession = New DevExpress.XtraReports.UI.XRLabel
        Me.lblRibCessionCreance = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDos_Siege = New DevExpress.XtraReports.UI.XRLabel
        Me.Text54 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text59 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text5 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrCrossBandBox7 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.GroupFooter = New DevExpress.XtraReports.UI.GroupFooterBand
        Me.XrCrossBandBox6 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.DetailCreance = New DevExpress.XtraReports.UI.DetailBand
        Me.XrCrossBandBox5 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.XrCrossBandBox4 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.XrCrossBandBox3 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.XrCrossBandBox2 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.XrCrossBandBox9 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.DetailReport = New DevExpress.XtraReports.UI.DetailReportBand
        Me.GroupHeaderRemettant = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.GroupHeaderContact = New DevExpress.XtraReports.UI.GroupHeaderBand
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.BackColor = System.Drawing.Color.Transparent
        Me.Detail.Height = 0
        Me.Detail.Name = "Detail"
        Me.Detail.StylePriority.UseBackColor = False
        '
        'GroupHeaderTitre
        '
        Me.GroupHeaderTitre.BackColor = System.Drawing.Color.Transparent
        Me.GroupHeaderTitre.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTitre})
        Me.GroupHeaderTitre.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("REE_NUM", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.GroupHeaderTitre.Height = 41
        Me.GroupHeaderTitre.Level = 5
        Me.GroupHeaderTitre.Name = "GroupHeaderTitre"
        Me.GroupHeaderTitre.RepeatEveryPage = True
        Me.GroupHeaderTitre.StylePriority.UseBackColor = False
        '
        'lblTitre
        '
        Me.lblTitre.BackColor = System.Drawing.Color.LightGray
        Me.lblTitre.BorderColor = System.Drawing.Color.Black
        Me.lblTitre.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                        Or DevExpress.XtraPrinting.BorderSide.Right) _
                        Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.lblTitre.CanGrow = False
        Me.lblTitre.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitre.ForeColor = System.Drawing.Color.Black
        Me.lblTitre.Location = New System.Drawing.Point(0, 0)
        Me.lblTitre.Name = "lblTitre"
        Me.lblTitre.Size = New System.Drawing.Size(667, 33)
        Me.lblTitre.StylePriority.UseBackColor = False
        Me.lblTitre.StylePriority.UseBorders = False
        Me.lblTitre.StylePriority.UseTextAlignment = False
        Me.lblTitre.Text = "Bordereau de remise en banque de LCR strTitre"
        Me.lblTitre.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'Text3
        '
        Me.Text3.BackColor = System.Drawing.Color.Transparent
        Me.Text3.BorderColor = System.Drawing.Color.Black
        Me.Text3.CanGrow = False
        Me.Text3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text3.ForeColor = System.Drawing.Color.Black
        Me.Text3.Location = New System.Drawing.Point(8, 8)
        Me.Text3.Name = "Text3"
        Me.Text3.Size = New System.Drawing.Size(65, 12)
        Me.Text3.StylePriority.UseBackColor = False
        Me.Text3.StylePriority.UseTextAlignment = False
        Me.Text3.Text = "Tiré"
        Me.Text3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text6
        '
        Me.Text6.BackColor = System.Drawing.Color.Transparent
        Me.Text6.BorderColor = System.Drawing.Color.Black
        Me.Text6.CanGrow = False
        Me.Text6.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text6.ForeColor = System.Drawing.Color.Black
        Me.Text6.Location = New System.Drawing.Point(167, 8)
        Me.Text6.Name = "Text6"
        Me.Text6.Size = New System.Drawing.Size(117, 12)
        Me.Text6.StylePriority.UseBackColor = False
        Me.Text6.StylePriority.UseTextAlignment = False
        Me.Text6.Text = "Domiciliation bancaire"
        Me.Text6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text7
        '
        Me.Text7.BackColor = System.Drawing.Color.Transparent
        Me.Text7.BorderColor = System.Drawing.Color.Black
        Me.Text7.CanGrow = False
        Me.Text7.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text7.ForeColor = System.Drawing.Color.Black
        Me.Text7.Location = New System.Drawing.Point(325, 7)
        Me.Text7.Name = "Text7"
        Me.Text7.Size = New System.Drawing.Size(108, 13)
        Me.Text7.StylePriority.UseBackColor = False
        Me.Text7.StylePriority.UseTextAlignment = False
        Me.Text7.Text = "Montant  "
        Me.Text7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'Text17
        '
        Me.Text17.BackColor = System.Drawing.Color.Transparent
        Me.Text17.BorderColor = System.Drawing.Color.Black
        Me.Text17.CanGrow = False
        Me.Text17.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text17.ForeColor = System.Drawing.Color.Black
        Me.Text17.Location = New System.Drawing.Point(458, 7)
        Me.Text17.Name = "Text17"
        Me.Text17.Size = New System.Drawing.Size(50, 12)
        Me.Text17.StylePriority.UseBackColor = False
        Me.Text17.StylePriority.UseTextAlignment = False
        Me.Text17.Text = "Echéance"
        Me.Text17.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'Text19
        '
        Me.Text19.BackColor = System.Drawing.Color.Transparent
        Me.Text19.BorderColor = System.Drawing.Color.Black
        Me.Text19.CanGrow = False
        Me.Text19.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text19.ForeColor = System.Drawing.Color.Black
        Me.Text19.Location = New System.Drawing.Point(525, 7)
        Me.Text19.Name = "Text19"
        Me.Text19.Size = New System.Drawing.Size(140, 13)
        Me.Text19.StylePriority.UseBackColor = False
        Me.Text19.StylePriority.UseTextAlignment = False
        Me.Text19.Text = "Caractéristiques"
        Me.Text19.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'PageHeader
        '
        Me.PageHeader.BackColor = System.Drawing.Color.Transparent
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblDate, Me.XrPageInfo1})
        Me.PageHeader.Height = 25
        Me.PageHeader.Name = "PageHeader"
        Me.PageHeader.StylePriority.UseBackColor = False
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
        'lblEFF_ACCEPT1
        '
        Me.lblEFF_ACCEPT1.BackColor = System.Drawing.Color.Transparent
        Me.lblEFF_ACCEPT1.BorderColor = System.Drawing.Color.Black
        Me.lblEFF_ACCEPT1.CanGrow = False
        Me.lblEFF_ACCEPT1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblEFF_ACCEPT1.ForeColor = System.Drawing.Color.Black
        Me.lblEFF_ACCEPT1.Location = New System.Drawing.Point(525, 8)
        Me.lblEFF_ACCEPT1.Name = "lblEFF_ACCEPT1"
        Me.lblEFF_ACCEPT1.Size = New System.Drawing.Size(140, 13)
        Me.lblEFF_ACCEPT1.StylePriority.UseBackColor = False
        Me.lblEFF_ACCEPT1.Text = "EFF_ACCEPT"
        Me.lblEFF_ACCEPT1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblEFF_CP_EFF_VILLE
        '
        Me.lblEFF_CP_EFF_VILLE.BackColor = System.Drawing.Color.Transparent
        Me.lblEFF_CP_EFF_VILLE.BorderColor = System.Drawing.Color.Black
        Me.lblEFF_CP_EFF_VILLE.CanGrow = False
        Me.lblEFF_CP_EFF_VILLE.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblEFF_CP_EFF_VILLE.ForeColor = System.Drawing.Color.Black
        Me.lblEFF_CP_EFF_VILLE.Location = New System.Drawing.Point(6, 60)
        Me.lblEFF_CP_EFF_VILLE.Name = "lblEFF_CP_EFF_VILLE"
        Me.lblEFF_CP_EFF_VILLE.Size = New System.Drawing.Size(152, 13)
        Me.lblEFF_CP_EFF_VILLE.StylePriority.UseBackColor = False
        Me.lblEFF_CP_EFF_VILLE.Text = "EFF_CP_EFF_VILLE"
        Me.lblEFF_CP_EFF_VILLE.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblEFF_REFTIRE
        '
        Me.lblEFF_REFTIRE.BackColor = System.Drawing.Color.Transparent
        Me.lblEFF_REFTIRE.BorderColor = System.Drawing.Color.Black
        Me.lblEFF_REFTIRE.CanGrow = False
        Me.lblEFF_REFTIRE.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblEFF_REFTIRE.ForeColor = System.Drawing.Color.Black
        Me.lblEFF_REFTIRE.Location = New System.Drawing.Point(525, 42)
        Me.lblEFF_REFTIRE.Name = "lblEFF_REFTIRE"
        Me.lblEFF_REFTIRE.Size = New System.Drawing.Size(140, 13)
        Me.lblEFF_REFTIRE.StylePriority.UseBackColor = False
        Me.lblEFF_REFTIRE.Text = "EFF_REFTIRE"
        Me.lblEFF_REFTIRE.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblEFF_REFTIREUR
        '
        Me.lblEFF_REFTIREUR.BackColor = System.Drawing.Color.Transparent
        Me.lblEFF_REFTIREUR.BorderColor = System.Drawing.Color.Black
        Me.lblEFF_REFTIREUR.CanGrow = False
        Me.lblEFF_REFTIREUR.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblEFF_REFTIREUR.ForeColor = System.Drawing.Color.Black
        Me.lblEFF_REFTIREUR.Location = New System.Drawing.Point(525, 60)
        Me.lblEFF_REFTIREUR.Name = "lblEFF_REFTIREUR"
        Me.lblEFF_REFTIREUR.Size = New System.Drawing.Size(140, 13)
        Me.lblEFF_REFTIREUR.StylePriority.UseBackColor = False
        Me.lblEFF_REFTIREUR.Text = "EFF_REFTIREUR"
        Me.lblEFF_REFTIREUR.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblEFF_ECHEANCE1
        '
        Me.lblEFF_ECHEANCE1.BackColor = System.Drawing.Color.Transparent
        Me.lblEFF_ECHEANCE1.BorderColor = System.Drawing.Color.Black
        Me.lblEFF_ECHEANCE1.CanGrow = False
        Me.lblEFF_ECHEANCE1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblEFF_ECHEANCE1.ForeColor = System.Drawing.Color.Black
        Me.lblEFF_ECHEANCE1.Location = New System.Drawing.Point(456, 8)
        Me.lblEFF_ECHEANCE1.Name = "lblEFF_ECHEANCE1"
        Me.lblEFF_ECHEANCE1.Size = New System.Drawing.Size(50, 13)
        Me.lblEFF_ECHEANCE1.StylePriority.UseBackColor = False
        Me.lblEFF_ECHEANCE1.Text = "EFF_ECHEANCE"
        Me.lblEFF_ECHEANCE1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblEFF_CREATION
        '
        Me.lblEFF_CREATION.BackColor = System.Drawing.Color.Transparent
        Me.lblEFF_CREATION.BorderColor = System.Drawing.Color.Black
        Me.lblEFF_CREATION.CanGrow = False
        Me.lblEFF_CREATION.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblEFF_CREATION.ForeColor = System.Drawing.Color.Black
        Me.lblEFF_CREATION.Location = New System.Drawing.Point(525, 25)
        Me.lblEFF_CREATION.Name = "lblEFF_CREATION"
        Me.lblEFF_CREATION.Size = New System.Drawing.Size(140, 13)
        Me.lblEFF_CREATION.StylePriority.UseBackColor = False
        Me.lblEFF_CREATION.Text = "EFF_CREATION"
        Me.lblEFF_CREATION.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblEFF_AGENCE
        '
        Me.lblEFF_AGENCE.BackColor = System.Drawing.Color.Transparent
        Me.lblEFF_AGENCE.BorderColor = System.Drawing.Color.Black
        Me.lblEFF_AGENCE.CanGrow = False
        Me.lblEFF_AGENCE.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblEFF_AGENCE.ForeColor = System.Drawing.Color.Black
        Me.lblEFF_AGENCE.Location = New System.Drawing.Point(167, 8)
        Me.lblEFF_AGENCE.Name = "lblEFF_AGENCE"
        Me.lblEFF_AGENCE.Size = New System.Drawing.Size(152, 13)
        Me.lblEFF_AGENCE.StylePriority.UseBackColor = False
        Me.lblEFF_AGENCE.Text = "EFF_AGENCE"
        Me.lblEFF_AGENCE.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblEFF_MONTANT1
        '
        Me.lblEFF_MONTANT1.BackColor = System.Drawing.Color.Transparent
        Me.lblEFF_MONTANT1.BorderColor = System.Drawing.Color.Black
        Me.lblEFF_MONTANT1.CanGrow = False
        Me.lblEFF_MONTANT1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblEFF_MONTANT1.ForeColor = System.Drawing.Color.Black
        Me.lblEFF_MONTANT1.Location = New System.Drawing.Point(325, 8)
        Me.lblEFF_MONTANT1.Name = "lblEFF_MONTANT1"
        Me.lblEFF_MONTANT1.Size = New System.Drawing.Size(108, 12)
        Me.lblEFF_MONTANT1.StylePriority.UseBackColor = False
        Me.lblEFF_MONTANT1.StylePriority.UseTextAlignment = False
        Me.lblEFF_MONTANT1.Text = "EFF_MONTANT"
        Me.lblEFF_MONTANT1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'lblEFF_AD1
        '
        Me.lblEFF_AD1.BackColor = System.Drawing.Color.Transparent
        Me.lblEFF_AD1.BorderColor = System.Drawing.Color.Black
        Me.lblEFF_AD1.CanGrow = False
        Me.lblEFF_AD1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblEFF_AD1.ForeColor = System.Drawing.Color.Black
        Me.lblEFF_AD1.Location = New System.Drawing.Point(6, 28)
        Me.lblEFF_AD1.Name = "lblEFF_AD1"
        Me.lblEFF_AD1.Size = New System.Drawing.Size(152, 12)
        Me.lblEFF_AD1.StylePriority.UseBackColor = False
        Me.lblEFF_AD1.Text = "EFF_AD1"
        Me.lblEFF_AD1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblRIB_Value
        '
        Me.lblRIB_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblRIB_Value.BorderColor = System.Drawing.Color.Black
        Me.lblRIB_Value.CanGrow = False
        Me.lblRIB_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblRIB_Value.ForeColor = System.Drawing.Color.Black
        Me.lblRIB_Value.Location = New System.Drawing.Point(167, 25)
        Me.lblRIB_Value.Name = "lblRIB_Value"
        Me.lblRIB_Value.Size = New System.Drawing.Size(267, 12)
        Me.lblRIB_Value.StylePriority.UseBackColor = False
        Me.lblRIB_Value.Text = "RIB"
        Me.lblRIB_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblEFF_AD2
        '
        Me.lblEFF_AD2.BackColor = System.Drawing.Color.Transparent
        Me.lblEFF_AD2.BorderColor = System.Drawing.Color.Black
        Me.lblEFF_AD2.CanGrow = False
        Me.lblEFF_AD2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblEFF_AD2.ForeColor = System.Drawing.Color.Black
        Me.lblEFF_AD2.Location = New System.Drawing.Point(6, 42)
        Me.lblEFF_AD2.Name = "lblEFF_AD2"
        Me.lblEFF_AD2.Size = New System.Drawing.Size(152, 16)
        Me.lblEFF_AD2.StylePriority.UseBackColor = False
        Me.lblEFF_AD2.Text = "EFF_AD2"
        Me.lblEFF_AD2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblEFF_RS1
        '
        Me.lblEFF_RS1.BackColor = System.Drawing.Color.Transparent
        Me.lblEFF_RS1.BorderColor = System.Drawing.Color.Black
        Me.lblEFF_RS1.CanGrow = False
        Me.lblEFF_RS1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblEFF_RS1.ForeColor = System.Drawing.Color.Black
        Me.lblEFF_RS1.Location = New System.Drawing.Point(6, 8)
        Me.lblEFF_RS1.Name = "lblEFF_RS1"
        Me.lblEFF_RS1.Size = New System.Drawing.Size(152, 17)
        Me.lblEFF_RS1.StylePriority.UseBackColor = False
        Me.lblEFF_RS1.Text = "EFF_RS"
        Me.lblEFF_RS1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblEFF_SIREN
        '
        Me.lblEFF_SIREN.BackColor = System.Drawing.Color.Transparent
        Me.lblEFF_SIREN.BorderColor = System.Drawing.Color.Black
        Me.lblEFF_SIREN.CanGrow = False
        Me.lblEFF_SIREN.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblEFF_SIREN.ForeColor = System.Drawing.Color.Black
        Me.lblEFF_SIREN.Location = New System.Drawing.Point(456, 25)
        Me.lblEFF_SIREN.Name = "lblEFF_SIREN"
        Me.lblEFF_SIREN.Size = New System.Drawing.Size(50, 13)
        Me.lblEFF_SIREN.StylePriority.UseBackColor = False
        Me.lblEFF_SIREN.Text = "EFF_SIREN"
        Me.lblEFF_SIREN.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'PageFooter
        '
        Me.PageFooter.BackColor = System.Drawing.Color.Transparent
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text26})
        Me.PageFooter.Height = 33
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
        Me.Text26.Location = New System.Drawing.Point(0, 9)
        Me.Text26.Name = "Text26"
        Me.Text26.Size = New System.Drawing.Size(666, 15)
        Me.Text26.StylePriority.UseBackColor = False
        Me.Text26.Text = "TURBO Suite Entreprise v2"
        Me.Text26.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'GroupHeaderEntetes
        '
        Me.GroupHeaderEntetes.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text3, Me.Text6, Me.Text7, Me.Text17, Me.Text19, Me.XrLabel1})
        Me.GroupHeaderEntetes.Height = 54
        Me.GroupHeaderEntetes.Name = "GroupHeaderEntetes"
        Me.GroupHeaderEntetes.RepeatEveryPage = True
        '
        'XrLabel1
        '
        Me.XrLabel1.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel1.BorderColor = System.Drawing.Color.Black
        Me.XrLabel1.CanGrow = False
        Me.XrLabel1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel1.ForeColor = System.Drawing.Color.Black
        Me.XrLabel1.Location = New System.Drawing.Point(458, 20)
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.Size = New System.Drawing.Size(50, 13)
        Me.XrLabel1.StylePriority.UseBackColor = False
        Me.XrLabel1.StylePriority.UseTextAlignment = False
        Me.XrLabel1.Text = "N° SIREN"
        Me.XrLabel1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'DetailReportListe
        '
        Me.DetailReportListe.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailListe})
        Me.DetailReportListe.Level = 0
        Me.DetailReportListe.Name = "DetailReportListe"
        '
        'DetailListe
        '
        Me.DetailListe.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblEFF_AD1, Me.lblEFF_SIREN, Me.lblEFF_RS1, Me.lblEFF_MONTANT1, Me.lblEFF_AGENCE, Me.lblEFF_CREATION, Me.lblEFF_ECHEANCE1, Me.lblEFF_REFTIREUR, Me.lblEFF_REFTIRE, Me.lblEFF_CP_EFF_VILLE, Me.lblEFF_ACCEPT1, Me.lblEFF_AD2, Me.lblRIB_Value})
        Me.DetailListe.Height = 92
        Me.DetailListe.KeepTogether = True
        Me.DetailListe.Name = "DetailListe"
        '
        'XrPageBreak2
        '
        Me.XrPageBreak2.Location = New System.Drawing.Point(0, 692)
        Me.XrPageBreak2.Name = "XrPageBreak2"
        '
        'GroupHeaderDomiciliation
        '
        Me.GroupHeaderDomiciliation.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblMontantTotal, Me.lblAgence, Me.lblNombreTotal, Me.lblDateRemise, Me.Text15, Me.Text14, Me.lblReferenceRemise, Me.Text13, Me.lblTypeRemise, Me.Text12, Me.lblDateValeur, Me.Text11, Me.Text10, Me.lblNo_emetteur, Me.Text9, Me.lblRib, Me.Text8, Me.Text29})
        Me.GroupHeaderDomiciliation.Height = 179
        Me.GroupHeaderDomiciliation.Level = 1
        Me.GroupHeaderDomiciliation.Name = "GroupHeaderDomiciliation"
        Me.GroupHeaderDomiciliation.RepeatEveryPage = True
        '
        'lblMontantTotal
        '
        Me.lblMontantTotal.BackColor = System.Drawing.Color.Transparent
        Me.lblMontantTotal.BorderColor = System.Drawing.Color.Black
        Me.lblMontantTotal.CanGrow = False
        Me.lblMontantTotal.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblMontantTotal.ForeColor = System.Drawing.Color.Black
        Me.lblMontantTotal.Location = New System.Drawing.Point(158, 158)
        Me.lblMontantTotal.Name = "lblMontantTotal"
        Me.lblMontantTotal.Size = New System.Drawing.Size(508, 12)
        Me.lblMontantTotal.StylePriority.UseBackColor = False
        Me.lblMontantTotal.StylePriority.UseTextAlignment = False
        Me.lblMontantTotal.Text = "MontantTotal"
        Me.lblMontantTotal.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblAgence
        '
        Me.lblAgence.BackColor = System.Drawing.Color.Transparent
        Me.lblAgence.BorderColor = System.Drawing.Color.Black
        Me.lblAgence.CanGrow = False
        Me.lblAgence.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblAgence.ForeColor = System.Drawing.Color.Black
        Me.lblAgence.Location = New System.Drawing.Point(158, 8)
        Me.lblAgence.Name = "lblAgence"
        Me.lblAgence.Size = New System.Drawing.Size(508, 12)
        Me.lblAgence.StylePriority.UseBackColor = False
        Me.lblAgence.StylePriority.UseTextAlignment = False
        Me.lblAgence.Text = "Agence"
        Me.lblAgence.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblNombreTotal
        '
        Me.lblNombreTotal.BackColor = System.Drawing.Color.Transparent
        Me.lblNombreTotal.BorderColor = System.Drawing.Color.Black
        Me.lblNombreTotal.CanGrow = False
        Me.lblNombreTotal.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblNombreTotal.ForeColor = System.Drawing.Color.Black
        Me.lblNombreTotal.Location = New System.Drawing.Point(158, 142)
        Me.lblNombreTotal.Name = "lblNombreTotal"
        Me.lblNombreTotal.Size = New System.Drawing.Size(508, 12)
        Me.lblNombreTotal.StylePriority.UseBackColor = False
        Me.lblNombreTotal.StylePriority.UseTextAlignment = False
        Me.lblNombreTotal.Text = "NombreTotal"
        Me.lblNombreTotal.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDateRemise
        '
        Me.lblDateRemise.BackColor = System.Drawing.Color.Transparent
        Me.lblDateRemise.BorderColor = System.Drawing.Color.Black
        Me.lblDateRemise.CanGrow = False
        Me.lblDateRemise.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblDateRemise.ForeColor = System.Drawing.Color.Black
        Me.lblDateRemise.Location = New System.Drawing.Point(158, 67)
        Me.lblDateRemise.Name = "lblDateRemise"
        Me.lblDateRemise.Size = New System.Drawing.Size(508, 12)
        Me.lblDateRemise.StylePriority.UseBackColor = False
        Me.lblDateRemise.StylePriority.UseTextAlignment = False
        Me.lblDateRemise.Text = "DateRemise"
        Me.lblDateRemise.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text15
        '
        Me.Text15.BackColor = System.Drawing.Color.Transparent
        Me.Text15.BorderColor = System.Drawing.Color.Black
        Me.Text15.CanGrow = False
        Me.Text15.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text15.ForeColor = System.Drawing.Color.Black
        Me.Text15.Location = New System.Drawing.Point(8, 158)
        Me.Text15.Name = "Text15"
        Me.Text15.Size = New System.Drawing.Size(117, 13)
        Me.Text15.StylePriority.UseBackColor = False
        Me.Text15.StylePriority.UseTextAlignment = False
        Me.Text15.Text = "Montant remise :"
        Me.Text15.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text14
        '
        Me.Text14.BackColor = System.Drawing.Color.Transparent
        Me.Text14.BorderColor = System.Drawing.Color.Black
        Me.Text14.CanGrow = False
        Me.Text14.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text14.ForeColor = System.Drawing.Color.Black
        Me.Text14.Location = New System.Drawing.Point(8, 142)
        Me.Text14.Name = "Text14"
        Me.Text14.Size = New System.Drawing.Size(117, 13)
        Me.Text14.StylePriority.UseBackColor = False
        Me.Text14.StylePriority.UseTextAlignment = False
        Me.Text14.Text = "Nombre d'effets :"
        Me.Text14.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblReferenceRemise
        '
        Me.lblReferenceRemise.BackColor = System.Drawing.Color.Transparent
        Me.lblReferenceRemise.BorderColor = System.Drawing.Color.Black
        Me.lblReferenceRemise.CanGrow = False
        Me.lblReferenceRemise.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblReferenceRemise.ForeColor = System.Drawing.Color.Black
        Me.lblReferenceRemise.Location = New System.Drawing.Point(158, 117)
        Me.lblReferenceRemise.Name = "lblReferenceRemise"
        Me.lblReferenceRemise.Size = New System.Drawing.Size(508, 12)
        Me.lblReferenceRemise.StylePriority.UseBackColor = False
        Me.lblReferenceRemise.StylePriority.UseTextAlignment = False
        Me.lblReferenceRemise.Text = "ReferenceRemise"
        Me.lblReferenceRemise.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text13
        '
        Me.Text13.BackColor = System.Drawing.Color.Transparent
        Me.Text13.BorderColor = System.Drawing.Color.Black
        Me.Text13.CanGrow = False
        Me.Text13.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text13.ForeColor = System.Drawing.Color.Black
        Me.Text13.Location = New System.Drawing.Point(8, 117)
        Me.Text13.Name = "Text13"
        Me.Text13.Size = New System.Drawing.Size(117, 13)
        Me.Text13.StylePriority.UseBackColor = False
        Me.Text13.StylePriority.UseTextAlignment = False
        Me.Text13.Text = "Référence remise :"
        Me.Text13.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblTypeRemise
        '
        Me.lblTypeRemise.BackColor = System.Drawing.Color.Transparent
        Me.lblTypeRemise.BorderColor = System.Drawing.Color.Black
        Me.lblTypeRemise.CanGrow = False
        Me.lblTypeRemise.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblTypeRemise.ForeColor = System.Drawing.Color.Black
        Me.lblTypeRemise.Location = New System.Drawing.Point(158, 100)
        Me.lblTypeRemise.Name = "lblTypeRemise"
        Me.lblTypeRemise.Size = New System.Drawing.Size(508, 12)
        Me.lblTypeRemise.StylePriority.UseBackColor = False
        Me.lblTypeRemise.StylePriority.UseTextAlignment = False
        Me.lblTypeRemise.Text = "TypeRemise"
        Me.lblTypeRemise.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text12
        '
        Me.Text12.BackColor = System.Drawing.Color.Transparent
        Me.Text12.BorderColor = System.Drawing.Color.Black
        Me.Text12.CanGrow = False
        Me.Text12.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text12.ForeColor = System.Drawing.Color.Black
        Me.Text12.Location = New System.Drawing.Point(8, 100)
        Me.Text12.Name = "Text12"
        Me.Text12.Size = New System.Drawing.Size(117, 13)
        Me.Text12.StylePriority.UseBackColor = False
        Me.Text12.StylePriority.UseTextAlignment = False
        Me.Text12.Text = "Type de remise :"
        Me.Text12.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDateValeur
        '
        Me.lblDateValeur.BackColor = System.Drawing.Color.Transparent
        Me.lblDateValeur.BorderColor = System.Drawing.Color.Black
        Me.lblDateValeur.CanGrow = False
        Me.lblDateValeur.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblDateValeur.ForeColor = System.Drawing.Color.Black
        Me.lblDateValeur.Location = New System.Drawing.Point(158, 83)
        Me.lblDateValeur.Name = "lblDateValeur"
        Me.lblDateValeur.Size = New System.Drawing.Size(508, 12)
        Me.lblDateValeur.StylePriority.UseBackColor = False
        Me.lblDateValeur.StylePriority.UseTextAlignment = False
        Me.lblDateValeur.Text = "DateValeur"
        Me.lblDateValeur.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text11
        '
        Me.Text11.BackColor = System.Drawing.Color.Transparent
        Me.Text11.BorderColor = System.Drawing.Color.Black
        Me.Text11.CanGrow = False
        Me.Text11.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text11.ForeColor = System.Drawing.Color.Black
        Me.Text11.Location = New System.Drawing.Point(8, 83)
        Me.Text11.Name = "Text11"
        Me.Text11.Size = New System.Drawing.Size(117, 13)
        Me.Text11.StylePriority.UseBackColor = False
        Me.Text11.StylePriority.UseTextAlignment = False
        Me.Text11.Text = "Date de valeur :"
        Me.Text11.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text10
        '
        Me.Text10.BackColor = System.Drawing.Color.Transparent
        Me.Text10.BorderColor = System.Drawing.Color.Black
        Me.Text10.CanGrow = False
        Me.Text10.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text10.ForeColor = System.Drawing.Color.Black
        Me.Text10.Location = New System.Drawing.Point(8, 67)
        Me.Text10.Name = "Text10"
        Me.Text10.Size = New System.Drawing.Size(117, 13)
        Me.Text10.StylePriority.UseBackColor = False
        Me.Text10.StylePriority.UseTextAlignment = False
        Me.Text10.Text = "Date de remise :"
        Me.Text10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblNo_emetteur
        '
        Me.lblNo_emetteur.BackColor = System.Drawing.Color.Transparent
        Me.lblNo_emetteur.BorderColor = System.Drawing.Color.Black
        Me.lblNo_emetteur.CanGrow = False
        Me.lblNo_emetteur.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblNo_emetteur.ForeColor = System.Drawing.Color.Black
        Me.lblNo_emetteur.Location = New System.Drawing.Point(158, 42)
        Me.lblNo_emetteur.Name = "lblNo_emetteur"
        Me.lblNo_emetteur.Size = New System.Drawing.Size(508, 13)
        Me.lblNo_emetteur.StylePriority.UseBackColor = False
        Me.lblNo_emetteur.StylePriority.UseTextAlignment = False
        Me.lblNo_emetteur.Text = "No_emetteur"
        Me.lblNo_emetteur.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text9
        '
        Me.Text9.BackColor = System.Drawing.Color.Transparent
        Me.Text9.BorderColor = System.Drawing.Color.Black
        Me.Text9.CanGrow = False
        Me.Text9.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text9.ForeColor = System.Drawing.Color.Black
        Me.Text9.Location = New System.Drawing.Point(8, 42)
        Me.Text9.Name = "Text9"
        Me.Text9.Size = New System.Drawing.Size(117, 13)
        Me.Text9.StylePriority.UseBackColor = False
        Me.Text9.StylePriority.UseTextAlignment = False
        Me.Text9.Text = "N° émetteur :"
        Me.Text9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblRib
        '
        Me.lblRib.BackColor = System.Drawing.Color.Transparent
        Me.lblRib.BorderColor = System.Drawing.Color.Black
        Me.lblRib.CanGrow = False
        Me.lblRib.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblRib.ForeColor = System.Drawing.Color.Black
        Me.lblRib.Location = New System.Drawing.Point(158, 25)
        Me.lblRib.Name = "lblRib"
        Me.lblRib.Size = New System.Drawing.Size(508, 12)
        Me.lblRib.StylePriority.UseBackColor = False
        Me.lblRib.StylePriority.UseTextAlignment = False
        Me.lblRib.Text = "Rib"
        Me.lblRib.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text8
        '
        Me.Text8.BackColor = System.Drawing.Color.Transparent
        Me.Text8.BorderColor = System.Drawing.Color.Black
        Me.Text8.CanGrow = False
        Me.Text8.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text8.ForeColor = System.Drawing.Color.Black
        Me.Text8.Location = New System.Drawing.Point(8, 25)
        Me.Text8.Name = "Text8"
        Me.Text8.Size = New System.Drawing.Size(117, 13)
        Me.Text8.StylePriority.UseBackColor = False
        Me.Text8.StylePriority.UseTextAlignment = False
        Me.Text8.Text = "RIB :"
        Me.Text8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text29
        '
        Me.Text29.BackColor = System.Drawing.Color.Transparent
        Me.Text29.BorderColor = System.Drawing.Color.Black
        Me.Text29.CanGrow = False
        Me.Text29.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text29.ForeColor = System.Drawing.Color.Black
        Me.Text29.Location = New System.Drawing.Point(8, 8)
        Me.Text29.Name = "Text29"
        Me.Text29.Size = New System.Drawing.Size(117, 13)
        Me.Text29.StylePriority.UseBackColor = False
        Me.Text29.StylePriority.UseTextAlignment = False
        Me.Text29.Text = "Domiciliation :"
        Me.Text29.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeaderFax
        '
        Me.GroupHeaderFax.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblFaxContact})
        Me.GroupHeaderFax.Height = 16
        Me.GroupHeaderFax.Level = 2
        Me.GroupHeaderFax.Name = "GroupHeaderFax"
        Me.GroupHeaderFax.RepeatEveryPage = True
        '
        'lblFaxContact
        '
        Me.lblFaxContact.BackColor = System.Drawing.Color.Transparent
        Me.lblFaxContact.BorderColor = System.Drawing.Color.Black
        Me.lblFaxContact.CanGrow = False
        Me.lblFaxContact.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblFaxContact.ForeColor = System.Drawing.Color.Black
        Me.lblFaxContact.Location = New System.Drawing.Point(158, 0)
        Me.lblFaxContact.Name = "lblFaxContact"
        Me.lblFaxContact.Size = New System.Drawing.Size(508, 12)
        Me.lblFaxContact.StylePriority.UseBackColor = False
        Me.lblFaxContact.StylePriority.UseTextAlignment = False
        Me.lblFaxContact.Text = "Fax : strFaxContact"
        Me.lblFaxContact.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblContact
        '
        Me.lblContact.BackColor = System.Drawing.Color.Transparent
        Me.lblContact.BorderColor = System.Drawing.Color.Black
        Me.lblContact.CanGrow = False
        Me.lblContact.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblContact.ForeColor = System.Drawing.Color.Black
        Me.lblContact.Location = New System.Drawing.Point(158, 0)
        Me.lblContact.Name = "lblContact"
        Me.lblContact.Size = New System.Drawing.Size(508, 12)
        Me.lblContact.StylePriority.UseBackColor = False
        Me.lblContact.StylePriority.UseTextAlignment = False
        Me.lblContact.Text = "Contact :  str_Contact"
        Me.lblContact.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblNomSoc
        '
        Me.lblNomSoc.BackColor = System.Drawing.Color.Transparent
        Me.lblNomSoc.BorderColor = System.Drawing.Color.Black
        Me.lblNomSoc.CanGrow = False
        Me.lblNomSoc.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblNomSoc.ForeColor = System.Drawing.Color.Black
        Me.lblNomSoc.Location = New System.Drawing.Point(158, 0)
        Me.lblNomSoc.Name = "lblNomSoc"
        Me.lblNomSoc.Size = New System.Drawing.Size(508, 12)
        Me.lblNomSoc.StylePriority.UseBackColor = False
        Me.lblNomSoc.StylePriority.UseTextAlignment = False
        Me.lblNomSoc.Text = "NomSoc"
        Me.lblNomSoc.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text28
        '
        Me.Text28.BackColor = System.Drawing.Color.Transparent
        Me.Text28.BorderColor = System.Drawing.Color.Black
        Me.Text28.CanGrow = False
        Me.Text28.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text28.ForeColor = System.Drawing.Color.Black
        Me.Text28.Location = New System.Drawing.Point(8, 0)
        Me.Text28.Name = "Text28"
        Me.Text28.Size = New System.Drawing.Size(117, 12)
        Me.Text28.StylePriority.UseBackColor = False
        Me.Text28.StylePriority.UseTextAlignment = False
        Me.Text28.Text = "Remettant/Tireur :"
        Me.Text28.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeaderTelContact
        '
        Me.GroupHeaderTelContact.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTelContact})
        Me.GroupHeaderTelContact.Height = 18
        Me.GroupHeaderTelContact.Level = 2
        Me.GroupHeaderTelContact.Name = "GroupHeaderTelContact"
        Me.GroupHeaderTelContact.RepeatEveryPage = True
        '
        'lblTelContact
        '
        Me.lblTelContact.BackColor = System.Drawing.Color.Transparent
        Me.lblTelContact.BorderColor = System.Drawing.Color.Black
        Me.lblTelContact.CanGrow = False
        Me.lblTelContact.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblTelContact.ForeColor = System.Drawing.Color.Black
        Me.lblTelContact.Location = New System.Drawing.Point(158, 0)
        Me.lblTelContact.Name = "lblTelContact"
        Me.lblTelContact.Size = New System.Drawing.Size(508, 12)
        Me.lblTelContact.StylePriority.UseBackColor = False
        Me.lblTelContact.StylePriority.UseTextAlignment = False
        Me.lblTelContact.Text = "Tél. : strTelContact"
        Me.lblTelContact.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrCrossBandBox1
        '
        Me.XrCrossBandBox1.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox1.BorderWidth = 1
        Me.XrCrossBandBox1.EndBand = Me.GroupHeaderEntetes
        Me.XrCrossBandBox1.EndPoint = New System.Drawing.Point(0, 40)
        Me.XrCrossBandBox1.Name = "XrCrossBandBox1"
        Me.XrCrossBandBox1.StartBand = Me.GroupHeaderEntetes
        Me.XrCrossBandBox1.StartPoint = New System.Drawing.Point(0, 1)
        Me.XrCrossBandBox1.Width = 667
        '
        'DetailReportSautDePage
        '
        Me.DetailReportSautDePage.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailSautDePage})
        Me.DetailReportSautDePage.Level = 1
        Me.DetailReportSautDePage.Name = "DetailReportSautDePage"
        '
        'DetailSautDePage
        '
        Me.DetailSautDePage.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrPageBreak1})
        Me.DetailSautDePage.Height = 2
        Me.DetailSautDePage.Name = "DetailSautDePage"
        '
        'XrPageBreak1
        '
        Me.XrPageBreak1.Location = New System.Drawing.Point(0, 0)
        Me.XrPageBreak1.Name = "XrPageBreak1"
        '
        'lblMontantTotalActeCession
        '
        Me.lblMontantTotalActeCession.BackColor = System.Drawing.Color.Transparent
        Me.lblMontantTotalActeCession.BorderColor = System.Drawing.Color.Black
        Me.lblMontantTotalActeCession.CanGrow = False
        Me.lblMontantTotalActeCession.Font = New System.Drawing.Font("Arial", 11.0!)
        Me.lblMontantTotalActeCession.ForeColor = System.Drawing.Color.Black
        Me.lblMontantTotalActeCession.Location = New System.Drawing.Point(434, 642)
        Me.lblMontantTotalActeCession.Name = "lblMontantTotalActeCession"
        Me.lblMontantTotalActeCession.Size = New System.Drawing.Size(232, 25)
        Me.lblMontantTotalActeCession.StylePriority.UseBackColor = False
        Me.lblMontantTotalActeCession.StylePriority.UseTextAlignment = False
        Me.lblMontantTotalActeCession.Text = "MontantTotal"
        Me.lblMontantTotalActeCession.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'Text44
        '
        Me.Text44.BackColor = System.Drawing.Color.Transparent
        Me.Text44.BorderColor = System.Drawing.Color.Black
        Me.Text44.CanGrow = False
        Me.Text44.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.Text44.ForeColor = System.Drawing.Color.Black
        Me.Text44.Location = New System.Drawing.Point(8, 167)
        Me.Text44.Name = "Text44"
        Me.Text44.Size = New System.Drawing.Size(658, 25)
        Me.Text44.StylePriority.UseBackColor = False
        Me.Text44.StylePriority.UseTextAlignment = False
        Me.Text44.Text = "Cédant (ci-après dénommé le client)"
        Me.Text44.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text41
        '
        Me.Text41.BackColor = System.Drawing.Color.Transparent
        Me.Text41.BorderColor = System.Drawing.Color.Black
        Me.Text41.CanGrow = False
        Me.Text41.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.Text41.ForeColor = System.Drawing.Color.Black
        Me.Text41.Location = New System.Drawing.Point(8, 67)
        Me.Text41.Name = "Text41"
        Me.Text41.Size = New System.Drawing.Size(658, 25)
        Me.Text41.StylePriority.UseBackColor = False
        Me.Text41.StylePriority.UseTextAlignment = False
        Me.Text41.Text = "Etablissement cessionnaire (ci-après dénommé la banque)"
        Me.Text41.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDos_Banque
        '
        Me.lblDos_Banque.BackColor = System.Drawing.Color.Transparent
        Me.lblDos_Banque.BorderColor = System.Drawing.Color.Black
        Me.lblDos_Banque.CanGrow = False
        Me.lblDos_Banque.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblDos_Banque.ForeColor = System.Drawing.Color.Black
        Me.lblDos_Banque.Location = New System.Drawing.Point(8, 92)
        Me.lblDos_Banque.Name = "lblDos_Banque"
        Me.lblDos_Banque.Size = New System.Drawing.Size(658, 17)
        Me.lblDos_Banque.StylePriority.UseBackColor = False
        Me.lblDos_Banque.StylePriority.UseTextAlignment = False
        Me.lblDos_Banque.Text = "Dos_Banque"
        Me.lblDos_Banque.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text52
        '
        Me.Text52.BackColor = System.Drawing.Color.Transparent
        Me.Text52.BorderColor = System.Drawing.Color.Black
        Me.Text52.CanGrow = False
        Me.Text52.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text52.ForeColor = System.Drawing.Color.Black
        Me.Text52.Location = New System.Drawing.Point(8, 459)
        Me.Text52.Name = "Text52"
        Me.Text52.Size = New System.Drawing.Size(325, 17)
        Me.Text52.StylePriority.UseBackColor = False
        Me.Text52.StylePriority.UseTextAlignment = False
        Me.Text52.Text = "Agence comptable : ............................................................"
        Me.Text52.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text49
        '
        Me.Text49.BackColor = System.Drawing.Color.Transparent
        Me.Text49.BorderColor = System.Drawing.Color.Black
        Me.Text49.CanGrow = False
        Me.Text49.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text49.ForeColor = System.Drawing.Color.Black
        Me.Text49.Location = New System.Drawing.Point(8, 425)
        Me.Text49.Name = "Text49"
        Me.Text49.Size = New System.Drawing.Size(658, 17)
        Me.Text49.StylePriority.UseBackColor = False
        Me.Text49.StylePriority.UseTextAlignment = False
        Me.Text49.Text = "Nature : LCR télétransmise(s)"
        Me.Text49.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblTypeRemiseActeCession
        '
        Me.lblTypeRemiseActeCession.BackColor = System.Drawing.Color.Transparent
        Me.lblTypeRemiseActeCession.BorderColor = System.Drawing.Color.Black
        Me.lblTypeRemiseActeCession.CanGrow = False
        Me.lblTypeRemiseActeCession.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblTypeRemiseActeCession.ForeColor = System.Drawing.Color.Black
        Me.lblTypeRemiseActeCession.Location = New System.Drawing.Point(8, 442)
        Me.lblTypeRemiseActeCession.Name = "lblTypeRemiseActeCession"
        Me.lblTypeRemiseActeCession.Size = New System.Drawing.Size(658, 17)
        Me.lblTypeRemiseActeCession.StylePriority.UseBackColor = False
        Me.lblTypeRemiseActeCession.StylePriority.UseTextAlignment = False
        Me.lblTypeRemiseActeCession.Text = "Type de remise : strTypeRemise"
        Me.lblTypeRemiseActeCession.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text58
        '
        Me.Text58.BackColor = System.Drawing.Color.Transparent
        Me.Text58.BorderColor = System.Drawing.Color.Black
        Me.Text58.CanGrow = False
        Me.Text58.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text58.ForeColor = System.Drawing.Color.Black
        Me.Text58.Location = New System.Drawing.Point(267, 617)
        Me.Text58.Name = "Text58"
        Me.Text58.Size = New System.Drawing.Size(167, 17)
        Me.Text58.StylePriority.UseBackColor = False
        Me.Text58.StylePriority.UseTextAlignment = False
        Me.Text58.Text = "Nombre de créances cédées :"
        Me.Text58.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'Text30
        '
        Me.Text30.BackColor = System.Drawing.Color.Transparent
        Me.Text30.BorderColor = System.Drawing.Color.Black
        Me.Text30.CanGrow = False
        Me.Text30.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text30.ForeColor = System.Drawing.Color.Black
        Me.Text30.Location = New System.Drawing.Point(333, 459)
        Me.Text30.Name = "Text30"
        Me.Text30.Size = New System.Drawing.Size(333, 17)
        Me.Text30.StylePriority.UseBackColor = False
        Me.Text30.StylePriority.UseTextAlignment = False
        Me.Text30.Text = "Date de cession : ..................................................................."
        Me.Text30.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text48
        '
        Me.Text48.BackColor = System.Drawing.Color.Transparent
        Me.Text48.BorderColor = System.Drawing.Color.Black
        Me.Text48.CanGrow = False
        Me.Text48.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.Text48.ForeColor = System.Drawing.Color.Black
        Me.Text48.Location = New System.Drawing.Point(8, 400)
        Me.Text48.Name = "Text48"
        Me.Text48.Size = New System.Drawing.Size(658, 25)
        Me.Text48.StylePriority.UseBackColor = False
        Me.Text48.StylePriority.UseTextAlignment = False
        Me.Text48.Text = "Partie réservée à la banque"
        Me.Text48.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblAdresse
        '
        Me.lblAdresse.BackColor = System.Drawing.Color.Transparent
        Me.lblAdresse.BorderColor = System.Drawing.Color.Black
        Me.lblAdresse.CanGrow = False
        Me.lblAdresse.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblAdresse.ForeColor = System.Drawing.Color.Black
        Me.lblAdresse.Location = New System.Drawing.Point(75, 209)
        Me.lblAdresse.Multiline = True
        Me.lblAdresse.Name = "lblAdresse"
        Me.lblAdresse.Size = New System.Drawing.Size(591, 50)
        Me.lblAdresse.StylePriority.UseBackColor = False
        Me.lblAdresse.StylePriority.UseTextAlignment = False
        Me.lblAdresse.Text = "Untranslated"
        Me.lblAdresse.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text55
        '
        Me.Text55.BackColor = System.Drawing.Color.Transparent
        Me.Text55.BorderColor = System.Drawing.Color.Black
        Me.Text55.CanGrow = False
        Me.Text55.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text55.ForeColor = System.Drawing.Color.Black
        Me.Text55.Location = New System.Drawing.Point(267, 500)
        Me.Text55.Name = "Text55"
        Me.Text55.Size = New System.Drawing.Size(397, 67)
        Me.Text55.StylePriority.UseBackColor = False
        Me.Text55.StylePriority.UseTextAlignment = False
        Me.Text55.Text = resources.GetString("Text55.Text")
        Me.Text55.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleJustify
        '
        'lblFormuleLegale
        '
        Me.lblFormuleLegale.BackColor = System.Drawing.Color.Transparent
        Me.lblFormuleLegale.BorderColor = System.Drawing.Color.Black
        Me.lblFormuleLegale.CanGrow = False
        Me.lblFormuleLegale.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblFormuleLegale.ForeColor = System.Drawing.Color.Black
        Me.lblFormuleLegale.Location = New System.Drawing.Point(8, 308)
        Me.lblFormuleLegale.Name = "lblFormuleLegale"
        Me.lblFormuleLegale.Size = New System.Drawing.Size(650, 67)
        Me.lblFormuleLegale.StylePriority.UseBackColor = False
        Me.lblFormuleLegale.StylePriority.UseTextAlignment = False
        Me.lblFormuleLegale.Text = resources.GetString("lblFormuleLegale.Text")
        Me.lblFormuleLegale.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleJustify
        '
        'lblNom_Soc
        '
        Me.lblNom_Soc.BackColor = System.Drawing.Color.Transparent
        Me.lblNom_Soc.BorderColor = System.Drawing.Color.Black
        Me.lblNom_Soc.CanGrow = False
        Me.lblNom_Soc.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblNom_Soc.ForeColor = System.Drawing.Color.Black
        Me.lblNom_Soc.Location = New System.Drawing.Point(8, 192)
        Me.lblNom_Soc.Name = "lblNom_Soc"
        Me.lblNom_Soc.Size = New System.Drawing.Size(658, 17)
        Me.lblNom_Soc.StylePriority.UseBackColor = False
        Me.lblNom_Soc.StylePriority.UseTextAlignment = False
        Me.lblNom_Soc.Text = "Raison sociale : strNom_Soc"
        Me.lblNom_Soc.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text56
        '
        Me.Text56.BackColor = System.Drawing.Color.Transparent
        Me.Text56.BorderColor = System.Drawing.Color.Black
        Me.Text56.CanGrow = False
        Me.Text56.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text56.ForeColor = System.Drawing.Color.Black
        Me.Text56.Location = New System.Drawing.Point(8, 575)
        Me.Text56.Name = "Text56"
        Me.Text56.Size = New System.Drawing.Size(258, 17)
        Me.Text56.StylePriority.UseBackColor = False
        Me.Text56.StylePriority.UseTextAlignment = False
        Me.Text56.Text = "Signature et cachet du client :"
        Me.Text56.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblNombreTotalActeCession
        '
        Me.lblNombreTotalActeCession.BackColor = System.Drawing.Color.Transparent
        Me.lblNombreTotalActeCession.BorderColor = System.Drawing.Color.Black
        Me.lblNombreTotalActeCession.CanGrow = False
        Me.lblNombreTotalActeCession.Font = New System.Drawing.Font("Arial", 11.0!)
        Me.lblNombreTotalActeCession.ForeColor = System.Drawing.Color.Black
        Me.lblNombreTotalActeCession.Location = New System.Drawing.Point(267, 642)
        Me.lblNombreTotalActeCession.Name = "lblNombreTotalActeCession"
        Me.lblNombreTotalActeCession.Size = New System.Drawing.Size(167, 25)
        Me.lblNombreTotalActeCession.StylePriority.UseBackColor = False
        Me.lblNombreTotalActeCession.StylePriority.UseTextAlignment = False
        Me.lblNombreTotalActeCession.Text = "NombreTotal"
        Me.lblNombreTotalActeCession.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'Text46
        '
        Me.Text46.BackColor = System.Drawing.Color.Transparent
        Me.Text46.BorderColor = System.Drawing.Color.Black
        Me.Text46.CanGrow = False
        Me.Text46.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text46.ForeColor = System.Drawing.Color.Black
        Me.Text46.Location = New System.Drawing.Point(8, 209)
        Me.Text46.Name = "Text46"
        Me.Text46.Size = New System.Drawing.Size(67, 50)
        Me.Text46.StylePriority.UseBackColor = False
        Me.Text46.StylePriority.UseTextAlignment = False
        Me.Text46.Text = "Adresse :"
        Me.Text46.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblAgenceActeCession
        '
        Me.lblAgenceActeCession.BackColor = System.Drawing.Color.Transparent
        Me.lblAgenceActeCession.BorderColor = System.Drawing.Color.Black
        Me.lblAgenceActeCession.CanGrow = False
        Me.lblAgenceActeCession.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblAgenceActeCession.ForeColor = System.Drawing.Color.Black
        Me.lblAgenceActeCession.Location = New System.Drawing.Point(8, 126)
        Me.lblAgenceActeCession.Name = "lblAgenceActeCession"
        Me.lblAgenceActeCession.Size = New System.Drawing.Size(658, 17)
        Me.lblAgenceActeCession.StylePriority.UseBackColor = False
        Me.lblAgenceActeCession.StylePriority.UseTextAlignment = False
        Me.lblAgenceActeCession.Text = "Domiciliée en son agence de strAgence"
        Me.lblAgenceActeCession.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblRibCessionCreance
        '
        Me.lblRibCessionCreance.BackColor = System.Drawing.Color.Transparent
        Me.lblRibCessionCreance.BorderColor = System.Drawing.Color.Black
        Me.lblRibCessionCreance.CanGrow = False
        Me.lblRibCessionCreance.Font = New System.Drawing.Font("Arial", 11.0!)
        Me.lblRibCessionCreance.ForeColor = System.Drawing.Color.Black
        Me.lblRibCessionCreance.Location = New System.Drawing.Point(8, 259)
        Me.lblRibCessionCreance.Name = "lblRibCessionCreance"
        Me.lblRibCessionCreance.Size = New System.Drawing.Size(658, 25)
        Me.lblRibCessionCreance.StylePriority.UseBackColor = False
        Me.lblRibCessionCreance.StylePriority.UseTextAlignment = False
        Me.lblRibCessionCreance.Text = "Numéro de compte à créditer : strRib"
        Me.lblRibCessionCreance.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDos_Siege
        '
        Me.lblDos_Siege.BackColor = System.Drawing.Color.Transparent
        Me.lblDos_Siege.BorderColor = System.Drawing.Color.Black
        Me.lblDos_Siege.CanGrow = False
        Me.lblDos_Siege.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblDos_Siege.ForeColor = System.Drawing.Color.Black
        Me.lblDos_Siege.Location = New System.Drawing.Point(8, 109)
        Me.lblDos_Siege.Name = "lblDos_Siege"
        Me.lblDos_Siege.Size = New System.Drawing.Size(658, 17)
        Me.lblDos_Siege.StylePriority.UseBackColor = False
        Me.lblDos_Siege.StylePriority.UseTextAlignment = False
        Me.lblDos_Siege.Text = "Société dont le siège social est à strDos_Siege"
        Me.lblDos_Siege.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text54
        '
        Me.Text54.BackColor = System.Drawing.Color.Transparent
        Me.Text54.BorderColor = System.Drawing.Color.Black
        Me.Text54.CanGrow = False
        Me.Text54.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.Text54.ForeColor = System.Drawing.Color.Black
        Me.Text54.Location = New System.Drawing.Point(8, 500)
        Me.Text54.Name = "Text54"
        Me.Text54.Size = New System.Drawing.Size(258, 25)
        Me.Text54.StylePriority.UseBackColor = False
        Me.Text54.StylePriority.UseTextAlignment = False
        Me.Text54.Text = "Partie réservée au client"
        Me.Text54.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text59
        '
        Me.Text59.BackColor = System.Drawing.Color.Transparent
        Me.Text59.BorderColor = System.Drawing.Color.Black
        Me.Text59.CanGrow = False
        Me.Text59.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text59.ForeColor = System.Drawing.Color.Black
        Me.Text59.Location = New System.Drawing.Point(434, 617)
        Me.Text59.Name = "Text59"
        Me.Text59.Size = New System.Drawing.Size(232, 17)
        Me.Text59.StylePriority.UseBackColor = False
        Me.Text59.StylePriority.UseTextAlignment = False
        Me.Text59.Text = "Montant cédé (EUR) :"
        Me.Text59.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'Text5
        '
        Me.Text5.BackColor = System.Drawing.Color.LightGray
        Me.Text5.BorderColor = System.Drawing.Color.Black
        Me.Text5.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                        Or DevExpress.XtraPrinting.BorderSide.Right) _
                        Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.Text5.CanGrow = False
        Me.Text5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Text5.ForeColor = System.Drawing.Color.Black
        Me.Text5.Location = New System.Drawing.Point(0, 17)
        Me.Text5.Name = "Text5"
        Me.Text5.Size = New System.Drawing.Size(667, 33)
        Me.Text5.StylePriority.UseBackColor = False
        Me.Text5.StylePriority.UseBorders = False
        Me.Text5.StylePriority.UseTextAlignment = False
        Me.Text5.Text = "Acte de cession de créances professionnelles en EUR"
        Me.Text5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrCrossBandBox7
        '
        Me.XrCrossBandBox7.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox7.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                        Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrCrossBandBox7.BorderWidth = 1
        Me.XrCrossBandBox7.EndBand = Me.DetailListe
        Me.XrCrossBandBox7.EndPoint = New System.Drawing.Point(0, 92)
        Me.XrCrossBandBox7.Name = "XrCrossBandBox7"
        Me.XrCrossBandBox7.StartBand = Me.GroupHeaderEntetes
        Me.XrCrossBandBox7.StartPoint = New System.Drawing.Point(0, 50)
        Me.XrCrossBandBox7.Width = 667
        '
        'GroupFooter
        '
        Me.GroupFooter.Height = 16
        Me.GroupFooter.KeepTogether = True
        Me.GroupFooter.Name = "GroupFooter"
        Me.GroupFooter.RepeatEveryPage = True
        '
        'XrCrossBandBox6
        '
        Me.XrCrossBandBox6.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox6.BorderWidth = 1
        Me.XrCrossBandBox6.EndBand = Me.DetailCreance
        Me.XrCrossBandBox6.EndPoint = New System.Drawing.Point(0, 675)
        Me.XrCrossBandBox6.Name = "XrCrossBandBox6"
        Me.XrCrossBandBox6.StartBand = Me.DetailCreance
        Me.XrCrossBandBox6.StartPoint = New System.Drawing.Point(0, 492)
        Me.XrCrossBandBox6.Width = 667
        '
        'DetailCreance
        '
        Me.DetailCreance.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblMontantTotalActeCession, Me.Text44, Me.Text41, Me.lblDos_Banque, Me.Text52, Me.Text49, Me.lblTypeRemiseActeCession, Me.Text58, Me.Text30, Me.Text48, Me.lblAdresse, Me.Text55, Me.lblFormuleLegale, Me.lblNom_Soc, Me.Text56, Me.lblNombreTotalActeCession, Me.Text46, Me.lblAgenceActeCession, Me.lblRibCessionCreance, Me.lblDos_Siege, Me.Text54, Me.Text59, Me.XrPageBreak2, Me.Text5})
        Me.DetailCreance.Height = 694
        Me.DetailCreance.KeepTogether = True
        Me.DetailCreance.Name = "DetailCreance"
        '
        'XrCrossBandBox5
        '
        Me.XrCrossBandBox5.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox5.BorderWidth = 1
        Me.XrCrossBandBox5.EndBand = Me.DetailCreance
        Me.XrCrossBandBox5.EndPoint = New System.Drawing.Point(0, 482)
        Me.XrCrossBandBox5.Name = "XrCrossBandBox5"
        Me.XrCrossBandBox5.StartBand = Me.DetailCreance
        Me.XrCrossBandBox5.StartPoint = New System.Drawing.Point(0, 392)
        Me.XrCrossBandBox5.Width = 667
        '
        'XrCrossBandBox4
        '
        Me.XrCrossBandBox4.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox4.BorderWidth = 1
        Me.XrCrossBandBox4.EndBand = Me.DetailCreance
        Me.XrCrossBandBox4.EndPoint = New System.Drawing.Point(0, 383)
        Me.XrCrossBandBox4.Name = "XrCrossBandBox4"
        Me.XrCrossBandBox4.StartBand = Me.DetailCreance
        Me.XrCrossBandBox4.StartPoint = New System.Drawing.Point(0, 300)
        Me.XrCrossBandBox4.Width = 667
        '
        'XrCrossBandBox3
        '
        Me.XrCrossBandBox3.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox3.BorderWidth = 1
        Me.XrCrossBandBox3.EndBand = Me.DetailCreance
        Me.XrCrossBandBox3.EndPoint = New System.Drawing.Point(0, 293)
        Me.XrCrossBandBox3.Name = "XrCrossBandBox3"
        Me.XrCrossBandBox3.StartBand = Me.DetailCreance
        Me.XrCrossBandBox3.StartPoint = New System.Drawing.Point(0, 158)
        Me.XrCrossBandBox3.Width = 667
        '
        'XrCrossBandBox2
        '
        Me.XrCrossBandBox2.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox2.BorderWidth = 1
        Me.XrCrossBandBox2.EndBand = Me.DetailCreance
        Me.XrCrossBandBox2.EndPoint = New System.Drawing.Point(0, 150)
        Me.XrCrossBandBox2.Name = "XrCrossBandBox2"
        Me.XrCrossBandBox2.StartBand = Me.DetailCreance
        Me.XrCrossBandBox2.StartPoint = New System.Drawing.Point(0, 58)
        Me.XrCrossBandBox2.Width = 667
        '
        'XrCrossBandBox9
        '
        Me.XrCrossBandBox9.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox9.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Bottom) _
                        Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrCrossBandBox9.BorderWidth = 1
        Me.XrCrossBandBox9.EndBand = Me.GroupFooter
        Me.XrCrossBandBox9.EndPoint = New System.Drawing.Point(0, 8)
        Me.XrCrossBandBox9.Name = "XrCrossBandBox9"
        Me.XrCrossBandBox9.StartBand = Me.GroupFooter
        Me.XrCrossBandBox9.StartPoint = New System.Drawing.Point(0, 0)
        Me.XrCrossBandBox9.Width = 667
        '
        'DetailReport
        '
        Me.DetailReport.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailCreance})
        Me.DetailReport.Level = 2
        Me.DetailReport.Name = "DetailReport"
        '
        'GroupHeaderRemettant
        '
        Me.GroupHeaderRemettant.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text28, Me.lblNomSoc})
        Me.GroupHeaderRemettant.Height = 19
        Me.GroupHeaderRemettant.Level = 4
        Me.GroupHeaderRemettant.Name = "GroupHeaderRemettant"
        Me.GroupHeaderRemettant.RepeatEveryPage = True
        '
        'GroupHeaderContact
        '
        Me.GroupHeaderContact.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblContact})
        Me.GroupHeaderContact.Height = 16
        Me.GroupHeaderContact.Level = 3
        Me.GroupHeaderContact.Name = "GroupHeaderContact"
        '
        'XR_PORT_BordereauRemise
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.GroupHeaderTitre, Me.PageHeader, Me.PageFooter, Me.GroupHeaderEntetes, Me.DetailReportListe, Me.GroupHeaderDomiciliation, Me.GroupHeaderFax, Me.GroupHeaderTelContact, Me.DetailReportSautDePage, Me.GroupFooter, Me.DetailReport, Me.GroupHeaderRemettant, Me.GroupHeaderContact})
        Me.CrossBandControls.AddRange(New DevExpress.XtraReports.UI.XRCrossBandControl() {Me.XrCrossBandBox1, Me.XrCrossBandBox7, Me.XrCrossBandBox6, Me.XrCrossBandBox5, Me.XrCrossBandBox4, Me.XrCrossBandBox3, Me.XrCrossBandBox2, Me.XrCrossBandBox9})
        Me.Margins = New System.Drawing.Printing.Margins(80, 80, 80, 40)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Version = "9.2"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
End Class
