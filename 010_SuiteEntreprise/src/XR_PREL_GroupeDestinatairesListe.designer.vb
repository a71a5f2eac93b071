<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XR_PREL_GroupeDestinatairesListe
    Inherits DevExpress.XtraReports.UI.XtraReport

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur d'états
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur d'états
    'Elle peut être modifiée à l'aide du Concepteur d'états. 
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand
        Me.GroupHeader_2 = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.Text10 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text11 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text13 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text14 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text17 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text19 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text20 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text21 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text22 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text23 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text30 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text31 = New DevExpress.XtraReports.UI.XRLabel
        Me.Box4 = New DevExpress.XtraReports.UI.XRControl
        Me.lblTri = New DevExpress.XtraReports.UI.XRLabel
        Me.Text1 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text4 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSelCodeDest = New DevExpress.XtraReports.UI.XRLabel
        Me.Text5 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSelRaisonSoc = New DevExpress.XtraReports.UI.XRLabel
        Me.Text18 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text3 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text6 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text7 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text9 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text2 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text8 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text32 = New DevExpress.XtraReports.UI.XRLabel
        Me.Box3 = New DevExpress.XtraReports.UI.XRControl
        Me.GroupHeaderPrelAuto = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.GroupHeaderSelection = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.GroupHeaderTri = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand
        Me.Text16 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSoc = New DevExpress.XtraReports.UI.XRLabel
        Me.lblRepere = New DevExpress.XtraReports.UI.XRLabel
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel
        Me.Box2 = New DevExpress.XtraReports.UI.XRControl
        Me.lblDEST_CODE_1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDEST_RS_1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDOD_AGENCE_1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDOD_RIB_1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDEST_RS_2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDOD_AGENCE_2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDOD_RIB_2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblAuto = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDEST_MONTANT_3 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDEST_LIBELLE_3 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDEST_REF_3 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblPremierPrel = New DevExpress.XtraReports.UI.XRLabel
        Me.lblNbPrelAEffectuer = New DevExpress.XtraReports.UI.XRLabel
        Me.lblPeriodicite = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDuree = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDernierPrel = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDEST_MONTANT_4 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDEST_LIBELLE_4 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDEST_REF_4 = New DevExpress.XtraReports.UI.XRLabel
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
        Me.Text26 = New DevExpress.XtraReports.UI.XRLabel
        Me.DetailReport_1 = New DevExpress.XtraReports.UI.DetailReportBand
        Me.Detail_1 = New DevExpress.XtraReports.UI.DetailBand
        Me.DetailReport_2 = New DevExpress.XtraReports.UI.DetailReportBand
        Me.Detail_2 = New DevExpress.XtraReports.UI.DetailBand
        Me.DetailReport_3 = New DevExpress.XtraReports.UI.DetailReportBand
        Me.Detail_3 = New DevExpress.XtraReports.UI.DetailBand
        Me.DetailReport_4 = New DevExpress.XtraReports.UI.DetailReportBand
        Me.Detail_4 = New DevExpress.XtraReports.UI.DetailBand
        Me.GroupHeader_1 = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.Text33 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrControl5 = New DevExpress.XtraReports.UI.XRControl
        Me.lblTotal = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupFooter4 = New DevExpress.XtraReports.UI.GroupFooterBand
        Me.GroupFooter = New DevExpress.XtraReports.UI.GroupFooterBand
        Me.XrCrossBandBox1 = New DevExpress.XtraReports.UI.XRCrossBandBox
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.BackColor = System.Drawing.Color.Transparent
        Me.Detail.Height = 0
        Me.Detail.Name = "Detail"
        Me.Detail.StylePriority.UseBackColor = False
        '
        'GroupHeader_2
        '
        Me.GroupHeader_2.BackColor = System.Drawing.Color.Transparent
        Me.GroupHeader_2.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text10, Me.Text11, Me.Text13, Me.Text14, Me.Text17, Me.Text19, Me.Text20, Me.Text21, Me.Text22, Me.Text23, Me.Text30, Me.Text31, Me.Box4})
        Me.GroupHeader_2.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("SOC_CODE", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.GroupHeader_2.Height = 79
        Me.GroupHeader_2.Name = "GroupHeader_2"
        Me.GroupHeader_2.RepeatEveryPage = True
        Me.GroupHeader_2.StylePriority.UseBackColor = False
        '
        'Text10
        '
        Me.Text10.BackColor = System.Drawing.Color.Transparent
        Me.Text10.BorderColor = System.Drawing.Color.Black
        Me.Text10.CanGrow = False
        Me.Text10.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text10.ForeColor = System.Drawing.Color.Black
        Me.Text10.Location = New System.Drawing.Point(2, 0)
        Me.Text10.Name = "Text10"
        Me.Text10.Size = New System.Drawing.Size(123, 14)
        Me.Text10.StylePriority.UseBackColor = False
        Me.Text10.StylePriority.UseTextAlignment = False
        Me.Text10.Text = "Code destinataire"
        Me.Text10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text11
        '
        Me.Text11.BackColor = System.Drawing.Color.Transparent
        Me.Text11.BorderColor = System.Drawing.Color.Black
        Me.Text11.CanGrow = False
        Me.Text11.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text11.ForeColor = System.Drawing.Color.Black
        Me.Text11.Location = New System.Drawing.Point(133, 0)
        Me.Text11.Name = "Text11"
        Me.Text11.Size = New System.Drawing.Size(158, 14)
        Me.Text11.StylePriority.UseBackColor = False
        Me.Text11.StylePriority.UseTextAlignment = False
        Me.Text11.Text = "Nom ou Raison Sociale"
        Me.Text11.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text13
        '
        Me.Text13.BackColor = System.Drawing.Color.Transparent
        Me.Text13.BorderColor = System.Drawing.Color.Black
        Me.Text13.CanGrow = False
        Me.Text13.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text13.ForeColor = System.Drawing.Color.Black
        Me.Text13.Location = New System.Drawing.Point(292, 0)
        Me.Text13.Name = "Text13"
        Me.Text13.Size = New System.Drawing.Size(225, 14)
        Me.Text13.StylePriority.UseBackColor = False
        Me.Text13.StylePriority.UseTextAlignment = False
        Me.Text13.Text = "Domiciliation"
        Me.Text13.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text14
        '
        Me.Text14.BackColor = System.Drawing.Color.Transparent
        Me.Text14.BorderColor = System.Drawing.Color.Black
        Me.Text14.CanGrow = False
        Me.Text14.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text14.ForeColor = System.Drawing.Color.Black
        Me.Text14.Location = New System.Drawing.Point(525, 0)
        Me.Text14.Name = "Text14"
        Me.Text14.Size = New System.Drawing.Size(133, 14)
        Me.Text14.StylePriority.UseBackColor = False
        Me.Text14.StylePriority.UseTextAlignment = False
        Me.Text14.Text = "RIB"
        Me.Text14.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text17
        '
        Me.Text17.BackColor = System.Drawing.Color.Transparent
        Me.Text17.BorderColor = System.Drawing.Color.Black
        Me.Text17.CanGrow = False
        Me.Text17.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.Text17.ForeColor = System.Drawing.Color.Black
        Me.Text17.Location = New System.Drawing.Point(292, 28)
        Me.Text17.Name = "Text17"
        Me.Text17.Size = New System.Drawing.Size(225, 14)
        Me.Text17.StylePriority.UseBackColor = False
        Me.Text17.StylePriority.UseTextAlignment = False
        Me.Text17.Text = "Périodicité"
        Me.Text17.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text19
        '
        Me.Text19.BackColor = System.Drawing.Color.Transparent
        Me.Text19.BorderColor = System.Drawing.Color.Black
        Me.Text19.CanGrow = False
        Me.Text19.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.Text19.ForeColor = System.Drawing.Color.Black
        Me.Text19.Location = New System.Drawing.Point(525, 28)
        Me.Text19.Name = "Text19"
        Me.Text19.Size = New System.Drawing.Size(133, 14)
        Me.Text19.StylePriority.UseBackColor = False
        Me.Text19.StylePriority.UseTextAlignment = False
        Me.Text19.Text = "Durée"
        Me.Text19.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text20
        '
        Me.Text20.BackColor = System.Drawing.Color.Transparent
        Me.Text20.BorderColor = System.Drawing.Color.Black
        Me.Text20.CanGrow = False
        Me.Text20.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.Text20.ForeColor = System.Drawing.Color.Black
        Me.Text20.Location = New System.Drawing.Point(292, 42)
        Me.Text20.Name = "Text20"
        Me.Text20.Size = New System.Drawing.Size(225, 14)
        Me.Text20.StylePriority.UseBackColor = False
        Me.Text20.StylePriority.UseTextAlignment = False
        Me.Text20.Text = "Date du premier prél."
        Me.Text20.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text21
        '
        Me.Text21.BackColor = System.Drawing.Color.Transparent
        Me.Text21.BorderColor = System.Drawing.Color.Black
        Me.Text21.CanGrow = False
        Me.Text21.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.Text21.ForeColor = System.Drawing.Color.Black
        Me.Text21.Location = New System.Drawing.Point(292, 56)
        Me.Text21.Name = "Text21"
        Me.Text21.Size = New System.Drawing.Size(225, 14)
        Me.Text21.StylePriority.UseBackColor = False
        Me.Text21.StylePriority.UseTextAlignment = False
        Me.Text21.Text = "Date du dernier prél. effectué"
        Me.Text21.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text22
        '
        Me.Text22.BackColor = System.Drawing.Color.Transparent
        Me.Text22.BorderColor = System.Drawing.Color.Black
        Me.Text22.CanGrow = False
        Me.Text22.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.Text22.ForeColor = System.Drawing.Color.Black
        Me.Text22.Location = New System.Drawing.Point(525, 42)
        Me.Text22.Name = "Text22"
        Me.Text22.Size = New System.Drawing.Size(133, 14)
        Me.Text22.StylePriority.UseBackColor = False
        Me.Text22.StylePriority.UseTextAlignment = False
        Me.Text22.Text = "Nb de prél. à effectuer"
        Me.Text22.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text23
        '
        Me.Text23.BackColor = System.Drawing.Color.Transparent
        Me.Text23.BorderColor = System.Drawing.Color.Black
        Me.Text23.CanGrow = False
        Me.Text23.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.Text23.ForeColor = System.Drawing.Color.Black
        Me.Text23.Location = New System.Drawing.Point(525, 14)
        Me.Text23.Name = "Text23"
        Me.Text23.Size = New System.Drawing.Size(133, 14)
        Me.Text23.StylePriority.UseBackColor = False
        Me.Text23.StylePriority.UseTextAlignment = False
        Me.Text23.Text = "Montant"
        Me.Text23.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'Text30
        '
        Me.Text30.BackColor = System.Drawing.Color.Transparent
        Me.Text30.BorderColor = System.Drawing.Color.Black
        Me.Text30.CanGrow = False
        Me.Text30.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.Text30.ForeColor = System.Drawing.Color.Black
        Me.Text30.Location = New System.Drawing.Point(133, 14)
        Me.Text30.Name = "Text30"
        Me.Text30.Size = New System.Drawing.Size(158, 14)
        Me.Text30.StylePriority.UseBackColor = False
        Me.Text30.StylePriority.UseTextAlignment = False
        Me.Text30.Text = "Libelle"
        Me.Text30.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text31
        '
        Me.Text31.BackColor = System.Drawing.Color.Transparent
        Me.Text31.BorderColor = System.Drawing.Color.Black
        Me.Text31.CanGrow = False
        Me.Text31.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.Text31.ForeColor = System.Drawing.Color.Black
        Me.Text31.Location = New System.Drawing.Point(292, 14)
        Me.Text31.Name = "Text31"
        Me.Text31.Size = New System.Drawing.Size(225, 14)
        Me.Text31.StylePriority.UseBackColor = False
        Me.Text31.StylePriority.UseTextAlignment = False
        Me.Text31.Text = "Reference"
        Me.Text31.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Box4
        '
        Me.Box4.BackColor = System.Drawing.Color.Transparent
        Me.Box4.BorderColor = System.Drawing.Color.Black
        Me.Box4.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Box4.Location = New System.Drawing.Point(0, 0)
        Me.Box4.Name = "Box4"
        Me.Box4.Size = New System.Drawing.Size(667, 70)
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
        Me.lblTri.Size = New System.Drawing.Size(667, 14)
        Me.lblTri.StylePriority.UseBackColor = False
        Me.lblTri.Text = "Tri"
        Me.lblTri.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text1
        '
        Me.Text1.BackColor = System.Drawing.Color.Transparent
        Me.Text1.BorderColor = System.Drawing.Color.Black
        Me.Text1.CanGrow = False
        Me.Text1.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text1.ForeColor = System.Drawing.Color.Black
        Me.Text1.Location = New System.Drawing.Point(0, 0)
        Me.Text1.Name = "Text1"
        Me.Text1.Size = New System.Drawing.Size(58, 14)
        Me.Text1.StylePriority.UseBackColor = False
        Me.Text1.Text = "Sélection :"
        Me.Text1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text4
        '
        Me.Text4.BackColor = System.Drawing.Color.Transparent
        Me.Text4.BorderColor = System.Drawing.Color.Black
        Me.Text4.CanGrow = False
        Me.Text4.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text4.ForeColor = System.Drawing.Color.Black
        Me.Text4.Location = New System.Drawing.Point(58, 0)
        Me.Text4.Name = "Text4"
        Me.Text4.Size = New System.Drawing.Size(100, 14)
        Me.Text4.StylePriority.UseBackColor = False
        Me.Text4.Text = "Code destinataire :"
        Me.Text4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblSelCodeDest
        '
        Me.lblSelCodeDest.BackColor = System.Drawing.Color.Transparent
        Me.lblSelCodeDest.BorderColor = System.Drawing.Color.Black
        Me.lblSelCodeDest.CanGrow = False
        Me.lblSelCodeDest.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblSelCodeDest.ForeColor = System.Drawing.Color.Black
        Me.lblSelCodeDest.Location = New System.Drawing.Point(158, 0)
        Me.lblSelCodeDest.Name = "lblSelCodeDest"
        Me.lblSelCodeDest.Size = New System.Drawing.Size(508, 14)
        Me.lblSelCodeDest.StylePriority.UseBackColor = False
        Me.lblSelCodeDest.Text = "SelCode_Dest"
        Me.lblSelCodeDest.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text5
        '
        Me.Text5.BackColor = System.Drawing.Color.Transparent
        Me.Text5.BorderColor = System.Drawing.Color.Black
        Me.Text5.CanGrow = False
        Me.Text5.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text5.ForeColor = System.Drawing.Color.Black
        Me.Text5.Location = New System.Drawing.Point(58, 14)
        Me.Text5.Name = "Text5"
        Me.Text5.Size = New System.Drawing.Size(100, 14)
        Me.Text5.StylePriority.UseBackColor = False
        Me.Text5.Text = "Raison Sociale :"
        Me.Text5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblSelRaisonSoc
        '
        Me.lblSelRaisonSoc.BackColor = System.Drawing.Color.Transparent
        Me.lblSelRaisonSoc.BorderColor = System.Drawing.Color.Black
        Me.lblSelRaisonSoc.CanGrow = False
        Me.lblSelRaisonSoc.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblSelRaisonSoc.ForeColor = System.Drawing.Color.Black
        Me.lblSelRaisonSoc.Location = New System.Drawing.Point(158, 14)
        Me.lblSelRaisonSoc.Name = "lblSelRaisonSoc"
        Me.lblSelRaisonSoc.Size = New System.Drawing.Size(508, 14)
        Me.lblSelRaisonSoc.StylePriority.UseBackColor = False
        Me.lblSelRaisonSoc.Text = "SelRaison_Soc"
        Me.lblSelRaisonSoc.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text18
        '
        Me.Text18.BackColor = System.Drawing.Color.Transparent
        Me.Text18.BorderColor = System.Drawing.Color.Black
        Me.Text18.CanGrow = False
        Me.Text18.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Italic)
        Me.Text18.ForeColor = System.Drawing.Color.Black
        Me.Text18.Location = New System.Drawing.Point(0, 0)
        Me.Text18.Name = "Text18"
        Me.Text18.Size = New System.Drawing.Size(667, 14)
        Me.Text18.StylePriority.UseBackColor = False
        Me.Text18.Text = "Prélèvements automatiques uniquement"
        Me.Text18.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text3
        '
        Me.Text3.BackColor = System.Drawing.Color.Transparent
        Me.Text3.BorderColor = System.Drawing.Color.Black
        Me.Text3.CanGrow = False
        Me.Text3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text3.ForeColor = System.Drawing.Color.Black
        Me.Text3.Location = New System.Drawing.Point(8, 0)
        Me.Text3.Name = "Text3"
        Me.Text3.Size = New System.Drawing.Size(125, 14)
        Me.Text3.StylePriority.UseBackColor = False
        Me.Text3.StylePriority.UseTextAlignment = False
        Me.Text3.Text = "Code destinataire"
        Me.Text3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text6
        '
        Me.Text6.BackColor = System.Drawing.Color.Transparent
        Me.Text6.BorderColor = System.Drawing.Color.Black
        Me.Text6.CanGrow = False
        Me.Text6.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text6.ForeColor = System.Drawing.Color.Black
        Me.Text6.Location = New System.Drawing.Point(133, 0)
        Me.Text6.Name = "Text6"
        Me.Text6.Size = New System.Drawing.Size(158, 14)
        Me.Text6.StylePriority.UseBackColor = False
        Me.Text6.StylePriority.UseTextAlignment = False
        Me.Text6.Text = "Nom ou Raison Sociale"
        Me.Text6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text7
        '
        Me.Text7.BackColor = System.Drawing.Color.Transparent
        Me.Text7.BorderColor = System.Drawing.Color.Black
        Me.Text7.CanGrow = False
        Me.Text7.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text7.ForeColor = System.Drawing.Color.Black
        Me.Text7.Location = New System.Drawing.Point(292, 0)
        Me.Text7.Name = "Text7"
        Me.Text7.Size = New System.Drawing.Size(150, 14)
        Me.Text7.StylePriority.UseBackColor = False
        Me.Text7.StylePriority.UseTextAlignment = False
        Me.Text7.Text = "Domiciliation"
        Me.Text7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text9
        '
        Me.Text9.BackColor = System.Drawing.Color.Transparent
        Me.Text9.BorderColor = System.Drawing.Color.Black
        Me.Text9.CanGrow = False
        Me.Text9.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text9.ForeColor = System.Drawing.Color.Black
        Me.Text9.Location = New System.Drawing.Point(525, 0)
        Me.Text9.Name = "Text9"
        Me.Text9.Size = New System.Drawing.Size(133, 14)
        Me.Text9.StylePriority.UseBackColor = False
        Me.Text9.StylePriority.UseTextAlignment = False
        Me.Text9.Text = "RIB"
        Me.Text9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text2
        '
        Me.Text2.BackColor = System.Drawing.Color.Transparent
        Me.Text2.BorderColor = System.Drawing.Color.Black
        Me.Text2.CanGrow = False
        Me.Text2.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.Text2.ForeColor = System.Drawing.Color.Black
        Me.Text2.Location = New System.Drawing.Point(133, 14)
        Me.Text2.Name = "Text2"
        Me.Text2.Size = New System.Drawing.Size(158, 14)
        Me.Text2.StylePriority.UseBackColor = False
        Me.Text2.StylePriority.UseTextAlignment = False
        Me.Text2.Text = "Libelle"
        Me.Text2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text8
        '
        Me.Text8.BackColor = System.Drawing.Color.Transparent
        Me.Text8.BorderColor = System.Drawing.Color.Black
        Me.Text8.CanGrow = False
        Me.Text8.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.Text8.ForeColor = System.Drawing.Color.Black
        Me.Text8.Location = New System.Drawing.Point(292, 14)
        Me.Text8.Name = "Text8"
        Me.Text8.Size = New System.Drawing.Size(150, 14)
        Me.Text8.StylePriority.UseBackColor = False
        Me.Text8.StylePriority.UseTextAlignment = False
        Me.Text8.Text = "Reference"
        Me.Text8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text32
        '
        Me.Text32.BackColor = System.Drawing.Color.Transparent
        Me.Text32.BorderColor = System.Drawing.Color.Black
        Me.Text32.CanGrow = False
        Me.Text32.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.Text32.ForeColor = System.Drawing.Color.Black
        Me.Text32.Location = New System.Drawing.Point(525, 14)
        Me.Text32.Name = "Text32"
        Me.Text32.Size = New System.Drawing.Size(133, 14)
        Me.Text32.StylePriority.UseBackColor = False
        Me.Text32.StylePriority.UseTextAlignment = False
        Me.Text32.Text = "Montant"
        Me.Text32.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'Box3
        '
        Me.Box3.BackColor = System.Drawing.Color.Transparent
        Me.Box3.BorderColor = System.Drawing.Color.Black
        Me.Box3.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Box3.Location = New System.Drawing.Point(0, 0)
        Me.Box3.Name = "Box3"
        Me.Box3.Size = New System.Drawing.Size(667, 28)
        Me.Box3.StylePriority.UseBackColor = False
        Me.Box3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeaderPrelAuto
        '
        Me.GroupHeaderPrelAuto.BackColor = System.Drawing.Color.Transparent
        Me.GroupHeaderPrelAuto.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text18})
        Me.GroupHeaderPrelAuto.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("Group1", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.GroupHeaderPrelAuto.Height = 22
        Me.GroupHeaderPrelAuto.Level = 2
        Me.GroupHeaderPrelAuto.Name = "GroupHeaderPrelAuto"
        Me.GroupHeaderPrelAuto.StylePriority.UseBackColor = False
        '
        'GroupHeaderSelection
        '
        Me.GroupHeaderSelection.BackColor = System.Drawing.Color.Transparent
        Me.GroupHeaderSelection.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text1, Me.Text5, Me.lblSelCodeDest, Me.Text4, Me.lblSelRaisonSoc})
        Me.GroupHeaderSelection.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("Group2", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.GroupHeaderSelection.Height = 36
        Me.GroupHeaderSelection.Level = 3
        Me.GroupHeaderSelection.Name = "GroupHeaderSelection"
        Me.GroupHeaderSelection.StylePriority.UseBackColor = False
        '
        'GroupHeaderTri
        '
        Me.GroupHeaderTri.BackColor = System.Drawing.Color.Transparent
        Me.GroupHeaderTri.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTri})
        Me.GroupHeaderTri.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("Group3", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.GroupHeaderTri.Height = 22
        Me.GroupHeaderTri.Level = 4
        Me.GroupHeaderTri.Name = "GroupHeaderTri"
        Me.GroupHeaderTri.StylePriority.UseBackColor = False
        '
        'PageHeader
        '
        Me.PageHeader.BackColor = System.Drawing.Color.Transparent
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text16, Me.lblSoc, Me.lblRepere, Me.XrPageInfo1, Me.lblDate, Me.Box2})
        Me.PageHeader.Height = 108
        Me.PageHeader.Name = "PageHeader"
        Me.PageHeader.StylePriority.UseBackColor = False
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
        Me.Text16.Text = "Liste des destinataires"
        Me.Text16.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblSoc
        '
        Me.lblSoc.BackColor = System.Drawing.Color.Transparent
        Me.lblSoc.BorderColor = System.Drawing.Color.Black
        Me.lblSoc.CanGrow = False
        Me.lblSoc.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblSoc.ForeColor = System.Drawing.Color.Black
        Me.lblSoc.Location = New System.Drawing.Point(0, 50)
        Me.lblSoc.Name = "lblSoc"
        Me.lblSoc.Size = New System.Drawing.Size(667, 25)
        Me.lblSoc.StylePriority.UseBackColor = False
        Me.lblSoc.StylePriority.UseTextAlignment = False
        Me.lblSoc.Text = "Société : strNom_Soc"
        Me.lblSoc.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblRepere
        '
        Me.lblRepere.BackColor = System.Drawing.Color.Transparent
        Me.lblRepere.BorderColor = System.Drawing.Color.Black
        Me.lblRepere.CanGrow = False
        Me.lblRepere.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblRepere.ForeColor = System.Drawing.Color.Black
        Me.lblRepere.Location = New System.Drawing.Point(0, 75)
        Me.lblRepere.Name = "lblRepere"
        Me.lblRepere.Size = New System.Drawing.Size(667, 25)
        Me.lblRepere.StylePriority.UseBackColor = False
        Me.lblRepere.StylePriority.UseTextAlignment = False
        Me.lblRepere.Text = "Groupe : strSel_Repere"
        Me.lblRepere.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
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
        'Box2
        '
        Me.Box2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Box2.BorderColor = System.Drawing.Color.Black
        Me.Box2.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Box2.Location = New System.Drawing.Point(0, 25)
        Me.Box2.Name = "Box2"
        Me.Box2.Size = New System.Drawing.Size(667, 75)
        Me.Box2.StylePriority.UseBackColor = False
        Me.Box2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDEST_CODE_1
        '
        Me.lblDEST_CODE_1.BackColor = System.Drawing.Color.Transparent
        Me.lblDEST_CODE_1.BorderColor = System.Drawing.Color.Black
        Me.lblDEST_CODE_1.CanGrow = False
        Me.lblDEST_CODE_1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDEST_CODE_1.ForeColor = System.Drawing.Color.Black
        Me.lblDEST_CODE_1.Location = New System.Drawing.Point(8, 0)
        Me.lblDEST_CODE_1.Name = "lblDEST_CODE_1"
        Me.lblDEST_CODE_1.Size = New System.Drawing.Size(123, 14)
        Me.lblDEST_CODE_1.StylePriority.UseBackColor = False
        Me.lblDEST_CODE_1.StylePriority.UseTextAlignment = False
        Me.lblDEST_CODE_1.Text = "DEST_CODE_1"
        Me.lblDEST_CODE_1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDEST_RS_1
        '
        Me.lblDEST_RS_1.BackColor = System.Drawing.Color.Transparent
        Me.lblDEST_RS_1.BorderColor = System.Drawing.Color.Black
        Me.lblDEST_RS_1.CanGrow = False
        Me.lblDEST_RS_1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDEST_RS_1.ForeColor = System.Drawing.Color.Black
        Me.lblDEST_RS_1.Location = New System.Drawing.Point(133, 0)
        Me.lblDEST_RS_1.Name = "lblDEST_RS_1"
        Me.lblDEST_RS_1.Size = New System.Drawing.Size(158, 14)
        Me.lblDEST_RS_1.StylePriority.UseBackColor = False
        Me.lblDEST_RS_1.StylePriority.UseTextAlignment = False
        Me.lblDEST_RS_1.Text = "DEST_RS_1"
        Me.lblDEST_RS_1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDOD_AGENCE_1
        '
        Me.lblDOD_AGENCE_1.BackColor = System.Drawing.Color.Transparent
        Me.lblDOD_AGENCE_1.BorderColor = System.Drawing.Color.Black
        Me.lblDOD_AGENCE_1.CanGrow = False
        Me.lblDOD_AGENCE_1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDOD_AGENCE_1.ForeColor = System.Drawing.Color.Black
        Me.lblDOD_AGENCE_1.Location = New System.Drawing.Point(292, 0)
        Me.lblDOD_AGENCE_1.Name = "lblDOD_AGENCE_1"
        Me.lblDOD_AGENCE_1.Size = New System.Drawing.Size(225, 14)
        Me.lblDOD_AGENCE_1.StylePriority.UseBackColor = False
        Me.lblDOD_AGENCE_1.StylePriority.UseTextAlignment = False
        Me.lblDOD_AGENCE_1.Text = "DOD_AGENCE_1"
        Me.lblDOD_AGENCE_1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDOD_RIB_1
        '
        Me.lblDOD_RIB_1.BackColor = System.Drawing.Color.Transparent
        Me.lblDOD_RIB_1.BorderColor = System.Drawing.Color.Black
        Me.lblDOD_RIB_1.CanGrow = False
        Me.lblDOD_RIB_1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDOD_RIB_1.ForeColor = System.Drawing.Color.Black
        Me.lblDOD_RIB_1.Location = New System.Drawing.Point(525, 0)
        Me.lblDOD_RIB_1.Name = "lblDOD_RIB_1"
        Me.lblDOD_RIB_1.Size = New System.Drawing.Size(133, 14)
        Me.lblDOD_RIB_1.StylePriority.UseBackColor = False
        Me.lblDOD_RIB_1.StylePriority.UseTextAlignment = False
        Me.lblDOD_RIB_1.Text = "DOD_RIB_1"
        Me.lblDOD_RIB_1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDEST_RS_2
        '
        Me.lblDEST_RS_2.BackColor = System.Drawing.Color.Transparent
        Me.lblDEST_RS_2.BorderColor = System.Drawing.Color.Black
        Me.lblDEST_RS_2.CanGrow = False
        Me.lblDEST_RS_2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDEST_RS_2.ForeColor = System.Drawing.Color.Black
        Me.lblDEST_RS_2.Location = New System.Drawing.Point(133, 0)
        Me.lblDEST_RS_2.Name = "lblDEST_RS_2"
        Me.lblDEST_RS_2.Size = New System.Drawing.Size(158, 14)
        Me.lblDEST_RS_2.StylePriority.UseBackColor = False
        Me.lblDEST_RS_2.StylePriority.UseTextAlignment = False
        Me.lblDEST_RS_2.Text = "DEST_RS_2"
        Me.lblDEST_RS_2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDOD_AGENCE_2
        '
        Me.lblDOD_AGENCE_2.BackColor = System.Drawing.Color.Transparent
        Me.lblDOD_AGENCE_2.BorderColor = System.Drawing.Color.Black
        Me.lblDOD_AGENCE_2.CanGrow = False
        Me.lblDOD_AGENCE_2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDOD_AGENCE_2.ForeColor = System.Drawing.Color.Black
        Me.lblDOD_AGENCE_2.Location = New System.Drawing.Point(292, 0)
        Me.lblDOD_AGENCE_2.Name = "lblDOD_AGENCE_2"
        Me.lblDOD_AGENCE_2.Size = New System.Drawing.Size(225, 14)
        Me.lblDOD_AGENCE_2.StylePriority.UseBackColor = False
        Me.lblDOD_AGENCE_2.StylePriority.UseTextAlignment = False
        Me.lblDOD_AGENCE_2.Text = "DOD_AGENCE_2"
        Me.lblDOD_AGENCE_2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDOD_RIB_2
        '
        Me.lblDOD_RIB_2.BackColor = System.Drawing.Color.Transparent
        Me.lblDOD_RIB_2.BorderColor = System.Drawing.Color.Black
        Me.lblDOD_RIB_2.CanGrow = False
        Me.lblDOD_RIB_2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDOD_RIB_2.ForeColor = System.Drawing.Color.Black
        Me.lblDOD_RIB_2.Location = New System.Drawing.Point(525, 0)
        Me.lblDOD_RIB_2.Name = "lblDOD_RIB_2"
        Me.lblDOD_RIB_2.Size = New System.Drawing.Size(133, 14)
        Me.lblDOD_RIB_2.StylePriority.UseBackColor = False
        Me.lblDOD_RIB_2.StylePriority.UseTextAlignment = False
        Me.lblDOD_RIB_2.Text = "DOD_RIB_2"
        Me.lblDOD_RIB_2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblAuto
        '
        Me.lblAuto.BackColor = System.Drawing.Color.Transparent
        Me.lblAuto.BorderColor = System.Drawing.Color.Black
        Me.lblAuto.CanGrow = False
        Me.lblAuto.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.lblAuto.ForeColor = System.Drawing.Color.Black
        Me.lblAuto.Location = New System.Drawing.Point(450, 0)
        Me.lblAuto.Name = "lblAuto"
        Me.lblAuto.Size = New System.Drawing.Size(75, 14)
        Me.lblAuto.StylePriority.UseBackColor = False
        Me.lblAuto.StylePriority.UseTextAlignment = False
        Me.lblAuto.Text = "Auto"
        Me.lblAuto.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblDEST_MONTANT_3
        '
        Me.lblDEST_MONTANT_3.BackColor = System.Drawing.Color.Transparent
        Me.lblDEST_MONTANT_3.BorderColor = System.Drawing.Color.Black
        Me.lblDEST_MONTANT_3.CanGrow = False
        Me.lblDEST_MONTANT_3.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.lblDEST_MONTANT_3.ForeColor = System.Drawing.Color.Black
        Me.lblDEST_MONTANT_3.Location = New System.Drawing.Point(525, 0)
        Me.lblDEST_MONTANT_3.Name = "lblDEST_MONTANT_3"
        Me.lblDEST_MONTANT_3.Size = New System.Drawing.Size(133, 14)
        Me.lblDEST_MONTANT_3.StylePriority.UseBackColor = False
        Me.lblDEST_MONTANT_3.StylePriority.UseTextAlignment = False
        Me.lblDEST_MONTANT_3.Text = "DEST_MONTANT EUR"
        Me.lblDEST_MONTANT_3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblDEST_LIBELLE_3
        '
        Me.lblDEST_LIBELLE_3.BackColor = System.Drawing.Color.Transparent
        Me.lblDEST_LIBELLE_3.BorderColor = System.Drawing.Color.Black
        Me.lblDEST_LIBELLE_3.CanGrow = False
        Me.lblDEST_LIBELLE_3.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.lblDEST_LIBELLE_3.ForeColor = System.Drawing.Color.Black
        Me.lblDEST_LIBELLE_3.Location = New System.Drawing.Point(133, 0)
        Me.lblDEST_LIBELLE_3.Name = "lblDEST_LIBELLE_3"
        Me.lblDEST_LIBELLE_3.Size = New System.Drawing.Size(158, 14)
        Me.lblDEST_LIBELLE_3.StylePriority.UseBackColor = False
        Me.lblDEST_LIBELLE_3.StylePriority.UseTextAlignment = False
        Me.lblDEST_LIBELLE_3.Text = "DEST_LIBELLE_3"
        Me.lblDEST_LIBELLE_3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDEST_REF_3
        '
        Me.lblDEST_REF_3.BackColor = System.Drawing.Color.Transparent
        Me.lblDEST_REF_3.BorderColor = System.Drawing.Color.Black
        Me.lblDEST_REF_3.CanGrow = False
        Me.lblDEST_REF_3.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.lblDEST_REF_3.ForeColor = System.Drawing.Color.Black
        Me.lblDEST_REF_3.Location = New System.Drawing.Point(292, 0)
        Me.lblDEST_REF_3.Name = "lblDEST_REF_3"
        Me.lblDEST_REF_3.Size = New System.Drawing.Size(159, 14)
        Me.lblDEST_REF_3.StylePriority.UseBackColor = False
        Me.lblDEST_REF_3.StylePriority.UseTextAlignment = False
        Me.lblDEST_REF_3.Text = "DEST_REF_3"
        Me.lblDEST_REF_3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblPremierPrel
        '
        Me.lblPremierPrel.BackColor = System.Drawing.Color.Transparent
        Me.lblPremierPrel.BorderColor = System.Drawing.Color.Black
        Me.lblPremierPrel.CanGrow = False
        Me.lblPremierPrel.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.lblPremierPrel.ForeColor = System.Drawing.Color.Black
        Me.lblPremierPrel.Location = New System.Drawing.Point(292, 28)
        Me.lblPremierPrel.Name = "lblPremierPrel"
        Me.lblPremierPrel.Size = New System.Drawing.Size(225, 14)
        Me.lblPremierPrel.StylePriority.UseBackColor = False
        Me.lblPremierPrel.StylePriority.UseTextAlignment = False
        Me.lblPremierPrel.Text = "Premier_Prel"
        Me.lblPremierPrel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblNbPrelAEffectuer
        '
        Me.lblNbPrelAEffectuer.BackColor = System.Drawing.Color.Transparent
        Me.lblNbPrelAEffectuer.BorderColor = System.Drawing.Color.Black
        Me.lblNbPrelAEffectuer.CanGrow = False
        Me.lblNbPrelAEffectuer.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.lblNbPrelAEffectuer.ForeColor = System.Drawing.Color.Black
        Me.lblNbPrelAEffectuer.Location = New System.Drawing.Point(525, 28)
        Me.lblNbPrelAEffectuer.Name = "lblNbPrelAEffectuer"
        Me.lblNbPrelAEffectuer.Size = New System.Drawing.Size(133, 14)
        Me.lblNbPrelAEffectuer.StylePriority.UseBackColor = False
        Me.lblNbPrelAEffectuer.StylePriority.UseTextAlignment = False
        Me.lblNbPrelAEffectuer.Text = "NbPrelA_Effectuer"
        Me.lblNbPrelAEffectuer.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblPeriodicite
        '
        Me.lblPeriodicite.BackColor = System.Drawing.Color.Transparent
        Me.lblPeriodicite.BorderColor = System.Drawing.Color.Black
        Me.lblPeriodicite.CanGrow = False
        Me.lblPeriodicite.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.lblPeriodicite.ForeColor = System.Drawing.Color.Black
        Me.lblPeriodicite.Location = New System.Drawing.Point(292, 14)
        Me.lblPeriodicite.Name = "lblPeriodicite"
        Me.lblPeriodicite.Size = New System.Drawing.Size(225, 14)
        Me.lblPeriodicite.StylePriority.UseBackColor = False
        Me.lblPeriodicite.StylePriority.UseTextAlignment = False
        Me.lblPeriodicite.Text = "Périodicité"
        Me.lblPeriodicite.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDuree
        '
        Me.lblDuree.BackColor = System.Drawing.Color.Transparent
        Me.lblDuree.BorderColor = System.Drawing.Color.Black
        Me.lblDuree.CanGrow = False
        Me.lblDuree.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.lblDuree.ForeColor = System.Drawing.Color.Black
        Me.lblDuree.Location = New System.Drawing.Point(525, 14)
        Me.lblDuree.Name = "lblDuree"
        Me.lblDuree.Size = New System.Drawing.Size(133, 14)
        Me.lblDuree.StylePriority.UseBackColor = False
        Me.lblDuree.StylePriority.UseTextAlignment = False
        Me.lblDuree.Text = "Durée"
        Me.lblDuree.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDernierPrel
        '
        Me.lblDernierPrel.BackColor = System.Drawing.Color.Transparent
        Me.lblDernierPrel.BorderColor = System.Drawing.Color.Black
        Me.lblDernierPrel.CanGrow = False
        Me.lblDernierPrel.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.lblDernierPrel.ForeColor = System.Drawing.Color.Black
        Me.lblDernierPrel.Location = New System.Drawing.Point(292, 42)
        Me.lblDernierPrel.Name = "lblDernierPrel"
        Me.lblDernierPrel.Size = New System.Drawing.Size(225, 14)
        Me.lblDernierPrel.StylePriority.UseBackColor = False
        Me.lblDernierPrel.StylePriority.UseTextAlignment = False
        Me.lblDernierPrel.Text = "Dernier_Prel"
        Me.lblDernierPrel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDEST_MONTANT_4
        '
        Me.lblDEST_MONTANT_4.BackColor = System.Drawing.Color.Transparent
        Me.lblDEST_MONTANT_4.BorderColor = System.Drawing.Color.Black
        Me.lblDEST_MONTANT_4.CanGrow = False
        Me.lblDEST_MONTANT_4.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.lblDEST_MONTANT_4.ForeColor = System.Drawing.Color.Black
        Me.lblDEST_MONTANT_4.Location = New System.Drawing.Point(525, 0)
        Me.lblDEST_MONTANT_4.Name = "lblDEST_MONTANT_4"
        Me.lblDEST_MONTANT_4.Size = New System.Drawing.Size(133, 14)
        Me.lblDEST_MONTANT_4.StylePriority.UseBackColor = False
        Me.lblDEST_MONTANT_4.StylePriority.UseTextAlignment = False
        Me.lblDEST_MONTANT_4.Text = "DEST_MONTANT EUR"
        Me.lblDEST_MONTANT_4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblDEST_LIBELLE_4
        '
        Me.lblDEST_LIBELLE_4.BackColor = System.Drawing.Color.Transparent
        Me.lblDEST_LIBELLE_4.BorderColor = System.Drawing.Color.Black
        Me.lblDEST_LIBELLE_4.CanGrow = False
        Me.lblDEST_LIBELLE_4.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.lblDEST_LIBELLE_4.ForeColor = System.Drawing.Color.Black
        Me.lblDEST_LIBELLE_4.Location = New System.Drawing.Point(133, 0)
        Me.lblDEST_LIBELLE_4.Name = "lblDEST_LIBELLE_4"
        Me.lblDEST_LIBELLE_4.Size = New System.Drawing.Size(158, 14)
        Me.lblDEST_LIBELLE_4.StylePriority.UseBackColor = False
        Me.lblDEST_LIBELLE_4.StylePriority.UseTextAlignment = False
        Me.lblDEST_LIBELLE_4.Text = "DEST_LIBELLE_4"
        Me.lblDEST_LIBELLE_4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDEST_REF_4
        '
        Me.lblDEST_REF_4.BackColor = System.Drawing.Color.Transparent
        Me.lblDEST_REF_4.BorderColor = System.Drawing.Color.Black
        Me.lblDEST_REF_4.CanGrow = False
        Me.lblDEST_REF_4.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.lblDEST_REF_4.ForeColor = System.Drawing.Color.Black
        Me.lblDEST_REF_4.Location = New System.Drawing.Point(292, 0)
        Me.lblDEST_REF_4.Name = "lblDEST_REF_4"
        Me.lblDEST_REF_4.Size = New System.Drawing.Size(225, 14)
        Me.lblDEST_REF_4.StylePriority.UseBackColor = False
        Me.lblDEST_REF_4.StylePriority.UseTextAlignment = False
        Me.lblDEST_REF_4.Text = "DEST_REF_4"
        Me.lblDEST_REF_4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'PageFooter
        '
        Me.PageFooter.BackColor = System.Drawing.Color.Transparent
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text26})
        Me.PageFooter.Height = 23
        Me.PageFooter.Name = "PageFooter"
        Me.PageFooter.StylePriority.UseBackColor = False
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
        'DetailReport_1
        '
        Me.DetailReport_1.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail_1})
        Me.DetailReport_1.Level = 0
        Me.DetailReport_1.Name = "DetailReport_1"
        '
        'Detail_1
        '
        Me.Detail_1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblDEST_CODE_1, Me.lblDOD_AGENCE_1, Me.lblDEST_RS_1, Me.lblDOD_RIB_1})
        Me.Detail_1.Height = 14
        Me.Detail_1.Name = "Detail_1"
        '
        'DetailReport_2
        '
        Me.DetailReport_2.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail_2})
        Me.DetailReport_2.Level = 1
        Me.DetailReport_2.Name = "DetailReport_2"
        '
        'Detail_2
        '
        Me.Detail_2.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblDEST_RS_2, Me.lblDOD_AGENCE_2, Me.lblDOD_RIB_2})
        Me.Detail_2.Height = 14
        Me.Detail_2.Name = "Detail_2"
        '
        'DetailReport_3
        '
        Me.DetailReport_3.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail_3})
        Me.DetailReport_3.Level = 2
        Me.DetailReport_3.Name = "DetailReport_3"
        '
        'Detail_3
        '
        Me.Detail_3.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblDEST_LIBELLE_3, Me.lblDEST_REF_3, Me.lblDEST_MONTANT_3, Me.lblAuto})
        Me.Detail_3.Height = 14
        Me.Detail_3.Name = "Detail_3"
        '
        'DetailReport_4
        '
        Me.DetailReport_4.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail_4})
        Me.DetailReport_4.Level = 3
        Me.DetailReport_4.Name = "DetailReport_4"
        '
        'Detail_4
        '
        Me.Detail_4.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblDEST_LIBELLE_4, Me.lblDEST_REF_4, Me.lblDEST_MONTANT_4, Me.lblDernierPrel, Me.lblDuree, Me.lblPeriodicite, Me.lblNbPrelAEffectuer, Me.lblPremierPrel})
        Me.Detail_4.Height = 56
        Me.Detail_4.Name = "Detail_4"
        '
        'GroupHeader_1
        '
        Me.GroupHeader_1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text3, Me.Text33, Me.Text32, Me.Text8, Me.Text2, Me.Text9, Me.Text7, Me.Text6, Me.Box3, Me.XrControl5})
        Me.GroupHeader_1.Height = 35
        Me.GroupHeader_1.Level = 1
        Me.GroupHeader_1.Name = "GroupHeader_1"
        Me.GroupHeader_1.RepeatEveryPage = True
        '
        'Text33
        '
        Me.Text33.BackColor = System.Drawing.Color.Transparent
        Me.Text33.BorderColor = System.Drawing.Color.Black
        Me.Text33.CanGrow = False
        Me.Text33.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.Text33.ForeColor = System.Drawing.Color.Black
        Me.Text33.Location = New System.Drawing.Point(442, 0)
        Me.Text33.Name = "Text33"
        Me.Text33.Size = New System.Drawing.Size(83, 14)
        Me.Text33.StylePriority.UseBackColor = False
        Me.Text33.StylePriority.UseTextAlignment = False
        Me.Text33.Text = "Type"
        Me.Text33.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'XrControl5
        '
        Me.XrControl5.BackColor = System.Drawing.Color.Transparent
        Me.XrControl5.BorderColor = System.Drawing.Color.Black
        Me.XrControl5.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrControl5.Location = New System.Drawing.Point(0, 33)
        Me.XrControl5.Name = "XrControl5"
        Me.XrControl5.Size = New System.Drawing.Size(667, 2)
        Me.XrControl5.StylePriority.UseBackColor = False
        Me.XrControl5.StylePriority.UseBorders = False
        Me.XrControl5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblTotal
        '
        Me.lblTotal.BackColor = System.Drawing.Color.Transparent
        Me.lblTotal.BorderColor = System.Drawing.Color.Black
        Me.lblTotal.CanGrow = False
        Me.lblTotal.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblTotal.ForeColor = System.Drawing.Color.Black
        Me.lblTotal.Location = New System.Drawing.Point(0, 8)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(667, 14)
        Me.lblTotal.StylePriority.UseBackColor = False
        Me.lblTotal.Text = "Total"
        Me.lblTotal.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupFooter4
        '
        Me.GroupFooter4.BackColor = System.Drawing.Color.Transparent
        Me.GroupFooter4.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTotal})
        Me.GroupFooter4.Height = 31
        Me.GroupFooter4.Level = 1
        Me.GroupFooter4.Name = "GroupFooter4"
        Me.GroupFooter4.StylePriority.UseBackColor = False
        '
        'GroupFooter
        '
        Me.GroupFooter.Height = 2
        Me.GroupFooter.Name = "GroupFooter"
        Me.GroupFooter.RepeatEveryPage = True
        '
        'XrCrossBandBox1
        '
        Me.XrCrossBandBox1.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox1.BorderWidth = 1
        Me.XrCrossBandBox1.EndBand = Me.GroupFooter
        Me.XrCrossBandBox1.EndPoint = New System.Drawing.Point(0, 2)
        Me.XrCrossBandBox1.Name = "XrCrossBandBox1"
        Me.XrCrossBandBox1.StartBand = Me.GroupHeader_2
        Me.XrCrossBandBox1.StartPoint = New System.Drawing.Point(0, 77)
        Me.XrCrossBandBox1.Width = 667
        '
        'XR_PREL_GroupeDestinatairesListe
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.GroupHeader_2, Me.GroupHeaderPrelAuto, Me.GroupHeaderSelection, Me.GroupHeaderTri, Me.GroupFooter4, Me.PageHeader, Me.PageFooter, Me.DetailReport_1, Me.DetailReport_2, Me.DetailReport_3, Me.DetailReport_4, Me.GroupHeader_1, Me.GroupFooter})
        Me.CrossBandControls.AddRange(New DevExpress.XtraReports.UI.XRCrossBandControl() {Me.XrCrossBandBox1})
        Me.Margins = New System.Drawing.Printing.Margins(80, 80, 80, 40)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Version = "9.2"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents lblDEST_CODE_1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDEST_RS_1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDOD_AGENCE_1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDOD_RIB_1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDEST_RS_2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDOD_AGENCE_2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDOD_RIB_2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblAuto As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDEST_MONTANT_3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDEST_LIBELLE_3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDEST_REF_3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblPremierPrel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNbPrelAEffectuer As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblPeriodicite As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDuree As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDernierPrel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDEST_MONTANT_4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDEST_LIBELLE_4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDEST_REF_4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeader_2 As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents lblTri As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSelCodeDest As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSelRaisonSoc As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text18 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text9 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text8 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text32 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Box3 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents Box4 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents Text10 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text11 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text13 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text14 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text17 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text19 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text20 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text21 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text22 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text23 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text30 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text31 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeaderPrelAuto As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderSelection As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderTri As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents Box2 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents Text16 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSoc As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblRepere As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents DetailReport_1 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Detail_1 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailReport_2 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Detail_2 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailReport_3 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Detail_3 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailReport_4 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Detail_4 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents lblDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeader_1 As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents Text33 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrControl5 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents Text26 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTotal As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupFooter4 As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents GroupFooter As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents XrCrossBandBox1 As DevExpress.XtraReports.UI.XRCrossBandBox
End Class
