<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XR_PREL_GenerationAuto
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur de rapports
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur de rapports
    'Elle peut être modifiée à l'aide du Concepteur de rapports.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.lblPRE_REPERE = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblPRE_AGENCE = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblPRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblPRE_LIBELLE = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblPRE_REF = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblPRE_EXECUTION = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblPRE_RS = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblPRE_MONTANT = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDEST_CODE = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupHeader1 = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.Text16 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblSoc = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblMois = New DevExpress.XtraReports.UI.XRLabel()
        Me.Box2 = New DevExpress.XtraReports.UI.XRControl()
        Me.GroupHeader2 = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.Text3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text17 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text7 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text6 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text8 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text9 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Box3 = New DevExpress.XtraReports.UI.XRControl()
        Me.lblSelection = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblSelectionGroupe = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupHeaderEspace = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.GroupHeaderSelectionGroupe = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.GroupHeaderSelection = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.GroupFooterTotal = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.lblNbTotalPrel = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblMontantTotal = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupFooter = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.XrCrossBandBox1 = New DevExpress.XtraReports.UI.XRCrossBandBox()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblPRE_REPERE, Me.lblPRE_AGENCE, Me.lblPRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB, Me.lblPRE_LIBELLE, Me.lblPRE_REF, Me.lblPRE_EXECUTION, Me.lblPRE_RS, Me.lblPRE_MONTANT, Me.lblDEST_CODE})
        Me.Detail.Height = 42
        Me.Detail.KeepTogether = True
        Me.Detail.Name = "Detail"
        '
        'lblPRE_REPERE
        '
        Me.lblPRE_REPERE.BackColor = System.Drawing.Color.Transparent
        Me.lblPRE_REPERE.BorderColor = System.Drawing.Color.Black
        Me.lblPRE_REPERE.CanGrow = False
        Me.lblPRE_REPERE.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblPRE_REPERE.ForeColor = System.Drawing.Color.Black
        Me.lblPRE_REPERE.Location = New System.Drawing.Point(2, 14)
        Me.lblPRE_REPERE.Name = "lblPRE_REPERE"
        Me.lblPRE_REPERE.Size = New System.Drawing.Size(190, 14)
        Me.lblPRE_REPERE.StylePriority.UseBackColor = False
        Me.lblPRE_REPERE.Text = "PRE_REPERE"
        Me.lblPRE_REPERE.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblPRE_AGENCE
        '
        Me.lblPRE_AGENCE.BackColor = System.Drawing.Color.Transparent
        Me.lblPRE_AGENCE.BorderColor = System.Drawing.Color.Black
        Me.lblPRE_AGENCE.CanGrow = False
        Me.lblPRE_AGENCE.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblPRE_AGENCE.ForeColor = System.Drawing.Color.Black
        Me.lblPRE_AGENCE.Location = New System.Drawing.Point(192, 14)
        Me.lblPRE_AGENCE.Name = "lblPRE_AGENCE"
        Me.lblPRE_AGENCE.Size = New System.Drawing.Size(258, 14)
        Me.lblPRE_AGENCE.StylePriority.UseBackColor = False
        Me.lblPRE_AGENCE.Text = "PRE_AGENCE"
        Me.lblPRE_AGENCE.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblPRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB
        '
        Me.lblPRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB.BackColor = System.Drawing.Color.Transparent
        Me.lblPRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB.BorderColor = System.Drawing.Color.Black
        Me.lblPRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB.CanGrow = False
        Me.lblPRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblPRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB.ForeColor = System.Drawing.Color.Black
        Me.lblPRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB.Location = New System.Drawing.Point(450, 14)
        Me.lblPRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB.Name = "lblPRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB"
        Me.lblPRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB.Size = New System.Drawing.Size(217, 14)
        Me.lblPRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB.StylePriority.UseBackColor = False
        Me.lblPRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB.Text = "PRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB"
        Me.lblPRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblPRE_LIBELLE
        '
        Me.lblPRE_LIBELLE.BackColor = System.Drawing.Color.Transparent
        Me.lblPRE_LIBELLE.BorderColor = System.Drawing.Color.Black
        Me.lblPRE_LIBELLE.CanGrow = False
        Me.lblPRE_LIBELLE.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblPRE_LIBELLE.ForeColor = System.Drawing.Color.Black
        Me.lblPRE_LIBELLE.Location = New System.Drawing.Point(192, 28)
        Me.lblPRE_LIBELLE.Name = "lblPRE_LIBELLE"
        Me.lblPRE_LIBELLE.Size = New System.Drawing.Size(258, 14)
        Me.lblPRE_LIBELLE.StylePriority.UseBackColor = False
        Me.lblPRE_LIBELLE.Text = "PRE_LIBELLE"
        Me.lblPRE_LIBELLE.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblPRE_REF
        '
        Me.lblPRE_REF.BackColor = System.Drawing.Color.Transparent
        Me.lblPRE_REF.BorderColor = System.Drawing.Color.Black
        Me.lblPRE_REF.CanGrow = False
        Me.lblPRE_REF.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblPRE_REF.ForeColor = System.Drawing.Color.Black
        Me.lblPRE_REF.Location = New System.Drawing.Point(450, 28)
        Me.lblPRE_REF.Name = "lblPRE_REF"
        Me.lblPRE_REF.Size = New System.Drawing.Size(217, 14)
        Me.lblPRE_REF.StylePriority.UseBackColor = False
        Me.lblPRE_REF.Text = "PRE_REF"
        Me.lblPRE_REF.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblPRE_EXECUTION
        '
        Me.lblPRE_EXECUTION.BackColor = System.Drawing.Color.Transparent
        Me.lblPRE_EXECUTION.BorderColor = System.Drawing.Color.Black
        Me.lblPRE_EXECUTION.CanGrow = False
        Me.lblPRE_EXECUTION.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblPRE_EXECUTION.ForeColor = System.Drawing.Color.Black
        Me.lblPRE_EXECUTION.Location = New System.Drawing.Point(450, 0)
        Me.lblPRE_EXECUTION.Name = "lblPRE_EXECUTION"
        Me.lblPRE_EXECUTION.Size = New System.Drawing.Size(50, 14)
        Me.lblPRE_EXECUTION.StylePriority.UseBackColor = False
        Me.lblPRE_EXECUTION.Text = "PRE_EXECUTION"
        Me.lblPRE_EXECUTION.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblPRE_RS
        '
        Me.lblPRE_RS.BackColor = System.Drawing.Color.Transparent
        Me.lblPRE_RS.BorderColor = System.Drawing.Color.Black
        Me.lblPRE_RS.CanGrow = False
        Me.lblPRE_RS.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblPRE_RS.ForeColor = System.Drawing.Color.Black
        Me.lblPRE_RS.Location = New System.Drawing.Point(192, 0)
        Me.lblPRE_RS.Name = "lblPRE_RS"
        Me.lblPRE_RS.Size = New System.Drawing.Size(258, 14)
        Me.lblPRE_RS.StylePriority.UseBackColor = False
        Me.lblPRE_RS.Text = "PRE_RS"
        Me.lblPRE_RS.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblPRE_MONTANT
        '
        Me.lblPRE_MONTANT.BackColor = System.Drawing.Color.Transparent
        Me.lblPRE_MONTANT.BorderColor = System.Drawing.Color.Black
        Me.lblPRE_MONTANT.CanGrow = False
        Me.lblPRE_MONTANT.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblPRE_MONTANT.ForeColor = System.Drawing.Color.Black
        Me.lblPRE_MONTANT.Location = New System.Drawing.Point(508, 0)
        Me.lblPRE_MONTANT.Name = "lblPRE_MONTANT"
        Me.lblPRE_MONTANT.Size = New System.Drawing.Size(158, 14)
        Me.lblPRE_MONTANT.StylePriority.UseBackColor = False
        Me.lblPRE_MONTANT.Text = "PRE_MONTANT"
        Me.lblPRE_MONTANT.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblDEST_CODE
        '
        Me.lblDEST_CODE.BackColor = System.Drawing.Color.Transparent
        Me.lblDEST_CODE.BorderColor = System.Drawing.Color.Black
        Me.lblDEST_CODE.CanGrow = False
        Me.lblDEST_CODE.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDEST_CODE.ForeColor = System.Drawing.Color.Black
        Me.lblDEST_CODE.Location = New System.Drawing.Point(2, 0)
        Me.lblDEST_CODE.Name = "lblDEST_CODE"
        Me.lblDEST_CODE.Size = New System.Drawing.Size(190, 14)
        Me.lblDEST_CODE.StylePriority.UseBackColor = False
        Me.lblDEST_CODE.Text = "DEST_CODE"
        Me.lblDEST_CODE.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeader1
        '
        Me.GroupHeader1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text16, Me.lblSoc, Me.lblMois, Me.Box2})
        Me.GroupHeader1.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("SOC_NOM", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.GroupHeader1.Height = 83
        Me.GroupHeader1.Level = 4
        Me.GroupHeader1.Name = "GroupHeader1"
        '
        'Text16
        '
        Me.Text16.BackColor = System.Drawing.Color.Transparent
        Me.Text16.BorderColor = System.Drawing.Color.Black
        Me.Text16.CanGrow = False
        Me.Text16.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Text16.ForeColor = System.Drawing.Color.Black
        Me.Text16.Location = New System.Drawing.Point(0, 0)
        Me.Text16.Name = "Text16"
        Me.Text16.Size = New System.Drawing.Size(667, 25)
        Me.Text16.StylePriority.UseBackColor = False
        Me.Text16.StylePriority.UseTextAlignment = False
        Me.Text16.Text = "Liste des prélèvements en génération automatique"
        Me.Text16.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblSoc
        '
        Me.lblSoc.BackColor = System.Drawing.Color.Transparent
        Me.lblSoc.BorderColor = System.Drawing.Color.Black
        Me.lblSoc.CanGrow = False
        Me.lblSoc.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblSoc.ForeColor = System.Drawing.Color.Black
        Me.lblSoc.Location = New System.Drawing.Point(0, 25)
        Me.lblSoc.Name = "lblSoc"
        Me.lblSoc.Size = New System.Drawing.Size(667, 25)
        Me.lblSoc.StylePriority.UseBackColor = False
        Me.lblSoc.StylePriority.UseTextAlignment = False
        Me.lblSoc.Text = "Société : SOC_NOM"
        Me.lblSoc.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblMois
        '
        Me.lblMois.BackColor = System.Drawing.Color.Transparent
        Me.lblMois.BorderColor = System.Drawing.Color.Black
        Me.lblMois.CanGrow = False
        Me.lblMois.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblMois.ForeColor = System.Drawing.Color.Black
        Me.lblMois.Location = New System.Drawing.Point(0, 50)
        Me.lblMois.Name = "lblMois"
        Me.lblMois.Size = New System.Drawing.Size(667, 24)
        Me.lblMois.StylePriority.UseBackColor = False
        Me.lblMois.StylePriority.UseTextAlignment = False
        Me.lblMois.Text = "Pour le mois de strMois"
        Me.lblMois.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'Box2
        '
        Me.Box2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Box2.BorderColor = System.Drawing.Color.Black
        Me.Box2.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.Box2.Location = New System.Drawing.Point(0, 0)
        Me.Box2.Name = "Box2"
        Me.Box2.Size = New System.Drawing.Size(667, 75)
        Me.Box2.StylePriority.UseBackColor = False
        Me.Box2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeader2
        '
        Me.GroupHeader2.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text3, Me.Text17, Me.Text7, Me.Text6, Me.Text4, Me.Text1, Me.Text2, Me.Text8, Me.Text9, Me.Box3})
        Me.GroupHeader2.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("SOC_CODE", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.GroupHeader2.Height = 52
        Me.GroupHeader2.Name = "GroupHeader2"
        Me.GroupHeader2.RepeatEveryPage = True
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
        Me.Text3.Size = New System.Drawing.Size(190, 14)
        Me.Text3.StylePriority.UseBackColor = False
        Me.Text3.Text = "Code destinataire"
        Me.Text3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text17
        '
        Me.Text17.BackColor = System.Drawing.Color.Transparent
        Me.Text17.BorderColor = System.Drawing.Color.Black
        Me.Text17.CanGrow = False
        Me.Text17.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text17.ForeColor = System.Drawing.Color.Black
        Me.Text17.Location = New System.Drawing.Point(450, 0)
        Me.Text17.Name = "Text17"
        Me.Text17.Size = New System.Drawing.Size(50, 14)
        Me.Text17.StylePriority.UseBackColor = False
        Me.Text17.Text = "Exécution"
        Me.Text17.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text7
        '
        Me.Text7.BackColor = System.Drawing.Color.Transparent
        Me.Text7.BorderColor = System.Drawing.Color.Black
        Me.Text7.CanGrow = False
        Me.Text7.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text7.ForeColor = System.Drawing.Color.Black
        Me.Text7.Location = New System.Drawing.Point(506, 0)
        Me.Text7.Name = "Text7"
        Me.Text7.Size = New System.Drawing.Size(158, 14)
        Me.Text7.StylePriority.UseBackColor = False
        Me.Text7.Text = "Montant"
        Me.Text7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'Text6
        '
        Me.Text6.BackColor = System.Drawing.Color.Transparent
        Me.Text6.BorderColor = System.Drawing.Color.Black
        Me.Text6.CanGrow = False
        Me.Text6.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text6.ForeColor = System.Drawing.Color.Black
        Me.Text6.Location = New System.Drawing.Point(192, 0)
        Me.Text6.Name = "Text6"
        Me.Text6.Size = New System.Drawing.Size(258, 14)
        Me.Text6.StylePriority.UseBackColor = False
        Me.Text6.Text = "Raison Sociale"
        Me.Text6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text4
        '
        Me.Text4.BackColor = System.Drawing.Color.Transparent
        Me.Text4.BorderColor = System.Drawing.Color.Black
        Me.Text4.CanGrow = False
        Me.Text4.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text4.ForeColor = System.Drawing.Color.Black
        Me.Text4.Location = New System.Drawing.Point(4, 14)
        Me.Text4.Name = "Text4"
        Me.Text4.Size = New System.Drawing.Size(196, 14)
        Me.Text4.StylePriority.UseBackColor = False
        Me.Text4.Text = "Groupe"
        Me.Text4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text1
        '
        Me.Text1.BackColor = System.Drawing.Color.Transparent
        Me.Text1.BorderColor = System.Drawing.Color.Black
        Me.Text1.CanGrow = False
        Me.Text1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text1.ForeColor = System.Drawing.Color.Black
        Me.Text1.Location = New System.Drawing.Point(192, 14)
        Me.Text1.Name = "Text1"
        Me.Text1.Size = New System.Drawing.Size(258, 14)
        Me.Text1.StylePriority.UseBackColor = False
        Me.Text1.Text = "Compte bancaire"
        Me.Text1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text2
        '
        Me.Text2.BackColor = System.Drawing.Color.Transparent
        Me.Text2.BorderColor = System.Drawing.Color.Black
        Me.Text2.CanGrow = False
        Me.Text2.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text2.ForeColor = System.Drawing.Color.Black
        Me.Text2.Location = New System.Drawing.Point(450, 14)
        Me.Text2.Name = "Text2"
        Me.Text2.Size = New System.Drawing.Size(217, 14)
        Me.Text2.StylePriority.UseBackColor = False
        Me.Text2.Text = "RIB"
        Me.Text2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text8
        '
        Me.Text8.BackColor = System.Drawing.Color.Transparent
        Me.Text8.BorderColor = System.Drawing.Color.Black
        Me.Text8.CanGrow = False
        Me.Text8.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text8.ForeColor = System.Drawing.Color.Black
        Me.Text8.Location = New System.Drawing.Point(192, 28)
        Me.Text8.Name = "Text8"
        Me.Text8.Size = New System.Drawing.Size(258, 14)
        Me.Text8.StylePriority.UseBackColor = False
        Me.Text8.Text = "Libellé"
        Me.Text8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text9
        '
        Me.Text9.BackColor = System.Drawing.Color.Transparent
        Me.Text9.BorderColor = System.Drawing.Color.Black
        Me.Text9.CanGrow = False
        Me.Text9.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text9.ForeColor = System.Drawing.Color.Black
        Me.Text9.Location = New System.Drawing.Point(450, 28)
        Me.Text9.Name = "Text9"
        Me.Text9.Size = New System.Drawing.Size(217, 14)
        Me.Text9.StylePriority.UseBackColor = False
        Me.Text9.Text = "Référence"
        Me.Text9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Box3
        '
        Me.Box3.BackColor = System.Drawing.Color.Transparent
        Me.Box3.BorderColor = System.Drawing.Color.Black
        Me.Box3.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
            Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.Box3.Location = New System.Drawing.Point(0, 0)
        Me.Box3.Name = "Box3"
        Me.Box3.Size = New System.Drawing.Size(667, 43)
        Me.Box3.StylePriority.UseBackColor = False
        Me.Box3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblSelection
        '
        Me.lblSelection.BackColor = System.Drawing.Color.Transparent
        Me.lblSelection.BorderColor = System.Drawing.Color.Black
        Me.lblSelection.CanGrow = False
        Me.lblSelection.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblSelection.ForeColor = System.Drawing.Color.Black
        Me.lblSelection.Location = New System.Drawing.Point(0, 0)
        Me.lblSelection.Name = "lblSelection"
        Me.lblSelection.Size = New System.Drawing.Size(667, 14)
        Me.lblSelection.StylePriority.UseBackColor = False
        Me.lblSelection.Text = "Selection"
        Me.lblSelection.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblSelectionGroupe
        '
        Me.lblSelectionGroupe.BackColor = System.Drawing.Color.Transparent
        Me.lblSelectionGroupe.BorderColor = System.Drawing.Color.Black
        Me.lblSelectionGroupe.CanGrow = False
        Me.lblSelectionGroupe.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblSelectionGroupe.ForeColor = System.Drawing.Color.Black
        Me.lblSelectionGroupe.Location = New System.Drawing.Point(0, 0)
        Me.lblSelectionGroupe.Name = "lblSelectionGroupe"
        Me.lblSelectionGroupe.Size = New System.Drawing.Size(667, 14)
        Me.lblSelectionGroupe.StylePriority.UseBackColor = False
        Me.lblSelectionGroupe.Text = "SelectionGroupe"
        Me.lblSelectionGroupe.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeaderEspace
        '
        Me.GroupHeaderEspace.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("Group2", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.GroupHeaderEspace.Height = 8
        Me.GroupHeaderEspace.Level = 1
        Me.GroupHeaderEspace.Name = "GroupHeaderEspace"
        '
        'GroupHeaderSelectionGroupe
        '
        Me.GroupHeaderSelectionGroupe.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblSelectionGroupe})
        Me.GroupHeaderSelectionGroupe.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("Group3", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.GroupHeaderSelectionGroupe.Height = 14
        Me.GroupHeaderSelectionGroupe.Level = 2
        Me.GroupHeaderSelectionGroupe.Name = "GroupHeaderSelectionGroupe"
        '
        'GroupHeaderSelection
        '
        Me.GroupHeaderSelection.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblSelection})
        Me.GroupHeaderSelection.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("Group4", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.GroupHeaderSelection.Height = 14
        Me.GroupHeaderSelection.Level = 3
        Me.GroupHeaderSelection.Name = "GroupHeaderSelection"
        '
        'GroupFooterTotal
        '
        Me.GroupFooterTotal.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblNbTotalPrel, Me.lblMontantTotal})
        Me.GroupFooterTotal.Height = 36
        Me.GroupFooterTotal.Level = 2
        Me.GroupFooterTotal.Name = "GroupFooterTotal"
        '
        'lblNbTotalPrel
        '
        Me.lblNbTotalPrel.BackColor = System.Drawing.Color.Transparent
        Me.lblNbTotalPrel.BorderColor = System.Drawing.Color.Black
        Me.lblNbTotalPrel.CanGrow = False
        Me.lblNbTotalPrel.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblNbTotalPrel.ForeColor = System.Drawing.Color.Black
        Me.lblNbTotalPrel.Location = New System.Drawing.Point(0, 8)
        Me.lblNbTotalPrel.Name = "lblNbTotalPrel"
        Me.lblNbTotalPrel.Size = New System.Drawing.Size(667, 14)
        Me.lblNbTotalPrel.StylePriority.UseBackColor = False
        Me.lblNbTotalPrel.Text = "Nombre total de prélèvements :"
        Me.lblNbTotalPrel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblMontantTotal
        '
        Me.lblMontantTotal.BackColor = System.Drawing.Color.Transparent
        Me.lblMontantTotal.BorderColor = System.Drawing.Color.Black
        Me.lblMontantTotal.CanGrow = False
        Me.lblMontantTotal.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblMontantTotal.ForeColor = System.Drawing.Color.Black
        Me.lblMontantTotal.Location = New System.Drawing.Point(0, 22)
        Me.lblMontantTotal.Name = "lblMontantTotal"
        Me.lblMontantTotal.Size = New System.Drawing.Size(667, 14)
        Me.lblMontantTotal.StylePriority.UseBackColor = False
        Me.lblMontantTotal.Text = "Montant total :"
        Me.lblMontantTotal.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrPageInfo1, Me.lblDate})
        Me.PageHeader.Height = 25
        Me.PageHeader.Name = "PageHeader"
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
        Me.XrCrossBandBox1.StartBand = Me.GroupHeader2
        Me.XrCrossBandBox1.StartPoint = New System.Drawing.Point(0, 50)
        Me.XrCrossBandBox1.Width = 667
        '
        'XR_PREL_GenerationAuto
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.GroupHeader1, Me.GroupHeader2, Me.GroupHeaderEspace, Me.GroupHeaderSelectionGroupe, Me.GroupHeaderSelection, Me.GroupFooterTotal, Me.PageHeader, Me.PageFooter, Me.GroupFooter})
        Me.CrossBandControls.AddRange(New DevExpress.XtraReports.UI.XRCrossBandControl() {Me.XrCrossBandBox1})
        Me.Margins = New System.Drawing.Printing.Margins(80, 80, 80, 40)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Version = "9.2"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents lblPRE_REPERE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblPRE_AGENCE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblPRE_CB_PRE_CG_PRE_COMPTE_PRE_CLERIB As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblPRE_LIBELLE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblPRE_REF As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblPRE_EXECUTION As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblPRE_RS As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblPRE_MONTANT As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDEST_CODE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeader1 As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents Box2 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents Text16 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSoc As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblMois As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeader2 As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents lblSelection As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSelectionGroupe As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Box3 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents Text3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text17 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text8 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text9 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeaderEspace As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderSelectionGroupe As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderSelection As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupFooterTotal As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents lblNbTotalPrel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblMontantTotal As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents lblDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupFooter As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents XrCrossBandBox1 As DevExpress.XtraReports.UI.XRCrossBandBox
End Class
