Partial Class XR_REL_Ecritures
    Inherits DevExpress.XtraReports.UI.XtraReport

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand
        Me.Text3 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text4 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblRib = New DevExpress.XtraReports.UI.XRLabel
        Me.Text9 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDevise = New DevExpress.XtraReports.UI.XRLabel
        Me.Text5 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblPeriode = New DevExpress.XtraReports.UI.XRLabel
        Me.Text6 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblTri = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCompteAgence = New DevExpress.XtraReports.UI.XRLabel
        Me.lblNomSociete = New DevExpress.XtraReports.UI.XRLabel
        Me.Text2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblRechercheMontant = New DevExpress.XtraReports.UI.XRLabel
        Me.lblRechercheDateOperation = New DevExpress.XtraReports.UI.XRLabel
        Me.lblRechercheDateValeur = New DevExpress.XtraReports.UI.XRLabel
        Me.lblRechercheNumeroPiece = New DevExpress.XtraReports.UI.XRLabel
        Me.lblRechercheTypeOperation = New DevExpress.XtraReports.UI.XRLabel
        Me.lblRechercheTypeOperationGroupe = New DevExpress.XtraReports.UI.XRLabel
        Me.Text23 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCredit_1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDebit_1 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text25 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text26 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text28 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text7 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text8 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text10 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text11 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text12 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDebit_2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCredit_2 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text27 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text29 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text30 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text31 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDebit_3 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCredit_3 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text32 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text14 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text15 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text17 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text18 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text19 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDebit_4 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCredit_4 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text20 = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupFooter7 = New DevExpress.XtraReports.UI.GroupFooterBand
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo
        Me.Text1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDebit1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCredit1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_DATEVAL_1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblLIBREF_1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_NUMPIECE_1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_DATEOPE_1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_DATEOPE_2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblLIBREF_2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_NUMPIECE_2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_DATEVAL_2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_PREV_2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDebit2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCredit2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_NUMPIECE_3 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_DATEOPE_3 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblLIBREF_3 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_DATEVAL_3 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDebit3 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCredit3 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblFrancs3 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_DATEOPE_4 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_DATEVAL_4 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_NUMPIECE_4 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblLIBREF_4 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_PREV_4 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDebit4 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCredit4 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblFrancs4 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_COMPL_5 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblECR_COMPL_6 = New DevExpress.XtraReports.UI.XRLabel
        Me.ReportFooter = New DevExpress.XtraReports.UI.ReportFooterBand
        Me.lblSommeDebit = New DevExpress.XtraReports.UI.XRLabel
        Me.lblNbTotalEcritures = New DevExpress.XtraReports.UI.XRLabel
        Me.lvlSommeCredit = New DevExpress.XtraReports.UI.XRLabel
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeader_4 = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.GroupHeader_3 = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.GroupHeader_2 = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.GroupHeader_1 = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.GroupHeaderRechercheTypeOperationGroupe = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.GroupHeaderRechercheTypeOperation = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.GroupHeaderRechercheNumeroPiece = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.GroupHeaderRechercheDateValeur = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.GroupHeaderRechercheDateOperation = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.GroupHeaderRechercheMontant = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.GroupHeaderSociete = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.DetailReport_1 = New DevExpress.XtraReports.UI.DetailReportBand
        Me.Detail_1 = New DevExpress.XtraReports.UI.DetailBand
        Me.DetailReport_2 = New DevExpress.XtraReports.UI.DetailReportBand
        Me.Detail_2 = New DevExpress.XtraReports.UI.DetailBand
        Me.DetailReport_3 = New DevExpress.XtraReports.UI.DetailReportBand
        Me.Detail_3 = New DevExpress.XtraReports.UI.DetailBand
        Me.DetailReport_4 = New DevExpress.XtraReports.UI.DetailReportBand
        Me.Detail_4 = New DevExpress.XtraReports.UI.DetailBand
        Me.DetailReport_5 = New DevExpress.XtraReports.UI.DetailReportBand
        Me.Detail_5 = New DevExpress.XtraReports.UI.DetailBand
        Me.DetailReport_6 = New DevExpress.XtraReports.UI.DetailReportBand
        Me.Detail_6 = New DevExpress.XtraReports.UI.DetailBand
        Me.XrCrossBandBox1 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.GroupHeader = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.XrCrossBandBox2 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.XrCrossBandBox3 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.XrCrossBandBox4 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.XrCrossBandBox5 = New DevExpress.XtraReports.UI.XRCrossBandBox
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.BackColor = System.Drawing.Color.Transparent
        Me.Detail.Height = 0
        Me.Detail.Name = "Detail"
        Me.Detail.StylePriority.UseBackColor = False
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
        Me.Text3.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.Text3.Size = New System.Drawing.Size(117, 13)
        Me.Text3.StylePriority.UseBackColor = False
        Me.Text3.StylePriority.UsePadding = False
        Me.Text3.StylePriority.UseTextAlignment = False
        Me.Text3.Text = "Domiciliation bancaire :"
        Me.Text3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text4
        '
        Me.Text4.BackColor = System.Drawing.Color.Transparent
        Me.Text4.BorderColor = System.Drawing.Color.Black
        Me.Text4.CanGrow = False
        Me.Text4.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text4.ForeColor = System.Drawing.Color.Black
        Me.Text4.Location = New System.Drawing.Point(0, 33)
        Me.Text4.Name = "Text4"
        Me.Text4.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.Text4.Size = New System.Drawing.Size(117, 13)
        Me.Text4.StylePriority.UseBackColor = False
        Me.Text4.StylePriority.UsePadding = False
        Me.Text4.StylePriority.UseTextAlignment = False
        Me.Text4.Text = "RIB :"
        Me.Text4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblRib
        '
        Me.lblRib.BackColor = System.Drawing.Color.Transparent
        Me.lblRib.BorderColor = System.Drawing.Color.Black
        Me.lblRib.CanGrow = False
        Me.lblRib.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblRib.ForeColor = System.Drawing.Color.Black
        Me.lblRib.Location = New System.Drawing.Point(125, 33)
        Me.lblRib.Name = "lblRib"
        Me.lblRib.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblRib.Size = New System.Drawing.Size(567, 12)
        Me.lblRib.StylePriority.UseBackColor = False
        Me.lblRib.StylePriority.UsePadding = False
        Me.lblRib.StylePriority.UseTextAlignment = False
        Me.lblRib.Text = "str_Rib"
        Me.lblRib.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text9
        '
        Me.Text9.BackColor = System.Drawing.Color.Transparent
        Me.Text9.BorderColor = System.Drawing.Color.Black
        Me.Text9.CanGrow = False
        Me.Text9.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text9.ForeColor = System.Drawing.Color.Black
        Me.Text9.Location = New System.Drawing.Point(0, 67)
        Me.Text9.Name = "Text9"
        Me.Text9.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.Text9.Size = New System.Drawing.Size(117, 13)
        Me.Text9.StylePriority.UseBackColor = False
        Me.Text9.StylePriority.UsePadding = False
        Me.Text9.StylePriority.UseTextAlignment = False
        Me.Text9.Text = "Devise :"
        Me.Text9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDevise
        '
        Me.lblDevise.BackColor = System.Drawing.Color.Transparent
        Me.lblDevise.BorderColor = System.Drawing.Color.Black
        Me.lblDevise.CanGrow = False
        Me.lblDevise.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblDevise.ForeColor = System.Drawing.Color.Black
        Me.lblDevise.Location = New System.Drawing.Point(125, 67)
        Me.lblDevise.Name = "lblDevise"
        Me.lblDevise.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblDevise.Size = New System.Drawing.Size(567, 12)
        Me.lblDevise.StylePriority.UseBackColor = False
        Me.lblDevise.StylePriority.UsePadding = False
        Me.lblDevise.StylePriority.UseTextAlignment = False
        Me.lblDevise.Text = "str_Devise"
        Me.lblDevise.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text5
        '
        Me.Text5.BackColor = System.Drawing.Color.Transparent
        Me.Text5.BorderColor = System.Drawing.Color.Black
        Me.Text5.CanGrow = False
        Me.Text5.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text5.ForeColor = System.Drawing.Color.Black
        Me.Text5.Location = New System.Drawing.Point(0, 50)
        Me.Text5.Name = "Text5"
        Me.Text5.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.Text5.Size = New System.Drawing.Size(117, 13)
        Me.Text5.StylePriority.UseBackColor = False
        Me.Text5.StylePriority.UsePadding = False
        Me.Text5.StylePriority.UseTextAlignment = False
        Me.Text5.Text = "Période analysée :"
        Me.Text5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblPeriode
        '
        Me.lblPeriode.BackColor = System.Drawing.Color.Transparent
        Me.lblPeriode.BorderColor = System.Drawing.Color.Black
        Me.lblPeriode.CanGrow = False
        Me.lblPeriode.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblPeriode.ForeColor = System.Drawing.Color.Black
        Me.lblPeriode.Location = New System.Drawing.Point(125, 50)
        Me.lblPeriode.Name = "lblPeriode"
        Me.lblPeriode.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblPeriode.Size = New System.Drawing.Size(567, 12)
        Me.lblPeriode.StylePriority.UseBackColor = False
        Me.lblPeriode.StylePriority.UsePadding = False
        Me.lblPeriode.StylePriority.UseTextAlignment = False
        Me.lblPeriode.Text = "Periode"
        Me.lblPeriode.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text6
        '
        Me.Text6.BackColor = System.Drawing.Color.Transparent
        Me.Text6.BorderColor = System.Drawing.Color.Black
        Me.Text6.CanGrow = False
        Me.Text6.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text6.ForeColor = System.Drawing.Color.Black
        Me.Text6.Location = New System.Drawing.Point(0, 83)
        Me.Text6.Name = "Text6"
        Me.Text6.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.Text6.Size = New System.Drawing.Size(117, 13)
        Me.Text6.StylePriority.UseBackColor = False
        Me.Text6.StylePriority.UsePadding = False
        Me.Text6.StylePriority.UseTextAlignment = False
        Me.Text6.Text = "Sélection :"
        Me.Text6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblTri
        '
        Me.lblTri.BackColor = System.Drawing.Color.Transparent
        Me.lblTri.BorderColor = System.Drawing.Color.Black
        Me.lblTri.CanGrow = False
        Me.lblTri.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblTri.ForeColor = System.Drawing.Color.Black
        Me.lblTri.Location = New System.Drawing.Point(125, 83)
        Me.lblTri.Name = "lblTri"
        Me.lblTri.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblTri.Size = New System.Drawing.Size(567, 12)
        Me.lblTri.StylePriority.UseBackColor = False
        Me.lblTri.StylePriority.UsePadding = False
        Me.lblTri.StylePriority.UseTextAlignment = False
        Me.lblTri.Text = "Tri"
        Me.lblTri.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblCompteAgence
        '
        Me.lblCompteAgence.BackColor = System.Drawing.Color.Transparent
        Me.lblCompteAgence.BorderColor = System.Drawing.Color.Black
        Me.lblCompteAgence.CanGrow = False
        Me.lblCompteAgence.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblCompteAgence.ForeColor = System.Drawing.Color.Black
        Me.lblCompteAgence.Location = New System.Drawing.Point(125, 17)
        Me.lblCompteAgence.Name = "lblCompteAgence"
        Me.lblCompteAgence.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblCompteAgence.Size = New System.Drawing.Size(567, 12)
        Me.lblCompteAgence.StylePriority.UseBackColor = False
        Me.lblCompteAgence.StylePriority.UsePadding = False
        Me.lblCompteAgence.StylePriority.UseTextAlignment = False
        Me.lblCompteAgence.Text = "strLibelle_Compte (Agence : strNomAgence)"
        Me.lblCompteAgence.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblNomSociete
        '
        Me.lblNomSociete.BackColor = System.Drawing.Color.Transparent
        Me.lblNomSociete.BorderColor = System.Drawing.Color.Black
        Me.lblNomSociete.CanGrow = False
        Me.lblNomSociete.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblNomSociete.ForeColor = System.Drawing.Color.Black
        Me.lblNomSociete.Location = New System.Drawing.Point(125, 0)
        Me.lblNomSociete.Name = "lblNomSociete"
        Me.lblNomSociete.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblNomSociete.Size = New System.Drawing.Size(567, 12)
        Me.lblNomSociete.StylePriority.UseBackColor = False
        Me.lblNomSociete.StylePriority.UsePadding = False
        Me.lblNomSociete.StylePriority.UseTextAlignment = False
        Me.lblNomSociete.Text = "strNom_Societe"
        Me.lblNomSociete.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text2
        '
        Me.Text2.BackColor = System.Drawing.Color.Transparent
        Me.Text2.BorderColor = System.Drawing.Color.Black
        Me.Text2.CanGrow = False
        Me.Text2.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text2.ForeColor = System.Drawing.Color.Black
        Me.Text2.Location = New System.Drawing.Point(0, 0)
        Me.Text2.Name = "Text2"
        Me.Text2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.Text2.Size = New System.Drawing.Size(117, 13)
        Me.Text2.StylePriority.UseBackColor = False
        Me.Text2.StylePriority.UsePadding = False
        Me.Text2.StylePriority.UseTextAlignment = False
        Me.Text2.Text = "Société :"
        Me.Text2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblRechercheMontant
        '
        Me.lblRechercheMontant.BackColor = System.Drawing.Color.Transparent
        Me.lblRechercheMontant.BorderColor = System.Drawing.Color.Black
        Me.lblRechercheMontant.CanGrow = False
        Me.lblRechercheMontant.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblRechercheMontant.ForeColor = System.Drawing.Color.Black
        Me.lblRechercheMontant.Location = New System.Drawing.Point(117, 0)
        Me.lblRechercheMontant.Name = "lblRechercheMontant"
        Me.lblRechercheMontant.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblRechercheMontant.Size = New System.Drawing.Size(575, 12)
        Me.lblRechercheMontant.StylePriority.UseBackColor = False
        Me.lblRechercheMontant.StylePriority.UsePadding = False
        Me.lblRechercheMontant.StylePriority.UseTextAlignment = False
        Me.lblRechercheMontant.Text = "strRecherche_Montant"
        Me.lblRechercheMontant.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblRechercheDateOperation
        '
        Me.lblRechercheDateOperation.BackColor = System.Drawing.Color.Transparent
        Me.lblRechercheDateOperation.BorderColor = System.Drawing.Color.Black
        Me.lblRechercheDateOperation.CanGrow = False
        Me.lblRechercheDateOperation.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblRechercheDateOperation.ForeColor = System.Drawing.Color.Black
        Me.lblRechercheDateOperation.Location = New System.Drawing.Point(117, 0)
        Me.lblRechercheDateOperation.Name = "lblRechercheDateOperation"
        Me.lblRechercheDateOperation.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblRechercheDateOperation.Size = New System.Drawing.Size(575, 12)
        Me.lblRechercheDateOperation.StylePriority.UseBackColor = False
        Me.lblRechercheDateOperation.StylePriority.UsePadding = False
        Me.lblRechercheDateOperation.StylePriority.UseTextAlignment = False
        Me.lblRechercheDateOperation.Text = "strRechercheDate_Operation"
        Me.lblRechercheDateOperation.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblRechercheDateValeur
        '
        Me.lblRechercheDateValeur.BackColor = System.Drawing.Color.Transparent
        Me.lblRechercheDateValeur.BorderColor = System.Drawing.Color.Black
        Me.lblRechercheDateValeur.CanGrow = False
        Me.lblRechercheDateValeur.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblRechercheDateValeur.ForeColor = System.Drawing.Color.Black
        Me.lblRechercheDateValeur.Location = New System.Drawing.Point(117, 0)
        Me.lblRechercheDateValeur.Name = "lblRechercheDateValeur"
        Me.lblRechercheDateValeur.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblRechercheDateValeur.Size = New System.Drawing.Size(575, 12)
        Me.lblRechercheDateValeur.StylePriority.UseBackColor = False
        Me.lblRechercheDateValeur.StylePriority.UsePadding = False
        Me.lblRechercheDateValeur.StylePriority.UseTextAlignment = False
        Me.lblRechercheDateValeur.Text = "strRechercheDate_Valeur"
        Me.lblRechercheDateValeur.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblRechercheNumeroPiece
        '
        Me.lblRechercheNumeroPiece.BackColor = System.Drawing.Color.Transparent
        Me.lblRechercheNumeroPiece.BorderColor = System.Drawing.Color.Black
        Me.lblRechercheNumeroPiece.CanGrow = False
        Me.lblRechercheNumeroPiece.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblRechercheNumeroPiece.ForeColor = System.Drawing.Color.Black
        Me.lblRechercheNumeroPiece.Location = New System.Drawing.Point(117, 0)
        Me.lblRechercheNumeroPiece.Name = "lblRechercheNumeroPiece"
        Me.lblRechercheNumeroPiece.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblRechercheNumeroPiece.Size = New System.Drawing.Size(575, 12)
        Me.lblRechercheNumeroPiece.StylePriority.UseBackColor = False
        Me.lblRechercheNumeroPiece.StylePriority.UsePadding = False
        Me.lblRechercheNumeroPiece.StylePriority.UseTextAlignment = False
        Me.lblRechercheNumeroPiece.Text = "strRechercheNumero_Piece"
        Me.lblRechercheNumeroPiece.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblRechercheTypeOperation
        '
        Me.lblRechercheTypeOperation.BackColor = System.Drawing.Color.Transparent
        Me.lblRechercheTypeOperation.BorderColor = System.Drawing.Color.Black
        Me.lblRechercheTypeOperation.CanGrow = False
        Me.lblRechercheTypeOperation.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblRechercheTypeOperation.ForeColor = System.Drawing.Color.Black
        Me.lblRechercheTypeOperation.Location = New System.Drawing.Point(117, 0)
        Me.lblRechercheTypeOperation.Name = "lblRechercheTypeOperation"
        Me.lblRechercheTypeOperation.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblRechercheTypeOperation.Size = New System.Drawing.Size(575, 12)
        Me.lblRechercheTypeOperation.StylePriority.UseBackColor = False
        Me.lblRechercheTypeOperation.StylePriority.UsePadding = False
        Me.lblRechercheTypeOperation.StylePriority.UseTextAlignment = False
        Me.lblRechercheTypeOperation.Text = "strRechercheType_Operation"
        Me.lblRechercheTypeOperation.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblRechercheTypeOperationGroupe
        '
        Me.lblRechercheTypeOperationGroupe.BackColor = System.Drawing.Color.Transparent
        Me.lblRechercheTypeOperationGroupe.BorderColor = System.Drawing.Color.Black
        Me.lblRechercheTypeOperationGroupe.CanGrow = False
        Me.lblRechercheTypeOperationGroupe.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblRechercheTypeOperationGroupe.ForeColor = System.Drawing.Color.Black
        Me.lblRechercheTypeOperationGroupe.Location = New System.Drawing.Point(117, 0)
        Me.lblRechercheTypeOperationGroupe.Name = "lblRechercheTypeOperationGroupe"
        Me.lblRechercheTypeOperationGroupe.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblRechercheTypeOperationGroupe.Size = New System.Drawing.Size(575, 12)
        Me.lblRechercheTypeOperationGroupe.StylePriority.UseBackColor = False
        Me.lblRechercheTypeOperationGroupe.StylePriority.UsePadding = False
        Me.lblRechercheTypeOperationGroupe.StylePriority.UseTextAlignment = False
        Me.lblRechercheTypeOperationGroupe.Text = "strRechercheTypeOperation_Groupe"
        Me.lblRechercheTypeOperationGroupe.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text23
        '
        Me.Text23.BackColor = System.Drawing.Color.Transparent
        Me.Text23.BorderColor = System.Drawing.Color.Black
        Me.Text23.CanGrow = False
        Me.Text23.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text23.ForeColor = System.Drawing.Color.Black
        Me.Text23.Location = New System.Drawing.Point(2, 8)
        Me.Text23.Name = "Text23"
        Me.Text23.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.Text23.Size = New System.Drawing.Size(48, 17)
        Me.Text23.StylePriority.UseBackColor = False
        Me.Text23.StylePriority.UsePadding = False
        Me.Text23.StylePriority.UseTextAlignment = False
        Me.Text23.Text = "Date"
        Me.Text23.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblCredit_1
        '
        Me.lblCredit_1.BackColor = System.Drawing.Color.Transparent
        Me.lblCredit_1.BorderColor = System.Drawing.Color.Black
        Me.lblCredit_1.CanGrow = False
        Me.lblCredit_1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblCredit_1.ForeColor = System.Drawing.Color.Black
        Me.lblCredit_1.Location = New System.Drawing.Point(600, 8)
        Me.lblCredit_1.Name = "lblCredit_1"
        Me.lblCredit_1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblCredit_1.Size = New System.Drawing.Size(90, 17)
        Me.lblCredit_1.StylePriority.UseBackColor = False
        Me.lblCredit_1.StylePriority.UsePadding = False
        Me.lblCredit_1.StylePriority.UseTextAlignment = False
        Me.lblCredit_1.Text = "Credit"
        Me.lblCredit_1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblDebit_1
        '
        Me.lblDebit_1.BackColor = System.Drawing.Color.Transparent
        Me.lblDebit_1.BorderColor = System.Drawing.Color.Black
        Me.lblDebit_1.CanGrow = False
        Me.lblDebit_1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDebit_1.ForeColor = System.Drawing.Color.Black
        Me.lblDebit_1.Location = New System.Drawing.Point(500, 8)
        Me.lblDebit_1.Name = "lblDebit_1"
        Me.lblDebit_1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblDebit_1.Size = New System.Drawing.Size(92, 17)
        Me.lblDebit_1.StylePriority.UseBackColor = False
        Me.lblDebit_1.StylePriority.UsePadding = False
        Me.lblDebit_1.StylePriority.UseTextAlignment = False
        Me.lblDebit_1.Text = "Debit"
        Me.lblDebit_1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'Text25
        '
        Me.Text25.BackColor = System.Drawing.Color.Transparent
        Me.Text25.BorderColor = System.Drawing.Color.Black
        Me.Text25.CanGrow = False
        Me.Text25.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text25.ForeColor = System.Drawing.Color.Black
        Me.Text25.Location = New System.Drawing.Point(442, 8)
        Me.Text25.Name = "Text25"
        Me.Text25.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.Text25.Size = New System.Drawing.Size(56, 17)
        Me.Text25.StylePriority.UseBackColor = False
        Me.Text25.StylePriority.UsePadding = False
        Me.Text25.StylePriority.UseTextAlignment = False
        Me.Text25.Text = "Date Valeur"
        Me.Text25.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text26
        '
        Me.Text26.BackColor = System.Drawing.Color.Transparent
        Me.Text26.BorderColor = System.Drawing.Color.Black
        Me.Text26.CanGrow = False
        Me.Text26.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text26.ForeColor = System.Drawing.Color.Black
        Me.Text26.Location = New System.Drawing.Point(383, 8)
        Me.Text26.Name = "Text26"
        Me.Text26.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.Text26.Size = New System.Drawing.Size(50, 17)
        Me.Text26.StylePriority.UseBackColor = False
        Me.Text26.StylePriority.UsePadding = False
        Me.Text26.StylePriority.UseTextAlignment = False
        Me.Text26.Text = "N° Pièce"
        Me.Text26.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text28
        '
        Me.Text28.BackColor = System.Drawing.Color.Transparent
        Me.Text28.BorderColor = System.Drawing.Color.Black
        Me.Text28.CanGrow = False
        Me.Text28.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text28.ForeColor = System.Drawing.Color.Black
        Me.Text28.Location = New System.Drawing.Point(50, 8)
        Me.Text28.Name = "Text28"
        Me.Text28.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.Text28.Size = New System.Drawing.Size(333, 17)
        Me.Text28.StylePriority.UseBackColor = False
        Me.Text28.StylePriority.UsePadding = False
        Me.Text28.StylePriority.UseTextAlignment = False
        Me.Text28.Text = "Libellé / Référence"
        Me.Text28.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text7
        '
        Me.Text7.BackColor = System.Drawing.Color.Transparent
        Me.Text7.BorderColor = System.Drawing.Color.Black
        Me.Text7.CanGrow = False
        Me.Text7.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text7.ForeColor = System.Drawing.Color.Black
        Me.Text7.Location = New System.Drawing.Point(2, 8)
        Me.Text7.Name = "Text7"
        Me.Text7.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.Text7.Size = New System.Drawing.Size(48, 17)
        Me.Text7.StylePriority.UseBackColor = False
        Me.Text7.StylePriority.UsePadding = False
        Me.Text7.StylePriority.UseTextAlignment = False
        Me.Text7.Text = "Date"
        Me.Text7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text8
        '
        Me.Text8.BackColor = System.Drawing.Color.Transparent
        Me.Text8.BorderColor = System.Drawing.Color.Black
        Me.Text8.CanGrow = False
        Me.Text8.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text8.ForeColor = System.Drawing.Color.Black
        Me.Text8.Location = New System.Drawing.Point(50, 8)
        Me.Text8.Name = "Text8"
        Me.Text8.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.Text8.Size = New System.Drawing.Size(292, 17)
        Me.Text8.StylePriority.UseBackColor = False
        Me.Text8.StylePriority.UsePadding = False
        Me.Text8.StylePriority.UseTextAlignment = False
        Me.Text8.Text = "Libellé / Référence"
        Me.Text8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text10
        '
        Me.Text10.BackColor = System.Drawing.Color.Transparent
        Me.Text10.BorderColor = System.Drawing.Color.Black
        Me.Text10.CanGrow = False
        Me.Text10.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text10.ForeColor = System.Drawing.Color.Black
        Me.Text10.Location = New System.Drawing.Point(342, 8)
        Me.Text10.Name = "Text10"
        Me.Text10.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.Text10.Size = New System.Drawing.Size(50, 17)
        Me.Text10.StylePriority.UseBackColor = False
        Me.Text10.StylePriority.UsePadding = False
        Me.Text10.StylePriority.UseTextAlignment = False
        Me.Text10.Text = "N° Pièce"
        Me.Text10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text11
        '
        Me.Text11.BackColor = System.Drawing.Color.Transparent
        Me.Text11.BorderColor = System.Drawing.Color.Black
        Me.Text11.CanGrow = False
        Me.Text11.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text11.ForeColor = System.Drawing.Color.Black
        Me.Text11.Location = New System.Drawing.Point(392, 8)
        Me.Text11.Name = "Text11"
        Me.Text11.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.Text11.Size = New System.Drawing.Size(56, 17)
        Me.Text11.StylePriority.UseBackColor = False
        Me.Text11.StylePriority.UsePadding = False
        Me.Text11.StylePriority.UseTextAlignment = False
        Me.Text11.Text = "Date Valeur"
        Me.Text11.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text12
        '
        Me.Text12.BackColor = System.Drawing.Color.Transparent
        Me.Text12.BorderColor = System.Drawing.Color.Black
        Me.Text12.CanGrow = False
        Me.Text12.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text12.ForeColor = System.Drawing.Color.Black
        Me.Text12.Location = New System.Drawing.Point(450, 8)
        Me.Text12.Name = "Text12"
        Me.Text12.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.Text12.Size = New System.Drawing.Size(42, 17)
        Me.Text12.StylePriority.UseBackColor = False
        Me.Text12.StylePriority.UsePadding = False
        Me.Text12.StylePriority.UseTextAlignment = False
        Me.Text12.Text = "Prev"
        Me.Text12.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDebit_2
        '
        Me.lblDebit_2.BackColor = System.Drawing.Color.Transparent
        Me.lblDebit_2.BorderColor = System.Drawing.Color.Black
        Me.lblDebit_2.CanGrow = False
        Me.lblDebit_2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDebit_2.ForeColor = System.Drawing.Color.Black
        Me.lblDebit_2.Location = New System.Drawing.Point(500, 8)
        Me.lblDebit_2.Name = "lblDebit_2"
        Me.lblDebit_2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblDebit_2.Size = New System.Drawing.Size(92, 17)
        Me.lblDebit_2.StylePriority.UseBackColor = False
        Me.lblDebit_2.StylePriority.UsePadding = False
        Me.lblDebit_2.StylePriority.UseTextAlignment = False
        Me.lblDebit_2.Text = "Debit"
        Me.lblDebit_2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblCredit_2
        '
        Me.lblCredit_2.BackColor = System.Drawing.Color.Transparent
        Me.lblCredit_2.BorderColor = System.Drawing.Color.Black
        Me.lblCredit_2.CanGrow = False
        Me.lblCredit_2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblCredit_2.ForeColor = System.Drawing.Color.Black
        Me.lblCredit_2.Location = New System.Drawing.Point(600, 8)
        Me.lblCredit_2.Name = "lblCredit_2"
        Me.lblCredit_2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblCredit_2.Size = New System.Drawing.Size(90, 17)
        Me.lblCredit_2.StylePriority.UseBackColor = False
        Me.lblCredit_2.StylePriority.UsePadding = False
        Me.lblCredit_2.StylePriority.UseTextAlignment = False
        Me.lblCredit_2.Text = "Credit"
        Me.lblCredit_2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'Text27
        '
        Me.Text27.BackColor = System.Drawing.Color.Transparent
        Me.Text27.BorderColor = System.Drawing.Color.Black
        Me.Text27.CanGrow = False
        Me.Text27.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text27.ForeColor = System.Drawing.Color.Black
        Me.Text27.Location = New System.Drawing.Point(2, 8)
        Me.Text27.Name = "Text27"
        Me.Text27.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.Text27.Size = New System.Drawing.Size(48, 17)
        Me.Text27.StylePriority.UseBackColor = False
        Me.Text27.StylePriority.UsePadding = False
        Me.Text27.StylePriority.UseTextAlignment = False
        Me.Text27.Text = "Date"
        Me.Text27.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text29
        '
        Me.Text29.BackColor = System.Drawing.Color.Transparent
        Me.Text29.BorderColor = System.Drawing.Color.Black
        Me.Text29.CanGrow = False
        Me.Text29.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text29.ForeColor = System.Drawing.Color.Black
        Me.Text29.Location = New System.Drawing.Point(50, 8)
        Me.Text29.Name = "Text29"
        Me.Text29.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.Text29.Size = New System.Drawing.Size(242, 17)
        Me.Text29.StylePriority.UseBackColor = False
        Me.Text29.StylePriority.UsePadding = False
        Me.Text29.StylePriority.UseTextAlignment = False
        Me.Text29.Text = "Libellé / Référence"
        Me.Text29.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text30
        '
        Me.Text30.BackColor = System.Drawing.Color.Transparent
        Me.Text30.BorderColor = System.Drawing.Color.Black
        Me.Text30.CanGrow = False
        Me.Text30.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text30.ForeColor = System.Drawing.Color.Black
        Me.Text30.Location = New System.Drawing.Point(292, 8)
        Me.Text30.Name = "Text30"
        Me.Text30.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.Text30.Size = New System.Drawing.Size(50, 17)
        Me.Text30.StylePriority.UseBackColor = False
        Me.Text30.StylePriority.UsePadding = False
        Me.Text30.StylePriority.UseTextAlignment = False
        Me.Text30.Text = "N° Pièce"
        Me.Text30.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text31
        '
        Me.Text31.BackColor = System.Drawing.Color.Transparent
        Me.Text31.BorderColor = System.Drawing.Color.Black
        Me.Text31.CanGrow = False
        Me.Text31.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text31.ForeColor = System.Drawing.Color.Black
        Me.Text31.Location = New System.Drawing.Point(342, 8)
        Me.Text31.Name = "Text31"
        Me.Text31.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.Text31.Size = New System.Drawing.Size(58, 17)
        Me.Text31.StylePriority.UseBackColor = False
        Me.Text31.StylePriority.UsePadding = False
        Me.Text31.StylePriority.UseTextAlignment = False
        Me.Text31.Text = "Date Valeur"
        Me.Text31.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDebit_3
        '
        Me.lblDebit_3.BackColor = System.Drawing.Color.Transparent
        Me.lblDebit_3.BorderColor = System.Drawing.Color.Black
        Me.lblDebit_3.CanGrow = False
        Me.lblDebit_3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDebit_3.ForeColor = System.Drawing.Color.Black
        Me.lblDebit_3.Location = New System.Drawing.Point(400, 8)
        Me.lblDebit_3.Name = "lblDebit_3"
        Me.lblDebit_3.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblDebit_3.Size = New System.Drawing.Size(92, 17)
        Me.lblDebit_3.StylePriority.UseBackColor = False
        Me.lblDebit_3.StylePriority.UsePadding = False
        Me.lblDebit_3.StylePriority.UseTextAlignment = False
        Me.lblDebit_3.Text = "Debit"
        Me.lblDebit_3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblCredit_3
        '
        Me.lblCredit_3.BackColor = System.Drawing.Color.Transparent
        Me.lblCredit_3.BorderColor = System.Drawing.Color.Black
        Me.lblCredit_3.CanGrow = False
        Me.lblCredit_3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblCredit_3.ForeColor = System.Drawing.Color.Black
        Me.lblCredit_3.Location = New System.Drawing.Point(500, 8)
        Me.lblCredit_3.Name = "lblCredit_3"
        Me.lblCredit_3.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblCredit_3.Size = New System.Drawing.Size(92, 17)
        Me.lblCredit_3.StylePriority.UseBackColor = False
        Me.lblCredit_3.StylePriority.UsePadding = False
        Me.lblCredit_3.StylePriority.UseTextAlignment = False
        Me.lblCredit_3.Text = "Credit"
        Me.lblCredit_3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'Text32
        '
        Me.Text32.BackColor = System.Drawing.Color.Transparent
        Me.Text32.BorderColor = System.Drawing.Color.Black
        Me.Text32.CanGrow = False
        Me.Text32.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text32.ForeColor = System.Drawing.Color.Black
        Me.Text32.Location = New System.Drawing.Point(600, 8)
        Me.Text32.Name = "Text32"
        Me.Text32.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.Text32.Size = New System.Drawing.Size(90, 17)
        Me.Text32.StylePriority.UseBackColor = False
        Me.Text32.StylePriority.UsePadding = False
        Me.Text32.StylePriority.UseTextAlignment = False
        Me.Text32.Text = "Contre-valeur FRF"
        Me.Text32.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'Text14
        '
        Me.Text14.BackColor = System.Drawing.Color.Transparent
        Me.Text14.BorderColor = System.Drawing.Color.Black
        Me.Text14.CanGrow = False
        Me.Text14.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text14.ForeColor = System.Drawing.Color.Black
        Me.Text14.Location = New System.Drawing.Point(2, 8)
        Me.Text14.Name = "Text14"
        Me.Text14.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.Text14.Size = New System.Drawing.Size(48, 17)
        Me.Text14.StylePriority.UseBackColor = False
        Me.Text14.StylePriority.UsePadding = False
        Me.Text14.StylePriority.UseTextAlignment = False
        Me.Text14.Text = "Date"
        Me.Text14.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text15
        '
        Me.Text15.BackColor = System.Drawing.Color.Transparent
        Me.Text15.BorderColor = System.Drawing.Color.Black
        Me.Text15.CanGrow = False
        Me.Text15.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text15.ForeColor = System.Drawing.Color.Black
        Me.Text15.Location = New System.Drawing.Point(50, 8)
        Me.Text15.Name = "Text15"
        Me.Text15.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.Text15.Size = New System.Drawing.Size(200, 17)
        Me.Text15.StylePriority.UseBackColor = False
        Me.Text15.StylePriority.UsePadding = False
        Me.Text15.StylePriority.UseTextAlignment = False
        Me.Text15.Text = "Libellé / Référence"
        Me.Text15.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text17
        '
        Me.Text17.BackColor = System.Drawing.Color.Transparent
        Me.Text17.BorderColor = System.Drawing.Color.Black
        Me.Text17.CanGrow = False
        Me.Text17.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text17.ForeColor = System.Drawing.Color.Black
        Me.Text17.Location = New System.Drawing.Point(358, 8)
        Me.Text17.Name = "Text17"
        Me.Text17.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.Text17.Size = New System.Drawing.Size(42, 17)
        Me.Text17.StylePriority.UseBackColor = False
        Me.Text17.StylePriority.UsePadding = False
        Me.Text17.StylePriority.UseTextAlignment = False
        Me.Text17.Text = "Prev"
        Me.Text17.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text18
        '
        Me.Text18.BackColor = System.Drawing.Color.Transparent
        Me.Text18.BorderColor = System.Drawing.Color.Black
        Me.Text18.CanGrow = False
        Me.Text18.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text18.ForeColor = System.Drawing.Color.Black
        Me.Text18.Location = New System.Drawing.Point(300, 8)
        Me.Text18.Name = "Text18"
        Me.Text18.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.Text18.Size = New System.Drawing.Size(56, 17)
        Me.Text18.StylePriority.UseBackColor = False
        Me.Text18.StylePriority.UsePadding = False
        Me.Text18.StylePriority.UseTextAlignment = False
        Me.Text18.Text = "Date Valeur"
        Me.Text18.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text19
        '
        Me.Text19.BackColor = System.Drawing.Color.Transparent
        Me.Text19.BorderColor = System.Drawing.Color.Black
        Me.Text19.CanGrow = False
        Me.Text19.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text19.ForeColor = System.Drawing.Color.Black
        Me.Text19.Location = New System.Drawing.Point(250, 8)
        Me.Text19.Name = "Text19"
        Me.Text19.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.Text19.Size = New System.Drawing.Size(50, 17)
        Me.Text19.StylePriority.UseBackColor = False
        Me.Text19.StylePriority.UsePadding = False
        Me.Text19.StylePriority.UseTextAlignment = False
        Me.Text19.Text = "N° Pièce"
        Me.Text19.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDebit_4
        '
        Me.lblDebit_4.BackColor = System.Drawing.Color.Transparent
        Me.lblDebit_4.BorderColor = System.Drawing.Color.Black
        Me.lblDebit_4.CanGrow = False
        Me.lblDebit_4.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDebit_4.ForeColor = System.Drawing.Color.Black
        Me.lblDebit_4.Location = New System.Drawing.Point(400, 8)
        Me.lblDebit_4.Name = "lblDebit_4"
        Me.lblDebit_4.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblDebit_4.Size = New System.Drawing.Size(92, 17)
        Me.lblDebit_4.StylePriority.UseBackColor = False
        Me.lblDebit_4.StylePriority.UsePadding = False
        Me.lblDebit_4.StylePriority.UseTextAlignment = False
        Me.lblDebit_4.Text = "Debit"
        Me.lblDebit_4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblCredit_4
        '
        Me.lblCredit_4.BackColor = System.Drawing.Color.Transparent
        Me.lblCredit_4.BorderColor = System.Drawing.Color.Black
        Me.lblCredit_4.CanGrow = False
        Me.lblCredit_4.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblCredit_4.ForeColor = System.Drawing.Color.Black
        Me.lblCredit_4.Location = New System.Drawing.Point(500, 8)
        Me.lblCredit_4.Name = "lblCredit_4"
        Me.lblCredit_4.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblCredit_4.Size = New System.Drawing.Size(92, 17)
        Me.lblCredit_4.StylePriority.UseBackColor = False
        Me.lblCredit_4.StylePriority.UsePadding = False
        Me.lblCredit_4.StylePriority.UseTextAlignment = False
        Me.lblCredit_4.Text = "Credit"
        Me.lblCredit_4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'Text20
        '
        Me.Text20.BackColor = System.Drawing.Color.Transparent
        Me.Text20.BorderColor = System.Drawing.Color.Black
        Me.Text20.CanGrow = False
        Me.Text20.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text20.ForeColor = System.Drawing.Color.Black
        Me.Text20.Location = New System.Drawing.Point(600, 8)
        Me.Text20.Name = "Text20"
        Me.Text20.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.Text20.Size = New System.Drawing.Size(90, 17)
        Me.Text20.StylePriority.UseBackColor = False
        Me.Text20.StylePriority.UsePadding = False
        Me.Text20.StylePriority.UseTextAlignment = False
        Me.Text20.Text = "Contre-valeur FRF"
        Me.Text20.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'GroupFooter7
        '
        Me.GroupFooter7.BackColor = System.Drawing.Color.Transparent
        Me.GroupFooter7.Height = 4
        Me.GroupFooter7.Level = 4
        Me.GroupFooter7.Name = "GroupFooter7"
        Me.GroupFooter7.RepeatEveryPage = True
        Me.GroupFooter7.StylePriority.UseBackColor = False
        '
        'PageHeader
        '
        Me.PageHeader.BackColor = System.Drawing.Color.Transparent
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblDate, Me.XrPageInfo1, Me.Text1})
        Me.PageHeader.Height = 66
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
        Me.XrPageInfo1.Location = New System.Drawing.Point(358, 0)
        Me.XrPageInfo1.Name = "XrPageInfo1"
        Me.XrPageInfo1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrPageInfo1.Size = New System.Drawing.Size(333, 17)
        Me.XrPageInfo1.StylePriority.UseFont = False
        Me.XrPageInfo1.StylePriority.UseTextAlignment = False
        Me.XrPageInfo1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'Text1
        '
        Me.Text1.BackColor = System.Drawing.Color.LightGray
        Me.Text1.BorderColor = System.Drawing.Color.Black
        Me.Text1.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.Text1.CanGrow = False
        Me.Text1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Text1.ForeColor = System.Drawing.Color.Black
        Me.Text1.Location = New System.Drawing.Point(0, 25)
        Me.Text1.Name = "Text1"
        Me.Text1.Size = New System.Drawing.Size(692, 33)
        Me.Text1.StylePriority.UseBackColor = False
        Me.Text1.StylePriority.UseBorders = False
        Me.Text1.StylePriority.UseTextAlignment = False
        Me.Text1.Text = "Liste des écritures bancaires sélectionnées"
        Me.Text1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblDebit1
        '
        Me.lblDebit1.BackColor = System.Drawing.Color.Transparent
        Me.lblDebit1.BorderColor = System.Drawing.Color.Black
        Me.lblDebit1.CanGrow = False
        Me.lblDebit1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDebit1.ForeColor = System.Drawing.Color.Black
        Me.lblDebit1.Location = New System.Drawing.Point(500, 0)
        Me.lblDebit1.Name = "lblDebit1"
        Me.lblDebit1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblDebit1.Size = New System.Drawing.Size(92, 14)
        Me.lblDebit1.StylePriority.UseBackColor = False
        Me.lblDebit1.StylePriority.UsePadding = False
        Me.lblDebit1.StylePriority.UseTextAlignment = False
        Me.lblDebit1.Text = "Debit"
        Me.lblDebit1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblCredit1
        '
        Me.lblCredit1.BackColor = System.Drawing.Color.Transparent
        Me.lblCredit1.BorderColor = System.Drawing.Color.Black
        Me.lblCredit1.CanGrow = False
        Me.lblCredit1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblCredit1.ForeColor = System.Drawing.Color.Black
        Me.lblCredit1.Location = New System.Drawing.Point(600, 0)
        Me.lblCredit1.Name = "lblCredit1"
        Me.lblCredit1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblCredit1.Size = New System.Drawing.Size(90, 14)
        Me.lblCredit1.StylePriority.UseBackColor = False
        Me.lblCredit1.StylePriority.UsePadding = False
        Me.lblCredit1.StylePriority.UseTextAlignment = False
        Me.lblCredit1.Text = "Credit"
        Me.lblCredit1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblECR_DATEVAL_1
        '
        Me.lblECR_DATEVAL_1.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_DATEVAL_1.BorderColor = System.Drawing.Color.Black
        Me.lblECR_DATEVAL_1.CanGrow = False
        Me.lblECR_DATEVAL_1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblECR_DATEVAL_1.ForeColor = System.Drawing.Color.Black
        Me.lblECR_DATEVAL_1.Location = New System.Drawing.Point(442, 0)
        Me.lblECR_DATEVAL_1.Name = "lblECR_DATEVAL_1"
        Me.lblECR_DATEVAL_1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblECR_DATEVAL_1.Size = New System.Drawing.Size(50, 14)
        Me.lblECR_DATEVAL_1.StylePriority.UseBackColor = False
        Me.lblECR_DATEVAL_1.StylePriority.UsePadding = False
        Me.lblECR_DATEVAL_1.StylePriority.UseTextAlignment = False
        Me.lblECR_DATEVAL_1.Text = "ECR_DATEVAL"
        Me.lblECR_DATEVAL_1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblLIBREF_1
        '
        Me.lblLIBREF_1.BackColor = System.Drawing.Color.Transparent
        Me.lblLIBREF_1.BorderColor = System.Drawing.Color.Black
        Me.lblLIBREF_1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblLIBREF_1.ForeColor = System.Drawing.Color.Black
        Me.lblLIBREF_1.Location = New System.Drawing.Point(52, 0)
        Me.lblLIBREF_1.Multiline = True
        Me.lblLIBREF_1.Name = "lblLIBREF_1"
        Me.lblLIBREF_1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblLIBREF_1.Size = New System.Drawing.Size(330, 14)
        Me.lblLIBREF_1.StylePriority.UseBackColor = False
        Me.lblLIBREF_1.StylePriority.UsePadding = False
        Me.lblLIBREF_1.StylePriority.UseTextAlignment = False
        Me.lblLIBREF_1.Text = "LIB_REF"
        Me.lblLIBREF_1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblECR_NUMPIECE_1
        '
        Me.lblECR_NUMPIECE_1.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_NUMPIECE_1.BorderColor = System.Drawing.Color.Black
        Me.lblECR_NUMPIECE_1.CanGrow = False
        Me.lblECR_NUMPIECE_1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblECR_NUMPIECE_1.ForeColor = System.Drawing.Color.Black
        Me.lblECR_NUMPIECE_1.Location = New System.Drawing.Point(383, 0)
        Me.lblECR_NUMPIECE_1.Name = "lblECR_NUMPIECE_1"
        Me.lblECR_NUMPIECE_1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblECR_NUMPIECE_1.Size = New System.Drawing.Size(50, 14)
        Me.lblECR_NUMPIECE_1.StylePriority.UseBackColor = False
        Me.lblECR_NUMPIECE_1.StylePriority.UsePadding = False
        Me.lblECR_NUMPIECE_1.StylePriority.UseTextAlignment = False
        Me.lblECR_NUMPIECE_1.Text = "ECR_NUMPIECE"
        Me.lblECR_NUMPIECE_1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblECR_DATEOPE_1
        '
        Me.lblECR_DATEOPE_1.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_DATEOPE_1.BorderColor = System.Drawing.Color.Black
        Me.lblECR_DATEOPE_1.CanGrow = False
        Me.lblECR_DATEOPE_1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblECR_DATEOPE_1.ForeColor = System.Drawing.Color.Black
        Me.lblECR_DATEOPE_1.Location = New System.Drawing.Point(2, 0)
        Me.lblECR_DATEOPE_1.Name = "lblECR_DATEOPE_1"
        Me.lblECR_DATEOPE_1.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.lblECR_DATEOPE_1.Size = New System.Drawing.Size(50, 14)
        Me.lblECR_DATEOPE_1.StylePriority.UseBackColor = False
        Me.lblECR_DATEOPE_1.StylePriority.UsePadding = False
        Me.lblECR_DATEOPE_1.StylePriority.UseTextAlignment = False
        Me.lblECR_DATEOPE_1.Text = "ECR_DATEOPE"
        Me.lblECR_DATEOPE_1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblECR_DATEOPE_2
        '
        Me.lblECR_DATEOPE_2.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_DATEOPE_2.BorderColor = System.Drawing.Color.Black
        Me.lblECR_DATEOPE_2.CanGrow = False
        Me.lblECR_DATEOPE_2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblECR_DATEOPE_2.ForeColor = System.Drawing.Color.Black
        Me.lblECR_DATEOPE_2.Location = New System.Drawing.Point(2, 0)
        Me.lblECR_DATEOPE_2.Name = "lblECR_DATEOPE_2"
        Me.lblECR_DATEOPE_2.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.lblECR_DATEOPE_2.Size = New System.Drawing.Size(50, 14)
        Me.lblECR_DATEOPE_2.StylePriority.UseBackColor = False
        Me.lblECR_DATEOPE_2.StylePriority.UsePadding = False
        Me.lblECR_DATEOPE_2.StylePriority.UseTextAlignment = False
        Me.lblECR_DATEOPE_2.Text = "ECR_DATEOPE"
        Me.lblECR_DATEOPE_2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblLIBREF_2
        '
        Me.lblLIBREF_2.BackColor = System.Drawing.Color.Transparent
        Me.lblLIBREF_2.BorderColor = System.Drawing.Color.Black
        Me.lblLIBREF_2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblLIBREF_2.ForeColor = System.Drawing.Color.Black
        Me.lblLIBREF_2.Location = New System.Drawing.Point(52, 0)
        Me.lblLIBREF_2.Multiline = True
        Me.lblLIBREF_2.Name = "lblLIBREF_2"
        Me.lblLIBREF_2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblLIBREF_2.Size = New System.Drawing.Size(290, 14)
        Me.lblLIBREF_2.StylePriority.UseBackColor = False
        Me.lblLIBREF_2.StylePriority.UsePadding = False
        Me.lblLIBREF_2.StylePriority.UseTextAlignment = False
        Me.lblLIBREF_2.Text = "LIB_REF"
        Me.lblLIBREF_2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblECR_NUMPIECE_2
        '
        Me.lblECR_NUMPIECE_2.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_NUMPIECE_2.BorderColor = System.Drawing.Color.Black
        Me.lblECR_NUMPIECE_2.CanGrow = False
        Me.lblECR_NUMPIECE_2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblECR_NUMPIECE_2.ForeColor = System.Drawing.Color.Black
        Me.lblECR_NUMPIECE_2.Location = New System.Drawing.Point(342, 0)
        Me.lblECR_NUMPIECE_2.Name = "lblECR_NUMPIECE_2"
        Me.lblECR_NUMPIECE_2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblECR_NUMPIECE_2.Size = New System.Drawing.Size(50, 14)
        Me.lblECR_NUMPIECE_2.StylePriority.UseBackColor = False
        Me.lblECR_NUMPIECE_2.StylePriority.UsePadding = False
        Me.lblECR_NUMPIECE_2.StylePriority.UseTextAlignment = False
        Me.lblECR_NUMPIECE_2.Text = "ECR_NUMPIECE"
        Me.lblECR_NUMPIECE_2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblECR_DATEVAL_2
        '
        Me.lblECR_DATEVAL_2.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_DATEVAL_2.BorderColor = System.Drawing.Color.Black
        Me.lblECR_DATEVAL_2.CanGrow = False
        Me.lblECR_DATEVAL_2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblECR_DATEVAL_2.ForeColor = System.Drawing.Color.Black
        Me.lblECR_DATEVAL_2.Location = New System.Drawing.Point(392, 0)
        Me.lblECR_DATEVAL_2.Name = "lblECR_DATEVAL_2"
        Me.lblECR_DATEVAL_2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblECR_DATEVAL_2.Size = New System.Drawing.Size(50, 14)
        Me.lblECR_DATEVAL_2.StylePriority.UseBackColor = False
        Me.lblECR_DATEVAL_2.StylePriority.UsePadding = False
        Me.lblECR_DATEVAL_2.StylePriority.UseTextAlignment = False
        Me.lblECR_DATEVAL_2.Text = "ECR_DATEVAL"
        Me.lblECR_DATEVAL_2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblECR_PREV_2
        '
        Me.lblECR_PREV_2.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_PREV_2.BorderColor = System.Drawing.Color.Black
        Me.lblECR_PREV_2.CanGrow = False
        Me.lblECR_PREV_2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblECR_PREV_2.ForeColor = System.Drawing.Color.Black
        Me.lblECR_PREV_2.Location = New System.Drawing.Point(450, 0)
        Me.lblECR_PREV_2.Name = "lblECR_PREV_2"
        Me.lblECR_PREV_2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblECR_PREV_2.Size = New System.Drawing.Size(42, 14)
        Me.lblECR_PREV_2.StylePriority.UseBackColor = False
        Me.lblECR_PREV_2.StylePriority.UsePadding = False
        Me.lblECR_PREV_2.StylePriority.UseTextAlignment = False
        Me.lblECR_PREV_2.Text = "ECR_PREV"
        Me.lblECR_PREV_2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDebit2
        '
        Me.lblDebit2.BackColor = System.Drawing.Color.Transparent
        Me.lblDebit2.BorderColor = System.Drawing.Color.Black
        Me.lblDebit2.CanGrow = False
        Me.lblDebit2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDebit2.ForeColor = System.Drawing.Color.Black
        Me.lblDebit2.Location = New System.Drawing.Point(500, 0)
        Me.lblDebit2.Name = "lblDebit2"
        Me.lblDebit2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblDebit2.Size = New System.Drawing.Size(92, 14)
        Me.lblDebit2.StylePriority.UseBackColor = False
        Me.lblDebit2.StylePriority.UsePadding = False
        Me.lblDebit2.StylePriority.UseTextAlignment = False
        Me.lblDebit2.Text = "Debit"
        Me.lblDebit2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblCredit2
        '
        Me.lblCredit2.BackColor = System.Drawing.Color.Transparent
        Me.lblCredit2.BorderColor = System.Drawing.Color.Black
        Me.lblCredit2.CanGrow = False
        Me.lblCredit2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblCredit2.ForeColor = System.Drawing.Color.Black
        Me.lblCredit2.Location = New System.Drawing.Point(600, 0)
        Me.lblCredit2.Name = "lblCredit2"
        Me.lblCredit2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblCredit2.Size = New System.Drawing.Size(90, 14)
        Me.lblCredit2.StylePriority.UseBackColor = False
        Me.lblCredit2.StylePriority.UsePadding = False
        Me.lblCredit2.StylePriority.UseTextAlignment = False
        Me.lblCredit2.Text = "Credit"
        Me.lblCredit2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblECR_NUMPIECE_3
        '
        Me.lblECR_NUMPIECE_3.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_NUMPIECE_3.BorderColor = System.Drawing.Color.Black
        Me.lblECR_NUMPIECE_3.CanGrow = False
        Me.lblECR_NUMPIECE_3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblECR_NUMPIECE_3.ForeColor = System.Drawing.Color.Black
        Me.lblECR_NUMPIECE_3.Location = New System.Drawing.Point(292, 0)
        Me.lblECR_NUMPIECE_3.Name = "lblECR_NUMPIECE_3"
        Me.lblECR_NUMPIECE_3.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblECR_NUMPIECE_3.Size = New System.Drawing.Size(50, 14)
        Me.lblECR_NUMPIECE_3.StylePriority.UseBackColor = False
        Me.lblECR_NUMPIECE_3.StylePriority.UsePadding = False
        Me.lblECR_NUMPIECE_3.StylePriority.UseTextAlignment = False
        Me.lblECR_NUMPIECE_3.Text = "ECR_NUMPIECE"
        Me.lblECR_NUMPIECE_3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblECR_DATEOPE_3
        '
        Me.lblECR_DATEOPE_3.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_DATEOPE_3.BorderColor = System.Drawing.Color.Black
        Me.lblECR_DATEOPE_3.CanGrow = False
        Me.lblECR_DATEOPE_3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblECR_DATEOPE_3.ForeColor = System.Drawing.Color.Black
        Me.lblECR_DATEOPE_3.Location = New System.Drawing.Point(2, 0)
        Me.lblECR_DATEOPE_3.Name = "lblECR_DATEOPE_3"
        Me.lblECR_DATEOPE_3.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.lblECR_DATEOPE_3.Size = New System.Drawing.Size(50, 14)
        Me.lblECR_DATEOPE_3.StylePriority.UseBackColor = False
        Me.lblECR_DATEOPE_3.StylePriority.UsePadding = False
        Me.lblECR_DATEOPE_3.StylePriority.UseTextAlignment = False
        Me.lblECR_DATEOPE_3.Text = "ECR_DATEOPE"
        Me.lblECR_DATEOPE_3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblLIBREF_3
        '
        Me.lblLIBREF_3.BackColor = System.Drawing.Color.Transparent
        Me.lblLIBREF_3.BorderColor = System.Drawing.Color.Black
        Me.lblLIBREF_3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblLIBREF_3.ForeColor = System.Drawing.Color.Black
        Me.lblLIBREF_3.Location = New System.Drawing.Point(52, 0)
        Me.lblLIBREF_3.Multiline = True
        Me.lblLIBREF_3.Name = "lblLIBREF_3"
        Me.lblLIBREF_3.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblLIBREF_3.Size = New System.Drawing.Size(240, 14)
        Me.lblLIBREF_3.StylePriority.UseBackColor = False
        Me.lblLIBREF_3.StylePriority.UsePadding = False
        Me.lblLIBREF_3.StylePriority.UseTextAlignment = False
        Me.lblLIBREF_3.Text = "LIB_REF"
        Me.lblLIBREF_3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblECR_DATEVAL_3
        '
        Me.lblECR_DATEVAL_3.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_DATEVAL_3.BorderColor = System.Drawing.Color.Black
        Me.lblECR_DATEVAL_3.CanGrow = False
        Me.lblECR_DATEVAL_3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblECR_DATEVAL_3.ForeColor = System.Drawing.Color.Black
        Me.lblECR_DATEVAL_3.Location = New System.Drawing.Point(342, 0)
        Me.lblECR_DATEVAL_3.Name = "lblECR_DATEVAL_3"
        Me.lblECR_DATEVAL_3.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblECR_DATEVAL_3.Size = New System.Drawing.Size(50, 14)
        Me.lblECR_DATEVAL_3.StylePriority.UseBackColor = False
        Me.lblECR_DATEVAL_3.StylePriority.UsePadding = False
        Me.lblECR_DATEVAL_3.StylePriority.UseTextAlignment = False
        Me.lblECR_DATEVAL_3.Text = "ECR_DATEVAL"
        Me.lblECR_DATEVAL_3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDebit3
        '
        Me.lblDebit3.BackColor = System.Drawing.Color.Transparent
        Me.lblDebit3.BorderColor = System.Drawing.Color.Black
        Me.lblDebit3.CanGrow = False
        Me.lblDebit3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDebit3.ForeColor = System.Drawing.Color.Black
        Me.lblDebit3.Location = New System.Drawing.Point(400, 0)
        Me.lblDebit3.Name = "lblDebit3"
        Me.lblDebit3.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblDebit3.Size = New System.Drawing.Size(92, 14)
        Me.lblDebit3.StylePriority.UseBackColor = False
        Me.lblDebit3.StylePriority.UsePadding = False
        Me.lblDebit3.StylePriority.UseTextAlignment = False
        Me.lblDebit3.Text = "Debit"
        Me.lblDebit3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblCredit3
        '
        Me.lblCredit3.BackColor = System.Drawing.Color.Transparent
        Me.lblCredit3.BorderColor = System.Drawing.Color.Black
        Me.lblCredit3.CanGrow = False
        Me.lblCredit3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblCredit3.ForeColor = System.Drawing.Color.Black
        Me.lblCredit3.Location = New System.Drawing.Point(500, 0)
        Me.lblCredit3.Name = "lblCredit3"
        Me.lblCredit3.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblCredit3.Size = New System.Drawing.Size(92, 14)
        Me.lblCredit3.StylePriority.UseBackColor = False
        Me.lblCredit3.StylePriority.UsePadding = False
        Me.lblCredit3.StylePriority.UseTextAlignment = False
        Me.lblCredit3.Text = "Credit"
        Me.lblCredit3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblFrancs3
        '
        Me.lblFrancs3.BackColor = System.Drawing.Color.Transparent
        Me.lblFrancs3.BorderColor = System.Drawing.Color.Black
        Me.lblFrancs3.CanGrow = False
        Me.lblFrancs3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblFrancs3.ForeColor = System.Drawing.Color.Black
        Me.lblFrancs3.Location = New System.Drawing.Point(600, 0)
        Me.lblFrancs3.Name = "lblFrancs3"
        Me.lblFrancs3.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblFrancs3.Size = New System.Drawing.Size(90, 14)
        Me.lblFrancs3.StylePriority.UseBackColor = False
        Me.lblFrancs3.StylePriority.UsePadding = False
        Me.lblFrancs3.StylePriority.UseTextAlignment = False
        Me.lblFrancs3.Text = "Francs"
        Me.lblFrancs3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblECR_DATEOPE_4
        '
        Me.lblECR_DATEOPE_4.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_DATEOPE_4.BorderColor = System.Drawing.Color.Black
        Me.lblECR_DATEOPE_4.CanGrow = False
        Me.lblECR_DATEOPE_4.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblECR_DATEOPE_4.ForeColor = System.Drawing.Color.Black
        Me.lblECR_DATEOPE_4.Location = New System.Drawing.Point(2, 0)
        Me.lblECR_DATEOPE_4.Name = "lblECR_DATEOPE_4"
        Me.lblECR_DATEOPE_4.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.lblECR_DATEOPE_4.Size = New System.Drawing.Size(50, 14)
        Me.lblECR_DATEOPE_4.StylePriority.UseBackColor = False
        Me.lblECR_DATEOPE_4.StylePriority.UsePadding = False
        Me.lblECR_DATEOPE_4.StylePriority.UseTextAlignment = False
        Me.lblECR_DATEOPE_4.Text = "ECR_DATEOPE"
        Me.lblECR_DATEOPE_4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblECR_DATEVAL_4
        '
        Me.lblECR_DATEVAL_4.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_DATEVAL_4.BorderColor = System.Drawing.Color.Black
        Me.lblECR_DATEVAL_4.CanGrow = False
        Me.lblECR_DATEVAL_4.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblECR_DATEVAL_4.ForeColor = System.Drawing.Color.Black
        Me.lblECR_DATEVAL_4.Location = New System.Drawing.Point(300, 0)
        Me.lblECR_DATEVAL_4.Name = "lblECR_DATEVAL_4"
        Me.lblECR_DATEVAL_4.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblECR_DATEVAL_4.Size = New System.Drawing.Size(55, 14)
        Me.lblECR_DATEVAL_4.StylePriority.UseBackColor = False
        Me.lblECR_DATEVAL_4.StylePriority.UsePadding = False
        Me.lblECR_DATEVAL_4.StylePriority.UseTextAlignment = False
        Me.lblECR_DATEVAL_4.Text = "ECR_DATEVAL"
        Me.lblECR_DATEVAL_4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblECR_NUMPIECE_4
        '
        Me.lblECR_NUMPIECE_4.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_NUMPIECE_4.BorderColor = System.Drawing.Color.Black
        Me.lblECR_NUMPIECE_4.CanGrow = False
        Me.lblECR_NUMPIECE_4.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblECR_NUMPIECE_4.ForeColor = System.Drawing.Color.Black
        Me.lblECR_NUMPIECE_4.Location = New System.Drawing.Point(250, 0)
        Me.lblECR_NUMPIECE_4.Name = "lblECR_NUMPIECE_4"
        Me.lblECR_NUMPIECE_4.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblECR_NUMPIECE_4.Size = New System.Drawing.Size(50, 14)
        Me.lblECR_NUMPIECE_4.StylePriority.UseBackColor = False
        Me.lblECR_NUMPIECE_4.StylePriority.UsePadding = False
        Me.lblECR_NUMPIECE_4.StylePriority.UseTextAlignment = False
        Me.lblECR_NUMPIECE_4.Text = "ECR_NUMPIECE"
        Me.lblECR_NUMPIECE_4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblLIBREF_4
        '
        Me.lblLIBREF_4.BackColor = System.Drawing.Color.Transparent
        Me.lblLIBREF_4.BorderColor = System.Drawing.Color.Black
        Me.lblLIBREF_4.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblLIBREF_4.ForeColor = System.Drawing.Color.Black
        Me.lblLIBREF_4.Location = New System.Drawing.Point(52, 0)
        Me.lblLIBREF_4.Multiline = True
        Me.lblLIBREF_4.Name = "lblLIBREF_4"
        Me.lblLIBREF_4.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblLIBREF_4.Size = New System.Drawing.Size(198, 14)
        Me.lblLIBREF_4.StylePriority.UseBackColor = False
        Me.lblLIBREF_4.StylePriority.UsePadding = False
        Me.lblLIBREF_4.StylePriority.UseTextAlignment = False
        Me.lblLIBREF_4.Text = "LIB_REF"
        Me.lblLIBREF_4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblECR_PREV_4
        '
        Me.lblECR_PREV_4.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_PREV_4.BorderColor = System.Drawing.Color.Black
        Me.lblECR_PREV_4.CanGrow = False
        Me.lblECR_PREV_4.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblECR_PREV_4.ForeColor = System.Drawing.Color.Black
        Me.lblECR_PREV_4.Location = New System.Drawing.Point(358, 0)
        Me.lblECR_PREV_4.Name = "lblECR_PREV_4"
        Me.lblECR_PREV_4.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblECR_PREV_4.Size = New System.Drawing.Size(42, 14)
        Me.lblECR_PREV_4.StylePriority.UseBackColor = False
        Me.lblECR_PREV_4.StylePriority.UsePadding = False
        Me.lblECR_PREV_4.StylePriority.UseTextAlignment = False
        Me.lblECR_PREV_4.Text = "ECR_PREV"
        Me.lblECR_PREV_4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDebit4
        '
        Me.lblDebit4.BackColor = System.Drawing.Color.Transparent
        Me.lblDebit4.BorderColor = System.Drawing.Color.Black
        Me.lblDebit4.CanGrow = False
        Me.lblDebit4.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDebit4.ForeColor = System.Drawing.Color.Black
        Me.lblDebit4.Location = New System.Drawing.Point(400, 0)
        Me.lblDebit4.Name = "lblDebit4"
        Me.lblDebit4.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblDebit4.Size = New System.Drawing.Size(92, 14)
        Me.lblDebit4.StylePriority.UseBackColor = False
        Me.lblDebit4.StylePriority.UsePadding = False
        Me.lblDebit4.StylePriority.UseTextAlignment = False
        Me.lblDebit4.Text = "Debit"
        Me.lblDebit4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblCredit4
        '
        Me.lblCredit4.BackColor = System.Drawing.Color.Transparent
        Me.lblCredit4.BorderColor = System.Drawing.Color.Black
        Me.lblCredit4.CanGrow = False
        Me.lblCredit4.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblCredit4.ForeColor = System.Drawing.Color.Black
        Me.lblCredit4.Location = New System.Drawing.Point(500, 0)
        Me.lblCredit4.Name = "lblCredit4"
        Me.lblCredit4.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblCredit4.Size = New System.Drawing.Size(92, 14)
        Me.lblCredit4.StylePriority.UseBackColor = False
        Me.lblCredit4.StylePriority.UsePadding = False
        Me.lblCredit4.StylePriority.UseTextAlignment = False
        Me.lblCredit4.Text = "Credit"
        Me.lblCredit4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblFrancs4
        '
        Me.lblFrancs4.BackColor = System.Drawing.Color.Transparent
        Me.lblFrancs4.BorderColor = System.Drawing.Color.Black
        Me.lblFrancs4.CanGrow = False
        Me.lblFrancs4.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblFrancs4.ForeColor = System.Drawing.Color.Black
        Me.lblFrancs4.Location = New System.Drawing.Point(600, 0)
        Me.lblFrancs4.Name = "lblFrancs4"
        Me.lblFrancs4.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblFrancs4.Size = New System.Drawing.Size(90, 14)
        Me.lblFrancs4.StylePriority.UseBackColor = False
        Me.lblFrancs4.StylePriority.UsePadding = False
        Me.lblFrancs4.StylePriority.UseTextAlignment = False
        Me.lblFrancs4.Text = "Francs"
        Me.lblFrancs4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblECR_COMPL_5
        '
        Me.lblECR_COMPL_5.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_COMPL_5.BorderColor = System.Drawing.Color.Black
        Me.lblECR_COMPL_5.CanGrow = False
        Me.lblECR_COMPL_5.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.lblECR_COMPL_5.ForeColor = System.Drawing.Color.Black
        Me.lblECR_COMPL_5.Location = New System.Drawing.Point(50, 0)
        Me.lblECR_COMPL_5.Name = "lblECR_COMPL_5"
        Me.lblECR_COMPL_5.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblECR_COMPL_5.Size = New System.Drawing.Size(608, 14)
        Me.lblECR_COMPL_5.StylePriority.UseBackColor = False
        Me.lblECR_COMPL_5.StylePriority.UsePadding = False
        Me.lblECR_COMPL_5.StylePriority.UseTextAlignment = False
        Me.lblECR_COMPL_5.Text = "ECR_COMPL"
        Me.lblECR_COMPL_5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblECR_COMPL_6
        '
        Me.lblECR_COMPL_6.BackColor = System.Drawing.Color.Transparent
        Me.lblECR_COMPL_6.BorderColor = System.Drawing.Color.Black
        Me.lblECR_COMPL_6.CanGrow = False
        Me.lblECR_COMPL_6.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.lblECR_COMPL_6.ForeColor = System.Drawing.Color.Black
        Me.lblECR_COMPL_6.Location = New System.Drawing.Point(50, 0)
        Me.lblECR_COMPL_6.Name = "lblECR_COMPL_6"
        Me.lblECR_COMPL_6.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblECR_COMPL_6.Size = New System.Drawing.Size(608, 14)
        Me.lblECR_COMPL_6.StylePriority.UseBackColor = False
        Me.lblECR_COMPL_6.StylePriority.UsePadding = False
        Me.lblECR_COMPL_6.StylePriority.UseTextAlignment = False
        Me.lblECR_COMPL_6.Text = "Commentaire : ECR_COMPL"
        Me.lblECR_COMPL_6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'ReportFooter
        '
        Me.ReportFooter.BackColor = System.Drawing.Color.Transparent
        Me.ReportFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblSommeDebit, Me.lblNbTotalEcritures, Me.lvlSommeCredit})
        Me.ReportFooter.Height = 50
        Me.ReportFooter.Name = "ReportFooter"
        Me.ReportFooter.StylePriority.UseBackColor = False
        '
        'lblSommeDebit
        '
        Me.lblSommeDebit.BackColor = System.Drawing.Color.Transparent
        Me.lblSommeDebit.BorderColor = System.Drawing.Color.Black
        Me.lblSommeDebit.CanGrow = False
        Me.lblSommeDebit.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblSommeDebit.ForeColor = System.Drawing.Color.Black
        Me.lblSommeDebit.Location = New System.Drawing.Point(0, 22)
        Me.lblSommeDebit.Name = "lblSommeDebit"
        Me.lblSommeDebit.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblSommeDebit.Size = New System.Drawing.Size(692, 14)
        Me.lblSommeDebit.StylePriority.UseBackColor = False
        Me.lblSommeDebit.StylePriority.UsePadding = False
        Me.lblSommeDebit.StylePriority.UseTextAlignment = False
        Me.lblSommeDebit.Text = "SommeDebit"
        Me.lblSommeDebit.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblNbTotalEcritures
        '
        Me.lblNbTotalEcritures.BackColor = System.Drawing.Color.Transparent
        Me.lblNbTotalEcritures.BorderColor = System.Drawing.Color.Black
        Me.lblNbTotalEcritures.CanGrow = False
        Me.lblNbTotalEcritures.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblNbTotalEcritures.ForeColor = System.Drawing.Color.Black
        Me.lblNbTotalEcritures.Location = New System.Drawing.Point(0, 36)
        Me.lblNbTotalEcritures.Name = "lblNbTotalEcritures"
        Me.lblNbTotalEcritures.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblNbTotalEcritures.Size = New System.Drawing.Size(692, 14)
        Me.lblNbTotalEcritures.StylePriority.UseBackColor = False
        Me.lblNbTotalEcritures.StylePriority.UsePadding = False
        Me.lblNbTotalEcritures.StylePriority.UseTextAlignment = False
        Me.lblNbTotalEcritures.Text = "NbTotalEcritures"
        Me.lblNbTotalEcritures.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lvlSommeCredit
        '
        Me.lvlSommeCredit.BackColor = System.Drawing.Color.Transparent
        Me.lvlSommeCredit.BorderColor = System.Drawing.Color.Black
        Me.lvlSommeCredit.CanGrow = False
        Me.lvlSommeCredit.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lvlSommeCredit.ForeColor = System.Drawing.Color.Black
        Me.lvlSommeCredit.Location = New System.Drawing.Point(0, 8)
        Me.lvlSommeCredit.Name = "lvlSommeCredit"
        Me.lvlSommeCredit.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lvlSommeCredit.Size = New System.Drawing.Size(692, 14)
        Me.lvlSommeCredit.StylePriority.UseBackColor = False
        Me.lvlSommeCredit.StylePriority.UsePadding = False
        Me.lvlSommeCredit.StylePriority.UseTextAlignment = False
        Me.lvlSommeCredit.Text = "SommeCredit"
        Me.lvlSommeCredit.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'PageFooter
        '
        Me.PageFooter.BackColor = System.Drawing.Color.Transparent
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel1})
        Me.PageFooter.Height = 32
        Me.PageFooter.Name = "PageFooter"
        Me.PageFooter.StylePriority.UseBackColor = False
        '
        'XrLabel1
        '
        Me.XrLabel1.BackColor = System.Drawing.Color.White
        Me.XrLabel1.BorderColor = System.Drawing.Color.Transparent
        Me.XrLabel1.CanGrow = False
        Me.XrLabel1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel1.ForeColor = System.Drawing.Color.Black
        Me.XrLabel1.Location = New System.Drawing.Point(0, 17)
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.Size = New System.Drawing.Size(692, 15)
        Me.XrLabel1.StylePriority.UseBorderColor = False
        Me.XrLabel1.Text = "TURBO Suite Entreprise v2"
        Me.XrLabel1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'GroupHeader_4
        '
        Me.GroupHeader_4.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text14, Me.Text20, Me.lblCredit_4, Me.lblDebit_4, Me.Text19, Me.Text18, Me.Text17, Me.Text15})
        Me.GroupHeader_4.Height = 42
        Me.GroupHeader_4.Level = 1
        Me.GroupHeader_4.Name = "GroupHeader_4"
        Me.GroupHeader_4.RepeatEveryPage = True
        '
        'GroupHeader_3
        '
        Me.GroupHeader_3.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblCredit_3, Me.lblDebit_3, Me.Text31, Me.Text30, Me.Text27, Me.Text32, Me.Text29})
        Me.GroupHeader_3.Height = 40
        Me.GroupHeader_3.Level = 2
        Me.GroupHeader_3.Name = "GroupHeader_3"
        Me.GroupHeader_3.RepeatEveryPage = True
        '
        'GroupHeader_2
        '
        Me.GroupHeader_2.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblDebit_2, Me.Text12, Me.Text11, Me.Text10, Me.Text7, Me.lblCredit_2, Me.Text8})
        Me.GroupHeader_2.Height = 42
        Me.GroupHeader_2.Level = 3
        Me.GroupHeader_2.Name = "GroupHeader_2"
        Me.GroupHeader_2.RepeatEveryPage = True
        '
        'GroupHeader_1
        '
        Me.GroupHeader_1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text26, Me.Text25, Me.lblDebit_1, Me.lblCredit_1, Me.Text23, Me.Text28})
        Me.GroupHeader_1.Height = 42
        Me.GroupHeader_1.Level = 4
        Me.GroupHeader_1.Name = "GroupHeader_1"
        Me.GroupHeader_1.RepeatEveryPage = True
        '
        'GroupHeaderRechercheTypeOperationGroupe
        '
        Me.GroupHeaderRechercheTypeOperationGroupe.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblRechercheTypeOperationGroupe})
        Me.GroupHeaderRechercheTypeOperationGroupe.Height = 21
        Me.GroupHeaderRechercheTypeOperationGroupe.Level = 5
        Me.GroupHeaderRechercheTypeOperationGroupe.Name = "GroupHeaderRechercheTypeOperationGroupe"
        '
        'GroupHeaderRechercheTypeOperation
        '
        Me.GroupHeaderRechercheTypeOperation.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblRechercheTypeOperation})
        Me.GroupHeaderRechercheTypeOperation.Height = 21
        Me.GroupHeaderRechercheTypeOperation.Level = 6
        Me.GroupHeaderRechercheTypeOperation.Name = "GroupHeaderRechercheTypeOperation"
        '
        'GroupHeaderRechercheNumeroPiece
        '
        Me.GroupHeaderRechercheNumeroPiece.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblRechercheNumeroPiece})
        Me.GroupHeaderRechercheNumeroPiece.Height = 21
        Me.GroupHeaderRechercheNumeroPiece.Level = 7
        Me.GroupHeaderRechercheNumeroPiece.Name = "GroupHeaderRechercheNumeroPiece"
        '
        'GroupHeaderRechercheDateValeur
        '
        Me.GroupHeaderRechercheDateValeur.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblRechercheDateValeur})
        Me.GroupHeaderRechercheDateValeur.Height = 21
        Me.GroupHeaderRechercheDateValeur.Level = 8
        Me.GroupHeaderRechercheDateValeur.Name = "GroupHeaderRechercheDateValeur"
        '
        'GroupHeaderRechercheDateOperation
        '
        Me.GroupHeaderRechercheDateOperation.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblRechercheDateOperation})
        Me.GroupHeaderRechercheDateOperation.Height = 21
        Me.GroupHeaderRechercheDateOperation.Level = 9
        Me.GroupHeaderRechercheDateOperation.Name = "GroupHeaderRechercheDateOperation"
        '
        'GroupHeaderRechercheMontant
        '
        Me.GroupHeaderRechercheMontant.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblRechercheMontant})
        Me.GroupHeaderRechercheMontant.Height = 21
        Me.GroupHeaderRechercheMontant.Level = 10
        Me.GroupHeaderRechercheMontant.Name = "GroupHeaderRechercheMontant"
        '
        'GroupHeaderSociete
        '
        Me.GroupHeaderSociete.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text3, Me.lblNomSociete, Me.lblCompteAgence, Me.lblTri, Me.Text6, Me.lblPeriode, Me.Text5, Me.lblDevise, Me.Text9, Me.lblRib, Me.Text4, Me.Text2})
        Me.GroupHeaderSociete.Height = 102
        Me.GroupHeaderSociete.Level = 11
        Me.GroupHeaderSociete.Name = "GroupHeaderSociete"
        '
        'DetailReport_1
        '
        Me.DetailReport_1.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail_1})
        Me.DetailReport_1.Level = 0
        Me.DetailReport_1.Name = "DetailReport_1"
        '
        'Detail_1
        '
        Me.Detail_1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblECR_NUMPIECE_1, Me.lblECR_DATEOPE_1, Me.lblLIBREF_1, Me.lblECR_DATEVAL_1, Me.lblCredit1, Me.lblDebit1})
        Me.Detail_1.Height = 18
        Me.Detail_1.Name = "Detail_1"
        '
        'DetailReport_2
        '
        Me.DetailReport_2.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail_2})
        Me.DetailReport_2.Level = 1
        Me.DetailReport_2.Name = "DetailReport_2"
        '
        'Detail_2
        '
        Me.Detail_2.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblDebit2, Me.lblECR_PREV_2, Me.lblECR_DATEVAL_2, Me.lblECR_NUMPIECE_2, Me.lblLIBREF_2, Me.lblECR_DATEOPE_2, Me.lblCredit2})
        Me.Detail_2.Height = 19
        Me.Detail_2.Name = "Detail_2"
        '
        'DetailReport_3
        '
        Me.DetailReport_3.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail_3})
        Me.DetailReport_3.Level = 2
        Me.DetailReport_3.Name = "DetailReport_3"
        '
        'Detail_3
        '
        Me.Detail_3.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblCredit3, Me.lblDebit3, Me.lblECR_DATEVAL_3, Me.lblLIBREF_3, Me.lblECR_DATEOPE_3, Me.lblECR_NUMPIECE_3, Me.lblFrancs3})
        Me.Detail_3.Height = 19
        Me.Detail_3.Name = "Detail_3"
        '
        'DetailReport_4
        '
        Me.DetailReport_4.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail_4})
        Me.DetailReport_4.Level = 3
        Me.DetailReport_4.Name = "DetailReport_4"
        '
        'Detail_4
        '
        Me.Detail_4.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblECR_DATEOPE_4, Me.lblCredit4, Me.lblDebit4, Me.lblECR_PREV_4, Me.lblLIBREF_4, Me.lblECR_NUMPIECE_4, Me.lblECR_DATEVAL_4, Me.lblFrancs4})
        Me.Detail_4.Height = 20
        Me.Detail_4.Name = "Detail_4"
        '
        'DetailReport_5
        '
        Me.DetailReport_5.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail_5})
        Me.DetailReport_5.Level = 4
        Me.DetailReport_5.Name = "DetailReport_5"
        '
        'Detail_5
        '
        Me.Detail_5.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblECR_COMPL_5})
        Me.Detail_5.Height = 14
        Me.Detail_5.Name = "Detail_5"
        '
        'DetailReport_6
        '
        Me.DetailReport_6.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail_6})
        Me.DetailReport_6.Level = 5
        Me.DetailReport_6.Name = "DetailReport_6"
        '
        'Detail_6
        '
        Me.Detail_6.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblECR_COMPL_6})
        Me.Detail_6.Height = 15
        Me.Detail_6.Name = "Detail_6"
        '
        'XrCrossBandBox1
        '
        Me.XrCrossBandBox1.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox1.BorderWidth = 1
        Me.XrCrossBandBox1.EndBand = Me.GroupFooter7
        Me.XrCrossBandBox1.EndPoint = New System.Drawing.Point(0, 4)
        Me.XrCrossBandBox1.Name = "XrCrossBandBox1"
        Me.XrCrossBandBox1.StartBand = Me.GroupHeader
        Me.XrCrossBandBox1.StartPoint = New System.Drawing.Point(0, 2)
        Me.XrCrossBandBox1.Width = 692
        '
        'GroupHeader
        '
        Me.GroupHeader.Height = 10
        Me.GroupHeader.Name = "GroupHeader"
        Me.GroupHeader.RepeatEveryPage = True
        '
        'XrCrossBandBox2
        '
        Me.XrCrossBandBox2.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox2.BorderWidth = 1
        Me.XrCrossBandBox2.EndBand = Me.GroupHeader_1
        Me.XrCrossBandBox2.EndPoint = New System.Drawing.Point(0, 33)
        Me.XrCrossBandBox2.Name = "XrCrossBandBox2"
        Me.XrCrossBandBox2.StartBand = Me.GroupHeader_1
        Me.XrCrossBandBox2.StartPoint = New System.Drawing.Point(0, 0)
        Me.XrCrossBandBox2.Width = 692
        '
        'XrCrossBandBox3
        '
        Me.XrCrossBandBox3.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox3.BorderWidth = 1
        Me.XrCrossBandBox3.EndBand = Me.GroupHeader_2
        Me.XrCrossBandBox3.EndPoint = New System.Drawing.Point(0, 33)
        Me.XrCrossBandBox3.Name = "XrCrossBandBox3"
        Me.XrCrossBandBox3.StartBand = Me.GroupHeader_2
        Me.XrCrossBandBox3.StartPoint = New System.Drawing.Point(0, 0)
        Me.XrCrossBandBox3.Width = 692
        '
        'XrCrossBandBox4
        '
        Me.XrCrossBandBox4.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox4.BorderWidth = 1
        Me.XrCrossBandBox4.EndBand = Me.GroupHeader_3
        Me.XrCrossBandBox4.EndPoint = New System.Drawing.Point(0, 33)
        Me.XrCrossBandBox4.Name = "XrCrossBandBox4"
        Me.XrCrossBandBox4.StartBand = Me.GroupHeader_3
        Me.XrCrossBandBox4.StartPoint = New System.Drawing.Point(0, 0)
        Me.XrCrossBandBox4.Width = 692
        '
        'XrCrossBandBox5
        '
        Me.XrCrossBandBox5.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox5.BorderWidth = 1
        Me.XrCrossBandBox5.EndBand = Me.GroupHeader_4
        Me.XrCrossBandBox5.EndPoint = New System.Drawing.Point(0, 33)
        Me.XrCrossBandBox5.Name = "XrCrossBandBox5"
        Me.XrCrossBandBox5.StartBand = Me.GroupHeader_4
        Me.XrCrossBandBox5.StartPoint = New System.Drawing.Point(0, 0)
        Me.XrCrossBandBox5.Width = 692
        '
        'XR_REL_Ecritures
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.GroupFooter7, Me.PageHeader, Me.ReportFooter, Me.PageFooter, Me.GroupHeader_4, Me.GroupHeader_3, Me.GroupHeader_2, Me.GroupHeader_1, Me.GroupHeaderRechercheTypeOperationGroupe, Me.GroupHeaderRechercheTypeOperation, Me.GroupHeaderRechercheNumeroPiece, Me.GroupHeaderRechercheDateValeur, Me.GroupHeaderRechercheDateOperation, Me.GroupHeaderRechercheMontant, Me.GroupHeaderSociete, Me.DetailReport_1, Me.DetailReport_2, Me.DetailReport_3, Me.DetailReport_4, Me.DetailReport_5, Me.DetailReport_6, Me.GroupHeader})
        Me.CrossBandControls.AddRange(New DevExpress.XtraReports.UI.XRCrossBandControl() {Me.XrCrossBandBox1, Me.XrCrossBandBox2, Me.XrCrossBandBox3, Me.XrCrossBandBox4, Me.XrCrossBandBox5})
        Me.Margins = New System.Drawing.Printing.Margins(68, 67, 80, 40)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Version = "9.2"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

End Class
