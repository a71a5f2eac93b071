<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XR_REL_InfosComplementaires_CB
    Inherits DevExpress.XtraReports.UI.XtraReport

    'Form reremplace Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur de Rapports
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur de Rapports
    'Elle peut être modifiée à l'aide du Concepteur de Rapports.
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.PH_NOM_FICHIER = New DevExpress.XtraReports.UI.XRLabel()
        Me.PH_DATE_RECEPTION = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel13 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.PH_NUMERO_COMMERCANT = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.PH_BANQUE = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.PH_DOMICILIATION_BANCAIRE = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel7 = New DevExpress.XtraReports.UI.XRLabel()
        Me.PH_NUMERO_RELEVE = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.Text26 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupHeader1 = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.Text10 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel5 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel10 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel11 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel6 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailReport = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.Detail1 = New DevExpress.XtraReports.UI.DetailBand()
        Me.DT_SENS_TRANSACTION = New DevExpress.XtraReports.UI.XRLabel()
        Me.DT_MONTANT_TRANSACTION = New DevExpress.XtraReports.UI.XRLabel()
        Me.DT_MONTANT_COMMISSION = New DevExpress.XtraReports.UI.XRLabel()
        Me.DT_DATE_VENTE = New DevExpress.XtraReports.UI.XRLabel()
        Me.DT_NUMERO_CARTE = New DevExpress.XtraReports.UI.XRLabel()
        Me.DT_MONTANT_DEVISES = New DevExpress.XtraReports.UI.XRLabel()
        Me.RECAP_LBL1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.RECAP_LBL2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.RECAP_LBL3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.RECAP_LBL4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.RECAP_LBL5 = New DevExpress.XtraReports.UI.XRLabel()
        Me.RECAP_LBL6 = New DevExpress.XtraReports.UI.XRLabel()
        Me.RECAP_MONTANT_TOTAL_NET = New DevExpress.XtraReports.UI.XRLabel()
        Me.RECAP_MONTANT_TOTAL_DEBIT = New DevExpress.XtraReports.UI.XRLabel()
        Me.RECAP_MONTANT_TOTAL_CREDIT = New DevExpress.XtraReports.UI.XRLabel()
        Me.RECAP_COMMISSION_DEBIT = New DevExpress.XtraReports.UI.XRLabel()
        Me.RECAP_COMMISSION_CDT = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrPageBreak1 = New DevExpress.XtraReports.UI.XRPageBreak()
        Me.XrCrossBandBox1 = New DevExpress.XtraReports.UI.XRCrossBandBox()
        Me.GroupHeader2 = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.lblTitre = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrCrossBandBox2 = New DevExpress.XtraReports.UI.XRCrossBandBox()
        Me.XrCrossBandBox3 = New DevExpress.XtraReports.UI.XRCrossBandBox()
        Me.GroupFooter2 = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.XrLabel8 = New DevExpress.XtraReports.UI.XRLabel()
        Me.RECAP_NB_TRANSACTIONS = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupFooter1 = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.DetailReportSautDePage = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.DetailSautDePage = New DevExpress.XtraReports.UI.DetailBand()
        Me.XrCrossBandBox4 = New DevExpress.XtraReports.UI.XRCrossBandBox()
        Me.XrLabel9 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DT_NUMERO_AUTORISATION = New DevExpress.XtraReports.UI.XRLabel()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Height = 0
        Me.Detail.KeepTogetherWithDetailReports = True
        Me.Detail.Name = "Detail"
        Me.Detail.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.Detail.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrPageInfo1, Me.lblDate})
        Me.PageHeader.Height = 21
        Me.PageHeader.Name = "PageHeader"
        Me.PageHeader.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.PageHeader.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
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
        'XrLabel1
        '
        Me.XrLabel1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel1.Location = New System.Drawing.Point(15, 38)
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel1.Size = New System.Drawing.Size(92, 17)
        Me.XrLabel1.StylePriority.UseFont = False
        Me.XrLabel1.Text = "Fichier analysé :"
        '
        'PH_NOM_FICHIER
        '
        Me.PH_NOM_FICHIER.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PH_NOM_FICHIER.Location = New System.Drawing.Point(165, 38)
        Me.PH_NOM_FICHIER.Name = "PH_NOM_FICHIER"
        Me.PH_NOM_FICHIER.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.PH_NOM_FICHIER.Size = New System.Drawing.Size(498, 17)
        Me.PH_NOM_FICHIER.StylePriority.UseFont = False
        Me.PH_NOM_FICHIER.Text = "NOM_FICHIER"
        '
        'PH_DATE_RECEPTION
        '
        Me.PH_DATE_RECEPTION.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PH_DATE_RECEPTION.Location = New System.Drawing.Point(165, 62)
        Me.PH_DATE_RECEPTION.Name = "PH_DATE_RECEPTION"
        Me.PH_DATE_RECEPTION.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.PH_DATE_RECEPTION.Size = New System.Drawing.Size(498, 17)
        Me.PH_DATE_RECEPTION.StylePriority.UseFont = False
        Me.PH_DATE_RECEPTION.Text = "DATE_RECEPTION"
        '
        'XrLabel13
        '
        Me.XrLabel13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel13.Location = New System.Drawing.Point(15, 63)
        Me.XrLabel13.Name = "XrLabel13"
        Me.XrLabel13.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel13.Size = New System.Drawing.Size(92, 17)
        Me.XrLabel13.StylePriority.UseFont = False
        Me.XrLabel13.Text = "Reçu le :"
        '
        'XrLabel2
        '
        Me.XrLabel2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel2.Location = New System.Drawing.Point(15, 104)
        Me.XrLabel2.Name = "XrLabel2"
        Me.XrLabel2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel2.Size = New System.Drawing.Size(135, 17)
        Me.XrLabel2.StylePriority.UseFont = False
        Me.XrLabel2.Text = "N° Commerçant :"
        '
        'PH_NUMERO_COMMERCANT
        '
        Me.PH_NUMERO_COMMERCANT.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PH_NUMERO_COMMERCANT.Location = New System.Drawing.Point(165, 104)
        Me.PH_NUMERO_COMMERCANT.Name = "PH_NUMERO_COMMERCANT"
        Me.PH_NUMERO_COMMERCANT.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.PH_NUMERO_COMMERCANT.Size = New System.Drawing.Size(498, 17)
        Me.PH_NUMERO_COMMERCANT.StylePriority.UseFont = False
        Me.PH_NUMERO_COMMERCANT.Text = "NUMERO_COMMERCANT"
        '
        'XrLabel3
        '
        Me.XrLabel3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel3.Location = New System.Drawing.Point(15, 129)
        Me.XrLabel3.Name = "XrLabel3"
        Me.XrLabel3.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel3.Size = New System.Drawing.Size(92, 17)
        Me.XrLabel3.StylePriority.UseFont = False
        Me.XrLabel3.Text = "Banque : "
        '
        'PH_BANQUE
        '
        Me.PH_BANQUE.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PH_BANQUE.Location = New System.Drawing.Point(165, 129)
        Me.PH_BANQUE.Name = "PH_BANQUE"
        Me.PH_BANQUE.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.PH_BANQUE.Size = New System.Drawing.Size(498, 17)
        Me.PH_BANQUE.StylePriority.UseFont = False
        Me.PH_BANQUE.Text = "BANQUE"
        '
        'XrLabel4
        '
        Me.XrLabel4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel4.Location = New System.Drawing.Point(15, 154)
        Me.XrLabel4.Name = "XrLabel4"
        Me.XrLabel4.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel4.Size = New System.Drawing.Size(131, 17)
        Me.XrLabel4.StylePriority.UseFont = False
        Me.XrLabel4.Text = "Domiciliation Bancaire :"
        '
        'PH_DOMICILIATION_BANCAIRE
        '
        Me.PH_DOMICILIATION_BANCAIRE.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PH_DOMICILIATION_BANCAIRE.Location = New System.Drawing.Point(165, 154)
        Me.PH_DOMICILIATION_BANCAIRE.Name = "PH_DOMICILIATION_BANCAIRE"
        Me.PH_DOMICILIATION_BANCAIRE.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.PH_DOMICILIATION_BANCAIRE.Size = New System.Drawing.Size(498, 17)
        Me.PH_DOMICILIATION_BANCAIRE.StylePriority.UseFont = False
        Me.PH_DOMICILIATION_BANCAIRE.Text = "DOMICILIATION_BANCAIRE"
        '
        'XrLabel7
        '
        Me.XrLabel7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel7.Location = New System.Drawing.Point(15, 179)
        Me.XrLabel7.Name = "XrLabel7"
        Me.XrLabel7.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel7.Size = New System.Drawing.Size(131, 17)
        Me.XrLabel7.StylePriority.UseFont = False
        Me.XrLabel7.Text = "N° Relevé :"
        '
        'PH_NUMERO_RELEVE
        '
        Me.PH_NUMERO_RELEVE.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PH_NUMERO_RELEVE.Location = New System.Drawing.Point(165, 179)
        Me.PH_NUMERO_RELEVE.Name = "PH_NUMERO_RELEVE"
        Me.PH_NUMERO_RELEVE.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.PH_NUMERO_RELEVE.Size = New System.Drawing.Size(498, 17)
        Me.PH_NUMERO_RELEVE.StylePriority.UseFont = False
        Me.PH_NUMERO_RELEVE.Text = "NUMERO_RELEVE"
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text26})
        Me.PageFooter.Height = 16
        Me.PageFooter.Name = "PageFooter"
        Me.PageFooter.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.PageFooter.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'Text26
        '
        Me.Text26.BackColor = System.Drawing.Color.Transparent
        Me.Text26.BorderColor = System.Drawing.Color.Black
        Me.Text26.CanGrow = False
        Me.Text26.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text26.ForeColor = System.Drawing.Color.Black
        Me.Text26.Location = New System.Drawing.Point(0, 0)
        Me.Text26.Name = "Text26"
        Me.Text26.Size = New System.Drawing.Size(666, 15)
        Me.Text26.StylePriority.UseBackColor = False
        Me.Text26.Text = "TURBO Suite Entreprise v2"
        Me.Text26.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'GroupHeader1
        '
        Me.GroupHeader1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text10, Me.Text3, Me.XrLabel5, Me.XrLabel10, Me.XrLabel11, Me.XrLabel6, Me.XrLabel9})
        Me.GroupHeader1.Height = 51
        Me.GroupHeader1.Name = "GroupHeader1"
        Me.GroupHeader1.RepeatEveryPage = True
        '
        'Text10
        '
        Me.Text10.BackColor = System.Drawing.Color.Transparent
        Me.Text10.BorderColor = System.Drawing.Color.Black
        Me.Text10.CanGrow = False
        Me.Text10.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.Text10.ForeColor = System.Drawing.Color.Black
        Me.Text10.Location = New System.Drawing.Point(103, 9)
        Me.Text10.Name = "Text10"
        Me.Text10.Size = New System.Drawing.Size(95, 10)
        Me.Text10.StylePriority.UseBackColor = False
        Me.Text10.StylePriority.UseFont = False
        Me.Text10.StylePriority.UseTextAlignment = False
        Me.Text10.Text = "N° carte"
        Me.Text10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'Text3
        '
        Me.Text3.BackColor = System.Drawing.Color.Transparent
        Me.Text3.BorderColor = System.Drawing.Color.Black
        Me.Text3.CanGrow = False
        Me.Text3.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.Text3.ForeColor = System.Drawing.Color.Black
        Me.Text3.Location = New System.Drawing.Point(14, 9)
        Me.Text3.Name = "Text3"
        Me.Text3.Size = New System.Drawing.Size(85, 10)
        Me.Text3.StylePriority.UseBackColor = False
        Me.Text3.StylePriority.UseFont = False
        Me.Text3.StylePriority.UseTextAlignment = False
        Me.Text3.Text = "Date de vente"
        Me.Text3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLabel5
        '
        Me.XrLabel5.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel5.BorderColor = System.Drawing.Color.Black
        Me.XrLabel5.CanGrow = False
        Me.XrLabel5.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.XrLabel5.ForeColor = System.Drawing.Color.Black
        Me.XrLabel5.Location = New System.Drawing.Point(360, 9)
        Me.XrLabel5.Name = "XrLabel5"
        Me.XrLabel5.Size = New System.Drawing.Size(120, 10)
        Me.XrLabel5.StylePriority.UseBackColor = False
        Me.XrLabel5.StylePriority.UseFont = False
        Me.XrLabel5.StylePriority.UseTextAlignment = False
        Me.XrLabel5.Text = "Montant brut de la transaction"
        Me.XrLabel5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLabel10
        '
        Me.XrLabel10.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel10.BorderColor = System.Drawing.Color.Black
        Me.XrLabel10.CanGrow = False
        Me.XrLabel10.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.XrLabel10.ForeColor = System.Drawing.Color.Black
        Me.XrLabel10.Location = New System.Drawing.Point(486, 9)
        Me.XrLabel10.Name = "XrLabel10"
        Me.XrLabel10.Size = New System.Drawing.Size(101, 10)
        Me.XrLabel10.StylePriority.UseBackColor = False
        Me.XrLabel10.StylePriority.UseFont = False
        Me.XrLabel10.StylePriority.UseTextAlignment = False
        Me.XrLabel10.Text = "Montant de la commission"
        Me.XrLabel10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLabel11
        '
        Me.XrLabel11.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel11.BorderColor = System.Drawing.Color.Black
        Me.XrLabel11.CanGrow = False
        Me.XrLabel11.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.XrLabel11.ForeColor = System.Drawing.Color.Black
        Me.XrLabel11.Location = New System.Drawing.Point(277, 9)
        Me.XrLabel11.Name = "XrLabel11"
        Me.XrLabel11.Size = New System.Drawing.Size(77, 10)
        Me.XrLabel11.StylePriority.UseBackColor = False
        Me.XrLabel11.StylePriority.UseFont = False
        Me.XrLabel11.StylePriority.UseTextAlignment = False
        Me.XrLabel11.Text = "Sens transaction"
        Me.XrLabel11.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLabel6
        '
        Me.XrLabel6.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel6.BorderColor = System.Drawing.Color.Black
        Me.XrLabel6.CanGrow = False
        Me.XrLabel6.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.XrLabel6.ForeColor = System.Drawing.Color.Black
        Me.XrLabel6.Location = New System.Drawing.Point(590, 9)
        Me.XrLabel6.Name = "XrLabel6"
        Me.XrLabel6.Size = New System.Drawing.Size(74, 10)
        Me.XrLabel6.StylePriority.UseBackColor = False
        Me.XrLabel6.StylePriority.UseFont = False
        Me.XrLabel6.StylePriority.UseTextAlignment = False
        Me.XrLabel6.Text = "Montant en devises"
        Me.XrLabel6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'DetailReport
        '
        Me.DetailReport.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail1})
        Me.DetailReport.Level = 0
        Me.DetailReport.Name = "DetailReport"
        '
        'Detail1
        '
        Me.Detail1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.DT_SENS_TRANSACTION, Me.DT_MONTANT_TRANSACTION, Me.DT_MONTANT_COMMISSION, Me.DT_DATE_VENTE, Me.DT_NUMERO_CARTE, Me.DT_MONTANT_DEVISES, Me.DT_NUMERO_AUTORISATION})
        Me.Detail1.Height = 16
        Me.Detail1.KeepTogether = True
        Me.Detail1.Name = "Detail1"
        '
        'DT_SENS_TRANSACTION
        '
        Me.DT_SENS_TRANSACTION.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.DT_SENS_TRANSACTION.Location = New System.Drawing.Point(279, 0)
        Me.DT_SENS_TRANSACTION.Name = "DT_SENS_TRANSACTION"
        Me.DT_SENS_TRANSACTION.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DT_SENS_TRANSACTION.Size = New System.Drawing.Size(65, 10)
        Me.DT_SENS_TRANSACTION.StylePriority.UseFont = False
        Me.DT_SENS_TRANSACTION.Text = "DT_SENS"
        '
        'DT_MONTANT_TRANSACTION
        '
        Me.DT_MONTANT_TRANSACTION.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.DT_MONTANT_TRANSACTION.Location = New System.Drawing.Point(376, 0)
        Me.DT_MONTANT_TRANSACTION.Name = "DT_MONTANT_TRANSACTION"
        Me.DT_MONTANT_TRANSACTION.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DT_MONTANT_TRANSACTION.Size = New System.Drawing.Size(100, 10)
        Me.DT_MONTANT_TRANSACTION.StylePriority.UseFont = False
        Me.DT_MONTANT_TRANSACTION.Text = "DT_MONTANT_TRANSACTION"
        '
        'DT_MONTANT_COMMISSION
        '
        Me.DT_MONTANT_COMMISSION.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.DT_MONTANT_COMMISSION.Location = New System.Drawing.Point(490, 0)
        Me.DT_MONTANT_COMMISSION.Name = "DT_MONTANT_COMMISSION"
        Me.DT_MONTANT_COMMISSION.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DT_MONTANT_COMMISSION.Size = New System.Drawing.Size(100, 10)
        Me.DT_MONTANT_COMMISSION.StylePriority.UseFont = False
        Me.DT_MONTANT_COMMISSION.Text = "DT_MONTANT_COMMISSION"
        '
        'DT_DATE_VENTE
        '
        Me.DT_DATE_VENTE.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.DT_DATE_VENTE.Location = New System.Drawing.Point(6, 0)
        Me.DT_DATE_VENTE.Name = "DT_DATE_VENTE"
        Me.DT_DATE_VENTE.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DT_DATE_VENTE.Size = New System.Drawing.Size(85, 10)
        Me.DT_DATE_VENTE.StylePriority.UseFont = False
        Me.DT_DATE_VENTE.Text = "DT_DATE_VENTE"
        '
        'DT_NUMERO_CARTE
        '
        Me.DT_NUMERO_CARTE.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.DT_NUMERO_CARTE.Location = New System.Drawing.Point(100, 0)
        Me.DT_NUMERO_CARTE.Name = "DT_NUMERO_CARTE"
        Me.DT_NUMERO_CARTE.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DT_NUMERO_CARTE.Size = New System.Drawing.Size(97, 10)
        Me.DT_NUMERO_CARTE.StylePriority.UseFont = False
        Me.DT_NUMERO_CARTE.Text = "DT_NUMERO_CARTE"
        '
        'DT_MONTANT_DEVISES
        '
        Me.DT_MONTANT_DEVISES.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.DT_MONTANT_DEVISES.Location = New System.Drawing.Point(590, 0)
        Me.DT_MONTANT_DEVISES.Name = "DT_MONTANT_DEVISES"
        Me.DT_MONTANT_DEVISES.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DT_MONTANT_DEVISES.Size = New System.Drawing.Size(74, 10)
        Me.DT_MONTANT_DEVISES.StylePriority.UseFont = False
        Me.DT_MONTANT_DEVISES.Text = "DT_MONTANT_DEVISES"
        '
        'RECAP_LBL1
        '
        Me.RECAP_LBL1.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RECAP_LBL1.Location = New System.Drawing.Point(10, 72)
        Me.RECAP_LBL1.Name = "RECAP_LBL1"
        Me.RECAP_LBL1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.RECAP_LBL1.Size = New System.Drawing.Size(74, 19)
        Me.RECAP_LBL1.StylePriority.UseFont = False
        Me.RECAP_LBL1.Text = "Récapitulatif :"
        '
        'RECAP_LBL2
        '
        Me.RECAP_LBL2.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.RECAP_LBL2.Location = New System.Drawing.Point(130, 52)
        Me.RECAP_LBL2.Name = "RECAP_LBL2"
        Me.RECAP_LBL2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.RECAP_LBL2.Size = New System.Drawing.Size(90, 19)
        Me.RECAP_LBL2.StylePriority.UseFont = False
        Me.RECAP_LBL2.Text = "Montant total net :"
        '
        'RECAP_LBL3
        '
        Me.RECAP_LBL3.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.RECAP_LBL3.Location = New System.Drawing.Point(130, 72)
        Me.RECAP_LBL3.Name = "RECAP_LBL3"
        Me.RECAP_LBL3.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.RECAP_LBL3.Size = New System.Drawing.Size(90, 19)
        Me.RECAP_LBL3.StylePriority.UseFont = False
        Me.RECAP_LBL3.Text = "Montant total débit :"
        '
        'RECAP_LBL4
        '
        Me.RECAP_LBL4.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.RECAP_LBL4.Location = New System.Drawing.Point(130, 92)
        Me.RECAP_LBL4.Name = "RECAP_LBL4"
        Me.RECAP_LBL4.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.RECAP_LBL4.Size = New System.Drawing.Size(90, 19)
        Me.RECAP_LBL4.StylePriority.UseFont = False
        Me.RECAP_LBL4.Text = "Montant total crédit :"
        '
        'RECAP_LBL5
        '
        Me.RECAP_LBL5.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.RECAP_LBL5.Location = New System.Drawing.Point(351, 72)
        Me.RECAP_LBL5.Name = "RECAP_LBL5"
        Me.RECAP_LBL5.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.RECAP_LBL5.Size = New System.Drawing.Size(108, 19)
        Me.RECAP_LBL5.StylePriority.UseFont = False
        Me.RECAP_LBL5.Text = "Commissions débit :"
        '
        'RECAP_LBL6
        '
        Me.RECAP_LBL6.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.RECAP_LBL6.Location = New System.Drawing.Point(351, 92)
        Me.RECAP_LBL6.Name = "RECAP_LBL6"
        Me.RECAP_LBL6.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.RECAP_LBL6.Size = New System.Drawing.Size(108, 19)
        Me.RECAP_LBL6.StylePriority.UseFont = False
        Me.RECAP_LBL6.Text = "Commissions crédit :"
        '
        'RECAP_MONTANT_TOTAL_NET
        '
        Me.RECAP_MONTANT_TOTAL_NET.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.RECAP_MONTANT_TOTAL_NET.Location = New System.Drawing.Point(230, 52)
        Me.RECAP_MONTANT_TOTAL_NET.Name = "RECAP_MONTANT_TOTAL_NET"
        Me.RECAP_MONTANT_TOTAL_NET.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.RECAP_MONTANT_TOTAL_NET.Size = New System.Drawing.Size(90, 19)
        Me.RECAP_MONTANT_TOTAL_NET.StylePriority.UseFont = False
        Me.RECAP_MONTANT_TOTAL_NET.Text = "MONTANT_TOTAL_NET"
        '
        'RECAP_MONTANT_TOTAL_DEBIT
        '
        Me.RECAP_MONTANT_TOTAL_DEBIT.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.RECAP_MONTANT_TOTAL_DEBIT.Location = New System.Drawing.Point(230, 72)
        Me.RECAP_MONTANT_TOTAL_DEBIT.Name = "RECAP_MONTANT_TOTAL_DEBIT"
        Me.RECAP_MONTANT_TOTAL_DEBIT.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.RECAP_MONTANT_TOTAL_DEBIT.Size = New System.Drawing.Size(90, 19)
        Me.RECAP_MONTANT_TOTAL_DEBIT.StylePriority.UseFont = False
        Me.RECAP_MONTANT_TOTAL_DEBIT.Text = "MONTANT_TOTAL_DBT"
        '
        'RECAP_MONTANT_TOTAL_CREDIT
        '
        Me.RECAP_MONTANT_TOTAL_CREDIT.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.RECAP_MONTANT_TOTAL_CREDIT.Location = New System.Drawing.Point(230, 92)
        Me.RECAP_MONTANT_TOTAL_CREDIT.Name = "RECAP_MONTANT_TOTAL_CREDIT"
        Me.RECAP_MONTANT_TOTAL_CREDIT.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.RECAP_MONTANT_TOTAL_CREDIT.Size = New System.Drawing.Size(90, 19)
        Me.RECAP_MONTANT_TOTAL_CREDIT.StylePriority.UseFont = False
        Me.RECAP_MONTANT_TOTAL_CREDIT.Text = "MONTANT_TOTAL_CDT"
        '
        'RECAP_COMMISSION_DEBIT
        '
        Me.RECAP_COMMISSION_DEBIT.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.RECAP_COMMISSION_DEBIT.Location = New System.Drawing.Point(461, 72)
        Me.RECAP_COMMISSION_DEBIT.Name = "RECAP_COMMISSION_DEBIT"
        Me.RECAP_COMMISSION_DEBIT.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.RECAP_COMMISSION_DEBIT.Size = New System.Drawing.Size(90, 19)
        Me.RECAP_COMMISSION_DEBIT.StylePriority.UseFont = False
        Me.RECAP_COMMISSION_DEBIT.Text = "COMMISSION_DBT"
        '
        'RECAP_COMMISSION_CDT
        '
        Me.RECAP_COMMISSION_CDT.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.RECAP_COMMISSION_CDT.Location = New System.Drawing.Point(461, 92)
        Me.RECAP_COMMISSION_CDT.Name = "RECAP_COMMISSION_CDT"
        Me.RECAP_COMMISSION_CDT.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.RECAP_COMMISSION_CDT.Size = New System.Drawing.Size(90, 19)
        Me.RECAP_COMMISSION_CDT.StylePriority.UseFont = False
        Me.RECAP_COMMISSION_CDT.Text = "COMMISSION_CDT"
        '
        'XrPageBreak1
        '
        Me.XrPageBreak1.Location = New System.Drawing.Point(0, 2)
        Me.XrPageBreak1.Name = "XrPageBreak1"
        '
        'XrCrossBandBox1
        '
        Me.XrCrossBandBox1.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox1.BorderWidth = 1
        Me.XrCrossBandBox1.EndBand = Nothing
        Me.XrCrossBandBox1.EndPoint = New System.Drawing.Point(2, 5)
        Me.XrCrossBandBox1.Name = "XrCrossBandBox1"
        Me.XrCrossBandBox1.StartBand = Me.GroupHeader1
        Me.XrCrossBandBox1.StartPoint = New System.Drawing.Point(2, 38)
        Me.XrCrossBandBox1.Width = 662
        '
        'GroupHeader2
        '
        Me.GroupHeader2.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel7, Me.PH_DOMICILIATION_BANCAIRE, Me.XrLabel4, Me.PH_BANQUE, Me.XrLabel3, Me.PH_NUMERO_COMMERCANT, Me.XrLabel2, Me.XrLabel13, Me.PH_DATE_RECEPTION, Me.PH_NOM_FICHIER, Me.XrLabel1, Me.PH_NUMERO_RELEVE, Me.lblTitre})
        Me.GroupHeader2.Height = 218
        Me.GroupHeader2.Level = 1
        Me.GroupHeader2.Name = "GroupHeader2"
        Me.GroupHeader2.RepeatEveryPage = True
        '
        'lblTitre
        '
        Me.lblTitre.BackColor = System.Drawing.Color.LightGray
        Me.lblTitre.BorderColor = System.Drawing.Color.Black
        Me.lblTitre.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.lblTitre.CanGrow = False
        Me.lblTitre.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitre.ForeColor = System.Drawing.Color.Black
        Me.lblTitre.Location = New System.Drawing.Point(2, 3)
        Me.lblTitre.Name = "lblTitre"
        Me.lblTitre.Size = New System.Drawing.Size(667, 25)
        Me.lblTitre.StylePriority.UseBackColor = False
        Me.lblTitre.StylePriority.UseBorders = False
        Me.lblTitre.StylePriority.UseTextAlignment = False
        Me.lblTitre.Text = "Relevé de CB Commerçant"
        Me.lblTitre.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrCrossBandBox2
        '
        Me.XrCrossBandBox2.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox2.BorderWidth = 1
        Me.XrCrossBandBox2.EndBand = Me.GroupHeader1
        Me.XrCrossBandBox2.EndPoint = New System.Drawing.Point(2, 33)
        Me.XrCrossBandBox2.Name = "XrCrossBandBox2"
        Me.XrCrossBandBox2.StartBand = Me.GroupHeader1
        Me.XrCrossBandBox2.StartPoint = New System.Drawing.Point(2, 0)
        Me.XrCrossBandBox2.Width = 663
        '
        'XrCrossBandBox3
        '
        Me.XrCrossBandBox3.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox3.BorderWidth = 1
        Me.XrCrossBandBox3.EndBand = Me.GroupFooter2
        Me.XrCrossBandBox3.EndPoint = New System.Drawing.Point(3, 118)
        Me.XrCrossBandBox3.Name = "XrCrossBandBox3"
        Me.XrCrossBandBox3.StartBand = Me.GroupFooter2
        Me.XrCrossBandBox3.StartPoint = New System.Drawing.Point(3, 44)
        Me.XrCrossBandBox3.Width = 662
        '
        'GroupFooter2
        '
        Me.GroupFooter2.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.RECAP_COMMISSION_CDT, Me.RECAP_LBL2, Me.RECAP_LBL1, Me.RECAP_LBL6, Me.RECAP_LBL5, Me.RECAP_LBL3, Me.RECAP_COMMISSION_DEBIT, Me.RECAP_MONTANT_TOTAL_DEBIT, Me.RECAP_MONTANT_TOTAL_NET, Me.RECAP_MONTANT_TOTAL_CREDIT, Me.RECAP_LBL4, Me.XrLabel8, Me.RECAP_NB_TRANSACTIONS})
        Me.GroupFooter2.Height = 121
        Me.GroupFooter2.KeepTogether = True
        Me.GroupFooter2.Level = 1
        Me.GroupFooter2.Name = "GroupFooter2"
        Me.GroupFooter2.RepeatEveryPage = True
        '
        'XrLabel8
        '
        Me.XrLabel8.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.XrLabel8.Location = New System.Drawing.Point(351, 52)
        Me.XrLabel8.Name = "XrLabel8"
        Me.XrLabel8.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel8.Size = New System.Drawing.Size(108, 19)
        Me.XrLabel8.StylePriority.UseFont = False
        Me.XrLabel8.Text = "Nombre de transactions :"
        '
        'RECAP_NB_TRANSACTIONS
        '
        Me.RECAP_NB_TRANSACTIONS.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.RECAP_NB_TRANSACTIONS.Location = New System.Drawing.Point(461, 52)
        Me.RECAP_NB_TRANSACTIONS.Name = "RECAP_NB_TRANSACTIONS"
        Me.RECAP_NB_TRANSACTIONS.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.RECAP_NB_TRANSACTIONS.Size = New System.Drawing.Size(90, 19)
        Me.RECAP_NB_TRANSACTIONS.StylePriority.UseFont = False
        Me.RECAP_NB_TRANSACTIONS.Text = "COMMISSION_DBT"
        '
        'GroupFooter1
        '
        Me.GroupFooter1.Height = 2
        Me.GroupFooter1.Name = "GroupFooter1"
        Me.GroupFooter1.RepeatEveryPage = True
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
        Me.DetailSautDePage.Height = 4
        Me.DetailSautDePage.Name = "DetailSautDePage"
        '
        'XrCrossBandBox4
        '
        Me.XrCrossBandBox4.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox4.BorderWidth = 1
        Me.XrCrossBandBox4.EndBand = Me.GroupFooter1
        Me.XrCrossBandBox4.EndPoint = New System.Drawing.Point(2, 2)
        Me.XrCrossBandBox4.Name = "XrCrossBandBox4"
        Me.XrCrossBandBox4.StartBand = Me.GroupHeader1
        Me.XrCrossBandBox4.StartPoint = New System.Drawing.Point(2, 42)
        Me.XrCrossBandBox4.Width = 662
        '
        'XrLabel9
        '
        Me.XrLabel9.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel9.BorderColor = System.Drawing.Color.Black
        Me.XrLabel9.CanGrow = False
        Me.XrLabel9.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.XrLabel9.ForeColor = System.Drawing.Color.Black
        Me.XrLabel9.Location = New System.Drawing.Point(202, 9)
        Me.XrLabel9.Name = "XrLabel9"
        Me.XrLabel9.Size = New System.Drawing.Size(58, 10)
        Me.XrLabel9.StylePriority.UseBackColor = False
        Me.XrLabel9.StylePriority.UseFont = False
        Me.XrLabel9.StylePriority.UseTextAlignment = False
        Me.XrLabel9.Text = "N° autorisation"
        Me.XrLabel9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'DT_NUMERO_AUTORISATION
        '
        Me.DT_NUMERO_AUTORISATION.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.DT_NUMERO_AUTORISATION.Location = New System.Drawing.Point(197, 0)
        Me.DT_NUMERO_AUTORISATION.Name = "DT_NUMERO_AUTORISATION"
        Me.DT_NUMERO_AUTORISATION.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DT_NUMERO_AUTORISATION.Size = New System.Drawing.Size(65, 10)
        Me.DT_NUMERO_AUTORISATION.StylePriority.UseFont = False
        Me.DT_NUMERO_AUTORISATION.Text = "DT_NUMERO_AUTORISATION"
        '
        'XR_REL_InfosComplementaires_CB
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.PageHeader, Me.PageFooter, Me.GroupHeader1, Me.DetailReport, Me.GroupHeader2, Me.GroupFooter1, Me.GroupFooter2, Me.DetailReportSautDePage})
        Me.CrossBandControls.AddRange(New DevExpress.XtraReports.UI.XRCrossBandControl() {Me.XrCrossBandBox1, Me.XrCrossBandBox2, Me.XrCrossBandBox3, Me.XrCrossBandBox4})
        Me.Margins = New System.Drawing.Printing.Margins(100, 58, 100, 100)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.SnapToGrid = False
        Me.Version = "9.2"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents lblDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PH_NOM_FICHIER As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PH_DATE_RECEPTION As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel13 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeader1 As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents Text10 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text26 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PH_NUMERO_COMMERCANT As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PH_BANQUE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PH_DOMICILIATION_BANCAIRE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel10 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel11 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailReport As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Detail1 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents XrLabel7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PH_NUMERO_RELEVE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DT_NUMERO_CARTE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DT_SENS_TRANSACTION As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DT_MONTANT_TRANSACTION As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DT_MONTANT_COMMISSION As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DT_DATE_VENTE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents RECAP_LBL1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents RECAP_LBL2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents RECAP_LBL3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents RECAP_LBL4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents RECAP_LBL5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents RECAP_LBL6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents RECAP_MONTANT_TOTAL_NET As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents RECAP_MONTANT_TOTAL_DEBIT As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents RECAP_MONTANT_TOTAL_CREDIT As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents RECAP_COMMISSION_DEBIT As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents RECAP_COMMISSION_CDT As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DT_MONTANT_DEVISES As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrCrossBandBox1 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents XrPageBreak1 As DevExpress.XtraReports.UI.XRPageBreak
    Friend WithEvents GroupHeader2 As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents lblTitre As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrCrossBandBox2 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents XrCrossBandBox3 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents GroupFooter2 As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents GroupFooter1 As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents DetailReportSautDePage As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailSautDePage As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents XrCrossBandBox4 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents XrLabel8 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents RECAP_NB_TRANSACTIONS As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel9 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DT_NUMERO_AUTORISATION As DevExpress.XtraReports.UI.XRLabel
End Class
