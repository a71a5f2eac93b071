<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XR_PORT_RisqueClient
    Inherits DevExpress.XtraReports.UI.XtraReport

    'Component remplace la méthode Dispose pour nettoyer la liste des composants.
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
        Me.lblCodeClient_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblRefTire_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblMontant_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblMontant = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCodeClient = New DevExpress.XtraReports.UI.XRLabel
        Me.lblNom = New DevExpress.XtraReports.UI.XRLabel
        Me.lblRefTire = New DevExpress.XtraReports.UI.XRLabel
        Me.lblTendance = New DevExpress.XtraReports.UI.XRLabel
        Me.Box5 = New DevExpress.XtraReports.UI.XRControl
        Me.GroupHeaderTri = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.lblTri_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeaderTousLesClientsTitre = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.lblSociete_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblTitre = New DevExpress.XtraReports.UI.XRLabel
        Me.Box2 = New DevExpress.XtraReports.UI.XRControl
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
        Me.lblSev2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblPrctEncours = New DevExpress.XtraReports.UI.XRLabel
        Me.lblScore = New DevExpress.XtraReports.UI.XRLabel
        Me.DetailReport = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailClient = New DevExpress.XtraReports.UI.DetailBand
        Me.lblNom_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblPrctEncours_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.picBoxTendance = New DevExpress.XtraReports.UI.XRPictureBox
        Me.lblScore_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupFooter = New DevExpress.XtraReports.UI.GroupFooterBand
        Me.GroupHeaderInfos = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.lblRisque = New DevExpress.XtraReports.UI.XRLabel
        Me.lblEncours = New DevExpress.XtraReports.UI.XRLabel
        Me.lblNonNotes = New DevExpress.XtraReports.UI.XRLabel
        Me.lblRisque_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblNonNotes_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblEncours_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeaderEntete = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.XrCrossBandBox = New DevExpress.XtraReports.UI.XRCrossBandBox
        DirectCast(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.BackColor = System.Drawing.Color.Transparent
        Me.Detail.Height = 0
        Me.Detail.KeepTogether = True
        Me.Detail.Name = "Detail"
        Me.Detail.StylePriority.UseBackColor = False
        '
        'lblCodeClient_Value
        '
        Me.lblCodeClient_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblCodeClient_Value.BorderColor = System.Drawing.Color.Black
        Me.lblCodeClient_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblCodeClient_Value.ForeColor = System.Drawing.Color.Black
        Me.lblCodeClient_Value.Location = New System.Drawing.Point(8, 8)
        Me.lblCodeClient_Value.Name = "lblCodeClient_Value"
        Me.lblCodeClient_Value.Size = New System.Drawing.Size(133, 17)
        Me.lblCodeClient_Value.StylePriority.UseBackColor = False
        Me.lblCodeClient_Value.StylePriority.UseTextAlignment = False
        Me.lblCodeClient_Value.Text = "CODE CLIENT"
        Me.lblCodeClient_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblRefTire_Value
        '
        Me.lblRefTire_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblRefTire_Value.BorderColor = System.Drawing.Color.Black
        Me.lblRefTire_Value.CanGrow = False
        Me.lblRefTire_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblRefTire_Value.ForeColor = System.Drawing.Color.Black
        Me.lblRefTire_Value.Location = New System.Drawing.Point(492, 8)
        Me.lblRefTire_Value.Name = "lblRefTire_Value"
        Me.lblRefTire_Value.Size = New System.Drawing.Size(117, 17)
        Me.lblRefTire_Value.StylePriority.UseBackColor = False
        Me.lblRefTire_Value.StylePriority.UseTextAlignment = False
        Me.lblRefTire_Value.Text = "REF_TIRE"
        Me.lblRefTire_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblMontant_Value
        '
        Me.lblMontant_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblMontant_Value.BorderColor = System.Drawing.Color.Black
        Me.lblMontant_Value.CanGrow = False
        Me.lblMontant_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblMontant_Value.ForeColor = System.Drawing.Color.Black
        Me.lblMontant_Value.Location = New System.Drawing.Point(350, 8)
        Me.lblMontant_Value.Name = "lblMontant_Value"
        Me.lblMontant_Value.Size = New System.Drawing.Size(133, 17)
        Me.lblMontant_Value.StylePriority.UseBackColor = False
        Me.lblMontant_Value.StylePriority.UseTextAlignment = False
        Me.lblMontant_Value.Text = "EFF_MONTANT"
        Me.lblMontant_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblMontant
        '
        Me.lblMontant.BackColor = System.Drawing.Color.Transparent
        Me.lblMontant.BorderColor = System.Drawing.Color.Black
        Me.lblMontant.CanGrow = False
        Me.lblMontant.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblMontant.ForeColor = System.Drawing.Color.Black
        Me.lblMontant.Location = New System.Drawing.Point(350, 8)
        Me.lblMontant.Name = "lblMontant"
        Me.lblMontant.Size = New System.Drawing.Size(133, 17)
        Me.lblMontant.StylePriority.UseBackColor = False
        Me.lblMontant.StylePriority.UseTextAlignment = False
        Me.lblMontant.Text = "Montant de l'encours"
        Me.lblMontant.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblCodeClient
        '
        Me.lblCodeClient.BackColor = System.Drawing.Color.Transparent
        Me.lblCodeClient.BorderColor = System.Drawing.Color.Black
        Me.lblCodeClient.CanGrow = False
        Me.lblCodeClient.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblCodeClient.ForeColor = System.Drawing.Color.Black
        Me.lblCodeClient.Location = New System.Drawing.Point(8, 8)
        Me.lblCodeClient.Name = "lblCodeClient"
        Me.lblCodeClient.Size = New System.Drawing.Size(133, 17)
        Me.lblCodeClient.StylePriority.UseBackColor = False
        Me.lblCodeClient.StylePriority.UseTextAlignment = False
        Me.lblCodeClient.Text = "Code client"
        Me.lblCodeClient.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblNom
        '
        Me.lblNom.BackColor = System.Drawing.Color.Transparent
        Me.lblNom.BorderColor = System.Drawing.Color.Black
        Me.lblNom.CanGrow = False
        Me.lblNom.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblNom.ForeColor = System.Drawing.Color.Black
        Me.lblNom.Location = New System.Drawing.Point(150, 8)
        Me.lblNom.Name = "lblNom"
        Me.lblNom.Size = New System.Drawing.Size(117, 17)
        Me.lblNom.StylePriority.UseBackColor = False
        Me.lblNom.StylePriority.UseTextAlignment = False
        Me.lblNom.Text = "Nom"
        Me.lblNom.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblRefTire
        '
        Me.lblRefTire.BackColor = System.Drawing.Color.Transparent
        Me.lblRefTire.BorderColor = System.Drawing.Color.Black
        Me.lblRefTire.CanGrow = False
        Me.lblRefTire.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblRefTire.ForeColor = System.Drawing.Color.Black
        Me.lblRefTire.Location = New System.Drawing.Point(492, 8)
        Me.lblRefTire.Name = "lblRefTire"
        Me.lblRefTire.Size = New System.Drawing.Size(117, 17)
        Me.lblRefTire.StylePriority.UseBackColor = False
        Me.lblRefTire.StylePriority.UseTextAlignment = False
        Me.lblRefTire.Text = "Référence Tiré"
        Me.lblRefTire.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblTendance
        '
        Me.lblTendance.BackColor = System.Drawing.Color.Transparent
        Me.lblTendance.BorderColor = System.Drawing.Color.Black
        Me.lblTendance.CanGrow = False
        Me.lblTendance.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblTendance.ForeColor = System.Drawing.Color.Black
        Me.lblTendance.Location = New System.Drawing.Point(617, 8)
        Me.lblTendance.Name = "lblTendance"
        Me.lblTendance.Size = New System.Drawing.Size(58, 17)
        Me.lblTendance.StylePriority.UseBackColor = False
        Me.lblTendance.StylePriority.UseTextAlignment = False
        Me.lblTendance.Text = "Tendance"
        Me.lblTendance.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Box5
        '
        Me.Box5.BackColor = System.Drawing.Color.Transparent
        Me.Box5.BorderColor = System.Drawing.Color.Black
        Me.Box5.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Box5.Location = New System.Drawing.Point(0, 8)
        Me.Box5.Name = "Box5"
        Me.Box5.Size = New System.Drawing.Size(767, 17)
        Me.Box5.StylePriority.UseBackColor = False
        Me.Box5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeaderTri
        '
        Me.GroupHeaderTri.BackColor = System.Drawing.Color.Transparent
        Me.GroupHeaderTri.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTri_Value})
        Me.GroupHeaderTri.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("Group1", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.GroupHeaderTri.Height = 12
        Me.GroupHeaderTri.Level = 1
        Me.GroupHeaderTri.Name = "GroupHeaderTri"
        Me.GroupHeaderTri.StylePriority.UseBackColor = False
        '
        'lblTri_Value
        '
        Me.lblTri_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblTri_Value.BorderColor = System.Drawing.Color.Black
        Me.lblTri_Value.CanGrow = False
        Me.lblTri_Value.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblTri_Value.ForeColor = System.Drawing.Color.Black
        Me.lblTri_Value.Location = New System.Drawing.Point(8, 0)
        Me.lblTri_Value.Name = "lblTri_Value"
        Me.lblTri_Value.Size = New System.Drawing.Size(650, 12)
        Me.lblTri_Value.StylePriority.UseBackColor = False
        Me.lblTri_Value.Text = "TRI"
        Me.lblTri_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeaderTousLesClientsTitre
        '
        Me.GroupHeaderTousLesClientsTitre.BackColor = System.Drawing.Color.Transparent
        Me.GroupHeaderTousLesClientsTitre.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblSociete_Value, Me.lblTitre, Me.Box2})
        Me.GroupHeaderTousLesClientsTitre.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("Group3", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.GroupHeaderTousLesClientsTitre.Height = 58
        Me.GroupHeaderTousLesClientsTitre.Level = 3
        Me.GroupHeaderTousLesClientsTitre.Name = "GroupHeaderTousLesClientsTitre"
        Me.GroupHeaderTousLesClientsTitre.RepeatEveryPage = True
        Me.GroupHeaderTousLesClientsTitre.StylePriority.UseBackColor = False
        '
        'lblSociete_Value
        '
        Me.lblSociete_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblSociete_Value.BorderColor = System.Drawing.Color.Black
        Me.lblSociete_Value.CanGrow = False
        Me.lblSociete_Value.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblSociete_Value.ForeColor = System.Drawing.Color.Black
        Me.lblSociete_Value.Location = New System.Drawing.Point(0, 25)
        Me.lblSociete_Value.Name = "lblSociete_Value"
        Me.lblSociete_Value.Size = New System.Drawing.Size(767, 25)
        Me.lblSociete_Value.StylePriority.UseBackColor = False
        Me.lblSociete_Value.StylePriority.UseTextAlignment = False
        Me.lblSociete_Value.Text = "NomSoc"
        Me.lblSociete_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblTitre
        '
        Me.lblTitre.BackColor = System.Drawing.Color.Transparent
        Me.lblTitre.BorderColor = System.Drawing.Color.Black
        Me.lblTitre.CanGrow = False
        Me.lblTitre.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitre.ForeColor = System.Drawing.Color.Black
        Me.lblTitre.Location = New System.Drawing.Point(0, 0)
        Me.lblTitre.Name = "lblTitre"
        Me.lblTitre.Size = New System.Drawing.Size(767, 25)
        Me.lblTitre.StylePriority.UseBackColor = False
        Me.lblTitre.StylePriority.UseTextAlignment = False
        Me.lblTitre.Text = "Risque encours client"
        Me.lblTitre.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'Box2
        '
        Me.Box2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Box2.BorderColor = System.Drawing.Color.Black
        Me.Box2.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Box2.Location = New System.Drawing.Point(0, 0)
        Me.Box2.Name = "Box2"
        Me.Box2.Size = New System.Drawing.Size(767, 49)
        Me.Box2.StylePriority.UseBackColor = False
        Me.Box2.StylePriority.UseBorderColor = False
        Me.Box2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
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
        Me.XrPageInfo1.Location = New System.Drawing.Point(433, 0)
        Me.XrPageInfo1.Name = "XrPageInfo1"
        Me.XrPageInfo1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrPageInfo1.Size = New System.Drawing.Size(333, 17)
        Me.XrPageInfo1.StylePriority.UseFont = False
        Me.XrPageInfo1.StylePriority.UseTextAlignment = False
        Me.XrPageInfo1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'PageFooter
        '
        Me.PageFooter.BackColor = System.Drawing.Color.Transparent
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblSev2})
        Me.PageFooter.Height = 28
        Me.PageFooter.Name = "PageFooter"
        Me.PageFooter.StylePriority.UseBackColor = False
        '
        'lblSev2
        '
        Me.lblSev2.BackColor = System.Drawing.Color.Transparent
        Me.lblSev2.BorderColor = System.Drawing.Color.Black
        Me.lblSev2.CanGrow = False
        Me.lblSev2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblSev2.ForeColor = System.Drawing.Color.Black
        Me.lblSev2.Location = New System.Drawing.Point(0, 8)
        Me.lblSev2.Name = "lblSev2"
        Me.lblSev2.Size = New System.Drawing.Size(767, 11)
        Me.lblSev2.StylePriority.UseBackColor = False
        Me.lblSev2.Text = "TURBO Suite Entreprise v2"
        Me.lblSev2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblPrctEncours
        '
        Me.lblPrctEncours.BackColor = System.Drawing.Color.Transparent
        Me.lblPrctEncours.BorderColor = System.Drawing.Color.Black
        Me.lblPrctEncours.CanGrow = False
        Me.lblPrctEncours.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblPrctEncours.ForeColor = System.Drawing.Color.Black
        Me.lblPrctEncours.Location = New System.Drawing.Point(275, 8)
        Me.lblPrctEncours.Name = "lblPrctEncours"
        Me.lblPrctEncours.Size = New System.Drawing.Size(67, 17)
        Me.lblPrctEncours.StylePriority.UseBackColor = False
        Me.lblPrctEncours.StylePriority.UseTextAlignment = False
        Me.lblPrctEncours.Text = "% de l'encours"
        Me.lblPrctEncours.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblScore
        '
        Me.lblScore.BackColor = System.Drawing.Color.Transparent
        Me.lblScore.BorderColor = System.Drawing.Color.Black
        Me.lblScore.CanGrow = False
        Me.lblScore.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblScore.ForeColor = System.Drawing.Color.Black
        Me.lblScore.Location = New System.Drawing.Point(708, 8)
        Me.lblScore.Name = "lblScore"
        Me.lblScore.Size = New System.Drawing.Size(33, 17)
        Me.lblScore.StylePriority.UseBackColor = False
        Me.lblScore.StylePriority.UseTextAlignment = False
        Me.lblScore.Text = "Score"
        Me.lblScore.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'DetailReport
        '
        Me.DetailReport.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailClient})
        Me.DetailReport.Level = 0
        Me.DetailReport.Name = "DetailReport"
        '
        'DetailClient
        '
        Me.DetailClient.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblCodeClient_Value, Me.lblRefTire_Value, Me.lblNom_Value, Me.lblPrctEncours_Value, Me.picBoxTendance, Me.lblScore_Value, Me.lblMontant_Value})
        Me.DetailClient.Height = 33
        Me.DetailClient.Name = "DetailClient"
        '
        'lblNom_Value
        '
        Me.lblNom_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblNom_Value.BorderColor = System.Drawing.Color.Black
        Me.lblNom_Value.CanGrow = False
        Me.lblNom_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblNom_Value.ForeColor = System.Drawing.Color.Black
        Me.lblNom_Value.Location = New System.Drawing.Point(150, 8)
        Me.lblNom_Value.Name = "lblNom_Value"
        Me.lblNom_Value.Size = New System.Drawing.Size(133, 17)
        Me.lblNom_Value.StylePriority.UseBackColor = False
        Me.lblNom_Value.StylePriority.UseTextAlignment = False
        Me.lblNom_Value.Text = "NOM"
        Me.lblNom_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblPrctEncours_Value
        '
        Me.lblPrctEncours_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblPrctEncours_Value.BorderColor = System.Drawing.Color.Black
        Me.lblPrctEncours_Value.CanGrow = False
        Me.lblPrctEncours_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblPrctEncours_Value.ForeColor = System.Drawing.Color.Black
        Me.lblPrctEncours_Value.Location = New System.Drawing.Point(292, 8)
        Me.lblPrctEncours_Value.Name = "lblPrctEncours_Value"
        Me.lblPrctEncours_Value.Size = New System.Drawing.Size(50, 17)
        Me.lblPrctEncours_Value.StylePriority.UseBackColor = False
        Me.lblPrctEncours_Value.StylePriority.UseTextAlignment = False
        Me.lblPrctEncours_Value.Text = "PRCTENCOURS"
        Me.lblPrctEncours_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'picBoxTendance
        '
        Me.picBoxTendance.BackColor = System.Drawing.Color.Transparent
        Me.picBoxTendance.BorderColor = System.Drawing.Color.Black
        Me.picBoxTendance.Location = New System.Drawing.Point(617, 0)
        Me.picBoxTendance.Name = "picBoxTendance"
        Me.picBoxTendance.Size = New System.Drawing.Size(58, 33)
        Me.picBoxTendance.Sizing = DevExpress.XtraPrinting.ImageSizeMode.CenterImage
        '
        'lblScore_Value
        '
        Me.lblScore_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblScore_Value.BorderColor = System.Drawing.Color.Black
        Me.lblScore_Value.CanGrow = False
        Me.lblScore_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblScore_Value.ForeColor = System.Drawing.Color.Black
        Me.lblScore_Value.Location = New System.Drawing.Point(708, 8)
        Me.lblScore_Value.Name = "lblScore_Value"
        Me.lblScore_Value.Size = New System.Drawing.Size(33, 17)
        Me.lblScore_Value.StylePriority.UseBackColor = False
        Me.lblScore_Value.StylePriority.UseTextAlignment = False
        Me.lblScore_Value.Text = "SCORE"
        Me.lblScore_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupFooter
        '
        Me.GroupFooter.Height = 23
        Me.GroupFooter.Level = 2
        Me.GroupFooter.Name = "GroupFooter"
        Me.GroupFooter.RepeatEveryPage = True
        '
        'GroupHeaderInfos
        '
        Me.GroupHeaderInfos.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblRisque, Me.lblEncours, Me.lblNonNotes, Me.lblRisque_Value, Me.lblNonNotes_Value, Me.lblEncours_Value})
        Me.GroupHeaderInfos.Height = 71
        Me.GroupHeaderInfos.Level = 2
        Me.GroupHeaderInfos.Name = "GroupHeaderInfos"
        '
        'lblRisque
        '
        Me.lblRisque.BackColor = System.Drawing.Color.Transparent
        Me.lblRisque.BorderColor = System.Drawing.Color.Black
        Me.lblRisque.CanGrow = False
        Me.lblRisque.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblRisque.ForeColor = System.Drawing.Color.Black
        Me.lblRisque.Location = New System.Drawing.Point(8, 8)
        Me.lblRisque.Name = "lblRisque"
        Me.lblRisque.Size = New System.Drawing.Size(125, 13)
        Me.lblRisque.StylePriority.UseBackColor = False
        Me.lblRisque.Text = "Risque :"
        Me.lblRisque.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblEncours
        '
        Me.lblEncours.BackColor = System.Drawing.Color.Transparent
        Me.lblEncours.BorderColor = System.Drawing.Color.Black
        Me.lblEncours.CanGrow = False
        Me.lblEncours.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblEncours.ForeColor = System.Drawing.Color.Black
        Me.lblEncours.Location = New System.Drawing.Point(8, 25)
        Me.lblEncours.Name = "lblEncours"
        Me.lblEncours.Size = New System.Drawing.Size(125, 12)
        Me.lblEncours.StylePriority.UseBackColor = False
        Me.lblEncours.Text = "Encours (EUR) :"
        Me.lblEncours.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblNonNotes
        '
        Me.lblNonNotes.BackColor = System.Drawing.Color.Transparent
        Me.lblNonNotes.BorderColor = System.Drawing.Color.Black
        Me.lblNonNotes.CanGrow = False
        Me.lblNonNotes.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblNonNotes.ForeColor = System.Drawing.Color.Black
        Me.lblNonNotes.Location = New System.Drawing.Point(8, 42)
        Me.lblNonNotes.Name = "lblNonNotes"
        Me.lblNonNotes.Size = New System.Drawing.Size(125, 12)
        Me.lblNonNotes.StylePriority.UseBackColor = False
        Me.lblNonNotes.Text = "dont non notés (EUR) :"
        Me.lblNonNotes.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblRisque_Value
        '
        Me.lblRisque_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblRisque_Value.BorderColor = System.Drawing.Color.Black
        Me.lblRisque_Value.CanGrow = False
        Me.lblRisque_Value.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblRisque_Value.ForeColor = System.Drawing.Color.Black
        Me.lblRisque_Value.Location = New System.Drawing.Point(142, 8)
        Me.lblRisque_Value.Name = "lblRisque_Value"
        Me.lblRisque_Value.Size = New System.Drawing.Size(517, 13)
        Me.lblRisque_Value.StylePriority.UseBackColor = False
        Me.lblRisque_Value.Text = "RISQUE"
        Me.lblRisque_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblNonNotes_Value
        '
        Me.lblNonNotes_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblNonNotes_Value.BorderColor = System.Drawing.Color.Black
        Me.lblNonNotes_Value.CanGrow = False
        Me.lblNonNotes_Value.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblNonNotes_Value.ForeColor = System.Drawing.Color.Black
        Me.lblNonNotes_Value.Location = New System.Drawing.Point(142, 42)
        Me.lblNonNotes_Value.Name = "lblNonNotes_Value"
        Me.lblNonNotes_Value.Size = New System.Drawing.Size(517, 12)
        Me.lblNonNotes_Value.StylePriority.UseBackColor = False
        Me.lblNonNotes_Value.Text = "NON NOTES"
        Me.lblNonNotes_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblEncours_Value
        '
        Me.lblEncours_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblEncours_Value.BorderColor = System.Drawing.Color.Black
        Me.lblEncours_Value.CanGrow = False
        Me.lblEncours_Value.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblEncours_Value.ForeColor = System.Drawing.Color.Black
        Me.lblEncours_Value.Location = New System.Drawing.Point(142, 25)
        Me.lblEncours_Value.Name = "lblEncours_Value"
        Me.lblEncours_Value.Size = New System.Drawing.Size(517, 12)
        Me.lblEncours_Value.StylePriority.UseBackColor = False
        Me.lblEncours_Value.Text = "ENCOURS"
        Me.lblEncours_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeaderEntete
        '
        Me.GroupHeaderEntete.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblCodeClient, Me.lblScore, Me.lblPrctEncours, Me.lblMontant, Me.Box5, Me.lblNom, Me.lblRefTire, Me.lblTendance})
        Me.GroupHeaderEntete.Height = 40
        Me.GroupHeaderEntete.Name = "GroupHeaderEntete"
        '
        'XrCrossBandBox
        '
        Me.XrCrossBandBox.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox.BorderWidth = 1
        Me.XrCrossBandBox.EndBand = Me.GroupFooter
        Me.XrCrossBandBox.EndPoint = New System.Drawing.Point(0, 6)
        Me.XrCrossBandBox.Name = "XrCrossBandBox"
        Me.XrCrossBandBox.StartBand = Me.GroupHeaderEntete
        Me.XrCrossBandBox.StartPoint = New System.Drawing.Point(0, 33)
        Me.XrCrossBandBox.Width = 767
        '
        'XR_PORT_RisqueClient
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.GroupHeaderTri, Me.GroupHeaderTousLesClientsTitre, Me.PageHeader, Me.PageFooter, Me.DetailReport, Me.GroupFooter, Me.GroupHeaderInfos, Me.GroupHeaderEntete})
        Me.CrossBandControls.AddRange(New DevExpress.XtraReports.UI.XRCrossBandControl() {Me.XrCrossBandBox})
        Me.Margins = New System.Drawing.Printing.Margins(30, 30, 80, 40)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Version = "9.2"
        DirectCast(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents lblCodeClient_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblRefTire_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblMontant_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblMontant As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCodeClient As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNom As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblRefTire As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTendance As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Box5 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents GroupHeaderTri As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderTousLesClientsTitre As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents lblTitre As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSociete_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Box2 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents lblTri_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents lblDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents lblSev2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailReport As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailClient As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents GroupFooter As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents GroupHeaderInfos As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents lblRisque As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblEncours As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNonNotes As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblRisque_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblEncours_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblPrctEncours As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNom_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblPrctEncours_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNonNotes_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblScore As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents picBoxTendance As DevExpress.XtraReports.UI.XRPictureBox
    Friend WithEvents lblScore_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeaderEntete As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents XrCrossBandBox As DevExpress.XtraReports.UI.XRCrossBandBox
End Class
