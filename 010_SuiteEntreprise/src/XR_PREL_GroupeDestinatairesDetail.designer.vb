<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XR_PREL_GroupeDestinatairesDetail
   Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Not components Is Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur de Rapport 
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur de Rapport 
    'Elle peut être modifiée à l'aide du Concepteur de Rapport.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand
        Me.GroupHeader1 = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.Text2 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text3 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text5 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDEST_AD1_DEST_AD2_DEST_CP_DEST_VILLE = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDEST_CODE = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDEST_RS = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDEST_TEL = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupFooter = New DevExpress.XtraReports.UI.GroupFooterBand
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand
        Me.Box2 = New DevExpress.XtraReports.UI.XRControl
        Me.lblTitre = New DevExpress.XtraReports.UI.XRLabel
        Me.lblGroupe = New DevExpress.XtraReports.UI.XRLabel
        Me.Text16 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text13 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDEST_MONTANT = New DevExpress.XtraReports.UI.XRLabel
        Me.Text12 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text14 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDOD_AGENCE = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDOD_RIB = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDEST_LIBELLE = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDEST_REF = New DevExpress.XtraReports.UI.XRLabel
        Me.Text9 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text10 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDEST_PERIODICITE = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDEST_PREMIER_AVP = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDEST_NB_AVP_DEST_FIN_AVP = New DevExpress.XtraReports.UI.XRLabel
        Me.Text19 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblNbRestant = New DevExpress.XtraReports.UI.XRLabel
        Me.Text20 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text21 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDEST_TOP_DATE = New DevExpress.XtraReports.UI.XRLabel
        Me.Text22 = New DevExpress.XtraReports.UI.XRLabel
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrControl1 = New DevExpress.XtraReports.UI.XRControl
        Me.Text31 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel2 = New DevExpress.XtraReports.UI.XRLabel
        Me.Box1 = New DevExpress.XtraReports.UI.XRControl
        Me.Text4 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrControl2 = New DevExpress.XtraReports.UI.XRControl
        Me.DetailReport = New DevExpress.XtraReports.UI.DetailReportBand
        Me.Detail1 = New DevExpress.XtraReports.UI.DetailBand
        Me.XrControl3 = New DevExpress.XtraReports.UI.XRControl
        Me.XrControl4 = New DevExpress.XtraReports.UI.XRControl
        Me.lblSoc = New DevExpress.XtraReports.UI.XRLabel
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.BackColor = System.Drawing.Color.Transparent
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text16, Me.Text13, Me.Text1, Me.lblDEST_MONTANT, Me.Text12, Me.Text14, Me.lblDOD_AGENCE, Me.lblDOD_RIB, Me.lblDEST_LIBELLE, Me.lblDEST_REF, Me.XrControl2})
        Me.Detail.Name = "Detail"
        Me.Detail.StylePriority.UseBackColor = False
        '
        'GroupHeader1
        '
        Me.GroupHeader1.BackColor = System.Drawing.Color.Transparent
        Me.GroupHeader1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel2, Me.Text31, Me.Text2, Me.Text3, Me.Text5, Me.lblDEST_AD1_DEST_AD2_DEST_CP_DEST_VILLE, Me.lblDEST_CODE, Me.lblDEST_RS, Me.lblDEST_TEL, Me.XrControl1, Me.Text4, Me.Box1})
        Me.GroupHeader1.GroupFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField("DEST_CODE", DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        Me.GroupHeader1.Height = 166
        Me.GroupHeader1.Name = "GroupHeader1"
        Me.GroupHeader1.StylePriority.UseBackColor = False
        '
        'Text2
        '
        Me.Text2.BackColor = System.Drawing.Color.Transparent
        Me.Text2.BorderColor = System.Drawing.Color.Black
        Me.Text2.CanGrow = False
        Me.Text2.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text2.ForeColor = System.Drawing.Color.Black
        Me.Text2.Location = New System.Drawing.Point(17, 25)
        Me.Text2.Name = "Text2"
        Me.Text2.Size = New System.Drawing.Size(117, 17)
        Me.Text2.StylePriority.UseBackColor = False
        Me.Text2.Text = "Code destinataire : "
        Me.Text2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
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
        Me.Text3.Size = New System.Drawing.Size(117, 17)
        Me.Text3.StylePriority.UseBackColor = False
        Me.Text3.Text = "Raison sociale : "
        Me.Text3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text5
        '
        Me.Text5.BackColor = System.Drawing.Color.Transparent
        Me.Text5.BorderColor = System.Drawing.Color.Black
        Me.Text5.CanGrow = False
        Me.Text5.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text5.ForeColor = System.Drawing.Color.Black
        Me.Text5.Location = New System.Drawing.Point(17, 108)
        Me.Text5.Name = "Text5"
        Me.Text5.Size = New System.Drawing.Size(117, 17)
        Me.Text5.StylePriority.UseBackColor = False
        Me.Text5.Text = "Téléphone : "
        Me.Text5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDEST_AD1_DEST_AD2_DEST_CP_DEST_VILLE
        '
        Me.lblDEST_AD1_DEST_AD2_DEST_CP_DEST_VILLE.BackColor = System.Drawing.Color.Transparent
        Me.lblDEST_AD1_DEST_AD2_DEST_CP_DEST_VILLE.BorderColor = System.Drawing.Color.Black
        Me.lblDEST_AD1_DEST_AD2_DEST_CP_DEST_VILLE.CanGrow = False
        Me.lblDEST_AD1_DEST_AD2_DEST_CP_DEST_VILLE.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblDEST_AD1_DEST_AD2_DEST_CP_DEST_VILLE.ForeColor = System.Drawing.Color.Black
        Me.lblDEST_AD1_DEST_AD2_DEST_CP_DEST_VILLE.Location = New System.Drawing.Point(133, 58)
        Me.lblDEST_AD1_DEST_AD2_DEST_CP_DEST_VILLE.Multiline = True
        Me.lblDEST_AD1_DEST_AD2_DEST_CP_DEST_VILLE.Name = "lblDEST_AD1_DEST_AD2_DEST_CP_DEST_VILLE"
        Me.lblDEST_AD1_DEST_AD2_DEST_CP_DEST_VILLE.Size = New System.Drawing.Size(533, 50)
        Me.lblDEST_AD1_DEST_AD2_DEST_CP_DEST_VILLE.StylePriority.UseBackColor = False
        Me.lblDEST_AD1_DEST_AD2_DEST_CP_DEST_VILLE.Text = "DEST_AD1_DEST_AD2_DEST_CP_DEST_VILLE"
        Me.lblDEST_AD1_DEST_AD2_DEST_CP_DEST_VILLE.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDEST_CODE
        '
        Me.lblDEST_CODE.BackColor = System.Drawing.Color.Transparent
        Me.lblDEST_CODE.BorderColor = System.Drawing.Color.Black
        Me.lblDEST_CODE.CanGrow = False
        Me.lblDEST_CODE.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblDEST_CODE.ForeColor = System.Drawing.Color.Black
        Me.lblDEST_CODE.Location = New System.Drawing.Point(133, 25)
        Me.lblDEST_CODE.Name = "lblDEST_CODE"
        Me.lblDEST_CODE.Size = New System.Drawing.Size(533, 17)
        Me.lblDEST_CODE.StylePriority.UseBackColor = False
        Me.lblDEST_CODE.Text = "DEST_CODE"
        Me.lblDEST_CODE.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDEST_RS
        '
        Me.lblDEST_RS.BackColor = System.Drawing.Color.Transparent
        Me.lblDEST_RS.BorderColor = System.Drawing.Color.Black
        Me.lblDEST_RS.CanGrow = False
        Me.lblDEST_RS.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblDEST_RS.ForeColor = System.Drawing.Color.Black
        Me.lblDEST_RS.Location = New System.Drawing.Point(133, 42)
        Me.lblDEST_RS.Name = "lblDEST_RS"
        Me.lblDEST_RS.Size = New System.Drawing.Size(533, 17)
        Me.lblDEST_RS.StylePriority.UseBackColor = False
        Me.lblDEST_RS.Text = "DEST_RS"
        Me.lblDEST_RS.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDEST_TEL
        '
        Me.lblDEST_TEL.BackColor = System.Drawing.Color.Transparent
        Me.lblDEST_TEL.BorderColor = System.Drawing.Color.Black
        Me.lblDEST_TEL.CanGrow = False
        Me.lblDEST_TEL.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblDEST_TEL.ForeColor = System.Drawing.Color.Black
        Me.lblDEST_TEL.Location = New System.Drawing.Point(133, 108)
        Me.lblDEST_TEL.Name = "lblDEST_TEL"
        Me.lblDEST_TEL.Size = New System.Drawing.Size(533, 17)
        Me.lblDEST_TEL.StylePriority.UseBackColor = False
        Me.lblDEST_TEL.Text = "DEST_TEL"
        Me.lblDEST_TEL.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupFooter
        '
        Me.GroupFooter.BackColor = System.Drawing.Color.Transparent
        Me.GroupFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrControl3})
        Me.GroupFooter.Height = 8
        Me.GroupFooter.Level = 1
        Me.GroupFooter.Name = "GroupFooter"
        Me.GroupFooter.RepeatEveryPage = True
        Me.GroupFooter.StylePriority.UseBackColor = False
        '
        'PageHeader
        '
        Me.PageHeader.BackColor = System.Drawing.Color.Transparent
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTitre, Me.lblSoc, Me.lblGroupe, Me.lblDate, Me.XrPageInfo1, Me.Box2})
        Me.PageHeader.Height = 108
        Me.PageHeader.Name = "PageHeader"
        Me.PageHeader.StylePriority.UseBackColor = False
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
        Me.lblTitre.Text = "Détail du destinataire : DEST_RS"
        Me.lblTitre.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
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
        Me.lblGroupe.Text = "Groupe : str_Groupe"
        Me.lblGroupe.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'Text16
        '
        Me.Text16.BackColor = System.Drawing.Color.Transparent
        Me.Text16.BorderColor = System.Drawing.Color.Black
        Me.Text16.CanGrow = False
        Me.Text16.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text16.ForeColor = System.Drawing.Color.Black
        Me.Text16.Location = New System.Drawing.Point(23, 7)
        Me.Text16.Name = "Text16"
        Me.Text16.Size = New System.Drawing.Size(110, 18)
        Me.Text16.StylePriority.UseBackColor = False
        Me.Text16.Text = "Libellé compte : "
        Me.Text16.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text13
        '
        Me.Text13.BackColor = System.Drawing.Color.Transparent
        Me.Text13.BorderColor = System.Drawing.Color.Black
        Me.Text13.CanGrow = False
        Me.Text13.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text13.ForeColor = System.Drawing.Color.Black
        Me.Text13.Location = New System.Drawing.Point(25, 25)
        Me.Text13.Name = "Text13"
        Me.Text13.Size = New System.Drawing.Size(108, 19)
        Me.Text13.StylePriority.UseBackColor = False
        Me.Text13.Text = "RIB :"
        Me.Text13.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text1
        '
        Me.Text1.BackColor = System.Drawing.Color.Transparent
        Me.Text1.BorderColor = System.Drawing.Color.Black
        Me.Text1.CanGrow = False
        Me.Text1.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text1.ForeColor = System.Drawing.Color.Black
        Me.Text1.Location = New System.Drawing.Point(25, 42)
        Me.Text1.Name = "Text1"
        Me.Text1.Size = New System.Drawing.Size(108, 19)
        Me.Text1.StylePriority.UseBackColor = False
        Me.Text1.Text = "Montant : "
        Me.Text1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDEST_MONTANT
        '
        Me.lblDEST_MONTANT.BackColor = System.Drawing.Color.Transparent
        Me.lblDEST_MONTANT.BorderColor = System.Drawing.Color.Black
        Me.lblDEST_MONTANT.CanGrow = False
        Me.lblDEST_MONTANT.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblDEST_MONTANT.ForeColor = System.Drawing.Color.Black
        Me.lblDEST_MONTANT.Location = New System.Drawing.Point(133, 42)
        Me.lblDEST_MONTANT.Name = "lblDEST_MONTANT"
        Me.lblDEST_MONTANT.Size = New System.Drawing.Size(533, 17)
        Me.lblDEST_MONTANT.StylePriority.UseBackColor = False
        Me.lblDEST_MONTANT.Text = "DEST_MONTANT EUR"
        Me.lblDEST_MONTANT.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text12
        '
        Me.Text12.BackColor = System.Drawing.Color.Transparent
        Me.Text12.BorderColor = System.Drawing.Color.Black
        Me.Text12.CanGrow = False
        Me.Text12.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text12.ForeColor = System.Drawing.Color.Black
        Me.Text12.Location = New System.Drawing.Point(25, 58)
        Me.Text12.Name = "Text12"
        Me.Text12.Size = New System.Drawing.Size(108, 19)
        Me.Text12.StylePriority.UseBackColor = False
        Me.Text12.Text = "Libellé : "
        Me.Text12.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text14
        '
        Me.Text14.BackColor = System.Drawing.Color.Transparent
        Me.Text14.BorderColor = System.Drawing.Color.Black
        Me.Text14.CanGrow = False
        Me.Text14.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text14.ForeColor = System.Drawing.Color.Black
        Me.Text14.Location = New System.Drawing.Point(25, 75)
        Me.Text14.Name = "Text14"
        Me.Text14.Size = New System.Drawing.Size(108, 19)
        Me.Text14.StylePriority.UseBackColor = False
        Me.Text14.Text = "Référence : "
        Me.Text14.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDOD_AGENCE
        '
        Me.lblDOD_AGENCE.BackColor = System.Drawing.Color.Transparent
        Me.lblDOD_AGENCE.BorderColor = System.Drawing.Color.Black
        Me.lblDOD_AGENCE.CanGrow = False
        Me.lblDOD_AGENCE.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblDOD_AGENCE.ForeColor = System.Drawing.Color.Black
        Me.lblDOD_AGENCE.Location = New System.Drawing.Point(133, 8)
        Me.lblDOD_AGENCE.Name = "lblDOD_AGENCE"
        Me.lblDOD_AGENCE.Size = New System.Drawing.Size(533, 17)
        Me.lblDOD_AGENCE.StylePriority.UseBackColor = False
        Me.lblDOD_AGENCE.Text = "DOD_AGENCE"
        Me.lblDOD_AGENCE.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDOD_RIB
        '
        Me.lblDOD_RIB.BackColor = System.Drawing.Color.Transparent
        Me.lblDOD_RIB.BorderColor = System.Drawing.Color.Black
        Me.lblDOD_RIB.CanGrow = False
        Me.lblDOD_RIB.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblDOD_RIB.ForeColor = System.Drawing.Color.Black
        Me.lblDOD_RIB.Location = New System.Drawing.Point(133, 25)
        Me.lblDOD_RIB.Name = "lblDOD_RIB"
        Me.lblDOD_RIB.Size = New System.Drawing.Size(533, 17)
        Me.lblDOD_RIB.StylePriority.UseBackColor = False
        Me.lblDOD_RIB.Text = "DOD_RIB"
        Me.lblDOD_RIB.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDEST_LIBELLE
        '
        Me.lblDEST_LIBELLE.BackColor = System.Drawing.Color.Transparent
        Me.lblDEST_LIBELLE.BorderColor = System.Drawing.Color.Black
        Me.lblDEST_LIBELLE.CanGrow = False
        Me.lblDEST_LIBELLE.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblDEST_LIBELLE.ForeColor = System.Drawing.Color.Black
        Me.lblDEST_LIBELLE.Location = New System.Drawing.Point(133, 58)
        Me.lblDEST_LIBELLE.Name = "lblDEST_LIBELLE"
        Me.lblDEST_LIBELLE.Size = New System.Drawing.Size(533, 17)
        Me.lblDEST_LIBELLE.StylePriority.UseBackColor = False
        Me.lblDEST_LIBELLE.Text = "DEST_LIBELLE"
        Me.lblDEST_LIBELLE.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDEST_REF
        '
        Me.lblDEST_REF.BackColor = System.Drawing.Color.Transparent
        Me.lblDEST_REF.BorderColor = System.Drawing.Color.Black
        Me.lblDEST_REF.CanGrow = False
        Me.lblDEST_REF.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblDEST_REF.ForeColor = System.Drawing.Color.Black
        Me.lblDEST_REF.Location = New System.Drawing.Point(133, 75)
        Me.lblDEST_REF.Name = "lblDEST_REF"
        Me.lblDEST_REF.Size = New System.Drawing.Size(533, 17)
        Me.lblDEST_REF.StylePriority.UseBackColor = False
        Me.lblDEST_REF.Text = "DEST_REF"
        Me.lblDEST_REF.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text9
        '
        Me.Text9.BackColor = System.Drawing.Color.Transparent
        Me.Text9.BorderColor = System.Drawing.Color.Black
        Me.Text9.CanGrow = False
        Me.Text9.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text9.ForeColor = System.Drawing.Color.Black
        Me.Text9.Location = New System.Drawing.Point(17, 25)
        Me.Text9.Name = "Text9"
        Me.Text9.Size = New System.Drawing.Size(175, 17)
        Me.Text9.StylePriority.UseBackColor = False
        Me.Text9.Text = "Périodicité : "
        Me.Text9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text10
        '
        Me.Text10.BackColor = System.Drawing.Color.Transparent
        Me.Text10.BorderColor = System.Drawing.Color.Black
        Me.Text10.CanGrow = False
        Me.Text10.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text10.ForeColor = System.Drawing.Color.Black
        Me.Text10.Location = New System.Drawing.Point(17, 42)
        Me.Text10.Name = "Text10"
        Me.Text10.Size = New System.Drawing.Size(175, 17)
        Me.Text10.StylePriority.UseBackColor = False
        Me.Text10.Text = "Date de premier prélèvement : "
        Me.Text10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDEST_PERIODICITE
        '
        Me.lblDEST_PERIODICITE.BackColor = System.Drawing.Color.Transparent
        Me.lblDEST_PERIODICITE.BorderColor = System.Drawing.Color.Black
        Me.lblDEST_PERIODICITE.CanGrow = False
        Me.lblDEST_PERIODICITE.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblDEST_PERIODICITE.ForeColor = System.Drawing.Color.Black
        Me.lblDEST_PERIODICITE.Location = New System.Drawing.Point(192, 25)
        Me.lblDEST_PERIODICITE.Name = "lblDEST_PERIODICITE"
        Me.lblDEST_PERIODICITE.Size = New System.Drawing.Size(475, 17)
        Me.lblDEST_PERIODICITE.StylePriority.UseBackColor = False
        Me.lblDEST_PERIODICITE.Text = "DEST_PERIODICITE"
        Me.lblDEST_PERIODICITE.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDEST_PREMIER_AVP
        '
        Me.lblDEST_PREMIER_AVP.BackColor = System.Drawing.Color.Transparent
        Me.lblDEST_PREMIER_AVP.BorderColor = System.Drawing.Color.Black
        Me.lblDEST_PREMIER_AVP.CanGrow = False
        Me.lblDEST_PREMIER_AVP.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblDEST_PREMIER_AVP.ForeColor = System.Drawing.Color.Black
        Me.lblDEST_PREMIER_AVP.Location = New System.Drawing.Point(192, 42)
        Me.lblDEST_PREMIER_AVP.Name = "lblDEST_PREMIER_AVP"
        Me.lblDEST_PREMIER_AVP.Size = New System.Drawing.Size(475, 17)
        Me.lblDEST_PREMIER_AVP.StylePriority.UseBackColor = False
        Me.lblDEST_PREMIER_AVP.Text = "DEST_PREMIER_AVP"
        Me.lblDEST_PREMIER_AVP.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDEST_NB_AVP_DEST_FIN_AVP
        '
        Me.lblDEST_NB_AVP_DEST_FIN_AVP.BackColor = System.Drawing.Color.Transparent
        Me.lblDEST_NB_AVP_DEST_FIN_AVP.BorderColor = System.Drawing.Color.Black
        Me.lblDEST_NB_AVP_DEST_FIN_AVP.CanGrow = False
        Me.lblDEST_NB_AVP_DEST_FIN_AVP.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblDEST_NB_AVP_DEST_FIN_AVP.ForeColor = System.Drawing.Color.Black
        Me.lblDEST_NB_AVP_DEST_FIN_AVP.Location = New System.Drawing.Point(192, 58)
        Me.lblDEST_NB_AVP_DEST_FIN_AVP.Name = "lblDEST_NB_AVP_DEST_FIN_AVP"
        Me.lblDEST_NB_AVP_DEST_FIN_AVP.Size = New System.Drawing.Size(475, 17)
        Me.lblDEST_NB_AVP_DEST_FIN_AVP.StylePriority.UseBackColor = False
        Me.lblDEST_NB_AVP_DEST_FIN_AVP.Text = "DEST_NB_AVP_DEST_FIN_AVP"
        Me.lblDEST_NB_AVP_DEST_FIN_AVP.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text19
        '
        Me.Text19.BackColor = System.Drawing.Color.Transparent
        Me.Text19.BorderColor = System.Drawing.Color.Black
        Me.Text19.CanGrow = False
        Me.Text19.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text19.ForeColor = System.Drawing.Color.Black
        Me.Text19.Location = New System.Drawing.Point(17, 58)
        Me.Text19.Name = "Text19"
        Me.Text19.Size = New System.Drawing.Size(175, 17)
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
        Me.lblNbRestant.Location = New System.Drawing.Point(267, 83)
        Me.lblNbRestant.Name = "lblNbRestant"
        Me.lblNbRestant.Size = New System.Drawing.Size(400, 17)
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
        Me.Text20.Size = New System.Drawing.Size(250, 17)
        Me.Text20.StylePriority.UseBackColor = False
        Me.Text20.Text = "Nombre de prélèvement restant à effectuer :"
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
        Me.Text21.Size = New System.Drawing.Size(250, 17)
        Me.Text21.StylePriority.UseBackColor = False
        Me.Text21.Text = "Date de dernier prélèvement effectué :"
        Me.Text21.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDEST_TOP_DATE
        '
        Me.lblDEST_TOP_DATE.BackColor = System.Drawing.Color.Transparent
        Me.lblDEST_TOP_DATE.BorderColor = System.Drawing.Color.Black
        Me.lblDEST_TOP_DATE.CanGrow = False
        Me.lblDEST_TOP_DATE.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblDEST_TOP_DATE.ForeColor = System.Drawing.Color.Black
        Me.lblDEST_TOP_DATE.Location = New System.Drawing.Point(267, 100)
        Me.lblDEST_TOP_DATE.Name = "lblDEST_TOP_DATE"
        Me.lblDEST_TOP_DATE.Size = New System.Drawing.Size(400, 17)
        Me.lblDEST_TOP_DATE.StylePriority.UseBackColor = False
        Me.lblDEST_TOP_DATE.Text = "DEST_TOP_DATE"
        Me.lblDEST_TOP_DATE.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text22
        '
        Me.Text22.BackColor = System.Drawing.Color.Transparent
        Me.Text22.BorderColor = System.Drawing.Color.Black
        Me.Text22.CanGrow = False
        Me.Text22.Font = New System.Drawing.Font("Arial", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle))
        Me.Text22.ForeColor = System.Drawing.Color.Black
        Me.Text22.Location = New System.Drawing.Point(17, 0)
        Me.Text22.Name = "Text22"
        Me.Text22.Size = New System.Drawing.Size(650, 17)
        Me.Text22.StylePriority.UseBackColor = False
        Me.Text22.Text = "Caractéristiques du prélèvement automatique : "
        Me.Text22.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'PageFooter
        '
        Me.PageFooter.BackColor = System.Drawing.Color.Transparent
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel1})
        Me.PageFooter.Height = 32
        Me.PageFooter.Name = "PageFooter"
        Me.PageFooter.StylePriority.UseBackColor = False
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
        'XrLabel1
        '
        Me.XrLabel1.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel1.BorderColor = System.Drawing.Color.Black
        Me.XrLabel1.CanGrow = False
        Me.XrLabel1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel1.ForeColor = System.Drawing.Color.Black
        Me.XrLabel1.Location = New System.Drawing.Point(0, 17)
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.Size = New System.Drawing.Size(667, 15)
        Me.XrLabel1.StylePriority.UseBackColor = False
        Me.XrLabel1.Text = "TURBO Suite Entreprise v2"
        Me.XrLabel1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrControl1
        '
        Me.XrControl1.BackColor = System.Drawing.Color.Transparent
        Me.XrControl1.BorderColor = System.Drawing.Color.Black
        Me.XrControl1.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrControl1.Location = New System.Drawing.Point(0, 158)
        Me.XrControl1.Name = "XrControl1"
        Me.XrControl1.Size = New System.Drawing.Size(667, 8)
        Me.XrControl1.StylePriority.UseBackColor = False
        Me.XrControl1.StylePriority.UseBorders = False
        Me.XrControl1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text31
        '
        Me.Text31.BackColor = System.Drawing.Color.White
        Me.Text31.BorderColor = System.Drawing.Color.Black
        Me.Text31.CanGrow = False
        Me.Text31.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold)
        Me.Text31.ForeColor = System.Drawing.Color.Black
        Me.Text31.Location = New System.Drawing.Point(17, 150)
        Me.Text31.Name = "Text31"
        Me.Text31.Size = New System.Drawing.Size(317, 16)
        Me.Text31.StylePriority.UseBackColor = False
        Me.Text31.Text = "PRELEVEMENT"
        Me.Text31.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrLabel2
        '
        Me.XrLabel2.BackColor = System.Drawing.Color.White
        Me.XrLabel2.BorderColor = System.Drawing.Color.Black
        Me.XrLabel2.CanGrow = False
        Me.XrLabel2.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold)
        Me.XrLabel2.ForeColor = System.Drawing.Color.Black
        Me.XrLabel2.Location = New System.Drawing.Point(17, 0)
        Me.XrLabel2.Name = "XrLabel2"
        Me.XrLabel2.Size = New System.Drawing.Size(317, 16)
        Me.XrLabel2.StylePriority.UseBackColor = False
        Me.XrLabel2.Text = "DESTINATAIRE"
        Me.XrLabel2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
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
        Me.Box1.Size = New System.Drawing.Size(667, 125)
        Me.Box1.StylePriority.UseBackColor = False
        Me.Box1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text4
        '
        Me.Text4.BackColor = System.Drawing.Color.Transparent
        Me.Text4.BorderColor = System.Drawing.Color.Black
        Me.Text4.CanGrow = False
        Me.Text4.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text4.ForeColor = System.Drawing.Color.Black
        Me.Text4.Location = New System.Drawing.Point(17, 58)
        Me.Text4.Name = "Text4"
        Me.Text4.Size = New System.Drawing.Size(117, 50)
        Me.Text4.StylePriority.UseBackColor = False
        Me.Text4.Text = "Adresse :"
        Me.Text4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrControl2
        '
        Me.XrControl2.BackColor = System.Drawing.Color.Transparent
        Me.XrControl2.BorderColor = System.Drawing.Color.Black
        Me.XrControl2.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrControl2.Location = New System.Drawing.Point(0, 0)
        Me.XrControl2.Name = "XrControl2"
        Me.XrControl2.Size = New System.Drawing.Size(667, 100)
        Me.XrControl2.StylePriority.UseBackColor = False
        Me.XrControl2.StylePriority.UseBorders = False
        Me.XrControl2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'DetailReport
        '
        Me.DetailReport.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail1})
        Me.DetailReport.Level = 0
        Me.DetailReport.Name = "DetailReport"
        '
        'Detail1
        '
        Me.Detail1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text22, Me.lblDEST_TOP_DATE, Me.Text21, Me.Text20, Me.lblNbRestant, Me.Text19, Me.lblDEST_NB_AVP_DEST_FIN_AVP, Me.lblDEST_PREMIER_AVP, Me.lblDEST_PERIODICITE, Me.Text10, Me.Text9, Me.XrControl4})
        Me.Detail1.Height = 117
        Me.Detail1.Name = "Detail1"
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
        'XrControl4
        '
        Me.XrControl4.BackColor = System.Drawing.Color.Transparent
        Me.XrControl4.BorderColor = System.Drawing.Color.Black
        Me.XrControl4.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrControl4.Location = New System.Drawing.Point(0, 0)
        Me.XrControl4.Name = "XrControl4"
        Me.XrControl4.Size = New System.Drawing.Size(667, 117)
        Me.XrControl4.StylePriority.UseBackColor = False
        Me.XrControl4.StylePriority.UseBorders = False
        Me.XrControl4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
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
        'XR_PREL_GroupeDestinatairesDetail
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.GroupHeader1, Me.GroupFooter, Me.PageHeader, Me.PageFooter, Me.DetailReport})
        Me.Margins = New System.Drawing.Printing.Margins(80, 80, 80, 40)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Version = "9.2"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents Text16 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text13 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDEST_MONTANT As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text12 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text14 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDOD_AGENCE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDOD_RIB As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDEST_LIBELLE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDEST_REF As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text9 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text10 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDEST_PERIODICITE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDEST_PREMIER_AVP As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDEST_NB_AVP_DEST_FIN_AVP As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text19 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNbRestant As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text20 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text21 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDEST_TOP_DATE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text22 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeader1 As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents Text2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDEST_AD1_DEST_AD2_DEST_CP_DEST_VILLE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDEST_CODE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDEST_RS As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDEST_TEL As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupFooter As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents Box2 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents lblTitre As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblGroupe As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents lblDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrControl1 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents Text31 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Box1 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents Text4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrControl2 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents DetailReport As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Detail1 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents XrControl3 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents XrControl4 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents lblSoc As DevExpress.XtraReports.UI.XRLabel

End Class
