Imports TurboDLL
Imports System.Drawing.Printing
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XR_VIREUR_BeneficiairesListe
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur de  rapports
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur de  rapports
    'Elle peut être modifiée à l'aide du Concepteur de  rapports. 
    'Ne la modifiez pas à l'aide de l'éditeur de code du rapport.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand
        Me.lblBENEF_CODE = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBENEF_RS = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBENEF_REPERE1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDOB_AGENCE1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblIban1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBQE_NOM = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBQE_CODEPAYS1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBQE_BIC1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBENEF_CODEPAYS1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBENEF_REPERE2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDOB_AGENCE2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblIban2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBQE_CODEPAYS2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBQE_BIC2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBENEF_CODEPAYS2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblPremierVir = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDernierVir = New DevExpress.XtraReports.UI.XRLabel
        Me.lblNbVirAEffectuer = New DevExpress.XtraReports.UI.XRLabel
        Me.lblMontant = New DevExpress.XtraReports.UI.XRLabel
        Me.lblPeriodicite = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDuree = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeader_2 = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.Text10 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text11 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text12 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text13 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text14 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text17 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text19 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text20 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text21 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text22 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text23 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text35 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text36 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text39 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text27 = New DevExpress.XtraReports.UI.XRLabel
        Me.Box4 = New DevExpress.XtraReports.UI.XRControl
        Me.Text18 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text3 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text6 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text2 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text7 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text9 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text31 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text32 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text37 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text25 = New DevExpress.XtraReports.UI.XRLabel
        Me.Box3 = New DevExpress.XtraReports.UI.XRControl
        Me.lblTri = New DevExpress.XtraReports.UI.XRLabel
        Me.Text5 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSelRaisonSoc = New DevExpress.XtraReports.UI.XRLabel
        Me.Text8 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSelRepere = New DevExpress.XtraReports.UI.XRLabel
        Me.Text15 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSelBanque = New DevExpress.XtraReports.UI.XRLabel
        Me.Text1 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text4 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSelCodeBenef = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupFooter4 = New DevExpress.XtraReports.UI.GroupFooterBand
        Me.lblTotal = New DevExpress.XtraReports.UI.XRLabel
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand
        Me.Text16 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSoc = New DevExpress.XtraReports.UI.XRLabel
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel
        Me.Box2 = New DevExpress.XtraReports.UI.XRControl
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeaderTri = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.XrControl3 = New DevExpress.XtraReports.UI.XRControl
        Me.GroupHeaderVirAuto = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.GroupHeaderSelection = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.DetailReport = New DevExpress.XtraReports.UI.DetailReportBand
        Me.Detail1 = New DevExpress.XtraReports.UI.DetailBand
        Me.DetailReport1 = New DevExpress.XtraReports.UI.DetailReportBand
        Me.Detail2 = New DevExpress.XtraReports.UI.DetailBand
        Me.DetailReport2 = New DevExpress.XtraReports.UI.DetailReportBand
        Me.Detail3 = New DevExpress.XtraReports.UI.DetailBand
        Me.XrCrossBandBox1 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.GroupFooter1 = New DevExpress.XtraReports.UI.GroupFooterBand
        Me.GroupHeader_1 = New DevExpress.XtraReports.UI.GroupHeaderBand
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.BackColor = System.Drawing.Color.Transparent
        Me.Detail.Height = 0
        Me.Detail.Name = "Detail"
        Me.Detail.StylePriority.UseBackColor = False
        '
        'lblBENEF_CODE
        '
        Me.lblBENEF_CODE.BackColor = System.Drawing.Color.Transparent
        Me.lblBENEF_CODE.BorderColor = System.Drawing.Color.Black
        Me.lblBENEF_CODE.CanGrow = False
        Me.lblBENEF_CODE.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblBENEF_CODE.ForeColor = System.Drawing.Color.Black
        Me.lblBENEF_CODE.Location = New System.Drawing.Point(2, 0)
        Me.lblBENEF_CODE.Name = "lblBENEF_CODE"
        Me.lblBENEF_CODE.Size = New System.Drawing.Size(108, 13)
        Me.lblBENEF_CODE.StylePriority.UseBackColor = False
        Me.lblBENEF_CODE.Text = "BENEF_CODE"
        Me.lblBENEF_CODE.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBENEF_RS
        '
        Me.lblBENEF_RS.BackColor = System.Drawing.Color.Transparent
        Me.lblBENEF_RS.BorderColor = System.Drawing.Color.Black
        Me.lblBENEF_RS.CanGrow = False
        Me.lblBENEF_RS.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblBENEF_RS.ForeColor = System.Drawing.Color.Black
        Me.lblBENEF_RS.Location = New System.Drawing.Point(108, 0)
        Me.lblBENEF_RS.Name = "lblBENEF_RS"
        Me.lblBENEF_RS.Size = New System.Drawing.Size(150, 13)
        Me.lblBENEF_RS.StylePriority.UseBackColor = False
        Me.lblBENEF_RS.Text = "BENEF_RS"
        Me.lblBENEF_RS.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBENEF_REPERE1
        '
        Me.lblBENEF_REPERE1.BackColor = System.Drawing.Color.Transparent
        Me.lblBENEF_REPERE1.BorderColor = System.Drawing.Color.Black
        Me.lblBENEF_REPERE1.CanGrow = False
        Me.lblBENEF_REPERE1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblBENEF_REPERE1.ForeColor = System.Drawing.Color.Black
        Me.lblBENEF_REPERE1.Location = New System.Drawing.Point(258, 0)
        Me.lblBENEF_REPERE1.Name = "lblBENEF_REPERE1"
        Me.lblBENEF_REPERE1.Size = New System.Drawing.Size(75, 13)
        Me.lblBENEF_REPERE1.StylePriority.UseBackColor = False
        Me.lblBENEF_REPERE1.Text = "BENEF_REPERE"
        Me.lblBENEF_REPERE1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDOB_AGENCE1
        '
        Me.lblDOB_AGENCE1.BackColor = System.Drawing.Color.Transparent
        Me.lblDOB_AGENCE1.BorderColor = System.Drawing.Color.Black
        Me.lblDOB_AGENCE1.CanGrow = False
        Me.lblDOB_AGENCE1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDOB_AGENCE1.ForeColor = System.Drawing.Color.Black
        Me.lblDOB_AGENCE1.Location = New System.Drawing.Point(358, 0)
        Me.lblDOB_AGENCE1.Name = "lblDOB_AGENCE1"
        Me.lblDOB_AGENCE1.Size = New System.Drawing.Size(125, 13)
        Me.lblDOB_AGENCE1.StylePriority.UseBackColor = False
        Me.lblDOB_AGENCE1.Text = "DOB_AGENCE"
        Me.lblDOB_AGENCE1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblIban1
        '
        Me.lblIban1.BackColor = System.Drawing.Color.Transparent
        Me.lblIban1.BorderColor = System.Drawing.Color.Black
        Me.lblIban1.CanGrow = False
        Me.lblIban1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblIban1.ForeColor = System.Drawing.Color.Black
        Me.lblIban1.Location = New System.Drawing.Point(483, 0)
        Me.lblIban1.Name = "lblIban1"
        Me.lblIban1.Size = New System.Drawing.Size(183, 13)
        Me.lblIban1.StylePriority.UseBackColor = False
        Me.lblIban1.Text = "lblIban1"
        Me.lblIban1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBQE_NOM
        '
        Me.lblBQE_NOM.BackColor = System.Drawing.Color.Transparent
        Me.lblBQE_NOM.BorderColor = System.Drawing.Color.Black
        Me.lblBQE_NOM.CanGrow = False
        Me.lblBQE_NOM.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblBQE_NOM.ForeColor = System.Drawing.Color.Black
        Me.lblBQE_NOM.Location = New System.Drawing.Point(108, 13)
        Me.lblBQE_NOM.Name = "lblBQE_NOM"
        Me.lblBQE_NOM.Size = New System.Drawing.Size(150, 13)
        Me.lblBQE_NOM.StylePriority.UseBackColor = False
        Me.lblBQE_NOM.Text = "BQE_NOM"
        Me.lblBQE_NOM.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBQE_CODEPAYS1
        '
        Me.lblBQE_CODEPAYS1.BackColor = System.Drawing.Color.Transparent
        Me.lblBQE_CODEPAYS1.BorderColor = System.Drawing.Color.Black
        Me.lblBQE_CODEPAYS1.CanGrow = False
        Me.lblBQE_CODEPAYS1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblBQE_CODEPAYS1.ForeColor = System.Drawing.Color.Black
        Me.lblBQE_CODEPAYS1.Location = New System.Drawing.Point(358, 13)
        Me.lblBQE_CODEPAYS1.Name = "lblBQE_CODEPAYS1"
        Me.lblBQE_CODEPAYS1.Size = New System.Drawing.Size(125, 13)
        Me.lblBQE_CODEPAYS1.StylePriority.UseBackColor = False
        Me.lblBQE_CODEPAYS1.Text = "BQE_CODEPAYS"
        Me.lblBQE_CODEPAYS1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBQE_BIC1
        '
        Me.lblBQE_BIC1.BackColor = System.Drawing.Color.Transparent
        Me.lblBQE_BIC1.BorderColor = System.Drawing.Color.Black
        Me.lblBQE_BIC1.CanGrow = False
        Me.lblBQE_BIC1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblBQE_BIC1.ForeColor = System.Drawing.Color.Black
        Me.lblBQE_BIC1.Location = New System.Drawing.Point(258, 13)
        Me.lblBQE_BIC1.Name = "lblBQE_BIC1"
        Me.lblBQE_BIC1.Size = New System.Drawing.Size(100, 13)
        Me.lblBQE_BIC1.StylePriority.UseBackColor = False
        Me.lblBQE_BIC1.Text = "BQE_BIC"
        Me.lblBQE_BIC1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBENEF_CODEPAYS1
        '
        Me.lblBENEF_CODEPAYS1.BackColor = System.Drawing.Color.Transparent
        Me.lblBENEF_CODEPAYS1.BorderColor = System.Drawing.Color.Black
        Me.lblBENEF_CODEPAYS1.CanGrow = False
        Me.lblBENEF_CODEPAYS1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblBENEF_CODEPAYS1.ForeColor = System.Drawing.Color.Black
        Me.lblBENEF_CODEPAYS1.Location = New System.Drawing.Point(333, 0)
        Me.lblBENEF_CODEPAYS1.Name = "lblBENEF_CODEPAYS1"
        Me.lblBENEF_CODEPAYS1.Size = New System.Drawing.Size(25, 13)
        Me.lblBENEF_CODEPAYS1.StylePriority.UseBackColor = False
        Me.lblBENEF_CODEPAYS1.Text = "BENEF_CODEPAYS"
        Me.lblBENEF_CODEPAYS1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBENEF_REPERE2
        '
        Me.lblBENEF_REPERE2.BackColor = System.Drawing.Color.Transparent
        Me.lblBENEF_REPERE2.BorderColor = System.Drawing.Color.Black
        Me.lblBENEF_REPERE2.CanGrow = False
        Me.lblBENEF_REPERE2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblBENEF_REPERE2.ForeColor = System.Drawing.Color.Black
        Me.lblBENEF_REPERE2.Location = New System.Drawing.Point(258, 0)
        Me.lblBENEF_REPERE2.Name = "lblBENEF_REPERE2"
        Me.lblBENEF_REPERE2.Size = New System.Drawing.Size(75, 13)
        Me.lblBENEF_REPERE2.StylePriority.UseBackColor = False
        Me.lblBENEF_REPERE2.Text = "BENEF_REPERE"
        Me.lblBENEF_REPERE2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDOB_AGENCE2
        '
        Me.lblDOB_AGENCE2.BackColor = System.Drawing.Color.Transparent
        Me.lblDOB_AGENCE2.BorderColor = System.Drawing.Color.Black
        Me.lblDOB_AGENCE2.CanGrow = False
        Me.lblDOB_AGENCE2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDOB_AGENCE2.ForeColor = System.Drawing.Color.Black
        Me.lblDOB_AGENCE2.Location = New System.Drawing.Point(358, 0)
        Me.lblDOB_AGENCE2.Name = "lblDOB_AGENCE2"
        Me.lblDOB_AGENCE2.Size = New System.Drawing.Size(125, 13)
        Me.lblDOB_AGENCE2.StylePriority.UseBackColor = False
        Me.lblDOB_AGENCE2.Text = "DOB_AGENCE"
        Me.lblDOB_AGENCE2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblIban2
        '
        Me.lblIban2.BackColor = System.Drawing.Color.Transparent
        Me.lblIban2.BorderColor = System.Drawing.Color.Black
        Me.lblIban2.CanGrow = False
        Me.lblIban2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblIban2.ForeColor = System.Drawing.Color.Black
        Me.lblIban2.Location = New System.Drawing.Point(483, 0)
        Me.lblIban2.Name = "lblIban2"
        Me.lblIban2.Size = New System.Drawing.Size(183, 13)
        Me.lblIban2.StylePriority.UseBackColor = False
        Me.lblIban2.Text = "lblIban2"
        Me.lblIban2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBQE_CODEPAYS2
        '
        Me.lblBQE_CODEPAYS2.BackColor = System.Drawing.Color.Transparent
        Me.lblBQE_CODEPAYS2.BorderColor = System.Drawing.Color.Black
        Me.lblBQE_CODEPAYS2.CanGrow = False
        Me.lblBQE_CODEPAYS2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblBQE_CODEPAYS2.ForeColor = System.Drawing.Color.Black
        Me.lblBQE_CODEPAYS2.Location = New System.Drawing.Point(358, 13)
        Me.lblBQE_CODEPAYS2.Name = "lblBQE_CODEPAYS2"
        Me.lblBQE_CODEPAYS2.Size = New System.Drawing.Size(125, 13)
        Me.lblBQE_CODEPAYS2.StylePriority.UseBackColor = False
        Me.lblBQE_CODEPAYS2.Text = "BQE_CODEPAYS"
        Me.lblBQE_CODEPAYS2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBQE_BIC2
        '
        Me.lblBQE_BIC2.BackColor = System.Drawing.Color.Transparent
        Me.lblBQE_BIC2.BorderColor = System.Drawing.Color.Black
        Me.lblBQE_BIC2.CanGrow = False
        Me.lblBQE_BIC2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblBQE_BIC2.ForeColor = System.Drawing.Color.Black
        Me.lblBQE_BIC2.Location = New System.Drawing.Point(258, 13)
        Me.lblBQE_BIC2.Name = "lblBQE_BIC2"
        Me.lblBQE_BIC2.Size = New System.Drawing.Size(100, 13)
        Me.lblBQE_BIC2.StylePriority.UseBackColor = False
        Me.lblBQE_BIC2.Text = "BQE_BIC"
        Me.lblBQE_BIC2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBENEF_CODEPAYS2
        '
        Me.lblBENEF_CODEPAYS2.BackColor = System.Drawing.Color.Transparent
        Me.lblBENEF_CODEPAYS2.BorderColor = System.Drawing.Color.Black
        Me.lblBENEF_CODEPAYS2.CanGrow = False
        Me.lblBENEF_CODEPAYS2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblBENEF_CODEPAYS2.ForeColor = System.Drawing.Color.Black
        Me.lblBENEF_CODEPAYS2.Location = New System.Drawing.Point(333, 0)
        Me.lblBENEF_CODEPAYS2.Name = "lblBENEF_CODEPAYS2"
        Me.lblBENEF_CODEPAYS2.Size = New System.Drawing.Size(25, 13)
        Me.lblBENEF_CODEPAYS2.StylePriority.UseBackColor = False
        Me.lblBENEF_CODEPAYS2.Text = "BENEF_CODEPAYS"
        Me.lblBENEF_CODEPAYS2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblPremierVir
        '
        Me.lblPremierVir.BackColor = System.Drawing.Color.Transparent
        Me.lblPremierVir.BorderColor = System.Drawing.Color.Black
        Me.lblPremierVir.CanGrow = False
        Me.lblPremierVir.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.lblPremierVir.ForeColor = System.Drawing.Color.Black
        Me.lblPremierVir.Location = New System.Drawing.Point(258, 13)
        Me.lblPremierVir.Name = "lblPremierVir"
        Me.lblPremierVir.Size = New System.Drawing.Size(225, 13)
        Me.lblPremierVir.StylePriority.UseBackColor = False
        Me.lblPremierVir.Text = "lblPremierVir"
        Me.lblPremierVir.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDernierVir
        '
        Me.lblDernierVir.BackColor = System.Drawing.Color.Transparent
        Me.lblDernierVir.BorderColor = System.Drawing.Color.Black
        Me.lblDernierVir.CanGrow = False
        Me.lblDernierVir.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.lblDernierVir.ForeColor = System.Drawing.Color.Black
        Me.lblDernierVir.Location = New System.Drawing.Point(258, 26)
        Me.lblDernierVir.Name = "lblDernierVir"
        Me.lblDernierVir.Size = New System.Drawing.Size(225, 13)
        Me.lblDernierVir.StylePriority.UseBackColor = False
        Me.lblDernierVir.Text = "lblDernierVir"
        Me.lblDernierVir.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblNbVirAEffectuer
        '
        Me.lblNbVirAEffectuer.BackColor = System.Drawing.Color.Transparent
        Me.lblNbVirAEffectuer.BorderColor = System.Drawing.Color.Black
        Me.lblNbVirAEffectuer.CanGrow = False
        Me.lblNbVirAEffectuer.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.lblNbVirAEffectuer.ForeColor = System.Drawing.Color.Black
        Me.lblNbVirAEffectuer.Location = New System.Drawing.Point(483, 13)
        Me.lblNbVirAEffectuer.Name = "lblNbVirAEffectuer"
        Me.lblNbVirAEffectuer.Size = New System.Drawing.Size(183, 13)
        Me.lblNbVirAEffectuer.StylePriority.UseBackColor = False
        Me.lblNbVirAEffectuer.Text = "lblNbVirAEffectuer"
        Me.lblNbVirAEffectuer.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblMontant
        '
        Me.lblMontant.BackColor = System.Drawing.Color.Transparent
        Me.lblMontant.BorderColor = System.Drawing.Color.Black
        Me.lblMontant.CanGrow = False
        Me.lblMontant.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.lblMontant.ForeColor = System.Drawing.Color.Black
        Me.lblMontant.Location = New System.Drawing.Point(483, 26)
        Me.lblMontant.Name = "lblMontant"
        Me.lblMontant.Size = New System.Drawing.Size(183, 13)
        Me.lblMontant.StylePriority.UseBackColor = False
        Me.lblMontant.Text = "lblMontant"
        Me.lblMontant.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblPeriodicite
        '
        Me.lblPeriodicite.BackColor = System.Drawing.Color.Transparent
        Me.lblPeriodicite.BorderColor = System.Drawing.Color.Black
        Me.lblPeriodicite.CanGrow = False
        Me.lblPeriodicite.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.lblPeriodicite.ForeColor = System.Drawing.Color.Black
        Me.lblPeriodicite.Location = New System.Drawing.Point(258, 0)
        Me.lblPeriodicite.Name = "lblPeriodicite"
        Me.lblPeriodicite.Size = New System.Drawing.Size(225, 13)
        Me.lblPeriodicite.StylePriority.UseBackColor = False
        Me.lblPeriodicite.Text = "lblPeriodicite"
        Me.lblPeriodicite.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDuree
        '
        Me.lblDuree.BackColor = System.Drawing.Color.Transparent
        Me.lblDuree.BorderColor = System.Drawing.Color.Black
        Me.lblDuree.CanGrow = False
        Me.lblDuree.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.lblDuree.ForeColor = System.Drawing.Color.Black
        Me.lblDuree.Location = New System.Drawing.Point(483, 0)
        Me.lblDuree.Name = "lblDuree"
        Me.lblDuree.Size = New System.Drawing.Size(183, 13)
        Me.lblDuree.StylePriority.UseBackColor = False
        Me.lblDuree.Text = "lblDuree"
        Me.lblDuree.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeader_2
        '
        Me.GroupHeader_2.BackColor = System.Drawing.Color.Transparent
        Me.GroupHeader_2.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text10, Me.Text11, Me.Text12, Me.Text13, Me.Text14, Me.Text17, Me.Text19, Me.Text20, Me.Text21, Me.Text22, Me.Text23, Me.Text35, Me.Text36, Me.Text39, Me.Text27, Me.Box4})
        Me.GroupHeader_2.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("SOC_CODE", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.GroupHeader_2.Height = 79
        Me.GroupHeader_2.Level = 0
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
        Me.Text10.Size = New System.Drawing.Size(108, 13)
        Me.Text10.StylePriority.UseBackColor = False
        Me.Text10.Text = "Code bénéficiaire"
        Me.Text10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text11
        '
        Me.Text11.BackColor = System.Drawing.Color.Transparent
        Me.Text11.BorderColor = System.Drawing.Color.Black
        Me.Text11.CanGrow = False
        Me.Text11.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text11.ForeColor = System.Drawing.Color.Black
        Me.Text11.Location = New System.Drawing.Point(108, 0)
        Me.Text11.Name = "Text11"
        Me.Text11.Size = New System.Drawing.Size(150, 13)
        Me.Text11.StylePriority.UseBackColor = False
        Me.Text11.Text = "Nom ou Raison Sociale"
        Me.Text11.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text12
        '
        Me.Text12.BackColor = System.Drawing.Color.Transparent
        Me.Text12.BorderColor = System.Drawing.Color.Black
        Me.Text12.CanGrow = False
        Me.Text12.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text12.ForeColor = System.Drawing.Color.Black
        Me.Text12.Location = New System.Drawing.Point(258, 0)
        Me.Text12.Name = "Text12"
        Me.Text12.Size = New System.Drawing.Size(75, 13)
        Me.Text12.StylePriority.UseBackColor = False
        Me.Text12.Text = "Repère"
        Me.Text12.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text13
        '
        Me.Text13.BackColor = System.Drawing.Color.Transparent
        Me.Text13.BorderColor = System.Drawing.Color.Black
        Me.Text13.CanGrow = False
        Me.Text13.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text13.ForeColor = System.Drawing.Color.Black
        Me.Text13.Location = New System.Drawing.Point(358, 0)
        Me.Text13.Name = "Text13"
        Me.Text13.Size = New System.Drawing.Size(125, 13)
        Me.Text13.StylePriority.UseBackColor = False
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
        Me.Text14.Location = New System.Drawing.Point(483, 0)
        Me.Text14.Name = "Text14"
        Me.Text14.Size = New System.Drawing.Size(183, 13)
        Me.Text14.StylePriority.UseBackColor = False
        Me.Text14.Text = "IBAN"
        Me.Text14.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text17
        '
        Me.Text17.BackColor = System.Drawing.Color.Transparent
        Me.Text17.BorderColor = System.Drawing.Color.Black
        Me.Text17.CanGrow = False
        Me.Text17.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.Text17.ForeColor = System.Drawing.Color.Black
        Me.Text17.Location = New System.Drawing.Point(258, 26)
        Me.Text17.Name = "Text17"
        Me.Text17.Size = New System.Drawing.Size(225, 13)
        Me.Text17.StylePriority.UseBackColor = False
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
        Me.Text19.Location = New System.Drawing.Point(483, 13)
        Me.Text19.Name = "Text19"
        Me.Text19.Size = New System.Drawing.Size(183, 13)
        Me.Text19.StylePriority.UseBackColor = False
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
        Me.Text20.Location = New System.Drawing.Point(258, 39)
        Me.Text20.Name = "Text20"
        Me.Text20.Size = New System.Drawing.Size(225, 12)
        Me.Text20.StylePriority.UseBackColor = False
        Me.Text20.Text = "Date du premier virement"
        Me.Text20.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text21
        '
        Me.Text21.BackColor = System.Drawing.Color.Transparent
        Me.Text21.BorderColor = System.Drawing.Color.Black
        Me.Text21.CanGrow = False
        Me.Text21.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.Text21.ForeColor = System.Drawing.Color.Black
        Me.Text21.Location = New System.Drawing.Point(258, 52)
        Me.Text21.Name = "Text21"
        Me.Text21.Size = New System.Drawing.Size(225, 13)
        Me.Text21.StylePriority.UseBackColor = False
        Me.Text21.Text = "Date du dernier virement effectué"
        Me.Text21.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text22
        '
        Me.Text22.BackColor = System.Drawing.Color.Transparent
        Me.Text22.BorderColor = System.Drawing.Color.Black
        Me.Text22.CanGrow = False
        Me.Text22.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.Text22.ForeColor = System.Drawing.Color.Black
        Me.Text22.Location = New System.Drawing.Point(483, 26)
        Me.Text22.Name = "Text22"
        Me.Text22.Size = New System.Drawing.Size(183, 13)
        Me.Text22.StylePriority.UseBackColor = False
        Me.Text22.Text = "Nb de virements à effectuer"
        Me.Text22.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text23
        '
        Me.Text23.BackColor = System.Drawing.Color.Transparent
        Me.Text23.BorderColor = System.Drawing.Color.Black
        Me.Text23.CanGrow = False
        Me.Text23.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.Text23.ForeColor = System.Drawing.Color.Black
        Me.Text23.Location = New System.Drawing.Point(483, 39)
        Me.Text23.Name = "Text23"
        Me.Text23.Size = New System.Drawing.Size(183, 12)
        Me.Text23.StylePriority.UseBackColor = False
        Me.Text23.Text = "Montant"
        Me.Text23.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text35
        '
        Me.Text35.BackColor = System.Drawing.Color.Transparent
        Me.Text35.BorderColor = System.Drawing.Color.Black
        Me.Text35.CanGrow = False
        Me.Text35.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text35.ForeColor = System.Drawing.Color.Black
        Me.Text35.Location = New System.Drawing.Point(108, 13)
        Me.Text35.Name = "Text35"
        Me.Text35.Size = New System.Drawing.Size(150, 13)
        Me.Text35.StylePriority.UseBackColor = False
        Me.Text35.Text = "Banque"
        Me.Text35.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text36
        '
        Me.Text36.BackColor = System.Drawing.Color.Transparent
        Me.Text36.BorderColor = System.Drawing.Color.Black
        Me.Text36.CanGrow = False
        Me.Text36.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text36.ForeColor = System.Drawing.Color.Black
        Me.Text36.Location = New System.Drawing.Point(358, 13)
        Me.Text36.Name = "Text36"
        Me.Text36.Size = New System.Drawing.Size(125, 13)
        Me.Text36.StylePriority.UseBackColor = False
        Me.Text36.Text = "Code Pays Banque"
        Me.Text36.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text39
        '
        Me.Text39.BackColor = System.Drawing.Color.Transparent
        Me.Text39.BorderColor = System.Drawing.Color.Black
        Me.Text39.CanGrow = False
        Me.Text39.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text39.ForeColor = System.Drawing.Color.Black
        Me.Text39.Location = New System.Drawing.Point(258, 12)
        Me.Text39.Name = "Text39"
        Me.Text39.Size = New System.Drawing.Size(100, 12)
        Me.Text39.StylePriority.UseBackColor = False
        Me.Text39.Text = "Code BIC"
        Me.Text39.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text27
        '
        Me.Text27.BackColor = System.Drawing.Color.Transparent
        Me.Text27.BorderColor = System.Drawing.Color.Black
        Me.Text27.CanGrow = False
        Me.Text27.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text27.ForeColor = System.Drawing.Color.Black
        Me.Text27.Location = New System.Drawing.Point(333, 0)
        Me.Text27.Name = "Text27"
        Me.Text27.Size = New System.Drawing.Size(25, 13)
        Me.Text27.StylePriority.UseBackColor = False
        Me.Text27.Text = "Pays"
        Me.Text27.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Box4
        '
        Me.Box4.BackColor = System.Drawing.Color.Transparent
        Me.Box4.BorderColor = System.Drawing.Color.Black
        Me.Box4.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom
        Me.Box4.Location = New System.Drawing.Point(0, 0)
        Me.Box4.Name = "Box4"
        Me.Box4.Size = New System.Drawing.Size(667, 65)
        Me.Box4.StylePriority.UseBackColor = False
        Me.Box4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text18
        '
        Me.Text18.BackColor = System.Drawing.Color.Transparent
        Me.Text18.BorderColor = System.Drawing.Color.Black
        Me.Text18.CanGrow = False
        Me.Text18.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Italic)
        Me.Text18.ForeColor = System.Drawing.Color.Black
        Me.Text18.Location = New System.Drawing.Point(58, 0)
        Me.Text18.Name = "Text18"
        Me.Text18.Size = New System.Drawing.Size(608, 13)
        Me.Text18.StylePriority.UseBackColor = False
        Me.Text18.Text = "Virements automatiques uniquement "
        Me.Text18.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text3
        '
        Me.Text3.BackColor = System.Drawing.Color.Transparent
        Me.Text3.BorderColor = System.Drawing.Color.Black
        Me.Text3.CanGrow = False
        Me.Text3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text3.ForeColor = System.Drawing.Color.Black
        Me.Text3.Location = New System.Drawing.Point(2, 0)
        Me.Text3.Name = "Text3"
        Me.Text3.Size = New System.Drawing.Size(110, 12)
        Me.Text3.StylePriority.UseBackColor = False
        Me.Text3.Text = "Code bénéficiaire"
        Me.Text3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text6
        '
        Me.Text6.BackColor = System.Drawing.Color.Transparent
        Me.Text6.BorderColor = System.Drawing.Color.Black
        Me.Text6.CanGrow = False
        Me.Text6.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text6.ForeColor = System.Drawing.Color.Black
        Me.Text6.Location = New System.Drawing.Point(108, 0)
        Me.Text6.Name = "Text6"
        Me.Text6.Size = New System.Drawing.Size(150, 13)
        Me.Text6.StylePriority.UseBackColor = False
        Me.Text6.Text = "Nom ou Raison Sociale"
        Me.Text6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text2
        '
        Me.Text2.BackColor = System.Drawing.Color.Transparent
        Me.Text2.BorderColor = System.Drawing.Color.Black
        Me.Text2.CanGrow = False
        Me.Text2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text2.ForeColor = System.Drawing.Color.Black
        Me.Text2.Location = New System.Drawing.Point(258, 0)
        Me.Text2.Name = "Text2"
        Me.Text2.Size = New System.Drawing.Size(75, 13)
        Me.Text2.StylePriority.UseBackColor = False
        Me.Text2.Text = "Groupe"
        Me.Text2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text7
        '
        Me.Text7.BackColor = System.Drawing.Color.Transparent
        Me.Text7.BorderColor = System.Drawing.Color.Black
        Me.Text7.CanGrow = False
        Me.Text7.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text7.ForeColor = System.Drawing.Color.Black
        Me.Text7.Location = New System.Drawing.Point(358, 0)
        Me.Text7.Name = "Text7"
        Me.Text7.Size = New System.Drawing.Size(125, 13)
        Me.Text7.StylePriority.UseBackColor = False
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
        Me.Text9.Location = New System.Drawing.Point(483, 0)
        Me.Text9.Name = "Text9"
        Me.Text9.Size = New System.Drawing.Size(183, 13)
        Me.Text9.StylePriority.UseBackColor = False
        Me.Text9.Text = "IBAN"
        Me.Text9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text31
        '
        Me.Text31.BackColor = System.Drawing.Color.Transparent
        Me.Text31.BorderColor = System.Drawing.Color.Black
        Me.Text31.CanGrow = False
        Me.Text31.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text31.ForeColor = System.Drawing.Color.Black
        Me.Text31.Location = New System.Drawing.Point(108, 12)
        Me.Text31.Name = "Text31"
        Me.Text31.Size = New System.Drawing.Size(150, 13)
        Me.Text31.StylePriority.UseBackColor = False
        Me.Text31.Text = "Banque"
        Me.Text31.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text32
        '
        Me.Text32.BackColor = System.Drawing.Color.Transparent
        Me.Text32.BorderColor = System.Drawing.Color.Black
        Me.Text32.CanGrow = False
        Me.Text32.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text32.ForeColor = System.Drawing.Color.Black
        Me.Text32.Location = New System.Drawing.Point(358, 12)
        Me.Text32.Name = "Text32"
        Me.Text32.Size = New System.Drawing.Size(125, 13)
        Me.Text32.StylePriority.UseBackColor = False
        Me.Text32.Text = "Code Pays Banque"
        Me.Text32.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text37
        '
        Me.Text37.BackColor = System.Drawing.Color.Transparent
        Me.Text37.BorderColor = System.Drawing.Color.Black
        Me.Text37.CanGrow = False
        Me.Text37.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text37.ForeColor = System.Drawing.Color.Black
        Me.Text37.Location = New System.Drawing.Point(258, 12)
        Me.Text37.Name = "Text37"
        Me.Text37.Size = New System.Drawing.Size(100, 13)
        Me.Text37.StylePriority.UseBackColor = False
        Me.Text37.Text = "Code BIC"
        Me.Text37.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text25
        '
        Me.Text25.BackColor = System.Drawing.Color.Transparent
        Me.Text25.BorderColor = System.Drawing.Color.Black
        Me.Text25.CanGrow = False
        Me.Text25.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text25.ForeColor = System.Drawing.Color.Black
        Me.Text25.Location = New System.Drawing.Point(333, 0)
        Me.Text25.Name = "Text25"
        Me.Text25.Size = New System.Drawing.Size(25, 13)
        Me.Text25.StylePriority.UseBackColor = False
        Me.Text25.Text = "Pays"
        Me.Text25.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Box3
        '
        Me.Box3.BackColor = System.Drawing.Color.Transparent
        Me.Box3.BorderColor = System.Drawing.Color.Black
        Me.Box3.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom
        Me.Box3.Location = New System.Drawing.Point(0, 0)
        Me.Box3.Name = "Box3"
        Me.Box3.Size = New System.Drawing.Size(667, 26)
        Me.Box3.StylePriority.UseBackColor = False
        Me.Box3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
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
        'Text5
        '
        Me.Text5.BackColor = System.Drawing.Color.Transparent
        Me.Text5.BorderColor = System.Drawing.Color.Black
        Me.Text5.CanGrow = False
        Me.Text5.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text5.ForeColor = System.Drawing.Color.Black
        Me.Text5.Location = New System.Drawing.Point(58, 13)
        Me.Text5.Name = "Text5"
        Me.Text5.Size = New System.Drawing.Size(108, 13)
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
        Me.lblSelRaisonSoc.Location = New System.Drawing.Point(167, 13)
        Me.lblSelRaisonSoc.Name = "lblSelRaisonSoc"
        Me.lblSelRaisonSoc.Size = New System.Drawing.Size(500, 13)
        Me.lblSelRaisonSoc.StylePriority.UseBackColor = False
        Me.lblSelRaisonSoc.Text = "SelRaisonSoc"
        Me.lblSelRaisonSoc.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text8
        '
        Me.Text8.BackColor = System.Drawing.Color.Transparent
        Me.Text8.BorderColor = System.Drawing.Color.Black
        Me.Text8.CanGrow = False
        Me.Text8.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text8.ForeColor = System.Drawing.Color.Black
        Me.Text8.Location = New System.Drawing.Point(58, 26)
        Me.Text8.Name = "Text8"
        Me.Text8.Size = New System.Drawing.Size(108, 13)
        Me.Text8.StylePriority.UseBackColor = False
        Me.Text8.Text = "Groupe :"
        Me.Text8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblSelRepere
        '
        Me.lblSelRepere.BackColor = System.Drawing.Color.Transparent
        Me.lblSelRepere.BorderColor = System.Drawing.Color.Black
        Me.lblSelRepere.CanGrow = False
        Me.lblSelRepere.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblSelRepere.ForeColor = System.Drawing.Color.Black
        Me.lblSelRepere.Location = New System.Drawing.Point(167, 26)
        Me.lblSelRepere.Name = "lblSelRepere"
        Me.lblSelRepere.Size = New System.Drawing.Size(500, 13)
        Me.lblSelRepere.StylePriority.UseBackColor = False
        Me.lblSelRepere.Text = "SelRepere"
        Me.lblSelRepere.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text15
        '
        Me.Text15.BackColor = System.Drawing.Color.Transparent
        Me.Text15.BorderColor = System.Drawing.Color.Black
        Me.Text15.CanGrow = False
        Me.Text15.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text15.ForeColor = System.Drawing.Color.Black
        Me.Text15.Location = New System.Drawing.Point(58, 39)
        Me.Text15.Name = "Text15"
        Me.Text15.Size = New System.Drawing.Size(108, 13)
        Me.Text15.StylePriority.UseBackColor = False
        Me.Text15.Text = "Banque :"
        Me.Text15.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblSelBanque
        '
        Me.lblSelBanque.BackColor = System.Drawing.Color.Transparent
        Me.lblSelBanque.BorderColor = System.Drawing.Color.Black
        Me.lblSelBanque.CanGrow = False
        Me.lblSelBanque.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblSelBanque.ForeColor = System.Drawing.Color.Black
        Me.lblSelBanque.Location = New System.Drawing.Point(167, 39)
        Me.lblSelBanque.Name = "lblSelBanque"
        Me.lblSelBanque.Size = New System.Drawing.Size(500, 13)
        Me.lblSelBanque.StylePriority.UseBackColor = False
        Me.lblSelBanque.Text = "SelBanque"
        Me.lblSelBanque.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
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
        Me.Text1.Size = New System.Drawing.Size(58, 13)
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
        Me.Text4.Size = New System.Drawing.Size(108, 13)
        Me.Text4.StylePriority.UseBackColor = False
        Me.Text4.Text = "Code bénéficiaire :"
        Me.Text4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblSelCodeBenef
        '
        Me.lblSelCodeBenef.BackColor = System.Drawing.Color.Transparent
        Me.lblSelCodeBenef.BorderColor = System.Drawing.Color.Black
        Me.lblSelCodeBenef.CanGrow = False
        Me.lblSelCodeBenef.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblSelCodeBenef.ForeColor = System.Drawing.Color.Black
        Me.lblSelCodeBenef.Location = New System.Drawing.Point(167, 0)
        Me.lblSelCodeBenef.Name = "lblSelCodeBenef"
        Me.lblSelCodeBenef.Size = New System.Drawing.Size(500, 13)
        Me.lblSelCodeBenef.StylePriority.UseBackColor = False
        Me.lblSelCodeBenef.Text = "SelCodeBenef"
        Me.lblSelCodeBenef.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupFooter4
        '
        Me.GroupFooter4.BackColor = System.Drawing.Color.Transparent
        Me.GroupFooter4.Height = 4
        Me.GroupFooter4.Name = "GroupFooter4"
        Me.GroupFooter4.RepeatEveryPage = True
        Me.GroupFooter4.StylePriority.UseBackColor = False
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
        Me.lblTotal.Size = New System.Drawing.Size(667, 13)
        Me.lblTotal.StylePriority.UseBackColor = False
        Me.lblTotal.Text = """Nombre de bénéficiaires sélectionnés : "" & CStr({#TotalBenef},0)"
        Me.lblTotal.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'PageHeader
        '
        Me.PageHeader.BackColor = System.Drawing.Color.Transparent
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text16, Me.lblSoc, Me.XrPageInfo1, Me.lblDate, Me.Box2})
        Me.PageHeader.Height = 83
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
        Me.Text16.Location = New System.Drawing.Point(8, 25)
        Me.Text16.Name = "Text16"
        Me.Text16.Size = New System.Drawing.Size(658, 25)
        Me.Text16.StylePriority.UseBackColor = False
        Me.Text16.Text = "Liste des bénéficiaires européens"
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
        Me.lblSoc.Text = "Société : strNom_Soc"
        Me.lblSoc.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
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
        Me.Box2.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom
        Me.Box2.Location = New System.Drawing.Point(0, 25)
        Me.Box2.Name = "Box2"
        Me.Box2.Size = New System.Drawing.Size(667, 50)
        Me.Box2.StylePriority.UseBackColor = False
        Me.Box2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'PageFooter
        '
        Me.PageFooter.BackColor = System.Drawing.Color.Transparent
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel1})
        Me.PageFooter.Height = 33
        Me.PageFooter.Name = "PageFooter"
        Me.PageFooter.StylePriority.UseBackColor = False
        '
        'XrLabel1
        '
        Me.XrLabel1.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel1.BorderColor = System.Drawing.Color.Black
        Me.XrLabel1.CanGrow = False
        Me.XrLabel1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel1.ForeColor = System.Drawing.Color.Black
        Me.XrLabel1.Location = New System.Drawing.Point(0, 15)
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.Size = New System.Drawing.Size(667, 17)
        Me.XrLabel1.StylePriority.UseBackColor = False
        Me.XrLabel1.Text = "TURBO Suite Entreprise v2"
        Me.XrLabel1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'GroupHeaderTri
        '
        Me.GroupHeaderTri.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTri})
        Me.GroupHeaderTri.Height = 21
        Me.GroupHeaderTri.Level = 4
        Me.GroupHeaderTri.Name = "GroupHeaderTri"
        '
        'XrControl3
        '
        Me.XrControl3.BackColor = System.Drawing.Color.Transparent
        Me.XrControl3.BorderColor = System.Drawing.Color.Black
        Me.XrControl3.Borders = DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right
        Me.XrControl3.Location = New System.Drawing.Point(0, 33)
        Me.XrControl3.Name = "XrControl3"
        Me.XrControl3.Size = New System.Drawing.Size(667, 4)
        Me.XrControl3.StylePriority.UseBackColor = False
        Me.XrControl3.StylePriority.UseBorders = False
        Me.XrControl3.StylePriority.UseTextAlignment = False
        Me.XrControl3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeaderVirAuto
        '
        Me.GroupHeaderVirAuto.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text18})
        Me.GroupHeaderVirAuto.Height = 21
        Me.GroupHeaderVirAuto.Level = 2
        Me.GroupHeaderVirAuto.Name = "GroupHeaderVirAuto"
        '
        'GroupHeaderSelection
        '
        Me.GroupHeaderSelection.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text1, Me.Text4, Me.lblSelCodeBenef, Me.lblSelBanque, Me.Text15, Me.lblSelRepere, Me.Text8, Me.lblSelRaisonSoc, Me.Text5})
        Me.GroupHeaderSelection.Height = 63
        Me.GroupHeaderSelection.Level = 3
        Me.GroupHeaderSelection.Name = "GroupHeaderSelection"
        '
        'DetailReport
        '
        Me.DetailReport.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail1})
        Me.DetailReport.Level = 0
        Me.DetailReport.Name = "DetailReport"
        '
        'Detail1
        '
        Me.Detail1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblBENEF_CODE, Me.lblBQE_BIC1, Me.lblBQE_CODEPAYS1, Me.lblBQE_NOM, Me.lblIban1, Me.lblDOB_AGENCE1, Me.lblBENEF_REPERE1, Me.lblBENEF_RS, Me.lblBENEF_CODEPAYS1})
        Me.Detail1.Height = 26
        Me.Detail1.Name = "Detail1"
        '
        'DetailReport1
        '
        Me.DetailReport1.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail2})
        Me.DetailReport1.Level = 1
        Me.DetailReport1.Name = "DetailReport1"
        '
        'Detail2
        '
        Me.Detail2.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblBENEF_REPERE2, Me.lblBQE_BIC2, Me.lblBQE_CODEPAYS2, Me.lblIban2, Me.lblDOB_AGENCE2, Me.lblBENEF_CODEPAYS2})
        Me.Detail2.Height = 26
        Me.Detail2.Name = "Detail2"
        '
        'DetailReport2
        '
        Me.DetailReport2.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail3})
        Me.DetailReport2.Level = 2
        Me.DetailReport2.Name = "DetailReport2"
        '
        'Detail3
        '
        Me.Detail3.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblPeriodicite, Me.lblDuree, Me.lblMontant, Me.lblNbVirAEffectuer, Me.lblDernierVir, Me.lblPremierVir})
        Me.Detail3.Height = 39
        Me.Detail3.Name = "Detail3"
        '
        'XrCrossBandBox1
        '
        Me.XrCrossBandBox1.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox1.BorderWidth = 1
        Me.XrCrossBandBox1.EndBand = Me.GroupFooter4
        Me.XrCrossBandBox1.EndPoint = New System.Drawing.Point(0, 4)
        Me.XrCrossBandBox1.Name = "XrCrossBandBox1"
        Me.XrCrossBandBox1.StartBand = Me.GroupHeader_2
        Me.XrCrossBandBox1.StartPoint = New System.Drawing.Point(0, 75)
        Me.XrCrossBandBox1.Width = 667
        '
        'GroupFooter1
        '
        Me.GroupFooter1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTotal})
        Me.GroupFooter1.Height = 21
        Me.GroupFooter1.Name = "GroupFooter1"
        '
        'GroupHeader_1
        '
        Me.GroupHeader_1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text3, Me.Box3, Me.Text6, Me.Text2, Me.Text7, Me.Text9, Me.Text31, Me.Text32, Me.Text37, Me.Text25, Me.XrControl3})
        Me.GroupHeader_1.Height = 37
        Me.GroupHeader_1.Level = 1
        Me.GroupHeader_1.Name = "GroupHeader_1"
        Me.GroupHeader_1.RepeatEveryPage = True
        '
        'XR_VIREUR_BeneficiairesListe
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.GroupHeader_2, Me.GroupFooter4, Me.PageHeader, Me.PageFooter, Me.GroupHeaderTri, Me.GroupHeaderVirAuto, Me.GroupHeaderSelection, Me.DetailReport, Me.DetailReport1, Me.DetailReport2, Me.GroupFooter1, Me.GroupHeader_1})
        Me.CrossBandControls.AddRange(New DevExpress.XtraReports.UI.XRCrossBandControl() {Me.XrCrossBandBox1})
        Me.Margins = New System.Drawing.Printing.Margins(80, 80, 80, 40)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Version = "9.2"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents lblBENEF_CODE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBENEF_RS As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBENEF_REPERE1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDOB_AGENCE1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblIban1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBQE_NOM As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBQE_CODEPAYS1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBQE_BIC1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBENEF_CODEPAYS1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBENEF_REPERE2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDOB_AGENCE2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblIban2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBQE_CODEPAYS2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBQE_BIC2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBENEF_CODEPAYS2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblPremierVir As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDernierVir As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNbVirAEffectuer As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblMontant As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblPeriodicite As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDuree As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeader_2 As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents lblTri As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSelRaisonSoc As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text8 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSelRepere As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text15 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSelBanque As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSelCodeBenef As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text18 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text9 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text31 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text32 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text37 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text25 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Box3 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents Text10 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text11 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text12 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text13 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text14 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text17 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text19 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text20 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text21 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text22 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text23 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text35 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text36 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text39 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text27 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Box4 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents GroupFooter4 As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents lblTotal As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents Box2 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents Text16 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSoc As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents lblDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeaderTri As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderVirAuto As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderSelection As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents DetailReport As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Detail1 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailReport1 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Detail2 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailReport2 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Detail3 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents XrControl3 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents XrCrossBandBox1 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents GroupFooter1 As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents GroupHeader_1 As DevExpress.XtraReports.UI.GroupHeaderBand
End Class
