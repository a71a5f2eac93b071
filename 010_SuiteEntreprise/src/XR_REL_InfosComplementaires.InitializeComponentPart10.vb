Partial Public Class XR_REL_InfosComplementaires
    Inherits DevExpress.XtraReports.UI.XtraReport

#Region " Code généré par le Concepteur de rapports "

    'REMARQUE : la procédure suivante est requise par le Concepteur de rapports.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart10()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XR_REL_InfosComplementaires))
        '
        'lblMontantCommDebitCB33
        '
        Me.lblMontantCommDebitCB33.Location = New System.Drawing.Point(508, 22)
        Me.lblMontantCommDebitCB33.Name = "lblMontantCommDebitCB33"
        Me.lblMontantCommDebitCB33.Size = New System.Drawing.Size(158, 14)
        Me.lblMontantCommDebitCB33.StylePriority.UseBackColor = False
        Me.lblMontantCommDebitCB33.Text = "Montant_CommDebit"
        Me.lblMontantCommDebitCB33.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel13
        '
        Me.XrLabel13.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel13.BorderColor = System.Drawing.Color.Black
        Me.XrLabel13.CanGrow = False
        Me.XrLabel13.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XrLabel13.ForeColor = System.Drawing.Color.Black
        Me.XrLabel13.Location = New System.Drawing.Point(0, 8)
        Me.XrLabel13.Name = "XrLabel13"
        Me.XrLabel13.Size = New System.Drawing.Size(125, 14)
        Me.XrLabel13.StylePriority.UseBackColor = False
        Me.XrLabel13.Text = "Récapitulatif "
        Me.XrLabel13.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrControl1
        '
        Me.XrControl1.BackColor = System.Drawing.Color.Transparent
        Me.XrControl1.BorderColor = System.Drawing.Color.Black
        Me.XrControl1.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrControl1.Location = New System.Drawing.Point(0, 8)
        Me.XrControl1.Name = "XrControl1"
        Me.XrControl1.Size = New System.Drawing.Size(667, 42)
        Me.XrControl1.StylePriority.UseBackColor = False
        Me.XrControl1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrControl3
        '
        Me.XrControl3.BackColor = System.Drawing.Color.Transparent
        Me.XrControl3.BorderColor = System.Drawing.Color.Black
        Me.XrControl3.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrControl3.Location = New System.Drawing.Point(0, 0)
        Me.XrControl3.Name = "XrControl3"
        Me.XrControl3.Size = New System.Drawing.Size(667, 4)
        Me.XrControl3.StylePriority.UseBackColor = False
        Me.XrControl3.StylePriority.UseBorderColor = False
        Me.XrControl3.StylePriority.UseBorders = False
        Me.XrControl3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'DetailReportCODE_OPERATION60_CODE_OPERATION61_CODE_OPERATION20_CODE_OPERATION81_CODE_OPERATION80_CODE_OPERATION88_CODE_OPERATION21_CODE_OPERATION23_CODE_OPERATION63_CODE_OPERATION83_CODE_OPERATION41_CODE_ENREGISTREMENT34
        '
        Me.DetailReportCODE_OPERATION60_CODE_OPERATION61_CODE_OPERATION20_CODE_OPERATION81_CODE_OPERATION80_CODE_OPERATION88_CODE_OPERATION21_CODE_OPERATION23_CODE_OPERATION63_CODE_OPERATION83_CODE_OPERATION41_CODE_ENREGISTREMENT34.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailCODE_OPERATION60_CODE_OPERATION61_CODE_OPERATION20_CODE_OPERATION81_CODE_OPERATION80_CODE_OPERATION88_CODE_OPERATION21_CODE_OPERATION23_CODE_OPERATION63_CODE_OPERATION83_CODE_OPERATION41_CODE_ENREGISTREMENT34})
        Me.DetailReportCODE_OPERATION60_CODE_OPERATION61_CODE_OPERATION20_CODE_OPERATION81_CODE_OPERATION80_CODE_OPERATION88_CODE_OPERATION21_CODE_OPERATION23_CODE_OPERATION63_CODE_OPERATION83_CODE_OPERATION41_CODE_ENREGISTREMENT34.Level = 14
        Me.DetailReportCODE_OPERATION60_CODE_OPERATION61_CODE_OPERATION20_CODE_OPERATION81_CODE_OPERATION80_CODE_OPERATION88_CODE_OPERATION21_CODE_OPERATION23_CODE_OPERATION63_CODE_OPERATION83_CODE_OPERATION41_CODE_ENREGISTREMENT34.Name = resources.GetString("DetailReportCODE_OPERATION60_CODE_OPERATION61_CODE_OPERATION20_CODE_OPERATION81_CODE_OPERATION80_CODE_OPERATION88_CODE_OPERATION21_CODE_OPERATION23_CODE_OPERATION63_CODE_OPERATION83_CODE_OPERATION41_CODE_ENREGISTREMENT34.Name")
        '
        'DetailCODE_OPERATION60_CODE_OPERATION61_CODE_OPERATION20_CODE_OPERATION81_CODE_OPERATION80_CODE_OPERATION88_CODE_OPERATION21_CODE_OPERATION23_CODE_OPERATION63_CODE_OPERATION83_CODE_OPERATION41_CODE_ENREGISTREMENT34
        '
        Me.DetailCODE_OPERATION60_CODE_OPERATION61_CODE_OPERATION20_CODE_OPERATION81_CODE_OPERATION80_CODE_OPERATION88_CODE_OPERATION21_CODE_OPERATION23_CODE_OPERATION63_CODE_OPERATION83_CODE_OPERATION41_CODE_ENREGISTREMENT34.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblECR_LIBELLE1_})
        Me.DetailCODE_OPERATION60_CODE_OPERATION61_CODE_OPERATION20_CODE_OPERATION81_CODE_OPERATION80_CODE_OPERATION88_CODE_OPERATION21_CODE_OPERATION23_CODE_OPERATION63_CODE_OPERATION83_CODE_OPERATION41_CODE_ENREGISTREMENT34.Height = 14
        Me.DetailCODE_OPERATION60_CODE_OPERATION61_CODE_OPERATION20_CODE_OPERATION81_CODE_OPERATION80_CODE_OPERATION88_CODE_OPERATION21_CODE_OPERATION23_CODE_OPERATION63_CODE_OPERATION83_CODE_OPERATION41_CODE_ENREGISTREMENT34.Name = resources.GetString("DetailCODE_OPERATION60_CODE_OPERATION61_CODE_OPERATION20_CODE_OPERATION81_CODE_OPERATION80_CODE_OPERATION88_CODE_OPERATION21_CODE_OPERATION23_CODE_OPERATION63_CODE_OPERATION83_CODE_OPERATION41_CODE_ENREGISTREMENT34.Name")
        '
        'DetailReportCODE_OPERATION60_CODE_OPERATION81_CODE_OPERATION80_CODE_OPERATION21_CODE_ENREGISTREMENT34_blnEquivalentTrue_ECR_MONNAIE_EUR
        '
        Me.DetailReportCODE_OPERATION60_CODE_OPERATION81_CODE_OPERATION80_CODE_OPERATION21_CODE_ENREGISTREMENT34_blnEquivalentTrue_ECR_MONNAIE_EUR.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailCODE_OPERATION60_CODE_OPERATION81_CODE_OPERATION80_CODE_OPERATION21_CODE_ENREGISTREMENT34_blnEquivalentTrue_ECR_MONNAIE_EUR})
        Me.DetailReportCODE_OPERATION60_CODE_OPERATION81_CODE_OPERATION80_CODE_OPERATION21_CODE_ENREGISTREMENT34_blnEquivalentTrue_ECR_MONNAIE_EUR.Level = 15
        Me.DetailReportCODE_OPERATION60_CODE_OPERATION81_CODE_OPERATION80_CODE_OPERATION21_CODE_ENREGISTREMENT34_blnEquivalentTrue_ECR_MONNAIE_EUR.Name = "DetailReportCODE_OPERATION60_CODE_OPERATION81_CODE_OPERATION80_CODE_OPERATION21_C" & _
            "ODE_ENREGISTREMENT34_blnEquivalentTrue_ECR_MONNAIE_EUR"
        '
        'DetailCODE_OPERATION60_CODE_OPERATION81_CODE_OPERATION80_CODE_OPERATION21_CODE_ENREGISTREMENT34_blnEquivalentTrue_ECR_MONNAIE_EUR
        '
        Me.DetailCODE_OPERATION60_CODE_OPERATION81_CODE_OPERATION80_CODE_OPERATION21_CODE_ENREGISTREMENT34_blnEquivalentTrue_ECR_MONNAIE_EUR.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblEquivalentTous})
        Me.DetailCODE_OPERATION60_CODE_OPERATION81_CODE_OPERATION80_CODE_OPERATION21_CODE_ENREGISTREMENT34_blnEquivalentTrue_ECR_MONNAIE_EUR.Height = 12
        Me.DetailCODE_OPERATION60_CODE_OPERATION81_CODE_OPERATION80_CODE_OPERATION21_CODE_ENREGISTREMENT34_blnEquivalentTrue_ECR_MONNAIE_EUR.Name = "DetailCODE_OPERATION60_CODE_OPERATION81_CODE_OPERATION80_CODE_OPERATION21_CODE_EN" & _
            "REGISTREMENT34_blnEquivalentTrue_ECR_MONNAIE_EUR"
        '
        'DetailReportCODE_OPERATION61_CODE_ENREGISTREMENT34_blnEquivalentTrue_ECR_MONNAIE_EUR
        '
        Me.DetailReportCODE_OPERATION61_CODE_ENREGISTREMENT34_blnEquivalentTrue_ECR_MONNAIE_EUR.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailCODE_OPERATION61_CODE_ENREGISTREMENT34_blnEquivalentTrue_ECR_MONNAIE_EUR})
        Me.DetailReportCODE_OPERATION61_CODE_ENREGISTREMENT34_blnEquivalentTrue_ECR_MONNAIE_EUR.Level = 16
        Me.DetailReportCODE_OPERATION61_CODE_ENREGISTREMENT34_blnEquivalentTrue_ECR_MONNAIE_EUR.Name = "DetailReportCODE_OPERATION61_CODE_ENREGISTREMENT34_blnEquivalentTrue_ECR_MONNAIE" & _
            "_EUR"
        '
        'DetailCODE_OPERATION61_CODE_ENREGISTREMENT34_blnEquivalentTrue_ECR_MONNAIE_EUR
        '
        Me.DetailCODE_OPERATION61_CODE_ENREGISTREMENT34_blnEquivalentTrue_ECR_MONNAIE_EUR.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblECR_LIBELLE3_3_, Me.lblEquivalent3, Me.lblECR_LIBELLE2_3_})
        Me.DetailCODE_OPERATION61_CODE_ENREGISTREMENT34_blnEquivalentTrue_ECR_MONNAIE_EUR.Height = 14
        Me.DetailCODE_OPERATION61_CODE_ENREGISTREMENT34_blnEquivalentTrue_ECR_MONNAIE_EUR.Name = "DetailCODE_OPERATION61_CODE_ENREGISTREMENT34_blnEquivalentTrue_ECR_MONNAIE_EUR"
        '
        'DetailReportCODE_OPERATION88_CODE_ENREGISTREMENT34_blnEquivalentTrue_ECR_MONNAIE_EUR_
        '
        Me.DetailReportCODE_OPERATION88_CODE_ENREGISTREMENT34_blnEquivalentTrue_ECR_MONNAIE_EUR_.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailCODE_OPERATION88_CODE_ENREGISTREMENT34_blnEquivalentTrue_ECR_MONNAIE_EUR_})
        Me.DetailReportCODE_OPERATION88_CODE_ENREGISTREMENT34_blnEquivalentTrue_ECR_MONNAIE_EUR_.Level = 17
        Me.DetailReportCODE_OPERATION88_CODE_ENREGISTREMENT34_blnEquivalentTrue_ECR_MONNAIE_EUR_.Name = "DetailReportCODE_OPERATION88_CODE_ENREGISTREMENT34_blnEquivalentTrue_ECR_MONNAIE" & _
            "_EUR_"
        '
        'DetailCODE_OPERATION88_CODE_ENREGISTREMENT34_blnEquivalentTrue_ECR_MONNAIE_EUR_
        '
        Me.DetailCODE_OPERATION88_CODE_ENREGISTREMENT34_blnEquivalentTrue_ECR_MONNAIE_EUR_.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblECR_MOTIF_REJET6_, Me.lblEquivalent6})
        Me.DetailCODE_OPERATION88_CODE_ENREGISTREMENT34_blnEquivalentTrue_ECR_MONNAIE_EUR_.Height = 14
        Me.DetailCODE_OPERATION88_CODE_ENREGISTREMENT34_blnEquivalentTrue_ECR_MONNAIE_EUR_.Name = "DetailCODE_OPERATION88_CODE_ENREGISTREMENT34_blnEquivalentTrue_ECR_MONNAIE_EUR_"
        '
        'DetailReport18
        '
        Me.DetailReport18.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail19})
        Me.DetailReport18.Level = 18
        Me.DetailReport18.Name = "DetailReport18"
        '
        'Detail19
        '
        Me.Detail19.Height = 0
        Me.Detail19.Name = "Detail19"
        '
        'DetailReport19
        '
        Me.DetailReport19.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail20})
        Me.DetailReport19.Level = 19
        Me.DetailReport19.Name = "DetailReport19"
        '
        'Detail20
        '
        Me.Detail20.Height = 0
        Me.Detail20.Name = "Detail20"
        '
        'DetailReport20
        '
        Me.DetailReport20.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail21})
        Me.DetailReport20.Level = 20
        Me.DetailReport20.Name = "DetailReport20"
        '
        'Detail21
        '
        Me.Detail21.Height = 0
        Me.Detail21.Name = "Detail21"
        '
        'GroupFooterCODE_OPERATION60_CODE_OPERATION23_CODE_OPERATION63_CODE_OPERATION83_CODE_OPERATION41
        '
        Me.GroupFooterCODE_OPERATION60_CODE_OPERATION23_CODE_OPERATION63_CODE_OPERATION83_CODE_OPERATION41.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text124, Me.Field120, Me.Text125, Me.Field119, Me.Field118, Me.Box24})
        Me.GroupFooterCODE_OPERATION60_CODE_OPERATION23_CODE_OPERATION63_CODE_OPERATION83_CODE_OPERATION41.Height = 55
        Me.GroupFooterCODE_OPERATION60_CODE_OPERATION23_CODE_OPERATION63_CODE_OPERATION83_CODE_OPERATION41.Level = 2
        Me.GroupFooterCODE_OPERATION60_CODE_OPERATION23_CODE_OPERATION63_CODE_OPERATION83_CODE_OPERATION41.Name = "GroupFooterCODE_OPERATION60_CODE_OPERATION23_CODE_OPERATION63_CODE_OPERATION83_" & _
            "CODE_OPERATION41"
        Me.GroupFooterCODE_OPERATION60_CODE_OPERATION23_CODE_OPERATION63_CODE_OPERATION83_CODE_OPERATION41.RepeatEveryPage = True
        Me.GroupFooterCODE_OPERATION60_CODE_OPERATION23_CODE_OPERATION63_CODE_OPERATION83_CODE_OPERATION41.Visible = False
        '
        'GroupFooterCODE_ENREGISTREMENT36
        '
        Me.GroupFooterCODE_ENREGISTREMENT36.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text119, Me.Text120, Me.Field115, Me.Text121, Me.Field135, Me.Text122, Me.Field117, Me.Text123, Me.Field18})
        Me.GroupFooterCODE_ENREGISTREMENT36.Level = 1
        Me.GroupFooterCODE_ENREGISTREMENT36.Name = "GroupFooterCODE_ENREGISTREMENT36"
        Me.GroupFooterCODE_ENREGISTREMENT36.RepeatEveryPage = True
        Me.GroupFooterCODE_ENREGISTREMENT36.Visible = False
        '
        'GroupFooterCODE_OPERATIONCB_CODE_ENREGISTREMENT35
        '
        Me.GroupFooterCODE_OPERATIONCB_CODE_ENREGISTREMENT35.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text160, Me.Field146, Me.Text164, Me.Text151, Me.Field145, Me.Field144, Me.lblMontantTotal, Me.Text163, Me.Text162, Me.Text161, Me.Box12, Me.Field147})
        Me.GroupFooterCODE_OPERATIONCB_CODE_ENREGISTREMENT35.Height = 77
        Me.GroupFooterCODE_OPERATIONCB_CODE_ENREGISTREMENT35.Level = 5
        Me.GroupFooterCODE_OPERATIONCB_CODE_ENREGISTREMENT35.Name = "GroupFooterCODE_OPERATIONCB_CODE_ENREGISTREMENT35"
        Me.GroupFooterCODE_OPERATIONCB_CODE_ENREGISTREMENT35.RepeatEveryPage = True
        Me.GroupFooterCODE_OPERATIONCB_CODE_ENREGISTREMENT35.Visible = False
        '
        'GroupFooter6
        '
        Me.GroupFooter6.Height = 0
        Me.GroupFooter6.Level = 6
        Me.GroupFooter6.Name = "GroupFooter6"
        '
        'XR_REL_InfosComplementaires
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.GroupHeader1, Me.GroupHeader, Me.GroupHeaderCODE_OPERATION23_CODE_OPERATION63_CODE_OPERATION83_CODE_OPERATION60_CODE_OPERATION61_CODE_OPERATION21_CODE_OPERATION20_CODE_OPERATION81_CODE_OPERATION80_CODE_OPERATION88_CODE_OPERATION41_CODE_OPERATION_CB, Me.GroupFooter, Me.GroupFooterCODE_OPERATION23_CODE_OPERATION63_CODE_OPERATION83_CODE_ENREGISTREMENT39, Me.GroupFooterCODE_OPERATION41_CODE_ENREGISTREMENT39, Me.PageHeader, Me.PageFooter, Me.GroupHeaderCODE_OPERATION41, Me.GroupHeaderCODE_OPERATION83, Me.GroupHeaderCODE_OPERATION63, Me.GroupHeaderCODE_OPERATION23, Me.GroupHeaderCODE_OPERATION20, Me.GroupHeaderCODE_OPERATION21, Me.GroupHeaderCODE_OPERATION88, Me.GroupHeaderCODE_OPERATION80, Me.GroupHeaderCODE_OPERATION81strblnInfosComplTrue, Me.GroupHeaderCODE_OPERATION81strblnInfosComplFalse, Me.GroupHeaderCODE_OPERATION81, Me.GroupHeaderCODE_OPERATION, Me.DetailReportCODE_ENREGISTREMENT31_RAPPORT_CONFORMITE, Me.DetailReportCODE_OPERATION60_CODE_ENREGISTREMENT34, Me.DetailReportCODE_OPERATION61_CODE_ENREGISTREMENT34, Me.DetailReportCODE_OPERATION61_CODE_ENREGISTREMENT34_strblnEquivalentTrue_ECR_MONNAIE_EUR, Me.DetailReportCODE_OPERATION81_CODE_ENREGISTREMENT34_blnInfosComplFalse, Me.DetailReportCODE_OPERATION81_CODE_ENREGISTREMENT34_blnInfosComplTrue, Me.DetailReportCODE_OPERATION80_CODE_ENREGISTREMENT34, Me.DetailReportCODE_OPERATION88_CODE_ENREGISTREMENT34, Me.DetailReportCODE_OPERATION88_CODE_ENREGISTREMENT34_blnEquivalentTrue_ECR_MONNAIE_EUR, Me.DetailReportCODE_OPERATION21_CODE_ENREGISTREMENT34, Me.DetailReportCODE_OPERATION20_CODE_ENREGISTREMENT34_CODE_OPERATION77_CODE_ENREGISTREMENT34, Me.DetailReportCODE_OPERATION23_CODE_OPERATION63_CODE_OPERATION83_CODE_ENREGISTREMENT34, Me.DetailReportCODE_OPERATION41_CODE_ENREGISTREMENT34, Me.DetailReportCODE_OPERATION_CB_CODE_ENREGISTREMENT33, Me.DetailReportCODE_OPERATION60_CODE_OPERATION61_CODE_OPERATION20_CODE_OPERATION81_CODE_OPERATION80_CODE_OPERATION88_CODE_OPERATION21_CODE_OPERATION23_CODE_OPERATION63_CODE_OPERATION83_CODE_OPERATION41_CODE_ENREGISTREMENT34, Me.DetailReportCODE_OPERATION60_CODE_OPERATION81_CODE_OPERATION80_CODE_OPERATION21_CODE_ENREGISTREMENT34_blnEquivalentTrue_ECR_MONNAIE_EUR, Me.DetailReportCODE_OPERATION61_CODE_ENREGISTREMENT34_blnEquivalentTrue_ECR_MONNAIE_EUR, Me.DetailReportCODE_OPERATION88_CODE_ENREGISTREMENT34_blnEquivalentTrue_ECR_MONNAIE_EUR_, Me.DetailReport18, Me.DetailReport19, Me.DetailReport20, Me.GroupFooterCODE_OPERATION60_CODE_OPERATION23_CODE_OPERATION63_CODE_OPERATION83_CODE_OPERATION41, Me.GroupFooterCODE_ENREGISTREMENT36, Me.GroupFooterCODE_OPERATIONCB_CODE_ENREGISTREMENT35, Me.GroupFooter6})
        Me.Margins = New System.Drawing.Printing.Margins(80, 80, 80, 40)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Version = "9.2"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

#End Region

End Class
