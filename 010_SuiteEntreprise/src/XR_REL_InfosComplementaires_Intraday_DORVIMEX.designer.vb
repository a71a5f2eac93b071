<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XR_REL_InfosComplementaires_Intraday_DORVIMEX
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
    'It can be modified using the Report Designer.  Do not modify it
    'using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel
        Me.Text16 = New DevExpress.XtraReports.UI.XRLabel
        Me.Box2 = New DevExpress.XtraReports.UI.XRControl
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel
        Me.PH_NOM_FICHIER = New DevExpress.XtraReports.UI.XRLabel
        Me.PH_DATE_RECEPTION = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel13 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel3 = New DevExpress.XtraReports.UI.XRLabel
        Me.PH_BANQUE = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel4 = New DevExpress.XtraReports.UI.XRLabel
        Me.PH_DOMICILIATION_BANCAIRE = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel7 = New DevExpress.XtraReports.UI.XRLabel
        Me.PH_NUMERO_RELEVE = New DevExpress.XtraReports.UI.XRLabel
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
        Me.Text26 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLine2 = New DevExpress.XtraReports.UI.XRLine
        Me.GroupHeader1 = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.Text3 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel5 = New DevExpress.XtraReports.UI.XRLabel
        Me.Box3 = New DevExpress.XtraReports.UI.XRControl
        Me.XrLine4 = New DevExpress.XtraReports.UI.XRLine
        Me.XrLabel2 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel6 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel8 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel9 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel11 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel12 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel14 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel15 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLine1 = New DevExpress.XtraReports.UI.XRLine
        Me.DetailReport = New DevExpress.XtraReports.UI.DetailReportBand
        Me.Detail1 = New DevExpress.XtraReports.UI.DetailBand
        Me.dt_Reference = New DevExpress.XtraReports.UI.XRLabel
        Me.dtumCompte = New DevExpress.XtraReports.UI.XRLabel
        Me.dtDateOpe = New DevExpress.XtraReports.UI.XRLabel
        Me.dtDateValeur = New DevExpress.XtraReports.UI.XRLabel
        Me.dtLibelle = New DevExpress.XtraReports.UI.XRLabel
        Me.dtLibelleComplementaire = New DevExpress.XtraReports.UI.XRLabel
        Me.dtMontant = New DevExpress.XtraReports.UI.XRLabel
        Me.dtDevise = New DevExpress.XtraReports.UI.XRLabel
        Me.dtExoneration = New DevExpress.XtraReports.UI.XRLabel
        Me.dtMotifRejet = New DevExpress.XtraReports.UI.XRLabel
        Me.Detail2 = New DevExpress.XtraReports.UI.DetailBand
        Me.XrControl1 = New DevExpress.XtraReports.UI.XRControl
        Me.XrLabel10 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel16 = New DevExpress.XtraReports.UI.XRLabel
        Me.dtMontantCredit = New DevExpress.XtraReports.UI.XRLabel
        Me.dtMontantDebit = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel17 = New DevExpress.XtraReports.UI.XRLabel
        Me.dtTxTotal = New DevExpress.XtraReports.UI.XRLabel
        Me.DetailReport1 = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailReport2 = New DevExpress.XtraReports.UI.DetailReportBand
        Me.Detail3 = New DevExpress.XtraReports.UI.DetailBand
        Me.XrPageBreak1 = New DevExpress.XtraReports.UI.XRPageBreak
        Me.XrCrossBandLine2 = New DevExpress.XtraReports.UI.XRCrossBandLine
        Me.XrCrossBandLine1 = New DevExpress.XtraReports.UI.XRCrossBandLine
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
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrPageInfo1, Me.lblDate, Me.Text16, Me.Box2, Me.XrLabel1, Me.PH_NOM_FICHIER, Me.PH_DATE_RECEPTION, Me.XrLabel13, Me.XrLabel3, Me.PH_BANQUE, Me.XrLabel4, Me.PH_DOMICILIATION_BANCAIRE, Me.XrLabel7, Me.PH_NUMERO_RELEVE})
        Me.PageHeader.Height = 179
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
        'Text16
        '
        Me.Text16.BackColor = System.Drawing.Color.Transparent
        Me.Text16.BorderColor = System.Drawing.Color.Black
        Me.Text16.CanGrow = False
        Me.Text16.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Text16.ForeColor = System.Drawing.Color.Black
        Me.Text16.Location = New System.Drawing.Point(0, 25)
        Me.Text16.Name = "Text16"
        Me.Text16.Size = New System.Drawing.Size(667, 25)
        Me.Text16.StylePriority.UseBackColor = False
        Me.Text16.StylePriority.UseTextAlignment = False
        Me.Text16.Text = "RELEVE DE MOUVEMENTS PREVISIONNELS TELETRANSMIS"
        Me.Text16.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'Box2
        '
        Me.Box2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Box2.BorderColor = System.Drawing.Color.Black
        Me.Box2.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.Box2.Location = New System.Drawing.Point(0, 25)
        Me.Box2.Name = "Box2"
        Me.Box2.Size = New System.Drawing.Size(667, 25)
        Me.Box2.StylePriority.UseBackColor = False
        Me.Box2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel1
        '
        Me.XrLabel1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel1.Location = New System.Drawing.Point(0, 58)
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel1.Size = New System.Drawing.Size(92, 17)
        Me.XrLabel1.StylePriority.UseFont = False
        Me.XrLabel1.Text = "Fichier analysé :"
        '
        'PH_NOM_FICHIER
        '
        Me.PH_NOM_FICHIER.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PH_NOM_FICHIER.Location = New System.Drawing.Point(150, 58)
        Me.PH_NOM_FICHIER.Name = "PH_NOM_FICHIER"
        Me.PH_NOM_FICHIER.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.PH_NOM_FICHIER.Size = New System.Drawing.Size(510, 17)
        Me.PH_NOM_FICHIER.StylePriority.UseFont = False
        Me.PH_NOM_FICHIER.Text = "NOM_FICHIER"
        '
        'PH_DATE_RECEPTION
        '
        Me.PH_DATE_RECEPTION.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PH_DATE_RECEPTION.Location = New System.Drawing.Point(150, 83)
        Me.PH_DATE_RECEPTION.Name = "PH_DATE_RECEPTION"
        Me.PH_DATE_RECEPTION.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.PH_DATE_RECEPTION.Size = New System.Drawing.Size(510, 17)
        Me.PH_DATE_RECEPTION.StylePriority.UseFont = False
        Me.PH_DATE_RECEPTION.Text = "DATE_RECEPTION"
        '
        'XrLabel13
        '
        Me.XrLabel13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel13.Location = New System.Drawing.Point(0, 83)
        Me.XrLabel13.Name = "XrLabel13"
        Me.XrLabel13.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel13.Size = New System.Drawing.Size(92, 17)
        Me.XrLabel13.StylePriority.UseFont = False
        Me.XrLabel13.Text = "Reçu le :"
        '
        'XrLabel3
        '
        Me.XrLabel3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel3.Location = New System.Drawing.Point(2, 108)
        Me.XrLabel3.Name = "XrLabel3"
        Me.XrLabel3.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel3.Size = New System.Drawing.Size(92, 17)
        Me.XrLabel3.StylePriority.UseFont = False
        Me.XrLabel3.Text = "Banque : "
        '
        'PH_BANQUE
        '
        Me.PH_BANQUE.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PH_BANQUE.Location = New System.Drawing.Point(152, 108)
        Me.PH_BANQUE.Name = "PH_BANQUE"
        Me.PH_BANQUE.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.PH_BANQUE.Size = New System.Drawing.Size(516, 17)
        Me.PH_BANQUE.StylePriority.UseFont = False
        Me.PH_BANQUE.Text = "BANQUE"
        '
        'XrLabel4
        '
        Me.XrLabel4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel4.Location = New System.Drawing.Point(2, 133)
        Me.XrLabel4.Name = "XrLabel4"
        Me.XrLabel4.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel4.Size = New System.Drawing.Size(131, 17)
        Me.XrLabel4.StylePriority.UseFont = False
        Me.XrLabel4.Text = "Domiciliation Bancaire :"
        '
        'PH_DOMICILIATION_BANCAIRE
        '
        Me.PH_DOMICILIATION_BANCAIRE.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PH_DOMICILIATION_BANCAIRE.Location = New System.Drawing.Point(152, 133)
        Me.PH_DOMICILIATION_BANCAIRE.Name = "PH_DOMICILIATION_BANCAIRE"
        Me.PH_DOMICILIATION_BANCAIRE.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.PH_DOMICILIATION_BANCAIRE.Size = New System.Drawing.Size(506, 17)
        Me.PH_DOMICILIATION_BANCAIRE.StylePriority.UseFont = False
        Me.PH_DOMICILIATION_BANCAIRE.Text = "DOMICILIATION_BANCAIRE"
        '
        'XrLabel7
        '
        Me.XrLabel7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel7.Location = New System.Drawing.Point(2, 158)
        Me.XrLabel7.Name = "XrLabel7"
        Me.XrLabel7.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel7.Size = New System.Drawing.Size(131, 17)
        Me.XrLabel7.StylePriority.UseFont = False
        Me.XrLabel7.Text = "N° Relevé :"
        '
        'PH_NUMERO_RELEVE
        '
        Me.PH_NUMERO_RELEVE.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PH_NUMERO_RELEVE.Location = New System.Drawing.Point(152, 158)
        Me.PH_NUMERO_RELEVE.Name = "PH_NUMERO_RELEVE"
        Me.PH_NUMERO_RELEVE.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.PH_NUMERO_RELEVE.Size = New System.Drawing.Size(506, 17)
        Me.PH_NUMERO_RELEVE.StylePriority.UseFont = False
        Me.PH_NUMERO_RELEVE.Text = "NUMERO_RELEVE"
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text26, Me.XrLine2})
        Me.PageFooter.Height = 48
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
        Me.Text26.Location = New System.Drawing.Point(0, 25)
        Me.Text26.Name = "Text26"
        Me.Text26.Size = New System.Drawing.Size(666, 15)
        Me.Text26.StylePriority.UseBackColor = False
        Me.Text26.Text = "TURBO Suite Entreprise v2"
        Me.Text26.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLine2
        '
        Me.XrLine2.Location = New System.Drawing.Point(0, 0)
        Me.XrLine2.Name = "XrLine2"
        Me.XrLine2.Size = New System.Drawing.Size(667, 2)
        '
        'GroupHeader1
        '
        Me.GroupHeader1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text3, Me.XrLabel5, Me.Box3, Me.XrLine4, Me.XrLabel2, Me.XrLabel6, Me.XrLabel8, Me.XrLabel9, Me.XrLabel11, Me.XrLabel12, Me.XrLabel14, Me.XrLabel15})
        Me.GroupHeader1.Height = 43
        Me.GroupHeader1.Name = "GroupHeader1"
        Me.GroupHeader1.RepeatEveryPage = True
        '
        'Text3
        '
        Me.Text3.BackColor = System.Drawing.Color.Transparent
        Me.Text3.BorderColor = System.Drawing.Color.Black
        Me.Text3.CanGrow = False
        Me.Text3.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.Text3.ForeColor = System.Drawing.Color.Black
        Me.Text3.Location = New System.Drawing.Point(10, 4)
        Me.Text3.Name = "Text3"
        Me.Text3.Size = New System.Drawing.Size(144, 10)
        Me.Text3.StylePriority.UseBackColor = False
        Me.Text3.StylePriority.UseFont = False
        Me.Text3.StylePriority.UseTextAlignment = False
        Me.Text3.Text = "Compte"
        Me.Text3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLabel5
        '
        Me.XrLabel5.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel5.BorderColor = System.Drawing.Color.Black
        Me.XrLabel5.CanGrow = False
        Me.XrLabel5.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.XrLabel5.ForeColor = System.Drawing.Color.Black
        Me.XrLabel5.Location = New System.Drawing.Point(11, 18)
        Me.XrLabel5.Name = "XrLabel5"
        Me.XrLabel5.Size = New System.Drawing.Size(144, 10)
        Me.XrLabel5.StylePriority.UseBackColor = False
        Me.XrLabel5.StylePriority.UseFont = False
        Me.XrLabel5.StylePriority.UseTextAlignment = False
        Me.XrLabel5.Text = "Référence"
        Me.XrLabel5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'Box3
        '
        Me.Box3.BackColor = System.Drawing.Color.Transparent
        Me.Box3.BorderColor = System.Drawing.Color.Black
        Me.Box3.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.Box3.Location = New System.Drawing.Point(0, 0)
        Me.Box3.Name = "Box3"
        Me.Box3.Size = New System.Drawing.Size(669, 36)
        Me.Box3.StylePriority.UseBackColor = False
        Me.Box3.StylePriority.UseTextAlignment = False
        Me.Box3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrLine4
        '
        Me.XrLine4.Location = New System.Drawing.Point(1, 41)
        Me.XrLine4.Name = "XrLine4"
        Me.XrLine4.Size = New System.Drawing.Size(667, 2)
        '
        'XrLabel2
        '
        Me.XrLabel2.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.XrLabel2.Location = New System.Drawing.Point(158, 19)
        Me.XrLabel2.Name = "XrLabel2"
        Me.XrLabel2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel2.Size = New System.Drawing.Size(83, 10)
        Me.XrLabel2.StylePriority.UseFont = False
        Me.XrLabel2.Text = "Date Valeur"
        '
        'XrLabel6
        '
        Me.XrLabel6.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.XrLabel6.Location = New System.Drawing.Point(157, 5)
        Me.XrLabel6.Name = "XrLabel6"
        Me.XrLabel6.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel6.Size = New System.Drawing.Size(83, 10)
        Me.XrLabel6.StylePriority.UseFont = False
        Me.XrLabel6.Text = "Date Operation"
        '
        'XrLabel8
        '
        Me.XrLabel8.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.XrLabel8.Location = New System.Drawing.Point(252, 5)
        Me.XrLabel8.Name = "XrLabel8"
        Me.XrLabel8.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel8.Size = New System.Drawing.Size(235, 10)
        Me.XrLabel8.StylePriority.UseFont = False
        Me.XrLabel8.Text = "Libelle"
        '
        'XrLabel9
        '
        Me.XrLabel9.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.XrLabel9.Location = New System.Drawing.Point(254, 21)
        Me.XrLabel9.Name = "XrLabel9"
        Me.XrLabel9.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel9.Size = New System.Drawing.Size(236, 10)
        Me.XrLabel9.StylePriority.UseFont = False
        Me.XrLabel9.Text = "Libelle Complementaire"
        '
        'XrLabel11
        '
        Me.XrLabel11.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.XrLabel11.Location = New System.Drawing.Point(495, 7)
        Me.XrLabel11.Name = "XrLabel11"
        Me.XrLabel11.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel11.Size = New System.Drawing.Size(83, 10)
        Me.XrLabel11.StylePriority.UseFont = False
        Me.XrLabel11.Text = "Motif Rejet"
        '
        'XrLabel12
        '
        Me.XrLabel12.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.XrLabel12.Location = New System.Drawing.Point(496, 21)
        Me.XrLabel12.Name = "XrLabel12"
        Me.XrLabel12.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel12.Size = New System.Drawing.Size(83, 10)
        Me.XrLabel12.StylePriority.UseFont = False
        Me.XrLabel12.Text = "Exoneration"
        '
        'XrLabel14
        '
        Me.XrLabel14.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.XrLabel14.Location = New System.Drawing.Point(583, 7)
        Me.XrLabel14.Name = "XrLabel14"
        Me.XrLabel14.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel14.Size = New System.Drawing.Size(83, 10)
        Me.XrLabel14.StylePriority.UseFont = False
        Me.XrLabel14.Text = "Montant"
        '
        'XrLabel15
        '
        Me.XrLabel15.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.XrLabel15.Location = New System.Drawing.Point(584, 21)
        Me.XrLabel15.Name = "XrLabel15"
        Me.XrLabel15.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel15.Size = New System.Drawing.Size(83, 10)
        Me.XrLabel15.StylePriority.UseFont = False
        Me.XrLabel15.Text = "Devise"
        '
        'XrLine1
        '
        Me.XrLine1.Location = New System.Drawing.Point(0, 0)
        Me.XrLine1.Name = "XrLine1"
        Me.XrLine1.Size = New System.Drawing.Size(667, 2)
        '
        'DetailReport
        '
        Me.DetailReport.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail1})
        Me.DetailReport.Level = 0
        Me.DetailReport.Name = "DetailReport"
        '
        'Detail1
        '
        Me.Detail1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.dt_Reference, Me.dtumCompte, Me.dtDateOpe, Me.dtDateValeur, Me.dtLibelle, Me.dtLibelleComplementaire, Me.dtMontant, Me.dtDevise, Me.dtExoneration, Me.dtMotifRejet})
        Me.Detail1.Height = 39
        Me.Detail1.KeepTogether = True
        Me.Detail1.Name = "Detail1"
        Me.Detail1.Visible = False
        '
        'dt_Reference
        '
        Me.dt_Reference.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.dt_Reference.Location = New System.Drawing.Point(11, 18)
        Me.dt_Reference.Name = "dt_Reference"
        Me.dt_Reference.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.dt_Reference.Size = New System.Drawing.Size(144, 10)
        Me.dt_Reference.StylePriority.UseFont = False
        Me.dt_Reference.Text = "DT_Reference"
        '
        'dtumCompte
        '
        Me.dtumCompte.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.dtumCompte.Location = New System.Drawing.Point(10, 4)
        Me.dtumCompte.Name = "dtumCompte"
        Me.dtumCompte.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.dtumCompte.Size = New System.Drawing.Size(143, 10)
        Me.dtumCompte.StylePriority.UseFont = False
        Me.dtumCompte.Text = "DT_NumCompte"
        '
        'dtDateOpe
        '
        Me.dtDateOpe.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.dtDateOpe.Location = New System.Drawing.Point(156, 4)
        Me.dtDateOpe.Name = "dtDateOpe"
        Me.dtDateOpe.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.dtDateOpe.Size = New System.Drawing.Size(83, 10)
        Me.dtDateOpe.StylePriority.UseFont = False
        Me.dtDateOpe.Text = "DT_DateOpe"
        '
        'dtDateValeur
        '
        Me.dtDateValeur.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.dtDateValeur.Location = New System.Drawing.Point(157, 18)
        Me.dtDateValeur.Name = "dtDateValeur"
        Me.dtDateValeur.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.dtDateValeur.Size = New System.Drawing.Size(83, 10)
        Me.dtDateValeur.StylePriority.UseFont = False
        Me.dtDateValeur.Text = "DT_DateValeur"
        '
        'dtLibelle
        '
        Me.dtLibelle.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.dtLibelle.Location = New System.Drawing.Point(251, 4)
        Me.dtLibelle.Name = "dtLibelle"
        Me.dtLibelle.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.dtLibelle.Size = New System.Drawing.Size(235, 10)
        Me.dtLibelle.StylePriority.UseFont = False
        Me.dtLibelle.Text = "DT_Libelle"
        '
        'dtLibelleComplementaire
        '
        Me.dtLibelleComplementaire.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.dtLibelleComplementaire.Location = New System.Drawing.Point(253, 20)
        Me.dtLibelleComplementaire.Name = "dtLibelleComplementaire"
        Me.dtLibelleComplementaire.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.dtLibelleComplementaire.Size = New System.Drawing.Size(236, 10)
        Me.dtLibelleComplementaire.StylePriority.UseFont = False
        Me.dtLibelleComplementaire.Text = "DT_libelleComplementaire"
        '
        'dtMontant
        '
        Me.dtMontant.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.dtMontant.Location = New System.Drawing.Point(582, 6)
        Me.dtMontant.Name = "dtMontant"
        Me.dtMontant.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.dtMontant.Size = New System.Drawing.Size(83, 10)
        Me.dtMontant.StylePriority.UseFont = False
        Me.dtMontant.Text = "DT_Montant"
        '
        'dtDevise
        '
        Me.dtDevise.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.dtDevise.Location = New System.Drawing.Point(583, 20)
        Me.dtDevise.Name = "dtDevise"
        Me.dtDevise.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.dtDevise.Size = New System.Drawing.Size(83, 10)
        Me.dtDevise.StylePriority.UseFont = False
        Me.dtDevise.Text = "DT_Devise"
        '
        'dtExoneration
        '
        Me.dtExoneration.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.dtExoneration.Location = New System.Drawing.Point(495, 20)
        Me.dtExoneration.Name = "dtExoneration"
        Me.dtExoneration.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.dtExoneration.Size = New System.Drawing.Size(83, 10)
        Me.dtExoneration.StylePriority.UseFont = False
        '
        'dtMotifRejet
        '
        Me.dtMotifRejet.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.dtMotifRejet.Location = New System.Drawing.Point(494, 6)
        Me.dtMotifRejet.Name = "dtMotifRejet"
        Me.dtMotifRejet.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.dtMotifRejet.Size = New System.Drawing.Size(83, 10)
        Me.dtMotifRejet.StylePriority.UseFont = False
        Me.dtMotifRejet.Text = "DT_MotifRejet"
        '
        'Detail2
        '
        Me.Detail2.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLine1, Me.XrControl1, Me.XrLabel10, Me.XrLabel16, Me.dtMontantCredit, Me.dtMontantDebit, Me.XrLabel17, Me.dtTxTotal})
        Me.Detail2.Height = 67
        Me.Detail2.Name = "Detail2"
        '
        'XrControl1
        '
        Me.XrControl1.BackColor = System.Drawing.Color.Transparent
        Me.XrControl1.BorderColor = System.Drawing.Color.Black
        Me.XrControl1.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrControl1.Location = New System.Drawing.Point(0, 9)
        Me.XrControl1.Name = "XrControl1"
        Me.XrControl1.Size = New System.Drawing.Size(669, 51)
        Me.XrControl1.StylePriority.UseBackColor = False
        Me.XrControl1.StylePriority.UseTextAlignment = False
        Me.XrControl1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrLabel10
        '
        Me.XrLabel10.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.XrLabel10.Location = New System.Drawing.Point(6, 26)
        Me.XrLabel10.Name = "XrLabel10"
        Me.XrLabel10.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel10.Size = New System.Drawing.Size(144, 10)
        Me.XrLabel10.StylePriority.UseFont = False
        Me.XrLabel10.Text = "Montant Crédit"
        '
        'XrLabel16
        '
        Me.XrLabel16.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.XrLabel16.Location = New System.Drawing.Point(7, 41)
        Me.XrLabel16.Name = "XrLabel16"
        Me.XrLabel16.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel16.Size = New System.Drawing.Size(144, 10)
        Me.XrLabel16.StylePriority.UseFont = False
        Me.XrLabel16.Text = "Montant Débit"
        '
        'dtMontantCredit
        '
        Me.dtMontantCredit.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.dtMontantCredit.Location = New System.Drawing.Point(157, 27)
        Me.dtMontantCredit.Name = "dtMontantCredit"
        Me.dtMontantCredit.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.dtMontantCredit.Size = New System.Drawing.Size(83, 10)
        Me.dtMontantCredit.StylePriority.UseFont = False
        Me.dtMontantCredit.Text = "dtMontantCredit"
        '
        'dtMontantDebit
        '
        Me.dtMontantDebit.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.dtMontantDebit.Location = New System.Drawing.Point(158, 41)
        Me.dtMontantDebit.Name = "dtMontantDebit"
        Me.dtMontantDebit.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.dtMontantDebit.Size = New System.Drawing.Size(83, 10)
        Me.dtMontantDebit.StylePriority.UseFont = False
        Me.dtMontantDebit.Text = "dtMontantDebit"
        '
        'XrLabel17
        '
        Me.XrLabel17.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.XrLabel17.Location = New System.Drawing.Point(7, 15)
        Me.XrLabel17.Name = "XrLabel17"
        Me.XrLabel17.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel17.Size = New System.Drawing.Size(144, 10)
        Me.XrLabel17.StylePriority.UseFont = False
        Me.XrLabel17.Text = "Nombre de transactions total"
        '
        'dtTxTotal
        '
        Me.dtTxTotal.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.dtTxTotal.Location = New System.Drawing.Point(158, 16)
        Me.dtTxTotal.Name = "dtTxTotal"
        Me.dtTxTotal.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.dtTxTotal.Size = New System.Drawing.Size(83, 10)
        Me.dtTxTotal.StylePriority.UseFont = False
        Me.dtTxTotal.Text = "dtTxTotal"
        '
        'DetailReport1
        '
        Me.DetailReport1.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail2})
        Me.DetailReport1.Level = 1
        Me.DetailReport1.Name = "DetailReport1"
        '
        'DetailReport2
        '
        Me.DetailReport2.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail3})
        Me.DetailReport2.Level = 2
        Me.DetailReport2.Name = "DetailReport2"
        '
        'Detail3
        '
        Me.Detail3.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrPageBreak1})
        Me.Detail3.Height = 2
        Me.Detail3.Name = "Detail3"
        '
        'XrPageBreak1
        '
        Me.XrPageBreak1.Location = New System.Drawing.Point(0, 0)
        Me.XrPageBreak1.Name = "XrPageBreak1"
        '
        'XrCrossBandLine2
        '
        Me.XrCrossBandLine2.AnchorVertical = CType((DevExpress.XtraReports.UI.VerticalAnchorStyles.Top Or DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom), DevExpress.XtraReports.UI.VerticalAnchorStyles)
        Me.XrCrossBandLine2.EndBand = Me.Detail1
        Me.XrCrossBandLine2.EndPoint = New System.Drawing.Point(668, 34)
        Me.XrCrossBandLine2.Name = "XrCrossBandLine2"
        Me.XrCrossBandLine2.StartBand = Me.Detail1
        Me.XrCrossBandLine2.StartPoint = New System.Drawing.Point(668, 0)
        Me.XrCrossBandLine2.Width = 1
        '
        'XrCrossBandLine1
        '
        Me.XrCrossBandLine1.AnchorVertical = CType((DevExpress.XtraReports.UI.VerticalAnchorStyles.Top Or DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom), DevExpress.XtraReports.UI.VerticalAnchorStyles)
        Me.XrCrossBandLine1.EndBand = Me.Detail1
        Me.XrCrossBandLine1.EndPoint = New System.Drawing.Point(0, 34)
        Me.XrCrossBandLine1.Name = "XrCrossBandLine1"
        Me.XrCrossBandLine1.StartBand = Me.Detail1
        Me.XrCrossBandLine1.StartPoint = New System.Drawing.Point(0, 0)
        Me.XrCrossBandLine1.Width = 1
        '
        'XR_REL_InfosComplementaires_Intraday_DORVIMEX
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.PageHeader, Me.PageFooter, Me.GroupHeader1, Me.DetailReport, Me.DetailReport1, Me.DetailReport2})
        Me.CrossBandControls.AddRange(New DevExpress.XtraReports.UI.XRCrossBandControl() {Me.XrCrossBandLine2, Me.XrCrossBandLine1})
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
    Friend WithEvents Box2 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents lblDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text16 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PH_NOM_FICHIER As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PH_DATE_RECEPTION As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel13 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeader1 As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents Box3 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents Text26 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PH_BANQUE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PH_DOMICILIATION_BANCAIRE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLine4 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents XrLine1 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents DetailReport As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Detail1 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents XrLabel7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PH_NUMERO_RELEVE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailReport1 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Detail2 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailReport2 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Detail3 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents XrPageBreak1 As DevExpress.XtraReports.UI.XRPageBreak
    Friend WithEvents XrLine2 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents Text3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents dt_Reference As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents dtumCompte As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents dtDateOpe As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents dtDateValeur As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents dtLibelle As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents dtLibelleComplementaire As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents dtMontant As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents dtDevise As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents dtExoneration As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents dtMotifRejet As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel8 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel9 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel11 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel12 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel14 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel15 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrControl1 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents XrLabel10 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel16 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents dtMontantCredit As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents dtMontantDebit As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel17 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents dtTxTotal As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrCrossBandLine2 As DevExpress.XtraReports.UI.XRCrossBandLine
    Friend WithEvents XrCrossBandLine1 As DevExpress.XtraReports.UI.XRCrossBandLine
End Class
