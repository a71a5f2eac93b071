<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XR_SMR_EcheancierDestinataire
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le concepteur de rapports
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur de rapports
    'Elle peut être modifiée à l'aide du Concepteur de rapports.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XR_SMR_EcheancierDestinataire))
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.lblDATE_DRE = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDEST_MONTANT = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupHeaderTitre = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.Text1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDestinataire = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupHeaderCompteBancaire = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.lblDOD_RIB = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text7 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDEST_LIBELLE = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text8 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDEST_REF = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDOD_AGENCE = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text5 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblICS = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblICQX_Value = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblSociete_value = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupHeader = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.Text27 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text9 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupFooterTotal = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.lblNbPrel = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblMontantTotal = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupFooter = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.lblFormule = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrCrossBandBox1 = New DevExpress.XtraReports.UI.XRCrossBandBox()
        Me.XrCrossBandBox2 = New DevExpress.XtraReports.UI.XRCrossBandBox()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblDATE_DRE, Me.lblDEST_MONTANT})
        Me.Detail.Height = 17
        Me.Detail.Name = "Detail"
        '
        'lblDATE_DRE
        '
        Me.lblDATE_DRE.BackColor = System.Drawing.Color.Transparent
        Me.lblDATE_DRE.BorderColor = System.Drawing.Color.Black
        Me.lblDATE_DRE.CanGrow = False
        Me.lblDATE_DRE.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDATE_DRE.ForeColor = System.Drawing.Color.Black
        Me.lblDATE_DRE.Location = New System.Drawing.Point(200, 0)
        Me.lblDATE_DRE.Name = "lblDATE_DRE"
        Me.lblDATE_DRE.Size = New System.Drawing.Size(100, 17)
        Me.lblDATE_DRE.StylePriority.UseBackColor = False
        Me.lblDATE_DRE.StylePriority.UseTextAlignment = False
        Me.lblDATE_DRE.Text = "DATE_PREL"
        Me.lblDATE_DRE.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDEST_MONTANT
        '
        Me.lblDEST_MONTANT.BackColor = System.Drawing.Color.Transparent
        Me.lblDEST_MONTANT.BorderColor = System.Drawing.Color.Black
        Me.lblDEST_MONTANT.CanGrow = False
        Me.lblDEST_MONTANT.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDEST_MONTANT.ForeColor = System.Drawing.Color.Black
        Me.lblDEST_MONTANT.Location = New System.Drawing.Point(300, 0)
        Me.lblDEST_MONTANT.Name = "lblDEST_MONTANT"
        Me.lblDEST_MONTANT.Size = New System.Drawing.Size(158, 17)
        Me.lblDEST_MONTANT.StylePriority.UseBackColor = False
        Me.lblDEST_MONTANT.StylePriority.UseTextAlignment = False
        Me.lblDEST_MONTANT.Text = "DEST_MONTANT"
        Me.lblDEST_MONTANT.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'GroupHeaderTitre
        '
        Me.GroupHeaderTitre.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text1, Me.lblDestinataire})
        Me.GroupHeaderTitre.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("DEST_RS", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.GroupHeaderTitre.Height = 58
        Me.GroupHeaderTitre.Level = 2
        Me.GroupHeaderTitre.Name = "GroupHeaderTitre"
        '
        'Text1
        '
        Me.Text1.BackColor = System.Drawing.Color.LightGray
        Me.Text1.BorderColor = System.Drawing.Color.Black
        Me.Text1.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right
        Me.Text1.CanGrow = False
        Me.Text1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Text1.ForeColor = System.Drawing.Color.Black
        Me.Text1.Location = New System.Drawing.Point(0, 0)
        Me.Text1.Name = "Text1"
        Me.Text1.Size = New System.Drawing.Size(667, 25)
        Me.Text1.StylePriority.UseBackColor = False
        Me.Text1.StylePriority.UseBorders = False
        Me.Text1.StylePriority.UseTextAlignment = False
        Me.Text1.Text = "Echéancier prévisionnel"
        Me.Text1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblDestinataire
        '
        Me.lblDestinataire.BackColor = System.Drawing.Color.LightGray
        Me.lblDestinataire.BorderColor = System.Drawing.Color.Black
        Me.lblDestinataire.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom
        Me.lblDestinataire.CanGrow = False
        Me.lblDestinataire.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblDestinataire.ForeColor = System.Drawing.Color.Black
        Me.lblDestinataire.Location = New System.Drawing.Point(0, 25)
        Me.lblDestinataire.Name = "lblDestinataire"
        Me.lblDestinataire.Size = New System.Drawing.Size(667, 25)
        Me.lblDestinataire.StylePriority.UseBackColor = False
        Me.lblDestinataire.StylePriority.UseBorders = False
        Me.lblDestinataire.StylePriority.UseTextAlignment = False
        Me.lblDestinataire.Text = "Destinataire : DEST_RS"
        Me.lblDestinataire.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'GroupHeaderCompteBancaire
        '
        Me.GroupHeaderCompteBancaire.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblDOD_RIB, Me.Text7, Me.lblDEST_LIBELLE, Me.Text8, Me.lblDEST_REF, Me.Text3, Me.lblDOD_AGENCE, Me.Text5, Me.lblICS, Me.lblICQX_Value, Me.XrLabel2, Me.lblSociete_value})
        Me.GroupHeaderCompteBancaire.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("DOD_AGENCE", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.GroupHeaderCompteBancaire.Height = 101
        Me.GroupHeaderCompteBancaire.Level = 1
        Me.GroupHeaderCompteBancaire.Name = "GroupHeaderCompteBancaire"
        '
        'lblDOD_RIB
        '
        Me.lblDOD_RIB.BackColor = System.Drawing.Color.Transparent
        Me.lblDOD_RIB.BorderColor = System.Drawing.Color.Black
        Me.lblDOD_RIB.CanGrow = False
        Me.lblDOD_RIB.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblDOD_RIB.ForeColor = System.Drawing.Color.Black
        Me.lblDOD_RIB.Location = New System.Drawing.Point(125, 33)
        Me.lblDOD_RIB.Name = "lblDOD_RIB"
        Me.lblDOD_RIB.Size = New System.Drawing.Size(540, 14)
        Me.lblDOD_RIB.StylePriority.UseBackColor = False
        Me.lblDOD_RIB.StylePriority.UseTextAlignment = False
        Me.lblDOD_RIB.Text = "DOD_RIB"
        Me.lblDOD_RIB.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text7
        '
        Me.Text7.BackColor = System.Drawing.Color.Transparent
        Me.Text7.BorderColor = System.Drawing.Color.Black
        Me.Text7.CanGrow = False
        Me.Text7.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text7.ForeColor = System.Drawing.Color.Black
        Me.Text7.Location = New System.Drawing.Point(0, 50)
        Me.Text7.Name = "Text7"
        Me.Text7.Size = New System.Drawing.Size(117, 14)
        Me.Text7.StylePriority.UseBackColor = False
        Me.Text7.StylePriority.UseTextAlignment = False
        Me.Text7.Text = "Libellé :"
        Me.Text7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDEST_LIBELLE
        '
        Me.lblDEST_LIBELLE.BackColor = System.Drawing.Color.Transparent
        Me.lblDEST_LIBELLE.BorderColor = System.Drawing.Color.Black
        Me.lblDEST_LIBELLE.CanGrow = False
        Me.lblDEST_LIBELLE.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblDEST_LIBELLE.ForeColor = System.Drawing.Color.Black
        Me.lblDEST_LIBELLE.Location = New System.Drawing.Point(125, 50)
        Me.lblDEST_LIBELLE.Name = "lblDEST_LIBELLE"
        Me.lblDEST_LIBELLE.Size = New System.Drawing.Size(540, 14)
        Me.lblDEST_LIBELLE.StylePriority.UseBackColor = False
        Me.lblDEST_LIBELLE.StylePriority.UseTextAlignment = False
        Me.lblDEST_LIBELLE.Text = "DEST_LIBELLE"
        Me.lblDEST_LIBELLE.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text8
        '
        Me.Text8.BackColor = System.Drawing.Color.Transparent
        Me.Text8.BorderColor = System.Drawing.Color.Black
        Me.Text8.CanGrow = False
        Me.Text8.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text8.ForeColor = System.Drawing.Color.Black
        Me.Text8.Location = New System.Drawing.Point(0, 67)
        Me.Text8.Name = "Text8"
        Me.Text8.Size = New System.Drawing.Size(117, 14)
        Me.Text8.StylePriority.UseBackColor = False
        Me.Text8.StylePriority.UseTextAlignment = False
        Me.Text8.Text = "Référence :"
        Me.Text8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDEST_REF
        '
        Me.lblDEST_REF.BackColor = System.Drawing.Color.Transparent
        Me.lblDEST_REF.BorderColor = System.Drawing.Color.Black
        Me.lblDEST_REF.CanGrow = False
        Me.lblDEST_REF.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblDEST_REF.ForeColor = System.Drawing.Color.Black
        Me.lblDEST_REF.Location = New System.Drawing.Point(125, 67)
        Me.lblDEST_REF.Name = "lblDEST_REF"
        Me.lblDEST_REF.Size = New System.Drawing.Size(540, 14)
        Me.lblDEST_REF.StylePriority.UseBackColor = False
        Me.lblDEST_REF.StylePriority.UseTextAlignment = False
        Me.lblDEST_REF.Text = "DEST_REF"
        Me.lblDEST_REF.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text3
        '
        Me.Text3.BackColor = System.Drawing.Color.Transparent
        Me.Text3.BorderColor = System.Drawing.Color.Black
        Me.Text3.CanGrow = False
        Me.Text3.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text3.ForeColor = System.Drawing.Color.Black
        Me.Text3.Location = New System.Drawing.Point(0, 17)
        Me.Text3.Name = "Text3"
        Me.Text3.Size = New System.Drawing.Size(117, 14)
        Me.Text3.StylePriority.UseBackColor = False
        Me.Text3.StylePriority.UseTextAlignment = False
        Me.Text3.Text = "Compte bancaire :"
        Me.Text3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDOD_AGENCE
        '
        Me.lblDOD_AGENCE.BackColor = System.Drawing.Color.Transparent
        Me.lblDOD_AGENCE.BorderColor = System.Drawing.Color.Black
        Me.lblDOD_AGENCE.CanGrow = False
        Me.lblDOD_AGENCE.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblDOD_AGENCE.ForeColor = System.Drawing.Color.Black
        Me.lblDOD_AGENCE.Location = New System.Drawing.Point(125, 17)
        Me.lblDOD_AGENCE.Name = "lblDOD_AGENCE"
        Me.lblDOD_AGENCE.Size = New System.Drawing.Size(540, 14)
        Me.lblDOD_AGENCE.StylePriority.UseBackColor = False
        Me.lblDOD_AGENCE.StylePriority.UseTextAlignment = False
        Me.lblDOD_AGENCE.Text = "DOD_AGENCE"
        Me.lblDOD_AGENCE.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text5
        '
        Me.Text5.BackColor = System.Drawing.Color.Transparent
        Me.Text5.BorderColor = System.Drawing.Color.Black
        Me.Text5.CanGrow = False
        Me.Text5.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text5.ForeColor = System.Drawing.Color.Black
        Me.Text5.Location = New System.Drawing.Point(0, 33)
        Me.Text5.Name = "Text5"
        Me.Text5.Size = New System.Drawing.Size(117, 14)
        Me.Text5.StylePriority.UseBackColor = False
        Me.Text5.StylePriority.UseTextAlignment = False
        Me.Text5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblICS
        '
        Me.lblICS.BackColor = System.Drawing.Color.Transparent
        Me.lblICS.BorderColor = System.Drawing.Color.Black
        Me.lblICS.CanGrow = False
        Me.lblICS.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblICS.ForeColor = System.Drawing.Color.Black
        Me.lblICS.Location = New System.Drawing.Point(0, 83)
        Me.lblICS.Name = "lblICS"
        Me.lblICS.Size = New System.Drawing.Size(117, 14)
        Me.lblICS.StylePriority.UseBackColor = False
        Me.lblICS.StylePriority.UseFont = False
        Me.lblICS.StylePriority.UseTextAlignment = False
        Me.lblICS.Text = "ICQX :"
        Me.lblICS.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblICQX_Value
        '
        Me.lblICQX_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblICQX_Value.BorderColor = System.Drawing.Color.Black
        Me.lblICQX_Value.CanGrow = False
        Me.lblICQX_Value.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblICQX_Value.ForeColor = System.Drawing.Color.Black
        Me.lblICQX_Value.Location = New System.Drawing.Point(125, 83)
        Me.lblICQX_Value.Name = "lblICQX_Value"
        Me.lblICQX_Value.Size = New System.Drawing.Size(542, 14)
        Me.lblICQX_Value.StylePriority.UseBackColor = False
        Me.lblICQX_Value.StylePriority.UseFont = False
        Me.lblICQX_Value.StylePriority.UseTextAlignment = False
        Me.lblICQX_Value.Text = "DEST_REF"
        Me.lblICQX_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel2
        '
        Me.XrLabel2.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel2.BorderColor = System.Drawing.Color.Black
        Me.XrLabel2.CanGrow = False
        Me.XrLabel2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel2.ForeColor = System.Drawing.Color.Black
        Me.XrLabel2.Location = New System.Drawing.Point(0, 0)
        Me.XrLabel2.Name = "XrLabel2"
        Me.XrLabel2.Size = New System.Drawing.Size(117, 14)
        Me.XrLabel2.StylePriority.UseBackColor = False
        Me.XrLabel2.StylePriority.UseFont = False
        Me.XrLabel2.StylePriority.UseTextAlignment = False
        Me.XrLabel2.Text = "Société débitrice :"
        Me.XrLabel2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblSociete_value
        '
        Me.lblSociete_value.BackColor = System.Drawing.Color.Transparent
        Me.lblSociete_value.BorderColor = System.Drawing.Color.Black
        Me.lblSociete_value.CanGrow = False
        Me.lblSociete_value.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblSociete_value.ForeColor = System.Drawing.Color.Black
        Me.lblSociete_value.Location = New System.Drawing.Point(125, 0)
        Me.lblSociete_value.Name = "lblSociete_value"
        Me.lblSociete_value.Size = New System.Drawing.Size(540, 14)
        Me.lblSociete_value.StylePriority.UseBackColor = False
        Me.lblSociete_value.StylePriority.UseFont = False
        Me.lblSociete_value.StylePriority.UseTextAlignment = False
        Me.lblSociete_value.Text = "DOD_AGENCE"
        Me.lblSociete_value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeader
        '
        Me.GroupHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text27, Me.Text9})
        Me.GroupHeader.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("DEST_MONTANT", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.GroupHeader.Height = 27
        Me.GroupHeader.Name = "GroupHeader"
        Me.GroupHeader.RepeatEveryPage = True
        '
        'Text27
        '
        Me.Text27.BackColor = System.Drawing.Color.Transparent
        Me.Text27.BorderColor = System.Drawing.Color.Black
        Me.Text27.CanGrow = False
        Me.Text27.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text27.ForeColor = System.Drawing.Color.Black
        Me.Text27.Location = New System.Drawing.Point(200, 1)
        Me.Text27.Name = "Text27"
        Me.Text27.Size = New System.Drawing.Size(100, 17)
        Me.Text27.StylePriority.UseBackColor = False
        Me.Text27.StylePriority.UseTextAlignment = False
        Me.Text27.Text = "Date de prélèvement"
        Me.Text27.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text9
        '
        Me.Text9.BackColor = System.Drawing.Color.Transparent
        Me.Text9.BorderColor = System.Drawing.Color.Black
        Me.Text9.CanGrow = False
        Me.Text9.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text9.ForeColor = System.Drawing.Color.Black
        Me.Text9.Location = New System.Drawing.Point(300, 1)
        Me.Text9.Name = "Text9"
        Me.Text9.Size = New System.Drawing.Size(158, 17)
        Me.Text9.StylePriority.UseBackColor = False
        Me.Text9.StylePriority.UseTextAlignment = False
        Me.Text9.Text = "Montant"
        Me.Text9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'GroupFooterTotal
        '
        Me.GroupFooterTotal.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblNbPrel, Me.lblMontantTotal})
        Me.GroupFooterTotal.Height = 41
        Me.GroupFooterTotal.Level = 2
        Me.GroupFooterTotal.Name = "GroupFooterTotal"
        '
        'lblNbPrel
        '
        Me.lblNbPrel.BackColor = System.Drawing.Color.Transparent
        Me.lblNbPrel.BorderColor = System.Drawing.Color.Black
        Me.lblNbPrel.CanGrow = False
        Me.lblNbPrel.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblNbPrel.ForeColor = System.Drawing.Color.Black
        Me.lblNbPrel.Location = New System.Drawing.Point(0, 8)
        Me.lblNbPrel.Name = "lblNbPrel"
        Me.lblNbPrel.Size = New System.Drawing.Size(667, 14)
        Me.lblNbPrel.StylePriority.UseBackColor = False
        Me.lblNbPrel.StylePriority.UseTextAlignment = False
        Me.lblNbPrel.Text = "Nombre de demandes de règlement  :"
        Me.lblNbPrel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblMontantTotal
        '
        Me.lblMontantTotal.BackColor = System.Drawing.Color.Transparent
        Me.lblMontantTotal.BorderColor = System.Drawing.Color.Black
        Me.lblMontantTotal.CanGrow = False
        Me.lblMontantTotal.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblMontantTotal.ForeColor = System.Drawing.Color.Black
        Me.lblMontantTotal.Location = New System.Drawing.Point(0, 22)
        Me.lblMontantTotal.Name = "lblMontantTotal"
        Me.lblMontantTotal.Size = New System.Drawing.Size(667, 14)
        Me.lblMontantTotal.StylePriority.UseBackColor = False
        Me.lblMontantTotal.StylePriority.UseTextAlignment = False
        Me.lblMontantTotal.Text = "Montant total :"
        Me.lblMontantTotal.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupFooter
        '
        Me.GroupFooter.Height = 2
        Me.GroupFooter.Name = "GroupFooter"
        Me.GroupFooter.RepeatEveryPage = True
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrPageInfo1, Me.lblDate})
        Me.PageHeader.Height = 25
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
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblFormule, Me.XrLabel1})
        Me.PageFooter.Height = 61
        Me.PageFooter.Name = "PageFooter"
        '
        'lblFormule
        '
        Me.lblFormule.BackColor = System.Drawing.Color.Transparent
        Me.lblFormule.BorderColor = System.Drawing.Color.Black
        Me.lblFormule.CanGrow = False
        Me.lblFormule.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblFormule.ForeColor = System.Drawing.Color.Black
        Me.lblFormule.Location = New System.Drawing.Point(0, 0)
        Me.lblFormule.Multiline = True
        Me.lblFormule.Name = "lblFormule"
        Me.lblFormule.Size = New System.Drawing.Size(667, 42)
        Me.lblFormule.StylePriority.UseBackColor = False
        Me.lblFormule.StylePriority.UseTextAlignment = False
        Me.lblFormule.Text = resources.GetString("lblFormule.Text")
        Me.lblFormule.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopJustify
        '
        'XrLabel1
        '
        Me.XrLabel1.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel1.BorderColor = System.Drawing.Color.Black
        Me.XrLabel1.CanGrow = False
        Me.XrLabel1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel1.ForeColor = System.Drawing.Color.Black
        Me.XrLabel1.Location = New System.Drawing.Point(0, 50)
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.Size = New System.Drawing.Size(667, 11)
        Me.XrLabel1.StylePriority.UseBackColor = False
        Me.XrLabel1.Text = "TURBO Suite Entreprise v2"
        Me.XrLabel1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrCrossBandBox1
        '
        Me.XrCrossBandBox1.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox1.BorderWidth = 1
        Me.XrCrossBandBox1.EndBand = Me.GroupFooter
        Me.XrCrossBandBox1.EndPoint = New System.Drawing.Point(183, 2)
        Me.XrCrossBandBox1.Name = "XrCrossBandBox1"
        Me.XrCrossBandBox1.StartBand = Me.GroupHeader
        Me.XrCrossBandBox1.StartPoint = New System.Drawing.Point(183, 25)
        Me.XrCrossBandBox1.Width = 292
        '
        'XrCrossBandBox2
        '
        Me.XrCrossBandBox2.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox2.BorderWidth = 1
        Me.XrCrossBandBox2.EndBand = Me.GroupHeader
        Me.XrCrossBandBox2.EndPoint = New System.Drawing.Point(183, 19)
        Me.XrCrossBandBox2.Name = "XrCrossBandBox2"
        Me.XrCrossBandBox2.StartBand = Me.GroupHeader
        Me.XrCrossBandBox2.StartPoint = New System.Drawing.Point(183, 0)
        Me.XrCrossBandBox2.Width = 292
        '
        'XR_SMR_EcheancierDestinataire
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.GroupHeaderTitre, Me.GroupHeaderCompteBancaire, Me.GroupHeader, Me.GroupFooterTotal, Me.GroupFooter, Me.PageHeader, Me.PageFooter})
        Me.CrossBandControls.AddRange(New DevExpress.XtraReports.UI.XRCrossBandControl() {Me.XrCrossBandBox1, Me.XrCrossBandBox2})
        Me.Margins = New System.Drawing.Printing.Margins(80, 80, 80, 40)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Version = "9.2"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents lblDATE_DRE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDEST_MONTANT As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeaderTitre As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents Text1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDestinataire As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeaderCompteBancaire As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents lblDOD_RIB As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDEST_LIBELLE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text8 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDEST_REF As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDOD_AGENCE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeader As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents Text27 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text9 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupFooterTotal As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents lblNbPrel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblMontantTotal As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupFooter As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents lblFormule As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents lblDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrCrossBandBox1 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents XrCrossBandBox2 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents lblICS As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblICQX_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSociete_value As DevExpress.XtraReports.UI.XRLabel

End Class
