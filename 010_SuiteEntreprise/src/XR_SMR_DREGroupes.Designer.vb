Imports System.ComponentModel
Imports System.Drawing.Printing
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XR_SMR_DREGroupes
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso (Not components Is Nothing) Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Designer
    'It can be modified using the Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand
        Me.Text16 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblNomSoc = New DevExpress.XtraReports.UI.XRLabel
        Me.lblGroupe = New DevExpress.XtraReports.UI.XRLabel
        Me.Box4 = New DevExpress.XtraReports.UI.XRControl
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel
        Me.lblTri = New DevExpress.XtraReports.UI.XRLabel
        Me.Text1 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text17 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text18 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text19 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text2 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text3 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text22 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text4 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text20 = New DevExpress.XtraReports.UI.XRLabel
        Me.Box3 = New DevExpress.XtraReports.UI.XRControl
        Me.lblBeneftCode1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCtRs1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCtDestCodePays = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCtAgence1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCtBqeNom1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCtIban2_1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCtRefId1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCtMontant1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCtRi1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCtAgence2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCtBqeNom2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCtIban2_2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCtRefId2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCtRi2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCtMontant2 = New DevExpress.XtraReports.UI.XRLabel
        Me.ReportFooter = New DevExpress.XtraReports.UI.ReportFooterBand
        Me.lblTotalNbVir = New DevExpress.XtraReports.UI.XRLabel
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
        Me.Text11 = New DevExpress.XtraReports.UI.XRLabel
        Me.DetailReport1 = New DevExpress.XtraReports.UI.DetailReportBand
        Me.Detail1 = New DevExpress.XtraReports.UI.DetailBand
        Me.DetailReport2 = New DevExpress.XtraReports.UI.DetailReportBand
        Me.Detail2 = New DevExpress.XtraReports.UI.DetailBand
        Me.GroupFooter = New DevExpress.XtraReports.UI.GroupFooterBand
        Me.GroupHeader = New DevExpress.XtraReports.UI.GroupHeaderBand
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
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text16, Me.lblNomSoc, Me.lblGroupe, Me.Box4, Me.XrPageInfo1, Me.lblDate})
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
        Me.Text16.Text = "Liste des demandes de règlement groupés"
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
        'lblGroupe
        '
        Me.lblGroupe.BackColor = System.Drawing.Color.Transparent
        Me.lblGroupe.BorderColor = System.Drawing.Color.Black
        Me.lblGroupe.CanGrow = False
        Me.lblGroupe.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblGroupe.ForeColor = System.Drawing.Color.Black
        Me.lblGroupe.Location = New System.Drawing.Point(0, 75)
        Me.lblGroupe.Name = "lblGroupe"
        Me.lblGroupe.Size = New System.Drawing.Size(667, 25)
        Me.lblGroupe.StylePriority.UseBackColor = False
        Me.lblGroupe.StylePriority.UseTextAlignment = False
        Me.lblGroupe.Text = "Groupe"
        Me.lblGroupe.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'Box4
        '
        Me.Box4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Box4.BorderColor = System.Drawing.Color.Black
        Me.Box4.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Box4.Location = New System.Drawing.Point(0, 25)
        Me.Box4.Name = "Box4"
        Me.Box4.Size = New System.Drawing.Size(667, 75)
        Me.Box4.StylePriority.UseBackColor = False
        Me.Box4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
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
        'lblTri
        '
        Me.lblTri.BackColor = System.Drawing.Color.Transparent
        Me.lblTri.BorderColor = System.Drawing.Color.Black
        Me.lblTri.CanGrow = False
        Me.lblTri.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblTri.ForeColor = System.Drawing.Color.Black
        Me.lblTri.Location = New System.Drawing.Point(0, 8)
        Me.lblTri.Name = "lblTri"
        Me.lblTri.Size = New System.Drawing.Size(666, 15)
        Me.lblTri.StylePriority.UseBackColor = False
        Me.lblTri.Text = "Tri"
        Me.lblTri.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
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
        Me.Text1.Size = New System.Drawing.Size(117, 39)
        Me.Text1.StylePriority.UseBackColor = False
        Me.Text1.Text = "Code destinataire"
        Me.Text1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text17
        '
        Me.Text17.BackColor = System.Drawing.Color.Transparent
        Me.Text17.BorderColor = System.Drawing.Color.Black
        Me.Text17.CanGrow = False
        Me.Text17.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text17.ForeColor = System.Drawing.Color.Black
        Me.Text17.Location = New System.Drawing.Point(125, 8)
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
        Me.Text18.Location = New System.Drawing.Point(242, 8)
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
        Me.Text19.Location = New System.Drawing.Point(267, 8)
        Me.Text19.Name = "Text19"
        Me.Text19.Size = New System.Drawing.Size(200, 13)
        Me.Text19.StylePriority.UseBackColor = False
        Me.Text19.Text = "Domiciliation"
        Me.Text19.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text2
        '
        Me.Text2.BackColor = System.Drawing.Color.Transparent
        Me.Text2.BorderColor = System.Drawing.Color.Black
        Me.Text2.CanGrow = False
        Me.Text2.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.Text2.ForeColor = System.Drawing.Color.Black
        Me.Text2.Location = New System.Drawing.Point(467, 8)
        Me.Text2.Name = "Text2"
        Me.Text2.Size = New System.Drawing.Size(117, 13)
        Me.Text2.StylePriority.UseBackColor = False
        Me.Text2.Text = "Référence"
        Me.Text2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text3
        '
        Me.Text3.BackColor = System.Drawing.Color.Transparent
        Me.Text3.BorderColor = System.Drawing.Color.Black
        Me.Text3.CanGrow = False
        Me.Text3.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.Text3.ForeColor = System.Drawing.Color.Black
        Me.Text3.Location = New System.Drawing.Point(583, 8)
        Me.Text3.Name = "Text3"
        Me.Text3.Size = New System.Drawing.Size(81, 13)
        Me.Text3.StylePriority.UseBackColor = False
        Me.Text3.Text = "Montant (EUR)"
        Me.Text3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'Text22
        '
        Me.Text22.BackColor = System.Drawing.Color.Transparent
        Me.Text22.BorderColor = System.Drawing.Color.Black
        Me.Text22.CanGrow = False
        Me.Text22.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text22.ForeColor = System.Drawing.Color.Black
        Me.Text22.Location = New System.Drawing.Point(267, 21)
        Me.Text22.Name = "Text22"
        Me.Text22.Size = New System.Drawing.Size(200, 13)
        Me.Text22.StylePriority.UseBackColor = False
        Me.Text22.Text = "Banque"
        Me.Text22.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text4
        '
        Me.Text4.BackColor = System.Drawing.Color.Transparent
        Me.Text4.BorderColor = System.Drawing.Color.Black
        Me.Text4.CanGrow = False
        Me.Text4.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.Text4.ForeColor = System.Drawing.Color.Black
        Me.Text4.Location = New System.Drawing.Point(467, 21)
        Me.Text4.Name = "Text4"
        Me.Text4.Size = New System.Drawing.Size(200, 26)
        Me.Text4.StylePriority.UseBackColor = False
        Me.Text4.Text = "Motif"
        Me.Text4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text20
        '
        Me.Text20.BackColor = System.Drawing.Color.Transparent
        Me.Text20.BorderColor = System.Drawing.Color.Black
        Me.Text20.CanGrow = False
        Me.Text20.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text20.ForeColor = System.Drawing.Color.Black
        Me.Text20.Location = New System.Drawing.Point(267, 34)
        Me.Text20.Name = "Text20"
        Me.Text20.Size = New System.Drawing.Size(200, 13)
        Me.Text20.StylePriority.UseBackColor = False
        Me.Text20.Text = "IBAN / QXBAN"
        Me.Text20.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Box3
        '
        Me.Box3.BackColor = System.Drawing.Color.Transparent
        Me.Box3.BorderColor = System.Drawing.Color.Black
        Me.Box3.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Box3.Location = New System.Drawing.Point(0, 5)
        Me.Box3.Name = "Box3"
        Me.Box3.Size = New System.Drawing.Size(666, 43)
        Me.Box3.StylePriority.UseBackColor = False
        Me.Box3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBeneftCode1
        '
        Me.lblBeneftCode1.BackColor = System.Drawing.Color.Transparent
        Me.lblBeneftCode1.BorderColor = System.Drawing.Color.Black
        Me.lblBeneftCode1.CanGrow = False
        Me.lblBeneftCode1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblBeneftCode1.ForeColor = System.Drawing.Color.Black
        Me.lblBeneftCode1.Location = New System.Drawing.Point(8, 0)
        Me.lblBeneftCode1.Name = "lblBeneftCode1"
        Me.lblBeneftCode1.Size = New System.Drawing.Size(117, 39)
        Me.lblBeneftCode1.StylePriority.UseBackColor = False
        Me.lblBeneftCode1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblCtRs1
        '
        Me.lblCtRs1.BackColor = System.Drawing.Color.Transparent
        Me.lblCtRs1.BorderColor = System.Drawing.Color.Black
        Me.lblCtRs1.CanGrow = False
        Me.lblCtRs1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblCtRs1.ForeColor = System.Drawing.Color.Black
        Me.lblCtRs1.Location = New System.Drawing.Point(125, 0)
        Me.lblCtRs1.Name = "lblCtRs1"
        Me.lblCtRs1.Size = New System.Drawing.Size(117, 39)
        Me.lblCtRs1.StylePriority.UseBackColor = False
        Me.lblCtRs1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblCtDestCodePays
        '
        Me.lblCtDestCodePays.BackColor = System.Drawing.Color.Transparent
        Me.lblCtDestCodePays.BorderColor = System.Drawing.Color.Black
        Me.lblCtDestCodePays.CanGrow = False
        Me.lblCtDestCodePays.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblCtDestCodePays.ForeColor = System.Drawing.Color.Black
        Me.lblCtDestCodePays.Location = New System.Drawing.Point(242, 0)
        Me.lblCtDestCodePays.Name = "lblCtDestCodePays"
        Me.lblCtDestCodePays.Size = New System.Drawing.Size(25, 39)
        Me.lblCtDestCodePays.StylePriority.UseBackColor = False
        Me.lblCtDestCodePays.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblCtAgence1
        '
        Me.lblCtAgence1.BackColor = System.Drawing.Color.Transparent
        Me.lblCtAgence1.BorderColor = System.Drawing.Color.Black
        Me.lblCtAgence1.CanGrow = False
        Me.lblCtAgence1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblCtAgence1.ForeColor = System.Drawing.Color.Black
        Me.lblCtAgence1.Location = New System.Drawing.Point(267, 0)
        Me.lblCtAgence1.Name = "lblCtAgence1"
        Me.lblCtAgence1.Size = New System.Drawing.Size(200, 13)
        Me.lblCtAgence1.StylePriority.UseBackColor = False
        Me.lblCtAgence1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblCtBqeNom1
        '
        Me.lblCtBqeNom1.BackColor = System.Drawing.Color.Transparent
        Me.lblCtBqeNom1.BorderColor = System.Drawing.Color.Black
        Me.lblCtBqeNom1.CanGrow = False
        Me.lblCtBqeNom1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblCtBqeNom1.ForeColor = System.Drawing.Color.Black
        Me.lblCtBqeNom1.Location = New System.Drawing.Point(267, 13)
        Me.lblCtBqeNom1.Name = "lblCtBqeNom1"
        Me.lblCtBqeNom1.Size = New System.Drawing.Size(200, 13)
        Me.lblCtBqeNom1.StylePriority.UseBackColor = False
        Me.lblCtBqeNom1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblCtIban2_1
        '
        Me.lblCtIban2_1.BackColor = System.Drawing.Color.Transparent
        Me.lblCtIban2_1.BorderColor = System.Drawing.Color.Black
        Me.lblCtIban2_1.CanGrow = False
        Me.lblCtIban2_1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblCtIban2_1.ForeColor = System.Drawing.Color.Black
        Me.lblCtIban2_1.Location = New System.Drawing.Point(267, 26)
        Me.lblCtIban2_1.Name = "lblCtIban2_1"
        Me.lblCtIban2_1.Size = New System.Drawing.Size(200, 13)
        Me.lblCtIban2_1.StylePriority.UseBackColor = False
        Me.lblCtIban2_1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblCtRefId1
        '
        Me.lblCtRefId1.BackColor = System.Drawing.Color.Transparent
        Me.lblCtRefId1.BorderColor = System.Drawing.Color.Black
        Me.lblCtRefId1.CanGrow = False
        Me.lblCtRefId1.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.lblCtRefId1.ForeColor = System.Drawing.Color.Black
        Me.lblCtRefId1.Location = New System.Drawing.Point(467, 0)
        Me.lblCtRefId1.Name = "lblCtRefId1"
        Me.lblCtRefId1.Size = New System.Drawing.Size(117, 13)
        Me.lblCtRefId1.StylePriority.UseBackColor = False
        Me.lblCtRefId1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblCtMontant1
        '
        Me.lblCtMontant1.BackColor = System.Drawing.Color.Transparent
        Me.lblCtMontant1.BorderColor = System.Drawing.Color.Black
        Me.lblCtMontant1.CanGrow = False
        Me.lblCtMontant1.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.lblCtMontant1.ForeColor = System.Drawing.Color.Black
        Me.lblCtMontant1.Location = New System.Drawing.Point(583, 0)
        Me.lblCtMontant1.Name = "lblCtMontant1"
        Me.lblCtMontant1.Size = New System.Drawing.Size(81, 13)
        Me.lblCtMontant1.StylePriority.UseBackColor = False
        Me.lblCtMontant1.StylePriority.UseTextAlignment = False
        Me.lblCtMontant1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblCtRi1
        '
        Me.lblCtRi1.BackColor = System.Drawing.Color.Transparent
        Me.lblCtRi1.BorderColor = System.Drawing.Color.Black
        Me.lblCtRi1.CanGrow = False
        Me.lblCtRi1.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.lblCtRi1.ForeColor = System.Drawing.Color.Black
        Me.lblCtRi1.Location = New System.Drawing.Point(467, 13)
        Me.lblCtRi1.Name = "lblCtRi1"
        Me.lblCtRi1.Size = New System.Drawing.Size(200, 26)
        Me.lblCtRi1.StylePriority.UseBackColor = False
        Me.lblCtRi1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblCtAgence2
        '
        Me.lblCtAgence2.BackColor = System.Drawing.Color.Transparent
        Me.lblCtAgence2.BorderColor = System.Drawing.Color.Black
        Me.lblCtAgence2.CanGrow = False
        Me.lblCtAgence2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblCtAgence2.ForeColor = System.Drawing.Color.Black
        Me.lblCtAgence2.Location = New System.Drawing.Point(267, 0)
        Me.lblCtAgence2.Name = "lblCtAgence2"
        Me.lblCtAgence2.Size = New System.Drawing.Size(200, 13)
        Me.lblCtAgence2.StylePriority.UseBackColor = False
        Me.lblCtAgence2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblCtBqeNom2
        '
        Me.lblCtBqeNom2.BackColor = System.Drawing.Color.Transparent
        Me.lblCtBqeNom2.BorderColor = System.Drawing.Color.Black
        Me.lblCtBqeNom2.CanGrow = False
        Me.lblCtBqeNom2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblCtBqeNom2.ForeColor = System.Drawing.Color.Black
        Me.lblCtBqeNom2.Location = New System.Drawing.Point(267, 13)
        Me.lblCtBqeNom2.Name = "lblCtBqeNom2"
        Me.lblCtBqeNom2.Size = New System.Drawing.Size(200, 13)
        Me.lblCtBqeNom2.StylePriority.UseBackColor = False
        Me.lblCtBqeNom2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblCtIban2_2
        '
        Me.lblCtIban2_2.BackColor = System.Drawing.Color.Transparent
        Me.lblCtIban2_2.BorderColor = System.Drawing.Color.Black
        Me.lblCtIban2_2.CanGrow = False
        Me.lblCtIban2_2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblCtIban2_2.ForeColor = System.Drawing.Color.Black
        Me.lblCtIban2_2.Location = New System.Drawing.Point(267, 26)
        Me.lblCtIban2_2.Name = "lblCtIban2_2"
        Me.lblCtIban2_2.Size = New System.Drawing.Size(200, 13)
        Me.lblCtIban2_2.StylePriority.UseBackColor = False
        Me.lblCtIban2_2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblCtRefId2
        '
        Me.lblCtRefId2.BackColor = System.Drawing.Color.Transparent
        Me.lblCtRefId2.BorderColor = System.Drawing.Color.Black
        Me.lblCtRefId2.CanGrow = False
        Me.lblCtRefId2.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.lblCtRefId2.ForeColor = System.Drawing.Color.Black
        Me.lblCtRefId2.Location = New System.Drawing.Point(467, 0)
        Me.lblCtRefId2.Name = "lblCtRefId2"
        Me.lblCtRefId2.Size = New System.Drawing.Size(117, 13)
        Me.lblCtRefId2.StylePriority.UseBackColor = False
        Me.lblCtRefId2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblCtRi2
        '
        Me.lblCtRi2.BackColor = System.Drawing.Color.Transparent
        Me.lblCtRi2.BorderColor = System.Drawing.Color.Black
        Me.lblCtRi2.CanGrow = False
        Me.lblCtRi2.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.lblCtRi2.ForeColor = System.Drawing.Color.Black
        Me.lblCtRi2.Location = New System.Drawing.Point(467, 13)
        Me.lblCtRi2.Name = "lblCtRi2"
        Me.lblCtRi2.Size = New System.Drawing.Size(200, 26)
        Me.lblCtRi2.StylePriority.UseBackColor = False
        Me.lblCtRi2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblCtMontant2
        '
        Me.lblCtMontant2.BackColor = System.Drawing.Color.Transparent
        Me.lblCtMontant2.BorderColor = System.Drawing.Color.Black
        Me.lblCtMontant2.CanGrow = False
        Me.lblCtMontant2.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.lblCtMontant2.ForeColor = System.Drawing.Color.Black
        Me.lblCtMontant2.Location = New System.Drawing.Point(583, 0)
        Me.lblCtMontant2.Name = "lblCtMontant2"
        Me.lblCtMontant2.Size = New System.Drawing.Size(81, 13)
        Me.lblCtMontant2.StylePriority.UseBackColor = False
        Me.lblCtMontant2.StylePriority.UseTextAlignment = False
        Me.lblCtMontant2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'ReportFooter
        '
        Me.ReportFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTotalNbVir})
        Me.ReportFooter.Height = 25
        Me.ReportFooter.Name = "ReportFooter"
        '
        'lblTotalNbVir
        '
        Me.lblTotalNbVir.BackColor = System.Drawing.Color.Transparent
        Me.lblTotalNbVir.BorderColor = System.Drawing.Color.Black
        Me.lblTotalNbVir.CanGrow = False
        Me.lblTotalNbVir.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblTotalNbVir.ForeColor = System.Drawing.Color.Black
        Me.lblTotalNbVir.Location = New System.Drawing.Point(0, 8)
        Me.lblTotalNbVir.Name = "lblTotalNbVir"
        Me.lblTotalNbVir.Size = New System.Drawing.Size(667, 17)
        Me.lblTotalNbVir.StylePriority.UseBackColor = False
        Me.lblTotalNbVir.Text = "Nombre de demandes de règlement sélectionnées :"
        Me.lblTotalNbVir.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text11})
        Me.PageFooter.Height = 32
        Me.PageFooter.Name = "PageFooter"
        '
        'Text11
        '
        Me.Text11.BackColor = System.Drawing.Color.Transparent
        Me.Text11.BorderColor = System.Drawing.Color.Black
        Me.Text11.CanGrow = False
        Me.Text11.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text11.ForeColor = System.Drawing.Color.Black
        Me.Text11.Location = New System.Drawing.Point(0, 17)
        Me.Text11.Name = "Text11"
        Me.Text11.Size = New System.Drawing.Size(666, 15)
        Me.Text11.StylePriority.UseBackColor = False
        Me.Text11.Text = "TURBO Suite Entreprise v2"
        Me.Text11.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'DetailReport1
        '
        Me.DetailReport1.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail1})
        Me.DetailReport1.Level = 0
        Me.DetailReport1.Name = "DetailReport1"
        '
        'Detail1
        '
        Me.Detail1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblCtMontant1, Me.lblCtRefId1, Me.lblCtIban2_1, Me.lblCtBqeNom1, Me.lblCtRi1, Me.lblCtAgence1, Me.lblCtDestCodePays, Me.lblCtRs1, Me.lblBeneftCode1})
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
        Me.Detail2.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblCtRi2, Me.lblCtRefId2, Me.lblCtIban2_2, Me.lblCtBqeNom2, Me.lblCtAgence2, Me.lblCtMontant2})
        Me.Detail2.Height = 47
        Me.Detail2.Name = "Detail2"
        Me.Detail2.Visible = False
        '
        'GroupFooter
        '
        Me.GroupFooter.Height = 2
        Me.GroupFooter.Name = "GroupFooter"
        Me.GroupFooter.RepeatEveryPage = True
        '
        'GroupHeader
        '
        Me.GroupHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text1, Me.Text20, Me.Text4, Me.Text22, Me.Text3, Me.Text2, Me.Text19, Me.Text18, Me.Text17, Me.Box3})
        Me.GroupHeader.Height = 56
        Me.GroupHeader.Name = "GroupHeader"
        Me.GroupHeader.RepeatEveryPage = True
        '
        'GroupHeaderTri
        '
        Me.GroupHeaderTri.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTri})
        Me.GroupHeaderTri.Height = 23
        Me.GroupHeaderTri.Level = 1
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
        Me.XrCrossBandBox1.StartPoint = New System.Drawing.Point(0, 55)
        Me.XrCrossBandBox1.Width = 667
        '
        'XR_SMR_DREGroupes
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.PageHeader, Me.ReportFooter, Me.PageFooter, Me.DetailReport1, Me.DetailReport2, Me.GroupFooter, Me.GroupHeader, Me.GroupHeaderTri})
        Me.CrossBandControls.AddRange(New DevExpress.XtraReports.UI.XRCrossBandControl() {Me.XrCrossBandBox1})
        Me.Margins = New System.Drawing.Printing.Margins(80, 80, 80, 40)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Version = "9.2"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents lblBeneftCode1 As XRLabel
    Friend WithEvents lblCtRs1 As XRLabel
    Friend WithEvents lblCtDestCodePays As XRLabel
    Friend WithEvents lblCtAgence1 As XRLabel
    Friend WithEvents lblCtBqeNom1 As XRLabel
    Friend WithEvents lblCtIban2_1 As XRLabel
    Friend WithEvents lblCtRefId1 As XRLabel
    Friend WithEvents lblCtMontant1 As XRLabel
    Friend WithEvents lblCtRi1 As XRLabel
    Friend WithEvents lblCtAgence2 As XRLabel
    Friend WithEvents lblCtBqeNom2 As XRLabel
    Friend WithEvents lblCtIban2_2 As XRLabel
    Friend WithEvents lblCtRefId2 As XRLabel
    Friend WithEvents lblCtRi2 As XRLabel
    Friend WithEvents lblCtMontant2 As XRLabel
    Friend WithEvents PageHeader As PageHeaderBand
    Friend WithEvents Text16 As XRLabel
    Friend WithEvents lblNomSoc As XRLabel
    Friend WithEvents lblGroupe As XRLabel
    Friend WithEvents Box4 As XRControl
    Friend WithEvents lblTri As XRLabel
    Friend WithEvents Box3 As XRControl
    Friend WithEvents Text1 As XRLabel
    Friend WithEvents Text17 As XRLabel
    Friend WithEvents Text18 As XRLabel
    Friend WithEvents Text19 As XRLabel
    Friend WithEvents Text2 As XRLabel
    Friend WithEvents Text3 As XRLabel
    Friend WithEvents Text22 As XRLabel
    Friend WithEvents Text4 As XRLabel
    Friend WithEvents Text20 As XRLabel
    Friend WithEvents ReportFooter As ReportFooterBand
    Friend WithEvents lblTotalNbVir As XRLabel
    Friend WithEvents PageFooter As PageFooterBand
    Friend WithEvents XrPageInfo1 As XRPageInfo
    Friend WithEvents lblDate As XRLabel
    Friend WithEvents Text11 As XRLabel
    Friend WithEvents DetailReport1 As DetailReportBand
    Friend WithEvents Detail1 As DetailBand
    Friend WithEvents DetailReport2 As DetailReportBand
    Friend WithEvents Detail2 As DetailBand
    Friend WithEvents GroupFooter As GroupFooterBand
    Friend WithEvents GroupHeader As GroupHeaderBand
    Friend WithEvents GroupHeaderTri As GroupHeaderBand
    Friend WithEvents XrCrossBandBox1 As XRCrossBandBox
End Class
