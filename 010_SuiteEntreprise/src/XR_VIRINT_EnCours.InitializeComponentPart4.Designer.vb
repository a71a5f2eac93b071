Partial Public Class XR_VIRINT_EnCours
    Inherits DevExpress.XtraReports.UI.XtraReport

    'REMARQUE : la procédure suivante est requise par le Concepteur de rapport
    'Elle peut être modifiée à l'aide du Concepteur de rapport.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        '
        'XrLabel32
        '
        Me.XrLabel32.Size = New System.Drawing.Size(158, 13)
        Me.XrLabel32.StylePriority.UseBackColor = False
        Me.XrLabel32.Text = "Banque"
        Me.XrLabel32.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel34
        '
        Me.XrLabel34.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel34.BorderColor = System.Drawing.Color.Black
        Me.XrLabel34.CanGrow = False
        Me.XrLabel34.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel34.ForeColor = System.Drawing.Color.Black
        Me.XrLabel34.Location = New System.Drawing.Point(2, 25)
        Me.XrLabel34.Name = "XrLabel34"
        Me.XrLabel34.Size = New System.Drawing.Size(48, 13)
        Me.XrLabel34.StylePriority.UseBackColor = False
        Me.XrLabel34.Text = "Exécution"
        Me.XrLabel34.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel50
        '
        Me.XrLabel50.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel50.BorderColor = System.Drawing.Color.Black
        Me.XrLabel50.CanGrow = False
        Me.XrLabel50.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel50.ForeColor = System.Drawing.Color.Black
        Me.XrLabel50.Location = New System.Drawing.Point(208, 25)
        Me.XrLabel50.Name = "XrLabel50"
        Me.XrLabel50.Size = New System.Drawing.Size(33, 13)
        Me.XrLabel50.StylePriority.UseBackColor = False
        Me.XrLabel50.Text = "Devise"
        Me.XrLabel50.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text36
        '
        Me.Text36.BackColor = System.Drawing.Color.Transparent
        Me.Text36.BorderColor = System.Drawing.Color.Black
        Me.Text36.CanGrow = False
        Me.Text36.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text36.ForeColor = System.Drawing.Color.Black
        Me.Text36.Location = New System.Drawing.Point(367, 38)
        Me.Text36.Name = "Text36"
        Me.Text36.Size = New System.Drawing.Size(50, 13)
        Me.Text36.StylePriority.UseBackColor = False
        Me.Text36.Text = "Code pays"
        Me.Text36.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel53
        '
        Me.XrLabel53.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel53.BorderColor = System.Drawing.Color.Black
        Me.XrLabel53.CanGrow = False
        Me.XrLabel53.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel53.ForeColor = System.Drawing.Color.Black
        Me.XrLabel53.Location = New System.Drawing.Point(250, 25)
        Me.XrLabel53.Name = "XrLabel53"
        Me.XrLabel53.Size = New System.Drawing.Size(283, 13)
        Me.XrLabel53.StylePriority.UseBackColor = False
        Me.XrLabel53.Text = "IBAN / BBAN"
        Me.XrLabel53.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeaderTousSelectionBeneficiaireSelectionGroupe
        '
        Me.GroupHeaderTousSelectionBeneficiaireSelectionGroupe.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrControl21, Me.lblTitreHeader3, Me.XrLabel20, Me.XrLabel21, Me.XrLabel23, Me.XrLabel25, Me.XrLabel26, Me.XrLabel27, Me.Text51, Me.Text29, Me.XrLabel46})
        Me.GroupHeaderTousSelectionBeneficiaireSelectionGroupe.Height = 63
        Me.GroupHeaderTousSelectionBeneficiaireSelectionGroupe.Level = 1
        Me.GroupHeaderTousSelectionBeneficiaireSelectionGroupe.Name = "GroupHeaderTousSelectionBeneficiaireSelectionGroupe"
        Me.GroupHeaderTousSelectionBeneficiaireSelectionGroupe.RepeatEveryPage = True
        Me.GroupHeaderTousSelectionBeneficiaireSelectionGroupe.Visible = False
        '
        'XrControl21
        '
        Me.XrControl21.BackColor = System.Drawing.Color.Transparent
        Me.XrControl21.BorderColor = System.Drawing.Color.Black
        Me.XrControl21.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right
        Me.XrControl21.Location = New System.Drawing.Point(0, 56)
        Me.XrControl21.Name = "XrControl21"
        Me.XrControl21.Size = New System.Drawing.Size(667, 7)
        Me.XrControl21.StylePriority.UseBackColor = False
        Me.XrControl21.StylePriority.UseBorders = False
        Me.XrControl21.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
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
        Me.lblTitreHeader3.Size = New System.Drawing.Size(666, 13)
        Me.lblTitreHeader3.StylePriority.UseBackColor = False
        Me.lblTitreHeader3.StylePriority.UseFont = False
        Me.lblTitreHeader3.Text = "Titre"
        Me.lblTitreHeader3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel20
        '
        Me.XrLabel20.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel20.BorderColor = System.Drawing.Color.Black
        Me.XrLabel20.CanGrow = False
        Me.XrLabel20.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel20.ForeColor = System.Drawing.Color.Black
        Me.XrLabel20.Location = New System.Drawing.Point(175, 25)
        Me.XrLabel20.Name = "XrLabel20"
        Me.XrLabel20.Size = New System.Drawing.Size(142, 13)
        Me.XrLabel20.StylePriority.UseBackColor = False
        Me.XrLabel20.Text = "Code Beneficiaire"
        Me.XrLabel20.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel21
        '
        Me.XrLabel21.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel21.BorderColor = System.Drawing.Color.Black
        Me.XrLabel21.CanGrow = False
        Me.XrLabel21.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel21.ForeColor = System.Drawing.Color.Black
        Me.XrLabel21.Location = New System.Drawing.Point(317, 25)
        Me.XrLabel21.Name = "XrLabel21"
        Me.XrLabel21.Size = New System.Drawing.Size(143, 13)
        Me.XrLabel21.StylePriority.UseBackColor = False
        Me.XrLabel21.Text = "Raison sociale"
        Me.XrLabel21.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel23
        '
        Me.XrLabel23.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel23.BorderColor = System.Drawing.Color.Black
        Me.XrLabel23.CanGrow = False
        Me.XrLabel23.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel23.ForeColor = System.Drawing.Color.Black
        Me.XrLabel23.Location = New System.Drawing.Point(458, 38)
        Me.XrLabel23.Name = "XrLabel23"
        Me.XrLabel23.Size = New System.Drawing.Size(208, 13)
        Me.XrLabel23.StylePriority.UseBackColor = False
        Me.XrLabel23.Text = "Référence"
        Me.XrLabel23.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel25
        '
        Me.XrLabel25.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel25.BorderColor = System.Drawing.Color.Black
        Me.XrLabel25.CanGrow = False
        Me.XrLabel25.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel25.ForeColor = System.Drawing.Color.Black
        Me.XrLabel25.Location = New System.Drawing.Point(50, 25)
        Me.XrLabel25.Name = "XrLabel25"
        Me.XrLabel25.Size = New System.Drawing.Size(92, 13)
        Me.XrLabel25.StylePriority.UseBackColor = False
        Me.XrLabel25.Text = "Montant"
        Me.XrLabel25.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel26
        '
        Me.XrLabel26.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel26.BorderColor = System.Drawing.Color.Black
        Me.XrLabel26.CanGrow = False
        Me.XrLabel26.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel26.ForeColor = System.Drawing.Color.Black
        Me.XrLabel26.Location = New System.Drawing.Point(175, 38)
        Me.XrLabel26.Name = "XrLabel26"
        Me.XrLabel26.Size = New System.Drawing.Size(233, 13)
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
        Me.XrLabel27.Size = New System.Drawing.Size(48, 12)
        Me.XrLabel27.StylePriority.UseBackColor = False
        Me.XrLabel27.Text = "Exécution"
        Me.XrLabel27.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text51
        '
        Me.Text51.BackColor = System.Drawing.Color.Transparent
        Me.Text51.BorderColor = System.Drawing.Color.Black
        Me.Text51.CanGrow = False
        Me.Text51.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text51.ForeColor = System.Drawing.Color.Black
        Me.Text51.Location = New System.Drawing.Point(142, 25)
        Me.Text51.Name = "Text51"
        Me.Text51.Size = New System.Drawing.Size(33, 11)
        Me.Text51.StylePriority.UseBackColor = False
        Me.Text51.Text = "Devise"
        Me.Text51.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text29
        '
        Me.Text29.BackColor = System.Drawing.Color.Transparent
        Me.Text29.BorderColor = System.Drawing.Color.Black
        Me.Text29.CanGrow = False
        Me.Text29.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text29.ForeColor = System.Drawing.Color.Black
        Me.Text29.Location = New System.Drawing.Point(408, 38)
        Me.Text29.Name = "Text29"
        Me.Text29.Size = New System.Drawing.Size(50, 13)
        Me.Text29.StylePriority.UseBackColor = False
        Me.Text29.Text = "Code pays"
        Me.Text29.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel46
        '
        Me.XrLabel46.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel46.BorderColor = System.Drawing.Color.Black
        Me.XrLabel46.CanGrow = False
        Me.XrLabel46.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel46.ForeColor = System.Drawing.Color.Black
        Me.XrLabel46.Location = New System.Drawing.Point(460, 25)
        Me.XrLabel46.Name = "XrLabel46"
        Me.XrLabel46.Size = New System.Drawing.Size(205, 13)
        Me.XrLabel46.StylePriority.UseBackColor = False
        Me.XrLabel46.Text = "IBAN / BBAN"
        Me.XrLabel46.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeaderSelectionBeneficiaireTousSelectionGroupe
        '
        Me.GroupHeaderSelectionBeneficiaireTousSelectionGroupe.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrControl19, Me.lblTitreHeader2, Me.XrLabel10, Me.XrLabel11, Me.XrLabel16, Me.XrLabel39, Me.XrLabel40, Me.Text21, Me.XrLabel41, Me.XrLabel42})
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
        Me.XrControl19.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right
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
        Me.XrLabel10.Location = New System.Drawing.Point(492, 25)
        Me.XrLabel10.Name = "XrLabel10"
        Me.XrLabel10.Size = New System.Drawing.Size(174, 13)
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
        Me.XrLabel11.Location = New System.Drawing.Point(50, 25)
        Me.XrLabel11.Name = "XrLabel11"
        Me.XrLabel11.Size = New System.Drawing.Size(150, 13)
        Me.XrLabel11.StylePriority.UseBackColor = False
        Me.XrLabel11.Text = "Montant"
        Me.XrLabel11.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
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
        Me.XrLabel16.Size = New System.Drawing.Size(48, 13)
        Me.XrLabel16.StylePriority.UseBackColor = False
        Me.XrLabel16.Text = "Exécution"
        Me.XrLabel16.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel39
        '
        Me.XrLabel39.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel39.BorderColor = System.Drawing.Color.Black
        Me.XrLabel39.CanGrow = False
        Me.XrLabel39.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel39.ForeColor = System.Drawing.Color.Black
        Me.XrLabel39.Location = New System.Drawing.Point(208, 25)
        Me.XrLabel39.Name = "XrLabel39"
        Me.XrLabel39.Size = New System.Drawing.Size(33, 13)
        Me.XrLabel39.StylePriority.UseBackColor = False
        Me.XrLabel39.Text = "Devise"
        Me.XrLabel39.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel40
        '
        Me.XrLabel40.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel40.BorderColor = System.Drawing.Color.Black
        Me.XrLabel40.CanGrow = False
        Me.XrLabel40.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel40.ForeColor = System.Drawing.Color.Black
        Me.XrLabel40.Location = New System.Drawing.Point(492, 38)
        Me.XrLabel40.Name = "XrLabel40"
        Me.XrLabel40.Size = New System.Drawing.Size(174, 13)
        Me.XrLabel40.StylePriority.UseBackColor = False
        Me.XrLabel40.Text = "Référence"
        Me.XrLabel40.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text21
        '
        Me.Text21.BackColor = System.Drawing.Color.Transparent
        Me.Text21.BorderColor = System.Drawing.Color.Black
        Me.Text21.CanGrow = False
        Me.Text21.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text21.ForeColor = System.Drawing.Color.Black
        Me.Text21.Location = New System.Drawing.Point(442, 38)
        Me.Text21.Name = "Text21"
        Me.Text21.Size = New System.Drawing.Size(50, 13)
        Me.Text21.StylePriority.UseBackColor = False
        Me.Text21.Text = "Code pays"
        Me.Text21.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel41
        '
        Me.XrLabel41.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel41.BorderColor = System.Drawing.Color.Black
        Me.XrLabel41.CanGrow = False
        Me.XrLabel41.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel41.ForeColor = System.Drawing.Color.Black
        Me.XrLabel41.Location = New System.Drawing.Point(208, 38)
        Me.XrLabel41.Name = "XrLabel41"
        Me.XrLabel41.Size = New System.Drawing.Size(229, 13)
        Me.XrLabel41.StylePriority.UseBackColor = False
        Me.XrLabel41.Text = "Banque"
        Me.XrLabel41.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel42
        '
        Me.XrLabel42.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel42.BorderColor = System.Drawing.Color.Black
        Me.XrLabel42.CanGrow = False
        Me.XrLabel42.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel42.ForeColor = System.Drawing.Color.Black
        Me.XrLabel42.Location = New System.Drawing.Point(250, 25)
        Me.XrLabel42.Name = "XrLabel42"
        Me.XrLabel42.Size = New System.Drawing.Size(242, 13)
        Me.XrLabel42.StylePriority.UseBackColor = False
        Me.XrLabel42.Text = "IBAN / BBAN"
        Me.XrLabel42.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeaderTousSelectionBeneficiaireTousSelectionGroupe
        '
        Me.GroupHeaderTousSelectionBeneficiaireTousSelectionGroupe.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrControl17, Me.lblTitreHeader1, Me.XrLabel3, Me.XrLabel4, Me.XrLabel5, Me.XrLabel6, Me.XrLabel7, Me.XrLabel9, Me.Text49, Me.XrLabel17, Me.Text13, Me.XrLabel28})
        Me.GroupHeaderTousSelectionBeneficiaireTousSelectionGroupe.Height = 66
        Me.GroupHeaderTousSelectionBeneficiaireTousSelectionGroupe.Level = 3
        Me.GroupHeaderTousSelectionBeneficiaireTousSelectionGroupe.Name = "GroupHeaderTousSelectionBeneficiaireTousSelectionGroupe"
        Me.GroupHeaderTousSelectionBeneficiaireTousSelectionGroupe.RepeatEveryPage = True
        Me.GroupHeaderTousSelectionBeneficiaireTousSelectionGroupe.Visible = False
        '
        'XrControl17
        '
        Me.XrControl17.BackColor = System.Drawing.Color.Transparent
        Me.XrControl17.BorderColor = System.Drawing.Color.Black
        Me.XrControl17.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right
        Me.XrControl17.Location = New System.Drawing.Point(0, 58)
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
        'XrLabel3
        '
        Me.XrLabel3.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel3.BorderColor = System.Drawing.Color.Black
        Me.XrLabel3.CanGrow = False
        Me.XrLabel3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel3.ForeColor = System.Drawing.Color.Black
        Me.XrLabel3.Location = New System.Drawing.Point(175, 38)
        Me.XrLabel3.Name = "XrLabel3"
        Me.XrLabel3.Size = New System.Drawing.Size(142, 13)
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
        Me.XrLabel4.Location = New System.Drawing.Point(317, 38)
        Me.XrLabel4.Name = "XrLabel4"
        Me.XrLabel4.Size = New System.Drawing.Size(142, 13)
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
        Me.XrLabel5.Location = New System.Drawing.Point(317, 25)
        Me.XrLabel5.Name = "XrLabel5"
        Me.XrLabel5.Size = New System.Drawing.Size(143, 13)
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
        Me.XrLabel6.Location = New System.Drawing.Point(175, 25)
        Me.XrLabel6.Name = "XrLabel6"
        Me.XrLabel6.Size = New System.Drawing.Size(142, 13)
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
        Me.XrLabel7.Location = New System.Drawing.Point(50, 25)
        Me.XrLabel7.Name = "XrLabel7"
        Me.XrLabel7.Size = New System.Drawing.Size(92, 13)
        Me.XrLabel7.StylePriority.UseBackColor = False
        Me.XrLabel7.Text = "Montant"
        Me.XrLabel7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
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
        Me.XrLabel9.Size = New System.Drawing.Size(48, 13)
        Me.XrLabel9.StylePriority.UseBackColor = False
        Me.XrLabel9.Text = "Exécution"
        Me.XrLabel9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text49
        '
        Me.Text49.BackColor = System.Drawing.Color.Transparent
        Me.Text49.BorderColor = System.Drawing.Color.Black
        Me.Text49.CanGrow = False
        Me.Text49.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text49.ForeColor = System.Drawing.Color.Black
        Me.Text49.Location = New System.Drawing.Point(142, 25)
        Me.Text49.Name = "Text49"
        Me.Text49.Size = New System.Drawing.Size(33, 13)
        Me.Text49.StylePriority.UseBackColor = False
        Me.Text49.Text = "Devise"
        Me.Text49.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel17
        '
        Me.XrLabel17.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel17.BorderColor = System.Drawing.Color.Black
        Me.XrLabel17.CanGrow = False
        Me.XrLabel17.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel17.ForeColor = System.Drawing.Color.Black
        Me.XrLabel17.Location = New System.Drawing.Point(510, 38)
        Me.XrLabel17.Name = "XrLabel17"
        Me.XrLabel17.Size = New System.Drawing.Size(156, 13)
        Me.XrLabel17.StylePriority.UseBackColor = False
        Me.XrLabel17.Text = "Référence"
        Me.XrLabel17.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text13
        '
        Me.Text13.BackColor = System.Drawing.Color.Transparent
        Me.Text13.BorderColor = System.Drawing.Color.Black
        Me.Text13.CanGrow = False
        Me.Text13.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text13.ForeColor = System.Drawing.Color.Black
        Me.Text13.Location = New System.Drawing.Point(459, 38)
        Me.Text13.Name = "Text13"
        Me.Text13.Size = New System.Drawing.Size(50, 13)
        Me.Text13.StylePriority.UseBackColor = False
        Me.Text13.Text = "Code pays"
        Me.Text13.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel28
        '
        Me.XrLabel28.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel28.BorderColor = System.Drawing.Color.Black
        Me.XrLabel28.CanGrow = False
        Me.XrLabel28.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel28.ForeColor = System.Drawing.Color.Black
        Me.XrLabel28.Location = New System.Drawing.Point(460, 25)
        Me.XrLabel28.Name = "XrLabel28"
        Me.XrLabel28.Size = New System.Drawing.Size(206, 13)
        Me.XrLabel28.StylePriority.UseBackColor = False
        Me.XrLabel28.Text = "IBAN / BBAN"
        Me.XrLabel28.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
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
        Me.XrControl25.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom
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
        Me.GroupFooterSelectionBeneficiaireTousSelectionGroupe.RepeatEveryPage = True
        Me.GroupFooterSelectionBeneficiaireTousSelectionGroupe.Visible = False
        '
        'XrControl26
        '
        Me.XrControl26.BackColor = System.Drawing.Color.Transparent
        Me.XrControl26.BorderColor = System.Drawing.Color.Black
        Me.XrControl26.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom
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
        Me.GroupFooterTousSelectionBeneficiaireSelectionGroupe.RepeatEveryPage = True
        Me.GroupFooterTousSelectionBeneficiaireSelectionGroupe.Visible = False
        '
        'XrControl27
        '
        Me.XrControl27.BackColor = System.Drawing.Color.Transparent
        Me.XrControl27.BorderColor = System.Drawing.Color.Black
        Me.XrControl27.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom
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
        Me.GroupFooterSelectionBeneficiaireSelectionGroupe.RepeatEveryPage = True
        Me.GroupFooterSelectionBeneficiaireSelectionGroupe.Visible = False
        '
        'XrControl28
        '
        Me.XrControl28.BackColor = System.Drawing.Color.Transparent
        Me.XrControl28.BorderColor = System.Drawing.Color.Black
        Me.XrControl28.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom
        Me.XrControl28.Location = New System.Drawing.Point(0, 0)
        Me.XrControl28.Name = "XrControl28"
        Me.XrControl28.Size = New System.Drawing.Size(667, 2)
        Me.XrControl28.StylePriority.UseBackColor = False
        Me.XrControl28.StylePriority.UseBorders = False
        Me.XrControl28.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrCrossBandBox2
        '
        Me.XrCrossBandBox2.AnchorVertical = CType((DevExpress.XtraReports.UI.VerticalAnchorStyles.Top Or DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom), DevExpress.XtraReports.UI.VerticalAnchorStyles)
        Me.XrCrossBandBox2.BorderWidth = 1
        Me.XrCrossBandBox2.EndBand = Me.DetailTraitFinDetail4
        Me.XrCrossBandBox2.EndPoint = New System.Drawing.Point(0, 2)
        Me.XrCrossBandBox2.Name = "XrCrossBandBox2"
        Me.XrCrossBandBox2.StartBand = Me.DetailSelectionBeneficiaireSelectionGroupe
        Me.XrCrossBandBox2.StartPoint = New System.Drawing.Point(0, 67)
        Me.XrCrossBandBox2.Width = 667
        '
        'XrCrossBandBox3
        '
        Me.XrCrossBandBox3.AnchorVertical = CType((DevExpress.XtraReports.UI.VerticalAnchorStyles.Top Or DevExpress.XtraReports.UI.VerticalAnchorStyles.Bottom), DevExpress.XtraReports.UI.VerticalAnchorStyles)
        Me.XrCrossBandBox3.BorderWidth = 1
    End Sub

End Class
