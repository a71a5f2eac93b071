<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XR_VIREUR_GroupeBeneficiairesDetail
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Designer
    'It can be modified using the Designer.  Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.XrLabel7 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel6 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblBENEF_MONTANT = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDOB_AGENCE = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel5 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblBQE_NOM = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblBQE_CODEPAYS = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblBQE_BIC = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text13 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblIban = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text26 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblBENEF_REF_OPE = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrControl4 = New DevExpress.XtraReports.UI.XRControl()
        Me.GroupHeaderBeneficiaire = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.Text8 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text17 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text6 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblBENEF_CODEPAYS = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblBENEF_IDNAT = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblBENEF_TEL = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblBENEF_RS = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblBENEF_CODE = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblAdresse = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Box1 = New DevExpress.XtraReports.UI.XRControl()
        Me.Text31 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrControl1 = New DevExpress.XtraReports.UI.XRControl()
        Me.GroupFooter = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.XrControl3 = New DevExpress.XtraReports.UI.XRControl()
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.lblTitre = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblNomSoc = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblGroupe = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel()
        Me.Box2 = New DevExpress.XtraReports.UI.XRControl()
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.Text12 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupHeaderRemise = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.DetailReport1 = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.Detail1 = New DevExpress.XtraReports.UI.DetailBand()
        Me.XrLabel9 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel8 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblPeriodicite = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblPremierAvp = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDuree = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text19 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblNbRestant = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text20 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text21 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDernierEffectue = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text22 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrControl5 = New DevExpress.XtraReports.UI.XRControl()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel7, Me.XrLabel6, Me.lblBENEF_MONTANT, Me.lblDOB_AGENCE, Me.XrLabel5, Me.lblBQE_NOM, Me.XrLabel4, Me.lblBQE_CODEPAYS, Me.XrLabel2, Me.lblBQE_BIC, Me.Text13, Me.lblIban, Me.Text26, Me.lblBENEF_REF_OPE, Me.XrControl4})
        Me.Detail.Height = 133
        Me.Detail.Name = "Detail"
        '
        'XrLabel7
        '
        Me.XrLabel7.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel7.BorderColor = System.Drawing.Color.Black
        Me.XrLabel7.CanGrow = False
        Me.XrLabel7.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.XrLabel7.ForeColor = System.Drawing.Color.Black
        Me.XrLabel7.Location = New System.Drawing.Point(17, 8)
        Me.XrLabel7.Name = "XrLabel7"
        Me.XrLabel7.Size = New System.Drawing.Size(142, 17)
        Me.XrLabel7.StylePriority.UseBackColor = False
        Me.XrLabel7.Text = "Libellé compte : "
        Me.XrLabel7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel6
        '
        Me.XrLabel6.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel6.BorderColor = System.Drawing.Color.Black
        Me.XrLabel6.CanGrow = False
        Me.XrLabel6.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.XrLabel6.ForeColor = System.Drawing.Color.Black
        Me.XrLabel6.Location = New System.Drawing.Point(17, 92)
        Me.XrLabel6.Name = "XrLabel6"
        Me.XrLabel6.Size = New System.Drawing.Size(142, 17)
        Me.XrLabel6.StylePriority.UseBackColor = False
        Me.XrLabel6.Text = "Montant : "
        Me.XrLabel6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBENEF_MONTANT
        '
        Me.lblBENEF_MONTANT.BackColor = System.Drawing.Color.Transparent
        Me.lblBENEF_MONTANT.BorderColor = System.Drawing.Color.Black
        Me.lblBENEF_MONTANT.CanGrow = False
        Me.lblBENEF_MONTANT.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblBENEF_MONTANT.ForeColor = System.Drawing.Color.Black
        Me.lblBENEF_MONTANT.Location = New System.Drawing.Point(158, 92)
        Me.lblBENEF_MONTANT.Name = "lblBENEF_MONTANT"
        Me.lblBENEF_MONTANT.Size = New System.Drawing.Size(508, 17)
        Me.lblBENEF_MONTANT.StylePriority.UseBackColor = False
        Me.lblBENEF_MONTANT.Text = "BENEF_MONTANT"
        Me.lblBENEF_MONTANT.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDOB_AGENCE
        '
        Me.lblDOB_AGENCE.BackColor = System.Drawing.Color.Transparent
        Me.lblDOB_AGENCE.BorderColor = System.Drawing.Color.Black
        Me.lblDOB_AGENCE.CanGrow = False
        Me.lblDOB_AGENCE.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblDOB_AGENCE.ForeColor = System.Drawing.Color.Black
        Me.lblDOB_AGENCE.Location = New System.Drawing.Point(158, 8)
        Me.lblDOB_AGENCE.Name = "lblDOB_AGENCE"
        Me.lblDOB_AGENCE.Size = New System.Drawing.Size(508, 17)
        Me.lblDOB_AGENCE.StylePriority.UseBackColor = False
        Me.lblDOB_AGENCE.Text = "DOB_AGENCE"
        Me.lblDOB_AGENCE.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel5
        '
        Me.XrLabel5.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel5.BorderColor = System.Drawing.Color.Black
        Me.XrLabel5.CanGrow = False
        Me.XrLabel5.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.XrLabel5.ForeColor = System.Drawing.Color.Black
        Me.XrLabel5.Location = New System.Drawing.Point(17, 25)
        Me.XrLabel5.Name = "XrLabel5"
        Me.XrLabel5.Size = New System.Drawing.Size(142, 50)
        Me.XrLabel5.StylePriority.UseBackColor = False
        Me.XrLabel5.Text = "Banque : "
        Me.XrLabel5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBQE_NOM
        '
        Me.lblBQE_NOM.BackColor = System.Drawing.Color.Transparent
        Me.lblBQE_NOM.BorderColor = System.Drawing.Color.Black
        Me.lblBQE_NOM.CanGrow = False
        Me.lblBQE_NOM.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblBQE_NOM.ForeColor = System.Drawing.Color.Black
        Me.lblBQE_NOM.Location = New System.Drawing.Point(158, 25)
        Me.lblBQE_NOM.Name = "lblBQE_NOM"
        Me.lblBQE_NOM.Size = New System.Drawing.Size(508, 17)
        Me.lblBQE_NOM.StylePriority.UseBackColor = False
        Me.lblBQE_NOM.Text = "BQE_NOM"
        Me.lblBQE_NOM.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel4
        '
        Me.XrLabel4.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel4.BorderColor = System.Drawing.Color.Black
        Me.XrLabel4.CanGrow = False
        Me.XrLabel4.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.XrLabel4.ForeColor = System.Drawing.Color.Black
        Me.XrLabel4.Location = New System.Drawing.Point(158, 42)
        Me.XrLabel4.Name = "XrLabel4"
        Me.XrLabel4.Size = New System.Drawing.Size(125, 17)
        Me.XrLabel4.StylePriority.UseBackColor = False
        Me.XrLabel4.Text = "Code Pays Banque : "
        Me.XrLabel4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBQE_CODEPAYS
        '
        Me.lblBQE_CODEPAYS.BackColor = System.Drawing.Color.Transparent
        Me.lblBQE_CODEPAYS.BorderColor = System.Drawing.Color.Black
        Me.lblBQE_CODEPAYS.CanGrow = False
        Me.lblBQE_CODEPAYS.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblBQE_CODEPAYS.ForeColor = System.Drawing.Color.Black
        Me.lblBQE_CODEPAYS.Location = New System.Drawing.Point(283, 42)
        Me.lblBQE_CODEPAYS.Name = "lblBQE_CODEPAYS"
        Me.lblBQE_CODEPAYS.Size = New System.Drawing.Size(383, 17)
        Me.lblBQE_CODEPAYS.StylePriority.UseBackColor = False
        Me.lblBQE_CODEPAYS.Text = "BQE_CODEPAYS"
        Me.lblBQE_CODEPAYS.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel2
        '
        Me.XrLabel2.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel2.BorderColor = System.Drawing.Color.Black
        Me.XrLabel2.CanGrow = False
        Me.XrLabel2.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.XrLabel2.ForeColor = System.Drawing.Color.Black
        Me.XrLabel2.Location = New System.Drawing.Point(158, 58)
        Me.XrLabel2.Name = "XrLabel2"
        Me.XrLabel2.Size = New System.Drawing.Size(125, 17)
        Me.XrLabel2.StylePriority.UseBackColor = False
        Me.XrLabel2.Text = "Code BIC : "
        Me.XrLabel2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBQE_BIC
        '
        Me.lblBQE_BIC.BackColor = System.Drawing.Color.Transparent
        Me.lblBQE_BIC.BorderColor = System.Drawing.Color.Black
        Me.lblBQE_BIC.CanGrow = False
        Me.lblBQE_BIC.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblBQE_BIC.ForeColor = System.Drawing.Color.Black
        Me.lblBQE_BIC.Location = New System.Drawing.Point(283, 58)
        Me.lblBQE_BIC.Name = "lblBQE_BIC"
        Me.lblBQE_BIC.Size = New System.Drawing.Size(383, 17)
        Me.lblBQE_BIC.StylePriority.UseBackColor = False
        Me.lblBQE_BIC.Text = "BQE_BIC"
        Me.lblBQE_BIC.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text13
        '
        Me.Text13.BackColor = System.Drawing.Color.Transparent
        Me.Text13.BorderColor = System.Drawing.Color.Black
        Me.Text13.CanGrow = False
        Me.Text13.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text13.ForeColor = System.Drawing.Color.Black
        Me.Text13.Location = New System.Drawing.Point(17, 75)
        Me.Text13.Name = "Text13"
        Me.Text13.Size = New System.Drawing.Size(142, 17)
        Me.Text13.StylePriority.UseBackColor = False
        Me.Text13.Text = "IBAN :"
        Me.Text13.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblIban
        '
        Me.lblIban.BackColor = System.Drawing.Color.Transparent
        Me.lblIban.BorderColor = System.Drawing.Color.Black
        Me.lblIban.CanGrow = False
        Me.lblIban.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblIban.ForeColor = System.Drawing.Color.Black
        Me.lblIban.Location = New System.Drawing.Point(158, 75)
        Me.lblIban.Name = "lblIban"
        Me.lblIban.Size = New System.Drawing.Size(508, 17)
        Me.lblIban.StylePriority.UseBackColor = False
        Me.lblIban.Text = "Iban"
        Me.lblIban.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text26
        '
        Me.Text26.BackColor = System.Drawing.Color.Transparent
        Me.Text26.BorderColor = System.Drawing.Color.Black
        Me.Text26.CanGrow = False
        Me.Text26.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text26.ForeColor = System.Drawing.Color.Black
        Me.Text26.Location = New System.Drawing.Point(17, 108)
        Me.Text26.Name = "Text26"
        Me.Text26.Size = New System.Drawing.Size(142, 17)
        Me.Text26.StylePriority.UseBackColor = False
        Me.Text26.Text = "Référence : "
        Me.Text26.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBENEF_REF_OPE
        '
        Me.lblBENEF_REF_OPE.BackColor = System.Drawing.Color.Transparent
        Me.lblBENEF_REF_OPE.BorderColor = System.Drawing.Color.Black
        Me.lblBENEF_REF_OPE.CanGrow = False
        Me.lblBENEF_REF_OPE.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblBENEF_REF_OPE.ForeColor = System.Drawing.Color.Black
        Me.lblBENEF_REF_OPE.Location = New System.Drawing.Point(158, 108)
        Me.lblBENEF_REF_OPE.Name = "lblBENEF_REF_OPE"
        Me.lblBENEF_REF_OPE.Size = New System.Drawing.Size(508, 17)
        Me.lblBENEF_REF_OPE.StylePriority.UseBackColor = False
        Me.lblBENEF_REF_OPE.Text = "BENEF_REF_OPE"
        Me.lblBENEF_REF_OPE.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrControl4
        '
        Me.XrControl4.BackColor = System.Drawing.Color.Transparent
        Me.XrControl4.BorderColor = System.Drawing.Color.Black
        Me.XrControl4.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrControl4.Location = New System.Drawing.Point(0, 0)
        Me.XrControl4.Name = "XrControl4"
        Me.XrControl4.Size = New System.Drawing.Size(667, 133)
        Me.XrControl4.StylePriority.UseBackColor = False
        Me.XrControl4.StylePriority.UseBorders = False
        Me.XrControl4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeaderBeneficiaire
        '
        Me.GroupHeaderBeneficiaire.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text8, Me.Text3, Me.Text17, Me.Text4, Me.Text6, Me.lblBENEF_CODEPAYS, Me.XrLabel1, Me.lblBENEF_IDNAT, Me.lblBENEF_TEL, Me.lblBENEF_RS, Me.lblBENEF_CODE, Me.lblAdresse, Me.XrLabel3, Me.Box1})
        Me.GroupHeaderBeneficiaire.Height = 175
        Me.GroupHeaderBeneficiaire.Level = 1
        Me.GroupHeaderBeneficiaire.Name = "GroupHeaderBeneficiaire"
        '
        'Text8
        '
        Me.Text8.BackColor = System.Drawing.Color.White
        Me.Text8.BorderColor = System.Drawing.Color.Black
        Me.Text8.CanGrow = False
        Me.Text8.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Text8.ForeColor = System.Drawing.Color.Black
        Me.Text8.Location = New System.Drawing.Point(17, 0)
        Me.Text8.Name = "Text8"
        Me.Text8.Size = New System.Drawing.Size(317, 17)
        Me.Text8.StylePriority.UseBackColor = False
        Me.Text8.Text = "BENEFICIAIRE"
        Me.Text8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text3
        '
        Me.Text3.BackColor = System.Drawing.Color.Transparent
        Me.Text3.BorderColor = System.Drawing.Color.Black
        Me.Text3.CanGrow = False
        Me.Text3.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text3.ForeColor = System.Drawing.Color.Black
        Me.Text3.Location = New System.Drawing.Point(17, 42)
        Me.Text3.Name = "Text3"
        Me.Text3.Size = New System.Drawing.Size(142, 17)
        Me.Text3.StylePriority.UseBackColor = False
        Me.Text3.Text = "Raison sociale :"
        Me.Text3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text17
        '
        Me.Text17.BackColor = System.Drawing.Color.Transparent
        Me.Text17.BorderColor = System.Drawing.Color.Black
        Me.Text17.CanGrow = False
        Me.Text17.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text17.ForeColor = System.Drawing.Color.Black
        Me.Text17.Location = New System.Drawing.Point(17, 58)
        Me.Text17.Name = "Text17"
        Me.Text17.Size = New System.Drawing.Size(142, 17)
        Me.Text17.StylePriority.UseBackColor = False
        Me.Text17.Text = "ID National : "
        Me.Text17.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text4
        '
        Me.Text4.BackColor = System.Drawing.Color.Transparent
        Me.Text4.BorderColor = System.Drawing.Color.Black
        Me.Text4.CanGrow = False
        Me.Text4.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text4.ForeColor = System.Drawing.Color.Black
        Me.Text4.Location = New System.Drawing.Point(17, 92)
        Me.Text4.Name = "Text4"
        Me.Text4.Size = New System.Drawing.Size(142, 50)
        Me.Text4.StylePriority.UseBackColor = False
        Me.Text4.Text = "Adresse :"
        Me.Text4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text6
        '
        Me.Text6.BackColor = System.Drawing.Color.Transparent
        Me.Text6.BorderColor = System.Drawing.Color.Black
        Me.Text6.CanGrow = False
        Me.Text6.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text6.ForeColor = System.Drawing.Color.Black
        Me.Text6.Location = New System.Drawing.Point(17, 25)
        Me.Text6.Name = "Text6"
        Me.Text6.Size = New System.Drawing.Size(142, 17)
        Me.Text6.StylePriority.UseBackColor = False
        Me.Text6.Text = "Code bénéficiaire :"
        Me.Text6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBENEF_CODEPAYS
        '
        Me.lblBENEF_CODEPAYS.BackColor = System.Drawing.Color.Transparent
        Me.lblBENEF_CODEPAYS.BorderColor = System.Drawing.Color.Black
        Me.lblBENEF_CODEPAYS.CanGrow = False
        Me.lblBENEF_CODEPAYS.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblBENEF_CODEPAYS.ForeColor = System.Drawing.Color.Black
        Me.lblBENEF_CODEPAYS.Location = New System.Drawing.Point(158, 75)
        Me.lblBENEF_CODEPAYS.Name = "lblBENEF_CODEPAYS"
        Me.lblBENEF_CODEPAYS.Size = New System.Drawing.Size(508, 17)
        Me.lblBENEF_CODEPAYS.StylePriority.UseBackColor = False
        Me.lblBENEF_CODEPAYS.Text = "BENEF_CODEPAYS"
        Me.lblBENEF_CODEPAYS.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel1
        '
        Me.XrLabel1.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel1.BorderColor = System.Drawing.Color.Black
        Me.XrLabel1.CanGrow = False
        Me.XrLabel1.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.XrLabel1.ForeColor = System.Drawing.Color.Black
        Me.XrLabel1.Location = New System.Drawing.Point(17, 75)
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.Size = New System.Drawing.Size(142, 17)
        Me.XrLabel1.StylePriority.UseBackColor = False
        Me.XrLabel1.Text = "Code Pays : "
        Me.XrLabel1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBENEF_IDNAT
        '
        Me.lblBENEF_IDNAT.BackColor = System.Drawing.Color.Transparent
        Me.lblBENEF_IDNAT.BorderColor = System.Drawing.Color.Black
        Me.lblBENEF_IDNAT.CanGrow = False
        Me.lblBENEF_IDNAT.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblBENEF_IDNAT.ForeColor = System.Drawing.Color.Black
        Me.lblBENEF_IDNAT.Location = New System.Drawing.Point(158, 58)
        Me.lblBENEF_IDNAT.Name = "lblBENEF_IDNAT"
        Me.lblBENEF_IDNAT.Size = New System.Drawing.Size(508, 17)
        Me.lblBENEF_IDNAT.StylePriority.UseBackColor = False
        Me.lblBENEF_IDNAT.Text = "BENEF_IDNAT"
        Me.lblBENEF_IDNAT.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBENEF_TEL
        '
        Me.lblBENEF_TEL.BackColor = System.Drawing.Color.Transparent
        Me.lblBENEF_TEL.BorderColor = System.Drawing.Color.Black
        Me.lblBENEF_TEL.CanGrow = False
        Me.lblBENEF_TEL.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblBENEF_TEL.ForeColor = System.Drawing.Color.Black
        Me.lblBENEF_TEL.Location = New System.Drawing.Point(158, 142)
        Me.lblBENEF_TEL.Name = "lblBENEF_TEL"
        Me.lblBENEF_TEL.Size = New System.Drawing.Size(508, 17)
        Me.lblBENEF_TEL.StylePriority.UseBackColor = False
        Me.lblBENEF_TEL.Text = "BENEF_TEL"
        Me.lblBENEF_TEL.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBENEF_RS
        '
        Me.lblBENEF_RS.BackColor = System.Drawing.Color.Transparent
        Me.lblBENEF_RS.BorderColor = System.Drawing.Color.Black
        Me.lblBENEF_RS.CanGrow = False
        Me.lblBENEF_RS.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblBENEF_RS.ForeColor = System.Drawing.Color.Black
        Me.lblBENEF_RS.Location = New System.Drawing.Point(158, 42)
        Me.lblBENEF_RS.Name = "lblBENEF_RS"
        Me.lblBENEF_RS.Size = New System.Drawing.Size(508, 17)
        Me.lblBENEF_RS.StylePriority.UseBackColor = False
        Me.lblBENEF_RS.Text = "BENEF_RS"
        Me.lblBENEF_RS.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBENEF_CODE
        '
        Me.lblBENEF_CODE.BackColor = System.Drawing.Color.Transparent
        Me.lblBENEF_CODE.BorderColor = System.Drawing.Color.Black
        Me.lblBENEF_CODE.CanGrow = False
        Me.lblBENEF_CODE.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblBENEF_CODE.ForeColor = System.Drawing.Color.Black
        Me.lblBENEF_CODE.Location = New System.Drawing.Point(158, 25)
        Me.lblBENEF_CODE.Name = "lblBENEF_CODE"
        Me.lblBENEF_CODE.Size = New System.Drawing.Size(508, 17)
        Me.lblBENEF_CODE.StylePriority.UseBackColor = False
        Me.lblBENEF_CODE.Text = "BENEF_CODE"
        Me.lblBENEF_CODE.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblAdresse
        '
        Me.lblAdresse.BackColor = System.Drawing.Color.Transparent
        Me.lblAdresse.BorderColor = System.Drawing.Color.Black
        Me.lblAdresse.CanGrow = False
        Me.lblAdresse.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblAdresse.ForeColor = System.Drawing.Color.Black
        Me.lblAdresse.Location = New System.Drawing.Point(158, 92)
        Me.lblAdresse.Multiline = True
        Me.lblAdresse.Name = "lblAdresse"
        Me.lblAdresse.Size = New System.Drawing.Size(508, 50)
        Me.lblAdresse.StylePriority.UseBackColor = False
        Me.lblAdresse.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel3
        '
        Me.XrLabel3.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel3.BorderColor = System.Drawing.Color.Black
        Me.XrLabel3.CanGrow = False
        Me.XrLabel3.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.XrLabel3.ForeColor = System.Drawing.Color.Black
        Me.XrLabel3.Location = New System.Drawing.Point(17, 142)
        Me.XrLabel3.Name = "XrLabel3"
        Me.XrLabel3.Size = New System.Drawing.Size(142, 17)
        Me.XrLabel3.StylePriority.UseBackColor = False
        Me.XrLabel3.Text = "Téléphone : "
        Me.XrLabel3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Box1
        '
        Me.Box1.BackColor = System.Drawing.Color.Transparent
        Me.Box1.BorderColor = System.Drawing.Color.Black
        Me.Box1.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.Box1.Location = New System.Drawing.Point(0, 8)
        Me.Box1.Name = "Box1"
        Me.Box1.Size = New System.Drawing.Size(667, 158)
        Me.Box1.StylePriority.UseBackColor = False
        Me.Box1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text31
        '
        Me.Text31.BackColor = System.Drawing.Color.White
        Me.Text31.BorderColor = System.Drawing.Color.Black
        Me.Text31.CanGrow = False
        Me.Text31.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Text31.ForeColor = System.Drawing.Color.Black
        Me.Text31.Location = New System.Drawing.Point(17, 0)
        Me.Text31.Name = "Text31"
        Me.Text31.Size = New System.Drawing.Size(317, 16)
        Me.Text31.StylePriority.UseBackColor = False
        Me.Text31.Text = "VIREMENT"
        Me.Text31.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrControl1
        '
        Me.XrControl1.BackColor = System.Drawing.Color.Transparent
        Me.XrControl1.BorderColor = System.Drawing.Color.Black
        Me.XrControl1.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrControl1.Location = New System.Drawing.Point(0, 8)
        Me.XrControl1.Name = "XrControl1"
        Me.XrControl1.Size = New System.Drawing.Size(667, 8)
        Me.XrControl1.StylePriority.UseBackColor = False
        Me.XrControl1.StylePriority.UseBorders = False
        Me.XrControl1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupFooter
        '
        Me.GroupFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrControl3})
        Me.GroupFooter.Height = 8
        Me.GroupFooter.Level = 1
        Me.GroupFooter.Name = "GroupFooter"
        Me.GroupFooter.RepeatEveryPage = True
        '
        'XrControl3
        '
        Me.XrControl3.BackColor = System.Drawing.Color.Transparent
        Me.XrControl3.BorderColor = System.Drawing.Color.Black
        Me.XrControl3.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.XrControl3.Location = New System.Drawing.Point(0, 0)
        Me.XrControl3.Name = "XrControl3"
        Me.XrControl3.Size = New System.Drawing.Size(667, 8)
        Me.XrControl3.StylePriority.UseBackColor = False
        Me.XrControl3.StylePriority.UseBorders = False
        Me.XrControl3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTitre, Me.lblNomSoc, Me.lblGroupe, Me.XrPageInfo1, Me.lblDate, Me.Box2})
        Me.PageHeader.Height = 110
        Me.PageHeader.Name = "PageHeader"
        '
        'lblTitre
        '
        Me.lblTitre.BackColor = System.Drawing.Color.Transparent
        Me.lblTitre.BorderColor = System.Drawing.Color.Black
        Me.lblTitre.CanGrow = False
        Me.lblTitre.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitre.ForeColor = System.Drawing.Color.Black
        Me.lblTitre.Location = New System.Drawing.Point(0, 25)
        Me.lblTitre.Name = "lblTitre"
        Me.lblTitre.Size = New System.Drawing.Size(667, 25)
        Me.lblTitre.StylePriority.UseBackColor = False
        Me.lblTitre.StylePriority.UseTextAlignment = False
        Me.lblTitre.Text = "Détail du bénéficiaire européen : BENEF_CODE"
        Me.lblTitre.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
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
        Me.lblNomSoc.Text = "lblNomSoc"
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
        Me.lblGroupe.Text = "lblGroupe"
        Me.lblGroupe.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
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
        Me.Box2.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.Box2.Location = New System.Drawing.Point(0, 25)
        Me.Box2.Name = "Box2"
        Me.Box2.Size = New System.Drawing.Size(667, 75)
        Me.Box2.StylePriority.UseBackColor = False
        Me.Box2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text12})
        Me.PageFooter.Height = 32
        Me.PageFooter.Name = "PageFooter"
        '
        'Text12
        '
        Me.Text12.BackColor = System.Drawing.Color.Transparent
        Me.Text12.BorderColor = System.Drawing.Color.Black
        Me.Text12.CanGrow = False
        Me.Text12.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text12.ForeColor = System.Drawing.Color.Black
        Me.Text12.Location = New System.Drawing.Point(0, 17)
        Me.Text12.Name = "Text12"
        Me.Text12.Size = New System.Drawing.Size(667, 15)
        Me.Text12.StylePriority.UseBackColor = False
        Me.Text12.Text = "TURBO Suite Entreprise v2"
        Me.Text12.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'GroupHeaderRemise
        '
        Me.GroupHeaderRemise.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text31, Me.XrControl1})
        Me.GroupHeaderRemise.Height = 16
        Me.GroupHeaderRemise.Name = "GroupHeaderRemise"
        Me.GroupHeaderRemise.RepeatEveryPage = True
        '
        'DetailReport1
        '
        Me.DetailReport1.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail1})
        Me.DetailReport1.Level = 0
        Me.DetailReport1.Name = "DetailReport1"
        '
        'Detail1
        '
        Me.Detail1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel9, Me.XrLabel8, Me.lblPeriodicite, Me.lblPremierAvp, Me.lblDuree, Me.Text19, Me.lblNbRestant, Me.Text20, Me.Text21, Me.lblDernierEffectue, Me.Text22, Me.XrControl5})
        Me.Detail1.Height = 125
        Me.Detail1.Name = "Detail1"
        '
        'XrLabel9
        '
        Me.XrLabel9.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel9.BorderColor = System.Drawing.Color.Black
        Me.XrLabel9.CanGrow = False
        Me.XrLabel9.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.XrLabel9.ForeColor = System.Drawing.Color.Black
        Me.XrLabel9.Location = New System.Drawing.Point(17, 33)
        Me.XrLabel9.Name = "XrLabel9"
        Me.XrLabel9.Size = New System.Drawing.Size(233, 17)
        Me.XrLabel9.StylePriority.UseBackColor = False
        Me.XrLabel9.Text = "Périodicité : "
        Me.XrLabel9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel8
        '
        Me.XrLabel8.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel8.BorderColor = System.Drawing.Color.Black
        Me.XrLabel8.CanGrow = False
        Me.XrLabel8.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.XrLabel8.ForeColor = System.Drawing.Color.Black
        Me.XrLabel8.Location = New System.Drawing.Point(17, 50)
        Me.XrLabel8.Name = "XrLabel8"
        Me.XrLabel8.Size = New System.Drawing.Size(233, 17)
        Me.XrLabel8.StylePriority.UseBackColor = False
        Me.XrLabel8.Text = "Date de premier virement : "
        Me.XrLabel8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblPeriodicite
        '
        Me.lblPeriodicite.BackColor = System.Drawing.Color.Transparent
        Me.lblPeriodicite.BorderColor = System.Drawing.Color.Black
        Me.lblPeriodicite.CanGrow = False
        Me.lblPeriodicite.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblPeriodicite.ForeColor = System.Drawing.Color.Black
        Me.lblPeriodicite.Location = New System.Drawing.Point(250, 33)
        Me.lblPeriodicite.Name = "lblPeriodicite"
        Me.lblPeriodicite.Size = New System.Drawing.Size(417, 17)
        Me.lblPeriodicite.StylePriority.UseBackColor = False
        Me.lblPeriodicite.Text = "Periodicite"
        Me.lblPeriodicite.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblPremierAvp
        '
        Me.lblPremierAvp.BackColor = System.Drawing.Color.Transparent
        Me.lblPremierAvp.BorderColor = System.Drawing.Color.Black
        Me.lblPremierAvp.CanGrow = False
        Me.lblPremierAvp.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblPremierAvp.ForeColor = System.Drawing.Color.Black
        Me.lblPremierAvp.Location = New System.Drawing.Point(250, 50)
        Me.lblPremierAvp.Name = "lblPremierAvp"
        Me.lblPremierAvp.Size = New System.Drawing.Size(417, 17)
        Me.lblPremierAvp.StylePriority.UseBackColor = False
        Me.lblPremierAvp.Text = "lblPremier_Avp"
        Me.lblPremierAvp.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDuree
        '
        Me.lblDuree.BackColor = System.Drawing.Color.Transparent
        Me.lblDuree.BorderColor = System.Drawing.Color.Black
        Me.lblDuree.CanGrow = False
        Me.lblDuree.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblDuree.ForeColor = System.Drawing.Color.Black
        Me.lblDuree.Location = New System.Drawing.Point(250, 67)
        Me.lblDuree.Name = "lblDuree"
        Me.lblDuree.Size = New System.Drawing.Size(417, 17)
        Me.lblDuree.StylePriority.UseBackColor = False
        Me.lblDuree.Text = "Duree"
        Me.lblDuree.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text19
        '
        Me.Text19.BackColor = System.Drawing.Color.Transparent
        Me.Text19.BorderColor = System.Drawing.Color.Black
        Me.Text19.CanGrow = False
        Me.Text19.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text19.ForeColor = System.Drawing.Color.Black
        Me.Text19.Location = New System.Drawing.Point(17, 67)
        Me.Text19.Name = "Text19"
        Me.Text19.Size = New System.Drawing.Size(233, 17)
        Me.Text19.StylePriority.UseBackColor = False
        Me.Text19.Text = "Durée : "
        Me.Text19.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblNbRestant
        '
        Me.lblNbRestant.BackColor = System.Drawing.Color.Transparent
        Me.lblNbRestant.BorderColor = System.Drawing.Color.Black
        Me.lblNbRestant.CanGrow = False
        Me.lblNbRestant.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblNbRestant.ForeColor = System.Drawing.Color.Black
        Me.lblNbRestant.Location = New System.Drawing.Point(250, 83)
        Me.lblNbRestant.Name = "lblNbRestant"
        Me.lblNbRestant.Size = New System.Drawing.Size(417, 17)
        Me.lblNbRestant.StylePriority.UseBackColor = False
        Me.lblNbRestant.Text = "Nb_Restant"
        Me.lblNbRestant.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text20
        '
        Me.Text20.BackColor = System.Drawing.Color.Transparent
        Me.Text20.BorderColor = System.Drawing.Color.Black
        Me.Text20.CanGrow = False
        Me.Text20.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text20.ForeColor = System.Drawing.Color.Black
        Me.Text20.Location = New System.Drawing.Point(17, 83)
        Me.Text20.Name = "Text20"
        Me.Text20.Size = New System.Drawing.Size(233, 17)
        Me.Text20.StylePriority.UseBackColor = False
        Me.Text20.Text = "Nombre de virements restant à effectuer :"
        Me.Text20.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text21
        '
        Me.Text21.BackColor = System.Drawing.Color.Transparent
        Me.Text21.BorderColor = System.Drawing.Color.Black
        Me.Text21.CanGrow = False
        Me.Text21.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text21.ForeColor = System.Drawing.Color.Black
        Me.Text21.Location = New System.Drawing.Point(17, 100)
        Me.Text21.Name = "Text21"
        Me.Text21.Size = New System.Drawing.Size(233, 17)
        Me.Text21.StylePriority.UseBackColor = False
        Me.Text21.Text = "Date de dernier virement effectué :"
        Me.Text21.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDernierEffectue
        '
        Me.lblDernierEffectue.BackColor = System.Drawing.Color.Transparent
        Me.lblDernierEffectue.BorderColor = System.Drawing.Color.Black
        Me.lblDernierEffectue.CanGrow = False
        Me.lblDernierEffectue.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblDernierEffectue.ForeColor = System.Drawing.Color.Black
        Me.lblDernierEffectue.Location = New System.Drawing.Point(250, 100)
        Me.lblDernierEffectue.Name = "lblDernierEffectue"
        Me.lblDernierEffectue.Size = New System.Drawing.Size(417, 17)
        Me.lblDernierEffectue.StylePriority.UseBackColor = False
        Me.lblDernierEffectue.Text = "DernierEffectue"
        Me.lblDernierEffectue.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text22
        '
        Me.Text22.BackColor = System.Drawing.Color.Transparent
        Me.Text22.BorderColor = System.Drawing.Color.Black
        Me.Text22.CanGrow = False
        Me.Text22.Font = New System.Drawing.Font("Arial", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.Text22.ForeColor = System.Drawing.Color.Black
        Me.Text22.Location = New System.Drawing.Point(17, 8)
        Me.Text22.Name = "Text22"
        Me.Text22.Size = New System.Drawing.Size(650, 17)
        Me.Text22.StylePriority.UseBackColor = False
        Me.Text22.Text = "Caractéristiques du virement automatique : "
        Me.Text22.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrControl5
        '
        Me.XrControl5.BackColor = System.Drawing.Color.Transparent
        Me.XrControl5.BorderColor = System.Drawing.Color.Black
        Me.XrControl5.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrControl5.Location = New System.Drawing.Point(0, 0)
        Me.XrControl5.Name = "XrControl5"
        Me.XrControl5.Size = New System.Drawing.Size(667, 125)
        Me.XrControl5.StylePriority.UseBackColor = False
        Me.XrControl5.StylePriority.UseBorders = False
        Me.XrControl5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XR_VIREUR_GroupeBeneficiairesDetail
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.GroupHeaderBeneficiaire, Me.GroupFooter, Me.PageHeader, Me.PageFooter, Me.GroupHeaderRemise, Me.DetailReport1})
        Me.Margins = New System.Drawing.Printing.Margins(80, 80, 80, 40)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Version = "9.2"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents GroupHeaderBeneficiaire As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents Text8 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text17 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text31 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Box1 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents GroupFooter As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents Box2 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents lblTitre As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNomSoc As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblGroupe As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents lblDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text12 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrControl1 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents XrControl3 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents GroupHeaderRemise As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents lblBENEF_CODEPAYS As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBENEF_IDNAT As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBENEF_TEL As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBENEF_RS As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBENEF_CODE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblAdresse As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailReport1 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Detail1 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents lblBENEF_REF_OPE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text26 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblIban As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text13 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBQE_BIC As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBQE_CODEPAYS As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBQE_NOM As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDOB_AGENCE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBENEF_MONTANT As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text22 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDernierEffectue As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text21 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text20 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNbRestant As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text19 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDuree As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblPremierAvp As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblPeriodicite As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel8 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel9 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrControl4 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents XrControl5 As DevExpress.XtraReports.UI.XRControl

End Class
