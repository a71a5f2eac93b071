Partial Class XR_PREL_EnCours
    Inherits DevExpress.XtraReports.UI.XtraReport

    'NOTE : la procédure suivante est requise par le Concepteur de l'État
    'Elle peut être modifiée à l'aide du Concepteur de l'État.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        '
        'Text48
        '
        Me.Text48.BorderColor = System.Drawing.Color.Black
        Me.Text48.CanGrow = False
        Me.Text48.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text48.ForeColor = System.Drawing.Color.Black
        Me.Text48.Location = New System.Drawing.Point(2, 25)
        Me.Text48.Name = "Text48"
        Me.Text48.Size = New System.Drawing.Size(50, 14)
        Me.Text48.StylePriority.UseBackColor = False
        Me.Text48.Text = "Exécution"
        Me.Text48.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblTitreHeader4
        '
        Me.lblTitreHeader4.BackColor = System.Drawing.Color.Transparent
        Me.lblTitreHeader4.BorderColor = System.Drawing.Color.Black
        Me.lblTitreHeader4.CanGrow = False
        Me.lblTitreHeader4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitreHeader4.ForeColor = System.Drawing.Color.Black
        Me.lblTitreHeader4.Location = New System.Drawing.Point(0, 0)
        Me.lblTitreHeader4.Name = "lblTitreHeader4"
        Me.lblTitreHeader4.Size = New System.Drawing.Size(666, 13)
        Me.lblTitreHeader4.StylePriority.UseBackColor = False
        Me.lblTitreHeader4.StylePriority.UseFont = False
        Me.lblTitreHeader4.Text = "Titre"
        Me.lblTitreHeader4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrControl3
        '
        Me.XrControl3.BackColor = System.Drawing.Color.Transparent
        Me.XrControl3.BorderColor = System.Drawing.Color.Black
        Me.XrControl3.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right
        Me.XrControl3.Location = New System.Drawing.Point(0, 45)
        Me.XrControl3.Name = "XrControl3"
        Me.XrControl3.Size = New System.Drawing.Size(667, 4)
        Me.XrControl3.StylePriority.UseBackColor = False
        Me.XrControl3.StylePriority.UseBorderColor = False
        Me.XrControl3.StylePriority.UseBorders = False
        Me.XrControl3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeaderTousSelectionDestinataireSelectionGroupe
        '
        Me.GroupHeaderTousSelectionDestinataireSelectionGroupe.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text47, Me.Text46, Me.Text45, Me.Text44, Me.Text43, Me.Text41, Me.Text40, Me.lblTitreHeader3, Me.XrControl2})
        Me.GroupHeaderTousSelectionDestinataireSelectionGroupe.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("Group3", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.GroupHeaderTousSelectionDestinataireSelectionGroupe.Height = 63
        Me.GroupHeaderTousSelectionDestinataireSelectionGroupe.Level = 2
        Me.GroupHeaderTousSelectionDestinataireSelectionGroupe.Name = "GroupHeaderTousSelectionDestinataireSelectionGroupe"
        Me.GroupHeaderTousSelectionDestinataireSelectionGroupe.RepeatEveryPage = True
        Me.GroupHeaderTousSelectionDestinataireSelectionGroupe.Visible = False
        '
        'Text47
        '
        Me.Text47.BackColor = System.Drawing.Color.Transparent
        Me.Text47.BorderColor = System.Drawing.Color.Black
        Me.Text47.CanGrow = False
        Me.Text47.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text47.ForeColor = System.Drawing.Color.Black
        Me.Text47.Location = New System.Drawing.Point(475, 39)
        Me.Text47.Name = "Text47"
        Me.Text47.Size = New System.Drawing.Size(191, 14)
        Me.Text47.StylePriority.UseBackColor = False
        Me.Text47.Text = "Référence"
        Me.Text47.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text46
        '
        Me.Text46.BackColor = System.Drawing.Color.Transparent
        Me.Text46.BorderColor = System.Drawing.Color.Black
        Me.Text46.CanGrow = False
        Me.Text46.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text46.ForeColor = System.Drawing.Color.Black
        Me.Text46.Location = New System.Drawing.Point(183, 39)
        Me.Text46.Name = "Text46"
        Me.Text46.Size = New System.Drawing.Size(292, 14)
        Me.Text46.StylePriority.UseBackColor = False
        Me.Text46.Text = "Libellé"
        Me.Text46.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text45
        '
        Me.Text45.BackColor = System.Drawing.Color.Transparent
        Me.Text45.BorderColor = System.Drawing.Color.Black
        Me.Text45.CanGrow = False
        Me.Text45.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text45.ForeColor = System.Drawing.Color.Black
        Me.Text45.Location = New System.Drawing.Point(475, 25)
        Me.Text45.Name = "Text45"
        Me.Text45.Size = New System.Drawing.Size(191, 14)
        Me.Text45.StylePriority.UseBackColor = False
        Me.Text45.Text = "RIB"
        Me.Text45.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text44
        '
        Me.Text44.BackColor = System.Drawing.Color.Transparent
        Me.Text44.BorderColor = System.Drawing.Color.Black
        Me.Text44.CanGrow = False
        Me.Text44.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text44.ForeColor = System.Drawing.Color.Black
        Me.Text44.Location = New System.Drawing.Point(375, 25)
        Me.Text44.Name = "Text44"
        Me.Text44.Size = New System.Drawing.Size(100, 14)
        Me.Text44.StylePriority.UseBackColor = False
        Me.Text44.Text = "Raison sociale"
        Me.Text44.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text43
        '
        Me.Text43.BackColor = System.Drawing.Color.Transparent
        Me.Text43.BorderColor = System.Drawing.Color.Black
        Me.Text43.CanGrow = False
        Me.Text43.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text43.ForeColor = System.Drawing.Color.Black
        Me.Text43.Location = New System.Drawing.Point(183, 25)
        Me.Text43.Name = "Text43"
        Me.Text43.Size = New System.Drawing.Size(192, 14)
        Me.Text43.StylePriority.UseBackColor = False
        Me.Text43.Text = "Code destinataire"
        Me.Text43.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text41
        '
        Me.Text41.BackColor = System.Drawing.Color.Transparent
        Me.Text41.BorderColor = System.Drawing.Color.Black
        Me.Text41.CanGrow = False
        Me.Text41.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text41.ForeColor = System.Drawing.Color.Black
        Me.Text41.Location = New System.Drawing.Point(58, 25)
        Me.Text41.Name = "Text41"
        Me.Text41.Size = New System.Drawing.Size(117, 14)
        Me.Text41.StylePriority.UseBackColor = False
        Me.Text41.Text = "Montant"
        Me.Text41.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'Text40
        '
        Me.Text40.BackColor = System.Drawing.Color.Transparent
        Me.Text40.BorderColor = System.Drawing.Color.Black
        Me.Text40.CanGrow = False
        Me.Text40.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text40.ForeColor = System.Drawing.Color.Black
        Me.Text40.Location = New System.Drawing.Point(2, 25)
        Me.Text40.Name = "Text40"
        Me.Text40.Size = New System.Drawing.Size(50, 14)
        Me.Text40.StylePriority.UseBackColor = False
        Me.Text40.Text = "Exécution"
        Me.Text40.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblTitreHeader3
        '
        Me.lblTitreHeader3.BackColor = System.Drawing.Color.Transparent
        Me.lblTitreHeader3.BorderColor = System.Drawing.Color.Black
        Me.lblTitreHeader3.CanGrow = False
        Me.lblTitreHeader3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitreHeader3.ForeColor = System.Drawing.Color.Black
        Me.lblTitreHeader3.Location = New System.Drawing.Point(0, 0)
        Me.lblTitreHeader3.Name = "lblTitreHeader3"
        Me.lblTitreHeader3.Size = New System.Drawing.Size(667, 12)
        Me.lblTitreHeader3.StylePriority.UseBackColor = False
        Me.lblTitreHeader3.StylePriority.UseFont = False
        Me.lblTitreHeader3.Text = "Titre"
        Me.lblTitreHeader3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrControl2
        '
        Me.XrControl2.BackColor = System.Drawing.Color.Transparent
        Me.XrControl2.BorderColor = System.Drawing.Color.Black
        Me.XrControl2.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right
        Me.XrControl2.Location = New System.Drawing.Point(0, 58)
        Me.XrControl2.Name = "XrControl2"
        Me.XrControl2.Size = New System.Drawing.Size(667, 4)
        Me.XrControl2.StylePriority.UseBackColor = False
        Me.XrControl2.StylePriority.UseBorderColor = False
        Me.XrControl2.StylePriority.UseBorders = False
        Me.XrControl2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupFooterTousSelectionBeneficiaireTousSelectionGroupe
        '
        Me.GroupFooterTousSelectionBeneficiaireTousSelectionGroupe.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrControl25})
        Me.GroupFooterTousSelectionBeneficiaireTousSelectionGroupe.Height = 6
        Me.GroupFooterTousSelectionBeneficiaireTousSelectionGroupe.Name = "GroupFooterTousSelectionBeneficiaireTousSelectionGroupe"
        Me.GroupFooterTousSelectionBeneficiaireTousSelectionGroupe.Visible = False
        '
        'XrControl25
        '
        Me.XrControl25.BackColor = System.Drawing.Color.Transparent
        Me.XrControl25.BorderColor = System.Drawing.Color.Black
        Me.XrControl25.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrControl25.Location = New System.Drawing.Point(0, 0)
        Me.XrControl25.Name = "XrControl25"
        Me.XrControl25.Size = New System.Drawing.Size(667, 2)
        Me.XrControl25.StylePriority.UseBackColor = False
        Me.XrControl25.StylePriority.UseBorders = False
        Me.XrControl25.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupFooterSelectionBeneficiaireTousSelectionGroupe
        '
        Me.GroupFooterSelectionBeneficiaireTousSelectionGroupe.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrControl26})
        Me.GroupFooterSelectionBeneficiaireTousSelectionGroupe.Height = 6
        Me.GroupFooterSelectionBeneficiaireTousSelectionGroupe.Name = "GroupFooterSelectionBeneficiaireTousSelectionGroupe"
        Me.GroupFooterSelectionBeneficiaireTousSelectionGroupe.Visible = False
        '
        'XrControl26
        '
        Me.XrControl26.BackColor = System.Drawing.Color.Transparent
        Me.XrControl26.BorderColor = System.Drawing.Color.Black
        Me.XrControl26.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrControl26.Location = New System.Drawing.Point(0, 0)
        Me.XrControl26.Name = "XrControl26"
        Me.XrControl26.Size = New System.Drawing.Size(667, 2)
        Me.XrControl26.StylePriority.UseBackColor = False
        Me.XrControl26.StylePriority.UseBorders = False
        Me.XrControl26.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupFooterTousSelectionBeneficiaireSelectionGroupe
        '
        Me.GroupFooterTousSelectionBeneficiaireSelectionGroupe.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrControl27})
        Me.GroupFooterTousSelectionBeneficiaireSelectionGroupe.Height = 6
        Me.GroupFooterTousSelectionBeneficiaireSelectionGroupe.Name = "GroupFooterTousSelectionBeneficiaireSelectionGroupe"
        Me.GroupFooterTousSelectionBeneficiaireSelectionGroupe.Visible = False
        '
        'XrControl27
        '
        Me.XrControl27.BackColor = System.Drawing.Color.Transparent
        Me.XrControl27.BorderColor = System.Drawing.Color.Black
        Me.XrControl27.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrControl27.Location = New System.Drawing.Point(0, 0)
        Me.XrControl27.Name = "XrControl27"
        Me.XrControl27.Size = New System.Drawing.Size(667, 2)
        Me.XrControl27.StylePriority.UseBackColor = False
        Me.XrControl27.StylePriority.UseBorders = False
        Me.XrControl27.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupFooterSelectionBeneficiaireSelectionGroupe
        '
        Me.GroupFooterSelectionBeneficiaireSelectionGroupe.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrControl28})
        Me.GroupFooterSelectionBeneficiaireSelectionGroupe.Height = 6
        Me.GroupFooterSelectionBeneficiaireSelectionGroupe.Name = "GroupFooterSelectionBeneficiaireSelectionGroupe"
        Me.GroupFooterSelectionBeneficiaireSelectionGroupe.Visible = False
        '
        'XrControl28
        '
        Me.XrControl28.BackColor = System.Drawing.Color.Transparent
        Me.XrControl28.BorderColor = System.Drawing.Color.Black
        Me.XrControl28.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrControl28.Location = New System.Drawing.Point(0, 0)
        Me.XrControl28.Name = "XrControl28"
        Me.XrControl28.Size = New System.Drawing.Size(667, 2)
        Me.XrControl28.StylePriority.UseBackColor = False
        Me.XrControl28.StylePriority.UseBorders = False
        Me.XrControl28.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text4, Me.lblDate, Me.XrPageInfo1, Me.lblNomSoc})
        Me.PageHeader.Height = 83
        Me.PageHeader.Name = "PageHeader"
        '
        'Text4
        '
        Me.Text4.BackColor = System.Drawing.Color.LightGray
        Me.Text4.BorderColor = System.Drawing.Color.Black
        Me.Text4.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right
        Me.Text4.CanGrow = False
        Me.Text4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Text4.ForeColor = System.Drawing.Color.Black
        Me.Text4.Location = New System.Drawing.Point(0, 25)
        Me.Text4.Name = "Text4"
        Me.Text4.Size = New System.Drawing.Size(667, 25)
        Me.Text4.StylePriority.UseBackColor = False
        Me.Text4.StylePriority.UseBorders = False
        Me.Text4.StylePriority.UseTextAlignment = False
        Me.Text4.Text = "Détail de l'encours des prélèvements"
        Me.Text4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblNomSoc
        '
        Me.lblNomSoc.BackColor = System.Drawing.Color.LightGray
        Me.lblNomSoc.BorderColor = System.Drawing.Color.Black
        Me.lblNomSoc.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom
        Me.lblNomSoc.CanGrow = False
        Me.lblNomSoc.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblNomSoc.ForeColor = System.Drawing.Color.Black
        Me.lblNomSoc.Location = New System.Drawing.Point(0, 50)
        Me.lblNomSoc.Name = "lblNomSoc"
        Me.lblNomSoc.Size = New System.Drawing.Size(667, 25)
        Me.lblNomSoc.StylePriority.UseBackColor = False
        Me.lblNomSoc.StylePriority.UseBorders = False
        Me.lblNomSoc.StylePriority.UseTextAlignment = False
        Me.lblNomSoc.Text = "strNom_Soc"
        Me.lblNomSoc.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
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
        Me.lblTri.Text = "Tri par str_Tri"
        Me.lblTri.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text7
        '
        Me.Text7.BackColor = System.Drawing.Color.Transparent
        Me.Text7.BorderColor = System.Drawing.Color.Black
        Me.Text7.CanGrow = False
        Me.Text7.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text7.ForeColor = System.Drawing.Color.Black
        Me.Text7.Location = New System.Drawing.Point(0, 0)
        Me.Text7.Name = "Text7"
        Me.Text7.Size = New System.Drawing.Size(58, 15)
        Me.Text7.StylePriority.UseBackColor = False
        Me.Text7.Text = "Sélection :"
        Me.Text7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblCodeDestinataire
        '
        Me.lblCodeDestinataire.BackColor = System.Drawing.Color.Transparent
        Me.lblCodeDestinataire.BorderColor = System.Drawing.Color.Black
        Me.lblCodeDestinataire.CanGrow = False
        Me.lblCodeDestinataire.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblCodeDestinataire.ForeColor = System.Drawing.Color.Black
        Me.lblCodeDestinataire.Location = New System.Drawing.Point(58, 0)
        Me.lblCodeDestinataire.Name = "lblCodeDestinataire"
        Me.lblCodeDestinataire.Size = New System.Drawing.Size(608, 14)
        Me.lblCodeDestinataire.StylePriority.UseBackColor = False
        Me.lblCodeDestinataire.Text = "Code destinataire :"
        Me.lblCodeDestinataire.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblGroupe
        '
        Me.lblGroupe.BackColor = System.Drawing.Color.Transparent
        Me.lblGroupe.BorderColor = System.Drawing.Color.Black
        Me.lblGroupe.CanGrow = False
        Me.lblGroupe.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblGroupe.ForeColor = System.Drawing.Color.Black
        Me.lblGroupe.Location = New System.Drawing.Point(58, 14)
        Me.lblGroupe.Name = "lblGroupe"
        Me.lblGroupe.Size = New System.Drawing.Size(608, 14)
        Me.lblGroupe.StylePriority.UseBackColor = False
        Me.lblGroupe.Text = "Groupe :"
        Me.lblGroupe.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel1})
        Me.PageFooter.Height = 28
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
        Me.XrLabel1.Size = New System.Drawing.Size(667, 11)
        Me.XrLabel1.StylePriority.UseBackColor = False
        Me.XrLabel1.Text = "TURBO Suite Entreprise v2"
        Me.XrLabel1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'GroupHeaderSelectionDestinataireTousSelectionGroupe
        '
        Me.GroupHeaderSelectionDestinataireTousSelectionGroupe.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text39, Me.Text38, Me.Text37, Me.Text36, Me.Text35, Me.Text34, Me.lblTitreHeader2, Me.XrControl1})
        Me.GroupHeaderSelectionDestinataireTousSelectionGroupe.Height = 49
        Me.GroupHeaderSelectionDestinataireTousSelectionGroupe.Name = "GroupHeaderSelectionDestinataireTousSelectionGroupe"
        Me.GroupHeaderSelectionDestinataireTousSelectionGroupe.RepeatEveryPage = True
        Me.GroupHeaderSelectionDestinataireTousSelectionGroupe.Visible = False
        '
        'Text39
        '
        Me.Text39.BackColor = System.Drawing.Color.Transparent
        Me.Text39.BorderColor = System.Drawing.Color.Black
        Me.Text39.CanGrow = False
        Me.Text39.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text39.ForeColor = System.Drawing.Color.Black
        Me.Text39.Location = New System.Drawing.Point(592, 25)
        Me.Text39.Name = "Text39"
        Me.Text39.Size = New System.Drawing.Size(74, 14)
        Me.Text39.StylePriority.UseBackColor = False
        Me.Text39.StylePriority.UseTextAlignment = False
        Me.Text39.Text = "Référence"
        Me.Text39.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text38
        '
        Me.Text38.BackColor = System.Drawing.Color.Transparent
        Me.Text38.BorderColor = System.Drawing.Color.Black
        Me.Text38.CanGrow = False
        Me.Text38.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text38.ForeColor = System.Drawing.Color.Black
        Me.Text38.Location = New System.Drawing.Point(459, 25)
        Me.Text38.Name = "Text38"
        Me.Text38.Size = New System.Drawing.Size(133, 14)
        Me.Text38.StylePriority.UseBackColor = False
        Me.Text38.StylePriority.UseTextAlignment = False
        Me.Text38.Text = "Libellé"
        Me.Text38.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text37
        '
        Me.Text37.BackColor = System.Drawing.Color.Transparent
        Me.Text37.BorderColor = System.Drawing.Color.Black
        Me.Text37.CanGrow = False
        Me.Text37.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text37.ForeColor = System.Drawing.Color.Black
        Me.Text37.Location = New System.Drawing.Point(267, 25)
        Me.Text37.Name = "Text37"
        Me.Text37.Size = New System.Drawing.Size(192, 14)
        Me.Text37.StylePriority.UseBackColor = False
        Me.Text37.StylePriority.UseTextAlignment = False
        Me.Text37.Text = "RIB"
        Me.Text37.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text36
        '
        Me.Text36.BackColor = System.Drawing.Color.Transparent
        Me.Text36.BorderColor = System.Drawing.Color.Black
        Me.Text36.CanGrow = False
        Me.Text36.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text36.ForeColor = System.Drawing.Color.Black
        Me.Text36.Location = New System.Drawing.Point(183, 25)
        Me.Text36.Name = "Text36"
        Me.Text36.Size = New System.Drawing.Size(83, 14)
        Me.Text36.StylePriority.UseBackColor = False
        Me.Text36.StylePriority.UseTextAlignment = False
        Me.Text36.Text = "Groupe"
        Me.Text36.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text35
        '
        Me.Text35.BackColor = System.Drawing.Color.Transparent
        Me.Text35.BorderColor = System.Drawing.Color.Black
        Me.Text35.CanGrow = False
        Me.Text35.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text35.ForeColor = System.Drawing.Color.Black
        Me.Text35.Location = New System.Drawing.Point(58, 25)
        Me.Text35.Name = "Text35"
        Me.Text35.Size = New System.Drawing.Size(114, 14)
        Me.Text35.StylePriority.UseBackColor = False
        Me.Text35.StylePriority.UseTextAlignment = False
        Me.Text35.Text = "Montant"
        Me.Text35.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'Text34
        '
        Me.Text34.BackColor = System.Drawing.Color.Transparent
        Me.Text34.BorderColor = System.Drawing.Color.Black
        Me.Text34.CanGrow = False
        Me.Text34.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text34.ForeColor = System.Drawing.Color.Black
        Me.Text34.Location = New System.Drawing.Point(2, 25)
        Me.Text34.Name = "Text34"
        Me.Text34.Size = New System.Drawing.Size(50, 14)
        Me.Text34.StylePriority.UseBackColor = False
        Me.Text34.StylePriority.UseTextAlignment = False
        Me.Text34.Text = "Exécution"
        Me.Text34.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblTitreHeader2
        '
        Me.lblTitreHeader2.BackColor = System.Drawing.Color.Transparent
        Me.lblTitreHeader2.BorderColor = System.Drawing.Color.Black
        Me.lblTitreHeader2.CanGrow = False
        Me.lblTitreHeader2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitreHeader2.ForeColor = System.Drawing.Color.Black
        Me.lblTitreHeader2.Location = New System.Drawing.Point(0, 0)
        Me.lblTitreHeader2.Name = "lblTitreHeader2"
        Me.lblTitreHeader2.Size = New System.Drawing.Size(667, 12)
        Me.lblTitreHeader2.StylePriority.UseBackColor = False
        Me.lblTitreHeader2.StylePriority.UseFont = False
        Me.lblTitreHeader2.Text = "Titre"
        Me.lblTitreHeader2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrControl1
        '
        Me.XrControl1.BackColor = System.Drawing.Color.Transparent
        Me.XrControl1.BorderColor = System.Drawing.Color.Black
        Me.XrControl1.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right
        Me.XrControl1.Location = New System.Drawing.Point(0, 45)
        Me.XrControl1.Name = "XrControl1"
        Me.XrControl1.Size = New System.Drawing.Size(667, 4)
        Me.XrControl1.StylePriority.UseBackColor = False
        Me.XrControl1.StylePriority.UseBorderColor = False
        Me.XrControl1.StylePriority.UseBorders = False
        Me.XrControl1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeaderTousSelectionDestinataireTousSelectionGroupe
        '
        Me.GroupHeaderTousSelectionDestinataireTousSelectionGroupe.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text33, Me.Text31, Me.Text30, Me.Text25, Me.Text24, Me.Text23, Me.Text22, Me.Text20, Me.lblTitreHeader1, Me.XrControl17})
        Me.GroupHeaderTousSelectionDestinataireTousSelectionGroupe.Height = 63
        Me.GroupHeaderTousSelectionDestinataireTousSelectionGroupe.Name = "GroupHeaderTousSelectionDestinataireTousSelectionGroupe"
        Me.GroupHeaderTousSelectionDestinataireTousSelectionGroupe.RepeatEveryPage = True
        Me.GroupHeaderTousSelectionDestinataireTousSelectionGroupe.Visible = False
        '
        'Text33
        '
        Me.Text33.BackColor = System.Drawing.Color.Transparent
        Me.Text33.BorderColor = System.Drawing.Color.Black
        Me.Text33.CanGrow = False
        Me.Text33.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text33.ForeColor = System.Drawing.Color.Black
        Me.Text33.Location = New System.Drawing.Point(375, 39)
        Me.Text33.Name = "Text33"
        Me.Text33.Size = New System.Drawing.Size(291, 14)
        Me.Text33.StylePriority.UseBackColor = False
        Me.Text33.StylePriority.UseTextAlignment = False
        Me.Text33.Text = "Référence"
        Me.Text33.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text31
        '
        Me.Text31.BackColor = System.Drawing.Color.Transparent
        Me.Text31.BorderColor = System.Drawing.Color.Black
        Me.Text31.CanGrow = False
        Me.Text31.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text31.ForeColor = System.Drawing.Color.Black
        Me.Text31.Location = New System.Drawing.Point(183, 39)
        Me.Text31.Name = "Text31"
        Me.Text31.Size = New System.Drawing.Size(192, 14)
        Me.Text31.StylePriority.UseBackColor = False
        Me.Text31.StylePriority.UseTextAlignment = False
        Me.Text31.Text = "Libellé"
        Me.Text31.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text30
        '
        Me.Text30.BackColor = System.Drawing.Color.Transparent
        Me.Text30.BorderColor = System.Drawing.Color.Black
        Me.Text30.CanGrow = False
        Me.Text30.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text30.ForeColor = System.Drawing.Color.Black
        Me.Text30.Location = New System.Drawing.Point(475, 25)
        Me.Text30.Name = "Text30"
        Me.Text30.Size = New System.Drawing.Size(191, 14)
        Me.Text30.StylePriority.UseBackColor = False
        Me.Text30.StylePriority.UseTextAlignment = False
        Me.Text30.Text = "RIB"
        Me.Text30.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text25
        '
        Me.Text25.BackColor = System.Drawing.Color.Transparent
        Me.Text25.BorderColor = System.Drawing.Color.Black
        Me.Text25.CanGrow = False
        Me.Text25.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text25.ForeColor = System.Drawing.Color.Black
        Me.Text25.Location = New System.Drawing.Point(375, 25)
        Me.Text25.Name = "Text25"
        Me.Text25.Size = New System.Drawing.Size(100, 14)
        Me.Text25.StylePriority.UseBackColor = False
        Me.Text25.StylePriority.UseTextAlignment = False
        Me.Text25.Text = "Raison sociale"
        Me.Text25.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text24
        '
        Me.Text24.BackColor = System.Drawing.Color.Transparent
        Me.Text24.BorderColor = System.Drawing.Color.Black
        Me.Text24.CanGrow = False
        Me.Text24.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text24.ForeColor = System.Drawing.Color.Black
        Me.Text24.Location = New System.Drawing.Point(267, 25)
        Me.Text24.Name = "Text24"
        Me.Text24.Size = New System.Drawing.Size(108, 14)
        Me.Text24.StylePriority.UseBackColor = False
        Me.Text24.StylePriority.UseTextAlignment = False
        Me.Text24.Text = "Code destinataire"
        Me.Text24.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text23
        '
        Me.Text23.BackColor = System.Drawing.Color.Transparent
        Me.Text23.BorderColor = System.Drawing.Color.Black
        Me.Text23.CanGrow = False
        Me.Text23.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text23.ForeColor = System.Drawing.Color.Black
        Me.Text23.Location = New System.Drawing.Point(183, 25)
        Me.Text23.Name = "Text23"
        Me.Text23.Size = New System.Drawing.Size(83, 14)
        Me.Text23.StylePriority.UseBackColor = False
        Me.Text23.StylePriority.UseTextAlignment = False
        Me.Text23.Text = "Groupe"
        Me.Text23.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text22
        '
        Me.Text22.BackColor = System.Drawing.Color.Transparent
        Me.Text22.BorderColor = System.Drawing.Color.Black
        Me.Text22.CanGrow = False
        Me.Text22.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text22.ForeColor = System.Drawing.Color.Black
        Me.Text22.Location = New System.Drawing.Point(58, 25)
        Me.Text22.Name = "Text22"
        Me.Text22.Size = New System.Drawing.Size(114, 14)
        Me.Text22.StylePriority.UseBackColor = False
        Me.Text22.StylePriority.UseTextAlignment = False
        Me.Text22.Text = "Montant"
        Me.Text22.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'Text20
        '
        Me.Text20.BackColor = System.Drawing.Color.Transparent
        Me.Text20.BorderColor = System.Drawing.Color.Black
        Me.Text20.CanGrow = False
        Me.Text20.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text20.ForeColor = System.Drawing.Color.Black
        Me.Text20.Location = New System.Drawing.Point(2, 25)
        Me.Text20.Name = "Text20"
        Me.Text20.Size = New System.Drawing.Size(50, 14)
        Me.Text20.StylePriority.UseBackColor = False
        Me.Text20.StylePriority.UseTextAlignment = False
        Me.Text20.Text = "Exécution"
        Me.Text20.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblTitreHeader1
        '
        Me.lblTitreHeader1.BackColor = System.Drawing.Color.Transparent
        Me.lblTitreHeader1.BorderColor = System.Drawing.Color.Black
        Me.lblTitreHeader1.CanGrow = False
        Me.lblTitreHeader1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitreHeader1.ForeColor = System.Drawing.Color.Black
        Me.lblTitreHeader1.Location = New System.Drawing.Point(0, 0)
        Me.lblTitreHeader1.Name = "lblTitreHeader1"
        Me.lblTitreHeader1.Size = New System.Drawing.Size(667, 12)
        Me.lblTitreHeader1.StylePriority.UseBackColor = False
        Me.lblTitreHeader1.StylePriority.UseFont = False
        Me.lblTitreHeader1.Text = "Titre"
        Me.lblTitreHeader1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrControl17
        '
        Me.XrControl17.BackColor = System.Drawing.Color.Transparent
        Me.XrControl17.BorderColor = System.Drawing.Color.Black
        Me.XrControl17.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right
        Me.XrControl17.Location = New System.Drawing.Point(0, 58)
        Me.XrControl17.Name = "XrControl17"
        Me.XrControl17.Size = New System.Drawing.Size(667, 4)
        Me.XrControl17.StylePriority.UseBackColor = False
        Me.XrControl17.StylePriority.UseBorderColor = False
        Me.XrControl17.StylePriority.UseBorders = False
        Me.XrControl17.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
    End Sub

End Class
