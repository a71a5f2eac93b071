<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XR_REL_InfosComplementaires_LC
    Inherits DevExpress.XtraReports.UI.XtraReport

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur de rapports
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur de rapports
    'Elle peut être modifiée à l'aide du Concepteur de rapports. 
    'Ne la modifiez pas à l'aide de l'éditeur de code.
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
        Me.XrLabel2 = New DevExpress.XtraReports.UI.XRLabel
        Me.PH_NOM_CLIENT = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel3 = New DevExpress.XtraReports.UI.XRLabel
        Me.PH_BANQUE = New DevExpress.XtraReports.UI.XRLabel
        Me.PH_DOMICILIATION_BANCAIRE = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel16 = New DevExpress.XtraReports.UI.XRLabel
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
        Me.Text26 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLine2 = New DevExpress.XtraReports.UI.XRLine
        Me.GroupHeader1 = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.Text10 = New DevExpress.XtraReports.UI.XRLabel
        Me.LB_DATE_CREATION = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel5 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel10 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel11 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLine4 = New DevExpress.XtraReports.UI.XRLine
        Me.XrLabel6 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel9 = New DevExpress.XtraReports.UI.XRLabel
        Me.LB_DATE_MOTIF = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel7 = New DevExpress.XtraReports.UI.XRLabel
        Me.Box3 = New DevExpress.XtraReports.UI.XRControl
        Me.XrLine1 = New DevExpress.XtraReports.UI.XRLine
        Me.DetailReport = New DevExpress.XtraReports.UI.DetailReportBand
        Me.Detail1 = New DevExpress.XtraReports.UI.DetailBand
        Me.DT_CODE_ENTITE = New DevExpress.XtraReports.UI.XRLabel
        Me.DT_MONTANT_TRANSACTION = New DevExpress.XtraReports.UI.XRLabel
        Me.DT_CODE_STATUT = New DevExpress.XtraReports.UI.XRLabel
        Me.DT_DATE_CREATION = New DevExpress.XtraReports.UI.XRLabel
        Me.DT_ADRESSE = New DevExpress.XtraReports.UI.XRLabel
        Me.DT_BENEFICIAIRE = New DevExpress.XtraReports.UI.XRLabel
        Me.DT_DATE_MOTIF = New DevExpress.XtraReports.UI.XRLabel
        Me.DT_NUMERO_CHEQUE = New DevExpress.XtraReports.UI.XRLabel
        Me.DT_MATRICULE_PRESTA = New DevExpress.XtraReports.UI.XRLabel
        Me.Cadre_Detail = New DevExpress.XtraReports.UI.XRControl
        Me.XrPageBreak1 = New DevExpress.XtraReports.UI.XRPageBreak
        Me.RECAP_LBL1 = New DevExpress.XtraReports.UI.XRLabel
        Me.RECAP_LBL2 = New DevExpress.XtraReports.UI.XRLabel
        Me.RECAP_MONTANT_TOTAL_NET = New DevExpress.XtraReports.UI.XRLabel
        Me.XrCrossBandLine1 = New DevExpress.XtraReports.UI.XRCrossBandLine
        Me.Detail2 = New DevExpress.XtraReports.UI.DetailBand
        Me.XrLabel8 = New DevExpress.XtraReports.UI.XRLabel
        Me.NB_OPE = New DevExpress.XtraReports.UI.XRLabel
        Me.RECAP_CADRE = New DevExpress.XtraReports.UI.XRControl
        Me.XrCrossBandLine2 = New DevExpress.XtraReports.UI.XRCrossBandLine
        Me.DetailReport1 = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailReport2 = New DevExpress.XtraReports.UI.DetailReportBand
        Me.Detail3 = New DevExpress.XtraReports.UI.DetailBand
        Me.XrCrossBandLine3 = New DevExpress.XtraReports.UI.XRCrossBandLine
        Me.XrCrossBandLine4 = New DevExpress.XtraReports.UI.XRCrossBandLine
        Me.XrCrossBandLine5 = New DevExpress.XtraReports.UI.XRCrossBandLine
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.BackColor = System.Drawing.Color.Gainsboro
        Me.Detail.Height = 0
        Me.Detail.KeepTogetherWithDetailReports = True
        Me.Detail.Name = "Detail"
        Me.Detail.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.Detail.StylePriority.UseBackColor = False
        Me.Detail.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        Me.Detail.Visible = False
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrPageInfo1, Me.lblDate, Me.Text16, Me.Box2, Me.XrLabel1, Me.PH_NOM_FICHIER, Me.PH_DATE_RECEPTION, Me.XrLabel13, Me.XrLabel2, Me.PH_NOM_CLIENT, Me.XrLabel3, Me.PH_BANQUE, Me.PH_DOMICILIATION_BANCAIRE, Me.XrLabel16})
        Me.PageHeader.Height = 188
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
        Me.Text16.Text = "Restitution Lettre Chèque "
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
        Me.XrLabel1.Size = New System.Drawing.Size(150, 17)
        Me.XrLabel1.StylePriority.UseFont = False
        Me.XrLabel1.Text = "Fichier analysé :"
        '
        'PH_NOM_FICHIER
        '
        Me.PH_NOM_FICHIER.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PH_NOM_FICHIER.Location = New System.Drawing.Point(160, 58)
        Me.PH_NOM_FICHIER.Name = "PH_NOM_FICHIER"
        Me.PH_NOM_FICHIER.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.PH_NOM_FICHIER.Size = New System.Drawing.Size(500, 17)
        Me.PH_NOM_FICHIER.StylePriority.UseFont = False
        Me.PH_NOM_FICHIER.Text = "PH_NOM_FICHIER"
        '
        'PH_DATE_RECEPTION
        '
        Me.PH_DATE_RECEPTION.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PH_DATE_RECEPTION.Location = New System.Drawing.Point(160, 83)
        Me.PH_DATE_RECEPTION.Name = "PH_DATE_RECEPTION"
        Me.PH_DATE_RECEPTION.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.PH_DATE_RECEPTION.Size = New System.Drawing.Size(500, 17)
        Me.PH_DATE_RECEPTION.StylePriority.UseFont = False
        Me.PH_DATE_RECEPTION.Text = "PH_DATE_RECEPTION"
        '
        'XrLabel13
        '
        Me.XrLabel13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel13.Location = New System.Drawing.Point(0, 83)
        Me.XrLabel13.Name = "XrLabel13"
        Me.XrLabel13.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel13.Size = New System.Drawing.Size(150, 17)
        Me.XrLabel13.StylePriority.UseFont = False
        Me.XrLabel13.Text = "Crée le :"
        '
        'XrLabel2
        '
        Me.XrLabel2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel2.Location = New System.Drawing.Point(0, 108)
        Me.XrLabel2.Name = "XrLabel2"
        Me.XrLabel2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel2.Size = New System.Drawing.Size(150, 17)
        Me.XrLabel2.StylePriority.UseFont = False
        Me.XrLabel2.Text = "Nom du client :"
        '
        'PH_NOM_CLIENT
        '
        Me.PH_NOM_CLIENT.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PH_NOM_CLIENT.Location = New System.Drawing.Point(160, 108)
        Me.PH_NOM_CLIENT.Name = "PH_NOM_CLIENT"
        Me.PH_NOM_CLIENT.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.PH_NOM_CLIENT.Size = New System.Drawing.Size(500, 17)
        Me.PH_NOM_CLIENT.StylePriority.UseFont = False
        Me.PH_NOM_CLIENT.Text = "PH_NOM_CLIENT"
        '
        'XrLabel3
        '
        Me.XrLabel3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel3.Location = New System.Drawing.Point(0, 133)
        Me.XrLabel3.Name = "XrLabel3"
        Me.XrLabel3.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel3.Size = New System.Drawing.Size(150, 17)
        Me.XrLabel3.StylePriority.UseFont = False
        Me.XrLabel3.Text = "Banque : "
        '
        'PH_BANQUE
        '
        Me.PH_BANQUE.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PH_BANQUE.Location = New System.Drawing.Point(160, 133)
        Me.PH_BANQUE.Name = "PH_BANQUE"
        Me.PH_BANQUE.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.PH_BANQUE.Size = New System.Drawing.Size(500, 17)
        Me.PH_BANQUE.StylePriority.UseFont = False
        Me.PH_BANQUE.Text = "PH_BANQUE"
        '
        'PH_DOMICILIATION_BANCAIRE
        '
        Me.PH_DOMICILIATION_BANCAIRE.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PH_DOMICILIATION_BANCAIRE.Location = New System.Drawing.Point(160, 158)
        Me.PH_DOMICILIATION_BANCAIRE.Name = "PH_DOMICILIATION_BANCAIRE"
        Me.PH_DOMICILIATION_BANCAIRE.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.PH_DOMICILIATION_BANCAIRE.Size = New System.Drawing.Size(500, 17)
        Me.PH_DOMICILIATION_BANCAIRE.StylePriority.UseFont = False
        Me.PH_DOMICILIATION_BANCAIRE.Text = "PH_DOMICILIATION_BANCAIRE"
        '
        'XrLabel16
        '
        Me.XrLabel16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabel16.Location = New System.Drawing.Point(1, 159)
        Me.XrLabel16.Name = "XrLabel16"
        Me.XrLabel16.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel16.Size = New System.Drawing.Size(150, 17)
        Me.XrLabel16.StylePriority.UseFont = False
        Me.XrLabel16.Text = "Numéro de compte client :"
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
        Me.XrLine2.Visible = False
        '
        'GroupHeader1
        '
        Me.GroupHeader1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text10, Me.LB_DATE_CREATION, Me.XrLabel5, Me.XrLabel10, Me.XrLabel11, Me.XrLine4, Me.XrLabel6, Me.XrLabel9, Me.LB_DATE_MOTIF, Me.XrLabel7, Me.Box3})
        Me.GroupHeader1.Height = 38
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
        Me.Text10.Location = New System.Drawing.Point(210, 10)
        Me.Text10.Name = "Text10"
        Me.Text10.Size = New System.Drawing.Size(100, 10)
        Me.Text10.StylePriority.UseBackColor = False
        Me.Text10.StylePriority.UseFont = False
        Me.Text10.StylePriority.UseTextAlignment = False
        Me.Text10.Text = "Adresse Bénéficiaire"
        Me.Text10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'LB_DATE_CREATION
        '
        Me.LB_DATE_CREATION.BackColor = System.Drawing.Color.Transparent
        Me.LB_DATE_CREATION.BorderColor = System.Drawing.Color.Black
        Me.LB_DATE_CREATION.CanGrow = False
        Me.LB_DATE_CREATION.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.LB_DATE_CREATION.ForeColor = System.Drawing.Color.Black
        Me.LB_DATE_CREATION.Location = New System.Drawing.Point(5, 3)
        Me.LB_DATE_CREATION.Name = "LB_DATE_CREATION"
        Me.LB_DATE_CREATION.Size = New System.Drawing.Size(100, 10)
        Me.LB_DATE_CREATION.StylePriority.UseBackColor = False
        Me.LB_DATE_CREATION.StylePriority.UseFont = False
        Me.LB_DATE_CREATION.StylePriority.UseTextAlignment = False
        Me.LB_DATE_CREATION.Text = "Date de création "
        Me.LB_DATE_CREATION.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLabel5
        '
        Me.XrLabel5.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel5.BorderColor = System.Drawing.Color.Black
        Me.XrLabel5.CanGrow = False
        Me.XrLabel5.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.XrLabel5.ForeColor = System.Drawing.Color.Black
        Me.XrLabel5.Location = New System.Drawing.Point(465, 10)
        Me.XrLabel5.Name = "XrLabel5"
        Me.XrLabel5.Size = New System.Drawing.Size(100, 10)
        Me.XrLabel5.StylePriority.UseBackColor = False
        Me.XrLabel5.StylePriority.UseFont = False
        Me.XrLabel5.StylePriority.UseTextAlignment = False
        Me.XrLabel5.Text = "Montant de la transaction"
        Me.XrLabel5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'XrLabel10
        '
        Me.XrLabel10.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel10.BorderColor = System.Drawing.Color.Black
        Me.XrLabel10.CanGrow = False
        Me.XrLabel10.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.XrLabel10.ForeColor = System.Drawing.Color.Black
        Me.XrLabel10.Location = New System.Drawing.Point(580, 10)
        Me.XrLabel10.Name = "XrLabel10"
        Me.XrLabel10.Size = New System.Drawing.Size(80, 10)
        Me.XrLabel10.StylePriority.UseBackColor = False
        Me.XrLabel10.StylePriority.UseFont = False
        Me.XrLabel10.StylePriority.UseTextAlignment = False
        Me.XrLabel10.Text = "Statut"
        Me.XrLabel10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'XrLabel11
        '
        Me.XrLabel11.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel11.BorderColor = System.Drawing.Color.Black
        Me.XrLabel11.CanGrow = False
        Me.XrLabel11.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.XrLabel11.ForeColor = System.Drawing.Color.Black
        Me.XrLabel11.Location = New System.Drawing.Point(315, 15)
        Me.XrLabel11.Name = "XrLabel11"
        Me.XrLabel11.Size = New System.Drawing.Size(80, 10)
        Me.XrLabel11.StylePriority.UseBackColor = False
        Me.XrLabel11.StylePriority.UseFont = False
        Me.XrLabel11.StylePriority.UseTextAlignment = False
        Me.XrLabel11.Text = "Code entité"
        Me.XrLabel11.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLine4
        '
        Me.XrLine4.Location = New System.Drawing.Point(1, 35)
        Me.XrLine4.Name = "XrLine4"
        Me.XrLine4.Size = New System.Drawing.Size(667, 2)
        '
        'XrLabel6
        '
        Me.XrLabel6.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel6.BorderColor = System.Drawing.Color.Black
        Me.XrLabel6.CanGrow = False
        Me.XrLabel6.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.XrLabel6.ForeColor = System.Drawing.Color.Black
        Me.XrLabel6.Location = New System.Drawing.Point(110, 10)
        Me.XrLabel6.Name = "XrLabel6"
        Me.XrLabel6.Size = New System.Drawing.Size(100, 10)
        Me.XrLabel6.StylePriority.UseBackColor = False
        Me.XrLabel6.StylePriority.UseFont = False
        Me.XrLabel6.StylePriority.UseTextAlignment = False
        Me.XrLabel6.Text = "Bénéficiaire"
        Me.XrLabel6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLabel9
        '
        Me.XrLabel9.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.XrLabel9.Location = New System.Drawing.Point(400, 10)
        Me.XrLabel9.Name = "XrLabel9"
        Me.XrLabel9.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel9.Size = New System.Drawing.Size(100, 10)
        Me.XrLabel9.StylePriority.UseFont = False
        Me.XrLabel9.Text = "Numéro chèque"
        '
        'LB_DATE_MOTIF
        '
        Me.LB_DATE_MOTIF.BackColor = System.Drawing.Color.Transparent
        Me.LB_DATE_MOTIF.BorderColor = System.Drawing.Color.Black
        Me.LB_DATE_MOTIF.CanGrow = False
        Me.LB_DATE_MOTIF.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.LB_DATE_MOTIF.ForeColor = System.Drawing.Color.Black
        Me.LB_DATE_MOTIF.Location = New System.Drawing.Point(5, 15)
        Me.LB_DATE_MOTIF.Name = "LB_DATE_MOTIF"
        Me.LB_DATE_MOTIF.Size = New System.Drawing.Size(100, 10)
        Me.LB_DATE_MOTIF.StylePriority.UseBackColor = False
        Me.LB_DATE_MOTIF.StylePriority.UseFont = False
        Me.LB_DATE_MOTIF.StylePriority.UseTextAlignment = False
        Me.LB_DATE_MOTIF.Text = "date(motif)"
        Me.LB_DATE_MOTIF.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLabel7
        '
        Me.XrLabel7.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel7.BorderColor = System.Drawing.Color.Black
        Me.XrLabel7.CanGrow = False
        Me.XrLabel7.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.XrLabel7.ForeColor = System.Drawing.Color.Black
        Me.XrLabel7.Location = New System.Drawing.Point(315, 3)
        Me.XrLabel7.Name = "XrLabel7"
        Me.XrLabel7.Size = New System.Drawing.Size(80, 10)
        Me.XrLabel7.StylePriority.UseBackColor = False
        Me.XrLabel7.StylePriority.UseFont = False
        Me.XrLabel7.StylePriority.UseTextAlignment = False
        Me.XrLabel7.Text = "Matricule prestataire "
        Me.XrLabel7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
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
        Me.Box3.Size = New System.Drawing.Size(669, 30)
        Me.Box3.StylePriority.UseBackColor = False
        Me.Box3.StylePriority.UseTextAlignment = False
        Me.Box3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrLine1
        '
        Me.XrLine1.Location = New System.Drawing.Point(0, 1)
        Me.XrLine1.Name = "XrLine1"
        Me.XrLine1.Size = New System.Drawing.Size(667, 2)
        '
        'DetailReport
        '
        Me.DetailReport.BackColor = System.Drawing.Color.Transparent
        Me.DetailReport.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail1})
        Me.DetailReport.Level = 0
        Me.DetailReport.Name = "DetailReport"
        '
        'Detail1
        '
        Me.Detail1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Detail1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.DT_CODE_ENTITE, Me.DT_MONTANT_TRANSACTION, Me.DT_CODE_STATUT, Me.DT_DATE_CREATION, Me.DT_ADRESSE, Me.DT_BENEFICIAIRE, Me.DT_DATE_MOTIF, Me.DT_NUMERO_CHEQUE, Me.DT_MATRICULE_PRESTA, Me.Cadre_Detail})
        Me.Detail1.Height = 41
        Me.Detail1.KeepTogether = True
        Me.Detail1.Name = "Detail1"
        Me.Detail1.StylePriority.UseBackColor = False
        Me.Detail1.Visible = False
        '
        'DT_CODE_ENTITE
        '
        Me.DT_CODE_ENTITE.BackColor = System.Drawing.Color.Transparent
        Me.DT_CODE_ENTITE.CanShrink = True
        Me.DT_CODE_ENTITE.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.DT_CODE_ENTITE.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DT_CODE_ENTITE.Location = New System.Drawing.Point(315, 20)
        Me.DT_CODE_ENTITE.Name = "DT_CODE_ENTITE"
        Me.DT_CODE_ENTITE.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DT_CODE_ENTITE.ProcessNullValues = DevExpress.XtraReports.UI.ValueSuppressType.SuppressAndShrink
        Me.DT_CODE_ENTITE.Size = New System.Drawing.Size(80, 10)
        Me.DT_CODE_ENTITE.StylePriority.UseBackColor = False
        Me.DT_CODE_ENTITE.StylePriority.UseFont = False
        Me.DT_CODE_ENTITE.StylePriority.UseForeColor = False
        '
        'DT_MONTANT_TRANSACTION
        '
        Me.DT_MONTANT_TRANSACTION.BackColor = System.Drawing.Color.Transparent
        Me.DT_MONTANT_TRANSACTION.CanShrink = True
        Me.DT_MONTANT_TRANSACTION.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DT_MONTANT_TRANSACTION.ForeColor = System.Drawing.Color.DarkBlue
        Me.DT_MONTANT_TRANSACTION.Location = New System.Drawing.Point(465, 5)
        Me.DT_MONTANT_TRANSACTION.Name = "DT_MONTANT_TRANSACTION"
        Me.DT_MONTANT_TRANSACTION.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DT_MONTANT_TRANSACTION.ProcessNullValues = DevExpress.XtraReports.UI.ValueSuppressType.SuppressAndShrink
        Me.DT_MONTANT_TRANSACTION.Size = New System.Drawing.Size(100, 10)
        Me.DT_MONTANT_TRANSACTION.StylePriority.UseBackColor = False
        Me.DT_MONTANT_TRANSACTION.StylePriority.UseFont = False
        Me.DT_MONTANT_TRANSACTION.StylePriority.UseForeColor = False
        Me.DT_MONTANT_TRANSACTION.StylePriority.UseTextAlignment = False
        Me.DT_MONTANT_TRANSACTION.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'DT_CODE_STATUT
        '
        Me.DT_CODE_STATUT.BackColor = System.Drawing.Color.Transparent
        Me.DT_CODE_STATUT.CanShrink = True
        Me.DT_CODE_STATUT.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.DT_CODE_STATUT.Location = New System.Drawing.Point(570, 5)
        Me.DT_CODE_STATUT.Name = "DT_CODE_STATUT"
        Me.DT_CODE_STATUT.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DT_CODE_STATUT.ProcessNullValues = DevExpress.XtraReports.UI.ValueSuppressType.SuppressAndShrink
        Me.DT_CODE_STATUT.Size = New System.Drawing.Size(90, 25)
        Me.DT_CODE_STATUT.StylePriority.UseBackColor = False
        Me.DT_CODE_STATUT.StylePriority.UseFont = False
        Me.DT_CODE_STATUT.StylePriority.UseTextAlignment = False
        Me.DT_CODE_STATUT.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'DT_DATE_CREATION
        '
        Me.DT_DATE_CREATION.BackColor = System.Drawing.Color.Transparent
        Me.DT_DATE_CREATION.CanShrink = True
        Me.DT_DATE_CREATION.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.DT_DATE_CREATION.Location = New System.Drawing.Point(5, 5)
        Me.DT_DATE_CREATION.Name = "DT_DATE_CREATION"
        Me.DT_DATE_CREATION.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DT_DATE_CREATION.ProcessNullValues = DevExpress.XtraReports.UI.ValueSuppressType.SuppressAndShrink
        Me.DT_DATE_CREATION.Size = New System.Drawing.Size(100, 10)
        Me.DT_DATE_CREATION.StylePriority.UseBackColor = False
        Me.DT_DATE_CREATION.StylePriority.UseFont = False
        '
        'DT_ADRESSE
        '
        Me.DT_ADRESSE.BackColor = System.Drawing.Color.Transparent
        Me.DT_ADRESSE.CanShrink = True
        Me.DT_ADRESSE.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.DT_ADRESSE.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DT_ADRESSE.Location = New System.Drawing.Point(210, 5)
        Me.DT_ADRESSE.Name = "DT_ADRESSE"
        Me.DT_ADRESSE.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DT_ADRESSE.ProcessNullValues = DevExpress.XtraReports.UI.ValueSuppressType.SuppressAndShrink
        Me.DT_ADRESSE.Size = New System.Drawing.Size(100, 35)
        Me.DT_ADRESSE.StylePriority.UseBackColor = False
        Me.DT_ADRESSE.StylePriority.UseFont = False
        Me.DT_ADRESSE.StylePriority.UseForeColor = False
        '
        'DT_BENEFICIAIRE
        '
        Me.DT_BENEFICIAIRE.BackColor = System.Drawing.Color.Transparent
        Me.DT_BENEFICIAIRE.CanShrink = True
        Me.DT_BENEFICIAIRE.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DT_BENEFICIAIRE.Location = New System.Drawing.Point(110, 5)
        Me.DT_BENEFICIAIRE.Name = "DT_BENEFICIAIRE"
        Me.DT_BENEFICIAIRE.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DT_BENEFICIAIRE.ProcessNullValues = DevExpress.XtraReports.UI.ValueSuppressType.SuppressAndShrink
        Me.DT_BENEFICIAIRE.Size = New System.Drawing.Size(100, 25)
        Me.DT_BENEFICIAIRE.StylePriority.UseBackColor = False
        Me.DT_BENEFICIAIRE.StylePriority.UseFont = False
        '
        'DT_DATE_MOTIF
        '
        Me.DT_DATE_MOTIF.BackColor = System.Drawing.Color.Transparent
        Me.DT_DATE_MOTIF.CanShrink = True
        Me.DT_DATE_MOTIF.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.DT_DATE_MOTIF.Location = New System.Drawing.Point(5, 20)
        Me.DT_DATE_MOTIF.Name = "DT_DATE_MOTIF"
        Me.DT_DATE_MOTIF.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DT_DATE_MOTIF.ProcessNullValues = DevExpress.XtraReports.UI.ValueSuppressType.SuppressAndShrink
        Me.DT_DATE_MOTIF.Size = New System.Drawing.Size(100, 10)
        Me.DT_DATE_MOTIF.StylePriority.UseBackColor = False
        Me.DT_DATE_MOTIF.StylePriority.UseFont = False
        '
        'DT_NUMERO_CHEQUE
        '
        Me.DT_NUMERO_CHEQUE.BackColor = System.Drawing.Color.Transparent
        Me.DT_NUMERO_CHEQUE.CanShrink = True
        Me.DT_NUMERO_CHEQUE.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.DT_NUMERO_CHEQUE.Location = New System.Drawing.Point(400, 5)
        Me.DT_NUMERO_CHEQUE.Name = "DT_NUMERO_CHEQUE"
        Me.DT_NUMERO_CHEQUE.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DT_NUMERO_CHEQUE.ProcessNullValues = DevExpress.XtraReports.UI.ValueSuppressType.SuppressAndShrink
        Me.DT_NUMERO_CHEQUE.Size = New System.Drawing.Size(70, 10)
        Me.DT_NUMERO_CHEQUE.StylePriority.UseBackColor = False
        Me.DT_NUMERO_CHEQUE.StylePriority.UseFont = False
        Me.DT_NUMERO_CHEQUE.StylePriority.UseTextAlignment = False
        Me.DT_NUMERO_CHEQUE.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'DT_MATRICULE_PRESTA
        '
        Me.DT_MATRICULE_PRESTA.BackColor = System.Drawing.Color.Transparent
        Me.DT_MATRICULE_PRESTA.CanShrink = True
        Me.DT_MATRICULE_PRESTA.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.DT_MATRICULE_PRESTA.ForeColor = System.Drawing.SystemColors.ControlText
        Me.DT_MATRICULE_PRESTA.Location = New System.Drawing.Point(315, 5)
        Me.DT_MATRICULE_PRESTA.Name = "DT_MATRICULE_PRESTA"
        Me.DT_MATRICULE_PRESTA.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DT_MATRICULE_PRESTA.ProcessNullValues = DevExpress.XtraReports.UI.ValueSuppressType.SuppressAndShrink
        Me.DT_MATRICULE_PRESTA.Size = New System.Drawing.Size(80, 10)
        Me.DT_MATRICULE_PRESTA.StylePriority.UseBackColor = False
        Me.DT_MATRICULE_PRESTA.StylePriority.UseFont = False
        Me.DT_MATRICULE_PRESTA.StylePriority.UseForeColor = False
        '
        'Cadre_Detail
        '
        Me.Cadre_Detail.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Cadre_Detail.BorderColor = System.Drawing.Color.Black
        Me.Cadre_Detail.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.Cadre_Detail.BorderWidth = 0
        Me.Cadre_Detail.Location = New System.Drawing.Point(1, 1)
        Me.Cadre_Detail.Name = "Cadre_Detail"
        Me.Cadre_Detail.Size = New System.Drawing.Size(667, 40)
        Me.Cadre_Detail.StylePriority.UseBackColor = False
        Me.Cadre_Detail.StylePriority.UseBorderWidth = False
        Me.Cadre_Detail.StylePriority.UseTextAlignment = False
        Me.Cadre_Detail.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrPageBreak1
        '
        Me.XrPageBreak1.Location = New System.Drawing.Point(0, 100)
        Me.XrPageBreak1.Name = "XrPageBreak1"
        Me.XrPageBreak1.Visible = False
        '
        'RECAP_LBL1
        '
        Me.RECAP_LBL1.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RECAP_LBL1.Location = New System.Drawing.Point(25, 27)
        Me.RECAP_LBL1.Name = "RECAP_LBL1"
        Me.RECAP_LBL1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.RECAP_LBL1.Size = New System.Drawing.Size(74, 19)
        Me.RECAP_LBL1.StylePriority.UseFont = False
        Me.RECAP_LBL1.Text = "Récapitulatif :"
        '
        'RECAP_LBL2
        '
        Me.RECAP_LBL2.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.RECAP_LBL2.Location = New System.Drawing.Point(375, 27)
        Me.RECAP_LBL2.Name = "RECAP_LBL2"
        Me.RECAP_LBL2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.RECAP_LBL2.Size = New System.Drawing.Size(90, 10)
        Me.RECAP_LBL2.StylePriority.UseFont = False
        Me.RECAP_LBL2.Text = "Montant total net :"
        '
        'RECAP_MONTANT_TOTAL_NET
        '
        Me.RECAP_MONTANT_TOTAL_NET.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RECAP_MONTANT_TOTAL_NET.ForeColor = System.Drawing.Color.DarkBlue
        Me.RECAP_MONTANT_TOTAL_NET.Location = New System.Drawing.Point(465, 27)
        Me.RECAP_MONTANT_TOTAL_NET.Name = "RECAP_MONTANT_TOTAL_NET"
        Me.RECAP_MONTANT_TOTAL_NET.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.RECAP_MONTANT_TOTAL_NET.Size = New System.Drawing.Size(100, 19)
        Me.RECAP_MONTANT_TOTAL_NET.StylePriority.UseFont = False
        Me.RECAP_MONTANT_TOTAL_NET.StylePriority.UseForeColor = False
        Me.RECAP_MONTANT_TOTAL_NET.StylePriority.UseTextAlignment = False
        Me.RECAP_MONTANT_TOTAL_NET.Text = "MONTANT_TOTAL_NET"
        Me.RECAP_MONTANT_TOTAL_NET.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'XrCrossBandLine1
        '
        Me.XrCrossBandLine1.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandLine1.EndBand = Me.Detail2
        Me.XrCrossBandLine1.EndPoint = New System.Drawing.Point(667, 2)
        Me.XrCrossBandLine1.Name = "XrCrossBandLine1"
        Me.XrCrossBandLine1.StartBand = Me.GroupHeader1
        Me.XrCrossBandLine1.StartPoint = New System.Drawing.Point(667, 36)
        Me.XrCrossBandLine1.Width = 1
        '
        'Detail2
        '
        Me.Detail2.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.RECAP_MONTANT_TOTAL_NET, Me.RECAP_LBL2, Me.RECAP_LBL1, Me.XrLine1, Me.XrPageBreak1, Me.XrLabel8, Me.NB_OPE, Me.RECAP_CADRE})
        Me.Detail2.Height = 102
        Me.Detail2.Name = "Detail2"
        '
        'XrLabel8
        '
        Me.XrLabel8.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.XrLabel8.Location = New System.Drawing.Point(125, 27)
        Me.XrLabel8.Name = "XrLabel8"
        Me.XrLabel8.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel8.Size = New System.Drawing.Size(90, 10)
        Me.XrLabel8.StylePriority.UseFont = False
        Me.XrLabel8.Text = "Nombre d'opération :"
        '
        'NB_OPE
        '
        Me.NB_OPE.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NB_OPE.ForeColor = System.Drawing.SystemColors.ControlText
        Me.NB_OPE.Location = New System.Drawing.Point(225, 27)
        Me.NB_OPE.Name = "NB_OPE"
        Me.NB_OPE.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.NB_OPE.Size = New System.Drawing.Size(100, 19)
        Me.NB_OPE.StylePriority.UseFont = False
        Me.NB_OPE.StylePriority.UseForeColor = False
        Me.NB_OPE.StylePriority.UseTextAlignment = False
        Me.NB_OPE.Text = "0"
        Me.NB_OPE.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'RECAP_CADRE
        '
        Me.RECAP_CADRE.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RECAP_CADRE.BorderColor = System.Drawing.Color.Black
        Me.RECAP_CADRE.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.RECAP_CADRE.Location = New System.Drawing.Point(0, 16)
        Me.RECAP_CADRE.Name = "RECAP_CADRE"
        Me.RECAP_CADRE.Size = New System.Drawing.Size(669, 35)
        Me.RECAP_CADRE.StylePriority.UseBackColor = False
        Me.RECAP_CADRE.StylePriority.UseTextAlignment = False
        Me.RECAP_CADRE.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrCrossBandLine2
        '
        Me.XrCrossBandLine2.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandLine2.EndBand = Me.Detail2
        Me.XrCrossBandLine2.EndPoint = New System.Drawing.Point(0, 2)
        Me.XrCrossBandLine2.Name = "XrCrossBandLine2"
        Me.XrCrossBandLine2.StartBand = Me.GroupHeader1
        Me.XrCrossBandLine2.StartPoint = New System.Drawing.Point(0, 36)
        Me.XrCrossBandLine2.Width = 1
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
        Me.Detail3.Height = 34
        Me.Detail3.Name = "Detail3"
        '
        'XrCrossBandLine3
        '
        Me.XrCrossBandLine3.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandLine3.EndBand = Me.Detail1
        Me.XrCrossBandLine3.EndPoint = New System.Drawing.Point(0, 0)
        Me.XrCrossBandLine3.Name = "XrCrossBandLine3"
        Me.XrCrossBandLine3.StartBand = Me.Detail1
        Me.XrCrossBandLine3.StartPoint = New System.Drawing.Point(0, 0)
        Me.XrCrossBandLine3.Width = 665
        '
        'XrCrossBandLine4
        '
        Me.XrCrossBandLine4.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandLine4.EndBand = Me.Detail1
        Me.XrCrossBandLine4.EndPoint = New System.Drawing.Point(0, 38)
        Me.XrCrossBandLine4.Name = "XrCrossBandLine4"
        Me.XrCrossBandLine4.StartBand = Me.Detail1
        Me.XrCrossBandLine4.StartPoint = New System.Drawing.Point(0, 0)
        Me.XrCrossBandLine4.Width = 1
        '
        'XrCrossBandLine5
        '
        Me.XrCrossBandLine5.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandLine5.EndBand = Me.Detail1
        Me.XrCrossBandLine5.EndPoint = New System.Drawing.Point(667, 38)
        Me.XrCrossBandLine5.Name = "XrCrossBandLine5"
        Me.XrCrossBandLine5.StartBand = Me.Detail1
        Me.XrCrossBandLine5.StartPoint = New System.Drawing.Point(667, 0)
        Me.XrCrossBandLine5.Width = 1
        '
        'XR_REL_InfosComplementaires_LC
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.PageHeader, Me.PageFooter, Me.GroupHeader1, Me.DetailReport, Me.DetailReport1, Me.DetailReport2})
        Me.CrossBandControls.AddRange(New DevExpress.XtraReports.UI.XRCrossBandControl() {Me.XrCrossBandLine1, Me.XrCrossBandLine2, Me.XrCrossBandLine4, Me.XrCrossBandLine5})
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
    Friend WithEvents Text10 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents LB_DATE_CREATION As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text26 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PH_NOM_CLIENT As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PH_BANQUE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PH_DOMICILIATION_BANCAIRE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel10 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel11 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLine4 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents XrLine1 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents DetailReport As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Detail1 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents XrCrossBandLine1 As DevExpress.XtraReports.UI.XRCrossBandLine
    Friend WithEvents XrCrossBandLine2 As DevExpress.XtraReports.UI.XRCrossBandLine
    Friend WithEvents DT_ADRESSE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DT_CODE_ENTITE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DT_MONTANT_TRANSACTION As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DT_CODE_STATUT As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DT_DATE_CREATION As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents RECAP_LBL1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents RECAP_LBL2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents RECAP_MONTANT_TOTAL_NET As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents RECAP_CADRE As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents DetailReport1 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Detail2 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailReport2 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Detail3 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents XrPageBreak1 As DevExpress.XtraReports.UI.XRPageBreak
    Friend WithEvents XrLine2 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents DT_NOM_TITULARE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DT_BENEFICIAIRE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DT_DATE_MOTIF As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrCrossBandLine3 As DevExpress.XtraReports.UI.XRCrossBandLine
    Friend WithEvents XrCrossBandLine4 As DevExpress.XtraReports.UI.XRCrossBandLine
    Friend WithEvents XrCrossBandLine5 As DevExpress.XtraReports.UI.XRCrossBandLine
    Friend WithEvents DT_NUMERO_CHEQUE As DevExpress.XtraReports.UI.XRLabel
    Private WithEvents XrLabel9 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents LB_DATE_MOTIF As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel16 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DT_MATRICULE_PRESTA As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Cadre_Detail As DevExpress.XtraReports.UI.XRControl
    Private WithEvents XrLabel8 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents NB_OPE As DevExpress.XtraReports.UI.XRLabel
End Class
