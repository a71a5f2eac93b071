<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XR_REL_ReponseRLCR
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport overrides dispose to clean up the component list.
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
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand
        Me.lblLCR_MONTANT_INITIAL = New DevExpress.XtraReports.UI.XRLabel
        Me.lblLCR_MONTANT_ACC = New DevExpress.XtraReports.UI.XRLabel
        Me.lblLCR_MONTANT_REFUS = New DevExpress.XtraReports.UI.XRLabel
        Me.lblLCR_MOTIF_REFUS = New DevExpress.XtraReports.UI.XRLabel
        Me.lblLCR_ACCEPTATION = New DevExpress.XtraReports.UI.XRLabel
        Me.lblLCR_REF_TIRE = New DevExpress.XtraReports.UI.XRLabel
        Me.lblLCR_DATE_ECHEANCE = New DevExpress.XtraReports.UI.XRLabel
        Me.lblLCR_NOM_TIREUR = New DevExpress.XtraReports.UI.XRLabel
        Me.lblLCR_REF_TIREUR = New DevExpress.XtraReports.UI.XRLabel
        Me.Text6 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text5 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text4 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text3 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text2 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblREL_LCR_DATE_EXTRAIT = New DevExpress.XtraReports.UI.XRLabel
        Me.lblREL_LCR_DEVISE = New DevExpress.XtraReports.UI.XRLabel
        Me.lblREL_LCR_NUM_RELEVE = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSociete = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCompte = New DevExpress.XtraReports.UI.XRLabel
        Me.lblRib = New DevExpress.XtraReports.UI.XRLabel
        Me.lblMontantAccepte = New DevExpress.XtraReports.UI.XRLabel
        Me.lblMontantRefuse = New DevExpress.XtraReports.UI.XRLabel
        Me.lblMontantInitial = New DevExpress.XtraReports.UI.XRLabel
        Me.Text24 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblNbEffets = New DevExpress.XtraReports.UI.XRLabel
        Me.lblREL_LCR_MONTANT_REFUS = New DevExpress.XtraReports.UI.XRLabel
        Me.lblREL_LCR_MONTANT_INITIAL = New DevExpress.XtraReports.UI.XRLabel
        Me.lblREL_LCR_MONTANT_ACC = New DevExpress.XtraReports.UI.XRLabel
        Me.Text22 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text23 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text8 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text9 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text10 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text11 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text12 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text13 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text14 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text15 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text7 = New DevExpress.XtraReports.UI.XRLabel
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel
        Me.Text16 = New DevExpress.XtraReports.UI.XRLabel
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeader_ = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.GroupHeaderDetail = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.GroupHeaderRefuses = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.GroupHeaderTire = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.GroupFooter = New DevExpress.XtraReports.UI.GroupFooterBand
        Me.XrCrossBandBox1 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.DetailReportSautDePage = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailSautDePage = New DevExpress.XtraReports.UI.DetailBand
        Me.XrPageBreak1 = New DevExpress.XtraReports.UI.XRPageBreak
        Me.XrCrossBandBox2 = New DevExpress.XtraReports.UI.XRCrossBandBox
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.BackColor = System.Drawing.Color.Transparent
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblLCR_MONTANT_INITIAL, Me.lblLCR_MONTANT_ACC, Me.lblLCR_MONTANT_REFUS, Me.lblLCR_MOTIF_REFUS, Me.lblLCR_ACCEPTATION, Me.lblLCR_REF_TIRE, Me.lblLCR_DATE_ECHEANCE, Me.lblLCR_NOM_TIREUR, Me.lblLCR_REF_TIREUR})
        Me.Detail.Height = 33
        Me.Detail.Name = "Detail"
        Me.Detail.StylePriority.UseBackColor = False
        '
        'lblLCR_MONTANT_INITIAL
        '
        Me.lblLCR_MONTANT_INITIAL.BackColor = System.Drawing.Color.Transparent
        Me.lblLCR_MONTANT_INITIAL.BorderColor = System.Drawing.Color.Black
        Me.lblLCR_MONTANT_INITIAL.CanGrow = False
        Me.lblLCR_MONTANT_INITIAL.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblLCR_MONTANT_INITIAL.ForeColor = System.Drawing.Color.Black
        Me.lblLCR_MONTANT_INITIAL.Location = New System.Drawing.Point(559, 0)
        Me.lblLCR_MONTANT_INITIAL.Name = "lblLCR_MONTANT_INITIAL"
        Me.lblLCR_MONTANT_INITIAL.Size = New System.Drawing.Size(100, 13)
        Me.lblLCR_MONTANT_INITIAL.StylePriority.UseBackColor = False
        Me.lblLCR_MONTANT_INITIAL.Text = "LCR_MONTANT_INITIAL"
        Me.lblLCR_MONTANT_INITIAL.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblLCR_MONTANT_ACC
        '
        Me.lblLCR_MONTANT_ACC.BackColor = System.Drawing.Color.Transparent
        Me.lblLCR_MONTANT_ACC.BorderColor = System.Drawing.Color.Black
        Me.lblLCR_MONTANT_ACC.CanGrow = False
        Me.lblLCR_MONTANT_ACC.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblLCR_MONTANT_ACC.ForeColor = System.Drawing.Color.Black
        Me.lblLCR_MONTANT_ACC.Location = New System.Drawing.Point(317, 0)
        Me.lblLCR_MONTANT_ACC.Name = "lblLCR_MONTANT_ACC"
        Me.lblLCR_MONTANT_ACC.Size = New System.Drawing.Size(100, 13)
        Me.lblLCR_MONTANT_ACC.StylePriority.UseBackColor = False
        Me.lblLCR_MONTANT_ACC.Text = "LCR_MONTANT_ACC"
        Me.lblLCR_MONTANT_ACC.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblLCR_MONTANT_REFUS
        '
        Me.lblLCR_MONTANT_REFUS.BackColor = System.Drawing.Color.Transparent
        Me.lblLCR_MONTANT_REFUS.BorderColor = System.Drawing.Color.Black
        Me.lblLCR_MONTANT_REFUS.CanGrow = False
        Me.lblLCR_MONTANT_REFUS.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblLCR_MONTANT_REFUS.ForeColor = System.Drawing.Color.Black
        Me.lblLCR_MONTANT_REFUS.Location = New System.Drawing.Point(417, 0)
        Me.lblLCR_MONTANT_REFUS.Name = "lblLCR_MONTANT_REFUS"
        Me.lblLCR_MONTANT_REFUS.Size = New System.Drawing.Size(100, 13)
        Me.lblLCR_MONTANT_REFUS.StylePriority.UseBackColor = False
        Me.lblLCR_MONTANT_REFUS.Text = "LCR_MONTANT_REFUS"
        Me.lblLCR_MONTANT_REFUS.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblLCR_MOTIF_REFUS
        '
        Me.lblLCR_MOTIF_REFUS.BackColor = System.Drawing.Color.Transparent
        Me.lblLCR_MOTIF_REFUS.BorderColor = System.Drawing.Color.Black
        Me.lblLCR_MOTIF_REFUS.CanGrow = False
        Me.lblLCR_MOTIF_REFUS.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblLCR_MOTIF_REFUS.ForeColor = System.Drawing.Color.Black
        Me.lblLCR_MOTIF_REFUS.Location = New System.Drawing.Point(517, 0)
        Me.lblLCR_MOTIF_REFUS.Name = "lblLCR_MOTIF_REFUS"
        Me.lblLCR_MOTIF_REFUS.Size = New System.Drawing.Size(42, 13)
        Me.lblLCR_MOTIF_REFUS.StylePriority.UseBackColor = False
        Me.lblLCR_MOTIF_REFUS.Text = "LCR_MOTIF_REFUS"
        Me.lblLCR_MOTIF_REFUS.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblLCR_ACCEPTATION
        '
        Me.lblLCR_ACCEPTATION.BackColor = System.Drawing.Color.Transparent
        Me.lblLCR_ACCEPTATION.BorderColor = System.Drawing.Color.Black
        Me.lblLCR_ACCEPTATION.CanGrow = False
        Me.lblLCR_ACCEPTATION.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblLCR_ACCEPTATION.ForeColor = System.Drawing.Color.Black
        Me.lblLCR_ACCEPTATION.Location = New System.Drawing.Point(292, 0)
        Me.lblLCR_ACCEPTATION.Name = "lblLCR_ACCEPTATION"
        Me.lblLCR_ACCEPTATION.Size = New System.Drawing.Size(25, 13)
        Me.lblLCR_ACCEPTATION.StylePriority.UseBackColor = False
        Me.lblLCR_ACCEPTATION.StylePriority.UseTextAlignment = False
        Me.lblLCR_ACCEPTATION.Text = "LCR_ACCEPTATION"
        Me.lblLCR_ACCEPTATION.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblLCR_REF_TIRE
        '
        Me.lblLCR_REF_TIRE.BackColor = System.Drawing.Color.Transparent
        Me.lblLCR_REF_TIRE.BorderColor = System.Drawing.Color.Black
        Me.lblLCR_REF_TIRE.CanGrow = False
        Me.lblLCR_REF_TIRE.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblLCR_REF_TIRE.ForeColor = System.Drawing.Color.Black
        Me.lblLCR_REF_TIRE.Location = New System.Drawing.Point(208, 0)
        Me.lblLCR_REF_TIRE.Name = "lblLCR_REF_TIRE"
        Me.lblLCR_REF_TIRE.Size = New System.Drawing.Size(83, 12)
        Me.lblLCR_REF_TIRE.StylePriority.UseBackColor = False
        Me.lblLCR_REF_TIRE.Text = "LCR_REF_TIRE"
        Me.lblLCR_REF_TIRE.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblLCR_DATE_ECHEANCE
        '
        Me.lblLCR_DATE_ECHEANCE.BackColor = System.Drawing.Color.Transparent
        Me.lblLCR_DATE_ECHEANCE.BorderColor = System.Drawing.Color.Black
        Me.lblLCR_DATE_ECHEANCE.CanGrow = False
        Me.lblLCR_DATE_ECHEANCE.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblLCR_DATE_ECHEANCE.ForeColor = System.Drawing.Color.Black
        Me.lblLCR_DATE_ECHEANCE.Location = New System.Drawing.Point(150, 0)
        Me.lblLCR_DATE_ECHEANCE.Name = "lblLCR_DATE_ECHEANCE"
        Me.lblLCR_DATE_ECHEANCE.Size = New System.Drawing.Size(57, 12)
        Me.lblLCR_DATE_ECHEANCE.StylePriority.UseBackColor = False
        Me.lblLCR_DATE_ECHEANCE.Text = "LCR_DATE_ECHEANCE"
        Me.lblLCR_DATE_ECHEANCE.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblLCR_NOM_TIREUR
        '
        Me.lblLCR_NOM_TIREUR.BackColor = System.Drawing.Color.Transparent
        Me.lblLCR_NOM_TIREUR.BorderColor = System.Drawing.Color.Black
        Me.lblLCR_NOM_TIREUR.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblLCR_NOM_TIREUR.ForeColor = System.Drawing.Color.Black
        Me.lblLCR_NOM_TIREUR.Location = New System.Drawing.Point(8, 0)
        Me.lblLCR_NOM_TIREUR.Name = "lblLCR_NOM_TIREUR"
        Me.lblLCR_NOM_TIREUR.Size = New System.Drawing.Size(142, 13)
        Me.lblLCR_NOM_TIREUR.StylePriority.UseBackColor = False
        Me.lblLCR_NOM_TIREUR.Text = "LCR_NOM_TIREUR"
        Me.lblLCR_NOM_TIREUR.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblLCR_REF_TIREUR
        '
        Me.lblLCR_REF_TIREUR.BackColor = System.Drawing.Color.Transparent
        Me.lblLCR_REF_TIREUR.BorderColor = System.Drawing.Color.Black
        Me.lblLCR_REF_TIREUR.CanGrow = False
        Me.lblLCR_REF_TIREUR.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblLCR_REF_TIREUR.ForeColor = System.Drawing.Color.Black
        Me.lblLCR_REF_TIREUR.Location = New System.Drawing.Point(8, 13)
        Me.lblLCR_REF_TIREUR.Name = "lblLCR_REF_TIREUR"
        Me.lblLCR_REF_TIREUR.Size = New System.Drawing.Size(142, 13)
        Me.lblLCR_REF_TIREUR.StylePriority.UseBackColor = False
        Me.lblLCR_REF_TIREUR.Text = "LCR_REF_TIREUR"
        Me.lblLCR_REF_TIREUR.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text6
        '
        Me.Text6.BackColor = System.Drawing.Color.Transparent
        Me.Text6.BorderColor = System.Drawing.Color.Black
        Me.Text6.CanGrow = False
        Me.Text6.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text6.ForeColor = System.Drawing.Color.Black
        Me.Text6.Location = New System.Drawing.Point(0, 95)
        Me.Text6.Name = "Text6"
        Me.Text6.Size = New System.Drawing.Size(138, 15)
        Me.Text6.StylePriority.UseBackColor = False
        Me.Text6.Text = "Monnaie :"
        Me.Text6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text5
        '
        Me.Text5.BackColor = System.Drawing.Color.Transparent
        Me.Text5.BorderColor = System.Drawing.Color.Black
        Me.Text5.CanGrow = False
        Me.Text5.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text5.ForeColor = System.Drawing.Color.Black
        Me.Text5.Location = New System.Drawing.Point(0, 79)
        Me.Text5.Name = "Text5"
        Me.Text5.Size = New System.Drawing.Size(138, 15)
        Me.Text5.StylePriority.UseBackColor = False
        Me.Text5.Text = "Date de règlement :"
        Me.Text5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text4
        '
        Me.Text4.BackColor = System.Drawing.Color.Transparent
        Me.Text4.BorderColor = System.Drawing.Color.Black
        Me.Text4.CanGrow = False
        Me.Text4.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text4.ForeColor = System.Drawing.Color.Black
        Me.Text4.Location = New System.Drawing.Point(0, 63)
        Me.Text4.Name = "Text4"
        Me.Text4.Size = New System.Drawing.Size(138, 15)
        Me.Text4.StylePriority.UseBackColor = False
        Me.Text4.Text = "N° de Relevé :"
        Me.Text4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text3
        '
        Me.Text3.BackColor = System.Drawing.Color.Transparent
        Me.Text3.BorderColor = System.Drawing.Color.Black
        Me.Text3.CanGrow = False
        Me.Text3.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text3.ForeColor = System.Drawing.Color.Black
        Me.Text3.Location = New System.Drawing.Point(0, 31)
        Me.Text3.Name = "Text3"
        Me.Text3.Size = New System.Drawing.Size(138, 15)
        Me.Text3.StylePriority.UseBackColor = False
        Me.Text3.Text = "RIB/IBAN :"
        Me.Text3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text2
        '
        Me.Text2.BackColor = System.Drawing.Color.Transparent
        Me.Text2.BorderColor = System.Drawing.Color.Black
        Me.Text2.CanGrow = False
        Me.Text2.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text2.ForeColor = System.Drawing.Color.Black
        Me.Text2.Location = New System.Drawing.Point(0, 15)
        Me.Text2.Name = "Text2"
        Me.Text2.Size = New System.Drawing.Size(138, 15)
        Me.Text2.StylePriority.UseBackColor = False
        Me.Text2.Text = "Domiciliation :"
        Me.Text2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text1
        '
        Me.Text1.BackColor = System.Drawing.Color.Transparent
        Me.Text1.BorderColor = System.Drawing.Color.Black
        Me.Text1.CanGrow = False
        Me.Text1.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text1.ForeColor = System.Drawing.Color.Black
        Me.Text1.Location = New System.Drawing.Point(0, 0)
        Me.Text1.Name = "Text1"
        Me.Text1.Size = New System.Drawing.Size(138, 15)
        Me.Text1.StylePriority.UseBackColor = False
        Me.Text1.Text = "Tiré :"
        Me.Text1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblREL_LCR_DATE_EXTRAIT
        '
        Me.lblREL_LCR_DATE_EXTRAIT.BackColor = System.Drawing.Color.Transparent
        Me.lblREL_LCR_DATE_EXTRAIT.BorderColor = System.Drawing.Color.Black
        Me.lblREL_LCR_DATE_EXTRAIT.CanGrow = False
        Me.lblREL_LCR_DATE_EXTRAIT.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblREL_LCR_DATE_EXTRAIT.ForeColor = System.Drawing.Color.Black
        Me.lblREL_LCR_DATE_EXTRAIT.Location = New System.Drawing.Point(139, 79)
        Me.lblREL_LCR_DATE_EXTRAIT.Name = "lblREL_LCR_DATE_EXTRAIT"
        Me.lblREL_LCR_DATE_EXTRAIT.Size = New System.Drawing.Size(528, 15)
        Me.lblREL_LCR_DATE_EXTRAIT.StylePriority.UseBackColor = False
        Me.lblREL_LCR_DATE_EXTRAIT.Text = "REL_LCR_DATE_EXTRAIT"
        Me.lblREL_LCR_DATE_EXTRAIT.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblREL_LCR_DEVISE
        '
        Me.lblREL_LCR_DEVISE.BackColor = System.Drawing.Color.Transparent
        Me.lblREL_LCR_DEVISE.BorderColor = System.Drawing.Color.Black
        Me.lblREL_LCR_DEVISE.CanGrow = False
        Me.lblREL_LCR_DEVISE.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblREL_LCR_DEVISE.ForeColor = System.Drawing.Color.Black
        Me.lblREL_LCR_DEVISE.Location = New System.Drawing.Point(139, 95)
        Me.lblREL_LCR_DEVISE.Name = "lblREL_LCR_DEVISE"
        Me.lblREL_LCR_DEVISE.Size = New System.Drawing.Size(528, 15)
        Me.lblREL_LCR_DEVISE.StylePriority.UseBackColor = False
        Me.lblREL_LCR_DEVISE.Text = "REL_LCR_DEVISE"
        Me.lblREL_LCR_DEVISE.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblREL_LCR_NUM_RELEVE
        '
        Me.lblREL_LCR_NUM_RELEVE.BackColor = System.Drawing.Color.Transparent
        Me.lblREL_LCR_NUM_RELEVE.BorderColor = System.Drawing.Color.Black
        Me.lblREL_LCR_NUM_RELEVE.CanGrow = False
        Me.lblREL_LCR_NUM_RELEVE.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblREL_LCR_NUM_RELEVE.ForeColor = System.Drawing.Color.Black
        Me.lblREL_LCR_NUM_RELEVE.Location = New System.Drawing.Point(139, 62)
        Me.lblREL_LCR_NUM_RELEVE.Name = "lblREL_LCR_NUM_RELEVE"
        Me.lblREL_LCR_NUM_RELEVE.Size = New System.Drawing.Size(528, 15)
        Me.lblREL_LCR_NUM_RELEVE.StylePriority.UseBackColor = False
        Me.lblREL_LCR_NUM_RELEVE.Text = "REL_LCR_NUM_RELEVE"
        Me.lblREL_LCR_NUM_RELEVE.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblSociete
        '
        Me.lblSociete.BackColor = System.Drawing.Color.Transparent
        Me.lblSociete.BorderColor = System.Drawing.Color.Black
        Me.lblSociete.CanGrow = False
        Me.lblSociete.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblSociete.ForeColor = System.Drawing.Color.Black
        Me.lblSociete.Location = New System.Drawing.Point(139, 0)
        Me.lblSociete.Name = "lblSociete"
        Me.lblSociete.Size = New System.Drawing.Size(528, 15)
        Me.lblSociete.StylePriority.UseBackColor = False
        Me.lblSociete.Text = "str_Societe"
        Me.lblSociete.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblCompte
        '
        Me.lblCompte.BackColor = System.Drawing.Color.Transparent
        Me.lblCompte.BorderColor = System.Drawing.Color.Black
        Me.lblCompte.CanGrow = False
        Me.lblCompte.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblCompte.ForeColor = System.Drawing.Color.Black
        Me.lblCompte.Location = New System.Drawing.Point(139, 15)
        Me.lblCompte.Name = "lblCompte"
        Me.lblCompte.Size = New System.Drawing.Size(528, 15)
        Me.lblCompte.StylePriority.UseBackColor = False
        Me.lblCompte.Text = "str_Compte"
        Me.lblCompte.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblRib
        '
        Me.lblRib.BackColor = System.Drawing.Color.Transparent
        Me.lblRib.BorderColor = System.Drawing.Color.Black
        Me.lblRib.CanGrow = False
        Me.lblRib.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblRib.ForeColor = System.Drawing.Color.Black
        Me.lblRib.Location = New System.Drawing.Point(139, 31)
        Me.lblRib.Name = "lblRib"
        Me.lblRib.Size = New System.Drawing.Size(528, 15)
        Me.lblRib.StylePriority.UseBackColor = False
        Me.lblRib.Text = "str_Rib"
        Me.lblRib.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblMontantAccepte
        '
        Me.lblMontantAccepte.BackColor = System.Drawing.Color.Transparent
        Me.lblMontantAccepte.BorderColor = System.Drawing.Color.Black
        Me.lblMontantAccepte.CanGrow = False
        Me.lblMontantAccepte.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblMontantAccepte.ForeColor = System.Drawing.Color.Black
        Me.lblMontantAccepte.Location = New System.Drawing.Point(0, 142)
        Me.lblMontantAccepte.Name = "lblMontantAccepte"
        Me.lblMontantAccepte.Size = New System.Drawing.Size(138, 15)
        Me.lblMontantAccepte.StylePriority.UseBackColor = False
        Me.lblMontantAccepte.Text = "Montant accepté (REL_LCR_DEVISE) :"
        Me.lblMontantAccepte.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblMontantRefuse
        '
        Me.lblMontantRefuse.BackColor = System.Drawing.Color.Transparent
        Me.lblMontantRefuse.BorderColor = System.Drawing.Color.Black
        Me.lblMontantRefuse.CanGrow = False
        Me.lblMontantRefuse.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblMontantRefuse.ForeColor = System.Drawing.Color.Black
        Me.lblMontantRefuse.Location = New System.Drawing.Point(0, 158)
        Me.lblMontantRefuse.Name = "lblMontantRefuse"
        Me.lblMontantRefuse.Size = New System.Drawing.Size(138, 15)
        Me.lblMontantRefuse.StylePriority.UseBackColor = False
        Me.lblMontantRefuse.Text = "Montant refusé (REL_LCR_DEVISE) :"
        Me.lblMontantRefuse.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblMontantInitial
        '
        Me.lblMontantInitial.BackColor = System.Drawing.Color.Transparent
        Me.lblMontantInitial.BorderColor = System.Drawing.Color.Black
        Me.lblMontantInitial.CanGrow = False
        Me.lblMontantInitial.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblMontantInitial.ForeColor = System.Drawing.Color.Black
        Me.lblMontantInitial.Location = New System.Drawing.Point(0, 174)
        Me.lblMontantInitial.Name = "lblMontantInitial"
        Me.lblMontantInitial.Size = New System.Drawing.Size(138, 15)
        Me.lblMontantInitial.StylePriority.UseBackColor = False
        Me.lblMontantInitial.Text = "Montant initial (REL_LCR_DEVISE) :"
        Me.lblMontantInitial.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text24
        '
        Me.Text24.BackColor = System.Drawing.Color.Transparent
        Me.Text24.BorderColor = System.Drawing.Color.Black
        Me.Text24.CanGrow = False
        Me.Text24.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text24.ForeColor = System.Drawing.Color.Black
        Me.Text24.Location = New System.Drawing.Point(0, 126)
        Me.Text24.Name = "Text24"
        Me.Text24.Size = New System.Drawing.Size(138, 15)
        Me.Text24.StylePriority.UseBackColor = False
        Me.Text24.Text = "Nombre de LCR :"
        Me.Text24.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblNbEffets
        '
        Me.lblNbEffets.BackColor = System.Drawing.Color.Transparent
        Me.lblNbEffets.BorderColor = System.Drawing.Color.Black
        Me.lblNbEffets.CanGrow = False
        Me.lblNbEffets.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblNbEffets.ForeColor = System.Drawing.Color.Black
        Me.lblNbEffets.Location = New System.Drawing.Point(139, 126)
        Me.lblNbEffets.Name = "lblNbEffets"
        Me.lblNbEffets.Size = New System.Drawing.Size(528, 15)
        Me.lblNbEffets.StylePriority.UseBackColor = False
        Me.lblNbEffets.Text = "strNb_Effets"
        Me.lblNbEffets.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblREL_LCR_MONTANT_REFUS
        '
        Me.lblREL_LCR_MONTANT_REFUS.BackColor = System.Drawing.Color.Transparent
        Me.lblREL_LCR_MONTANT_REFUS.BorderColor = System.Drawing.Color.Black
        Me.lblREL_LCR_MONTANT_REFUS.CanGrow = False
        Me.lblREL_LCR_MONTANT_REFUS.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblREL_LCR_MONTANT_REFUS.ForeColor = System.Drawing.Color.Black
        Me.lblREL_LCR_MONTANT_REFUS.Location = New System.Drawing.Point(139, 158)
        Me.lblREL_LCR_MONTANT_REFUS.Name = "lblREL_LCR_MONTANT_REFUS"
        Me.lblREL_LCR_MONTANT_REFUS.Size = New System.Drawing.Size(528, 15)
        Me.lblREL_LCR_MONTANT_REFUS.StylePriority.UseBackColor = False
        Me.lblREL_LCR_MONTANT_REFUS.Text = "REL_LCR_MONTANT_REFUS"
        Me.lblREL_LCR_MONTANT_REFUS.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblREL_LCR_MONTANT_INITIAL
        '
        Me.lblREL_LCR_MONTANT_INITIAL.BackColor = System.Drawing.Color.Transparent
        Me.lblREL_LCR_MONTANT_INITIAL.BorderColor = System.Drawing.Color.Black
        Me.lblREL_LCR_MONTANT_INITIAL.CanGrow = False
        Me.lblREL_LCR_MONTANT_INITIAL.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblREL_LCR_MONTANT_INITIAL.ForeColor = System.Drawing.Color.Black
        Me.lblREL_LCR_MONTANT_INITIAL.Location = New System.Drawing.Point(139, 174)
        Me.lblREL_LCR_MONTANT_INITIAL.Name = "lblREL_LCR_MONTANT_INITIAL"
        Me.lblREL_LCR_MONTANT_INITIAL.Size = New System.Drawing.Size(528, 15)
        Me.lblREL_LCR_MONTANT_INITIAL.StylePriority.UseBackColor = False
        Me.lblREL_LCR_MONTANT_INITIAL.Text = "REL_LCR_MONTANT_INITIAL"
        Me.lblREL_LCR_MONTANT_INITIAL.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblREL_LCR_MONTANT_ACC
        '
        Me.lblREL_LCR_MONTANT_ACC.BackColor = System.Drawing.Color.Transparent
        Me.lblREL_LCR_MONTANT_ACC.BorderColor = System.Drawing.Color.Black
        Me.lblREL_LCR_MONTANT_ACC.CanGrow = False
        Me.lblREL_LCR_MONTANT_ACC.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblREL_LCR_MONTANT_ACC.ForeColor = System.Drawing.Color.Black
        Me.lblREL_LCR_MONTANT_ACC.Location = New System.Drawing.Point(139, 142)
        Me.lblREL_LCR_MONTANT_ACC.Name = "lblREL_LCR_MONTANT_ACC"
        Me.lblREL_LCR_MONTANT_ACC.Size = New System.Drawing.Size(528, 15)
        Me.lblREL_LCR_MONTANT_ACC.StylePriority.UseBackColor = False
        Me.lblREL_LCR_MONTANT_ACC.Text = "REL_LCR_MONTANT_ACC"
        Me.lblREL_LCR_MONTANT_ACC.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text22
        '
        Me.Text22.BackColor = System.Drawing.Color.Transparent
        Me.Text22.BorderColor = System.Drawing.Color.Black
        Me.Text22.CanGrow = False
        Me.Text22.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Text22.ForeColor = System.Drawing.Color.Black
        Me.Text22.Location = New System.Drawing.Point(0, 0)
        Me.Text22.Name = "Text22"
        Me.Text22.Size = New System.Drawing.Size(667, 15)
        Me.Text22.StylePriority.UseBackColor = False
        Me.Text22.Text = "Détail des effets refusés "
        Me.Text22.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text23
        '
        Me.Text23.BackColor = System.Drawing.Color.Transparent
        Me.Text23.BorderColor = System.Drawing.Color.Black
        Me.Text23.CanGrow = False
        Me.Text23.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Text23.ForeColor = System.Drawing.Color.Black
        Me.Text23.Location = New System.Drawing.Point(0, 0)
        Me.Text23.Name = "Text23"
        Me.Text23.Size = New System.Drawing.Size(667, 15)
        Me.Text23.StylePriority.UseBackColor = False
        Me.Text23.Text = "Détail des effets"
        Me.Text23.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text8
        '
        Me.Text8.BackColor = System.Drawing.Color.Transparent
        Me.Text8.BorderColor = System.Drawing.Color.Black
        Me.Text8.CanGrow = False
        Me.Text8.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text8.ForeColor = System.Drawing.Color.Black
        Me.Text8.Location = New System.Drawing.Point(150, 2)
        Me.Text8.Name = "Text8"
        Me.Text8.Size = New System.Drawing.Size(50, 13)
        Me.Text8.StylePriority.UseBackColor = False
        Me.Text8.Text = "Echéance"
        Me.Text8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text9
        '
        Me.Text9.BackColor = System.Drawing.Color.Transparent
        Me.Text9.BorderColor = System.Drawing.Color.Black
        Me.Text9.CanGrow = False
        Me.Text9.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text9.ForeColor = System.Drawing.Color.Black
        Me.Text9.Location = New System.Drawing.Point(8, 16)
        Me.Text9.Name = "Text9"
        Me.Text9.Size = New System.Drawing.Size(142, 12)
        Me.Text9.StylePriority.UseBackColor = False
        Me.Text9.Text = "Ref. tireur"
        Me.Text9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text10
        '
        Me.Text10.BackColor = System.Drawing.Color.Transparent
        Me.Text10.BorderColor = System.Drawing.Color.Black
        Me.Text10.CanGrow = False
        Me.Text10.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text10.ForeColor = System.Drawing.Color.Black
        Me.Text10.Location = New System.Drawing.Point(208, 2)
        Me.Text10.Name = "Text10"
        Me.Text10.Size = New System.Drawing.Size(83, 12)
        Me.Text10.StylePriority.UseBackColor = False
        Me.Text10.Text = "Ref. tiré"
        Me.Text10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text11
        '
        Me.Text11.BackColor = System.Drawing.Color.Transparent
        Me.Text11.BorderColor = System.Drawing.Color.Black
        Me.Text11.CanGrow = False
        Me.Text11.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text11.ForeColor = System.Drawing.Color.Black
        Me.Text11.Location = New System.Drawing.Point(292, 2)
        Me.Text11.Name = "Text11"
        Me.Text11.Size = New System.Drawing.Size(25, 13)
        Me.Text11.StylePriority.UseBackColor = False
        Me.Text11.StylePriority.UseTextAlignment = False
        Me.Text11.Text = "Acc."
        Me.Text11.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'Text12
        '
        Me.Text12.BackColor = System.Drawing.Color.Transparent
        Me.Text12.BorderColor = System.Drawing.Color.Black
        Me.Text12.CanGrow = False
        Me.Text12.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text12.ForeColor = System.Drawing.Color.Black
        Me.Text12.Location = New System.Drawing.Point(317, 2)
        Me.Text12.Name = "Text12"
        Me.Text12.Size = New System.Drawing.Size(100, 13)
        Me.Text12.StylePriority.UseBackColor = False
        Me.Text12.Text = "Montant accepté"
        Me.Text12.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'Text13
        '
        Me.Text13.BackColor = System.Drawing.Color.Transparent
        Me.Text13.BorderColor = System.Drawing.Color.Black
        Me.Text13.CanGrow = False
        Me.Text13.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text13.ForeColor = System.Drawing.Color.Black
        Me.Text13.Location = New System.Drawing.Point(417, 2)
        Me.Text13.Name = "Text13"
        Me.Text13.Size = New System.Drawing.Size(100, 13)
        Me.Text13.StylePriority.UseBackColor = False
        Me.Text13.Text = "Montant refusé"
        Me.Text13.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'Text14
        '
        Me.Text14.BackColor = System.Drawing.Color.Transparent
        Me.Text14.BorderColor = System.Drawing.Color.Black
        Me.Text14.CanGrow = False
        Me.Text14.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text14.ForeColor = System.Drawing.Color.Black
        Me.Text14.Location = New System.Drawing.Point(517, 2)
        Me.Text14.Name = "Text14"
        Me.Text14.Size = New System.Drawing.Size(42, 13)
        Me.Text14.StylePriority.UseBackColor = False
        Me.Text14.Text = "Motif"
        Me.Text14.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'Text15
        '
        Me.Text15.BackColor = System.Drawing.Color.Transparent
        Me.Text15.BorderColor = System.Drawing.Color.Black
        Me.Text15.CanGrow = False
        Me.Text15.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text15.ForeColor = System.Drawing.Color.Black
        Me.Text15.Location = New System.Drawing.Point(559, 2)
        Me.Text15.Name = "Text15"
        Me.Text15.Size = New System.Drawing.Size(102, 13)
        Me.Text15.StylePriority.UseBackColor = False
        Me.Text15.Text = "Montant à payer"
        Me.Text15.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'Text7
        '
        Me.Text7.BackColor = System.Drawing.Color.Transparent
        Me.Text7.BorderColor = System.Drawing.Color.Black
        Me.Text7.CanGrow = False
        Me.Text7.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text7.ForeColor = System.Drawing.Color.Black
        Me.Text7.Location = New System.Drawing.Point(8, 2)
        Me.Text7.Name = "Text7"
        Me.Text7.Size = New System.Drawing.Size(142, 13)
        Me.Text7.StylePriority.UseBackColor = False
        Me.Text7.Text = "Tireur"
        Me.Text7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'PageHeader
        '
        Me.PageHeader.BackColor = System.Drawing.Color.Transparent
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrPageInfo1, Me.lblDate, Me.Text16})
        Me.PageHeader.Height = 58
        Me.PageHeader.Name = "PageHeader"
        Me.PageHeader.StylePriority.UseBackColor = False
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
        'Text16
        '
        Me.Text16.BackColor = System.Drawing.Color.LightGray
        Me.Text16.BorderColor = System.Drawing.Color.Black
        Me.Text16.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.Text16.CanGrow = False
        Me.Text16.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Text16.ForeColor = System.Drawing.Color.Black
        Me.Text16.Location = New System.Drawing.Point(0, 25)
        Me.Text16.Name = "Text16"
        Me.Text16.Size = New System.Drawing.Size(667, 25)
        Me.Text16.StylePriority.UseBackColor = False
        Me.Text16.StylePriority.UseBorders = False
        Me.Text16.StylePriority.UseTextAlignment = False
        Me.Text16.Text = "Réponse aux LCR à payer"
        Me.Text16.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'PageFooter
        '
        Me.PageFooter.BackColor = System.Drawing.Color.Transparent
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel1})
        Me.PageFooter.Height = 30
        Me.PageFooter.Name = "PageFooter"
        Me.PageFooter.StylePriority.UseBackColor = False
        '
        'XrLabel1
        '
        Me.XrLabel1.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel1.BorderColor = System.Drawing.Color.Black
        Me.XrLabel1.CanGrow = False
        Me.XrLabel1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel1.ForeColor = System.Drawing.Color.Black
        Me.XrLabel1.Location = New System.Drawing.Point(0, 17)
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.Size = New System.Drawing.Size(667, 13)
        Me.XrLabel1.StylePriority.UseBackColor = False
        Me.XrLabel1.Text = "TURBO Suite Entreprise v2"
        Me.XrLabel1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'GroupHeader_
        '
        Me.GroupHeader_.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text15, Me.Text14, Me.Text13, Me.Text12, Me.Text11, Me.Text10, Me.Text9, Me.Text8, Me.Text7})
        Me.GroupHeader_.Height = 35
        Me.GroupHeader_.Name = "GroupHeader_"
        Me.GroupHeader_.RepeatEveryPage = True
        '
        'GroupHeaderDetail
        '
        Me.GroupHeaderDetail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text23})
        Me.GroupHeaderDetail.Height = 15
        Me.GroupHeaderDetail.Level = 1
        Me.GroupHeaderDetail.Name = "GroupHeaderDetail"
        Me.GroupHeaderDetail.RepeatEveryPage = True
        '
        'GroupHeaderRefuses
        '
        Me.GroupHeaderRefuses.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text22})
        Me.GroupHeaderRefuses.Height = 15
        Me.GroupHeaderRefuses.Level = 2
        Me.GroupHeaderRefuses.Name = "GroupHeaderRefuses"
        Me.GroupHeaderRefuses.RepeatEveryPage = True
        '
        'GroupHeaderTire
        '
        Me.GroupHeaderTire.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text1, Me.lblREL_LCR_MONTANT_INITIAL, Me.lblREL_LCR_MONTANT_REFUS, Me.lblNbEffets, Me.Text24, Me.lblMontantInitial, Me.lblMontantRefuse, Me.lblMontantAccepte, Me.lblRib, Me.lblCompte, Me.lblSociete, Me.lblREL_LCR_NUM_RELEVE, Me.lblREL_LCR_DEVISE, Me.lblREL_LCR_DATE_EXTRAIT, Me.lblREL_LCR_MONTANT_ACC, Me.Text2, Me.Text3, Me.Text4, Me.Text5, Me.Text6})
        Me.GroupHeaderTire.Height = 197
        Me.GroupHeaderTire.Level = 3
        Me.GroupHeaderTire.Name = "GroupHeaderTire"
        Me.GroupHeaderTire.RepeatEveryPage = True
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
        Me.XrCrossBandBox1.StartBand = Me.GroupHeader_
        Me.XrCrossBandBox1.StartPoint = New System.Drawing.Point(0, 33)
        Me.XrCrossBandBox1.Width = 667
        '
        'DetailReportSautDePage
        '
        Me.DetailReportSautDePage.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailSautDePage})
        Me.DetailReportSautDePage.Level = 0
        Me.DetailReportSautDePage.Name = "DetailReportSautDePage"
        '
        'DetailSautDePage
        '
        Me.DetailSautDePage.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrPageBreak1})
        Me.DetailSautDePage.Height = 2
        Me.DetailSautDePage.Name = "DetailSautDePage"
        Me.DetailSautDePage.Visible = False
        '
        'XrPageBreak1
        '
        Me.XrPageBreak1.Location = New System.Drawing.Point(0, 0)
        Me.XrPageBreak1.Name = "XrPageBreak1"
        '
        'XrCrossBandBox2
        '
        Me.XrCrossBandBox2.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox2.BorderWidth = 1
        Me.XrCrossBandBox2.EndBand = Me.GroupHeader_
        Me.XrCrossBandBox2.EndPoint = New System.Drawing.Point(0, 30)
        Me.XrCrossBandBox2.Name = "XrCrossBandBox2"
        Me.XrCrossBandBox2.StartBand = Me.GroupHeader_
        Me.XrCrossBandBox2.StartPoint = New System.Drawing.Point(0, 0)
        Me.XrCrossBandBox2.Width = 667
        '
        'XR_REL_ReponseRLCR
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.PageHeader, Me.PageFooter, Me.GroupHeader_, Me.GroupHeaderDetail, Me.GroupHeaderRefuses, Me.GroupHeaderTire, Me.GroupFooter, Me.DetailReportSautDePage})
        Me.CrossBandControls.AddRange(New DevExpress.XtraReports.UI.XRCrossBandControl() {Me.XrCrossBandBox1, Me.XrCrossBandBox2})
        Me.Margins = New System.Drawing.Printing.Margins(80, 80, 80, 40)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Version = "9.2"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents lblLCR_MONTANT_INITIAL As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblLCR_MONTANT_ACC As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblLCR_MONTANT_REFUS As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblLCR_MOTIF_REFUS As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblLCR_ACCEPTATION As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblLCR_REF_TIRE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblLCR_DATE_ECHEANCE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblLCR_NOM_TIREUR As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblLCR_REF_TIREUR As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblREL_LCR_DATE_EXTRAIT As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblREL_LCR_DEVISE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblREL_LCR_NUM_RELEVE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSociete As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCompte As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblRib As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblMontantAccepte As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblMontantRefuse As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblMontantInitial As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text24 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNbEffets As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblREL_LCR_MONTANT_REFUS As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblREL_LCR_MONTANT_INITIAL As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblREL_LCR_MONTANT_ACC As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text22 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text23 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text8 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text9 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text10 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text11 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text12 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text13 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text14 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text15 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents Text16 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents lblDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeader_ As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderDetail As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderRefuses As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderTire As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupFooter As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents XrCrossBandBox1 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents DetailReportSautDePage As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailSautDePage As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents XrPageBreak1 As DevExpress.XtraReports.UI.XRPageBreak
    Friend WithEvents XrCrossBandBox2 As DevExpress.XtraReports.UI.XRCrossBandBox
End Class
