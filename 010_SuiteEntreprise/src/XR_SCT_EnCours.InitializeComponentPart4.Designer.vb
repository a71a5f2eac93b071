Partial Class XR_SCT_EnCours
    Inherits DevExpress.XtraReports.UI.XtraReport

    'REMARQUE : la procédure suivante est requise par le Concepteur d'états
    'Elle peut être modifiée à l'aide du Concepteur d'états.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()

        '
        'XrLabel25
        '
        Me.XrLabel25.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel25.BorderColor = System.Drawing.Color.Black
        Me.XrLabel25.CanGrow = False
        Me.XrLabel25.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel25.ForeColor = System.Drawing.Color.Black
        Me.XrLabel25.Location = New System.Drawing.Point(53, 25)
        Me.XrLabel25.Name = "XrLabel25"
        Me.XrLabel25.Size = New System.Drawing.Size(89, 13)
        Me.XrLabel25.StylePriority.UseBackColor = False
        Me.XrLabel25.Text = "Montant (EUR)"
        Me.XrLabel25.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel26
        '
        Me.XrLabel26.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel26.BorderColor = System.Drawing.Color.Black
        Me.XrLabel26.CanGrow = False
        Me.XrLabel26.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel26.ForeColor = System.Drawing.Color.Black
        Me.XrLabel26.Location = New System.Drawing.Point(333, 25)
        Me.XrLabel26.Name = "XrLabel26"
        Me.XrLabel26.Size = New System.Drawing.Size(200, 13)
        Me.XrLabel26.StylePriority.UseBackColor = False
        Me.XrLabel26.Text = "Banque"
        Me.XrLabel26.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel27
        '
        Me.XrLabel27.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel27.BorderColor = System.Drawing.Color.Black
        Me.XrLabel27.CanGrow = False
        Me.XrLabel27.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel27.ForeColor = System.Drawing.Color.Black
        Me.XrLabel27.Location = New System.Drawing.Point(2, 25)
        Me.XrLabel27.Name = "XrLabel27"
        Me.XrLabel27.Size = New System.Drawing.Size(55, 12)
        Me.XrLabel27.StylePriority.UseBackColor = False
        Me.XrLabel27.Text = "Exécution"
        Me.XrLabel27.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrControl22
        '
        Me.XrControl22.BackColor = System.Drawing.Color.Transparent
        Me.XrControl22.BorderColor = System.Drawing.Color.Black
        Me.XrControl22.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrControl22.Location = New System.Drawing.Point(0, 21)
        Me.XrControl22.Name = "XrControl22"
        Me.XrControl22.Size = New System.Drawing.Size(667, 31)
        Me.XrControl22.StylePriority.UseBackColor = False
        Me.XrControl22.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeaderSelectionBeneficiaireTousSelectionGroupe
        '
        Me.GroupHeaderSelectionBeneficiaireTousSelectionGroupe.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrControl19, Me.lblTitreHeader2, Me.XrLabel10, Me.XrLabel11, Me.XrLabel12, Me.XrLabel13, Me.XrLabel14, Me.XrLabel15, Me.XrLabel16, Me.XrControl14})
        Me.GroupHeaderSelectionBeneficiaireTousSelectionGroupe.Height = 63
        Me.GroupHeaderSelectionBeneficiaireTousSelectionGroupe.Level = 2
        Me.GroupHeaderSelectionBeneficiaireTousSelectionGroupe.Name = "GroupHeaderSelectionBeneficiaireTousSelectionGroupe"
        Me.GroupHeaderSelectionBeneficiaireTousSelectionGroupe.RepeatEveryPage = True
        Me.GroupHeaderSelectionBeneficiaireTousSelectionGroupe.Visible = False
        '
        'XrControl19
        '
        Me.XrControl19.BackColor = System.Drawing.Color.Transparent
        Me.XrControl19.BorderColor = System.Drawing.Color.Black
        Me.XrControl19.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrControl19.Location = New System.Drawing.Point(0, 56)
        Me.XrControl19.Name = "XrControl19"
        Me.XrControl19.Size = New System.Drawing.Size(667, 7)
        Me.XrControl19.StylePriority.UseBackColor = False
        Me.XrControl19.StylePriority.UseBorders = False
        Me.XrControl19.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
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
        Me.lblTitreHeader2.Size = New System.Drawing.Size(666, 13)
        Me.lblTitreHeader2.StylePriority.UseBackColor = False
        Me.lblTitreHeader2.StylePriority.UseFont = False
        Me.lblTitreHeader2.Text = "Titre"
        Me.lblTitreHeader2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel10
        '
        Me.XrLabel10.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel10.BorderColor = System.Drawing.Color.Black
        Me.XrLabel10.CanGrow = False
        Me.XrLabel10.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel10.ForeColor = System.Drawing.Color.Black
        Me.XrLabel10.Location = New System.Drawing.Point(517, 25)
        Me.XrLabel10.Name = "XrLabel10"
        Me.XrLabel10.Size = New System.Drawing.Size(150, 13)
        Me.XrLabel10.StylePriority.UseBackColor = False
        Me.XrLabel10.Text = "Groupe"
        Me.XrLabel10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel11
        '
        Me.XrLabel11.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel11.BorderColor = System.Drawing.Color.Black
        Me.XrLabel11.CanGrow = False
        Me.XrLabel11.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel11.ForeColor = System.Drawing.Color.Black
        Me.XrLabel11.Location = New System.Drawing.Point(58, 25)
        Me.XrLabel11.Name = "XrLabel11"
        Me.XrLabel11.Size = New System.Drawing.Size(89, 13)
        Me.XrLabel11.StylePriority.UseBackColor = False
        Me.XrLabel11.Text = "Montant (EUR)"
        Me.XrLabel11.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel12
        '
        Me.XrLabel12.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel12.BorderColor = System.Drawing.Color.Black
        Me.XrLabel12.CanGrow = False
        Me.XrLabel12.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel12.ForeColor = System.Drawing.Color.Black
        Me.XrLabel12.Location = New System.Drawing.Point(350, 38)
        Me.XrLabel12.Name = "XrLabel12"
        Me.XrLabel12.Size = New System.Drawing.Size(317, 13)
        Me.XrLabel12.StylePriority.UseBackColor = False
        Me.XrLabel12.Text = "Motif"
        Me.XrLabel12.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel13
        '
        Me.XrLabel13.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel13.BorderColor = System.Drawing.Color.Black
        Me.XrLabel13.CanGrow = False
        Me.XrLabel13.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel13.ForeColor = System.Drawing.Color.Black
        Me.XrLabel13.Location = New System.Drawing.Point(350, 25)
        Me.XrLabel13.Name = "XrLabel13"
        Me.XrLabel13.Size = New System.Drawing.Size(167, 13)
        Me.XrLabel13.StylePriority.UseBackColor = False
        Me.XrLabel13.Text = "Référence"
        Me.XrLabel13.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel14
        '
        Me.XrLabel14.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel14.BorderColor = System.Drawing.Color.Black
        Me.XrLabel14.CanGrow = False
        Me.XrLabel14.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel14.ForeColor = System.Drawing.Color.Black
        Me.XrLabel14.Location = New System.Drawing.Point(150, 25)
        Me.XrLabel14.Name = "XrLabel14"
        Me.XrLabel14.Size = New System.Drawing.Size(200, 13)
        Me.XrLabel14.StylePriority.UseBackColor = False
        Me.XrLabel14.Text = "Banque"
        Me.XrLabel14.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel15
        '
        Me.XrLabel15.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel15.BorderColor = System.Drawing.Color.Black
        Me.XrLabel15.CanGrow = False
        Me.XrLabel15.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel15.ForeColor = System.Drawing.Color.Black
        Me.XrLabel15.Location = New System.Drawing.Point(150, 38)
        Me.XrLabel15.Name = "XrLabel15"
        Me.XrLabel15.Size = New System.Drawing.Size(200, 13)
        Me.XrLabel15.StylePriority.UseBackColor = False
        Me.XrLabel15.Text = "IBAN"
        Me.XrLabel15.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel16
        '
        Me.XrLabel16.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel16.BorderColor = System.Drawing.Color.Black
        Me.XrLabel16.CanGrow = False
        Me.XrLabel16.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel16.ForeColor = System.Drawing.Color.Black
        Me.XrLabel16.Location = New System.Drawing.Point(2, 25)
        Me.XrLabel16.Name = "XrLabel16"
        Me.XrLabel16.Size = New System.Drawing.Size(55, 13)
        Me.XrLabel16.StylePriority.UseBackColor = False
        Me.XrLabel16.Text = "Exécution"
        Me.XrLabel16.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrControl14
        '
        Me.XrControl14.BackColor = System.Drawing.Color.Transparent
        Me.XrControl14.BorderColor = System.Drawing.Color.Black
        Me.XrControl14.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrControl14.Location = New System.Drawing.Point(0, 21)
        Me.XrControl14.Name = "XrControl14"
        Me.XrControl14.Size = New System.Drawing.Size(667, 31)
        Me.XrControl14.StylePriority.UseBackColor = False
        Me.XrControl14.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeaderTousSelectionBeneficiaireTousSelectionGroupe
        '
        Me.GroupHeaderTousSelectionBeneficiaireTousSelectionGroupe.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrControl17, Me.lblTitreHeader1, Me.XrLabel1, Me.XrLabel2, Me.XrLabel3, Me.XrLabel4, Me.XrLabel5, Me.XrLabel6, Me.XrLabel7, Me.XrLabel8, Me.XrLabel9, Me.XrControl13})
        Me.GroupHeaderTousSelectionBeneficiaireTousSelectionGroupe.Height = 76
        Me.GroupHeaderTousSelectionBeneficiaireTousSelectionGroupe.Level = 3
        Me.GroupHeaderTousSelectionBeneficiaireTousSelectionGroupe.Name = "GroupHeaderTousSelectionBeneficiaireTousSelectionGroupe"
        Me.GroupHeaderTousSelectionBeneficiaireTousSelectionGroupe.RepeatEveryPage = True
        Me.GroupHeaderTousSelectionBeneficiaireTousSelectionGroupe.Visible = False
        '
        'XrControl17
        '
        Me.XrControl17.BackColor = System.Drawing.Color.Transparent
        Me.XrControl17.BorderColor = System.Drawing.Color.Black
        Me.XrControl17.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrControl17.Location = New System.Drawing.Point(0, 68)
        Me.XrControl17.Name = "XrControl17"
        Me.XrControl17.Size = New System.Drawing.Size(667, 8)
        Me.XrControl17.StylePriority.UseBackColor = False
        Me.XrControl17.StylePriority.UseBorderColor = False
        Me.XrControl17.StylePriority.UseBorders = False
        Me.XrControl17.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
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
        Me.lblTitreHeader1.Size = New System.Drawing.Size(666, 13)
        Me.lblTitreHeader1.StylePriority.UseBackColor = False
        Me.lblTitreHeader1.StylePriority.UseFont = False
        Me.lblTitreHeader1.Text = "Titre"
        Me.lblTitreHeader1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel1
        '
        Me.XrLabel1.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel1.BorderColor = System.Drawing.Color.Black
        Me.XrLabel1.CanGrow = False
        Me.XrLabel1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel1.ForeColor = System.Drawing.Color.Black
        Me.XrLabel1.Location = New System.Drawing.Point(350, 50)
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.Size = New System.Drawing.Size(317, 13)
        Me.XrLabel1.StylePriority.UseBackColor = False
        Me.XrLabel1.Text = "Motif"
        Me.XrLabel1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel2
        '
        Me.XrLabel2.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel2.BorderColor = System.Drawing.Color.Black
        Me.XrLabel2.CanGrow = False
        Me.XrLabel2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel2.ForeColor = System.Drawing.Color.Black
        Me.XrLabel2.Location = New System.Drawing.Point(350, 38)
        Me.XrLabel2.Name = "XrLabel2"
        Me.XrLabel2.Size = New System.Drawing.Size(317, 13)
        Me.XrLabel2.StylePriority.UseBackColor = False
        Me.XrLabel2.Text = "Référence"
        Me.XrLabel2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel3
        '
        Me.XrLabel3.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel3.BorderColor = System.Drawing.Color.Black
        Me.XrLabel3.CanGrow = False
        Me.XrLabel3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel3.ForeColor = System.Drawing.Color.Black
        Me.XrLabel3.Location = New System.Drawing.Point(517, 25)
        Me.XrLabel3.Name = "XrLabel3"
        Me.XrLabel3.Size = New System.Drawing.Size(150, 13)
        Me.XrLabel3.StylePriority.UseBackColor = False
        Me.XrLabel3.Text = "Groupe"
        Me.XrLabel3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel4
        '
        Me.XrLabel4.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel4.BorderColor = System.Drawing.Color.Black
        Me.XrLabel4.CanGrow = False
        Me.XrLabel4.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel4.ForeColor = System.Drawing.Color.Black
        Me.XrLabel4.Location = New System.Drawing.Point(150, 38)
        Me.XrLabel4.Name = "XrLabel4"
        Me.XrLabel4.Size = New System.Drawing.Size(200, 13)
        Me.XrLabel4.StylePriority.UseBackColor = False
        Me.XrLabel4.Text = "Banque"
        Me.XrLabel4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel5
        '
        Me.XrLabel5.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel5.BorderColor = System.Drawing.Color.Black
        Me.XrLabel5.CanGrow = False
        Me.XrLabel5.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel5.ForeColor = System.Drawing.Color.Black
        Me.XrLabel5.Location = New System.Drawing.Point(350, 25)
        Me.XrLabel5.Name = "XrLabel5"
        Me.XrLabel5.Size = New System.Drawing.Size(167, 13)
        Me.XrLabel5.StylePriority.UseBackColor = False
        Me.XrLabel5.Text = "Raison sociale"
        Me.XrLabel5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel6
        '
        Me.XrLabel6.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel6.BorderColor = System.Drawing.Color.Black
        Me.XrLabel6.CanGrow = False
        Me.XrLabel6.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel6.ForeColor = System.Drawing.Color.Black
        Me.XrLabel6.Location = New System.Drawing.Point(150, 25)
        Me.XrLabel6.Name = "XrLabel6"
        Me.XrLabel6.Size = New System.Drawing.Size(200, 13)
        Me.XrLabel6.StylePriority.UseBackColor = False
        Me.XrLabel6.Text = "Code Beneficiaire"
        Me.XrLabel6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel7
        '
        Me.XrLabel7.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel7.BorderColor = System.Drawing.Color.Black
        Me.XrLabel7.CanGrow = False
        Me.XrLabel7.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel7.ForeColor = System.Drawing.Color.Black
        Me.XrLabel7.Location = New System.Drawing.Point(58, 25)
        Me.XrLabel7.Name = "XrLabel7"
        Me.XrLabel7.Size = New System.Drawing.Size(92, 13)
        Me.XrLabel7.StylePriority.UseBackColor = False
        Me.XrLabel7.Text = "Montant (EUR)"
        Me.XrLabel7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel8
        '
        Me.XrLabel8.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel8.BorderColor = System.Drawing.Color.Black
        Me.XrLabel8.CanGrow = False
        Me.XrLabel8.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel8.ForeColor = System.Drawing.Color.Black
        Me.XrLabel8.Location = New System.Drawing.Point(150, 50)
        Me.XrLabel8.Name = "XrLabel8"
        Me.XrLabel8.Size = New System.Drawing.Size(200, 13)
        Me.XrLabel8.StylePriority.UseBackColor = False
        Me.XrLabel8.Text = "IBAN"
        Me.XrLabel8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel9
        '
        Me.XrLabel9.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel9.BorderColor = System.Drawing.Color.Black
        Me.XrLabel9.CanGrow = False
        Me.XrLabel9.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel9.ForeColor = System.Drawing.Color.Black
        Me.XrLabel9.Location = New System.Drawing.Point(2, 25)
        Me.XrLabel9.Name = "XrLabel9"
        Me.XrLabel9.Size = New System.Drawing.Size(55, 13)
        Me.XrLabel9.StylePriority.UseBackColor = False
        Me.XrLabel9.Text = "Exécution"
        Me.XrLabel9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrControl13
        '
        Me.XrControl13.BackColor = System.Drawing.Color.Transparent
        Me.XrControl13.BorderColor = System.Drawing.Color.Black
        Me.XrControl13.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrControl13.Location = New System.Drawing.Point(0, 21)
        Me.XrControl13.Name = "XrControl13"
        Me.XrControl13.Size = New System.Drawing.Size(667, 43)
        Me.XrControl13.StylePriority.UseBackColor = False
        Me.XrControl13.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupFooterTousSelectionBeneficiaireTousSelectionGroupe
        '
        Me.GroupFooterTousSelectionBeneficiaireTousSelectionGroupe.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrControl25})
        Me.GroupFooterTousSelectionBeneficiaireTousSelectionGroupe.Height = 6
        Me.GroupFooterTousSelectionBeneficiaireTousSelectionGroupe.Name = "GroupFooterTousSelectionBeneficiaireTousSelectionGroupe"
        Me.GroupFooterTousSelectionBeneficiaireTousSelectionGroupe.RepeatEveryPage = True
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
        Me.GroupFooterSelectionBeneficiaireTousSelectionGroupe.Level = 1
        Me.GroupFooterSelectionBeneficiaireTousSelectionGroupe.Name = "GroupFooterSelectionBeneficiaireTousSelectionGroupe"
        Me.GroupFooterSelectionBeneficiaireTousSelectionGroupe.RepeatEveryPage = True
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
        Me.GroupFooterTousSelectionBeneficiaireSelectionGroupe.Level = 2
        Me.GroupFooterTousSelectionBeneficiaireSelectionGroupe.Name = "GroupFooterTousSelectionBeneficiaireSelectionGroupe"
        Me.GroupFooterTousSelectionBeneficiaireSelectionGroupe.RepeatEveryPage = True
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
        Me.GroupFooterSelectionBeneficiaireSelectionGroupe.Level = 3
        Me.GroupFooterSelectionBeneficiaireSelectionGroupe.Name = "GroupFooterSelectionBeneficiaireSelectionGroupe"
        Me.GroupFooterSelectionBeneficiaireSelectionGroupe.RepeatEveryPage = True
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
        'XR_SCT_EnCours
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.PageHeader, Me.PageFooter, Me.GroupHeaderSelection, Me.GroupHeaderTri, Me.DetailReportTousSelectionBeneficiaireTousSelectionGroupe, Me.DetailReportSelectionBeneficiaireTousSelectionGroupe, Me.DetailReportTousSelectionBeneficiaireSelectionGroupe, Me.DetailReportSelectionBeneficiaireSelectionGroupe, Me.GroupHeaderSelectionBeneficiaireSelectionGroupe, Me.GroupHeaderTousSelectionBeneficiaireSelectionGroupe, Me.GroupHeaderSelectionBeneficiaireTousSelectionGroupe, Me.GroupHeaderTousSelectionBeneficiaireTousSelectionGroupe, Me.GroupFooterTousSelectionBeneficiaireTousSelectionGroupe, Me.GroupFooterSelectionBeneficiaireTousSelectionGroupe, Me.GroupFooterTousSelectionBeneficiaireSelectionGroupe, Me.GroupFooterSelectionBeneficiaireSelectionGroupe})
        Me.Margins = New System.Drawing.Printing.Margins(80, 80, 80, 40)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        Me.Version = "9.2"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

End Class
