Imports TurboDLL
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XR_PREL_DestinatairesListe
    Inherits DevExpress.XtraReports.UI.XtraReport
     'Requise par le Concepteur de rapports
    Private components As System.ComponentModel.IContainer = Nothing
     'REMARQUE : la procédure suivante est requise par le Concepteur de rapports
    'Pour modifier le rapport, utilisez le Concepteur de rapports.

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso (components Is Nothing) = False Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.lblDOD_RIB_1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDOD_AGENCE_1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDEST_REPERE_1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDEST_RS_1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDEST_CODE_1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDEST_PREMIER_AVP = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDEST_TOP_DATE = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblNbPrelAEffectuer = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDEST_MONTANT = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDEST_PERIODICITE = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDuree = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDEST_CODE_2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDEST_RS_2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDEST_REPERE_2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDOD_AGENCE_2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDOD_RIB_2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text6 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text7 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text9 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Box3 = New DevExpress.XtraReports.UI.XRControl()
        Me.Text10 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text11 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text12 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text13 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text14 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text17 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text19 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text20 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text21 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text22 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text23 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Box4 = New DevExpress.XtraReports.UI.XRControl()
        Me.lblTri = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblRaisonSociale = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblGroupe = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblCodePostal = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblCodeDest = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text18 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupHeaderPrelAutoOK = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.GroupHeaderPrelAutoNOK = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.XrControl2 = New DevExpress.XtraReports.UI.XRControl()
        Me.GroupHeaderPrelAuto = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.GroupHeaderSelection = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.GroupHeaderTri = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.GroupFooter = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.GroupFooterTotal = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.lblTotal = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.Text16 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblSoc = New DevExpress.XtraReports.UI.XRLabel()
        Me.Box2 = New DevExpress.XtraReports.UI.XRControl()
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.DetailReport1 = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.Detail1 = New DevExpress.XtraReports.UI.DetailBand()
        Me.XrControl4 = New DevExpress.XtraReports.UI.XRControl()
        Me.DetailReport2 = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.Detail2 = New DevExpress.XtraReports.UI.DetailBand()
        Me.XrControl5 = New DevExpress.XtraReports.UI.XRControl()
        Me.XrCrossBandBox1 = New DevExpress.XtraReports.UI.XRCrossBandBox()
        Me.XrLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel5 = New DevExpress.XtraReports.UI.XRLabel()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Height = 0
        Me.Detail.KeepTogether = True
        Me.Detail.Name = "Detail"
        '
        'lblDOD_RIB_1
        '
        Me.lblDOD_RIB_1.BackColor = System.Drawing.Color.Transparent
        Me.lblDOD_RIB_1.BorderColor = System.Drawing.Color.Black
        Me.lblDOD_RIB_1.CanGrow = False
        Me.lblDOD_RIB_1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDOD_RIB_1.ForeColor = System.Drawing.Color.Black
        Me.lblDOD_RIB_1.Location = New System.Drawing.Point(508, 0)
        Me.lblDOD_RIB_1.Name = "lblDOD_RIB_1"
        Me.lblDOD_RIB_1.Size = New System.Drawing.Size(158, 17)
        Me.lblDOD_RIB_1.StylePriority.UseBackColor = False
        Me.lblDOD_RIB_1.StylePriority.UseTextAlignment = False
        Me.lblDOD_RIB_1.Text = "DOD_RIB"
        Me.lblDOD_RIB_1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDOD_AGENCE_1
        '
        Me.lblDOD_AGENCE_1.BackColor = System.Drawing.Color.Transparent
        Me.lblDOD_AGENCE_1.BorderColor = System.Drawing.Color.Black
        Me.lblDOD_AGENCE_1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDOD_AGENCE_1.ForeColor = System.Drawing.Color.Black
        Me.lblDOD_AGENCE_1.Location = New System.Drawing.Point(383, 0)
        Me.lblDOD_AGENCE_1.Name = "lblDOD_AGENCE_1"
        Me.lblDOD_AGENCE_1.Size = New System.Drawing.Size(125, 17)
        Me.lblDOD_AGENCE_1.StylePriority.UseBackColor = False
        Me.lblDOD_AGENCE_1.StylePriority.UseTextAlignment = False
        Me.lblDOD_AGENCE_1.Text = "DOD_AGENCE"
        Me.lblDOD_AGENCE_1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDEST_REPERE_1
        '
        Me.lblDEST_REPERE_1.BackColor = System.Drawing.Color.Transparent
        Me.lblDEST_REPERE_1.BorderColor = System.Drawing.Color.Black
        Me.lblDEST_REPERE_1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDEST_REPERE_1.ForeColor = System.Drawing.Color.Black
        Me.lblDEST_REPERE_1.Location = New System.Drawing.Point(283, 0)
        Me.lblDEST_REPERE_1.Name = "lblDEST_REPERE_1"
        Me.lblDEST_REPERE_1.Size = New System.Drawing.Size(100, 17)
        Me.lblDEST_REPERE_1.StylePriority.UseBackColor = False
        Me.lblDEST_REPERE_1.StylePriority.UseTextAlignment = False
        Me.lblDEST_REPERE_1.Text = "DEST_REPERE"
        Me.lblDEST_REPERE_1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDEST_RS_1
        '
        Me.lblDEST_RS_1.BackColor = System.Drawing.Color.Transparent
        Me.lblDEST_RS_1.BorderColor = System.Drawing.Color.Black
        Me.lblDEST_RS_1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDEST_RS_1.ForeColor = System.Drawing.Color.Black
        Me.lblDEST_RS_1.Location = New System.Drawing.Point(133, 0)
        Me.lblDEST_RS_1.Name = "lblDEST_RS_1"
        Me.lblDEST_RS_1.Size = New System.Drawing.Size(150, 17)
        Me.lblDEST_RS_1.StylePriority.UseBackColor = False
        Me.lblDEST_RS_1.StylePriority.UseTextAlignment = False
        Me.lblDEST_RS_1.Text = "DEST_RS"
        Me.lblDEST_RS_1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDEST_CODE_1
        '
        Me.lblDEST_CODE_1.BackColor = System.Drawing.Color.Transparent
        Me.lblDEST_CODE_1.BorderColor = System.Drawing.Color.Black
        Me.lblDEST_CODE_1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDEST_CODE_1.ForeColor = System.Drawing.Color.Black
        Me.lblDEST_CODE_1.Location = New System.Drawing.Point(2, 0)
        Me.lblDEST_CODE_1.Name = "lblDEST_CODE_1"
        Me.lblDEST_CODE_1.Size = New System.Drawing.Size(131, 17)
        Me.lblDEST_CODE_1.StylePriority.UseBackColor = False
        Me.lblDEST_CODE_1.StylePriority.UseTextAlignment = False
        Me.lblDEST_CODE_1.Text = "DEST_CODE"
        Me.lblDEST_CODE_1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDEST_PREMIER_AVP
        '
        Me.lblDEST_PREMIER_AVP.BackColor = System.Drawing.Color.Transparent
        Me.lblDEST_PREMIER_AVP.BorderColor = System.Drawing.Color.Black
        Me.lblDEST_PREMIER_AVP.CanGrow = False
        Me.lblDEST_PREMIER_AVP.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.lblDEST_PREMIER_AVP.ForeColor = System.Drawing.Color.Black
        Me.lblDEST_PREMIER_AVP.Location = New System.Drawing.Point(283, 28)
        Me.lblDEST_PREMIER_AVP.Name = "lblDEST_PREMIER_AVP"
        Me.lblDEST_PREMIER_AVP.Size = New System.Drawing.Size(225, 14)
        Me.lblDEST_PREMIER_AVP.StylePriority.UseBackColor = False
        Me.lblDEST_PREMIER_AVP.StylePriority.UseTextAlignment = False
        Me.lblDEST_PREMIER_AVP.Text = "DEST_PREMIER_AVP"
        Me.lblDEST_PREMIER_AVP.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDEST_TOP_DATE
        '
        Me.lblDEST_TOP_DATE.BackColor = System.Drawing.Color.Transparent
        Me.lblDEST_TOP_DATE.BorderColor = System.Drawing.Color.Black
        Me.lblDEST_TOP_DATE.CanGrow = False
        Me.lblDEST_TOP_DATE.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.lblDEST_TOP_DATE.ForeColor = System.Drawing.Color.Black
        Me.lblDEST_TOP_DATE.Location = New System.Drawing.Point(283, 42)
        Me.lblDEST_TOP_DATE.Name = "lblDEST_TOP_DATE"
        Me.lblDEST_TOP_DATE.Size = New System.Drawing.Size(225, 14)
        Me.lblDEST_TOP_DATE.StylePriority.UseBackColor = False
        Me.lblDEST_TOP_DATE.StylePriority.UseTextAlignment = False
        Me.lblDEST_TOP_DATE.Text = "DEST_TOP_DATE"
        Me.lblDEST_TOP_DATE.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblNbPrelAEffectuer
        '
        Me.lblNbPrelAEffectuer.BackColor = System.Drawing.Color.Transparent
        Me.lblNbPrelAEffectuer.BorderColor = System.Drawing.Color.Black
        Me.lblNbPrelAEffectuer.CanGrow = False
        Me.lblNbPrelAEffectuer.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.lblNbPrelAEffectuer.ForeColor = System.Drawing.Color.Black
        Me.lblNbPrelAEffectuer.Location = New System.Drawing.Point(508, 28)
        Me.lblNbPrelAEffectuer.Name = "lblNbPrelAEffectuer"
        Me.lblNbPrelAEffectuer.Size = New System.Drawing.Size(158, 14)
        Me.lblNbPrelAEffectuer.StylePriority.UseBackColor = False
        Me.lblNbPrelAEffectuer.StylePriority.UseTextAlignment = False
        Me.lblNbPrelAEffectuer.Text = "Nb de prél. à effectuer"
        Me.lblNbPrelAEffectuer.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDEST_MONTANT
        '
        Me.lblDEST_MONTANT.BackColor = System.Drawing.Color.Transparent
        Me.lblDEST_MONTANT.BorderColor = System.Drawing.Color.Black
        Me.lblDEST_MONTANT.CanGrow = False
        Me.lblDEST_MONTANT.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.lblDEST_MONTANT.ForeColor = System.Drawing.Color.Black
        Me.lblDEST_MONTANT.Location = New System.Drawing.Point(508, 42)
        Me.lblDEST_MONTANT.Name = "lblDEST_MONTANT"
        Me.lblDEST_MONTANT.Size = New System.Drawing.Size(158, 14)
        Me.lblDEST_MONTANT.StylePriority.UseBackColor = False
        Me.lblDEST_MONTANT.StylePriority.UseTextAlignment = False
        Me.lblDEST_MONTANT.Text = "DEST_MONTANT"
        Me.lblDEST_MONTANT.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDEST_PERIODICITE
        '
        Me.lblDEST_PERIODICITE.BackColor = System.Drawing.Color.Transparent
        Me.lblDEST_PERIODICITE.BorderColor = System.Drawing.Color.Black
        Me.lblDEST_PERIODICITE.CanGrow = False
        Me.lblDEST_PERIODICITE.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.lblDEST_PERIODICITE.ForeColor = System.Drawing.Color.Black
        Me.lblDEST_PERIODICITE.Location = New System.Drawing.Point(283, 14)
        Me.lblDEST_PERIODICITE.Name = "lblDEST_PERIODICITE"
        Me.lblDEST_PERIODICITE.Size = New System.Drawing.Size(225, 14)
        Me.lblDEST_PERIODICITE.StylePriority.UseBackColor = False
        Me.lblDEST_PERIODICITE.StylePriority.UseTextAlignment = False
        Me.lblDEST_PERIODICITE.Text = "DEST_PERIODICITE"
        Me.lblDEST_PERIODICITE.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDuree
        '
        Me.lblDuree.BackColor = System.Drawing.Color.Transparent
        Me.lblDuree.BorderColor = System.Drawing.Color.Black
        Me.lblDuree.CanGrow = False
        Me.lblDuree.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Italic)
        Me.lblDuree.ForeColor = System.Drawing.Color.Black
        Me.lblDuree.Location = New System.Drawing.Point(508, 14)
        Me.lblDuree.Name = "lblDuree"
        Me.lblDuree.Size = New System.Drawing.Size(158, 14)
        Me.lblDuree.StylePriority.UseBackColor = False
        Me.lblDuree.StylePriority.UseTextAlignment = False
        Me.lblDuree.Text = "Durée"
        Me.lblDuree.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDEST_CODE_2
        '
        Me.lblDEST_CODE_2.BackColor = System.Drawing.Color.Transparent
        Me.lblDEST_CODE_2.BorderColor = System.Drawing.Color.Black
        Me.lblDEST_CODE_2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDEST_CODE_2.ForeColor = System.Drawing.Color.Black
        Me.lblDEST_CODE_2.Location = New System.Drawing.Point(2, 0)
        Me.lblDEST_CODE_2.Name = "lblDEST_CODE_2"
        Me.lblDEST_CODE_2.Size = New System.Drawing.Size(131, 14)
        Me.lblDEST_CODE_2.StylePriority.UseBackColor = False
        Me.lblDEST_CODE_2.StylePriority.UseTextAlignment = False
        Me.lblDEST_CODE_2.Text = "DEST_CODE"
        Me.lblDEST_CODE_2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDEST_RS_2
        '
        Me.lblDEST_RS_2.BackColor = System.Drawing.Color.Transparent
        Me.lblDEST_RS_2.BorderColor = System.Drawing.Color.Black
        Me.lblDEST_RS_2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDEST_RS_2.ForeColor = System.Drawing.Color.Black
        Me.lblDEST_RS_2.Location = New System.Drawing.Point(133, 0)
        Me.lblDEST_RS_2.Name = "lblDEST_RS_2"
        Me.lblDEST_RS_2.Size = New System.Drawing.Size(150, 14)
        Me.lblDEST_RS_2.StylePriority.UseBackColor = False
        Me.lblDEST_RS_2.StylePriority.UseTextAlignment = False
        Me.lblDEST_RS_2.Text = "DEST_RS"
        Me.lblDEST_RS_2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDEST_REPERE_2
        '
        Me.lblDEST_REPERE_2.BackColor = System.Drawing.Color.Transparent
        Me.lblDEST_REPERE_2.BorderColor = System.Drawing.Color.Black
        Me.lblDEST_REPERE_2.CanGrow = False
        Me.lblDEST_REPERE_2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDEST_REPERE_2.ForeColor = System.Drawing.Color.Black
        Me.lblDEST_REPERE_2.Location = New System.Drawing.Point(283, 0)
        Me.lblDEST_REPERE_2.Name = "lblDEST_REPERE_2"
        Me.lblDEST_REPERE_2.Size = New System.Drawing.Size(100, 14)
        Me.lblDEST_REPERE_2.StylePriority.UseBackColor = False
        Me.lblDEST_REPERE_2.StylePriority.UseTextAlignment = False
        Me.lblDEST_REPERE_2.Text = "DEST_REPERE"
        Me.lblDEST_REPERE_2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDOD_AGENCE_2
        '
        Me.lblDOD_AGENCE_2.BackColor = System.Drawing.Color.Transparent
        Me.lblDOD_AGENCE_2.BorderColor = System.Drawing.Color.Black
        Me.lblDOD_AGENCE_2.CanGrow = False
        Me.lblDOD_AGENCE_2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDOD_AGENCE_2.ForeColor = System.Drawing.Color.Black
        Me.lblDOD_AGENCE_2.Location = New System.Drawing.Point(383, 0)
        Me.lblDOD_AGENCE_2.Name = "lblDOD_AGENCE_2"
        Me.lblDOD_AGENCE_2.Size = New System.Drawing.Size(125, 14)
        Me.lblDOD_AGENCE_2.StylePriority.UseBackColor = False
        Me.lblDOD_AGENCE_2.StylePriority.UseTextAlignment = False
        Me.lblDOD_AGENCE_2.Text = "DOD_AGENCE"
        Me.lblDOD_AGENCE_2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDOD_RIB_2
        '
        Me.lblDOD_RIB_2.BackColor = System.Drawing.Color.Transparent
        Me.lblDOD_RIB_2.BorderColor = System.Drawing.Color.Black
        Me.lblDOD_RIB_2.CanGrow = False
        Me.lblDOD_RIB_2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDOD_RIB_2.ForeColor = System.Drawing.Color.Black
        Me.lblDOD_RIB_2.Location = New System.Drawing.Point(508, 0)
        Me.lblDOD_RIB_2.Name = "lblDOD_RIB_2"
        Me.lblDOD_RIB_2.Size = New System.Drawing.Size(158, 14)
        Me.lblDOD_RIB_2.StylePriority.UseBackColor = False
        Me.lblDOD_RIB_2.StylePriority.UseTextAlignment = False
        Me.lblDOD_RIB_2.Text = "DOD_RIB"
        Me.lblDOD_RIB_2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text3
        '
        Me.Text3.BackColor = System.Drawing.Color.Transparent
        Me.Text3.BorderColor = System.Drawing.Color.Black
        Me.Text3.CanGrow = False
        Me.Text3.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text3.ForeColor = System.Drawing.Color.Black
        Me.Text3.Location = New System.Drawing.Point(0, 8)
        Me.Text3.Name = "Text3"
        Me.Text3.Size = New System.Drawing.Size(131, 17)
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
        Me.Text6.Location = New System.Drawing.Point(131, 8)
        Me.Text6.Name = "Text6"
        Me.Text6.Size = New System.Drawing.Size(150, 17)
        Me.Text6.StylePriority.UseBackColor = False
        Me.Text6.StylePriority.UseTextAlignment = False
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
        Me.Text2.Location = New System.Drawing.Point(281, 8)
        Me.Text2.Name = "Text2"
        Me.Text2.Size = New System.Drawing.Size(100, 17)
        Me.Text2.StylePriority.UseBackColor = False
        Me.Text2.StylePriority.UseTextAlignment = False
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
        Me.Text7.Location = New System.Drawing.Point(381, 8)
        Me.Text7.Name = "Text7"
        Me.Text7.Size = New System.Drawing.Size(125, 17)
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
        Me.Text9.Location = New System.Drawing.Point(506, 8)
        Me.Text9.Name = "Text9"
        Me.Text9.Size = New System.Drawing.Size(158, 17)
        Me.Text9.StylePriority.UseBackColor = False
        Me.Text9.StylePriority.UseTextAlignment = False
        Me.Text9.Text = "RIB"
        Me.Text9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Box3
        '
        Me.Box3.BackColor = System.Drawing.Color.Transparent
        Me.Box3.BorderColor = System.Drawing.Color.Black
        Me.Box3.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Box3.Location = New System.Drawing.Point(0, 8)
        Me.Box3.Name = "Box3"
        Me.Box3.Size = New System.Drawing.Size(667, 17)
        Me.Box3.StylePriority.UseBackColor = False
        Me.Box3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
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
        Me.Text10.Size = New System.Drawing.Size(131, 14)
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
        Me.Text11.Size = New System.Drawing.Size(150, 14)
        Me.Text11.StylePriority.UseBackColor = False
        Me.Text11.StylePriority.UseTextAlignment = False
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
        Me.Text12.Location = New System.Drawing.Point(283, 0)
        Me.Text12.Name = "Text12"
        Me.Text12.Size = New System.Drawing.Size(98, 14)
        Me.Text12.StylePriority.UseBackColor = False
        Me.Text12.StylePriority.UseTextAlignment = False
        Me.Text12.Text = "Groupe"
        Me.Text12.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text13
        '
        Me.Text13.BackColor = System.Drawing.Color.Transparent
        Me.Text13.BorderColor = System.Drawing.Color.Black
        Me.Text13.CanGrow = False
        Me.Text13.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text13.ForeColor = System.Drawing.Color.Black
        Me.Text13.Location = New System.Drawing.Point(382, 0)
        Me.Text13.Name = "Text13"
        Me.Text13.Size = New System.Drawing.Size(126, 14)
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
        Me.Text14.Location = New System.Drawing.Point(508, 0)
        Me.Text14.Name = "Text14"
        Me.Text14.Size = New System.Drawing.Size(158, 14)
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
        Me.Text17.Location = New System.Drawing.Point(283, 14)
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
        Me.Text19.Location = New System.Drawing.Point(508, 14)
        Me.Text19.Name = "Text19"
        Me.Text19.Size = New System.Drawing.Size(158, 14)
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
        Me.Text20.Location = New System.Drawing.Point(283, 28)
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
        Me.Text21.Location = New System.Drawing.Point(283, 42)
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
        Me.Text22.Location = New System.Drawing.Point(508, 28)
        Me.Text22.Name = "Text22"
        Me.Text22.Size = New System.Drawing.Size(158, 14)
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
        Me.Text23.Location = New System.Drawing.Point(508, 42)
        Me.Text23.Name = "Text23"
        Me.Text23.Size = New System.Drawing.Size(158, 14)
        Me.Text23.StylePriority.UseBackColor = False
        Me.Text23.StylePriority.UseTextAlignment = False
        Me.Text23.Text = "Montant"
        Me.Text23.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Box4
        '
        Me.Box4.BackColor = System.Drawing.Color.Transparent
        Me.Box4.BorderColor = System.Drawing.Color.Black
        Me.Box4.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Box4.Location = New System.Drawing.Point(0, 0)
        Me.Box4.Name = "Box4"
        Me.Box4.Size = New System.Drawing.Size(667, 56)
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
        'lblRaisonSociale
        '
        Me.lblRaisonSociale.BackColor = System.Drawing.Color.Transparent
        Me.lblRaisonSociale.BorderColor = System.Drawing.Color.Black
        Me.lblRaisonSociale.CanGrow = False
        Me.lblRaisonSociale.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblRaisonSociale.ForeColor = System.Drawing.Color.Black
        Me.lblRaisonSociale.Location = New System.Drawing.Point(158, 17)
        Me.lblRaisonSociale.Name = "lblRaisonSociale"
        Me.lblRaisonSociale.Size = New System.Drawing.Size(508, 17)
        Me.lblRaisonSociale.StylePriority.UseBackColor = False
        Me.lblRaisonSociale.Text = "Raison Sociale :"
        Me.lblRaisonSociale.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblGroupe
        '
        Me.lblGroupe.BackColor = System.Drawing.Color.Transparent
        Me.lblGroupe.BorderColor = System.Drawing.Color.Black
        Me.lblGroupe.CanGrow = False
        Me.lblGroupe.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblGroupe.ForeColor = System.Drawing.Color.Black
        Me.lblGroupe.Location = New System.Drawing.Point(158, 33)
        Me.lblGroupe.Name = "lblGroupe"
        Me.lblGroupe.Size = New System.Drawing.Size(508, 17)
        Me.lblGroupe.StylePriority.UseBackColor = False
        Me.lblGroupe.Text = "Groupe :"
        Me.lblGroupe.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblCodePostal
        '
        Me.lblCodePostal.BackColor = System.Drawing.Color.Transparent
        Me.lblCodePostal.BorderColor = System.Drawing.Color.Black
        Me.lblCodePostal.CanGrow = False
        Me.lblCodePostal.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblCodePostal.ForeColor = System.Drawing.Color.Black
        Me.lblCodePostal.Location = New System.Drawing.Point(158, 50)
        Me.lblCodePostal.Name = "lblCodePostal"
        Me.lblCodePostal.Size = New System.Drawing.Size(508, 14)
        Me.lblCodePostal.StylePriority.UseBackColor = False
        Me.lblCodePostal.Text = "Code postal :"
        Me.lblCodePostal.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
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
        'lblCodeDest
        '
        Me.lblCodeDest.BackColor = System.Drawing.Color.Transparent
        Me.lblCodeDest.BorderColor = System.Drawing.Color.Black
        Me.lblCodeDest.CanGrow = False
        Me.lblCodeDest.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblCodeDest.ForeColor = System.Drawing.Color.Black
        Me.lblCodeDest.Location = New System.Drawing.Point(158, 0)
        Me.lblCodeDest.Name = "lblCodeDest"
        Me.lblCodeDest.Size = New System.Drawing.Size(508, 17)
        Me.lblCodeDest.StylePriority.UseBackColor = False
        Me.lblCodeDest.Text = "Code destinataire :"
        Me.lblCodeDest.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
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
        Me.Text18.Size = New System.Drawing.Size(608, 14)
        Me.Text18.StylePriority.UseBackColor = False
        Me.Text18.Text = "Prélèvements automatiques uniquement"
        Me.Text18.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeaderPrelAutoOK
        '
        Me.GroupHeaderPrelAutoOK.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text10, Me.Text23, Me.Text22, Me.Text21, Me.Text20, Me.Text19, Me.Text17, Me.Text14, Me.Text13, Me.Text12, Me.Text11, Me.Box4})
        Me.GroupHeaderPrelAutoOK.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("Group1", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.GroupHeaderPrelAutoOK.Height = 63
        Me.GroupHeaderPrelAutoOK.Level = 1
        Me.GroupHeaderPrelAutoOK.Name = "GroupHeaderPrelAutoOK"
        Me.GroupHeaderPrelAutoOK.RepeatEveryPage = True
        '
        'GroupHeaderPrelAutoNOK
        '
        Me.GroupHeaderPrelAutoNOK.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text3, Me.Text9, Me.Text7, Me.Text2, Me.Text6, Me.Box3, Me.XrControl2})
        Me.GroupHeaderPrelAutoNOK.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("Group2", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.GroupHeaderPrelAutoNOK.Height = 31
        Me.GroupHeaderPrelAutoNOK.Level = 2
        Me.GroupHeaderPrelAutoNOK.Name = "GroupHeaderPrelAutoNOK"
        Me.GroupHeaderPrelAutoNOK.RepeatEveryPage = True
        '
        'XrControl2
        '
        Me.XrControl2.BackColor = System.Drawing.Color.Transparent
        Me.XrControl2.BorderColor = System.Drawing.Color.Black
        Me.XrControl2.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrControl2.Location = New System.Drawing.Point(0, 29)
        Me.XrControl2.Name = "XrControl2"
        Me.XrControl2.Size = New System.Drawing.Size(667, 2)
        Me.XrControl2.StylePriority.UseBackColor = False
        Me.XrControl2.StylePriority.UseBorders = False
        Me.XrControl2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeaderPrelAuto
        '
        Me.GroupHeaderPrelAuto.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text18})
        Me.GroupHeaderPrelAuto.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("DEST_REPERE", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.GroupHeaderPrelAuto.Height = 14
        Me.GroupHeaderPrelAuto.Level = 3
        Me.GroupHeaderPrelAuto.Name = "GroupHeaderPrelAuto"
        '
        'GroupHeaderSelection
        '
        Me.GroupHeaderSelection.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text1, Me.lblGroupe, Me.lblCodePostal, Me.lblCodeDest, Me.lblRaisonSociale, Me.XrLabel2, Me.XrLabel3, Me.XrLabel4, Me.XrLabel5})
        Me.GroupHeaderSelection.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("DOD_AGENCE", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.GroupHeaderSelection.Height = 64
        Me.GroupHeaderSelection.Level = 4
        Me.GroupHeaderSelection.Name = "GroupHeaderSelection"
        '
        'GroupHeaderTri
        '
        Me.GroupHeaderTri.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTri})
        Me.GroupHeaderTri.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("DOD_CODE", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.GroupHeaderTri.Height = 14
        Me.GroupHeaderTri.Level = 5
        Me.GroupHeaderTri.Name = "GroupHeaderTri"
        '
        'GroupFooter
        '
        Me.GroupFooter.Height = 2
        Me.GroupFooter.Name = "GroupFooter"
        Me.GroupFooter.RepeatEveryPage = True
        '
        'GroupFooterTotal
        '
        Me.GroupFooterTotal.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTotal})
        Me.GroupFooterTotal.Height = 22
        Me.GroupFooterTotal.Level = 5
        Me.GroupFooterTotal.Name = "GroupFooterTotal"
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
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text16, Me.lblSoc, Me.Box2, Me.XrPageInfo1, Me.lblDate})
        Me.PageHeader.Height = 83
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
        'Box2
        '
        Me.Box2.BackColor = System.Drawing.Color.Transparent
        Me.Box2.BorderColor = System.Drawing.Color.Black
        Me.Box2.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Box2.Location = New System.Drawing.Point(0, 25)
        Me.Box2.Name = "Box2"
        Me.Box2.Size = New System.Drawing.Size(667, 50)
        Me.Box2.StylePriority.UseBackColor = False
        Me.Box2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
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
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel1})
        Me.PageFooter.Height = 27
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
        Me.XrLabel1.Size = New System.Drawing.Size(666, 10)
        Me.XrLabel1.StylePriority.UseBackColor = False
        Me.XrLabel1.Text = "TURBO Suite Entreprise v2"
        Me.XrLabel1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'DetailReport1
        '
        Me.DetailReport1.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail1})
        Me.DetailReport1.Level = 0
        Me.DetailReport1.Name = "DetailReport1"
        '
        'Detail1
        '
        Me.Detail1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblDEST_CODE_1, Me.lblDEST_RS_1, Me.lblDEST_REPERE_1, Me.lblDOD_AGENCE_1, Me.lblDOD_RIB_1, Me.XrControl4})
        Me.Detail1.Height = 17
        Me.Detail1.KeepTogether = True
        Me.Detail1.Name = "Detail1"
        '
        'XrControl4
        '
        Me.XrControl4.BackColor = System.Drawing.Color.Transparent
        Me.XrControl4.BorderColor = System.Drawing.Color.Black
        Me.XrControl4.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrControl4.Location = New System.Drawing.Point(0, 0)
        Me.XrControl4.Name = "XrControl4"
        Me.XrControl4.Size = New System.Drawing.Size(667, 17)
        Me.XrControl4.StylePriority.UseBackColor = False
        Me.XrControl4.StylePriority.UseBorders = False
        Me.XrControl4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'DetailReport2
        '
        Me.DetailReport2.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail2})
        Me.DetailReport2.Level = 1
        Me.DetailReport2.Name = "DetailReport2"
        '
        'Detail2
        '
        Me.Detail2.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblDOD_RIB_2, Me.lblDOD_AGENCE_2, Me.lblDEST_REPERE_2, Me.lblDEST_RS_2, Me.lblDEST_CODE_2, Me.lblDuree, Me.lblDEST_PERIODICITE, Me.lblDEST_MONTANT, Me.lblNbPrelAEffectuer, Me.lblDEST_TOP_DATE, Me.lblDEST_PREMIER_AVP, Me.XrControl5})
        Me.Detail2.Height = 56
        Me.Detail2.KeepTogether = True
        Me.Detail2.Name = "Detail2"
        '
        'XrControl5
        '
        Me.XrControl5.BackColor = System.Drawing.Color.Transparent
        Me.XrControl5.BorderColor = System.Drawing.Color.Black
        Me.XrControl5.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrControl5.Location = New System.Drawing.Point(0, 0)
        Me.XrControl5.Name = "XrControl5"
        Me.XrControl5.Size = New System.Drawing.Size(667, 56)
        Me.XrControl5.StylePriority.UseBackColor = False
        Me.XrControl5.StylePriority.UseBorders = False
        Me.XrControl5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrCrossBandBox1
        '
        Me.XrCrossBandBox1.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox1.BorderWidth = 1
        Me.XrCrossBandBox1.EndBand = Me.GroupFooter
        Me.XrCrossBandBox1.EndPoint = New System.Drawing.Point(0, 2)
        Me.XrCrossBandBox1.Name = "XrCrossBandBox1"
        Me.XrCrossBandBox1.StartBand = Me.GroupHeaderPrelAutoOK
        Me.XrCrossBandBox1.StartPoint = New System.Drawing.Point(0, 60)
        Me.XrCrossBandBox1.Width = 667
        '
        'XrLabel2
        '
        Me.XrLabel2.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel2.BorderColor = System.Drawing.Color.Black
        Me.XrLabel2.CanGrow = False
        Me.XrLabel2.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XrLabel2.ForeColor = System.Drawing.Color.Black
        Me.XrLabel2.Location = New System.Drawing.Point(58, 0)
        Me.XrLabel2.Name = "XrLabel2"
        Me.XrLabel2.Size = New System.Drawing.Size(100, 17)
        Me.XrLabel2.StylePriority.UseBackColor = False
        Me.XrLabel2.Text = "Code destinataire :"
        Me.XrLabel2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel3
        '
        Me.XrLabel3.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel3.BorderColor = System.Drawing.Color.Black
        Me.XrLabel3.CanGrow = False
        Me.XrLabel3.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XrLabel3.ForeColor = System.Drawing.Color.Black
        Me.XrLabel3.Location = New System.Drawing.Point(58, 17)
        Me.XrLabel3.Name = "XrLabel3"
        Me.XrLabel3.Size = New System.Drawing.Size(100, 17)
        Me.XrLabel3.StylePriority.UseBackColor = False
        Me.XrLabel3.Text = "Raison Sociale :"
        Me.XrLabel3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel4
        '
        Me.XrLabel4.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel4.BorderColor = System.Drawing.Color.Black
        Me.XrLabel4.CanGrow = False
        Me.XrLabel4.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XrLabel4.ForeColor = System.Drawing.Color.Black
        Me.XrLabel4.Location = New System.Drawing.Point(58, 33)
        Me.XrLabel4.Name = "XrLabel4"
        Me.XrLabel4.Size = New System.Drawing.Size(100, 17)
        Me.XrLabel4.StylePriority.UseBackColor = False
        Me.XrLabel4.Text = "Groupe :"
        Me.XrLabel4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel5
        '
        Me.XrLabel5.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel5.BorderColor = System.Drawing.Color.Black
        Me.XrLabel5.CanGrow = False
        Me.XrLabel5.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XrLabel5.ForeColor = System.Drawing.Color.Black
        Me.XrLabel5.Location = New System.Drawing.Point(58, 50)
        Me.XrLabel5.Name = "XrLabel5"
        Me.XrLabel5.Size = New System.Drawing.Size(100, 14)
        Me.XrLabel5.StylePriority.UseBackColor = False
        Me.XrLabel5.Text = "Code postal :"
        Me.XrLabel5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XR_PREL_DestinatairesListe
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.GroupHeaderPrelAutoOK, Me.GroupHeaderPrelAutoNOK, Me.GroupHeaderPrelAuto, Me.GroupHeaderSelection, Me.GroupHeaderTri, Me.GroupFooter, Me.GroupFooterTotal, Me.PageHeader, Me.PageFooter, Me.DetailReport1, Me.DetailReport2})
        Me.CrossBandControls.AddRange(New DevExpress.XtraReports.UI.XRCrossBandControl() {Me.XrCrossBandBox1})
        Me.Margins = New System.Drawing.Printing.Margins(80, 80, 80, 40)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Version = "9.2"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents lblDOD_RIB_1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDOD_AGENCE_1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDEST_REPERE_1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDEST_RS_1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDEST_CODE_1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDEST_PREMIER_AVP As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDEST_TOP_DATE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNbPrelAEffectuer As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDEST_MONTANT As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDEST_PERIODICITE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDuree As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDEST_CODE_2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDEST_RS_2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDEST_REPERE_2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDOD_AGENCE_2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDOD_RIB_2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTri As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblRaisonSociale As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblGroupe As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCodePostal As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCodeDest As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text18 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text9 As DevExpress.XtraReports.UI.XRLabel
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
    Friend WithEvents Box4 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents GroupHeaderPrelAutoOK As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderPrelAutoNOK As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderPrelAuto As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderSelection As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderTri As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupFooter As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents GroupFooterTotal As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents lblTotal As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents Box2 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents Text16 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSoc As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents lblDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailReport1 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Detail1 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailReport2 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Detail2 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents XrControl2 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents XrControl4 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents XrControl5 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrCrossBandBox1 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents XrLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel5 As DevExpress.XtraReports.UI.XRLabel
End Class
