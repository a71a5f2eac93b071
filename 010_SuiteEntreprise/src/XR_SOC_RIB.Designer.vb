<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XR_SOC_RIB
    Inherits DevExpress.XtraReports.UI.XtraReport

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur de Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur de Windows Form
    'Elle peut être modifiée à l'aide du Concepteur de Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand
        Me.GroupHeaderAgence = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.lblBanque_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblAgence_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel
        Me.lblTitre = New DevExpress.XtraReports.UI.XRLabel
        Me.Box2 = New DevExpress.XtraReports.UI.XRControl
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
        Me.lblPageFooter = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeaderIntitule = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.XrLine2 = New DevExpress.XtraReports.UI.XRLine
        Me.lblIntitule = New DevExpress.XtraReports.UI.XRLabel
        Me.lblRaisonSociale_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblAdresse_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeaderDomiciliation = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.XrLine3 = New DevExpress.XtraReports.UI.XRLine
        Me.lblDomiciliation = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCodeEtablissement = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCodeGuichet = New DevExpress.XtraReports.UI.XRLabel
        Me.lblNumeroDeCompte = New DevExpress.XtraReports.UI.XRLabel
        Me.lblClefRIB = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCodeEtablissement_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCodeGuichet_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblNumeroDeComtpe_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblClefRIB_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblIBAN = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBIC = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBIC_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblIBAN_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeaderSIRET = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.lblSIRET = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSIRET_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.XrCrossBandBox = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.GroupFooter = New DevExpress.XtraReports.UI.GroupFooterBand
        Me.GroupHeader = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.GroupHeaderIBAN = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.XrLine7 = New DevExpress.XtraReports.UI.XRLine
        Me.GroupHeaderBIC = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.XrLine6 = New DevExpress.XtraReports.UI.XRLine
        Me.DetailReport = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailRIB = New DevExpress.XtraReports.UI.DetailBand
        Me.GroupHeaderAdresse = New DevExpress.XtraReports.UI.GroupHeaderBand
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Height = 0
        Me.Detail.KeepTogether = True
        Me.Detail.Name = "Detail"
        '
        'GroupHeaderAgence
        '
        Me.GroupHeaderAgence.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblBanque_Value})
        Me.GroupHeaderAgence.Height = 17
        Me.GroupHeaderAgence.Level = 6
        Me.GroupHeaderAgence.Name = "GroupHeaderAgence"
        '
        'lblBanque_Value
        '
        Me.lblBanque_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblBanque_Value.BorderColor = System.Drawing.Color.Black
        Me.lblBanque_Value.CanGrow = False
        Me.lblBanque_Value.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBanque_Value.ForeColor = System.Drawing.Color.Black
        Me.lblBanque_Value.Location = New System.Drawing.Point(17, 0)
        Me.lblBanque_Value.Name = "lblBanque_Value"
        Me.lblBanque_Value.Size = New System.Drawing.Size(408, 17)
        Me.lblBanque_Value.StylePriority.UseBackColor = False
        Me.lblBanque_Value.StylePriority.UseFont = False
        Me.lblBanque_Value.Text = "DOS_BANQUE"
        Me.lblBanque_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblAgence_Value
        '
        Me.lblAgence_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblAgence_Value.BorderColor = System.Drawing.Color.Black
        Me.lblAgence_Value.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAgence_Value.ForeColor = System.Drawing.Color.Black
        Me.lblAgence_Value.Location = New System.Drawing.Point(158, 8)
        Me.lblAgence_Value.Name = "lblAgence_Value"
        Me.lblAgence_Value.Size = New System.Drawing.Size(408, 17)
        Me.lblAgence_Value.StylePriority.UseBackColor = False
        Me.lblAgence_Value.StylePriority.UseFont = False
        Me.lblAgence_Value.Text = "DOS_AGENCE"
        Me.lblAgence_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblDate})
        Me.PageHeader.Height = 17
        Me.PageHeader.Name = "PageHeader"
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
        'lblTitre
        '
        Me.lblTitre.BackColor = System.Drawing.Color.Transparent
        Me.lblTitre.BorderColor = System.Drawing.Color.Black
        Me.lblTitre.CanGrow = False
        Me.lblTitre.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitre.ForeColor = System.Drawing.Color.Black
        Me.lblTitre.Location = New System.Drawing.Point(0, 8)
        Me.lblTitre.Name = "lblTitre"
        Me.lblTitre.Size = New System.Drawing.Size(667, 25)
        Me.lblTitre.StylePriority.UseBackColor = False
        Me.lblTitre.StylePriority.UseTextAlignment = False
        Me.lblTitre.Text = "Relevé d'identité bancaire"
        Me.lblTitre.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'Box2
        '
        Me.Box2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Box2.BorderColor = System.Drawing.Color.Black
        Me.Box2.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.Box2.Location = New System.Drawing.Point(0, 8)
        Me.Box2.Name = "Box2"
        Me.Box2.Size = New System.Drawing.Size(667, 25)
        Me.Box2.StylePriority.UseBackColor = False
        Me.Box2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblPageFooter})
        Me.PageFooter.Height = 42
        Me.PageFooter.Name = "PageFooter"
        '
        'lblPageFooter
        '
        Me.lblPageFooter.BackColor = System.Drawing.Color.Transparent
        Me.lblPageFooter.BorderColor = System.Drawing.Color.Black
        Me.lblPageFooter.CanGrow = False
        Me.lblPageFooter.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblPageFooter.ForeColor = System.Drawing.Color.Black
        Me.lblPageFooter.Location = New System.Drawing.Point(0, 17)
        Me.lblPageFooter.Name = "lblPageFooter"
        Me.lblPageFooter.Size = New System.Drawing.Size(667, 15)
        Me.lblPageFooter.StylePriority.UseBackColor = False
        Me.lblPageFooter.Text = "TURBO Suite Entreprise v2"
        Me.lblPageFooter.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'GroupHeaderIntitule
        '
        Me.GroupHeaderIntitule.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLine2, Me.lblIntitule, Me.lblRaisonSociale_Value})
        Me.GroupHeaderIntitule.Height = 25
        Me.GroupHeaderIntitule.Level = 2
        Me.GroupHeaderIntitule.Name = "GroupHeaderIntitule"
        '
        'XrLine2
        '
        Me.XrLine2.Location = New System.Drawing.Point(0, 0)
        Me.XrLine2.Name = "XrLine2"
        Me.XrLine2.Size = New System.Drawing.Size(667, 8)
        '
        'lblIntitule
        '
        Me.lblIntitule.BackColor = System.Drawing.Color.Transparent
        Me.lblIntitule.BorderColor = System.Drawing.Color.Black
        Me.lblIntitule.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblIntitule.ForeColor = System.Drawing.Color.Black
        Me.lblIntitule.Location = New System.Drawing.Point(17, 8)
        Me.lblIntitule.Name = "lblIntitule"
        Me.lblIntitule.Size = New System.Drawing.Size(125, 17)
        Me.lblIntitule.StylePriority.UseBackColor = False
        Me.lblIntitule.StylePriority.UseFont = False
        Me.lblIntitule.Text = "Titulaire du compte :"
        Me.lblIntitule.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblRaisonSociale_Value
        '
        Me.lblRaisonSociale_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblRaisonSociale_Value.BorderColor = System.Drawing.Color.Black
        Me.lblRaisonSociale_Value.CanGrow = False
        Me.lblRaisonSociale_Value.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblRaisonSociale_Value.ForeColor = System.Drawing.Color.Black
        Me.lblRaisonSociale_Value.Location = New System.Drawing.Point(142, 8)
        Me.lblRaisonSociale_Value.Name = "lblRaisonSociale_Value"
        Me.lblRaisonSociale_Value.Size = New System.Drawing.Size(517, 17)
        Me.lblRaisonSociale_Value.StylePriority.UseBackColor = False
        Me.lblRaisonSociale_Value.Text = "RAISON_SOCIAL"
        Me.lblRaisonSociale_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblAdresse_Value
        '
        Me.lblAdresse_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblAdresse_Value.BorderColor = System.Drawing.Color.Black
        Me.lblAdresse_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblAdresse_Value.ForeColor = System.Drawing.Color.Black
        Me.lblAdresse_Value.Location = New System.Drawing.Point(142, 0)
        Me.lblAdresse_Value.Multiline = True
        Me.lblAdresse_Value.Name = "lblAdresse_Value"
        Me.lblAdresse_Value.Size = New System.Drawing.Size(517, 17)
        Me.lblAdresse_Value.StylePriority.UseBackColor = False
        Me.lblAdresse_Value.StylePriority.UseFont = False
        Me.lblAdresse_Value.Text = "Adresse"
        Me.lblAdresse_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeaderDomiciliation
        '
        Me.GroupHeaderDomiciliation.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLine3, Me.lblDomiciliation, Me.lblCodeEtablissement, Me.lblCodeGuichet, Me.lblNumeroDeCompte, Me.lblClefRIB, Me.lblCodeEtablissement_Value, Me.lblCodeGuichet_Value, Me.lblNumeroDeComtpe_Value, Me.lblClefRIB_Value, Me.lblAgence_Value})
        Me.GroupHeaderDomiciliation.Height = 75
        Me.GroupHeaderDomiciliation.Level = 5
        Me.GroupHeaderDomiciliation.Name = "GroupHeaderDomiciliation"
        '
        'XrLine3
        '
        Me.XrLine3.Location = New System.Drawing.Point(0, 0)
        Me.XrLine3.Name = "XrLine3"
        Me.XrLine3.Size = New System.Drawing.Size(667, 8)
        '
        'lblDomiciliation
        '
        Me.lblDomiciliation.BackColor = System.Drawing.Color.Transparent
        Me.lblDomiciliation.BorderColor = System.Drawing.Color.Black
        Me.lblDomiciliation.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDomiciliation.ForeColor = System.Drawing.Color.Black
        Me.lblDomiciliation.Location = New System.Drawing.Point(17, 8)
        Me.lblDomiciliation.Name = "lblDomiciliation"
        Me.lblDomiciliation.Size = New System.Drawing.Size(142, 17)
        Me.lblDomiciliation.StylePriority.UseBackColor = False
        Me.lblDomiciliation.StylePriority.UseFont = False
        Me.lblDomiciliation.Text = "DOMICILIATION :"
        Me.lblDomiciliation.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblCodeEtablissement
        '
        Me.lblCodeEtablissement.BackColor = System.Drawing.Color.Transparent
        Me.lblCodeEtablissement.BorderColor = System.Drawing.Color.Black
        Me.lblCodeEtablissement.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblCodeEtablissement.ForeColor = System.Drawing.Color.Black
        Me.lblCodeEtablissement.Location = New System.Drawing.Point(33, 33)
        Me.lblCodeEtablissement.Multiline = True
        Me.lblCodeEtablissement.Name = "lblCodeEtablissement"
        Me.lblCodeEtablissement.Size = New System.Drawing.Size(133, 17)
        Me.lblCodeEtablissement.StylePriority.UseBackColor = False
        Me.lblCodeEtablissement.StylePriority.UseTextAlignment = False
        Me.lblCodeEtablissement.Text = "Code établissement"
        Me.lblCodeEtablissement.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblCodeGuichet
        '
        Me.lblCodeGuichet.BackColor = System.Drawing.Color.Transparent
        Me.lblCodeGuichet.BorderColor = System.Drawing.Color.Black
        Me.lblCodeGuichet.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblCodeGuichet.ForeColor = System.Drawing.Color.Black
        Me.lblCodeGuichet.Location = New System.Drawing.Point(175, 33)
        Me.lblCodeGuichet.Multiline = True
        Me.lblCodeGuichet.Name = "lblCodeGuichet"
        Me.lblCodeGuichet.Size = New System.Drawing.Size(133, 17)
        Me.lblCodeGuichet.StylePriority.UseBackColor = False
        Me.lblCodeGuichet.StylePriority.UseTextAlignment = False
        Me.lblCodeGuichet.Text = "Code guichet"
        Me.lblCodeGuichet.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblNumeroDeCompte
        '
        Me.lblNumeroDeCompte.BackColor = System.Drawing.Color.Transparent
        Me.lblNumeroDeCompte.BorderColor = System.Drawing.Color.Black
        Me.lblNumeroDeCompte.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblNumeroDeCompte.ForeColor = System.Drawing.Color.Black
        Me.lblNumeroDeCompte.Location = New System.Drawing.Point(317, 33)
        Me.lblNumeroDeCompte.Multiline = True
        Me.lblNumeroDeCompte.Name = "lblNumeroDeCompte"
        Me.lblNumeroDeCompte.Size = New System.Drawing.Size(242, 17)
        Me.lblNumeroDeCompte.StylePriority.UseBackColor = False
        Me.lblNumeroDeCompte.StylePriority.UseTextAlignment = False
        Me.lblNumeroDeCompte.Text = "Numéro de compte"
        Me.lblNumeroDeCompte.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblClefRIB
        '
        Me.lblClefRIB.BackColor = System.Drawing.Color.Transparent
        Me.lblClefRIB.BorderColor = System.Drawing.Color.Black
        Me.lblClefRIB.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblClefRIB.ForeColor = System.Drawing.Color.Black
        Me.lblClefRIB.Location = New System.Drawing.Point(567, 33)
        Me.lblClefRIB.Multiline = True
        Me.lblClefRIB.Name = "lblClefRIB"
        Me.lblClefRIB.Size = New System.Drawing.Size(75, 17)
        Me.lblClefRIB.StylePriority.UseBackColor = False
        Me.lblClefRIB.StylePriority.UseTextAlignment = False
        Me.lblClefRIB.Text = "Clé RIB"
        Me.lblClefRIB.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblCodeEtablissement_Value
        '
        Me.lblCodeEtablissement_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblCodeEtablissement_Value.BorderColor = System.Drawing.Color.Black
        Me.lblCodeEtablissement_Value.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblCodeEtablissement_Value.ForeColor = System.Drawing.Color.Black
        Me.lblCodeEtablissement_Value.Location = New System.Drawing.Point(33, 50)
        Me.lblCodeEtablissement_Value.Multiline = True
        Me.lblCodeEtablissement_Value.Name = "lblCodeEtablissement_Value"
        Me.lblCodeEtablissement_Value.Size = New System.Drawing.Size(133, 25)
        Me.lblCodeEtablissement_Value.StylePriority.UseBackColor = False
        Me.lblCodeEtablissement_Value.StylePriority.UseFont = False
        Me.lblCodeEtablissement_Value.StylePriority.UseTextAlignment = False
        Me.lblCodeEtablissement_Value.Text = "CODE ETABLISSEMENT"
        Me.lblCodeEtablissement_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblCodeGuichet_Value
        '
        Me.lblCodeGuichet_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblCodeGuichet_Value.BorderColor = System.Drawing.Color.Black
        Me.lblCodeGuichet_Value.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblCodeGuichet_Value.ForeColor = System.Drawing.Color.Black
        Me.lblCodeGuichet_Value.Location = New System.Drawing.Point(175, 50)
        Me.lblCodeGuichet_Value.Multiline = True
        Me.lblCodeGuichet_Value.Name = "lblCodeGuichet_Value"
        Me.lblCodeGuichet_Value.Size = New System.Drawing.Size(133, 25)
        Me.lblCodeGuichet_Value.StylePriority.UseBackColor = False
        Me.lblCodeGuichet_Value.StylePriority.UseFont = False
        Me.lblCodeGuichet_Value.StylePriority.UseTextAlignment = False
        Me.lblCodeGuichet_Value.Text = "CODE GUICHET"
        Me.lblCodeGuichet_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblNumeroDeComtpe_Value
        '
        Me.lblNumeroDeComtpe_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblNumeroDeComtpe_Value.BorderColor = System.Drawing.Color.Black
        Me.lblNumeroDeComtpe_Value.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblNumeroDeComtpe_Value.ForeColor = System.Drawing.Color.Black
        Me.lblNumeroDeComtpe_Value.Location = New System.Drawing.Point(317, 50)
        Me.lblNumeroDeComtpe_Value.Multiline = True
        Me.lblNumeroDeComtpe_Value.Name = "lblNumeroDeComtpe_Value"
        Me.lblNumeroDeComtpe_Value.Size = New System.Drawing.Size(242, 25)
        Me.lblNumeroDeComtpe_Value.StylePriority.UseBackColor = False
        Me.lblNumeroDeComtpe_Value.StylePriority.UseFont = False
        Me.lblNumeroDeComtpe_Value.StylePriority.UseTextAlignment = False
        Me.lblNumeroDeComtpe_Value.Text = "NUMERO DE COMPTE"
        Me.lblNumeroDeComtpe_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblClefRIB_Value
        '
        Me.lblClefRIB_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblClefRIB_Value.BorderColor = System.Drawing.Color.Black
        Me.lblClefRIB_Value.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblClefRIB_Value.ForeColor = System.Drawing.Color.Black
        Me.lblClefRIB_Value.Location = New System.Drawing.Point(567, 50)
        Me.lblClefRIB_Value.Multiline = True
        Me.lblClefRIB_Value.Name = "lblClefRIB_Value"
        Me.lblClefRIB_Value.Size = New System.Drawing.Size(75, 25)
        Me.lblClefRIB_Value.StylePriority.UseBackColor = False
        Me.lblClefRIB_Value.StylePriority.UseFont = False
        Me.lblClefRIB_Value.StylePriority.UseTextAlignment = False
        Me.lblClefRIB_Value.Text = "CLE RIB"
        Me.lblClefRIB_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblIBAN
        '
        Me.lblIBAN.BackColor = System.Drawing.Color.Transparent
        Me.lblIBAN.BorderColor = System.Drawing.Color.Black
        Me.lblIBAN.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIBAN.ForeColor = System.Drawing.Color.Black
        Me.lblIBAN.Location = New System.Drawing.Point(17, 8)
        Me.lblIBAN.Name = "lblIBAN"
        Me.lblIBAN.Size = New System.Drawing.Size(58, 17)
        Me.lblIBAN.StylePriority.UseBackColor = False
        Me.lblIBAN.StylePriority.UseFont = False
        Me.lblIBAN.Text = "IBAN :"
        Me.lblIBAN.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBIC
        '
        Me.lblBIC.BackColor = System.Drawing.Color.Transparent
        Me.lblBIC.BorderColor = System.Drawing.Color.Black
        Me.lblBIC.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBIC.ForeColor = System.Drawing.Color.Black
        Me.lblBIC.Location = New System.Drawing.Point(17, 8)
        Me.lblBIC.Name = "lblBIC"
        Me.lblBIC.Size = New System.Drawing.Size(108, 17)
        Me.lblBIC.StylePriority.UseBackColor = False
        Me.lblBIC.StylePriority.UseFont = False
        Me.lblBIC.Text = "BIC - SWIFT :"
        Me.lblBIC.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBIC_Value
        '
        Me.lblBIC_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblBIC_Value.BorderColor = System.Drawing.Color.Black
        Me.lblBIC_Value.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBIC_Value.ForeColor = System.Drawing.Color.Black
        Me.lblBIC_Value.Location = New System.Drawing.Point(125, 8)
        Me.lblBIC_Value.Name = "lblBIC_Value"
        Me.lblBIC_Value.Size = New System.Drawing.Size(517, 17)
        Me.lblBIC_Value.StylePriority.UseBackColor = False
        Me.lblBIC_Value.StylePriority.UseFont = False
        Me.lblBIC_Value.Text = "BIC"
        Me.lblBIC_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblIBAN_Value
        '
        Me.lblIBAN_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblIBAN_Value.BorderColor = System.Drawing.Color.Black
        Me.lblIBAN_Value.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIBAN_Value.ForeColor = System.Drawing.Color.Black
        Me.lblIBAN_Value.Location = New System.Drawing.Point(75, 8)
        Me.lblIBAN_Value.Name = "lblIBAN_Value"
        Me.lblIBAN_Value.Size = New System.Drawing.Size(567, 17)
        Me.lblIBAN_Value.StylePriority.UseBackColor = False
        Me.lblIBAN_Value.StylePriority.UseFont = False
        Me.lblIBAN_Value.Text = "IBAN"
        Me.lblIBAN_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeaderSIRET
        '
        Me.GroupHeaderSIRET.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblSIRET, Me.lblSIRET_Value})
        Me.GroupHeaderSIRET.Height = 17
        Me.GroupHeaderSIRET.Name = "GroupHeaderSIRET"
        '
        'lblSIRET
        '
        Me.lblSIRET.BackColor = System.Drawing.Color.Transparent
        Me.lblSIRET.BorderColor = System.Drawing.Color.Black
        Me.lblSIRET.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold)
        Me.lblSIRET.ForeColor = System.Drawing.Color.Black
        Me.lblSIRET.Location = New System.Drawing.Point(142, 0)
        Me.lblSIRET.Name = "lblSIRET"
        Me.lblSIRET.Size = New System.Drawing.Size(42, 17)
        Me.lblSIRET.StylePriority.UseBackColor = False
        Me.lblSIRET.StylePriority.UseFont = False
        Me.lblSIRET.Text = "SIRET :"
        Me.lblSIRET.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblSIRET_Value
        '
        Me.lblSIRET_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblSIRET_Value.BorderColor = System.Drawing.Color.Black
        Me.lblSIRET_Value.CanGrow = False
        Me.lblSIRET_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblSIRET_Value.ForeColor = System.Drawing.Color.Black
        Me.lblSIRET_Value.Location = New System.Drawing.Point(183, 0)
        Me.lblSIRET_Value.Name = "lblSIRET_Value"
        Me.lblSIRET_Value.Size = New System.Drawing.Size(458, 17)
        Me.lblSIRET_Value.StylePriority.UseBackColor = False
        Me.lblSIRET_Value.StylePriority.UseFont = False
        Me.lblSIRET_Value.Text = "SIRET"
        Me.lblSIRET_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrCrossBandBox
        '
        Me.XrCrossBandBox.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox.BorderWidth = 1
        Me.XrCrossBandBox.EndBand = Me.GroupFooter
        Me.XrCrossBandBox.EndPoint = New System.Drawing.Point(0, 9)
        Me.XrCrossBandBox.Name = "XrCrossBandBox"
        Me.XrCrossBandBox.StartBand = Me.GroupHeader
        Me.XrCrossBandBox.StartPoint = New System.Drawing.Point(0, 33)
        Me.XrCrossBandBox.Width = 667
        '
        'GroupFooter
        '
        Me.GroupFooter.Height = 10
        Me.GroupFooter.Level = 1
        Me.GroupFooter.Name = "GroupFooter"
        '
        'GroupHeader
        '
        Me.GroupHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTitre, Me.Box2})
        Me.GroupHeader.Height = 43
        Me.GroupHeader.Level = 7
        Me.GroupHeader.Name = "GroupHeader"
        '
        'GroupHeaderIBAN
        '
        Me.GroupHeaderIBAN.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblIBAN_Value, Me.lblIBAN, Me.XrLine7})
        Me.GroupHeaderIBAN.Height = 25
        Me.GroupHeaderIBAN.Level = 3
        Me.GroupHeaderIBAN.Name = "GroupHeaderIBAN"
        '
        'XrLine7
        '
        Me.XrLine7.Location = New System.Drawing.Point(0, 0)
        Me.XrLine7.Name = "XrLine7"
        Me.XrLine7.Size = New System.Drawing.Size(667, 8)
        '
        'GroupHeaderBIC
        '
        Me.GroupHeaderBIC.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblBIC_Value, Me.lblBIC, Me.XrLine6})
        Me.GroupHeaderBIC.Height = 25
        Me.GroupHeaderBIC.Level = 4
        Me.GroupHeaderBIC.Name = "GroupHeaderBIC"
        '
        'XrLine6
        '
        Me.XrLine6.Location = New System.Drawing.Point(0, 0)
        Me.XrLine6.Name = "XrLine6"
        Me.XrLine6.Size = New System.Drawing.Size(667, 8)
        '
        'DetailReport
        '
        Me.DetailReport.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailRIB, Me.GroupHeaderAgence, Me.GroupHeaderIntitule, Me.GroupHeaderDomiciliation, Me.GroupHeaderSIRET, Me.GroupFooter, Me.GroupHeaderIBAN, Me.GroupHeaderBIC, Me.GroupHeader, Me.GroupHeaderAdresse})
        Me.DetailReport.Level = 0
        Me.DetailReport.Name = "DetailReport"
        '
        'DetailRIB
        '
        Me.DetailRIB.Height = 0
        Me.DetailRIB.Name = "DetailRIB"
        '
        'GroupHeaderAdresse
        '
        Me.GroupHeaderAdresse.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblAdresse_Value})
        Me.GroupHeaderAdresse.Height = 17
        Me.GroupHeaderAdresse.Level = 1
        Me.GroupHeaderAdresse.Name = "GroupHeaderAdresse"
        '
        'Bands
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.PageFooter, Me.PageHeader, Me.DetailReport})
        '
        'CrossBandControls
        '
        Me.CrossBandControls.AddRange(New DevExpress.XtraReports.UI.XRCrossBandControl() {Me.XrCrossBandBox})
        Me.Margins = New System.Drawing.Printing.Margins(80, 80, 40, 20)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Version = "9.2"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents GroupHeaderAgence As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents Box2 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents lblTitre As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents lblDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblPageFooter As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBanque_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblAgence_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeaderIntitule As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents XrLine2 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents lblIntitule As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblRaisonSociale_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblAdresse_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeaderDomiciliation As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents XrLine3 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents lblDomiciliation As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCodeEtablissement As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCodeGuichet As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNumeroDeCompte As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblClefRIB As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCodeEtablissement_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCodeGuichet_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNumeroDeComtpe_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblClefRIB_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblIBAN As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblIBAN_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBIC As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBIC_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeaderSIRET As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents lblSIRET As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSIRET_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrCrossBandBox As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents GroupFooter As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents GroupHeaderIBAN As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderBIC As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeader As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents DetailReport As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailRIB As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents XrLine7 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents XrLine6 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents GroupHeaderAdresse As DevExpress.XtraReports.UI.GroupHeaderBand

End Class
