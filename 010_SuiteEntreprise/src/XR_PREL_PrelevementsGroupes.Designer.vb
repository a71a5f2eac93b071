<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XR_PREL_PrelevementsGroupes
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Not (components Is Nothing) Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents lblDEST_CODE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblPRE_RS As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblPRE_AGENCE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblRIB As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblPRE_LIBELLE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblPRE_REF As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblPRE_MONTANT As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeader As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents Text16 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSocNom As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblGroup As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Box2 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents lblSelection As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Box3 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents Text3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text8 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text9 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNbPrel As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblMontantTotal As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents lblDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeaderSelection As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderTitre As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents DetailReport As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Detail1 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents GroupHeader1 As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupFooter As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents GroupFooter2 As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents Text26 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrCrossBandBox1 As DevExpress.XtraReports.UI.XRCrossBandBox
    'REMARQUE : la procédure suivante est requise par le Concepteur de rapport
    'Elle peut être modifiée à l'aide du Concepteur de rapport.
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.lblDEST_CODE = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblPRE_RS = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblPRE_AGENCE = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblRIB = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblPRE_LIBELLE = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblPRE_REF = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblPRE_MONTANT = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupHeader = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.Text3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text7 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text6 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text8 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text9 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Box3 = New DevExpress.XtraReports.UI.XRControl()
        Me.lblSocNom = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblGroup = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblSelection = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text16 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Box2 = New DevExpress.XtraReports.UI.XRControl()
        Me.lblNbPrel = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblMontantTotal = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.Text26 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupHeaderSelection = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.GroupHeaderTitre = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.DetailReport = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.Detail1 = New DevExpress.XtraReports.UI.DetailBand()
        Me.GroupHeader1 = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.GroupFooter = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.GroupFooter2 = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.XrCrossBandBox1 = New DevExpress.XtraReports.UI.XRCrossBandBox()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.BackColor = System.Drawing.Color.Transparent
        Me.Detail.Height = 0
        Me.Detail.Name = "Detail"
        Me.Detail.StylePriority.UseBackColor = False
        '
        'lblDEST_CODE
        '
        Me.lblDEST_CODE.BackColor = System.Drawing.Color.Transparent
        Me.lblDEST_CODE.BorderColor = System.Drawing.Color.Black
        Me.lblDEST_CODE.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDEST_CODE.ForeColor = System.Drawing.Color.Black
        Me.lblDEST_CODE.Location = New System.Drawing.Point(2, 0)
        Me.lblDEST_CODE.Name = "lblDEST_CODE"
        Me.lblDEST_CODE.Size = New System.Drawing.Size(131, 14)
        Me.lblDEST_CODE.StylePriority.UseBackColor = False
        Me.lblDEST_CODE.StylePriority.UseTextAlignment = False
        Me.lblDEST_CODE.Text = "DEST_CODE"
        Me.lblDEST_CODE.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblPRE_RS
        '
        Me.lblPRE_RS.BackColor = System.Drawing.Color.Transparent
        Me.lblPRE_RS.BorderColor = System.Drawing.Color.Black
        Me.lblPRE_RS.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblPRE_RS.ForeColor = System.Drawing.Color.Black
        Me.lblPRE_RS.Location = New System.Drawing.Point(133, 0)
        Me.lblPRE_RS.Name = "lblPRE_RS"
        Me.lblPRE_RS.Size = New System.Drawing.Size(150, 14)
        Me.lblPRE_RS.StylePriority.UseBackColor = False
        Me.lblPRE_RS.StylePriority.UseTextAlignment = False
        Me.lblPRE_RS.Text = "PRE_RS"
        Me.lblPRE_RS.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblPRE_AGENCE
        '
        Me.lblPRE_AGENCE.BackColor = System.Drawing.Color.Transparent
        Me.lblPRE_AGENCE.BorderColor = System.Drawing.Color.Black
        Me.lblPRE_AGENCE.CanGrow = False
        Me.lblPRE_AGENCE.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblPRE_AGENCE.ForeColor = System.Drawing.Color.Black
        Me.lblPRE_AGENCE.Location = New System.Drawing.Point(283, 0)
        Me.lblPRE_AGENCE.Name = "lblPRE_AGENCE"
        Me.lblPRE_AGENCE.Size = New System.Drawing.Size(117, 14)
        Me.lblPRE_AGENCE.StylePriority.UseBackColor = False
        Me.lblPRE_AGENCE.StylePriority.UseTextAlignment = False
        Me.lblPRE_AGENCE.Text = "PRE_AGENCE"
        Me.lblPRE_AGENCE.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblRIB
        '
        Me.lblRIB.BackColor = System.Drawing.Color.Transparent
        Me.lblRIB.BorderColor = System.Drawing.Color.Black
        Me.lblRIB.CanGrow = False
        Me.lblRIB.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblRIB.ForeColor = System.Drawing.Color.Black
        Me.lblRIB.Location = New System.Drawing.Point(400, 0)
        Me.lblRIB.Name = "lblRIB"
        Me.lblRIB.Size = New System.Drawing.Size(158, 14)
        Me.lblRIB.StylePriority.UseBackColor = False
        Me.lblRIB.StylePriority.UseTextAlignment = False
        Me.lblRIB.Text = "Untranslated"
        Me.lblRIB.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblPRE_LIBELLE
        '
        Me.lblPRE_LIBELLE.BackColor = System.Drawing.Color.Transparent
        Me.lblPRE_LIBELLE.BorderColor = System.Drawing.Color.Black
        Me.lblPRE_LIBELLE.CanGrow = False
        Me.lblPRE_LIBELLE.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblPRE_LIBELLE.ForeColor = System.Drawing.Color.Black
        Me.lblPRE_LIBELLE.Location = New System.Drawing.Point(133, 14)
        Me.lblPRE_LIBELLE.Name = "lblPRE_LIBELLE"
        Me.lblPRE_LIBELLE.Size = New System.Drawing.Size(267, 14)
        Me.lblPRE_LIBELLE.StylePriority.UseBackColor = False
        Me.lblPRE_LIBELLE.StylePriority.UseTextAlignment = False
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
        Me.lblPRE_REF.Location = New System.Drawing.Point(400, 14)
        Me.lblPRE_REF.Name = "lblPRE_REF"
        Me.lblPRE_REF.Size = New System.Drawing.Size(267, 14)
        Me.lblPRE_REF.StylePriority.UseBackColor = False
        Me.lblPRE_REF.StylePriority.UseTextAlignment = False
        Me.lblPRE_REF.Text = "PRE_REF"
        Me.lblPRE_REF.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblPRE_MONTANT
        '
        Me.lblPRE_MONTANT.BackColor = System.Drawing.Color.Transparent
        Me.lblPRE_MONTANT.BorderColor = System.Drawing.Color.Black
        Me.lblPRE_MONTANT.CanGrow = False
        Me.lblPRE_MONTANT.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblPRE_MONTANT.ForeColor = System.Drawing.Color.Black
        Me.lblPRE_MONTANT.Location = New System.Drawing.Point(556, 0)
        Me.lblPRE_MONTANT.Name = "lblPRE_MONTANT"
        Me.lblPRE_MONTANT.Size = New System.Drawing.Size(108, 14)
        Me.lblPRE_MONTANT.StylePriority.UseBackColor = False
        Me.lblPRE_MONTANT.StylePriority.UseTextAlignment = False
        Me.lblPRE_MONTANT.Text = "PRE_MONTANT"
        Me.lblPRE_MONTANT.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'GroupHeader
        '
        Me.GroupHeader.BackColor = System.Drawing.Color.Transparent
        Me.GroupHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text3, Me.Text7, Me.Text6, Me.Text1, Me.Text2, Me.Text8, Me.Text9, Me.Box3})
        Me.GroupHeader.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("SOC_CODE", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.GroupHeader.Height = 36
        Me.GroupHeader.Name = "GroupHeader"
        Me.GroupHeader.RepeatEveryPage = True
        Me.GroupHeader.StylePriority.UseBackColor = False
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
        Me.Text3.Size = New System.Drawing.Size(131, 14)
        Me.Text3.StylePriority.UseBackColor = False
        Me.Text3.StylePriority.UseTextAlignment = False
        Me.Text3.Text = "Code destinataire"
        Me.Text3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text7
        '
        Me.Text7.BackColor = System.Drawing.Color.Transparent
        Me.Text7.BorderColor = System.Drawing.Color.Black
        Me.Text7.CanGrow = False
        Me.Text7.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text7.ForeColor = System.Drawing.Color.Black
        Me.Text7.Location = New System.Drawing.Point(556, 0)
        Me.Text7.Name = "Text7"
        Me.Text7.Size = New System.Drawing.Size(108, 14)
        Me.Text7.StylePriority.UseBackColor = False
        Me.Text7.StylePriority.UseTextAlignment = False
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
        Me.Text6.Location = New System.Drawing.Point(133, 0)
        Me.Text6.Name = "Text6"
        Me.Text6.Size = New System.Drawing.Size(142, 14)
        Me.Text6.StylePriority.UseBackColor = False
        Me.Text6.StylePriority.UseTextAlignment = False
        Me.Text6.Text = "Raison Sociale"
        Me.Text6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text1
        '
        Me.Text1.BackColor = System.Drawing.Color.Transparent
        Me.Text1.BorderColor = System.Drawing.Color.Black
        Me.Text1.CanGrow = False
        Me.Text1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text1.ForeColor = System.Drawing.Color.Black
        Me.Text1.Location = New System.Drawing.Point(275, 0)
        Me.Text1.Name = "Text1"
        Me.Text1.Size = New System.Drawing.Size(125, 14)
        Me.Text1.StylePriority.UseBackColor = False
        Me.Text1.StylePriority.UseTextAlignment = False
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
        Me.Text2.Location = New System.Drawing.Point(400, 0)
        Me.Text2.Name = "Text2"
        Me.Text2.Size = New System.Drawing.Size(158, 14)
        Me.Text2.StylePriority.UseBackColor = False
        Me.Text2.StylePriority.UseTextAlignment = False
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
        Me.Text8.Location = New System.Drawing.Point(133, 14)
        Me.Text8.Name = "Text8"
        Me.Text8.Size = New System.Drawing.Size(267, 14)
        Me.Text8.StylePriority.UseBackColor = False
        Me.Text8.StylePriority.UseTextAlignment = False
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
        Me.Text9.Location = New System.Drawing.Point(400, 14)
        Me.Text9.Name = "Text9"
        Me.Text9.Size = New System.Drawing.Size(267, 14)
        Me.Text9.StylePriority.UseBackColor = False
        Me.Text9.StylePriority.UseTextAlignment = False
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
        Me.Box3.Size = New System.Drawing.Size(667, 28)
        Me.Box3.StylePriority.UseBackColor = False
        Me.Box3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblSocNom
        '
        Me.lblSocNom.BackColor = System.Drawing.Color.Transparent
        Me.lblSocNom.BorderColor = System.Drawing.Color.Black
        Me.lblSocNom.CanGrow = False
        Me.lblSocNom.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblSocNom.ForeColor = System.Drawing.Color.Black
        Me.lblSocNom.Location = New System.Drawing.Point(0, 25)
        Me.lblSocNom.Name = "lblSocNom"
        Me.lblSocNom.Size = New System.Drawing.Size(667, 25)
        Me.lblSocNom.StylePriority.UseBackColor = False
        Me.lblSocNom.StylePriority.UseTextAlignment = False
        Me.lblSocNom.Text = "Société : strSoc_Nom"
        Me.lblSocNom.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblGroup
        '
        Me.lblGroup.BackColor = System.Drawing.Color.Transparent
        Me.lblGroup.BorderColor = System.Drawing.Color.Black
        Me.lblGroup.CanGrow = False
        Me.lblGroup.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblGroup.ForeColor = System.Drawing.Color.Black
        Me.lblGroup.Location = New System.Drawing.Point(0, 50)
        Me.lblGroup.Name = "lblGroup"
        Me.lblGroup.Size = New System.Drawing.Size(667, 25)
        Me.lblGroup.StylePriority.UseBackColor = False
        Me.lblGroup.StylePriority.UseTextAlignment = False
        Me.lblGroup.Text = "Groupe : str_Groupe"
        Me.lblGroup.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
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
        Me.lblSelection.Size = New System.Drawing.Size(667, 13)
        Me.lblSelection.StylePriority.UseBackColor = False
        Me.lblSelection.Text = "Selection"
        Me.lblSelection.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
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
        Me.Text16.Text = "Liste des prélèvements groupés"
        Me.Text16.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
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
        'lblNbPrel
        '
        Me.lblNbPrel.BackColor = System.Drawing.Color.Transparent
        Me.lblNbPrel.BorderColor = System.Drawing.Color.Black
        Me.lblNbPrel.CanGrow = False
        Me.lblNbPrel.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblNbPrel.ForeColor = System.Drawing.Color.Black
        Me.lblNbPrel.Location = New System.Drawing.Point(0, 11)
        Me.lblNbPrel.Name = "lblNbPrel"
        Me.lblNbPrel.Size = New System.Drawing.Size(667, 14)
        Me.lblNbPrel.StylePriority.UseBackColor = False
        Me.lblNbPrel.Text = "Nombre total de prélèvements :"
        Me.lblNbPrel.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblMontantTotal
        '
        Me.lblMontantTotal.BackColor = System.Drawing.Color.Transparent
        Me.lblMontantTotal.BorderColor = System.Drawing.Color.Black
        Me.lblMontantTotal.CanGrow = False
        Me.lblMontantTotal.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblMontantTotal.ForeColor = System.Drawing.Color.Black
        Me.lblMontantTotal.Location = New System.Drawing.Point(0, 25)
        Me.lblMontantTotal.Name = "lblMontantTotal"
        Me.lblMontantTotal.Size = New System.Drawing.Size(667, 14)
        Me.lblMontantTotal.StylePriority.UseBackColor = False
        Me.lblMontantTotal.Text = "Montant total :"
        Me.lblMontantTotal.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'PageHeader
        '
        Me.PageHeader.BackColor = System.Drawing.Color.Transparent
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrPageInfo1, Me.lblDate})
        Me.PageHeader.Height = 25
        Me.PageHeader.Name = "PageHeader"
        Me.PageHeader.StylePriority.UseBackColor = False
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
        Me.PageFooter.BackColor = System.Drawing.Color.Transparent
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text26})
        Me.PageFooter.Height = 32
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
        Me.Text26.Location = New System.Drawing.Point(0, 17)
        Me.Text26.Name = "Text26"
        Me.Text26.Size = New System.Drawing.Size(666, 15)
        Me.Text26.StylePriority.UseBackColor = False
        Me.Text26.Text = "TURBO Suite Entreprise v2"
        Me.Text26.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'GroupHeaderSelection
        '
        Me.GroupHeaderSelection.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblSelection})
        Me.GroupHeaderSelection.Height = 21
        Me.GroupHeaderSelection.Level = 1
        Me.GroupHeaderSelection.Name = "GroupHeaderSelection"
        '
        'GroupHeaderTitre
        '
        Me.GroupHeaderTitre.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text16, Me.lblGroup, Me.lblSocNom, Me.Box2})
        Me.GroupHeaderTitre.Height = 83
        Me.GroupHeaderTitre.Level = 2
        Me.GroupHeaderTitre.Name = "GroupHeaderTitre"
        Me.GroupHeaderTitre.RepeatEveryPage = True
        '
        'DetailReport
        '
        Me.DetailReport.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail1, Me.GroupHeader1, Me.GroupFooter, Me.GroupFooter2})
        Me.DetailReport.Level = 0
        Me.DetailReport.Name = "DetailReport"
        '
        'Detail1
        '
        Me.Detail1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblDEST_CODE, Me.lblPRE_MONTANT, Me.lblPRE_REF, Me.lblPRE_LIBELLE, Me.lblRIB, Me.lblPRE_AGENCE, Me.lblPRE_RS})
        Me.Detail1.Height = 28
        Me.Detail1.Name = "Detail1"
        '
        'GroupHeader1
        '
        Me.GroupHeader1.Height = 2
        Me.GroupHeader1.Name = "GroupHeader1"
        Me.GroupHeader1.RepeatEveryPage = True
        '
        'GroupFooter
        '
        Me.GroupFooter.Height = 2
        Me.GroupFooter.Name = "GroupFooter"
        Me.GroupFooter.RepeatEveryPage = True
        '
        'GroupFooter2
        '
        Me.GroupFooter2.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblNbPrel, Me.lblMontantTotal})
        Me.GroupFooter2.Height = 39
        Me.GroupFooter2.Level = 1
        Me.GroupFooter2.Name = "GroupFooter2"
        '
        'XrCrossBandBox1
        '
        Me.XrCrossBandBox1.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox1.BorderWidth = 1
        Me.XrCrossBandBox1.EndBand = Me.GroupFooter
        Me.XrCrossBandBox1.EndPoint = New System.Drawing.Point(0, 2)
        Me.XrCrossBandBox1.Name = "XrCrossBandBox1"
        Me.XrCrossBandBox1.StartBand = Me.GroupHeader1
        Me.XrCrossBandBox1.StartPoint = New System.Drawing.Point(0, 0)
        Me.XrCrossBandBox1.Width = 667
        '
        'XR_PREL_PrelevementsGroupes
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.GroupHeader, Me.PageHeader, Me.PageFooter, Me.GroupHeaderSelection, Me.GroupHeaderTitre, Me.DetailReport})
        Me.CrossBandControls.AddRange(New DevExpress.XtraReports.UI.XRCrossBandControl() {Me.XrCrossBandBox1})
        Me.Margins = New System.Drawing.Printing.Margins(80, 80, 80, 40)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Version = "9.2"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
End Class
