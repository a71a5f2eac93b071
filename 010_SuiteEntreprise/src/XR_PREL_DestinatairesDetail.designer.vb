<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Public Class XR_PREL_DestinatairesDetail
  Inherits DevExpress.XtraReports.UI.XtraReport

  'XtraReport overrides dispose to clean up the component list.
  <System.Diagnostics.DebuggerNonUserCode()> _
  Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
    If disposing AndAlso components IsNot Nothing Then
      components.Dispose()
    End If
    MyBase.Dispose(disposing)
  End Sub

  'Required by the Report Designer
  Private components As System.ComponentModel.IContainer

  'NOTE: The following procedure is required by the Report Designer
  'It can be modified using the Report Designer.  
  'Do not modify it using the code editor.
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Me.Detail = New DevExpress.XtraReports.UI.DetailBand
    Me.Text6 = New DevExpress.XtraReports.UI.XRLabel
    Me.XrControl2 = New DevExpress.XtraReports.UI.XRControl
    Me.lblGroupe = New DevExpress.XtraReports.UI.XRLabel
    Me.GroupHeaderDestinataire = New DevExpress.XtraReports.UI.GroupHeaderBand
    Me.Text8 = New DevExpress.XtraReports.UI.XRLabel
    Me.Text2 = New DevExpress.XtraReports.UI.XRLabel
    Me.Text3 = New DevExpress.XtraReports.UI.XRLabel
    Me.Text4 = New DevExpress.XtraReports.UI.XRLabel
    Me.Text5 = New DevExpress.XtraReports.UI.XRLabel
    Me.lblAdresse = New DevExpress.XtraReports.UI.XRLabel
    Me.lblCodeDestinataire = New DevExpress.XtraReports.UI.XRLabel
    Me.lblRaisonSociale = New DevExpress.XtraReports.UI.XRLabel
    Me.lblTelephone = New DevExpress.XtraReports.UI.XRLabel
    Me.XrControl1 = New DevExpress.XtraReports.UI.XRControl
    Me.Text16 = New DevExpress.XtraReports.UI.XRLabel
    Me.Text13 = New DevExpress.XtraReports.UI.XRLabel
    Me.lblLibelle = New DevExpress.XtraReports.UI.XRLabel
    Me.lblRIB = New DevExpress.XtraReports.UI.XRLabel
    Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand
    Me.Box2 = New DevExpress.XtraReports.UI.XRControl
    Me.lblTitre = New DevExpress.XtraReports.UI.XRLabel
    Me.lblSociete = New DevExpress.XtraReports.UI.XRLabel
    Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo
    Me.lblDate = New DevExpress.XtraReports.UI.XRLabel
    Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
    Me.Text12 = New DevExpress.XtraReports.UI.XRLabel
    Me.CalculatedFieldAdresse = New DevExpress.XtraReports.UI.CalculatedField
    Me.CalculatedFieldAuto = New DevExpress.XtraReports.UI.CalculatedField
    Me.CalculatedFieldTitre = New DevExpress.XtraReports.UI.CalculatedField
    Me.CalculatedFieldGroupe = New DevExpress.XtraReports.UI.CalculatedField
    Me.DetailCompteHeader = New DevExpress.XtraReports.UI.DetailReportBand
    Me.DetailCompte = New DevExpress.XtraReports.UI.DetailBand
    Me.XrLabel2 = New DevExpress.XtraReports.UI.XRLabel
    Me.XrControl3 = New DevExpress.XtraReports.UI.XRControl
    Me.DetailGroupeHeader = New DevExpress.XtraReports.UI.DetailReportBand
    Me.DetailGroupe = New DevExpress.XtraReports.UI.DetailBand
    Me.XrControl5 = New DevExpress.XtraReports.UI.XRControl
    Me.DetailNoGroupHeader = New DevExpress.XtraReports.UI.DetailReportBand
    Me.DetailNoGroupe = New DevExpress.XtraReports.UI.DetailBand
    Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel
    Me.XrControl6 = New DevExpress.XtraReports.UI.XRControl
    Me.FormattingRule1 = New DevExpress.XtraReports.UI.FormattingRule
    Me.XrCrossBandLine1 = New DevExpress.XtraReports.UI.XRCrossBandLine
    Me.GroupFooter1 = New DevExpress.XtraReports.UI.GroupFooterBand
    Me.XrControl4 = New DevExpress.XtraReports.UI.XRControl
    CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
    '
    'Detail
    '
    Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text6, Me.XrControl2})
    Me.Detail.Height = 16
    Me.Detail.Name = "Detail"
    '
    'Text6
    '
    Me.Text6.BackColor = System.Drawing.Color.White
    Me.Text6.BorderColor = System.Drawing.Color.Black
    Me.Text6.CanGrow = False
    Me.Text6.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold)
    Me.Text6.ForeColor = System.Drawing.Color.Black
    Me.Text6.Location = New System.Drawing.Point(17, 0)
    Me.Text6.Name = "Text6"
    Me.Text6.Size = New System.Drawing.Size(317, 16)
    Me.Text6.StylePriority.UseBackColor = False
    Me.Text6.Text = "COMPTE(S) BANCAIRE(S)"
    Me.Text6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
    '
    'XrControl2
    '
    Me.XrControl2.BackColor = System.Drawing.Color.Transparent
    Me.XrControl2.BorderColor = System.Drawing.Color.Black
    Me.XrControl2.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
          Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
    Me.XrControl2.Location = New System.Drawing.Point(0, 8)
    Me.XrControl2.Name = "XrControl2"
    Me.XrControl2.Size = New System.Drawing.Size(666, 8)
    Me.XrControl2.StylePriority.UseBackColor = False
    Me.XrControl2.StylePriority.UseBorders = False
    Me.XrControl2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
    '
    'lblGroupe
    '
    Me.lblGroupe.BackColor = System.Drawing.Color.Transparent
    Me.lblGroupe.BorderColor = System.Drawing.Color.Black
    Me.lblGroupe.CanGrow = False
    Me.lblGroupe.Font = New System.Drawing.Font("Arial", 9.0!)
    Me.lblGroupe.ForeColor = System.Drawing.Color.Black
    Me.lblGroupe.Location = New System.Drawing.Point(33, 0)
    Me.lblGroupe.Name = "lblGroupe"
    Me.lblGroupe.Size = New System.Drawing.Size(633, 15)
    Me.lblGroupe.StylePriority.UseBackColor = False
    Me.lblGroupe.StylePriority.UseFont = False
    Me.lblGroupe.Text = "lbl_Groupe"
    Me.lblGroupe.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
    '
    'GroupHeaderDestinataire
    '
    Me.GroupHeaderDestinataire.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text8, Me.Text2, Me.Text3, Me.Text4, Me.Text5, Me.lblAdresse, Me.lblCodeDestinataire, Me.lblRaisonSociale, Me.lblTelephone, Me.XrControl1})
    Me.GroupHeaderDestinataire.Height = 152
    Me.GroupHeaderDestinataire.Name = "GroupHeaderDestinataire"
    '
    'Text8
    '
    Me.Text8.BackColor = System.Drawing.Color.White
    Me.Text8.BorderColor = System.Drawing.Color.Black
    Me.Text8.Borders = DevExpress.XtraPrinting.BorderSide.None
    Me.Text8.CanGrow = False
    Me.Text8.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Bold)
    Me.Text8.ForeColor = System.Drawing.Color.Black
    Me.Text8.Location = New System.Drawing.Point(17, 8)
    Me.Text8.Name = "Text8"
    Me.Text8.Size = New System.Drawing.Size(317, 17)
    Me.Text8.StylePriority.UseBackColor = False
    Me.Text8.StylePriority.UseBorders = False
    Me.Text8.Text = "DESTINATAIRE"
    Me.Text8.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
    '
    'Text2
    '
    Me.Text2.BackColor = System.Drawing.Color.Transparent
    Me.Text2.BorderColor = System.Drawing.Color.Black
    Me.Text2.CanGrow = False
    Me.Text2.Font = New System.Drawing.Font("Arial", 9.0!)
    Me.Text2.ForeColor = System.Drawing.Color.Black
    Me.Text2.Location = New System.Drawing.Point(17, 33)
    Me.Text2.Name = "Text2"
    Me.Text2.Size = New System.Drawing.Size(108, 17)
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
    Me.Text3.Location = New System.Drawing.Point(17, 50)
    Me.Text3.Name = "Text3"
    Me.Text3.Size = New System.Drawing.Size(108, 15)
    Me.Text3.StylePriority.UseBackColor = False
    Me.Text3.Text = "Raison sociale : "
    Me.Text3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
    '
    'Text4
    '
    Me.Text4.BackColor = System.Drawing.Color.Transparent
    Me.Text4.BorderColor = System.Drawing.Color.Black
    Me.Text4.CanGrow = False
    Me.Text4.Font = New System.Drawing.Font("Arial", 9.0!)
    Me.Text4.ForeColor = System.Drawing.Color.Black
    Me.Text4.Location = New System.Drawing.Point(17, 67)
    Me.Text4.Name = "Text4"
    Me.Text4.Size = New System.Drawing.Size(108, 50)
    Me.Text4.StylePriority.UseBackColor = False
    Me.Text4.Text = "Adresse : "
    Me.Text4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
    '
    'Text5
    '
    Me.Text5.BackColor = System.Drawing.Color.Transparent
    Me.Text5.BorderColor = System.Drawing.Color.Black
    Me.Text5.CanGrow = False
    Me.Text5.Font = New System.Drawing.Font("Arial", 9.0!)
    Me.Text5.ForeColor = System.Drawing.Color.Black
    Me.Text5.Location = New System.Drawing.Point(17, 117)
    Me.Text5.Name = "Text5"
    Me.Text5.Size = New System.Drawing.Size(108, 17)
    Me.Text5.StylePriority.UseBackColor = False
    Me.Text5.Text = "Téléphone : "
    Me.Text5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
    '
    'lblAdresse
    '
    Me.lblAdresse.BackColor = System.Drawing.Color.Transparent
    Me.lblAdresse.BorderColor = System.Drawing.Color.Black
    Me.lblAdresse.CanGrow = False
    Me.lblAdresse.Font = New System.Drawing.Font("Arial", 9.0!)
    Me.lblAdresse.ForeColor = System.Drawing.Color.Black
    Me.lblAdresse.Location = New System.Drawing.Point(125, 67)
    Me.lblAdresse.Name = "lblAdresse"
    Me.lblAdresse.Size = New System.Drawing.Size(542, 50)
    Me.lblAdresse.StylePriority.UseBackColor = False
    Me.lblAdresse.Text = "lbl_Adresse"
    Me.lblAdresse.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
    '
    'lblCodeDestinataire
    '
    Me.lblCodeDestinataire.BackColor = System.Drawing.Color.Transparent
    Me.lblCodeDestinataire.BorderColor = System.Drawing.Color.Black
    Me.lblCodeDestinataire.CanGrow = False
    Me.lblCodeDestinataire.Font = New System.Drawing.Font("Arial", 9.0!)
    Me.lblCodeDestinataire.ForeColor = System.Drawing.Color.Black
    Me.lblCodeDestinataire.Location = New System.Drawing.Point(125, 33)
    Me.lblCodeDestinataire.Name = "lblCodeDestinataire"
    Me.lblCodeDestinataire.Size = New System.Drawing.Size(542, 17)
    Me.lblCodeDestinataire.StylePriority.UseBackColor = False
    Me.lblCodeDestinataire.Text = "lblCode_Destinataire"
    Me.lblCodeDestinataire.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
    '
    'lblRaisonSociale
    '
    Me.lblRaisonSociale.BackColor = System.Drawing.Color.Transparent
    Me.lblRaisonSociale.BorderColor = System.Drawing.Color.Black
    Me.lblRaisonSociale.CanGrow = False
    Me.lblRaisonSociale.Font = New System.Drawing.Font("Arial", 9.0!)
    Me.lblRaisonSociale.ForeColor = System.Drawing.Color.Black
    Me.lblRaisonSociale.Location = New System.Drawing.Point(125, 50)
    Me.lblRaisonSociale.Name = "lblRaisonSociale"
    Me.lblRaisonSociale.Size = New System.Drawing.Size(542, 17)
    Me.lblRaisonSociale.StylePriority.UseBackColor = False
    Me.lblRaisonSociale.Text = "lblRaison_Sociale"
    Me.lblRaisonSociale.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
    '
    'lblTelephone
    '
    Me.lblTelephone.BackColor = System.Drawing.Color.Transparent
    Me.lblTelephone.BorderColor = System.Drawing.Color.Black
    Me.lblTelephone.CanGrow = False
    Me.lblTelephone.Font = New System.Drawing.Font("Arial", 9.0!)
    Me.lblTelephone.ForeColor = System.Drawing.Color.Black
    Me.lblTelephone.Location = New System.Drawing.Point(125, 117)
    Me.lblTelephone.Name = "lblTelephone"
    Me.lblTelephone.Size = New System.Drawing.Size(542, 17)
    Me.lblTelephone.StylePriority.UseBackColor = False
    Me.lblTelephone.Text = "lbl_Telephone"
    Me.lblTelephone.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
    '
    'XrControl1
    '
    Me.XrControl1.BackColor = System.Drawing.Color.Transparent
    Me.XrControl1.BorderColor = System.Drawing.Color.Black
    Me.XrControl1.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
          Or DevExpress.XtraPrinting.BorderSide.Right) _
          Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
    Me.XrControl1.Location = New System.Drawing.Point(0, 17)
    Me.XrControl1.Name = "XrControl1"
    Me.XrControl1.Size = New System.Drawing.Size(667, 125)
    Me.XrControl1.StylePriority.UseBackColor = False
    Me.XrControl1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
    '
    'Text16
    '
    Me.Text16.BackColor = System.Drawing.Color.Transparent
    Me.Text16.BorderColor = System.Drawing.Color.Black
    Me.Text16.CanGrow = False
    Me.Text16.Font = New System.Drawing.Font("Arial", 9.0!)
    Me.Text16.ForeColor = System.Drawing.Color.Black
    Me.Text16.Location = New System.Drawing.Point(17, 8)
    Me.Text16.Name = "Text16"
    Me.Text16.Size = New System.Drawing.Size(108, 17)
    Me.Text16.StylePriority.UseBackColor = False
    Me.Text16.Text = "Libellé: "
    Me.Text16.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
    '
    'Text13
    '
    Me.Text13.BackColor = System.Drawing.Color.Transparent
    Me.Text13.BorderColor = System.Drawing.Color.Black
    Me.Text13.CanGrow = False
    Me.Text13.Font = New System.Drawing.Font("Arial", 9.0!)
    Me.Text13.ForeColor = System.Drawing.Color.Black
    Me.Text13.Location = New System.Drawing.Point(17, 25)
    Me.Text13.Name = "Text13"
    Me.Text13.Size = New System.Drawing.Size(108, 17)
    Me.Text13.StylePriority.UseBackColor = False
    Me.Text13.Text = "RIB :"
    Me.Text13.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
    '
    'lblLibelle
    '
    Me.lblLibelle.BackColor = System.Drawing.Color.Transparent
    Me.lblLibelle.BorderColor = System.Drawing.Color.Black
    Me.lblLibelle.CanGrow = False
    Me.lblLibelle.Font = New System.Drawing.Font("Arial", 9.0!)
    Me.lblLibelle.ForeColor = System.Drawing.Color.Black
    Me.lblLibelle.Location = New System.Drawing.Point(125, 8)
    Me.lblLibelle.Name = "lblLibelle"
    Me.lblLibelle.Size = New System.Drawing.Size(542, 17)
    Me.lblLibelle.StylePriority.UseBackColor = False
    Me.lblLibelle.Text = "lbl_Libelle"
    Me.lblLibelle.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
    '
    'lblRIB
    '
    Me.lblRIB.BackColor = System.Drawing.Color.Transparent
    Me.lblRIB.BorderColor = System.Drawing.Color.Black
    Me.lblRIB.CanGrow = False
    Me.lblRIB.Font = New System.Drawing.Font("Arial", 9.0!)
    Me.lblRIB.ForeColor = System.Drawing.Color.Black
    Me.lblRIB.Location = New System.Drawing.Point(125, 25)
    Me.lblRIB.Name = "lblRIB"
    Me.lblRIB.Size = New System.Drawing.Size(542, 17)
    Me.lblRIB.StylePriority.UseBackColor = False
    Me.lblRIB.Text = "lbl_RIB"
    Me.lblRIB.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
    '
    'PageHeader
    '
    Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTitre, Me.lblSociete, Me.XrPageInfo1, Me.lblDate, Me.Box2})
    Me.PageHeader.Height = 85
    Me.PageHeader.Name = "PageHeader"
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
    Me.Box2.Size = New System.Drawing.Size(667, 50)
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
    Me.lblTitre.Text = "lblTitre"
    Me.lblTitre.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
    '
    'lblSociete
    '
    Me.lblSociete.BackColor = System.Drawing.Color.Transparent
    Me.lblSociete.BorderColor = System.Drawing.Color.Black
    Me.lblSociete.CanGrow = False
    Me.lblSociete.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
    Me.lblSociete.ForeColor = System.Drawing.Color.Black
    Me.lblSociete.Location = New System.Drawing.Point(0, 50)
    Me.lblSociete.Name = "lblSociete"
    Me.lblSociete.Size = New System.Drawing.Size(667, 25)
    Me.lblSociete.StylePriority.UseBackColor = False
    Me.lblSociete.StylePriority.UseTextAlignment = False
    Me.lblSociete.Text = "lbl_Societe"
    Me.lblSociete.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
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
    Me.Text12.Size = New System.Drawing.Size(666, 15)
    Me.Text12.StylePriority.UseBackColor = False
    Me.Text12.Text = "TURBO Suite Entreprise v2"
    Me.Text12.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
    '
    'CalculatedFieldAdresse
    '
    Me.CalculatedFieldAdresse.DataMember = "DataTable1"
    Me.CalculatedFieldAdresse.Expression = "[DEST_CP]+' '+[DEST_VILLE]"
    Me.CalculatedFieldAdresse.Name = "CalculatedFieldAdresse"
    '
    'CalculatedFieldAuto
    '
    Me.CalculatedFieldAuto.DataMember = "DataTable1"
    Me.CalculatedFieldAuto.Expression = "Iif([DEST_AUTO] == 'True'  Or [DEST_AUTO] == 'true' Or [DEST_AUTO] == 'TRUE', 'P" & _
        "rél.Auto' , '')"
    Me.CalculatedFieldAuto.Name = "CalculatedFieldAuto"
    '
    'CalculatedFieldTitre
    '
    Me.CalculatedFieldTitre.DataMember = "DataTable1"
    Me.CalculatedFieldTitre.Expression = "'Détail du destinataire : '+[DEST_CODE]"
    Me.CalculatedFieldTitre.Name = "CalculatedFieldTitre"
    '
    'CalculatedFieldGroupe
    '
    Me.CalculatedFieldGroupe.DataMember = "DataTable1"
    Me.CalculatedFieldGroupe.Expression = "'Groupe '+[DEST_REPERE]+[DEST_MONTANT]+' EUR'"
    Me.CalculatedFieldGroupe.Name = "CalculatedFieldGroupe"
    '
    'DetailCompteHeader
    '
    Me.DetailCompteHeader.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailCompte, Me.DetailGroupeHeader, Me.DetailNoGroupHeader})
    Me.DetailCompteHeader.Level = 0
    Me.DetailCompteHeader.Name = "DetailCompteHeader"
    '
    'DetailCompte
    '
    Me.DetailCompte.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblLibelle, Me.lblRIB, Me.Text13, Me.Text16, Me.XrLabel2, Me.XrControl3})
    Me.DetailCompte.Height = 77
    Me.DetailCompte.Name = "DetailCompte"
    '
    'XrLabel2
    '
    Me.XrLabel2.BackColor = System.Drawing.Color.Transparent
    Me.XrLabel2.BorderColor = System.Drawing.Color.Black
    Me.XrLabel2.CanGrow = False
    Me.XrLabel2.Font = New System.Drawing.Font("Arial", 9.0!)
    Me.XrLabel2.ForeColor = System.Drawing.Color.Black
    Me.XrLabel2.Location = New System.Drawing.Point(33, 50)
    Me.XrLabel2.Name = "XrLabel2"
    Me.XrLabel2.Size = New System.Drawing.Size(633, 17)
    Me.XrLabel2.StylePriority.UseBackColor = False
    Me.XrLabel2.Text = "Groupe(s) associé(s) :"
    Me.XrLabel2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
    '
    'XrControl3
    '
    Me.XrControl3.BackColor = System.Drawing.Color.Transparent
    Me.XrControl3.BorderColor = System.Drawing.Color.Black
    Me.XrControl3.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
    Me.XrControl3.Location = New System.Drawing.Point(0, 0)
    Me.XrControl3.Name = "XrControl3"
    Me.XrControl3.Size = New System.Drawing.Size(666, 77)
    Me.XrControl3.StylePriority.UseBackColor = False
    Me.XrControl3.StylePriority.UseBorders = False
    Me.XrControl3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
    '
    'DetailGroupeHeader
    '
    Me.DetailGroupeHeader.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailGroupe})
    Me.DetailGroupeHeader.Level = 0
    Me.DetailGroupeHeader.Name = "DetailGroupeHeader"
    '
    'DetailGroupe
    '
    Me.DetailGroupe.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblGroupe, Me.XrControl5})
    Me.DetailGroupe.Height = 15
    Me.DetailGroupe.Name = "DetailGroupe"
    '
    'XrControl5
    '
    Me.XrControl5.BackColor = System.Drawing.Color.Transparent
    Me.XrControl5.BorderColor = System.Drawing.Color.Black
    Me.XrControl5.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
    Me.XrControl5.Location = New System.Drawing.Point(0, 0)
    Me.XrControl5.Name = "XrControl5"
    Me.XrControl5.Size = New System.Drawing.Size(666, 15)
    Me.XrControl5.StylePriority.UseBackColor = False
    Me.XrControl5.StylePriority.UseBorders = False
    Me.XrControl5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
    '
    'DetailNoGroupHeader
    '
    Me.DetailNoGroupHeader.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailNoGroupe})
    Me.DetailNoGroupHeader.Level = 1
    Me.DetailNoGroupHeader.Name = "DetailNoGroupHeader"
    '
    'DetailNoGroupe
    '
    Me.DetailNoGroupe.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel1, Me.XrControl6})
    Me.DetailNoGroupe.Height = 15
    Me.DetailNoGroupe.Name = "DetailNoGroupe"
    Me.DetailNoGroupe.Visible = False
    '
    'XrLabel1
    '
    Me.XrLabel1.BackColor = System.Drawing.Color.Transparent
    Me.XrLabel1.BorderColor = System.Drawing.Color.Black
    Me.XrLabel1.CanGrow = False
    Me.XrLabel1.Font = New System.Drawing.Font("Arial", 9.0!)
    Me.XrLabel1.ForeColor = System.Drawing.Color.Black
    Me.XrLabel1.Location = New System.Drawing.Point(33, 0)
    Me.XrLabel1.Name = "XrLabel1"
    Me.XrLabel1.Size = New System.Drawing.Size(633, 15)
    Me.XrLabel1.StylePriority.UseBackColor = False
    Me.XrLabel1.Text = "Aucun groupe associé à ce compte"
    Me.XrLabel1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
    '
    'XrControl6
    '
    Me.XrControl6.BackColor = System.Drawing.Color.Transparent
    Me.XrControl6.BorderColor = System.Drawing.Color.Black
    Me.XrControl6.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
    Me.XrControl6.Location = New System.Drawing.Point(0, 0)
    Me.XrControl6.Name = "XrControl6"
    Me.XrControl6.Size = New System.Drawing.Size(666, 15)
    Me.XrControl6.StylePriority.UseBackColor = False
    Me.XrControl6.StylePriority.UseBorders = False
    Me.XrControl6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
    '
    'FormattingRule1
    '
    Me.FormattingRule1.Name = "FormattingRule1"
    '
    'XrCrossBandLine1
    '
    Me.XrCrossBandLine1.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
    Me.XrCrossBandLine1.EndBand = Me.GroupHeaderDestinataire
    Me.XrCrossBandLine1.EndPoint = New System.Drawing.Point(92, 250)
    Me.XrCrossBandLine1.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
    Me.XrCrossBandLine1.Name = "XrCrossBandLine1"
    Me.XrCrossBandLine1.StartBand = Me.GroupHeaderDestinataire
    Me.XrCrossBandLine1.StartPoint = New System.Drawing.Point(92, 183)
    Me.XrCrossBandLine1.Width = 475
    '
    'GroupFooter1
    '
    Me.GroupFooter1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrControl4})
    Me.GroupFooter1.Height = 8
    Me.GroupFooter1.Name = "GroupFooter1"
    '
    'XrControl4
    '
    Me.XrControl4.BackColor = System.Drawing.Color.Transparent
    Me.XrControl4.BorderColor = System.Drawing.Color.Black
    Me.XrControl4.Borders = CType(((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right) _
          Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
    Me.XrControl4.Location = New System.Drawing.Point(0, 0)
    Me.XrControl4.Name = "XrControl4"
    Me.XrControl4.Size = New System.Drawing.Size(666, 8)
    Me.XrControl4.StylePriority.UseBackColor = False
    Me.XrControl4.StylePriority.UseBorders = False
    Me.XrControl4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
    '
    'XR_PREL_DestinatairesDetail
    '
    Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.GroupHeaderDestinataire, Me.PageHeader, Me.PageFooter, Me.DetailCompteHeader, Me.GroupFooter1})
    Me.CalculatedFields.AddRange(New DevExpress.XtraReports.UI.CalculatedField() {Me.CalculatedFieldAdresse, Me.CalculatedFieldAuto, Me.CalculatedFieldTitre, Me.CalculatedFieldGroupe})
    Me.FormattingRuleSheet.AddRange(New DevExpress.XtraReports.UI.FormattingRule() {Me.FormattingRule1})
    Me.Margins = New System.Drawing.Printing.Margins(80, 80, 80, 40)
    Me.PageHeight = 1169
    Me.PageWidth = 827
    Me.PaperKind = System.Drawing.Printing.PaperKind.A4
    Me.Version = "9.2"
    CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

  End Sub
  Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
  Friend WithEvents GroupHeaderDestinataire As DevExpress.XtraReports.UI.GroupHeaderBand
  Friend WithEvents Text8 As DevExpress.XtraReports.UI.XRLabel
  Friend WithEvents Text2 As DevExpress.XtraReports.UI.XRLabel
  Friend WithEvents Text3 As DevExpress.XtraReports.UI.XRLabel
  Friend WithEvents Text4 As DevExpress.XtraReports.UI.XRLabel
  Friend WithEvents Text5 As DevExpress.XtraReports.UI.XRLabel
  Friend WithEvents lblAdresse As DevExpress.XtraReports.UI.XRLabel
  Friend WithEvents Text6 As DevExpress.XtraReports.UI.XRLabel
  Friend WithEvents lblCodeDestinataire As DevExpress.XtraReports.UI.XRLabel
  Friend WithEvents lblRaisonSociale As DevExpress.XtraReports.UI.XRLabel
  Friend WithEvents lblTelephone As DevExpress.XtraReports.UI.XRLabel
  Friend WithEvents Text16 As DevExpress.XtraReports.UI.XRLabel
  Friend WithEvents Text13 As DevExpress.XtraReports.UI.XRLabel
  Friend WithEvents lblGroupe As DevExpress.XtraReports.UI.XRLabel
  Friend WithEvents lblLibelle As DevExpress.XtraReports.UI.XRLabel
  Friend WithEvents lblRIB As DevExpress.XtraReports.UI.XRLabel
  Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
  Friend WithEvents Box2 As DevExpress.XtraReports.UI.XRControl
  Friend WithEvents lblTitre As DevExpress.XtraReports.UI.XRLabel
  Friend WithEvents lblSociete As DevExpress.XtraReports.UI.XRLabel
  Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
  Friend WithEvents Text12 As DevExpress.XtraReports.UI.XRLabel
  Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
  Friend WithEvents lblDate As DevExpress.XtraReports.UI.XRLabel
  Friend WithEvents CalculatedFieldAdresse As DevExpress.XtraReports.UI.CalculatedField
  Friend WithEvents CalculatedFieldAuto As DevExpress.XtraReports.UI.CalculatedField
  Friend WithEvents CalculatedFieldTitre As DevExpress.XtraReports.UI.CalculatedField
  Friend WithEvents CalculatedFieldGroupe As DevExpress.XtraReports.UI.CalculatedField
  Friend WithEvents DetailCompteHeader As DevExpress.XtraReports.UI.DetailReportBand
  Friend WithEvents DetailCompte As DevExpress.XtraReports.UI.DetailBand
  Friend WithEvents DetailGroupeHeader As DevExpress.XtraReports.UI.DetailReportBand
  Friend WithEvents DetailGroupe As DevExpress.XtraReports.UI.DetailBand
  Friend WithEvents FormattingRule1 As DevExpress.XtraReports.UI.FormattingRule
  Friend WithEvents XrCrossBandLine1 As DevExpress.XtraReports.UI.XRCrossBandLine
  Friend WithEvents XrControl1 As DevExpress.XtraReports.UI.XRControl
  Friend WithEvents GroupFooter1 As DevExpress.XtraReports.UI.GroupFooterBand
  Friend WithEvents XrControl2 As DevExpress.XtraReports.UI.XRControl
  Friend WithEvents XrControl3 As DevExpress.XtraReports.UI.XRControl
  Friend WithEvents XrControl4 As DevExpress.XtraReports.UI.XRControl
  Friend WithEvents XrLabel2 As DevExpress.XtraReports.UI.XRLabel
  Friend WithEvents DetailNoGroupHeader As DevExpress.XtraReports.UI.DetailReportBand
  Friend WithEvents DetailNoGroupe As DevExpress.XtraReports.UI.DetailBand
  Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
  Friend WithEvents XrControl5 As DevExpress.XtraReports.UI.XRControl
  Friend WithEvents XrControl6 As DevExpress.XtraReports.UI.XRControl
End Class
