Imports System
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Windows.Forms
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrinting

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class XR_SDD_GroupeDestinataireListe
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur de  Report
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur de  Report
    'Elle peut être modifiée à l'aide du Concepteur de  Report.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand
        Me.Text16 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblNomSoc = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSelRepere = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo
        Me.Box4 = New DevExpress.XtraReports.UI.XRControl
        Me.lblTri = New DevExpress.XtraReports.UI.XRLabel
        Me.Text22 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text28 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text1 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text17 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text18 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text19 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text20 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text2 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text27 = New DevExpress.XtraReports.UI.XRLabel
        Me.Box3 = New DevExpress.XtraReports.UI.XRControl
        Me.lblDESTCode1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDESTRs1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDESTCodePays1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDodAgence1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBqeNom1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDodIban2_1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDESTMontant1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDESTRefId1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDESTRi1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDodIban2_2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDodAgence2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBqeNom2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDESTRi2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDESTMontant2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDESTRefId2 = New DevExpress.XtraReports.UI.XRLabel
        Me.ReportFooter = New DevExpress.XtraReports.UI.ReportFooterBand
        Me.lblTotalVir = New DevExpress.XtraReports.UI.XRLabel
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
        Me.Text26 = New DevExpress.XtraReports.UI.XRLabel
        Me.DetailReport1 = New DevExpress.XtraReports.UI.DetailReportBand
        Me.Detail1 = New DevExpress.XtraReports.UI.DetailBand
        Me.DetailReport2 = New DevExpress.XtraReports.UI.DetailReportBand
        Me.Detail2 = New DevExpress.XtraReports.UI.DetailBand
        Me.GroupFooter = New DevExpress.XtraReports.UI.GroupFooterBand
        Me.GroupHeader = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.GroupHeaderSelection = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.lblSelectionBanque = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSelectionCodeDEST = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSelectionRaisonSociale = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel3 = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeaderTri = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.XrCrossBandBox1 = New DevExpress.XtraReports.UI.XRCrossBandBox
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Height = 0
        Me.Detail.Name = "Detail"
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text16, Me.lblNomSoc, Me.lblSelRepere, Me.lblDate, Me.XrPageInfo1, Me.Box4})
        Me.PageHeader.Height = 110
        Me.PageHeader.Name = "PageHeader"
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
        Me.Text16.Text = "Liste des destinataires de prélèvement SEPA"
        Me.Text16.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblNomSoc
        '
        Me.lblNomSoc.BackColor = System.Drawing.Color.Transparent
        Me.lblNomSoc.BorderColor = System.Drawing.Color.Black
        Me.lblNomSoc.CanGrow = False
        Me.lblNomSoc.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblNomSoc.ForeColor = System.Drawing.Color.Black
        Me.lblNomSoc.Location = New System.Drawing.Point(0, 50)
        Me.lblNomSoc.Name = "lblNomSoc"
        Me.lblNomSoc.Size = New System.Drawing.Size(667, 25)
        Me.lblNomSoc.StylePriority.UseBackColor = False
        Me.lblNomSoc.StylePriority.UseTextAlignment = False
        Me.lblNomSoc.Text = "NomSoc"
        Me.lblNomSoc.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblSelRepere
        '
        Me.lblSelRepere.BackColor = System.Drawing.Color.Transparent
        Me.lblSelRepere.BorderColor = System.Drawing.Color.Black
        Me.lblSelRepere.CanGrow = False
        Me.lblSelRepere.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblSelRepere.ForeColor = System.Drawing.Color.Black
        Me.lblSelRepere.Location = New System.Drawing.Point(0, 75)
        Me.lblSelRepere.Name = "lblSelRepere"
        Me.lblSelRepere.Size = New System.Drawing.Size(667, 25)
        Me.lblSelRepere.StylePriority.UseBackColor = False
        Me.lblSelRepere.StylePriority.UseTextAlignment = False
        Me.lblSelRepere.Text = "SelRepere"
        Me.lblSelRepere.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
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
        'Box4
        '
        Me.Box4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Box4.BorderColor = System.Drawing.Color.Black
        Me.Box4.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.Box4.Location = New System.Drawing.Point(0, 25)
        Me.Box4.Name = "Box4"
        Me.Box4.Size = New System.Drawing.Size(667, 75)
        Me.Box4.StylePriority.UseBackColor = False
        Me.Box4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblTri
        '
        Me.lblTri.BackColor = System.Drawing.Color.Transparent
        Me.lblTri.BorderColor = System.Drawing.Color.Black
        Me.lblTri.CanGrow = False
        Me.lblTri.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblTri.ForeColor = System.Drawing.Color.Black
        Me.lblTri.Location = New System.Drawing.Point(0, 0)
        Me.lblTri.Name = "lblTri"
        Me.lblTri.Size = New System.Drawing.Size(666, 13)
        Me.lblTri.StylePriority.UseBackColor = False
        Me.lblTri.StylePriority.UseTextAlignment = False
        Me.lblTri.Text = "Tri"
        Me.lblTri.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text22
        '
        Me.Text22.BackColor = System.Drawing.Color.Transparent
        Me.Text22.BorderColor = System.Drawing.Color.Black
        Me.Text22.CanGrow = False
        Me.Text22.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text22.ForeColor = System.Drawing.Color.Black
        Me.Text22.Location = New System.Drawing.Point(258, 21)
        Me.Text22.Name = "Text22"
        Me.Text22.Size = New System.Drawing.Size(200, 13)
        Me.Text22.StylePriority.UseBackColor = False
        Me.Text22.Text = "Banque"
        Me.Text22.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text28
        '
        Me.Text28.BackColor = System.Drawing.Color.Transparent
        Me.Text28.BorderColor = System.Drawing.Color.Black
        Me.Text28.CanGrow = False
        Me.Text28.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.Text28.ForeColor = System.Drawing.Color.Black
        Me.Text28.Location = New System.Drawing.Point(592, 8)
        Me.Text28.Name = "Text28"
        Me.Text28.Size = New System.Drawing.Size(73, 13)
        Me.Text28.StylePriority.UseBackColor = False
        Me.Text28.StylePriority.UseTextAlignment = False
        Me.Text28.Text = "Montant (EUR)"
        Me.Text28.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'Text1
        '
        Me.Text1.BackColor = System.Drawing.Color.Transparent
        Me.Text1.BorderColor = System.Drawing.Color.Black
        Me.Text1.CanGrow = False
        Me.Text1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text1.ForeColor = System.Drawing.Color.Black
        Me.Text1.Location = New System.Drawing.Point(8, 8)
        Me.Text1.Name = "Text1"
        Me.Text1.Size = New System.Drawing.Size(108, 39)
        Me.Text1.StylePriority.UseBackColor = False
        Me.Text1.Text = "Code bénéficiaire"
        Me.Text1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text17
        '
        Me.Text17.BackColor = System.Drawing.Color.Transparent
        Me.Text17.BorderColor = System.Drawing.Color.Black
        Me.Text17.CanGrow = False
        Me.Text17.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text17.ForeColor = System.Drawing.Color.Black
        Me.Text17.Location = New System.Drawing.Point(117, 8)
        Me.Text17.Name = "Text17"
        Me.Text17.Size = New System.Drawing.Size(117, 39)
        Me.Text17.StylePriority.UseBackColor = False
        Me.Text17.Text = "Raison sociale"
        Me.Text17.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text18
        '
        Me.Text18.BackColor = System.Drawing.Color.Transparent
        Me.Text18.BorderColor = System.Drawing.Color.Black
        Me.Text18.CanGrow = False
        Me.Text18.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text18.ForeColor = System.Drawing.Color.Black
        Me.Text18.Location = New System.Drawing.Point(233, 8)
        Me.Text18.Name = "Text18"
        Me.Text18.Size = New System.Drawing.Size(25, 39)
        Me.Text18.StylePriority.UseBackColor = False
        Me.Text18.Text = "Pays"
        Me.Text18.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text19
        '
        Me.Text19.BackColor = System.Drawing.Color.Transparent
        Me.Text19.BorderColor = System.Drawing.Color.Black
        Me.Text19.CanGrow = False
        Me.Text19.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text19.ForeColor = System.Drawing.Color.Black
        Me.Text19.Location = New System.Drawing.Point(258, 8)
        Me.Text19.Name = "Text19"
        Me.Text19.Size = New System.Drawing.Size(200, 13)
        Me.Text19.StylePriority.UseBackColor = False
        Me.Text19.Text = "Domiciliation"
        Me.Text19.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text20
        '
        Me.Text20.BackColor = System.Drawing.Color.Transparent
        Me.Text20.BorderColor = System.Drawing.Color.Black
        Me.Text20.CanGrow = False
        Me.Text20.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text20.ForeColor = System.Drawing.Color.Black
        Me.Text20.Location = New System.Drawing.Point(258, 34)
        Me.Text20.Name = "Text20"
        Me.Text20.Size = New System.Drawing.Size(200, 13)
        Me.Text20.StylePriority.UseBackColor = False
        Me.Text20.Text = "IBAN"
        Me.Text20.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text2
        '
        Me.Text2.BackColor = System.Drawing.Color.Transparent
        Me.Text2.BorderColor = System.Drawing.Color.Black
        Me.Text2.CanGrow = False
        Me.Text2.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.Text2.ForeColor = System.Drawing.Color.Black
        Me.Text2.Location = New System.Drawing.Point(458, 21)
        Me.Text2.Name = "Text2"
        Me.Text2.Size = New System.Drawing.Size(208, 26)
        Me.Text2.StylePriority.UseBackColor = False
        Me.Text2.Text = "Motif"
        Me.Text2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text27
        '
        Me.Text27.BackColor = System.Drawing.Color.Transparent
        Me.Text27.BorderColor = System.Drawing.Color.Black
        Me.Text27.CanGrow = False
        Me.Text27.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.Text27.ForeColor = System.Drawing.Color.Black
        Me.Text27.Location = New System.Drawing.Point(458, 8)
        Me.Text27.Name = "Text27"
        Me.Text27.Size = New System.Drawing.Size(133, 13)
        Me.Text27.StylePriority.UseBackColor = False
        Me.Text27.Text = "Référence"
        Me.Text27.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Box3
        '
        Me.Box3.BackColor = System.Drawing.Color.Transparent
        Me.Box3.BorderColor = System.Drawing.Color.Black
        Me.Box3.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.Box3.Location = New System.Drawing.Point(0, 5)
        Me.Box3.Name = "Box3"
        Me.Box3.Size = New System.Drawing.Size(666, 43)
        Me.Box3.StylePriority.UseBackColor = False
        Me.Box3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDESTCode1
        '
        Me.lblDESTCode1.BackColor = System.Drawing.Color.Transparent
        Me.lblDESTCode1.BorderColor = System.Drawing.Color.Black
        Me.lblDESTCode1.CanGrow = False
        Me.lblDESTCode1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDESTCode1.ForeColor = System.Drawing.Color.Black
        Me.lblDESTCode1.Location = New System.Drawing.Point(8, 8)
        Me.lblDESTCode1.Name = "lblDESTCode1"
        Me.lblDESTCode1.Size = New System.Drawing.Size(108, 39)
        Me.lblDESTCode1.StylePriority.UseBackColor = False
        Me.lblDESTCode1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDESTRs1
        '
        Me.lblDESTRs1.BackColor = System.Drawing.Color.Transparent
        Me.lblDESTRs1.BorderColor = System.Drawing.Color.Black
        Me.lblDESTRs1.CanGrow = False
        Me.lblDESTRs1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDESTRs1.ForeColor = System.Drawing.Color.Black
        Me.lblDESTRs1.Location = New System.Drawing.Point(116, 8)
        Me.lblDESTRs1.Name = "lblDESTRs1"
        Me.lblDESTRs1.Size = New System.Drawing.Size(117, 39)
        Me.lblDESTRs1.StylePriority.UseBackColor = False
        Me.lblDESTRs1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDESTCodePays1
        '
        Me.lblDESTCodePays1.BackColor = System.Drawing.Color.Transparent
        Me.lblDESTCodePays1.BorderColor = System.Drawing.Color.Black
        Me.lblDESTCodePays1.CanGrow = False
        Me.lblDESTCodePays1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDESTCodePays1.ForeColor = System.Drawing.Color.Black
        Me.lblDESTCodePays1.Location = New System.Drawing.Point(233, 8)
        Me.lblDESTCodePays1.Name = "lblDESTCodePays1"
        Me.lblDESTCodePays1.Size = New System.Drawing.Size(25, 39)
        Me.lblDESTCodePays1.StylePriority.UseBackColor = False
        Me.lblDESTCodePays1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDodAgence1
        '
        Me.lblDodAgence1.BackColor = System.Drawing.Color.Transparent
        Me.lblDodAgence1.BorderColor = System.Drawing.Color.Black
        Me.lblDodAgence1.CanGrow = False
        Me.lblDodAgence1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDodAgence1.ForeColor = System.Drawing.Color.Black
        Me.lblDodAgence1.Location = New System.Drawing.Point(258, 8)
        Me.lblDodAgence1.Name = "lblDodAgence1"
        Me.lblDodAgence1.Size = New System.Drawing.Size(200, 13)
        Me.lblDodAgence1.StylePriority.UseBackColor = False
        Me.lblDodAgence1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBqeNom1
        '
        Me.lblBqeNom1.BackColor = System.Drawing.Color.Transparent
        Me.lblBqeNom1.BorderColor = System.Drawing.Color.Black
        Me.lblBqeNom1.CanGrow = False
        Me.lblBqeNom1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblBqeNom1.ForeColor = System.Drawing.Color.Black
        Me.lblBqeNom1.Location = New System.Drawing.Point(258, 21)
        Me.lblBqeNom1.Name = "lblBqeNom1"
        Me.lblBqeNom1.Size = New System.Drawing.Size(200, 13)
        Me.lblBqeNom1.StylePriority.UseBackColor = False
        Me.lblBqeNom1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDodIban2_1
        '
        Me.lblDodIban2_1.BackColor = System.Drawing.Color.Transparent
        Me.lblDodIban2_1.BorderColor = System.Drawing.Color.Black
        Me.lblDodIban2_1.CanGrow = False
        Me.lblDodIban2_1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDodIban2_1.ForeColor = System.Drawing.Color.Black
        Me.lblDodIban2_1.Location = New System.Drawing.Point(258, 34)
        Me.lblDodIban2_1.Name = "lblDodIban2_1"
        Me.lblDodIban2_1.Size = New System.Drawing.Size(200, 13)
        Me.lblDodIban2_1.StylePriority.UseBackColor = False
        Me.lblDodIban2_1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDESTMontant1
        '
        Me.lblDESTMontant1.BackColor = System.Drawing.Color.Transparent
        Me.lblDESTMontant1.BorderColor = System.Drawing.Color.Black
        Me.lblDESTMontant1.CanGrow = False
        Me.lblDESTMontant1.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.lblDESTMontant1.ForeColor = System.Drawing.Color.Black
        Me.lblDESTMontant1.Location = New System.Drawing.Point(592, 8)
        Me.lblDESTMontant1.Name = "lblDESTMontant1"
        Me.lblDESTMontant1.Size = New System.Drawing.Size(73, 13)
        Me.lblDESTMontant1.StylePriority.UseBackColor = False
        Me.lblDESTMontant1.StylePriority.UseTextAlignment = False
        Me.lblDESTMontant1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblDESTRefId1
        '
        Me.lblDESTRefId1.BackColor = System.Drawing.Color.Transparent
        Me.lblDESTRefId1.BorderColor = System.Drawing.Color.Black
        Me.lblDESTRefId1.CanGrow = False
        Me.lblDESTRefId1.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.lblDESTRefId1.ForeColor = System.Drawing.Color.Black
        Me.lblDESTRefId1.Location = New System.Drawing.Point(458, 8)
        Me.lblDESTRefId1.Name = "lblDESTRefId1"
        Me.lblDESTRefId1.Size = New System.Drawing.Size(133, 13)
        Me.lblDESTRefId1.StylePriority.UseBackColor = False
        Me.lblDESTRefId1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDESTRi1
        '
        Me.lblDESTRi1.BackColor = System.Drawing.Color.Transparent
        Me.lblDESTRi1.BorderColor = System.Drawing.Color.Black
        Me.lblDESTRi1.CanGrow = False
        Me.lblDESTRi1.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.lblDESTRi1.ForeColor = System.Drawing.Color.Black
        Me.lblDESTRi1.Location = New System.Drawing.Point(458, 21)
        Me.lblDESTRi1.Name = "lblDESTRi1"
        Me.lblDESTRi1.Size = New System.Drawing.Size(208, 26)
        Me.lblDESTRi1.StylePriority.UseBackColor = False
        Me.lblDESTRi1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDodIban2_2
        '
        Me.lblDodIban2_2.BackColor = System.Drawing.Color.Transparent
        Me.lblDodIban2_2.BorderColor = System.Drawing.Color.Black
        Me.lblDodIban2_2.CanGrow = False
        Me.lblDodIban2_2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDodIban2_2.ForeColor = System.Drawing.Color.Black
        Me.lblDodIban2_2.Location = New System.Drawing.Point(258, 26)
        Me.lblDodIban2_2.Name = "lblDodIban2_2"
        Me.lblDodIban2_2.Size = New System.Drawing.Size(200, 13)
        Me.lblDodIban2_2.StylePriority.UseBackColor = False
        Me.lblDodIban2_2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDodAgence2
        '
        Me.lblDodAgence2.BackColor = System.Drawing.Color.Transparent
        Me.lblDodAgence2.BorderColor = System.Drawing.Color.Black
        Me.lblDodAgence2.CanGrow = False
        Me.lblDodAgence2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDodAgence2.ForeColor = System.Drawing.Color.Black
        Me.lblDodAgence2.Location = New System.Drawing.Point(258, 0)
        Me.lblDodAgence2.Name = "lblDodAgence2"
        Me.lblDodAgence2.Size = New System.Drawing.Size(200, 13)
        Me.lblDodAgence2.StylePriority.UseBackColor = False
        Me.lblDodAgence2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBqeNom2
        '
        Me.lblBqeNom2.BackColor = System.Drawing.Color.Transparent
        Me.lblBqeNom2.BorderColor = System.Drawing.Color.Black
        Me.lblBqeNom2.CanGrow = False
        Me.lblBqeNom2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblBqeNom2.ForeColor = System.Drawing.Color.Black
        Me.lblBqeNom2.Location = New System.Drawing.Point(258, 13)
        Me.lblBqeNom2.Name = "lblBqeNom2"
        Me.lblBqeNom2.Size = New System.Drawing.Size(200, 13)
        Me.lblBqeNom2.StylePriority.UseBackColor = False
        Me.lblBqeNom2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDESTRi2
        '
        Me.lblDESTRi2.BackColor = System.Drawing.Color.Transparent
        Me.lblDESTRi2.BorderColor = System.Drawing.Color.Black
        Me.lblDESTRi2.CanGrow = False
        Me.lblDESTRi2.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.lblDESTRi2.ForeColor = System.Drawing.Color.Black
        Me.lblDESTRi2.Location = New System.Drawing.Point(458, 13)
        Me.lblDESTRi2.Name = "lblDESTRi2"
        Me.lblDESTRi2.Size = New System.Drawing.Size(208, 26)
        Me.lblDESTRi2.StylePriority.UseBackColor = False
        Me.lblDESTRi2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDESTMontant2
        '
        Me.lblDESTMontant2.BackColor = System.Drawing.Color.Transparent
        Me.lblDESTMontant2.BorderColor = System.Drawing.Color.Black
        Me.lblDESTMontant2.CanGrow = False
        Me.lblDESTMontant2.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.lblDESTMontant2.ForeColor = System.Drawing.Color.Black
        Me.lblDESTMontant2.Location = New System.Drawing.Point(592, 0)
        Me.lblDESTMontant2.Name = "lblDESTMontant2"
        Me.lblDESTMontant2.Size = New System.Drawing.Size(73, 13)
        Me.lblDESTMontant2.StylePriority.UseBackColor = False
        Me.lblDESTMontant2.StylePriority.UseTextAlignment = False
        Me.lblDESTMontant2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblDESTRefId2
        '
        Me.lblDESTRefId2.BackColor = System.Drawing.Color.Transparent
        Me.lblDESTRefId2.BorderColor = System.Drawing.Color.Black
        Me.lblDESTRefId2.CanGrow = False
        Me.lblDESTRefId2.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.lblDESTRefId2.ForeColor = System.Drawing.Color.Black
        Me.lblDESTRefId2.Location = New System.Drawing.Point(458, 0)
        Me.lblDESTRefId2.Name = "lblDESTRefId2"
        Me.lblDESTRefId2.Size = New System.Drawing.Size(133, 13)
        Me.lblDESTRefId2.StylePriority.UseBackColor = False
        Me.lblDESTRefId2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'ReportFooter
        '
        Me.ReportFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTotalVir})
        Me.ReportFooter.Height = 25
        Me.ReportFooter.Name = "ReportFooter"
        '
        'lblTotalVir
        '
        Me.lblTotalVir.BackColor = System.Drawing.Color.Transparent
        Me.lblTotalVir.BorderColor = System.Drawing.Color.Black
        Me.lblTotalVir.CanGrow = False
        Me.lblTotalVir.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblTotalVir.ForeColor = System.Drawing.Color.Black
        Me.lblTotalVir.Location = New System.Drawing.Point(0, 8)
        Me.lblTotalVir.Name = "lblTotalVir"
        Me.lblTotalVir.Size = New System.Drawing.Size(667, 17)
        Me.lblTotalVir.StylePriority.UseBackColor = False
        Me.lblTotalVir.StylePriority.UseTextAlignment = False
        Me.lblTotalVir.Text = "Nombre de prélèvements SEPA sélectionnés :"
        Me.lblTotalVir.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text26})
        Me.PageFooter.Height = 32
        Me.PageFooter.Name = "PageFooter"
        '
        'Text26
        '
        Me.Text26.BackColor = System.Drawing.Color.Transparent
        Me.Text26.BorderColor = System.Drawing.Color.Black
        Me.Text26.CanGrow = False
        Me.Text26.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text26.ForeColor = System.Drawing.Color.Black
        Me.Text26.Location = New System.Drawing.Point(0, 17)
        Me.Text26.Name = "Text26"
        Me.Text26.Size = New System.Drawing.Size(666, 15)
        Me.Text26.StylePriority.UseBackColor = False
        Me.Text26.Text = "TURBO Suite Entreprise v2"
        Me.Text26.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'DetailReport1
        '
        Me.DetailReport1.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail1})
        Me.DetailReport1.Level = 0
        Me.DetailReport1.Name = "DetailReport1"
        '
        'Detail1
        '
        Me.Detail1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblDESTRefId1, Me.lblDESTMontant1, Me.lblDodIban2_1, Me.lblBqeNom1, Me.lblDESTRi1, Me.lblDodAgence1, Me.lblDESTCodePays1, Me.lblDESTRs1, Me.lblDESTCode1})
        Me.Detail1.Height = 47
        Me.Detail1.Name = "Detail1"
        '
        'DetailReport2
        '
        Me.DetailReport2.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail2})
        Me.DetailReport2.Level = 1
        Me.DetailReport2.Name = "DetailReport2"
        '
        'Detail2
        '
        Me.Detail2.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblDESTMontant2, Me.lblDESTRi2, Me.lblBqeNom2, Me.lblDodAgence2, Me.lblDodIban2_2, Me.lblDESTRefId2})
        Me.Detail2.Height = 39
        Me.Detail2.Name = "Detail2"
        '
        'GroupFooter
        '
        Me.GroupFooter.Height = 2
        Me.GroupFooter.Name = "GroupFooter"
        Me.GroupFooter.RepeatEveryPage = True
        '
        'GroupHeader
        '
        Me.GroupHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text1, Me.Text27, Me.Text2, Me.Text20, Me.Text19, Me.Text18, Me.Text17, Me.Text28, Me.Text22, Me.Box3})
        Me.GroupHeader.Height = 54
        Me.GroupHeader.Name = "GroupHeader"
        Me.GroupHeader.RepeatEveryPage = True
        '
        'GroupHeaderSelection
        '
        Me.GroupHeaderSelection.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblSelectionBanque, Me.lblSelectionCodeDEST, Me.lblSelectionRaisonSociale, Me.XrLabel3})
        Me.GroupHeaderSelection.Height = 47
        Me.GroupHeaderSelection.Level = 1
        Me.GroupHeaderSelection.Name = "GroupHeaderSelection"
        '
        'lblSelectionBanque
        '
        Me.lblSelectionBanque.BackColor = System.Drawing.Color.Transparent
        Me.lblSelectionBanque.BorderColor = System.Drawing.Color.Black
        Me.lblSelectionBanque.CanGrow = False
        Me.lblSelectionBanque.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblSelectionBanque.ForeColor = System.Drawing.Color.Black
        Me.lblSelectionBanque.Location = New System.Drawing.Point(58, 26)
        Me.lblSelectionBanque.Name = "lblSelectionBanque"
        Me.lblSelectionBanque.Size = New System.Drawing.Size(608, 13)
        Me.lblSelectionBanque.StylePriority.UseBackColor = False
        Me.lblSelectionBanque.StylePriority.UseTextAlignment = False
        Me.lblSelectionBanque.Text = "Banque :"
        Me.lblSelectionBanque.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblSelectionCodeDEST
        '
        Me.lblSelectionCodeDEST.BackColor = System.Drawing.Color.Transparent
        Me.lblSelectionCodeDEST.BorderColor = System.Drawing.Color.Black
        Me.lblSelectionCodeDEST.CanGrow = False
        Me.lblSelectionCodeDEST.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblSelectionCodeDEST.ForeColor = System.Drawing.Color.Black
        Me.lblSelectionCodeDEST.Location = New System.Drawing.Point(58, 0)
        Me.lblSelectionCodeDEST.Name = "lblSelectionCodeDEST"
        Me.lblSelectionCodeDEST.Size = New System.Drawing.Size(608, 13)
        Me.lblSelectionCodeDEST.StylePriority.UseBackColor = False
        Me.lblSelectionCodeDEST.StylePriority.UseTextAlignment = False
        Me.lblSelectionCodeDEST.Text = "Code destinataire :"
        Me.lblSelectionCodeDEST.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblSelectionRaisonSociale
        '
        Me.lblSelectionRaisonSociale.BackColor = System.Drawing.Color.Transparent
        Me.lblSelectionRaisonSociale.BorderColor = System.Drawing.Color.Black
        Me.lblSelectionRaisonSociale.CanGrow = False
        Me.lblSelectionRaisonSociale.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblSelectionRaisonSociale.ForeColor = System.Drawing.Color.Black
        Me.lblSelectionRaisonSociale.Location = New System.Drawing.Point(58, 13)
        Me.lblSelectionRaisonSociale.Name = "lblSelectionRaisonSociale"
        Me.lblSelectionRaisonSociale.Size = New System.Drawing.Size(608, 13)
        Me.lblSelectionRaisonSociale.StylePriority.UseBackColor = False
        Me.lblSelectionRaisonSociale.StylePriority.UseTextAlignment = False
        Me.lblSelectionRaisonSociale.Text = "Raison sociale :"
        Me.lblSelectionRaisonSociale.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel3
        '
        Me.XrLabel3.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel3.BorderColor = System.Drawing.Color.Black
        Me.XrLabel3.CanGrow = False
        Me.XrLabel3.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XrLabel3.ForeColor = System.Drawing.Color.Black
        Me.XrLabel3.Location = New System.Drawing.Point(0, 0)
        Me.XrLabel3.Name = "XrLabel3"
        Me.XrLabel3.Size = New System.Drawing.Size(58, 13)
        Me.XrLabel3.StylePriority.UseBackColor = False
        Me.XrLabel3.StylePriority.UseTextAlignment = False
        Me.XrLabel3.Text = "Sélection :"
        Me.XrLabel3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeaderTri
        '
        Me.GroupHeaderTri.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTri})
        Me.GroupHeaderTri.Height = 21
        Me.GroupHeaderTri.Level = 2
        Me.GroupHeaderTri.Name = "GroupHeaderTri"
        '
        'XrCrossBandBox1
        '
        Me.XrCrossBandBox1.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox1.BorderWidth = 1
        Me.XrCrossBandBox1.EndBand = Me.GroupFooter
        Me.XrCrossBandBox1.EndPoint = New System.Drawing.Point(0, 2)
        Me.XrCrossBandBox1.Name = "XrCrossBandBox1"
        Me.XrCrossBandBox1.StartBand = Me.GroupHeader
        Me.XrCrossBandBox1.StartPoint = New System.Drawing.Point(0, 52)
        Me.XrCrossBandBox1.Width = 667
        '
        'XR_SDD_GroupeDestinataireListe
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.PageHeader, Me.ReportFooter, Me.PageFooter, Me.DetailReport1, Me.DetailReport2, Me.GroupFooter, Me.GroupHeader, Me.GroupHeaderSelection, Me.GroupHeaderTri})
        Me.CrossBandControls.AddRange(New DevExpress.XtraReports.UI.XRCrossBandControl() {Me.XrCrossBandBox1})
        Me.Margins = New System.Drawing.Printing.Margins(80, 80, 80, 40)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Version = "9.2"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents lblDESTCode1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDESTRs1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDESTCodePays1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDodAgence1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBqeNom1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDodIban2_1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDESTMontant1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDESTRefId1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDESTRi1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDodIban2_2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDodAgence2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBqeNom2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDESTRi2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDESTMontant2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDESTRefId2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents Text16 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Box4 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents lblNomSoc As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSelRepere As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTri As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Box3 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents Text22 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text28 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text17 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text18 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text19 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text20 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text27 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportFooter As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents lblTotalVir As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents Text26 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents DetailReport1 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Detail1 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailReport2 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Detail2 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents GroupFooter As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents GroupHeader As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderSelection As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderTri As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents lblSelectionBanque As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSelectionCodeDEST As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSelectionRaisonSociale As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrCrossBandBox1 As DevExpress.XtraReports.UI.XRCrossBandBox
End Class
