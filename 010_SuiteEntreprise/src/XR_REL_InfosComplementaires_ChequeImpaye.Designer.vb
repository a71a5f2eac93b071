<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class XR_REL_InfosComplementaires_ChequeImpaye
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Visual Studio Report Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Report Designer
    'It can be modified using the Visual Studio Report Designer.
    'Do not modify it using the code editor.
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
        Me.PH_DATE_REJET_PRELEVEMENT = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabelEmetteur = New DevExpress.XtraReports.UI.XRLabel
        Me.PH_EMETTEUR = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabelDomiciliationBancaire = New DevExpress.XtraReports.UI.XRLabel
        Me.PH_DOMICILIATION_BANCAIRE = New DevExpress.XtraReports.UI.XRLabel
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
        Me.Text26 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLine2 = New DevExpress.XtraReports.UI.XRLine
        Me.GroupHeader1 = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.XRLabelDateOperation = New DevExpress.XtraReports.UI.XRLabel
        Me.XRLabelNumCheque = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabelReference = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabelMontantOrigine = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLine4 = New DevExpress.XtraReports.UI.XRLine
        Me.XrLabelMontantRejet = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabelRIB = New DevExpress.XtraReports.UI.XRLabel
        Me.Box3 = New DevExpress.XtraReports.UI.XRControl
        Me.RECAP_DATE_PRESENTATION = New DevExpress.XtraReports.UI.XRLabel
        Me.RECAP_LBL1 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabelDatePresentation = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabelRECAP_TOTAL = New DevExpress.XtraReports.UI.XRLabel
        Me.RECAP_MONTANT_TOTAL = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLine1 = New DevExpress.XtraReports.UI.XRLine
        Me.RECAP_CADRE = New DevExpress.XtraReports.UI.XRControl
        Me.DetailReport = New DevExpress.XtraReports.UI.DetailReportBand
        Me.Detail1 = New DevExpress.XtraReports.UI.DetailBand
        Me.DT_MONTANT_ORIGINE = New DevExpress.XtraReports.UI.XRLabel
        Me.DT_MONTANT_REJET = New DevExpress.XtraReports.UI.XRLabel
        Me.DT_NUM_CHEQUE = New DevExpress.XtraReports.UI.XRLabel
        Me.DT_DATE_OPERATION = New DevExpress.XtraReports.UI.XRLabel
        Me.DT_RIB = New DevExpress.XtraReports.UI.XRLabel
        Me.DT_REFERENCE = New DevExpress.XtraReports.UI.XRLabel
        Me.XrCrossBandLine1 = New DevExpress.XtraReports.UI.XRCrossBandLine
        Me.Detail4 = New DevExpress.XtraReports.UI.DetailBand
        Me.XrCrossBandLine2 = New DevExpress.XtraReports.UI.XRCrossBandLine
        Me.XrPageBreak1 = New DevExpress.XtraReports.UI.XRPageBreak
        Me.DetailReport3 = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailReport1 = New DevExpress.XtraReports.UI.DetailReportBand
        Me.Detail2 = New DevExpress.XtraReports.UI.DetailBand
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
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrPageInfo1, Me.lblDate, Me.Text16, Me.Box2, Me.XrLabel1, Me.PH_NOM_FICHIER, Me.PH_DATE_RECEPTION, Me.XrLabel13, Me.PH_DATE_REJET_PRELEVEMENT, Me.XrLabelEmetteur, Me.PH_EMETTEUR, Me.XrLabelDomiciliationBancaire, Me.PH_DOMICILIATION_BANCAIRE})
        Me.PageHeader.Height = 215
        Me.PageHeader.Name = "PageHeader"
        Me.PageHeader.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.PageHeader.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrPageInfo1
        '
        Me.XrPageInfo1.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.XrPageInfo1.Format = "{0}/{1}"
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
        Me.Text16.Text = "Chèques impayés"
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
        Me.PH_NOM_FICHIER.Size = New System.Drawing.Size(446, 17)
        Me.PH_NOM_FICHIER.StylePriority.UseFont = False
        Me.PH_NOM_FICHIER.Text = "NOM_FICHIER"
        '
        'PH_DATE_RECEPTION
        '
        Me.PH_DATE_RECEPTION.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PH_DATE_RECEPTION.Location = New System.Drawing.Point(150, 83)
        Me.PH_DATE_RECEPTION.Name = "PH_DATE_RECEPTION"
        Me.PH_DATE_RECEPTION.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.PH_DATE_RECEPTION.Size = New System.Drawing.Size(447, 17)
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
        'PH_DATE_REJET_PRELEVEMENT
        '
        Me.PH_DATE_REJET_PRELEVEMENT.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PH_DATE_REJET_PRELEVEMENT.Location = New System.Drawing.Point(0, 125)
        Me.PH_DATE_REJET_PRELEVEMENT.Name = "PH_DATE_REJET_PRELEVEMENT"
        Me.PH_DATE_REJET_PRELEVEMENT.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.PH_DATE_REJET_PRELEVEMENT.Size = New System.Drawing.Size(323, 17)
        Me.PH_DATE_REJET_PRELEVEMENT.StylePriority.UseFont = False
        Me.PH_DATE_REJET_PRELEVEMENT.Text = "PH_DATE_REJET_PRELEVEMENT"
        '
        'XrLabelEmetteur
        '
        Me.XrLabelEmetteur.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabelEmetteur.Location = New System.Drawing.Point(0, 150)
        Me.XrLabelEmetteur.Name = "XrLabelEmetteur"
        Me.XrLabelEmetteur.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabelEmetteur.Size = New System.Drawing.Size(92, 17)
        Me.XrLabelEmetteur.StylePriority.UseFont = False
        Me.XrLabelEmetteur.Text = "Émetteur :"
        '
        'PH_EMETTEUR
        '
        Me.PH_EMETTEUR.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PH_EMETTEUR.Location = New System.Drawing.Point(150, 150)
        Me.PH_EMETTEUR.Name = "PH_EMETTEUR"
        Me.PH_EMETTEUR.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.PH_EMETTEUR.Size = New System.Drawing.Size(507, 17)
        Me.PH_EMETTEUR.StylePriority.UseFont = False
        Me.PH_EMETTEUR.Text = "ÉMETTEUR"
        '
        'XrLabelDomiciliationBancaire
        '
        Me.XrLabelDomiciliationBancaire.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XrLabelDomiciliationBancaire.Location = New System.Drawing.Point(0, 175)
        Me.XrLabelDomiciliationBancaire.Name = "XrLabelDomiciliationBancaire"
        Me.XrLabelDomiciliationBancaire.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabelDomiciliationBancaire.Size = New System.Drawing.Size(131, 17)
        Me.XrLabelDomiciliationBancaire.StylePriority.UseFont = False
        Me.XrLabelDomiciliationBancaire.Text = "Domiciliation Bancaire :"
        '
        'PH_DOMICILIATION_BANCAIRE
        '
        Me.PH_DOMICILIATION_BANCAIRE.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PH_DOMICILIATION_BANCAIRE.Location = New System.Drawing.Point(150, 175)
        Me.PH_DOMICILIATION_BANCAIRE.Name = "PH_DOMICILIATION_BANCAIRE"
        Me.PH_DOMICILIATION_BANCAIRE.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.PH_DOMICILIATION_BANCAIRE.Size = New System.Drawing.Size(506, 17)
        Me.PH_DOMICILIATION_BANCAIRE.StylePriority.UseFont = False
        Me.PH_DOMICILIATION_BANCAIRE.Text = "DOMICILIATION_BANCAIRE"
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text26, Me.XrLine2})
        Me.PageFooter.Height = 32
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
        Me.Text26.Location = New System.Drawing.Point(0, 8)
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
        Me.XrLine2.Size = New System.Drawing.Size(666, 2)
        '
        'GroupHeader1
        '
        Me.GroupHeader1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XRLabelDateOperation, Me.XRLabelNumCheque, Me.XrLabelReference, Me.XrLabelMontantOrigine, Me.XrLine4, Me.XrLabelMontantRejet, Me.XrLabelRIB, Me.Box3})
        Me.GroupHeader1.Height = 46
        Me.GroupHeader1.Name = "GroupHeader1"
        Me.GroupHeader1.RepeatEveryPage = True
        '
        'XRLabelDateOperation
        '
        Me.XRLabelDateOperation.BackColor = System.Drawing.Color.Transparent
        Me.XRLabelDateOperation.BorderColor = System.Drawing.Color.Black
        Me.XRLabelDateOperation.CanGrow = False
        Me.XRLabelDateOperation.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.XRLabelDateOperation.ForeColor = System.Drawing.Color.Black
        Me.XRLabelDateOperation.Location = New System.Drawing.Point(380, 7)
        Me.XRLabelDateOperation.Name = "XRLabelDateOperation"
        Me.XRLabelDateOperation.Size = New System.Drawing.Size(61, 10)
        Me.XRLabelDateOperation.StylePriority.UseBackColor = False
        Me.XRLabelDateOperation.StylePriority.UseFont = False
        Me.XRLabelDateOperation.StylePriority.UseTextAlignment = False
        Me.XRLabelDateOperation.Text = "Date d'opération"
        Me.XRLabelDateOperation.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XRLabelNumCheque
        '
        Me.XRLabelNumCheque.BackColor = System.Drawing.Color.Transparent
        Me.XRLabelNumCheque.BorderColor = System.Drawing.Color.Black
        Me.XRLabelNumCheque.CanGrow = False
        Me.XRLabelNumCheque.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.XRLabelNumCheque.ForeColor = System.Drawing.Color.Black
        Me.XRLabelNumCheque.Location = New System.Drawing.Point(9, 7)
        Me.XRLabelNumCheque.Name = "XRLabelNumCheque"
        Me.XRLabelNumCheque.Size = New System.Drawing.Size(51, 10)
        Me.XRLabelNumCheque.StylePriority.UseBackColor = False
        Me.XRLabelNumCheque.StylePriority.UseFont = False
        Me.XRLabelNumCheque.StylePriority.UseTextAlignment = False
        Me.XRLabelNumCheque.Text = "N° chèque"
        Me.XRLabelNumCheque.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLabelReference
        '
        Me.XrLabelReference.BackColor = System.Drawing.Color.Transparent
        Me.XrLabelReference.BorderColor = System.Drawing.Color.Black
        Me.XrLabelReference.CanGrow = False
        Me.XrLabelReference.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.XrLabelReference.ForeColor = System.Drawing.Color.Black
        Me.XrLabelReference.Location = New System.Drawing.Point(200, 7)
        Me.XrLabelReference.Name = "XrLabelReference"
        Me.XrLabelReference.Size = New System.Drawing.Size(142, 10)
        Me.XrLabelReference.StylePriority.UseBackColor = False
        Me.XrLabelReference.StylePriority.UseFont = False
        Me.XrLabelReference.StylePriority.UseTextAlignment = False
        Me.XrLabelReference.Text = "Réf. opération - Réf. remise"
        Me.XrLabelReference.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLabelMontantOrigine
        '
        Me.XrLabelMontantOrigine.BackColor = System.Drawing.Color.Transparent
        Me.XrLabelMontantOrigine.BorderColor = System.Drawing.Color.Black
        Me.XrLabelMontantOrigine.CanGrow = False
        Me.XrLabelMontantOrigine.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.XrLabelMontantOrigine.ForeColor = System.Drawing.Color.Black
        Me.XrLabelMontantOrigine.Location = New System.Drawing.Point(451, 7)
        Me.XrLabelMontantOrigine.Name = "XrLabelMontantOrigine"
        Me.XrLabelMontantOrigine.Size = New System.Drawing.Size(93, 10)
        Me.XrLabelMontantOrigine.StylePriority.UseBackColor = False
        Me.XrLabelMontantOrigine.StylePriority.UseFont = False
        Me.XrLabelMontantOrigine.StylePriority.UseTextAlignment = False
        Me.XrLabelMontantOrigine.Text = "Montant d'origine"
        Me.XrLabelMontantOrigine.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'XrLine4
        '
        Me.XrLine4.Location = New System.Drawing.Point(2, 30)
        Me.XrLine4.Name = "XrLine4"
        Me.XrLine4.Size = New System.Drawing.Size(666, 2)
        '
        'XrLabelMontantRejet
        '
        Me.XrLabelMontantRejet.BackColor = System.Drawing.Color.Transparent
        Me.XrLabelMontantRejet.BorderColor = System.Drawing.Color.Black
        Me.XrLabelMontantRejet.CanGrow = False
        Me.XrLabelMontantRejet.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.XrLabelMontantRejet.ForeColor = System.Drawing.Color.Black
        Me.XrLabelMontantRejet.Location = New System.Drawing.Point(550, 7)
        Me.XrLabelMontantRejet.Name = "XrLabelMontantRejet"
        Me.XrLabelMontantRejet.Size = New System.Drawing.Size(111, 10)
        Me.XrLabelMontantRejet.StylePriority.UseBackColor = False
        Me.XrLabelMontantRejet.StylePriority.UseFont = False
        Me.XrLabelMontantRejet.StylePriority.UseTextAlignment = False
        Me.XrLabelMontantRejet.Text = "Montant du rejet"
        Me.XrLabelMontantRejet.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'XrLabelRIB
        '
        Me.XrLabelRIB.BackColor = System.Drawing.Color.Transparent
        Me.XrLabelRIB.BorderColor = System.Drawing.Color.Black
        Me.XrLabelRIB.CanGrow = False
        Me.XrLabelRIB.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.XrLabelRIB.ForeColor = System.Drawing.Color.Black
        Me.XrLabelRIB.Location = New System.Drawing.Point(76, 7)
        Me.XrLabelRIB.Name = "XrLabelRIB"
        Me.XrLabelRIB.Size = New System.Drawing.Size(110, 10)
        Me.XrLabelRIB.StylePriority.UseBackColor = False
        Me.XrLabelRIB.StylePriority.UseFont = False
        Me.XrLabelRIB.StylePriority.UseTextAlignment = False
        Me.XrLabelRIB.Text = "RIB du compte à débiter"
        Me.XrLabelRIB.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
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
        Me.Box3.Size = New System.Drawing.Size(667, 25)
        Me.Box3.StylePriority.UseBackColor = False
        Me.Box3.StylePriority.UseTextAlignment = False
        Me.Box3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'RECAP_DATE_PRESENTATION
        '
        Me.RECAP_DATE_PRESENTATION.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.RECAP_DATE_PRESENTATION.Location = New System.Drawing.Point(295, 50)
        Me.RECAP_DATE_PRESENTATION.Name = "RECAP_DATE_PRESENTATION"
        Me.RECAP_DATE_PRESENTATION.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.RECAP_DATE_PRESENTATION.Size = New System.Drawing.Size(334, 19)
        Me.RECAP_DATE_PRESENTATION.StylePriority.UseFont = False
        Me.RECAP_DATE_PRESENTATION.Text = "RECAP_DATE_PRESENTATION"
        '
        'RECAP_LBL1
        '
        Me.RECAP_LBL1.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RECAP_LBL1.Location = New System.Drawing.Point(31, 28)
        Me.RECAP_LBL1.Name = "RECAP_LBL1"
        Me.RECAP_LBL1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.RECAP_LBL1.Size = New System.Drawing.Size(74, 19)
        Me.RECAP_LBL1.StylePriority.UseFont = False
        Me.RECAP_LBL1.Text = "Récapitulatif "
        '
        'XrLabelDatePresentation
        '
        Me.XrLabelDatePresentation.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.XrLabelDatePresentation.Location = New System.Drawing.Point(140, 49)
        Me.XrLabelDatePresentation.Name = "XrLabelDatePresentation"
        Me.XrLabelDatePresentation.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabelDatePresentation.Size = New System.Drawing.Size(138, 19)
        Me.XrLabelDatePresentation.StylePriority.UseFont = False
        Me.XrLabelDatePresentation.Text = "Date de présentation :"
        '
        'XrLabelRECAP_TOTAL
        '
        Me.XrLabelRECAP_TOTAL.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.XrLabelRECAP_TOTAL.Location = New System.Drawing.Point(140, 27)
        Me.XrLabelRECAP_TOTAL.Name = "XrLabelRECAP_TOTAL"
        Me.XrLabelRECAP_TOTAL.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabelRECAP_TOTAL.Size = New System.Drawing.Size(91, 19)
        Me.XrLabelRECAP_TOTAL.StylePriority.UseFont = False
        Me.XrLabelRECAP_TOTAL.Text = "Montant total :"
        '
        'RECAP_MONTANT_TOTAL
        '
        Me.RECAP_MONTANT_TOTAL.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.RECAP_MONTANT_TOTAL.Location = New System.Drawing.Point(295, 24)
        Me.RECAP_MONTANT_TOTAL.Name = "RECAP_MONTANT_TOTAL"
        Me.RECAP_MONTANT_TOTAL.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.RECAP_MONTANT_TOTAL.Size = New System.Drawing.Size(334, 19)
        Me.RECAP_MONTANT_TOTAL.StylePriority.UseFont = False
        Me.RECAP_MONTANT_TOTAL.Text = "RECAP_MONTANT_TOTAL"
        '
        'XrLine1
        '
        Me.XrLine1.Location = New System.Drawing.Point(2, 3)
        Me.XrLine1.Name = "XrLine1"
        Me.XrLine1.Size = New System.Drawing.Size(666, 2)
        '
        'RECAP_CADRE
        '
        Me.RECAP_CADRE.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RECAP_CADRE.BorderColor = System.Drawing.Color.Black
        Me.RECAP_CADRE.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.RECAP_CADRE.Location = New System.Drawing.Point(0, 20)
        Me.RECAP_CADRE.Name = "RECAP_CADRE"
        Me.RECAP_CADRE.Size = New System.Drawing.Size(667, 53)
        Me.RECAP_CADRE.StylePriority.UseBackColor = False
        Me.RECAP_CADRE.StylePriority.UseTextAlignment = False
        Me.RECAP_CADRE.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'DetailReport
        '
        Me.DetailReport.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail1})
        Me.DetailReport.Level = 0
        Me.DetailReport.Name = "DetailReport"
        '
        'Detail1
        '
        Me.Detail1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.DT_MONTANT_ORIGINE, Me.DT_MONTANT_REJET, Me.DT_NUM_CHEQUE, Me.DT_DATE_OPERATION, Me.DT_RIB, Me.DT_REFERENCE})
        Me.Detail1.Height = 24
        Me.Detail1.KeepTogether = True
        Me.Detail1.Name = "Detail1"
        Me.Detail1.Visible = False
        '
        'DT_MONTANT_ORIGINE
        '
        Me.DT_MONTANT_ORIGINE.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.DT_MONTANT_ORIGINE.Location = New System.Drawing.Point(451, 0)
        Me.DT_MONTANT_ORIGINE.Name = "DT_MONTANT_ORIGINE"
        Me.DT_MONTANT_ORIGINE.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DT_MONTANT_ORIGINE.Size = New System.Drawing.Size(93, 10)
        Me.DT_MONTANT_ORIGINE.StylePriority.UseFont = False
        Me.DT_MONTANT_ORIGINE.StylePriority.UseTextAlignment = False
        Me.DT_MONTANT_ORIGINE.Text = "DT_MONTANT_ORIGINE"
        Me.DT_MONTANT_ORIGINE.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'DT_MONTANT_REJET
        '
        Me.DT_MONTANT_REJET.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.DT_MONTANT_REJET.Location = New System.Drawing.Point(550, 0)
        Me.DT_MONTANT_REJET.Name = "DT_MONTANT_REJET"
        Me.DT_MONTANT_REJET.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DT_MONTANT_REJET.Size = New System.Drawing.Size(111, 10)
        Me.DT_MONTANT_REJET.StylePriority.UseFont = False
        Me.DT_MONTANT_REJET.StylePriority.UseTextAlignment = False
        Me.DT_MONTANT_REJET.Text = "DT_MONTANT_REJET"
        Me.DT_MONTANT_REJET.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'DT_NUM_CHEQUE
        '
        Me.DT_NUM_CHEQUE.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.DT_NUM_CHEQUE.Location = New System.Drawing.Point(9, 0)
        Me.DT_NUM_CHEQUE.Name = "DT_NUM_CHEQUE"
        Me.DT_NUM_CHEQUE.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DT_NUM_CHEQUE.Size = New System.Drawing.Size(58, 10)
        Me.DT_NUM_CHEQUE.StylePriority.UseFont = False
        Me.DT_NUM_CHEQUE.Text = "DT_NUM_CHEQUE"
        '
        'DT_DATE_OPERATION
        '
        Me.DT_DATE_OPERATION.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.DT_DATE_OPERATION.Location = New System.Drawing.Point(380, 0)
        Me.DT_DATE_OPERATION.Name = "DT_DATE_OPERATION"
        Me.DT_DATE_OPERATION.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DT_DATE_OPERATION.Size = New System.Drawing.Size(61, 10)
        Me.DT_DATE_OPERATION.StylePriority.UseFont = False
        Me.DT_DATE_OPERATION.Text = "DT_DATE_OPERATION"
        '
        'DT_RIB
        '
        Me.DT_RIB.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.DT_RIB.Location = New System.Drawing.Point(76, 1)
        Me.DT_RIB.Name = "DT_RIB"
        Me.DT_RIB.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DT_RIB.Size = New System.Drawing.Size(110, 10)
        Me.DT_RIB.StylePriority.UseFont = False
        Me.DT_RIB.Text = "DT_RIB"
        '
        'DT_REFERENCE
        '
        Me.DT_REFERENCE.Font = New System.Drawing.Font("Arial", 6.0!)
        Me.DT_REFERENCE.Location = New System.Drawing.Point(200, 0)
        Me.DT_REFERENCE.Name = "DT_REFERENCE"
        Me.DT_REFERENCE.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.DT_REFERENCE.Size = New System.Drawing.Size(172, 10)
        Me.DT_REFERENCE.StylePriority.UseFont = False
        Me.DT_REFERENCE.Text = "DT_REFERENCE"
        '
        'XrCrossBandLine1
        '
        Me.XrCrossBandLine1.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandLine1.EndBand = Me.Detail4
        Me.XrCrossBandLine1.EndPoint = New System.Drawing.Point(667, 2)
        Me.XrCrossBandLine1.Name = "XrCrossBandLine1"
        Me.XrCrossBandLine1.StartBand = Me.GroupHeader1
        Me.XrCrossBandLine1.StartPoint = New System.Drawing.Point(667, 31)
        Me.XrCrossBandLine1.Width = 1
        '
        'Detail4
        '
        Me.Detail4.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.RECAP_DATE_PRESENTATION, Me.RECAP_MONTANT_TOTAL, Me.XrLine1, Me.XrLabelDatePresentation, Me.XrLabelRECAP_TOTAL, Me.RECAP_LBL1, Me.RECAP_CADRE})
        Me.Detail4.Height = 80
        Me.Detail4.Name = "Detail4"
        '
        'XrCrossBandLine2
        '
        Me.XrCrossBandLine2.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandLine2.EndBand = Me.Detail4
        Me.XrCrossBandLine2.EndPoint = New System.Drawing.Point(1, 2)
        Me.XrCrossBandLine2.Name = "XrCrossBandLine2"
        Me.XrCrossBandLine2.StartBand = Me.GroupHeader1
        Me.XrCrossBandLine2.StartPoint = New System.Drawing.Point(1, 31)
        Me.XrCrossBandLine2.Width = 1
        '
        'XrPageBreak1
        '
        Me.XrPageBreak1.Location = New System.Drawing.Point(0, 0)
        Me.XrPageBreak1.Name = "XrPageBreak1"
        '
        'DetailReport3
        '
        Me.DetailReport3.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail4})
        Me.DetailReport3.Level = 1
        Me.DetailReport3.Name = "DetailReport3"
        '
        'DetailReport1
        '
        Me.DetailReport1.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail2})
        Me.DetailReport1.Level = 2
        Me.DetailReport1.Name = "DetailReport1"
        '
        'Detail2
        '
        Me.Detail2.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrPageBreak1})
        Me.Detail2.Height = 2
        Me.Detail2.Name = "Detail2"
        '
        'XR_REL_InfosComplementaires_ChequeImpaye
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.PageHeader, Me.PageFooter, Me.GroupHeader1, Me.DetailReport, Me.DetailReport3, Me.DetailReport1})
        Me.CrossBandControls.AddRange(New DevExpress.XtraReports.UI.XRCrossBandControl() {Me.XrCrossBandLine1, Me.XrCrossBandLine2})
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
    Friend WithEvents XRLabelDateOperation As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XRLabelNumCheque As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text26 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PH_DATE_REJET_PRELEVEMENT As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabelEmetteur As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PH_EMETTEUR As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabelDomiciliationBancaire As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PH_DOMICILIATION_BANCAIRE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabelReference As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabelMontantOrigine As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLine4 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents XrLine1 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents DetailReport As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Detail1 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents XrCrossBandLine1 As DevExpress.XtraReports.UI.XRCrossBandLine
    Friend WithEvents XrCrossBandLine2 As DevExpress.XtraReports.UI.XRCrossBandLine
    Friend WithEvents DT_DATE_OPERATION As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DT_MONTANT_ORIGINE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DT_MONTANT_REJET As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DT_NUM_CHEQUE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents RECAP_LBL1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabelDatePresentation As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabelRECAP_TOTAL As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents RECAP_DATE_PRESENTATION As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents RECAP_MONTANT_TOTAL As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents RECAP_CADRE As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents XrLabelMontantRejet As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DT_RIB As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DT_REFERENCE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrPageBreak1 As DevExpress.XtraReports.UI.XRPageBreak
    Friend WithEvents DetailReport3 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Detail4 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents XrLine2 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents DetailReport1 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Detail2 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents XrLabelRIB As DevExpress.XtraReports.UI.XRLabel
End Class
