Partial Public Class XR_SDD_EnCours
    Inherits DevExpress.XtraReports.UI.XtraReport

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        '
        'XrLabel10
        '
        Me.XrLabel10.Size = New System.Drawing.Size(149, 13)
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
        Me.XrLabel11.Size = New System.Drawing.Size(92, 13)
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
        Me.XrLabel12.Size = New System.Drawing.Size(316, 13)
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
        Me.XrLabel16.Size = New System.Drawing.Size(48, 13)
        Me.XrLabel16.StylePriority.UseBackColor = False
        Me.XrLabel16.Text = "Exécution"
        Me.XrLabel16.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeaderTousSelectionDestinataireTousSelectionGroupe
        '
        Me.GroupHeaderTousSelectionDestinataireTousSelectionGroupe.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrControl17, Me.lblTitreHeader1, Me.XrLabel1, Me.XrLabel2, Me.XrLabel3, Me.XrLabel4, Me.XrLabel5, Me.XrLabel6, Me.XrLabel7, Me.XrLabel8, Me.XrLabel9})
        Me.GroupHeaderTousSelectionDestinataireTousSelectionGroupe.Height = 76
        Me.GroupHeaderTousSelectionDestinataireTousSelectionGroupe.Level = 3
        Me.GroupHeaderTousSelectionDestinataireTousSelectionGroupe.Name = "GroupHeaderTousSelectionDestinataireTousSelectionGroupe"
        Me.GroupHeaderTousSelectionDestinataireTousSelectionGroupe.RepeatEveryPage = True
        Me.GroupHeaderTousSelectionDestinataireTousSelectionGroupe.Visible = False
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
        Me.XrLabel1.Location = New System.Drawing.Point(350, 51)
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.Size = New System.Drawing.Size(316, 13)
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
        Me.XrLabel2.Size = New System.Drawing.Size(316, 13)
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
        Me.XrLabel3.Size = New System.Drawing.Size(149, 13)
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
        Me.XrLabel6.Text = "Code Destinataire"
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
        Me.XrLabel8.Location = New System.Drawing.Point(150, 51)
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
        Me.XrLabel9.Size = New System.Drawing.Size(48, 13)
        Me.XrLabel9.StylePriority.UseBackColor = False
        Me.XrLabel9.Text = "Exécution"
        Me.XrLabel9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupFooterTousSelectionDestinataireTousSelectionGroupe
        '
        Me.GroupFooterTousSelectionDestinataireTousSelectionGroupe.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrControl25})
        Me.GroupFooterTousSelectionDestinataireTousSelectionGroupe.Height = 6
        Me.GroupFooterTousSelectionDestinataireTousSelectionGroupe.Name = "GroupFooterTousSelectionDestinataireTousSelectionGroupe"
        Me.GroupFooterTousSelectionDestinataireTousSelectionGroupe.RepeatEveryPage = True
        Me.GroupFooterTousSelectionDestinataireTousSelectionGroupe.Visible = False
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
        'GroupFooterSelectionDestinataireTousSelectionGroupe
        '
        Me.GroupFooterSelectionDestinataireTousSelectionGroupe.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrControl26})
        Me.GroupFooterSelectionDestinataireTousSelectionGroupe.Height = 6
        Me.GroupFooterSelectionDestinataireTousSelectionGroupe.Name = "GroupFooterSelectionDestinataireTousSelectionGroupe"
        Me.GroupFooterSelectionDestinataireTousSelectionGroupe.RepeatEveryPage = True
        Me.GroupFooterSelectionDestinataireTousSelectionGroupe.Visible = False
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
        'GroupFooterTousSelectionDestinataireSelectionGroupe
        '
        Me.GroupFooterTousSelectionDestinataireSelectionGroupe.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrControl27})
        Me.GroupFooterTousSelectionDestinataireSelectionGroupe.Height = 6
        Me.GroupFooterTousSelectionDestinataireSelectionGroupe.Name = "GroupFooterTousSelectionDestinataireSelectionGroupe"
        Me.GroupFooterTousSelectionDestinataireSelectionGroupe.RepeatEveryPage = True
        Me.GroupFooterTousSelectionDestinataireSelectionGroupe.Visible = False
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
        'GroupFooterSelectionDestinataireSelectionGroupe
        '
        Me.GroupFooterSelectionDestinataireSelectionGroupe.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrControl28})
        Me.GroupFooterSelectionDestinataireSelectionGroupe.Height = 6
        Me.GroupFooterSelectionDestinataireSelectionGroupe.Name = "GroupFooterSelectionDestinataireSelectionGroupe"
        Me.GroupFooterSelectionDestinataireSelectionGroupe.RepeatEveryPage = True
        Me.GroupFooterSelectionDestinataireSelectionGroupe.Visible = False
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
        'XrCrossBandBox1
        '
        Me.XrCrossBandBox1.BorderWidth = 1.0!
        Me.XrCrossBandBox1.EndBand = Me.GroupHeaderTousSelectionDestinataireTousSelectionGroupe
        Me.XrCrossBandBox1.EndPoint = New System.Drawing.Point(0, 66)
        Me.XrCrossBandBox1.Name = "XrCrossBandBox1"
        Me.XrCrossBandBox1.StartBand = Me.GroupHeaderTousSelectionDestinataireTousSelectionGroupe
        Me.XrCrossBandBox1.StartPoint = New System.Drawing.Point(0, 24)
        Me.XrCrossBandBox1.Width = 667
        '
        'XrCrossBandBox2
        '
        Me.XrCrossBandBox2.BorderWidth = 1.0!
        Me.XrCrossBandBox2.EndBand = Me.GroupHeaderSelectionDestinataireTousSelectionGroupe
        Me.XrCrossBandBox2.EndPoint = New System.Drawing.Point(0, 54)
        Me.XrCrossBandBox2.Name = "XrCrossBandBox2"
        Me.XrCrossBandBox2.StartBand = Me.GroupHeaderSelectionDestinataireTousSelectionGroupe
        Me.XrCrossBandBox2.StartPoint = New System.Drawing.Point(0, 20)
        Me.XrCrossBandBox2.Width = 667
        '
        'XrCrossBandBox3
        '
        Me.XrCrossBandBox3.BorderWidth = 1.0!
        Me.XrCrossBandBox3.EndBand = Me.GroupHeaderTousSelectionDestinataireSelectionGroupe
        Me.XrCrossBandBox3.EndPoint = New System.Drawing.Point(0, 54)
        Me.XrCrossBandBox3.Name = "XrCrossBandBox3"
        Me.XrCrossBandBox3.StartBand = Me.GroupHeaderTousSelectionDestinataireSelectionGroupe
        Me.XrCrossBandBox3.StartPoint = New System.Drawing.Point(0, 20)
        Me.XrCrossBandBox3.Width = 667
        '
        'XrCrossBandBox4
        '
        Me.XrCrossBandBox4.BorderWidth = 1.0!
        Me.XrCrossBandBox4.EndBand = Me.GroupHeaderSelectionDestinataireSelectionGroupe
        Me.XrCrossBandBox4.EndPoint = New System.Drawing.Point(0, 55)
        Me.XrCrossBandBox4.Name = "XrCrossBandBox4"
        Me.XrCrossBandBox4.StartBand = Me.GroupHeaderSelectionDestinataireSelectionGroupe
        Me.XrCrossBandBox4.StartPoint = New System.Drawing.Point(0, 21)
        Me.XrCrossBandBox4.Width = 667
        '
        'XrCrossBandBox5
        '
        Me.XrCrossBandBox5.BorderWidth = 1.0!
        Me.XrCrossBandBox5.EndBand = Me.DetailSelectionDestinataireSelectionGroupe
        Me.XrCrossBandBox5.EndPoint = New System.Drawing.Point(0, 66)
        Me.XrCrossBandBox5.Name = "XrCrossBandBox5"
        Me.XrCrossBandBox5.StartBand = Me.DetailSelectionDestinataireSelectionGroupe
        Me.XrCrossBandBox5.StartPoint = New System.Drawing.Point(0, 33)
        Me.XrCrossBandBox5.Width = 667
        '
        'XrCrossBandBox6
        '
        Me.XrCrossBandBox6.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrCrossBandBox6.BorderWidth = 1.0!
        Me.XrCrossBandBox6.EndBand = Me.SousDetailSelectionDestinataireSelectionGroupe
        Me.XrCrossBandBox6.EndPoint = New System.Drawing.Point(0, 50)
        Me.XrCrossBandBox6.Name = "XrCrossBandBox6"
        Me.XrCrossBandBox6.StartBand = Me.SousDetailSelectionDestinataireSelectionGroupe
        Me.XrCrossBandBox6.StartPoint = New System.Drawing.Point(0, 0)
        Me.XrCrossBandBox6.Width = 667
        '
        'XrCrossBandBox7
        '
        Me.XrCrossBandBox7.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrCrossBandBox7.BorderWidth = 1.0!
        Me.XrCrossBandBox7.EndBand = Me.DetailSousTotal4
        Me.XrCrossBandBox7.EndPoint = New System.Drawing.Point(0, 17)
        Me.XrCrossBandBox7.Name = "XrCrossBandBox7"
        Me.XrCrossBandBox7.StartBand = Me.DetailSousTotal4
        Me.XrCrossBandBox7.StartPoint = New System.Drawing.Point(0, 0)
        Me.XrCrossBandBox7.Width = 667
        '
        'XrCrossBandBox8
        '
        Me.XrCrossBandBox8.BorderWidth = 1.0!
        Me.XrCrossBandBox8.EndBand = Me.DetailTousSelectionDestinataireSelectionGroupe
        Me.XrCrossBandBox8.EndPoint = New System.Drawing.Point(0, 67)
        Me.XrCrossBandBox8.Name = "XrCrossBandBox8"
        Me.XrCrossBandBox8.StartBand = Me.DetailTousSelectionDestinataireSelectionGroupe
        Me.XrCrossBandBox8.StartPoint = New System.Drawing.Point(0, 33)
        Me.XrCrossBandBox8.Width = 667
        '
        'XrCrossBandBox9
        '
        Me.XrCrossBandBox9.BorderWidth = 1.0!
        Me.XrCrossBandBox9.EndBand = Me.DetailReportSousTotal3
        Me.XrCrossBandBox9.EndPoint = New System.Drawing.Point(0, 1)
        Me.XrCrossBandBox9.Name = "XrCrossBandBox9"
        Me.XrCrossBandBox9.StartBand = Me.SousDetailTousSelectionDestinataireSelectionGroupe
        Me.XrCrossBandBox9.StartPoint = New System.Drawing.Point(0, 1)
        Me.XrCrossBandBox9.Width = 667
        '
        'XrCrossBandBox10
        '
        Me.XrCrossBandBox10.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrCrossBandBox10.BorderWidth = 1.0!
        Me.XrCrossBandBox10.EndBand = Me.SousDetailTousSelectionDestinataireSelectionGroupe
        Me.XrCrossBandBox10.EndPoint = New System.Drawing.Point(0, 50)
        Me.XrCrossBandBox10.Name = "XrCrossBandBox10"
        Me.XrCrossBandBox10.StartBand = Me.SousDetailTousSelectionDestinataireSelectionGroupe
        Me.XrCrossBandBox10.StartPoint = New System.Drawing.Point(0, 0)
        Me.XrCrossBandBox10.Width = 667
        '
        'XrCrossBandBox11
        '
        Me.XrCrossBandBox11.BorderWidth = 1.0!
        Me.XrCrossBandBox11.EndBand = Me.DetailSousTotal3
        Me.XrCrossBandBox11.EndPoint = New System.Drawing.Point(0, 17)
        Me.XrCrossBandBox11.Name = "XrCrossBandBox11"
        Me.XrCrossBandBox11.StartBand = Me.DetailSousTotal3
        Me.XrCrossBandBox11.StartPoint = New System.Drawing.Point(0, 0)
        Me.XrCrossBandBox11.Width = 667
        '
        'XrCrossBandBox12
        '
        Me.XrCrossBandBox12.BorderWidth = 1.0!
        Me.XrCrossBandBox12.EndBand = Me.DetailSelectionDestinataireTousSelectionGroupe
        Me.XrCrossBandBox12.EndPoint = New System.Drawing.Point(0, 66)
        Me.XrCrossBandBox12.Name = "XrCrossBandBox12"
        Me.XrCrossBandBox12.StartBand = Me.DetailSelectionDestinataireTousSelectionGroupe
        Me.XrCrossBandBox12.StartPoint = New System.Drawing.Point(0, 31)
        Me.XrCrossBandBox12.Width = 667
        '
        'XrCrossBandBox13
        '
        Me.XrCrossBandBox13.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrCrossBandBox13.BorderWidth = 1.0!
        Me.XrCrossBandBox13.EndBand = Me.SousDetailSelectionDestinataireTousSelectionGroupe
        Me.XrCrossBandBox13.EndPoint = New System.Drawing.Point(0, 50)
        Me.XrCrossBandBox13.Name = "XrCrossBandBox13"
        Me.XrCrossBandBox13.StartBand = Me.SousDetailSelectionDestinataireTousSelectionGroupe
        Me.XrCrossBandBox13.StartPoint = New System.Drawing.Point(0, 0)
        Me.XrCrossBandBox13.Width = 667
        '
        'XrCrossBandBox14
        '
        Me.XrCrossBandBox14.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrCrossBandBox14.BorderWidth = 1.0!
        Me.XrCrossBandBox14.EndBand = Me.DetailSousTotal2
        Me.XrCrossBandBox14.EndPoint = New System.Drawing.Point(0, 25)
        Me.XrCrossBandBox14.Name = "XrCrossBandBox14"
        Me.XrCrossBandBox14.StartBand = Me.DetailSousTotal2
        Me.XrCrossBandBox14.StartPoint = New System.Drawing.Point(0, 1)
        Me.XrCrossBandBox14.Width = 667
        '
        'XrCrossBandBox15
        '
        Me.XrCrossBandBox15.BorderWidth = 1.0!
        Me.XrCrossBandBox15.EndBand = Me.DetailTousSelectionDestinataireTousSelectionGroupe
        Me.XrCrossBandBox15.EndPoint = New System.Drawing.Point(0, 75)
        Me.XrCrossBandBox15.Name = "XrCrossBandBox15"
        Me.XrCrossBandBox15.StartBand = Me.DetailTousSelectionDestinataireTousSelectionGroupe
        Me.XrCrossBandBox15.StartPoint = New System.Drawing.Point(0, 31)
        Me.XrCrossBandBox15.Width = 667
        '
        'XrCrossBandBox16
        '
        Me.XrCrossBandBox16.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrCrossBandBox16.BorderWidth = 1.0!
        Me.XrCrossBandBox16.EndBand = Me.SousDetailTousSelectionDestinataireTousSelectionGroupe
        Me.XrCrossBandBox16.EndPoint = New System.Drawing.Point(0, 58)
        Me.XrCrossBandBox16.Name = "XrCrossBandBox16"
        Me.XrCrossBandBox16.StartBand = Me.SousDetailTousSelectionDestinataireTousSelectionGroupe
        Me.XrCrossBandBox16.StartPoint = New System.Drawing.Point(0, 0)
        Me.XrCrossBandBox16.Width = 667
        '
        'XrCrossBandBox17
        '
        Me.XrCrossBandBox17.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrCrossBandBox17.BorderWidth = 1.0!
        Me.XrCrossBandBox17.EndBand = Me.DetailSousTotal1
        Me.XrCrossBandBox17.EndPoint = New System.Drawing.Point(0, 25)
        Me.XrCrossBandBox17.Name = "XrCrossBandBox17"
        Me.XrCrossBandBox17.StartBand = Me.DetailSousTotal1
        Me.XrCrossBandBox17.StartPoint = New System.Drawing.Point(0, 1)
        Me.XrCrossBandBox17.Width = 667
        '
        'XR_SDD_EnCours
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.PageHeader, Me.PageFooter, Me.GroupHeaderSelection, Me.GroupHeaderTri, Me.DetailReportTousSelectionDestinataireTousSelectionGroupe, Me.DetailReportSelectionDestinataireTousSelectionGroupe, Me.DetailReportTousSelectionDestinataireSelectionGroupe, Me.DetailReportSelectionDestinataireSelectionGroupe, Me.GroupHeaderSelectionDestinataireSelectionGroupe, Me.GroupHeaderTousSelectionDestinataireSelectionGroupe, Me.GroupHeaderSelectionDestinataireTousSelectionGroupe, Me.GroupHeaderTousSelectionDestinataireTousSelectionGroupe, Me.GroupFooterTousSelectionDestinataireTousSelectionGroupe, Me.GroupFooterSelectionDestinataireTousSelectionGroupe, Me.GroupFooterTousSelectionDestinataireSelectionGroupe, Me.GroupFooterSelectionDestinataireSelectionGroupe})
        Me.CrossBandControls.AddRange(New DevExpress.XtraReports.UI.XRCrossBandControl() {Me.XrCrossBandBox1, Me.XrCrossBandBox2, Me.XrCrossBandBox3, Me.XrCrossBandBox4, Me.XrCrossBandBox5, Me.XrCrossBandBox6, Me.XrCrossBandBox7, Me.XrCrossBandBox8, Me.XrCrossBandBox9, Me.XrCrossBandBox10, Me.XrCrossBandBox11, Me.XrCrossBandBox12, Me.XrCrossBandBox13, Me.XrCrossBandBox14, Me.XrCrossBandBox15, Me.XrCrossBandBox16, Me.XrCrossBandBox17})
        Me.Margins = New System.Drawing.Printing.Margins(80, 80, 80, 40)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        Me.Version = "9.2"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

End Class
