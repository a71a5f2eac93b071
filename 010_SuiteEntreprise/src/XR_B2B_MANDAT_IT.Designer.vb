<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XR_B2B_MANDAT_IT
    Inherits DevExpress.XtraReports.UI.XtraReport

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XR_B2B_MANDAT_IT))
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand
        Me.lblNomDebiteur = New DevExpress.XtraReports.UI.XRLabel
        Me.Text10 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblAutorisation = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblAdresse1Debiteur = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel5 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblAdresse3Debiteur = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel9 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblAdresse2Debiteur = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBIC = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel12 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblIBAN = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel14 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel16 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblAdresse1Creancier = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel19 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblAdresse2Creancier = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel22 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblIdentifiantCreancier = New DevExpress.XtraReports.UI.XRLabel
        Me.lblNomCreancier = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel29 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblAdresse3Creancier = New DevExpress.XtraReports.UI.XRLabel
        Me.chkPaiementRecurrent = New DevExpress.XtraReports.UI.XRCheckBox
        Me.chkPaimentPonctuel = New DevExpress.XtraReports.UI.XRCheckBox
        Me.XrLabel33 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel10 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblLieuEtDate = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel17 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel23 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel27 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel2 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel3 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel4 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel6 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLine1 = New DevExpress.XtraReports.UI.XRLine
        Me.XrLine4 = New DevExpress.XtraReports.UI.XRLine
        Me.XrControl1 = New DevExpress.XtraReports.UI.XRControl
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand
        Me.XrLine3 = New DevExpress.XtraReports.UI.XRLine
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo
        Me.lblRUM = New DevExpress.XtraReports.UI.XRLabel
        Me.lblMandat = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCreancier = New DevExpress.XtraReports.UI.XRLabel
        Me.Box5 = New DevExpress.XtraReports.UI.XRControl
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
        Me.Text2 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrControl3 = New DevExpress.XtraReports.UI.XRControl
        Me.XrLabel58 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel59 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLine2 = New DevExpress.XtraReports.UI.XRLine
        Me.XrLabel31 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblNomTiersDebiteur = New DevExpress.XtraReports.UI.XRLabel
        Me.lblTiersDebiteurBlaBla = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel37 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCodeIdentifiantDebiteur = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel39 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel40 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCodeIdentifiantTiersCreancier = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel44 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblNomTiersCreancier = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel46 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel48 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCodeIdentifiantTiersDebiteur = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDescriptionContrat = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel53 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblNoIdentificationContrat = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel55 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel57 = New DevExpress.XtraReports.UI.XRLabel
        Me.DetailReportUltimate = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailUltimate = New DevExpress.XtraReports.UI.DetailBand
        Me.XrControl2 = New DevExpress.XtraReports.UI.XRControl
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblNomDebiteur, Me.Text10, Me.lblAutorisation, Me.XrLabel1, Me.lblAdresse1Debiteur, Me.XrLabel5, Me.lblAdresse3Debiteur, Me.XrLabel9, Me.lblAdresse2Debiteur, Me.lblBIC, Me.XrLabel12, Me.lblIBAN, Me.XrLabel14, Me.XrLabel16, Me.lblAdresse1Creancier, Me.XrLabel19, Me.lblAdresse2Creancier, Me.XrLabel22, Me.lblIdentifiantCreancier, Me.lblNomCreancier, Me.XrLabel29, Me.lblAdresse3Creancier, Me.chkPaiementRecurrent, Me.chkPaimentPonctuel, Me.XrLabel33, Me.XrLabel10, Me.lblLieuEtDate, Me.XrLabel17, Me.XrLabel23, Me.XrLabel27, Me.XrLabel2, Me.XrLabel3, Me.XrLabel4, Me.XrLabel6, Me.XrLine1, Me.XrLine4, Me.XrControl1})
        Me.Detail.Height = 505
        Me.Detail.Name = "Detail"
        '
        'lblNomDebiteur
        '
        Me.lblNomDebiteur.BackColor = System.Drawing.Color.Transparent
        Me.lblNomDebiteur.BorderColor = System.Drawing.Color.Black
        Me.lblNomDebiteur.CanGrow = False
        Me.lblNomDebiteur.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblNomDebiteur.ForeColor = System.Drawing.Color.Black
        Me.lblNomDebiteur.Location = New System.Drawing.Point(150, 58)
        Me.lblNomDebiteur.Name = "lblNomDebiteur"
        Me.lblNomDebiteur.Size = New System.Drawing.Size(517, 19)
        Me.lblNomDebiteur.StylePriority.UseBackColor = False
        Me.lblNomDebiteur.StylePriority.UseForeColor = False
        Me.lblNomDebiteur.StylePriority.UseTextAlignment = False
        Me.lblNomDebiteur.Text = "......................................................................................................................................................................................."
        Me.lblNomDebiteur.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text10
        '
        Me.Text10.BackColor = System.Drawing.Color.Transparent
        Me.Text10.BorderColor = System.Drawing.Color.Black
        Me.Text10.CanGrow = False
        Me.Text10.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text10.ForeColor = System.Drawing.Color.Black
        Me.Text10.Location = New System.Drawing.Point(8, 58)
        Me.Text10.Name = "Text10"
        Me.Text10.Size = New System.Drawing.Size(142, 19)
        Me.Text10.StylePriority.UseBackColor = False
        Me.Text10.StylePriority.UseTextAlignment = False
        Me.Text10.Text = "Nome del/i debitore/i"
        Me.Text10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblAutorisation
        '
        Me.lblAutorisation.BackColor = System.Drawing.Color.Transparent
        Me.lblAutorisation.BorderColor = System.Drawing.Color.Black
        Me.lblAutorisation.CanGrow = False
        Me.lblAutorisation.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblAutorisation.ForeColor = System.Drawing.Color.Black
        Me.lblAutorisation.Location = New System.Drawing.Point(0, 0)
        Me.lblAutorisation.Multiline = True
        Me.lblAutorisation.Name = "lblAutorisation"
        Me.lblAutorisation.Size = New System.Drawing.Size(667, 58)
        Me.lblAutorisation.StylePriority.UseBackColor = False
        Me.lblAutorisation.StylePriority.UseFont = False
        Me.lblAutorisation.StylePriority.UseTextAlignment = False
        Me.lblAutorisation.Text = resources.GetString("lblAutorisation.Text")
        Me.lblAutorisation.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopJustify
        '
        'XrLabel1
        '
        Me.XrLabel1.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel1.BorderColor = System.Drawing.Color.Black
        Me.XrLabel1.CanGrow = False
        Me.XrLabel1.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.XrLabel1.ForeColor = System.Drawing.Color.Black
        Me.XrLabel1.Location = New System.Drawing.Point(8, 83)
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.Size = New System.Drawing.Size(142, 19)
        Me.XrLabel1.StylePriority.UseBackColor = False
        Me.XrLabel1.StylePriority.UseTextAlignment = False
        Me.XrLabel1.Text = "Indirizzo"
        Me.XrLabel1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblAdresse1Debiteur
        '
        Me.lblAdresse1Debiteur.BackColor = System.Drawing.Color.Transparent
        Me.lblAdresse1Debiteur.BorderColor = System.Drawing.Color.Black
        Me.lblAdresse1Debiteur.CanGrow = False
        Me.lblAdresse1Debiteur.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblAdresse1Debiteur.ForeColor = System.Drawing.Color.Black
        Me.lblAdresse1Debiteur.Location = New System.Drawing.Point(150, 83)
        Me.lblAdresse1Debiteur.Name = "lblAdresse1Debiteur"
        Me.lblAdresse1Debiteur.Size = New System.Drawing.Size(517, 19)
        Me.lblAdresse1Debiteur.StylePriority.UseBackColor = False
        Me.lblAdresse1Debiteur.StylePriority.UseTextAlignment = False
        Me.lblAdresse1Debiteur.Text = "......................................................................................................................................................................................."
        Me.lblAdresse1Debiteur.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel5
        '
        Me.XrLabel5.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel5.BorderColor = System.Drawing.Color.Black
        Me.XrLabel5.CanGrow = False
        Me.XrLabel5.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel5.ForeColor = System.Drawing.Color.Black
        Me.XrLabel5.Location = New System.Drawing.Point(150, 100)
        Me.XrLabel5.Name = "XrLabel5"
        Me.XrLabel5.Size = New System.Drawing.Size(517, 12)
        Me.XrLabel5.StylePriority.UseBackColor = False
        Me.XrLabel5.StylePriority.UseFont = False
        Me.XrLabel5.Text = "Via e numero civico"
        Me.XrLabel5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblAdresse3Debiteur
        '
        Me.lblAdresse3Debiteur.BackColor = System.Drawing.Color.Transparent
        Me.lblAdresse3Debiteur.BorderColor = System.Drawing.Color.Black
        Me.lblAdresse3Debiteur.CanGrow = False
        Me.lblAdresse3Debiteur.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblAdresse3Debiteur.ForeColor = System.Drawing.Color.Black
        Me.lblAdresse3Debiteur.Location = New System.Drawing.Point(150, 150)
        Me.lblAdresse3Debiteur.Name = "lblAdresse3Debiteur"
        Me.lblAdresse3Debiteur.Size = New System.Drawing.Size(517, 19)
        Me.lblAdresse3Debiteur.StylePriority.UseBackColor = False
        Me.lblAdresse3Debiteur.StylePriority.UseTextAlignment = False
        Me.lblAdresse3Debiteur.Text = "......................................................................................................................................................................................."
        Me.lblAdresse3Debiteur.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel9
        '
        Me.XrLabel9.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel9.BorderColor = System.Drawing.Color.Black
        Me.XrLabel9.CanGrow = False
        Me.XrLabel9.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel9.ForeColor = System.Drawing.Color.Black
        Me.XrLabel9.Location = New System.Drawing.Point(150, 133)
        Me.XrLabel9.Name = "XrLabel9"
        Me.XrLabel9.Size = New System.Drawing.Size(517, 12)
        Me.XrLabel9.StylePriority.UseBackColor = False
        Me.XrLabel9.StylePriority.UseFont = False
        Me.XrLabel9.Text = "Codice postale Località"
        Me.XrLabel9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblAdresse2Debiteur
        '
        Me.lblAdresse2Debiteur.BackColor = System.Drawing.Color.Transparent
        Me.lblAdresse2Debiteur.BorderColor = System.Drawing.Color.Black
        Me.lblAdresse2Debiteur.CanGrow = False
        Me.lblAdresse2Debiteur.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblAdresse2Debiteur.ForeColor = System.Drawing.Color.Black
        Me.lblAdresse2Debiteur.Location = New System.Drawing.Point(150, 117)
        Me.lblAdresse2Debiteur.Name = "lblAdresse2Debiteur"
        Me.lblAdresse2Debiteur.Size = New System.Drawing.Size(517, 19)
        Me.lblAdresse2Debiteur.StylePriority.UseBackColor = False
        Me.lblAdresse2Debiteur.StylePriority.UseTextAlignment = False
        Me.lblAdresse2Debiteur.Text = "......................................................................................................................................................................................."
        Me.lblAdresse2Debiteur.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBIC
        '
        Me.lblBIC.BackColor = System.Drawing.Color.Transparent
        Me.lblBIC.BorderColor = System.Drawing.Color.Black
        Me.lblBIC.CanGrow = False
        Me.lblBIC.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblBIC.ForeColor = System.Drawing.Color.Black
        Me.lblBIC.Location = New System.Drawing.Point(150, 208)
        Me.lblBIC.Name = "lblBIC"
        Me.lblBIC.Size = New System.Drawing.Size(517, 19)
        Me.lblBIC.StylePriority.UseBackColor = False
        Me.lblBIC.StylePriority.UseTextAlignment = False
        Me.lblBIC.Text = "......................................................................................................................................................................................."
        Me.lblBIC.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel12
        '
        Me.XrLabel12.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel12.BorderColor = System.Drawing.Color.Black
        Me.XrLabel12.CanGrow = False
        Me.XrLabel12.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel12.ForeColor = System.Drawing.Color.Black
        Me.XrLabel12.Location = New System.Drawing.Point(150, 225)
        Me.XrLabel12.Name = "XrLabel12"
        Me.XrLabel12.Size = New System.Drawing.Size(517, 12)
        Me.XrLabel12.StylePriority.UseBackColor = False
        Me.XrLabel12.StylePriority.UseFont = False
        Me.XrLabel12.Text = "SWIFT BIC"
        Me.XrLabel12.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblIBAN
        '
        Me.lblIBAN.BackColor = System.Drawing.Color.Transparent
        Me.lblIBAN.BorderColor = System.Drawing.Color.Black
        Me.lblIBAN.CanGrow = False
        Me.lblIBAN.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblIBAN.ForeColor = System.Drawing.Color.Black
        Me.lblIBAN.Location = New System.Drawing.Point(150, 175)
        Me.lblIBAN.Name = "lblIBAN"
        Me.lblIBAN.Size = New System.Drawing.Size(517, 19)
        Me.lblIBAN.StylePriority.UseBackColor = False
        Me.lblIBAN.StylePriority.UseTextAlignment = False
        Me.lblIBAN.Text = "......................................................................................................................................................................................."
        Me.lblIBAN.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel14
        '
        Me.XrLabel14.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel14.BorderColor = System.Drawing.Color.Black
        Me.XrLabel14.CanGrow = False
        Me.XrLabel14.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel14.ForeColor = System.Drawing.Color.Black
        Me.XrLabel14.Location = New System.Drawing.Point(150, 192)
        Me.XrLabel14.Name = "XrLabel14"
        Me.XrLabel14.Size = New System.Drawing.Size(517, 12)
        Me.XrLabel14.StylePriority.UseBackColor = False
        Me.XrLabel14.StylePriority.UseFont = False
        Me.XrLabel14.Text = "Numero del conto (IBAN)"
        Me.XrLabel14.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel16
        '
        Me.XrLabel16.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel16.BorderColor = System.Drawing.Color.Black
        Me.XrLabel16.CanGrow = False
        Me.XrLabel16.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.XrLabel16.ForeColor = System.Drawing.Color.Black
        Me.XrLabel16.Location = New System.Drawing.Point(8, 175)
        Me.XrLabel16.Multiline = True
        Me.XrLabel16.Name = "XrLabel16"
        Me.XrLabel16.Size = New System.Drawing.Size(142, 38)
        Me.XrLabel16.StylePriority.UseBackColor = False
        Me.XrLabel16.StylePriority.UseTextAlignment = False
        Me.XrLabel16.Text = "Conto  di addebito"
        Me.XrLabel16.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblAdresse1Creancier
        '
        Me.lblAdresse1Creancier.BackColor = System.Drawing.Color.Transparent
        Me.lblAdresse1Creancier.BorderColor = System.Drawing.Color.Black
        Me.lblAdresse1Creancier.CanGrow = False
        Me.lblAdresse1Creancier.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblAdresse1Creancier.ForeColor = System.Drawing.Color.Black
        Me.lblAdresse1Creancier.Location = New System.Drawing.Point(150, 292)
        Me.lblAdresse1Creancier.Name = "lblAdresse1Creancier"
        Me.lblAdresse1Creancier.Size = New System.Drawing.Size(517, 19)
        Me.lblAdresse1Creancier.StylePriority.UseBackColor = False
        Me.lblAdresse1Creancier.StylePriority.UseTextAlignment = False
        Me.lblAdresse1Creancier.Text = "......................................................................................................................................................................................."
        Me.lblAdresse1Creancier.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel19
        '
        Me.XrLabel19.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel19.BorderColor = System.Drawing.Color.Black
        Me.XrLabel19.CanGrow = False
        Me.XrLabel19.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel19.ForeColor = System.Drawing.Color.Black
        Me.XrLabel19.Location = New System.Drawing.Point(150, 308)
        Me.XrLabel19.Name = "XrLabel19"
        Me.XrLabel19.Size = New System.Drawing.Size(517, 12)
        Me.XrLabel19.StylePriority.UseBackColor = False
        Me.XrLabel19.StylePriority.UseFont = False
        Me.XrLabel19.Text = "Via e numero civico"
        Me.XrLabel19.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblAdresse2Creancier
        '
        Me.lblAdresse2Creancier.BackColor = System.Drawing.Color.Transparent
        Me.lblAdresse2Creancier.BorderColor = System.Drawing.Color.Black
        Me.lblAdresse2Creancier.CanGrow = False
        Me.lblAdresse2Creancier.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblAdresse2Creancier.ForeColor = System.Drawing.Color.Black
        Me.lblAdresse2Creancier.Location = New System.Drawing.Point(150, 325)
        Me.lblAdresse2Creancier.Name = "lblAdresse2Creancier"
        Me.lblAdresse2Creancier.Size = New System.Drawing.Size(517, 19)
        Me.lblAdresse2Creancier.StylePriority.UseBackColor = False
        Me.lblAdresse2Creancier.StylePriority.UseTextAlignment = False
        Me.lblAdresse2Creancier.Text = "......................................................................................................................................................................................."
        Me.lblAdresse2Creancier.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel22
        '
        Me.XrLabel22.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel22.BorderColor = System.Drawing.Color.Black
        Me.XrLabel22.CanGrow = False
        Me.XrLabel22.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel22.ForeColor = System.Drawing.Color.Black
        Me.XrLabel22.Location = New System.Drawing.Point(150, 342)
        Me.XrLabel22.Name = "XrLabel22"
        Me.XrLabel22.Size = New System.Drawing.Size(517, 12)
        Me.XrLabel22.StylePriority.UseBackColor = False
        Me.XrLabel22.StylePriority.UseFont = False
        Me.XrLabel22.Text = "Codice postale Località"
        Me.XrLabel22.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblIdentifiantCreancier
        '
        Me.lblIdentifiantCreancier.BackColor = System.Drawing.Color.Transparent
        Me.lblIdentifiantCreancier.BorderColor = System.Drawing.Color.Black
        Me.lblIdentifiantCreancier.CanGrow = False
        Me.lblIdentifiantCreancier.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblIdentifiantCreancier.ForeColor = System.Drawing.Color.Black
        Me.lblIdentifiantCreancier.Location = New System.Drawing.Point(150, 267)
        Me.lblIdentifiantCreancier.Multiline = True
        Me.lblIdentifiantCreancier.Name = "lblIdentifiantCreancier"
        Me.lblIdentifiantCreancier.Size = New System.Drawing.Size(517, 19)
        Me.lblIdentifiantCreancier.StylePriority.UseBackColor = False
        Me.lblIdentifiantCreancier.StylePriority.UseTextAlignment = False
        Me.lblIdentifiantCreancier.Text = "......................................................................................................................................................................................."
        Me.lblIdentifiantCreancier.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblNomCreancier
        '
        Me.lblNomCreancier.BackColor = System.Drawing.Color.Transparent
        Me.lblNomCreancier.BorderColor = System.Drawing.Color.Black
        Me.lblNomCreancier.CanGrow = False
        Me.lblNomCreancier.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblNomCreancier.ForeColor = System.Drawing.Color.Black
        Me.lblNomCreancier.Location = New System.Drawing.Point(150, 242)
        Me.lblNomCreancier.Name = "lblNomCreancier"
        Me.lblNomCreancier.Size = New System.Drawing.Size(517, 19)
        Me.lblNomCreancier.StylePriority.UseBackColor = False
        Me.lblNomCreancier.StylePriority.UseTextAlignment = False
        Me.lblNomCreancier.Text = "......................................................................................................................................................................................."
        Me.lblNomCreancier.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel29
        '
        Me.XrLabel29.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel29.BorderColor = System.Drawing.Color.Black
        Me.XrLabel29.CanGrow = False
        Me.XrLabel29.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.XrLabel29.ForeColor = System.Drawing.Color.Black
        Me.XrLabel29.Location = New System.Drawing.Point(8, 242)
        Me.XrLabel29.Name = "XrLabel29"
        Me.XrLabel29.Size = New System.Drawing.Size(142, 19)
        Me.XrLabel29.StylePriority.UseBackColor = False
        Me.XrLabel29.StylePriority.UseTextAlignment = False
        Me.XrLabel29.Text = "Nome del creditore"
        Me.XrLabel29.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblAdresse3Creancier
        '
        Me.lblAdresse3Creancier.BackColor = System.Drawing.Color.Transparent
        Me.lblAdresse3Creancier.BorderColor = System.Drawing.Color.Black
        Me.lblAdresse3Creancier.CanGrow = False
        Me.lblAdresse3Creancier.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblAdresse3Creancier.ForeColor = System.Drawing.Color.Black
        Me.lblAdresse3Creancier.Location = New System.Drawing.Point(150, 358)
        Me.lblAdresse3Creancier.Name = "lblAdresse3Creancier"
        Me.lblAdresse3Creancier.Size = New System.Drawing.Size(517, 19)
        Me.lblAdresse3Creancier.StylePriority.UseBackColor = False
        Me.lblAdresse3Creancier.StylePriority.UseTextAlignment = False
        Me.lblAdresse3Creancier.Text = "......................................................................................................................................................................................."
        Me.lblAdresse3Creancier.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'chkPaiementRecurrent
        '
        Me.chkPaiementRecurrent.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.chkPaiementRecurrent.Location = New System.Drawing.Point(150, 383)
        Me.chkPaiementRecurrent.Name = "chkPaiementRecurrent"
        Me.chkPaiementRecurrent.Size = New System.Drawing.Size(192, 19)
        Me.chkPaiementRecurrent.StylePriority.UseFont = False
        Me.chkPaiementRecurrent.StylePriority.UseTextAlignment = False
        Me.chkPaiementRecurrent.Text = "Ricorrente"
        '
        'chkPaimentPonctuel
        '
        Me.chkPaimentPonctuel.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.chkPaimentPonctuel.Location = New System.Drawing.Point(342, 383)
        Me.chkPaimentPonctuel.Name = "chkPaimentPonctuel"
        Me.chkPaimentPonctuel.Size = New System.Drawing.Size(325, 19)
        Me.chkPaimentPonctuel.StylePriority.UseFont = False
        Me.chkPaimentPonctuel.StylePriority.UseTextAlignment = False
        Me.chkPaimentPonctuel.Text = "Singolo"
        '
        'XrLabel33
        '
        Me.XrLabel33.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel33.BorderColor = System.Drawing.Color.Black
        Me.XrLabel33.CanGrow = False
        Me.XrLabel33.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.XrLabel33.ForeColor = System.Drawing.Color.Black
        Me.XrLabel33.Location = New System.Drawing.Point(8, 383)
        Me.XrLabel33.Name = "XrLabel33"
        Me.XrLabel33.Size = New System.Drawing.Size(142, 19)
        Me.XrLabel33.StylePriority.UseBackColor = False
        Me.XrLabel33.StylePriority.UseTextAlignment = False
        Me.XrLabel33.Text = "Tipo di pagamento"
        Me.XrLabel33.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel10
        '
        Me.XrLabel10.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel10.BorderColor = System.Drawing.Color.Black
        Me.XrLabel10.CanGrow = False
        Me.XrLabel10.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel10.ForeColor = System.Drawing.Color.Black
        Me.XrLabel10.Location = New System.Drawing.Point(150, 425)
        Me.XrLabel10.Name = "XrLabel10"
        Me.XrLabel10.Size = New System.Drawing.Size(517, 12)
        Me.XrLabel10.StylePriority.UseBackColor = False
        Me.XrLabel10.StylePriority.UseFont = False
        Me.XrLabel10.Text = "Località Data"
        Me.XrLabel10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblLieuEtDate
        '
        Me.lblLieuEtDate.BackColor = System.Drawing.Color.Transparent
        Me.lblLieuEtDate.BorderColor = System.Drawing.Color.Black
        Me.lblLieuEtDate.CanGrow = False
        Me.lblLieuEtDate.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblLieuEtDate.ForeColor = System.Drawing.Color.Black
        Me.lblLieuEtDate.Location = New System.Drawing.Point(150, 408)
        Me.lblLieuEtDate.Name = "lblLieuEtDate"
        Me.lblLieuEtDate.Size = New System.Drawing.Size(517, 19)
        Me.lblLieuEtDate.StylePriority.UseBackColor = False
        Me.lblLieuEtDate.StylePriority.UseForeColor = False
        Me.lblLieuEtDate.StylePriority.UseTextAlignment = False
        Me.lblLieuEtDate.Text = "......................................................................................................................................................................................."
        Me.lblLieuEtDate.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel17
        '
        Me.XrLabel17.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel17.BorderColor = System.Drawing.Color.Black
        Me.XrLabel17.CanGrow = False
        Me.XrLabel17.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.XrLabel17.ForeColor = System.Drawing.Color.Black
        Me.XrLabel17.Location = New System.Drawing.Point(8, 408)
        Me.XrLabel17.Name = "XrLabel17"
        Me.XrLabel17.Size = New System.Drawing.Size(142, 33)
        Me.XrLabel17.StylePriority.UseBackColor = False
        Me.XrLabel17.StylePriority.UseTextAlignment = False
        Me.XrLabel17.Text = "Luogo e data di sottoscrizione"
        Me.XrLabel17.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel23
        '
        Me.XrLabel23.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel23.BorderColor = System.Drawing.Color.Black
        Me.XrLabel23.CanGrow = False
        Me.XrLabel23.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.XrLabel23.ForeColor = System.Drawing.Color.Black
        Me.XrLabel23.Location = New System.Drawing.Point(8, 442)
        Me.XrLabel23.Name = "XrLabel23"
        Me.XrLabel23.Size = New System.Drawing.Size(142, 19)
        Me.XrLabel23.StylePriority.UseBackColor = False
        Me.XrLabel23.StylePriority.UseTextAlignment = False
        Me.XrLabel23.Text = "Firmare qui"
        Me.XrLabel23.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel27
        '
        Me.XrLabel27.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel27.BorderColor = System.Drawing.Color.Black
        Me.XrLabel27.CanGrow = False
        Me.XrLabel27.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel27.ForeColor = System.Drawing.Color.Black
        Me.XrLabel27.Location = New System.Drawing.Point(0, 483)
        Me.XrLabel27.Multiline = True
        Me.XrLabel27.Name = "XrLabel27"
        Me.XrLabel27.Size = New System.Drawing.Size(667, 12)
        Me.XrLabel27.StylePriority.UseBackColor = False
        Me.XrLabel27.StylePriority.UseFont = False
        Me.XrLabel27.StylePriority.UseTextAlignment = False
        Me.XrLabel27.Text = "Nota: I diritti del sottoscrittore del presente mandato sono indicati nella docume" & _
            "ntazione ottenibile dalla propria banca."
        Me.XrLabel27.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopJustify
        '
        'XrLabel2
        '
        Me.XrLabel2.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel2.BorderColor = System.Drawing.Color.Black
        Me.XrLabel2.CanGrow = False
        Me.XrLabel2.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.XrLabel2.ForeColor = System.Drawing.Color.Black
        Me.XrLabel2.Location = New System.Drawing.Point(8, 150)
        Me.XrLabel2.Name = "XrLabel2"
        Me.XrLabel2.Size = New System.Drawing.Size(142, 19)
        Me.XrLabel2.StylePriority.UseBackColor = False
        Me.XrLabel2.StylePriority.UseTextAlignment = False
        Me.XrLabel2.Text = "Paese"
        Me.XrLabel2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel3
        '
        Me.XrLabel3.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel3.BorderColor = System.Drawing.Color.Black
        Me.XrLabel3.CanGrow = False
        Me.XrLabel3.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.XrLabel3.ForeColor = System.Drawing.Color.Black
        Me.XrLabel3.Location = New System.Drawing.Point(8, 267)
        Me.XrLabel3.Name = "XrLabel3"
        Me.XrLabel3.Size = New System.Drawing.Size(142, 19)
        Me.XrLabel3.StylePriority.UseBackColor = False
        Me.XrLabel3.StylePriority.UseTextAlignment = False
        Me.XrLabel3.Text = "Codice identificativo "
        Me.XrLabel3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel4
        '
        Me.XrLabel4.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel4.BorderColor = System.Drawing.Color.Black
        Me.XrLabel4.CanGrow = False
        Me.XrLabel4.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.XrLabel4.ForeColor = System.Drawing.Color.Black
        Me.XrLabel4.Location = New System.Drawing.Point(8, 292)
        Me.XrLabel4.Name = "XrLabel4"
        Me.XrLabel4.Size = New System.Drawing.Size(142, 19)
        Me.XrLabel4.StylePriority.UseBackColor = False
        Me.XrLabel4.StylePriority.UseTextAlignment = False
        Me.XrLabel4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel6
        '
        Me.XrLabel6.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel6.BorderColor = System.Drawing.Color.Black
        Me.XrLabel6.CanGrow = False
        Me.XrLabel6.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.XrLabel6.ForeColor = System.Drawing.Color.Black
        Me.XrLabel6.Location = New System.Drawing.Point(8, 358)
        Me.XrLabel6.Name = "XrLabel6"
        Me.XrLabel6.Size = New System.Drawing.Size(142, 19)
        Me.XrLabel6.StylePriority.UseBackColor = False
        Me.XrLabel6.StylePriority.UseTextAlignment = False
        Me.XrLabel6.Text = "Paese"
        Me.XrLabel6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLine1
        '
        Me.XrLine1.Location = New System.Drawing.Point(0, 442)
        Me.XrLine1.Name = "XrLine1"
        Me.XrLine1.Size = New System.Drawing.Size(667, 2)
        '
        'XrLine4
        '
        Me.XrLine4.Location = New System.Drawing.Point(0, 242)
        Me.XrLine4.Name = "XrLine4"
        Me.XrLine4.Size = New System.Drawing.Size(667, 2)
        '
        'XrControl1
        '
        Me.XrControl1.BackColor = System.Drawing.Color.Transparent
        Me.XrControl1.BorderColor = System.Drawing.Color.Black
        Me.XrControl1.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.XrControl1.Location = New System.Drawing.Point(0, 58)
        Me.XrControl1.Name = "XrControl1"
        Me.XrControl1.Size = New System.Drawing.Size(667, 423)
        Me.XrControl1.StylePriority.UseBackColor = False
        Me.XrControl1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLine3, Me.lblDate, Me.XrPageInfo1, Me.lblRUM, Me.lblMandat, Me.lblCreancier, Me.Box5})
        Me.PageHeader.Height = 93
        Me.PageHeader.Name = "PageHeader"
        '
        'XrLine3
        '
        Me.XrLine3.LineDirection = DevExpress.XtraReports.UI.LineDirection.Vertical
        Me.XrLine3.Location = New System.Drawing.Point(525, 25)
        Me.XrLine3.Name = "XrLine3"
        Me.XrLine3.Size = New System.Drawing.Size(2, 58)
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
        'lblRUM
        '
        Me.lblRUM.BackColor = System.Drawing.Color.Transparent
        Me.lblRUM.BorderColor = System.Drawing.Color.Black
        Me.lblRUM.CanGrow = False
        Me.lblRUM.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblRUM.ForeColor = System.Drawing.Color.Black
        Me.lblRUM.Location = New System.Drawing.Point(0, 50)
        Me.lblRUM.Multiline = True
        Me.lblRUM.Name = "lblRUM"
        Me.lblRUM.Size = New System.Drawing.Size(525, 33)
        Me.lblRUM.StylePriority.UseBackColor = False
        Me.lblRUM.StylePriority.UseFont = False
        Me.lblRUM.StylePriority.UseTextAlignment = False
        Me.lblRUM.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblMandat
        '
        Me.lblMandat.BackColor = System.Drawing.Color.Transparent
        Me.lblMandat.BorderColor = System.Drawing.Color.Black
        Me.lblMandat.CanGrow = False
        Me.lblMandat.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblMandat.ForeColor = System.Drawing.Color.Black
        Me.lblMandat.Location = New System.Drawing.Point(0, 25)
        Me.lblMandat.Name = "lblMandat"
        Me.lblMandat.Size = New System.Drawing.Size(525, 25)
        Me.lblMandat.StylePriority.UseBackColor = False
        Me.lblMandat.StylePriority.UseTextAlignment = False
        Me.lblMandat.Text = "Mandato per addebito diretto SEPA tra imprese"
        Me.lblMandat.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblCreancier
        '
        Me.lblCreancier.BackColor = System.Drawing.Color.Transparent
        Me.lblCreancier.BorderColor = System.Drawing.Color.Black
        Me.lblCreancier.CanGrow = False
        Me.lblCreancier.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblCreancier.ForeColor = System.Drawing.Color.Black
        Me.lblCreancier.Location = New System.Drawing.Point(525, 25)
        Me.lblCreancier.Multiline = True
        Me.lblCreancier.Name = "lblCreancier"
        Me.lblCreancier.Size = New System.Drawing.Size(142, 58)
        Me.lblCreancier.StylePriority.UseBackColor = False
        Me.lblCreancier.StylePriority.UseFont = False
        Me.lblCreancier.StylePriority.UseTextAlignment = False
        Me.lblCreancier.Text = "Créancier : ...................."
        Me.lblCreancier.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'Box5
        '
        Me.Box5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Box5.BorderColor = System.Drawing.Color.Black
        Me.Box5.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Box5.Location = New System.Drawing.Point(0, 25)
        Me.Box5.Name = "Box5"
        Me.Box5.Size = New System.Drawing.Size(667, 58)
        Me.Box5.StylePriority.UseBackColor = False
        Me.Box5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text2, Me.XrControl3, Me.XrLabel58, Me.XrLabel59, Me.XrLine2})
        Me.PageFooter.Height = 60
        Me.PageFooter.Name = "PageFooter"
        '
        'Text2
        '
        Me.Text2.BackColor = System.Drawing.Color.Transparent
        Me.Text2.BorderColor = System.Drawing.Color.Black
        Me.Text2.CanGrow = False
        Me.Text2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text2.ForeColor = System.Drawing.Color.Black
        Me.Text2.Location = New System.Drawing.Point(0, 50)
        Me.Text2.Name = "Text2"
        Me.Text2.Size = New System.Drawing.Size(667, 10)
        Me.Text2.StylePriority.UseBackColor = False
        Me.Text2.Text = "TURBO Suite Entreprise v2"
        Me.Text2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrControl3
        '
        Me.XrControl3.BackColor = System.Drawing.Color.Transparent
        Me.XrControl3.BorderColor = System.Drawing.Color.Black
        Me.XrControl3.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.XrControl3.Location = New System.Drawing.Point(0, 0)
        Me.XrControl3.Name = "XrControl3"
        Me.XrControl3.Size = New System.Drawing.Size(667, 40)
        Me.XrControl3.StylePriority.UseBackColor = False
        Me.XrControl3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel58
        '
        Me.XrLabel58.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel58.BorderColor = System.Drawing.Color.Black
        Me.XrLabel58.CanGrow = False
        Me.XrLabel58.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.XrLabel58.ForeColor = System.Drawing.Color.Black
        Me.XrLabel58.Location = New System.Drawing.Point(8, 0)
        Me.XrLabel58.Name = "XrLabel58"
        Me.XrLabel58.Size = New System.Drawing.Size(325, 19)
        Me.XrLabel58.StylePriority.UseBackColor = False
        Me.XrLabel58.StylePriority.UseTextAlignment = False
        Me.XrLabel58.Text = "Restituire il modulo compilato a"
        Me.XrLabel58.TextAlignment = DevExpress.XtraPrinting.TextAlignment.BottomLeft
        '
        'XrLabel59
        '
        Me.XrLabel59.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel59.BorderColor = System.Drawing.Color.Black
        Me.XrLabel59.CanGrow = False
        Me.XrLabel59.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.XrLabel59.ForeColor = System.Drawing.Color.Black
        Me.XrLabel59.Location = New System.Drawing.Point(342, 0)
        Me.XrLabel59.Name = "XrLabel59"
        Me.XrLabel59.Size = New System.Drawing.Size(325, 19)
        Me.XrLabel59.StylePriority.UseBackColor = False
        Me.XrLabel59.StylePriority.UseTextAlignment = False
        Me.XrLabel59.Text = "Riservato al creditore"
        Me.XrLabel59.TextAlignment = DevExpress.XtraPrinting.TextAlignment.BottomLeft
        '
        'XrLine2
        '
        Me.XrLine2.LineDirection = DevExpress.XtraReports.UI.LineDirection.Vertical
        Me.XrLine2.Location = New System.Drawing.Point(333, 0)
        Me.XrLine2.Name = "XrLine2"
        Me.XrLine2.Size = New System.Drawing.Size(2, 40)
        '
        'XrLabel31
        '
        Me.XrLabel31.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel31.BorderColor = System.Drawing.Color.Black
        Me.XrLabel31.CanGrow = False
        Me.XrLabel31.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel31.ForeColor = System.Drawing.Color.Black
        Me.XrLabel31.Location = New System.Drawing.Point(8, 8)
        Me.XrLabel31.Name = "XrLabel31"
        Me.XrLabel31.Size = New System.Drawing.Size(658, 19)
        Me.XrLabel31.StylePriority.UseBackColor = False
        Me.XrLabel31.StylePriority.UseFont = False
        Me.XrLabel31.StylePriority.UseTextAlignment = False
        Me.XrLabel31.Text = "Dati concernenti il rapporto sottostante fra creditore e debitore. A mero scopo in" & _
            "formativo."
        Me.XrLabel31.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblNomTiersDebiteur
        '
        Me.lblNomTiersDebiteur.BackColor = System.Drawing.Color.Transparent
        Me.lblNomTiersDebiteur.BorderColor = System.Drawing.Color.Black
        Me.lblNomTiersDebiteur.CanGrow = False
        Me.lblNomTiersDebiteur.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblNomTiersDebiteur.ForeColor = System.Drawing.Color.Black
        Me.lblNomTiersDebiteur.Location = New System.Drawing.Point(150, 67)
        Me.lblNomTiersDebiteur.Name = "lblNomTiersDebiteur"
        Me.lblNomTiersDebiteur.Size = New System.Drawing.Size(517, 19)
        Me.lblNomTiersDebiteur.StylePriority.UseBackColor = False
        Me.lblNomTiersDebiteur.StylePriority.UseTextAlignment = False
        Me.lblNomTiersDebiteur.Text = "......................................................................................................................................................................................."
        Me.lblNomTiersDebiteur.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblTiersDebiteurBlaBla
        '
        Me.lblTiersDebiteurBlaBla.BackColor = System.Drawing.Color.Transparent
        Me.lblTiersDebiteurBlaBla.BorderColor = System.Drawing.Color.Black
        Me.lblTiersDebiteurBlaBla.CanGrow = False
        Me.lblTiersDebiteurBlaBla.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblTiersDebiteurBlaBla.ForeColor = System.Drawing.Color.Black
        Me.lblTiersDebiteurBlaBla.Location = New System.Drawing.Point(150, 83)
        Me.lblTiersDebiteurBlaBla.Multiline = True
        Me.lblTiersDebiteurBlaBla.Name = "lblTiersDebiteurBlaBla"
        Me.lblTiersDebiteurBlaBla.Size = New System.Drawing.Size(517, 36)
        Me.lblTiersDebiteurBlaBla.StylePriority.UseBackColor = False
        Me.lblTiersDebiteurBlaBla.StylePriority.UseFont = False
        Me.lblTiersDebiteurBlaBla.Text = resources.GetString("lblTiersDebiteurBlaBla.Text")
        Me.lblTiersDebiteurBlaBla.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel37
        '
        Me.XrLabel37.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel37.BorderColor = System.Drawing.Color.Black
        Me.XrLabel37.CanGrow = False
        Me.XrLabel37.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel37.ForeColor = System.Drawing.Color.Black
        Me.XrLabel37.Location = New System.Drawing.Point(150, 50)
        Me.XrLabel37.Name = "XrLabel37"
        Me.XrLabel37.Size = New System.Drawing.Size(517, 12)
        Me.XrLabel37.StylePriority.UseBackColor = False
        Me.XrLabel37.StylePriority.UseFont = False
        Me.XrLabel37.Text = "Indicare il codice di riferimento che si vuole che la Banca del debitore citi nell" & _
            "’addebito"
        Me.XrLabel37.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblCodeIdentifiantDebiteur
        '
        Me.lblCodeIdentifiantDebiteur.BackColor = System.Drawing.Color.Transparent
        Me.lblCodeIdentifiantDebiteur.BorderColor = System.Drawing.Color.Black
        Me.lblCodeIdentifiantDebiteur.CanGrow = False
        Me.lblCodeIdentifiantDebiteur.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblCodeIdentifiantDebiteur.ForeColor = System.Drawing.Color.Black
        Me.lblCodeIdentifiantDebiteur.Location = New System.Drawing.Point(150, 33)
        Me.lblCodeIdentifiantDebiteur.Name = "lblCodeIdentifiantDebiteur"
        Me.lblCodeIdentifiantDebiteur.Size = New System.Drawing.Size(517, 19)
        Me.lblCodeIdentifiantDebiteur.StylePriority.UseBackColor = False
        Me.lblCodeIdentifiantDebiteur.StylePriority.UseBorderColor = False
        Me.lblCodeIdentifiantDebiteur.StylePriority.UseTextAlignment = False
        Me.lblCodeIdentifiantDebiteur.Text = "......................................................................................................................................................................................."
        Me.lblCodeIdentifiantDebiteur.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel39
        '
        Me.XrLabel39.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel39.BorderColor = System.Drawing.Color.Black
        Me.XrLabel39.CanGrow = False
        Me.XrLabel39.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.XrLabel39.ForeColor = System.Drawing.Color.Black
        Me.XrLabel39.Location = New System.Drawing.Point(8, 67)
        Me.XrLabel39.Multiline = True
        Me.XrLabel39.Name = "XrLabel39"
        Me.XrLabel39.Size = New System.Drawing.Size(142, 92)
        Me.XrLabel39.StylePriority.UseBackColor = False
        Me.XrLabel39.StylePriority.UseTextAlignment = False
        Me.XrLabel39.Text = "Soggetto per conto del quale viene effettuato il pagamento (se del caso)"
        Me.XrLabel39.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLabel40
        '
        Me.XrLabel40.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel40.BorderColor = System.Drawing.Color.Black
        Me.XrLabel40.CanGrow = False
        Me.XrLabel40.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.XrLabel40.ForeColor = System.Drawing.Color.Black
        Me.XrLabel40.Location = New System.Drawing.Point(8, 33)
        Me.XrLabel40.Name = "XrLabel40"
        Me.XrLabel40.Size = New System.Drawing.Size(142, 38)
        Me.XrLabel40.StylePriority.UseBackColor = False
        Me.XrLabel40.StylePriority.UseTextAlignment = False
        Me.XrLabel40.Text = "Codice identificativo del debitore"
        Me.XrLabel40.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblCodeIdentifiantTiersCreancier
        '
        Me.lblCodeIdentifiantTiersCreancier.BackColor = System.Drawing.Color.Transparent
        Me.lblCodeIdentifiantTiersCreancier.BorderColor = System.Drawing.Color.Black
        Me.lblCodeIdentifiantTiersCreancier.CanGrow = False
        Me.lblCodeIdentifiantTiersCreancier.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblCodeIdentifiantTiersCreancier.ForeColor = System.Drawing.Color.Black
        Me.lblCodeIdentifiantTiersCreancier.Location = New System.Drawing.Point(150, 192)
        Me.lblCodeIdentifiantTiersCreancier.Name = "lblCodeIdentifiantTiersCreancier"
        Me.lblCodeIdentifiantTiersCreancier.Size = New System.Drawing.Size(517, 19)
        Me.lblCodeIdentifiantTiersCreancier.StylePriority.UseBackColor = False
        Me.lblCodeIdentifiantTiersCreancier.StylePriority.UseTextAlignment = False
        Me.lblCodeIdentifiantTiersCreancier.Text = "......................................................................................................................................................................................."
        Me.lblCodeIdentifiantTiersCreancier.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel44
        '
        Me.XrLabel44.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel44.BorderColor = System.Drawing.Color.Black
        Me.XrLabel44.CanGrow = False
        Me.XrLabel44.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel44.ForeColor = System.Drawing.Color.Black
        Me.XrLabel44.Location = New System.Drawing.Point(150, 208)
        Me.XrLabel44.Name = "XrLabel44"
        Me.XrLabel44.Size = New System.Drawing.Size(517, 12)
        Me.XrLabel44.StylePriority.UseBackColor = False
        Me.XrLabel44.StylePriority.UseFont = False
        Me.XrLabel44.Text = "Codice identificativo della controparte di riferimento del creditore"
        Me.XrLabel44.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblNomTiersCreancier
        '
        Me.lblNomTiersCreancier.BackColor = System.Drawing.Color.Transparent
        Me.lblNomTiersCreancier.BorderColor = System.Drawing.Color.Black
        Me.lblNomTiersCreancier.CanGrow = False
        Me.lblNomTiersCreancier.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblNomTiersCreancier.ForeColor = System.Drawing.Color.Black
        Me.lblNomTiersCreancier.Location = New System.Drawing.Point(150, 158)
        Me.lblNomTiersCreancier.Name = "lblNomTiersCreancier"
        Me.lblNomTiersCreancier.Size = New System.Drawing.Size(517, 19)
        Me.lblNomTiersCreancier.StylePriority.UseBackColor = False
        Me.lblNomTiersCreancier.StylePriority.UseTextAlignment = False
        Me.lblNomTiersCreancier.Text = "......................................................................................................................................................................................."
        Me.lblNomTiersCreancier.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel46
        '
        Me.XrLabel46.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel46.BorderColor = System.Drawing.Color.Black
        Me.XrLabel46.CanGrow = False
        Me.XrLabel46.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel46.ForeColor = System.Drawing.Color.Black
        Me.XrLabel46.Location = New System.Drawing.Point(150, 175)
        Me.XrLabel46.Name = "XrLabel46"
        Me.XrLabel46.Size = New System.Drawing.Size(517, 12)
        Me.XrLabel46.StylePriority.UseBackColor = False
        Me.XrLabel46.StylePriority.UseFont = False
        Me.XrLabel46.Text = "Nome della controparte di riferimento del creditore: il creditore deve compilare " & _
            "questo campo se richiede pagamenti per conto di altro soggetto"
        Me.XrLabel46.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel48
        '
        Me.XrLabel48.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel48.BorderColor = System.Drawing.Color.Black
        Me.XrLabel48.CanGrow = False
        Me.XrLabel48.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel48.ForeColor = System.Drawing.Color.Black
        Me.XrLabel48.Location = New System.Drawing.Point(150, 142)
        Me.XrLabel48.Name = "XrLabel48"
        Me.XrLabel48.Size = New System.Drawing.Size(517, 12)
        Me.XrLabel48.StylePriority.UseBackColor = False
        Me.XrLabel48.StylePriority.UseFont = False
        Me.XrLabel48.Text = "Codice identificativo della controparte di riferimento del debitore"
        Me.XrLabel48.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblCodeIdentifiantTiersDebiteur
        '
        Me.lblCodeIdentifiantTiersDebiteur.BackColor = System.Drawing.Color.Transparent
        Me.lblCodeIdentifiantTiersDebiteur.BorderColor = System.Drawing.Color.Black
        Me.lblCodeIdentifiantTiersDebiteur.CanGrow = False
        Me.lblCodeIdentifiantTiersDebiteur.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblCodeIdentifiantTiersDebiteur.ForeColor = System.Drawing.Color.Black
        Me.lblCodeIdentifiantTiersDebiteur.Location = New System.Drawing.Point(150, 125)
        Me.lblCodeIdentifiantTiersDebiteur.Name = "lblCodeIdentifiantTiersDebiteur"
        Me.lblCodeIdentifiantTiersDebiteur.Size = New System.Drawing.Size(517, 19)
        Me.lblCodeIdentifiantTiersDebiteur.StylePriority.UseBackColor = False
        Me.lblCodeIdentifiantTiersDebiteur.StylePriority.UseBorderColor = False
        Me.lblCodeIdentifiantTiersDebiteur.StylePriority.UseTextAlignment = False
        Me.lblCodeIdentifiantTiersDebiteur.Text = "......................................................................................................................................................................................."
        Me.lblCodeIdentifiantTiersDebiteur.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDescriptionContrat
        '
        Me.lblDescriptionContrat.BackColor = System.Drawing.Color.Transparent
        Me.lblDescriptionContrat.BorderColor = System.Drawing.Color.Black
        Me.lblDescriptionContrat.CanGrow = False
        Me.lblDescriptionContrat.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblDescriptionContrat.ForeColor = System.Drawing.Color.Black
        Me.lblDescriptionContrat.Location = New System.Drawing.Point(150, 258)
        Me.lblDescriptionContrat.Name = "lblDescriptionContrat"
        Me.lblDescriptionContrat.Size = New System.Drawing.Size(517, 19)
        Me.lblDescriptionContrat.StylePriority.UseBackColor = False
        Me.lblDescriptionContrat.StylePriority.UseTextAlignment = False
        Me.lblDescriptionContrat.Text = "......................................................................................................................................................................................."
        Me.lblDescriptionContrat.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel53
        '
        Me.XrLabel53.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel53.BorderColor = System.Drawing.Color.Black
        Me.XrLabel53.CanGrow = False
        Me.XrLabel53.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel53.ForeColor = System.Drawing.Color.Black
        Me.XrLabel53.Location = New System.Drawing.Point(150, 275)
        Me.XrLabel53.Name = "XrLabel53"
        Me.XrLabel53.Size = New System.Drawing.Size(517, 12)
        Me.XrLabel53.StylePriority.UseBackColor = False
        Me.XrLabel53.StylePriority.UseFont = False
        Me.XrLabel53.Text = "Descrizione del contratto"
        Me.XrLabel53.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblNoIdentificationContrat
        '
        Me.lblNoIdentificationContrat.BackColor = System.Drawing.Color.Transparent
        Me.lblNoIdentificationContrat.BorderColor = System.Drawing.Color.Black
        Me.lblNoIdentificationContrat.CanGrow = False
        Me.lblNoIdentificationContrat.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblNoIdentificationContrat.ForeColor = System.Drawing.Color.Black
        Me.lblNoIdentificationContrat.Location = New System.Drawing.Point(150, 225)
        Me.lblNoIdentificationContrat.Name = "lblNoIdentificationContrat"
        Me.lblNoIdentificationContrat.Size = New System.Drawing.Size(517, 19)
        Me.lblNoIdentificationContrat.StylePriority.UseBackColor = False
        Me.lblNoIdentificationContrat.StylePriority.UseTextAlignment = False
        Me.lblNoIdentificationContrat.Text = "......................................................................................................................................................................................."
        Me.lblNoIdentificationContrat.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel55
        '
        Me.XrLabel55.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel55.BorderColor = System.Drawing.Color.Black
        Me.XrLabel55.CanGrow = False
        Me.XrLabel55.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel55.ForeColor = System.Drawing.Color.Black
        Me.XrLabel55.Location = New System.Drawing.Point(150, 242)
        Me.XrLabel55.Name = "XrLabel55"
        Me.XrLabel55.Size = New System.Drawing.Size(517, 12)
        Me.XrLabel55.StylePriority.UseBackColor = False
        Me.XrLabel55.StylePriority.UseFont = False
        Me.XrLabel55.Text = "Numero identificativo del contratto sottostante"
        Me.XrLabel55.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel57
        '
        Me.XrLabel57.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel57.BorderColor = System.Drawing.Color.Black
        Me.XrLabel57.CanGrow = False
        Me.XrLabel57.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.XrLabel57.ForeColor = System.Drawing.Color.Black
        Me.XrLabel57.Location = New System.Drawing.Point(8, 225)
        Me.XrLabel57.Name = "XrLabel57"
        Me.XrLabel57.Size = New System.Drawing.Size(142, 19)
        Me.XrLabel57.StylePriority.UseBackColor = False
        Me.XrLabel57.StylePriority.UseTextAlignment = False
        Me.XrLabel57.Text = "Riferimenti del contratto"
        Me.XrLabel57.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'DetailReportUltimate
        '
        Me.DetailReportUltimate.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailUltimate})
        Me.DetailReportUltimate.Level = 0
        Me.DetailReportUltimate.Name = "DetailReportUltimate"
        '
        'DetailUltimate
        '
        Me.DetailUltimate.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel31, Me.XrLabel57, Me.XrLabel55, Me.lblNoIdentificationContrat, Me.XrLabel53, Me.lblDescriptionContrat, Me.lblCodeIdentifiantTiersDebiteur, Me.XrLabel48, Me.XrLabel46, Me.lblNomTiersCreancier, Me.XrLabel44, Me.lblCodeIdentifiantTiersCreancier, Me.XrLabel40, Me.XrLabel39, Me.lblCodeIdentifiantDebiteur, Me.XrLabel37, Me.lblTiersDebiteurBlaBla, Me.lblNomTiersDebiteur, Me.XrControl2})
        Me.DetailUltimate.Height = 302
        Me.DetailUltimate.Name = "DetailUltimate"
        '
        'XrControl2
        '
        Me.XrControl2.BackColor = System.Drawing.Color.Transparent
        Me.XrControl2.BorderColor = System.Drawing.Color.Black
        Me.XrControl2.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.XrControl2.Location = New System.Drawing.Point(0, 0)
        Me.XrControl2.Name = "XrControl2"
        Me.XrControl2.Size = New System.Drawing.Size(667, 292)
        Me.XrControl2.StylePriority.UseBackColor = False
        Me.XrControl2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XR_B2B_MANDAT_IT
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.PageHeader, Me.PageFooter, Me.DetailReportUltimate})
        Me.Margins = New System.Drawing.Printing.Margins(80, 80, 80, 40)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Version = "9.1"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents Text10 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents lblRUM As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblMandat As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Box5 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents Text2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents lblDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCreancier As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblAutorisation As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNomDebiteur As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblAdresse1Debiteur As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblAdresse3Debiteur As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblAdresse2Debiteur As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBIC As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel12 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblIBAN As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel14 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel16 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblAdresse1Creancier As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel19 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblAdresse2Creancier As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel22 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblIdentifiantCreancier As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNomCreancier As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel29 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblAdresse3Creancier As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents chkPaiementRecurrent As DevExpress.XtraReports.UI.XRCheckBox
    Friend WithEvents chkPaimentPonctuel As DevExpress.XtraReports.UI.XRCheckBox
    Friend WithEvents XrLabel33 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel10 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblLieuEtDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel17 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrControl1 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents XrLabel23 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel27 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel31 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNomTiersDebiteur As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTiersDebiteurBlaBla As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel37 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCodeIdentifiantDebiteur As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel39 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel40 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCodeIdentifiantTiersCreancier As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel44 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNomTiersCreancier As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel46 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel48 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCodeIdentifiantTiersDebiteur As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDescriptionContrat As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel53 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNoIdentificationContrat As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel55 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel57 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel58 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrControl3 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents XrLine2 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents XrLabel59 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailReportUltimate As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailUltimate As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents XrLine3 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents XrLabel5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel9 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLine1 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents XrLine4 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents XrControl2 As DevExpress.XtraReports.UI.XRControl
End Class
