<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class XR_SDD_PrelevementsGroupes
    Inherits DevExpress.XtraReports.UI.XtraReport

    'REMARQUE : la procédure suivante est requise pour le Concepteur de rapports
    'Elle peut être modifiée à l'aide du Concepteur de rapports.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise pour le Concepteur de rapports
    'Elle peut être modifiée à l'aide du Concepteur de rapports.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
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
        Me.lblDestCode1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDdRs1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDdDestCodePays = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDdAgence1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDdBqeNom1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDdIban2_1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDdRefId1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDdMontant1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDdRi1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDdAgence2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDdBqeNom2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDdIban2_2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDdRefId2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDdRi2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDdMontant2 = New DevExpress.XtraReports.UI.XRLabel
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
        Me.Text16.Text = "Liste des prélèvements SEPA groupés"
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
        Me.Box4.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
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
        Me.lblTri.Location = New System.Drawing.Point(0, 0)
        Me.lblTri.Name = "lblTri"
        Me.lblTri.Size = New System.Drawing.Size(667, 13)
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
        Me.Text1.Location = New System.Drawing.Point(2, 8)
        Me.Text1.Name = "Text1"
        Me.Text1.Size = New System.Drawing.Size(123, 39)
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
        Me.Text20.Text = "IBAN"
        Me.Text20.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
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
        Me.Box3.Size = New System.Drawing.Size(667, 43)
        Me.Box3.StylePriority.UseBackColor = False
        Me.Box3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDestCode1
        '
        Me.lblDestCode1.BackColor = System.Drawing.Color.Transparent
        Me.lblDestCode1.BorderColor = System.Drawing.Color.Black
        Me.lblDestCode1.CanGrow = False
        Me.lblDestCode1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDestCode1.ForeColor = System.Drawing.Color.Black
        Me.lblDestCode1.Location = New System.Drawing.Point(2, 0)
        Me.lblDestCode1.Name = "lblDestCode1"
        Me.lblDestCode1.Size = New System.Drawing.Size(123, 39)
        Me.lblDestCode1.StylePriority.UseBackColor = False
        Me.lblDestCode1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDdRs1
        '
        Me.lblDdRs1.BackColor = System.Drawing.Color.Transparent
        Me.lblDdRs1.BorderColor = System.Drawing.Color.Black
        Me.lblDdRs1.CanGrow = False
        Me.lblDdRs1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDdRs1.ForeColor = System.Drawing.Color.Black
        Me.lblDdRs1.Location = New System.Drawing.Point(125, 0)
        Me.lblDdRs1.Name = "lblDdRs1"
        Me.lblDdRs1.Size = New System.Drawing.Size(117, 39)
        Me.lblDdRs1.StylePriority.UseBackColor = False
        Me.lblDdRs1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDdDestCodePays
        '
        Me.lblDdDestCodePays.BackColor = System.Drawing.Color.Transparent
        Me.lblDdDestCodePays.BorderColor = System.Drawing.Color.Black
        Me.lblDdDestCodePays.CanGrow = False
        Me.lblDdDestCodePays.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDdDestCodePays.ForeColor = System.Drawing.Color.Black
        Me.lblDdDestCodePays.Location = New System.Drawing.Point(242, 0)
        Me.lblDdDestCodePays.Name = "lblDdDestCodePays"
        Me.lblDdDestCodePays.Size = New System.Drawing.Size(25, 39)
        Me.lblDdDestCodePays.StylePriority.UseBackColor = False
        Me.lblDdDestCodePays.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDdAgence1
        '
        Me.lblDdAgence1.BackColor = System.Drawing.Color.Transparent
        Me.lblDdAgence1.BorderColor = System.Drawing.Color.Black
        Me.lblDdAgence1.CanGrow = False
        Me.lblDdAgence1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDdAgence1.ForeColor = System.Drawing.Color.Black
        Me.lblDdAgence1.Location = New System.Drawing.Point(267, 0)
        Me.lblDdAgence1.Name = "lblDdAgence1"
        Me.lblDdAgence1.Size = New System.Drawing.Size(200, 13)
        Me.lblDdAgence1.StylePriority.UseBackColor = False
        Me.lblDdAgence1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDdBqeNom1
        '
        Me.lblDdBqeNom1.BackColor = System.Drawing.Color.Transparent
        Me.lblDdBqeNom1.BorderColor = System.Drawing.Color.Black
        Me.lblDdBqeNom1.CanGrow = False
        Me.lblDdBqeNom1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDdBqeNom1.ForeColor = System.Drawing.Color.Black
        Me.lblDdBqeNom1.Location = New System.Drawing.Point(267, 13)
        Me.lblDdBqeNom1.Name = "lblDdBqeNom1"
        Me.lblDdBqeNom1.Size = New System.Drawing.Size(200, 13)
        Me.lblDdBqeNom1.StylePriority.UseBackColor = False
        Me.lblDdBqeNom1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDdIban2_1
        '
        Me.lblDdIban2_1.BackColor = System.Drawing.Color.Transparent
        Me.lblDdIban2_1.BorderColor = System.Drawing.Color.Black
        Me.lblDdIban2_1.CanGrow = False
        Me.lblDdIban2_1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDdIban2_1.ForeColor = System.Drawing.Color.Black
        Me.lblDdIban2_1.Location = New System.Drawing.Point(267, 26)
        Me.lblDdIban2_1.Name = "lblDdIban2_1"
        Me.lblDdIban2_1.Size = New System.Drawing.Size(200, 13)
        Me.lblDdIban2_1.StylePriority.UseBackColor = False
        Me.lblDdIban2_1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDdRefId1
        '
        Me.lblDdRefId1.BackColor = System.Drawing.Color.Transparent
        Me.lblDdRefId1.BorderColor = System.Drawing.Color.Black
        Me.lblDdRefId1.CanGrow = False
        Me.lblDdRefId1.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.lblDdRefId1.ForeColor = System.Drawing.Color.Black
        Me.lblDdRefId1.Location = New System.Drawing.Point(467, 0)
        Me.lblDdRefId1.Name = "lblDdRefId1"
        Me.lblDdRefId1.Size = New System.Drawing.Size(117, 13)
        Me.lblDdRefId1.StylePriority.UseBackColor = False
        Me.lblDdRefId1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDdMontant1
        '
        Me.lblDdMontant1.BackColor = System.Drawing.Color.Transparent
        Me.lblDdMontant1.BorderColor = System.Drawing.Color.Black
        Me.lblDdMontant1.CanGrow = False
        Me.lblDdMontant1.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.lblDdMontant1.ForeColor = System.Drawing.Color.Black
        Me.lblDdMontant1.Location = New System.Drawing.Point(583, 0)
        Me.lblDdMontant1.Name = "lblDdMontant1"
        Me.lblDdMontant1.Size = New System.Drawing.Size(81, 13)
        Me.lblDdMontant1.StylePriority.UseBackColor = False
        Me.lblDdMontant1.StylePriority.UseTextAlignment = False
        Me.lblDdMontant1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblDdRi1
        '
        Me.lblDdRi1.BackColor = System.Drawing.Color.Transparent
        Me.lblDdRi1.BorderColor = System.Drawing.Color.Black
        Me.lblDdRi1.CanGrow = False
        Me.lblDdRi1.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.lblDdRi1.ForeColor = System.Drawing.Color.Black
        Me.lblDdRi1.Location = New System.Drawing.Point(467, 13)
        Me.lblDdRi1.Name = "lblDdRi1"
        Me.lblDdRi1.Size = New System.Drawing.Size(200, 26)
        Me.lblDdRi1.StylePriority.UseBackColor = False
        Me.lblDdRi1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDdAgence2
        '
        Me.lblDdAgence2.BackColor = System.Drawing.Color.Transparent
        Me.lblDdAgence2.BorderColor = System.Drawing.Color.Black
        Me.lblDdAgence2.CanGrow = False
        Me.lblDdAgence2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDdAgence2.ForeColor = System.Drawing.Color.Black
        Me.lblDdAgence2.Location = New System.Drawing.Point(267, 0)
        Me.lblDdAgence2.Name = "lblDdAgence2"
        Me.lblDdAgence2.Size = New System.Drawing.Size(200, 13)
        Me.lblDdAgence2.StylePriority.UseBackColor = False
        Me.lblDdAgence2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDdBqeNom2
        '
        Me.lblDdBqeNom2.BackColor = System.Drawing.Color.Transparent
        Me.lblDdBqeNom2.BorderColor = System.Drawing.Color.Black
        Me.lblDdBqeNom2.CanGrow = False
        Me.lblDdBqeNom2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDdBqeNom2.ForeColor = System.Drawing.Color.Black
        Me.lblDdBqeNom2.Location = New System.Drawing.Point(267, 13)
        Me.lblDdBqeNom2.Name = "lblDdBqeNom2"
        Me.lblDdBqeNom2.Size = New System.Drawing.Size(200, 13)
        Me.lblDdBqeNom2.StylePriority.UseBackColor = False
        Me.lblDdBqeNom2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDdIban2_2
        '
        Me.lblDdIban2_2.BackColor = System.Drawing.Color.Transparent
        Me.lblDdIban2_2.BorderColor = System.Drawing.Color.Black
        Me.lblDdIban2_2.CanGrow = False
        Me.lblDdIban2_2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDdIban2_2.ForeColor = System.Drawing.Color.Black
        Me.lblDdIban2_2.Location = New System.Drawing.Point(267, 26)
        Me.lblDdIban2_2.Name = "lblDdIban2_2"
        Me.lblDdIban2_2.Size = New System.Drawing.Size(200, 13)
        Me.lblDdIban2_2.StylePriority.UseBackColor = False
        Me.lblDdIban2_2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDdRefId2
        '
        Me.lblDdRefId2.BackColor = System.Drawing.Color.Transparent
        Me.lblDdRefId2.BorderColor = System.Drawing.Color.Black
        Me.lblDdRefId2.CanGrow = False
        Me.lblDdRefId2.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.lblDdRefId2.ForeColor = System.Drawing.Color.Black
        Me.lblDdRefId2.Location = New System.Drawing.Point(467, 0)
        Me.lblDdRefId2.Name = "lblDdRefId2"
        Me.lblDdRefId2.Size = New System.Drawing.Size(117, 13)
        Me.lblDdRefId2.StylePriority.UseBackColor = False
        Me.lblDdRefId2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDdRi2
        '
        Me.lblDdRi2.BackColor = System.Drawing.Color.Transparent
        Me.lblDdRi2.BorderColor = System.Drawing.Color.Black
        Me.lblDdRi2.CanGrow = False
        Me.lblDdRi2.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.lblDdRi2.ForeColor = System.Drawing.Color.Black
        Me.lblDdRi2.Location = New System.Drawing.Point(467, 13)
        Me.lblDdRi2.Name = "lblDdRi2"
        Me.lblDdRi2.Size = New System.Drawing.Size(200, 26)
        Me.lblDdRi2.StylePriority.UseBackColor = False
        Me.lblDdRi2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDdMontant2
        '
        Me.lblDdMontant2.BackColor = System.Drawing.Color.Transparent
        Me.lblDdMontant2.BorderColor = System.Drawing.Color.Black
        Me.lblDdMontant2.CanGrow = False
        Me.lblDdMontant2.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.lblDdMontant2.ForeColor = System.Drawing.Color.Black
        Me.lblDdMontant2.Location = New System.Drawing.Point(583, 0)
        Me.lblDdMontant2.Name = "lblDdMontant2"
        Me.lblDdMontant2.Size = New System.Drawing.Size(81, 13)
        Me.lblDdMontant2.StylePriority.UseBackColor = False
        Me.lblDdMontant2.StylePriority.UseTextAlignment = False
        Me.lblDdMontant2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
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
        Me.lblTotalNbVir.Text = "Nombre de prélèvements SEPA sélectionnés : "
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
        Me.Text11.Size = New System.Drawing.Size(667, 15)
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
        Me.Detail1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblDdMontant1, Me.lblDdRefId1, Me.lblDdIban2_1, Me.lblDdBqeNom1, Me.lblDdRi1, Me.lblDdAgence1, Me.lblDdDestCodePays, Me.lblDdRs1, Me.lblDestCode1})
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
        Me.Detail2.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblDdRi2, Me.lblDdRefId2, Me.lblDdIban2_2, Me.lblDdBqeNom2, Me.lblDdAgence2, Me.lblDdMontant2})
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
        Me.GroupHeaderTri.Height = 21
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
        Me.XrCrossBandBox1.StartPoint = New System.Drawing.Point(0, 54)
        Me.XrCrossBandBox1.Width = 667
        '
        'XR_SDD_PrelevementsGroupes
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
    Friend WithEvents lblDestCode1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDdRs1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDdDestCodePays As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDdAgence1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDdBqeNom1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDdIban2_1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDdRefId1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDdMontant1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDdRi1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDdAgence2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDdBqeNom2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDdIban2_2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDdRefId2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDdRi2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDdMontant2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents Text16 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNomSoc As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblGroupe As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Box4 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents lblTri As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Box3 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents Text1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text17 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text18 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text19 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text22 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text20 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportFooter As DevExpress.XtraReports.UI.ReportFooterBand
    Friend WithEvents lblTotalNbVir As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents lblDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text11 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailReport1 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Detail1 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailReport2 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Detail2 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents GroupFooter As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents GroupHeader As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderTri As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents XrCrossBandBox1 As DevExpress.XtraReports.UI.XRCrossBandBox
End Class
