Partial Public Class XR_REL_InfosComplementaires
    Inherits DevExpress.XtraReports.UI.XtraReport

    'NOTE: The following procedure is required by the Designer
    'It can be modified using the Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart9()

        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblDate, Me.XrPageInfo1})
        Me.PageHeader.Height = 25
        Me.PageHeader.Name = "PageHeader"
        '
        'lblDate
        '
        Me.lblDate.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.lblDate.Location = New System.Drawing.Point(0, 0)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 0, 0, 0, 100.0!)
        Me.lblDate.Size = New System.Drawing.Size(375, 17)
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
        Me.XrPageInfo1.Location = New System.Drawing.Point(375, 0)
        Me.XrPageInfo1.Name = "XrPageInfo1"
        Me.XrPageInfo1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrPageInfo1.Size = New System.Drawing.Size(292, 17)
        Me.XrPageInfo1.StylePriority.UseFont = False
        Me.XrPageInfo1.StylePriority.UseTextAlignment = False
        Me.XrPageInfo1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel1})
        Me.PageFooter.Height = 32
        Me.PageFooter.Name = "PageFooter"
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
        Me.XrLabel1.Size = New System.Drawing.Size(667, 14)
        Me.XrLabel1.StylePriority.UseBackColor = False
        Me.XrLabel1.Text = "TURBO Suite Entreprise v2"
        Me.XrLabel1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'GroupHeaderCODE_OPERATION41
        '
        Me.GroupHeaderCODE_OPERATION41.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text131, Me.Text130, Me.Text129, Me.Text128, Me.Text115, Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB12, Me.Text114, Me.lblEMETEUR12, Me.Text112, Me.lblDATE_RELEVE12, Me.lblDATE_RECEPTION12, Me.Text110, Me.lblNOM_FICHIER12, Me.Text109, Me.Text108, Me.Text132, Me.Box3, Me.Box4})
        Me.GroupHeaderCODE_OPERATION41.Height = 145
        Me.GroupHeaderCODE_OPERATION41.Level = 2
        Me.GroupHeaderCODE_OPERATION41.Name = "GroupHeaderCODE_OPERATION41"
        Me.GroupHeaderCODE_OPERATION41.RepeatEveryPage = True
        '
        'GroupHeaderCODE_OPERATION83
        '
        Me.GroupHeaderCODE_OPERATION83.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text82, Me.lblDATE_RECEPTION11, Me.Text83, Me.lblNOM_FICHIER11, Me.Text66, Me.Box40, Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB11, Me.Text100, Me.Text99, Me.Text98, Me.Text97, Me.lblEMETEUR11, Me.Text96, Me.lblDATE_RELEVE11, Me.Box41})
        Me.GroupHeaderCODE_OPERATION83.Height = 131
        Me.GroupHeaderCODE_OPERATION83.Level = 5
        Me.GroupHeaderCODE_OPERATION83.Name = "GroupHeaderCODE_OPERATION83"
        Me.GroupHeaderCODE_OPERATION83.RepeatEveryPage = True
        '
        'GroupHeaderCODE_OPERATION63
        '
        Me.GroupHeaderCODE_OPERATION63.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text54, Me.lblDATE_RECEPTION10, Me.Text65, Me.lblNOM_FICHIER10, Me.Text53, Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB10, Me.Text81, Me.Text80, Me.Text79, Me.Text78, Me.lblEMETEUR10, Me.Text77, Me.lblDATE_RELEVE10, Me.Box38, Me.Box39})
        Me.GroupHeaderCODE_OPERATION63.Height = 131
        Me.GroupHeaderCODE_OPERATION63.Level = 6
        Me.GroupHeaderCODE_OPERATION63.Name = "GroupHeaderCODE_OPERATION63"
        Me.GroupHeaderCODE_OPERATION63.RepeatEveryPage = True
        '
        'GroupHeaderCODE_OPERATION23
        '
        Me.GroupHeaderCODE_OPERATION23.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblDATE_RECEPTION9, Me.Text52, Me.lblNOM_FICHIER9, Me.Text41, Me.Text42, Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB9, Me.lblEMETEUR9, Me.Text89, Me.Text88, Me.Text87, Me.Text86, Me.Text85, Me.lblDATE_RELEVE9, Me.Box36, Me.Box37})
        Me.GroupHeaderCODE_OPERATION23.Height = 131
        Me.GroupHeaderCODE_OPERATION23.Level = 7
        Me.GroupHeaderCODE_OPERATION23.Name = "GroupHeaderCODE_OPERATION23"
        Me.GroupHeaderCODE_OPERATION23.RepeatEveryPage = True
        '
        'GroupHeaderCODE_OPERATION20
        '
        Me.GroupHeaderCODE_OPERATION20.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text106, Me.Text105, Me.Text104, Me.Text103, Me.Text102, Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB8, Me.Text101, Me.lblEMETEUR8, Me.Text36, Me.lblDATE_RELEVE8, Me.lblDATE_RECEPTION8, Me.Text15, Me.lblNOM_FICHIER8, Me.Text5, Me.Text1, Me.Text107, Me.Box1, Me.Box2})
        Me.GroupHeaderCODE_OPERATION20.Height = 146
        Me.GroupHeaderCODE_OPERATION20.Level = 8
        Me.GroupHeaderCODE_OPERATION20.Name = "GroupHeaderCODE_OPERATION20"
        Me.GroupHeaderCODE_OPERATION20.RepeatEveryPage = True
        '
        'GroupHeaderCODE_OPERATION21
        '
        Me.GroupHeaderCODE_OPERATION21.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblDATE_RECEPTION7, Me.Text40, Me.lblNOM_FICHIER7, Me.Text39, Me.Text19, Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB7, Me.lblEMETEUR7, Me.Text76, Me.Text75, Me.Text74, Me.Text73, Me.Text72, Me.Text71, Me.Text70, Me.Text69, Me.lblDATE_RELEVE7, Me.Box34, Me.XrLabel2, Me.Box35})
        Me.GroupHeaderCODE_OPERATION21.Height = 145
        Me.GroupHeaderCODE_OPERATION21.Level = 9
        Me.GroupHeaderCODE_OPERATION21.Name = "GroupHeaderCODE_OPERATION21"
        Me.GroupHeaderCODE_OPERATION21.RepeatEveryPage = True
        '
        'XrLabel2
        '
        Me.XrLabel2.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel2.BorderColor = System.Drawing.Color.Black
        Me.XrLabel2.CanGrow = False
        Me.XrLabel2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel2.ForeColor = System.Drawing.Color.Black
        Me.XrLabel2.Location = New System.Drawing.Point(2, 130)
        Me.XrLabel2.Name = "XrLabel2"
        Me.XrLabel2.Size = New System.Drawing.Size(198, 14)
        Me.XrLabel2.StylePriority.UseBackColor = False
        Me.XrLabel2.Text = "Rib"
        Me.XrLabel2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeaderCODE_OPERATION88
        '
        Me.GroupHeaderCODE_OPERATION88.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text14, Me.Text38, Me.Text37, Me.Box32, Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB6, Me.lblDATE_RECEPTION6, Me.lblNOM_FICHIER6, Me.lblEMETEUR6, Me.Text64, Me.Text63, Me.Text62, Me.Text61, Me.Text60, Me.Text59, Me.Text58, Me.Text57, Me.Text56, Me.lblDATE_RELEVE6, Me.Box33})
        Me.GroupHeaderCODE_OPERATION88.Height = 147
        Me.GroupHeaderCODE_OPERATION88.Level = 10
        Me.GroupHeaderCODE_OPERATION88.Name = "GroupHeaderCODE_OPERATION88"
        Me.GroupHeaderCODE_OPERATION88.RepeatEveryPage = True
        '
        'GroupHeaderCODE_OPERATION80
        '
        Me.GroupHeaderCODE_OPERATION80.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text146, Me.Text145, Me.Text144, Me.Text143, Me.Text142, Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB5, Me.Text141, Me.lblEMETEUR5, Me.Text140, Me.lblDATE_RELEVE5, Me.lblDATE_RECEPTION5, Me.Text138, Me.lblNOM_FICHIER5, Me.Text137, Me.Text136, Me.Text147, Me.Box6, Me.Box9})
        Me.GroupHeaderCODE_OPERATION80.Height = 145
        Me.GroupHeaderCODE_OPERATION80.Level = 11
        Me.GroupHeaderCODE_OPERATION80.Name = "GroupHeaderCODE_OPERATION80"
        Me.GroupHeaderCODE_OPERATION80.RepeatEveryPage = True
        '
        'GroupHeaderCODE_OPERATION81strblnInfosComplTrue
        '
        Me.GroupHeaderCODE_OPERATION81strblnInfosComplTrue.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text171, Me.Text170, Me.Text169, Me.Text168, Me.Text167, Me.Text166, Me.Text172, Me.Box13})
        Me.GroupHeaderCODE_OPERATION81strblnInfosComplTrue.Height = 36
        Me.GroupHeaderCODE_OPERATION81strblnInfosComplTrue.Level = 12
        Me.GroupHeaderCODE_OPERATION81strblnInfosComplTrue.Name = "GroupHeaderCODE_OPERATION81strblnInfosComplTrue"
        Me.GroupHeaderCODE_OPERATION81strblnInfosComplTrue.RepeatEveryPage = True
        '
        'GroupHeaderCODE_OPERATION81strblnInfosComplFalse
        '
        Me.GroupHeaderCODE_OPERATION81strblnInfosComplFalse.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text50, Me.Text49, Me.Text48, Me.Text47, Me.Text46, Me.Text51, Me.Box30})
        Me.GroupHeaderCODE_OPERATION81strblnInfosComplFalse.Height = 22
        Me.GroupHeaderCODE_OPERATION81strblnInfosComplFalse.Level = 13
        Me.GroupHeaderCODE_OPERATION81strblnInfosComplFalse.Name = "GroupHeaderCODE_OPERATION81strblnInfosComplFalse"
        Me.GroupHeaderCODE_OPERATION81strblnInfosComplFalse.RepeatEveryPage = True
        '
        'GroupHeaderCODE_OPERATION81
        '
        Me.GroupHeaderCODE_OPERATION81.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text11, Me.Text12, Me.Box28, Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB4, Me.lblDATE_RECEPTION4, Me.lblNOM_FICHIER4, Me.Text13, Me.lblEMETEUR4, Me.Text45, Me.Text44, Me.lblDATE_RELEVE4})
        Me.GroupHeaderCODE_OPERATION81.Height = 109
        Me.GroupHeaderCODE_OPERATION81.Level = 14
        Me.GroupHeaderCODE_OPERATION81.Name = "GroupHeaderCODE_OPERATION81"
        Me.GroupHeaderCODE_OPERATION81.RepeatEveryPage = True
        '
        'GroupHeaderCODE_OPERATION
        '
        Me.GroupHeaderCODE_OPERATION.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text116, Me.lblDATE_RECEPTION1, Me.Text118, Me.lblNOM_FICHIER1, Me.Text117, Me.Box8})
        Me.GroupHeaderCODE_OPERATION.Height = 59
        Me.GroupHeaderCODE_OPERATION.Level = 15
        Me.GroupHeaderCODE_OPERATION.Name = "GroupHeaderCODE_OPERATION"
        Me.GroupHeaderCODE_OPERATION.RepeatEveryPage = True
        '
        'DetailReportCODE_ENREGISTREMENT31_RAPPORT_CONFORMITE
        '
        Me.DetailReportCODE_ENREGISTREMENT31_RAPPORT_CONFORMITE.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailCODE_ENREGISTREMENT31_RAPPORT_CONFORMITE})
        Me.DetailReportCODE_ENREGISTREMENT31_RAPPORT_CONFORMITE.Level = 0
        Me.DetailReportCODE_ENREGISTREMENT31_RAPPORT_CONFORMITE.Name = "DetailReportCODE_ENREGISTREMENT31_RAPPORT_CONFORMITE"
        '
        'DetailCODE_ENREGISTREMENT31_RAPPORT_CONFORMITE
        '
        Me.DetailCODE_ENREGISTREMENT31_RAPPORT_CONFORMITE.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblRAPPORT_CONFORMITE1})
        Me.DetailCODE_ENREGISTREMENT31_RAPPORT_CONFORMITE.Height = 14
        Me.DetailCODE_ENREGISTREMENT31_RAPPORT_CONFORMITE.Name = "DetailCODE_ENREGISTREMENT31_RAPPORT_CONFORMITE"
        '
        'DetailReportCODE_OPERATION60_CODE_ENREGISTREMENT34
        '
        Me.DetailReportCODE_OPERATION60_CODE_ENREGISTREMENT34.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailCODE_OPERATION60_CODE_ENREGISTREMENT34, Me.GroupHeaderCODE_OPERATION_60})
        Me.DetailReportCODE_OPERATION60_CODE_ENREGISTREMENT34.Level = 1
        Me.DetailReportCODE_OPERATION60_CODE_ENREGISTREMENT34.Name = "DetailReportCODE_OPERATION60_CODE_ENREGISTREMENT34"
        '
        'DetailCODE_OPERATION60_CODE_ENREGISTREMENT34
        '
        Me.DetailCODE_OPERATION60_CODE_ENREGISTREMENT34.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblECR_DESTINATAIRE2, Me.lblECR_MONTANT_ECR_MONNAIE2, Me.lblECR_LIBELLE3_2, Me.lblECR_LIBELLE2_2, Me.lblECR_LIBELLE1_2, Me.lblECR_DATE2_2, Me.lblECR_DATE1_2})
        Me.DetailCODE_OPERATION60_CODE_ENREGISTREMENT34.Height = 14
        Me.DetailCODE_OPERATION60_CODE_ENREGISTREMENT34.Name = "DetailCODE_OPERATION60_CODE_ENREGISTREMENT34"
        '
        'GroupHeaderCODE_OPERATION_60
        '
        Me.GroupHeaderCODE_OPERATION_60.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text2, Me.lblDATE_RELEVE2, Me.Text4, Me.Text20, Me.Text21, Me.Text22, Me.Text27, Me.Text26, Me.Text25, Me.Text24, Me.lblEMETEUR2, Me.lblNOM_FICHIER2, Me.Text7, Me.lblDATE_RECEPTION2, Me.Box20, Me.Text6, Me.Box21})
        Me.GroupHeaderCODE_OPERATION_60.Height = 122
        Me.GroupHeaderCODE_OPERATION_60.Name = "GroupHeaderCODE_OPERATION_60"
        Me.GroupHeaderCODE_OPERATION_60.PageBreak = DevExpress.XtraReports.UI.PageBreak.BeforeBand
        Me.GroupHeaderCODE_OPERATION_60.RepeatEveryPage = True
        '
        'DetailReportCODE_OPERATION61_CODE_ENREGISTREMENT34
        '
        Me.DetailReportCODE_OPERATION61_CODE_ENREGISTREMENT34.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailCODE_OPERATION61_CODE_ENREGISTREMENT34, Me.GroupHeaderCODE_OPERATION61})
        Me.DetailReportCODE_OPERATION61_CODE_ENREGISTREMENT34.Level = 2
        Me.DetailReportCODE_OPERATION61_CODE_ENREGISTREMENT34.Name = "DetailReportCODE_OPERATION61_CODE_ENREGISTREMENT34"
        '
        'DetailCODE_OPERATION61_CODE_ENREGISTREMENT34
        '
        Me.DetailCODE_OPERATION61_CODE_ENREGISTREMENT34.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblECR_DESTINATAIRE3, Me.lblECR_MONTANT_ECR_MONNAIE_3, Me.lblECR_MOTIF_REJET3, Me.lblECR_DATE2_3, Me.lblECR_DATE1_3, Me.lblECR_LIBELLE1_3})
        Me.DetailCODE_OPERATION61_CODE_ENREGISTREMENT34.Height = 14
        Me.DetailCODE_OPERATION61_CODE_ENREGISTREMENT34.Name = "DetailCODE_OPERATION61_CODE_ENREGISTREMENT34"
        '
        'GroupHeaderCODE_OPERATION61
        '
        Me.GroupHeaderCODE_OPERATION61.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblDATE_RELEVE3, Me.Text17, Me.Text23, Me.Text28, Me.Text29, Me.Text30, Me.Text31, Me.Text32, Me.Text33, Me.Text34, Me.Text35, Me.lblEMETEUR3, Me.lblNOM_FICHIER3, Me.lblDATE_RECEPTION3, Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB3, Me.Text10, Me.Text8, Me.Text9, Me.Box27, Me.Box22})
        Me.GroupHeaderCODE_OPERATION61.Height = 148
        Me.GroupHeaderCODE_OPERATION61.Name = "GroupHeaderCODE_OPERATION61"
        Me.GroupHeaderCODE_OPERATION61.PageBreak = DevExpress.XtraReports.UI.PageBreak.BeforeBand
        Me.GroupHeaderCODE_OPERATION61.RepeatEveryPage = True
        '
        'DetailReportCODE_OPERATION61_CODE_ENREGISTREMENT34_strblnEquivalentTrue_ECR_MONNAIE_EUR
        '
        Me.DetailReportCODE_OPERATION61_CODE_ENREGISTREMENT34_strblnEquivalentTrue_ECR_MONNAIE_EUR.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailCODE_OPERATION61_CODE_ENREGISTREMENT34_strblnEquivalentTrue_ECR_MONNAIE_EUR})
        Me.DetailReportCODE_OPERATION61_CODE_ENREGISTREMENT34_strblnEquivalentTrue_ECR_MONNAIE_EUR.Level = 3
        Me.DetailReportCODE_OPERATION61_CODE_ENREGISTREMENT34_strblnEquivalentTrue_ECR_MONNAIE_EUR.Name = "DetailReportCODE_OPERATION61_CODE_ENREGISTREMENT34_strblnEquivalentTrue_ECR_MO" & _
            "NNAIE_EUR"
        '
        'DetailCODE_OPERATION61_CODE_ENREGISTREMENT34_strblnEquivalentTrue_ECR_MONNAIE_EUR
        '
        Me.DetailCODE_OPERATION61_CODE_ENREGISTREMENT34_strblnEquivalentTrue_ECR_MONNAIE_EUR.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblECR_LIBELLE3_3, Me.lblECR_LIBELLE2_3})
        Me.DetailCODE_OPERATION61_CODE_ENREGISTREMENT34_strblnEquivalentTrue_ECR_MONNAIE_EUR.Height = 12
        Me.DetailCODE_OPERATION61_CODE_ENREGISTREMENT34_strblnEquivalentTrue_ECR_MONNAIE_EUR.Name = "DetailCODE_OPERATION61_CODE_ENREGISTREMENT34_strblnEquivalentTrue_ECR_MONNAIE_EU" & _
            "R"
        '
        'DetailReportCODE_OPERATION81_CODE_ENREGISTREMENT34_blnInfosComplFalse
        '
        Me.DetailReportCODE_OPERATION81_CODE_ENREGISTREMENT34_blnInfosComplFalse.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailCODE_OPERATION81_CODE_ENREGISTREMENT34_blnInfosComplFalse})
        Me.DetailReportCODE_OPERATION81_CODE_ENREGISTREMENT34_blnInfosComplFalse.Level = 4
        Me.DetailReportCODE_OPERATION81_CODE_ENREGISTREMENT34_blnInfosComplFalse.Name = "DetailReportCODE_OPERATION81_CODE_ENREGISTREMENT34_blnInfosComplFalse"
        '
        'DetailCODE_OPERATION81_CODE_ENREGISTREMENT34_blnInfosComplFalse
        '
        Me.DetailCODE_OPERATION81_CODE_ENREGISTREMENT34_blnInfosComplFalse.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblECR_DESTINATAIRE4, Me.lblECR_MOTIF_REJET4, Me.lblECR_LIBELLE2_4, Me.lblECR_LIBELLE1_4, Me.lblECR_DATE1_4, Me.lblECR_MONTANT_ECR_MONNAIE4})
        Me.DetailCODE_OPERATION81_CODE_ENREGISTREMENT34_blnInfosComplFalse.Height = 14
        Me.DetailCODE_OPERATION81_CODE_ENREGISTREMENT34_blnInfosComplFalse.Name = "DetailCODE_OPERATION81_CODE_ENREGISTREMENT34_blnInfosComplFalse"
        '
        'DetailReportCODE_OPERATION81_CODE_ENREGISTREMENT34_blnInfosComplTrue
        '
        Me.DetailReportCODE_OPERATION81_CODE_ENREGISTREMENT34_blnInfosComplTrue.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailCODE_OPERATION81_CODE_ENREGISTREMENT34_blnInfosComplTrue})
        Me.DetailReportCODE_OPERATION81_CODE_ENREGISTREMENT34_blnInfosComplTrue.Level = 5
        Me.DetailReportCODE_OPERATION81_CODE_ENREGISTREMENT34_blnInfosComplTrue.Name = "DetailReportCODE_OPERATION81_CODE_ENREGISTREMENT34_blnInfosComplTrue"
        '
        'DetailCODE_OPERATION81_CODE_ENREGISTREMENT34_blnInfosComplTrue
        '
        Me.DetailCODE_OPERATION81_CODE_ENREGISTREMENT34_blnInfosComplTrue.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblECR_DESTINATAIRE4_, Me.lblECR_MOTIF_REJET4_, Me.lblECR_LIBELLE2_4_, Me.lblECR_LIBELLE1_4_, Me.lblECR_MONTANT_ECR_MONNAIE4_, Me.ECR_DATE1_4_, Me.lblECR_LIBELLE3_4_})
        Me.DetailCODE_OPERATION81_CODE_ENREGISTREMENT34_blnInfosComplTrue.Height = 27
        Me.DetailCODE_OPERATION81_CODE_ENREGISTREMENT34_blnInfosComplTrue.Name = "DetailCODE_OPERATION81_CODE_ENREGISTREMENT34_blnInfosComplTrue"
        '
        'DetailReportCODE_OPERATION80_CODE_ENREGISTREMENT34
        '
        Me.DetailReportCODE_OPERATION80_CODE_ENREGISTREMENT34.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailCODE_OPERATION80_CODE_ENREGISTREMENT34})
        Me.DetailReportCODE_OPERATION80_CODE_ENREGISTREMENT34.Level = 6
        Me.DetailReportCODE_OPERATION80_CODE_ENREGISTREMENT34.Name = "DetailReportCODE_OPERATION80_CODE_ENREGISTREMENT34"
        '
        'DetailCODE_OPERATION80_CODE_ENREGISTREMENT34
        '
        Me.DetailCODE_OPERATION80_CODE_ENREGISTREMENT34.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblECR_DESTINATAIRE5, Me.lblECR_LIBELLE2_5, Me.lblECR_LIBELLE3_5, Me.lblECR_MOTIF_REJET5, Me.lblECR_LIBELLE1_5, Me.lblECR_MONTANT_ECR_MONNAIE5})
        Me.DetailCODE_OPERATION80_CODE_ENREGISTREMENT34.Height = 27
        Me.DetailCODE_OPERATION80_CODE_ENREGISTREMENT34.Name = "DetailCODE_OPERATION80_CODE_ENREGISTREMENT34"
        '
        'DetailReportCODE_OPERATION88_CODE_ENREGISTREMENT34
        '
        Me.DetailReportCODE_OPERATION88_CODE_ENREGISTREMENT34.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailCODE_OPERATION88_CODE_ENREGISTREMENT34})
        Me.DetailReportCODE_OPERATION88_CODE_ENREGISTREMENT34.Level = 7
        Me.DetailReportCODE_OPERATION88_CODE_ENREGISTREMENT34.Name = "DetailReportCODE_OPERATION88_CODE_ENREGISTREMENT34"
        '
        'DetailCODE_OPERATION88_CODE_ENREGISTREMENT34
        '
        Me.DetailCODE_OPERATION88_CODE_ENREGISTREMENT34.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblECR_DESTINATAIRE6, Me.lblECR_LIBELLE2_6, Me.lblECR_LIBELLE1_6, Me.lblECR_DATE2_6, Me.lblECR_DATE1_6, Me.lblECR_MONTANT_ECR_MONNAIE6})
        Me.DetailCODE_OPERATION88_CODE_ENREGISTREMENT34.Height = 14
        Me.DetailCODE_OPERATION88_CODE_ENREGISTREMENT34.Name = "DetailCODE_OPERATION88_CODE_ENREGISTREMENT34"
        '
        'DetailReportCODE_OPERATION88_CODE_ENREGISTREMENT34_blnEquivalentTrue_ECR_MONNAI
        '
        Me.DetailReportCODE_OPERATION88_CODE_ENREGISTREMENT34_blnEquivalentTrue_ECR_MONNAIE_EUR.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailCODE_OPERATION88_CODE_ENREGISTREMENT34_blnEquivalentTrue_ECR_MONNAIE_EUR})
        Me.DetailReportCODE_OPERATION88_CODE_ENREGISTREMENT34_blnEquivalentTrue_ECR_MONNAIE_EUR.Level = 8
        Me.DetailReportCODE_OPERATION88_CODE_ENREGISTREMENT34_blnEquivalentTrue_ECR_MONNAIE_EUR.Name = "DetailReportCODE_OPERATION88_CODE_ENREGISTREMENT34_blnEquivalentTrue_ECR_MONNAI" & _
            "E_EUR"
        '
        'DetailCODE_OPERATION88_CODE_ENREGISTREMENT34_blnEquivalentTrue_ECR_MONNAIE_EUR
        '
        Me.DetailCODE_OPERATION88_CODE_ENREGISTREMENT34_blnEquivalentTrue_ECR_MONNAIE_EUR.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblECR_MOTIF_REJET6})
        Me.DetailCODE_OPERATION88_CODE_ENREGISTREMENT34_blnEquivalentTrue_ECR_MONNAIE_EUR.Height = 14
        Me.DetailCODE_OPERATION88_CODE_ENREGISTREMENT34_blnEquivalentTrue_ECR_MONNAIE_EUR.Name = "DetailCODE_OPERATION88_CODE_ENREGISTREMENT34_blnEquivalentTrue_ECR_MONNAIE_EUR"
        '
        'DetailReportCODE_OPERATION21_CODE_ENREGISTREMENT34
        '
        Me.DetailReportCODE_OPERATION21_CODE_ENREGISTREMENT34.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailCODE_OPERATION21_CODE_ENREGISTREMENT34})
        Me.DetailReportCODE_OPERATION21_CODE_ENREGISTREMENT34.Level = 9
        Me.DetailReportCODE_OPERATION21_CODE_ENREGISTREMENT34.Name = "DetailReportCODE_OPERATION21_CODE_ENREGISTREMENT34"
        '
        'DetailCODE_OPERATION21_CODE_ENREGISTREMENT34
        '
        Me.DetailCODE_OPERATION21_CODE_ENREGISTREMENT34.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblECR_DESTINATAIRE7, Me.lblECR_MOTIF_REJET7, Me.lblECR_LIBELLE2_7, Me.lblECR_LIBELLE1_7, Me.lblECR_DATE1_7, Me.lblECR_MONTANT_ECR_MONNAIE7})
        Me.DetailCODE_OPERATION21_CODE_ENREGISTREMENT34.Height = 27
        Me.DetailCODE_OPERATION21_CODE_ENREGISTREMENT34.Name = "DetailCODE_OPERATION21_CODE_ENREGISTREMENT34"
        '
        'DetailReportCODE_OPERATION20_CODE_ENREGISTREMENT34_CODE_OPERATION77_CODE_ENREGI
        '
        Me.DetailReportCODE_OPERATION20_CODE_ENREGISTREMENT34_CODE_OPERATION77_CODE_ENREGISTREMENT34.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailCODE_OPERATION20_CODE_ENREGISTREMENT34_CODE_OPERATION77_CODE_ENREGISTREMENT34})
        Me.DetailReportCODE_OPERATION20_CODE_ENREGISTREMENT34_CODE_OPERATION77_CODE_ENREGISTREMENT34.Level = 10
        Me.DetailReportCODE_OPERATION20_CODE_ENREGISTREMENT34_CODE_OPERATION77_CODE_ENREGISTREMENT34.Name = "DetailReportCODE_OPERATION20_CODE_ENREGISTREMENT34_CODE_OPERATION77_CODE_ENREGI" & _
            "STREMENT34"
        '
        'DetailCODE_OPERATION20_CODE_ENREGISTREMENT34_CODE_OPERATION77_CODE_ENREGISTREMEN
        '
        Me.DetailCODE_OPERATION20_CODE_ENREGISTREMENT34_CODE_OPERATION77_CODE_ENREGISTREMENT34.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblECR_DESTINATAIRE8, Me.lblECR_LIBELLE1_8, Me.lblECR_LIBELLE2_8, Me.lblECR_MONTANT_ECR_MONNAIE8, Me.lblECR_DATE1_8, Me.lblECR_MOTIF_REJET8})
        Me.DetailCODE_OPERATION20_CODE_ENREGISTREMENT34_CODE_OPERATION77_CODE_ENREGISTREMENT34.Height = 27
        Me.DetailCODE_OPERATION20_CODE_ENREGISTREMENT34_CODE_OPERATION77_CODE_ENREGISTREMENT34.Name = "DetailCODE_OPERATION20_CODE_ENREGISTREMENT34_CODE_OPERATION77_CODE_ENREGISTREMEN" & _
            "T34"
        '
        'DetailReportCODE_OPERATION23_CODE_OPERATION63_CODE_OPERATION83_CODE_ENREGISTREMENT34
        '
        Me.DetailReportCODE_OPERATION23_CODE_OPERATION63_CODE_OPERATION83_CODE_ENREGISTREMENT34.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailCODE_OPERATION23_CODE_OPERATION63_CODE_OPERATION83_CODE_ENREGISTREMENT34})
        Me.DetailReportCODE_OPERATION23_CODE_OPERATION63_CODE_OPERATION83_CODE_ENREGISTREMENT34.Level = 11
        Me.DetailReportCODE_OPERATION23_CODE_OPERATION63_CODE_OPERATION83_CODE_ENREGISTREMENT34.Name = "DetailReportCODE_OPERATION23_CODE_OPERATION63_CODE_OPERATION83_CODE_ENREGISTREME" & _
            "NT34"
        '
        'DetailCODE_OPERATION23_CODE_OPERATION63_CODE_OPERATION83_CODE_ENREGISTREMENT34
        '
        Me.DetailCODE_OPERATION23_CODE_OPERATION63_CODE_OPERATION83_CODE_ENREGISTREMENT34.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblECR_DESTINATAIRE, Me.lblECR_LIBELLE1, Me.lblECR_LIBELLE2})
        Me.DetailCODE_OPERATION23_CODE_OPERATION63_CODE_OPERATION83_CODE_ENREGISTREMENT34.Height = 14
        Me.DetailCODE_OPERATION23_CODE_OPERATION63_CODE_OPERATION83_CODE_ENREGISTREMENT34.Name = "DetailCODE_OPERATION23_CODE_OPERATION63_CODE_OPERATION83_CODE_ENREGISTREMENT34"
        '
        'DetailReportCODE_OPERATION41_CODE_ENREGISTREMENT34
        '
        Me.DetailReportCODE_OPERATION41_CODE_ENREGISTREMENT34.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailCODE_OPERATION41_CODE_ENREGISTREMENT34})
        Me.DetailReportCODE_OPERATION41_CODE_ENREGISTREMENT34.Level = 12
        Me.DetailReportCODE_OPERATION41_CODE_ENREGISTREMENT34.Name = "DetailReportCODE_OPERATION41_CODE_ENREGISTREMENT34"
        '
        'DetailCODE_OPERATION41_CODE_ENREGISTREMENT34
        '
        Me.DetailCODE_OPERATION41_CODE_ENREGISTREMENT34.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblECR_LIBELLE2_12, Me.lblECR_MONTANT_ECR_MONNAIE12, Me.lblECR_DATE1_12, Me.lblECR_LIBELLE3_12, Me.lblECR_LIBELLE1_12, Me.lblMONTANT_TOTAL_ECR_MONNAIE12})
        Me.DetailCODE_OPERATION41_CODE_ENREGISTREMENT34.Height = 27
        Me.DetailCODE_OPERATION41_CODE_ENREGISTREMENT34.Name = "DetailCODE_OPERATION41_CODE_ENREGISTREMENT34"
        '
        'DetailReportCODE_OPERATION_CB_CODE_ENREGISTREMENT33
        '
        Me.DetailReportCODE_OPERATION_CB_CODE_ENREGISTREMENT33.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailCODE_OPERATION_CB_CODE_ENREGISTREMENT33, Me.GroupHeaderCODE_OPERATION_CB, Me.GroupFooterCB33})
        Me.DetailReportCODE_OPERATION_CB_CODE_ENREGISTREMENT33.Level = 13
        Me.DetailReportCODE_OPERATION_CB_CODE_ENREGISTREMENT33.Name = "DetailReportCODE_OPERATION_CB_CODE_ENREGISTREMENT33"
        '
        'DetailCODE_OPERATION_CB_CODE_ENREGISTREMENT33
        '
        Me.DetailCODE_OPERATION_CB_CODE_ENREGISTREMENT33.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblECR_DATE2_13, Me.lblMONTANT_TOTAL_ECR_MONNAIE13, Me.lblECR_MONTANT_ECR_MONNAIE13, Me.lblECR_LIBELLE3_13_, Me.lblECR_LIBELLE2_13_, Me.XrControl4})
        Me.DetailCODE_OPERATION_CB_CODE_ENREGISTREMENT33.Height = 14
        Me.DetailCODE_OPERATION_CB_CODE_ENREGISTREMENT33.Name = "DetailCODE_OPERATION_CB_CODE_ENREGISTREMENT33"
        '
        'XrControl4
        '
        Me.XrControl4.BackColor = System.Drawing.Color.Transparent
        Me.XrControl4.BorderColor = System.Drawing.Color.Black
        Me.XrControl4.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrControl4.Location = New System.Drawing.Point(0, 0)
        Me.XrControl4.Name = "XrControl4"
        Me.XrControl4.Size = New System.Drawing.Size(667, 14)
        Me.XrControl4.StylePriority.UseBackColor = False
        Me.XrControl4.StylePriority.UseBorders = False
        Me.XrControl4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeaderCODE_OPERATION_CB
        '
        Me.GroupHeaderCODE_OPERATION_CB.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text148, Me.Box10, Me.lblDOS_CB_DOS_CG_DOS_COMPTE_DOS_CLERIB13, Me.Text149, Me.lblNOM_FICHIER13, Me.Text150, Me.lblDATE_RECEPTION13, Me.Text152, Me.lblECR_LIBELLE1_13, Me.Text153, Me.lblECR_LIBELLE2_13, Me.Text154, Me.lblNUMERO_RELEVE13, Me.Text155, Me.Text156, Me.Text157, Me.Text158, Me.Text159, Me.Text165, Me.Box11, Me.XrControl2})
        Me.GroupHeaderCODE_OPERATION_CB.Height = 171
        Me.GroupHeaderCODE_OPERATION_CB.Name = "GroupHeaderCODE_OPERATION_CB"
        Me.GroupHeaderCODE_OPERATION_CB.PageBreak = DevExpress.XtraReports.UI.PageBreak.BeforeBand
        Me.GroupHeaderCODE_OPERATION_CB.RepeatEveryPage = True
        '
        'XrControl2
        '
        Me.XrControl2.BackColor = System.Drawing.Color.Transparent
        Me.XrControl2.BorderColor = System.Drawing.Color.Black
        Me.XrControl2.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrControl2.Location = New System.Drawing.Point(0, 167)
        Me.XrControl2.Name = "XrControl2"
        Me.XrControl2.Size = New System.Drawing.Size(667, 4)
        Me.XrControl2.StylePriority.UseBackColor = False
        Me.XrControl2.StylePriority.UseBorders = False
        Me.XrControl2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupFooterCB33
        '
        Me.GroupFooterCB33.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblMontantCommCreditCB33, Me.XrLabel4, Me.XrLabel5, Me.XrLabel6, Me.lblMontantTotalCB33, Me.lblMontantDebitCB33, Me.lblMontantCreditCB33, Me.XrLabel10, Me.XrLabel11, Me.lblMontantCommDebitCB33, Me.XrLabel13, Me.XrControl1, Me.XrControl3})
        Me.GroupFooterCB33.Height = 50
        Me.GroupFooterCB33.Name = "GroupFooterCB33"
        '
        'lblMontantCommCreditCB33
        '
        Me.lblMontantCommCreditCB33.BackColor = System.Drawing.Color.Transparent
        Me.lblMontantCommCreditCB33.BorderColor = System.Drawing.Color.Black
        Me.lblMontantCommCreditCB33.CanGrow = False
        Me.lblMontantCommCreditCB33.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblMontantCommCreditCB33.ForeColor = System.Drawing.Color.Black
        Me.lblMontantCommCreditCB33.Location = New System.Drawing.Point(508, 36)
        Me.lblMontantCommCreditCB33.Name = "lblMontantCommCreditCB33"
        Me.lblMontantCommCreditCB33.Size = New System.Drawing.Size(158, 14)
        Me.lblMontantCommCreditCB33.StylePriority.UseBackColor = False
        Me.lblMontantCommCreditCB33.Text = "Montant_CommCredit"
        Me.lblMontantCommCreditCB33.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel4
        '
        Me.XrLabel4.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel4.BorderColor = System.Drawing.Color.Black
        Me.XrLabel4.CanGrow = False
        Me.XrLabel4.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XrLabel4.ForeColor = System.Drawing.Color.Black
        Me.XrLabel4.Location = New System.Drawing.Point(125, 8)
        Me.XrLabel4.Name = "XrLabel4"
        Me.XrLabel4.Size = New System.Drawing.Size(118, 14)
        Me.XrLabel4.StylePriority.UseBackColor = False
        Me.XrLabel4.Text = "Montant total net : "
        Me.XrLabel4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel5
        '
        Me.XrLabel5.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel5.BorderColor = System.Drawing.Color.Black
        Me.XrLabel5.CanGrow = False
        Me.XrLabel5.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XrLabel5.ForeColor = System.Drawing.Color.Black
        Me.XrLabel5.Location = New System.Drawing.Point(125, 22)
        Me.XrLabel5.Name = "XrLabel5"
        Me.XrLabel5.Size = New System.Drawing.Size(118, 14)
        Me.XrLabel5.StylePriority.UseBackColor = False
        Me.XrLabel5.Text = "Montant total débit : "
        Me.XrLabel5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel6
        '
        Me.XrLabel6.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel6.BorderColor = System.Drawing.Color.Black
        Me.XrLabel6.CanGrow = False
        Me.XrLabel6.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XrLabel6.ForeColor = System.Drawing.Color.Black
        Me.XrLabel6.Location = New System.Drawing.Point(125, 36)
        Me.XrLabel6.Name = "XrLabel6"
        Me.XrLabel6.Size = New System.Drawing.Size(118, 14)
        Me.XrLabel6.StylePriority.UseBackColor = False
        Me.XrLabel6.Text = "Montant total crédit : "
        Me.XrLabel6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblMontantTotalCB33
        '
        Me.lblMontantTotalCB33.BackColor = System.Drawing.Color.Transparent
        Me.lblMontantTotalCB33.BorderColor = System.Drawing.Color.Black
        Me.lblMontantTotalCB33.CanGrow = False
        Me.lblMontantTotalCB33.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblMontantTotalCB33.ForeColor = System.Drawing.Color.Black
        Me.lblMontantTotalCB33.Location = New System.Drawing.Point(242, 8)
        Me.lblMontantTotalCB33.Name = "lblMontantTotalCB33"
        Me.lblMontantTotalCB33.Size = New System.Drawing.Size(425, 14)
        Me.lblMontantTotalCB33.StylePriority.UseBackColor = False
        Me.lblMontantTotalCB33.Text = "Montant_Total"
        Me.lblMontantTotalCB33.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblMontantDebitCB33
        '
        Me.lblMontantDebitCB33.BackColor = System.Drawing.Color.Transparent
        Me.lblMontantDebitCB33.BorderColor = System.Drawing.Color.Black
        Me.lblMontantDebitCB33.CanGrow = False
        Me.lblMontantDebitCB33.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblMontantDebitCB33.ForeColor = System.Drawing.Color.Black
        Me.lblMontantDebitCB33.Location = New System.Drawing.Point(242, 22)
        Me.lblMontantDebitCB33.Name = "lblMontantDebitCB33"
        Me.lblMontantDebitCB33.Size = New System.Drawing.Size(158, 14)
        Me.lblMontantDebitCB33.StylePriority.UseBackColor = False
        Me.lblMontantDebitCB33.Text = "Montant_Debit"
        Me.lblMontantDebitCB33.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblMontantCreditCB33
        '
        Me.lblMontantCreditCB33.BackColor = System.Drawing.Color.Transparent
        Me.lblMontantCreditCB33.BorderColor = System.Drawing.Color.Black
        Me.lblMontantCreditCB33.CanGrow = False
        Me.lblMontantCreditCB33.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblMontantCreditCB33.ForeColor = System.Drawing.Color.Black
        Me.lblMontantCreditCB33.Location = New System.Drawing.Point(242, 36)
        Me.lblMontantCreditCB33.Name = "lblMontantCreditCB33"
        Me.lblMontantCreditCB33.Size = New System.Drawing.Size(158, 14)
        Me.lblMontantCreditCB33.StylePriority.UseBackColor = False
        Me.lblMontantCreditCB33.Text = "Montant_Credit"
        Me.lblMontantCreditCB33.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel10
        '
        Me.XrLabel10.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel10.BorderColor = System.Drawing.Color.Black
        Me.XrLabel10.CanGrow = False
        Me.XrLabel10.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XrLabel10.ForeColor = System.Drawing.Color.Black
        Me.XrLabel10.Location = New System.Drawing.Point(400, 22)
        Me.XrLabel10.Name = "XrLabel10"
        Me.XrLabel10.Size = New System.Drawing.Size(106, 14)
        Me.XrLabel10.StylePriority.UseBackColor = False
        Me.XrLabel10.Text = "Commissions débit : "
        Me.XrLabel10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel11
        '
        Me.XrLabel11.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel11.BorderColor = System.Drawing.Color.Black
        Me.XrLabel11.CanGrow = False
        Me.XrLabel11.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XrLabel11.ForeColor = System.Drawing.Color.Black
        Me.XrLabel11.Location = New System.Drawing.Point(400, 36)
        Me.XrLabel11.Name = "XrLabel11"
        Me.XrLabel11.Size = New System.Drawing.Size(106, 14)
        Me.XrLabel11.StylePriority.UseBackColor = False
        Me.XrLabel11.Text = "Commissions crédit : "
        Me.XrLabel11.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblMontantCommDebitCB33
        '
        Me.lblMontantCommDebitCB33.BackColor = System.Drawing.Color.Transparent
        Me.lblMontantCommDebitCB33.BorderColor = System.Drawing.Color.Black
        Me.lblMontantCommDebitCB33.CanGrow = False
        Me.lblMontantCommDebitCB33.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblMontantCommDebitCB33.ForeColor = System.Drawing.Color.Black
    End Sub

End Class
