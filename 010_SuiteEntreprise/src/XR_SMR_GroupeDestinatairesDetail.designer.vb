<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XR_SMR_GroupeDestinatairesDetail
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur de Composants XtraReports
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur de Composants XtraReports
    'Elle peut être modifiée à l'aide du Concepteur de Composants XtraReports.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand
        Me.Text1 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text9 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text16 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text23 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text24 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text25 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text10 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDodAgence = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBqeNom = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDodIban2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblRefId = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBqueBIC = New DevExpress.XtraReports.UI.XRLabel
        Me.lblPaysBanque = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBenefMontantBenefDevise = New DevExpress.XtraReports.UI.XRLabel
        Me.Text15 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBenefRI = New DevExpress.XtraReports.UI.XRLabel
        Me.XrControl2 = New DevExpress.XtraReports.UI.XRControl
        Me.GroupHeaderBeneficiaire = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.Text8 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text3 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text17 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text18 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text4 = New DevExpress.XtraReports.UI.XRLabel
        Me.Text5 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBenefCode = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBenefRS = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBenefRef = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBenefMail = New DevExpress.XtraReports.UI.XRLabel
        Me.Text6 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBenefAd1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBenefAd2 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblPaysBenef = New DevExpress.XtraReports.UI.XRLabel
        Me.Box1 = New DevExpress.XtraReports.UI.XRControl
        Me.Text31 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrControl1 = New DevExpress.XtraReports.UI.XRControl
        Me.GroupFooter = New DevExpress.XtraReports.UI.GroupFooterBand
        Me.XrControl3 = New DevExpress.XtraReports.UI.XRControl
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand
        Me.lblTitre = New DevExpress.XtraReports.UI.XRLabel
        Me.lblNomSoc = New DevExpress.XtraReports.UI.XRLabel
        Me.lblGroupe = New DevExpress.XtraReports.UI.XRLabel
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel
        Me.Box2 = New DevExpress.XtraReports.UI.XRControl
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
        Me.Text12 = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeaderRemise = New DevExpress.XtraReports.UI.GroupHeaderBand
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text1, Me.Text9, Me.Text16, Me.Text23, Me.Text24, Me.Text25, Me.Text10, Me.lblDodAgence, Me.lblBqeNom, Me.lblDodIban2, Me.lblRefId, Me.lblBqueBIC, Me.lblPaysBanque, Me.lblBenefMontantBenefDevise, Me.Text15, Me.lblBenefRI, Me.XrControl2})
        Me.Detail.Height = 158
        Me.Detail.Name = "Detail"
        '
        'Text1
        '
        Me.Text1.BackColor = System.Drawing.Color.Transparent
        Me.Text1.BorderColor = System.Drawing.Color.Black
        Me.Text1.CanGrow = False
        Me.Text1.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text1.ForeColor = System.Drawing.Color.Black
        Me.Text1.Location = New System.Drawing.Point(17, 92)
        Me.Text1.Name = "Text1"
        Me.Text1.Size = New System.Drawing.Size(142, 17)
        Me.Text1.StylePriority.UseBackColor = False
        Me.Text1.Text = "Montant :"
        Me.Text1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text9
        '
        Me.Text9.BackColor = System.Drawing.Color.Transparent
        Me.Text9.BorderColor = System.Drawing.Color.Black
        Me.Text9.CanGrow = False
        Me.Text9.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text9.ForeColor = System.Drawing.Color.Black
        Me.Text9.Location = New System.Drawing.Point(17, 108)
        Me.Text9.Name = "Text9"
        Me.Text9.Size = New System.Drawing.Size(142, 17)
        Me.Text9.StylePriority.UseBackColor = False
        Me.Text9.Text = "Référence :"
        Me.Text9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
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
        Me.Text16.Size = New System.Drawing.Size(142, 17)
        Me.Text16.StylePriority.UseBackColor = False
        Me.Text16.Text = "Libellé compte :"
        Me.Text16.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text23
        '
        Me.Text23.BackColor = System.Drawing.Color.Transparent
        Me.Text23.BorderColor = System.Drawing.Color.Black
        Me.Text23.CanGrow = False
        Me.Text23.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text23.ForeColor = System.Drawing.Color.Black
        Me.Text23.Location = New System.Drawing.Point(17, 25)
        Me.Text23.Name = "Text23"
        Me.Text23.Size = New System.Drawing.Size(142, 50)
        Me.Text23.StylePriority.UseBackColor = False
        Me.Text23.Text = "Banque :"
        Me.Text23.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text24
        '
        Me.Text24.BackColor = System.Drawing.Color.Transparent
        Me.Text24.BorderColor = System.Drawing.Color.Black
        Me.Text24.CanGrow = False
        Me.Text24.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text24.ForeColor = System.Drawing.Color.Black
        Me.Text24.Location = New System.Drawing.Point(158, 42)
        Me.Text24.Name = "Text24"
        Me.Text24.Size = New System.Drawing.Size(67, 17)
        Me.Text24.StylePriority.UseBackColor = False
        Me.Text24.StylePriority.UseFont = False
        Me.Text24.Text = "Code Pays :"
        Me.Text24.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text25
        '
        Me.Text25.BackColor = System.Drawing.Color.Transparent
        Me.Text25.BorderColor = System.Drawing.Color.Black
        Me.Text25.CanGrow = False
        Me.Text25.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text25.ForeColor = System.Drawing.Color.Black
        Me.Text25.Location = New System.Drawing.Point(158, 58)
        Me.Text25.Name = "Text25"
        Me.Text25.Size = New System.Drawing.Size(67, 17)
        Me.Text25.StylePriority.UseBackColor = False
        Me.Text25.StylePriority.UseFont = False
        Me.Text25.Text = "Code BIC :"
        Me.Text25.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text10
        '
        Me.Text10.BackColor = System.Drawing.Color.Transparent
        Me.Text10.BorderColor = System.Drawing.Color.Black
        Me.Text10.CanGrow = False
        Me.Text10.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text10.ForeColor = System.Drawing.Color.Black
        Me.Text10.Location = New System.Drawing.Point(17, 75)
        Me.Text10.Name = "Text10"
        Me.Text10.Size = New System.Drawing.Size(142, 17)
        Me.Text10.StylePriority.UseBackColor = False
        Me.Text10.Text = "IBAN / QXBAN :"
        Me.Text10.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDodAgence
        '
        Me.lblDodAgence.BackColor = System.Drawing.Color.Transparent
        Me.lblDodAgence.BorderColor = System.Drawing.Color.Black
        Me.lblDodAgence.CanGrow = False
        Me.lblDodAgence.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblDodAgence.ForeColor = System.Drawing.Color.Black
        Me.lblDodAgence.Location = New System.Drawing.Point(158, 8)
        Me.lblDodAgence.Name = "lblDodAgence"
        Me.lblDodAgence.Size = New System.Drawing.Size(508, 17)
        Me.lblDodAgence.StylePriority.UseBackColor = False
        Me.lblDodAgence.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBqeNom
        '
        Me.lblBqeNom.BackColor = System.Drawing.Color.Transparent
        Me.lblBqeNom.BorderColor = System.Drawing.Color.Black
        Me.lblBqeNom.CanGrow = False
        Me.lblBqeNom.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblBqeNom.ForeColor = System.Drawing.Color.Black
        Me.lblBqeNom.Location = New System.Drawing.Point(158, 25)
        Me.lblBqeNom.Name = "lblBqeNom"
        Me.lblBqeNom.Size = New System.Drawing.Size(508, 17)
        Me.lblBqeNom.StylePriority.UseBackColor = False
        Me.lblBqeNom.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDodIban2
        '
        Me.lblDodIban2.BackColor = System.Drawing.Color.Transparent
        Me.lblDodIban2.BorderColor = System.Drawing.Color.Black
        Me.lblDodIban2.CanGrow = False
        Me.lblDodIban2.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblDodIban2.ForeColor = System.Drawing.Color.Black
        Me.lblDodIban2.Location = New System.Drawing.Point(158, 75)
        Me.lblDodIban2.Name = "lblDodIban2"
        Me.lblDodIban2.Size = New System.Drawing.Size(508, 17)
        Me.lblDodIban2.StylePriority.UseBackColor = False
        Me.lblDodIban2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblRefId
        '
        Me.lblRefId.BackColor = System.Drawing.Color.Transparent
        Me.lblRefId.BorderColor = System.Drawing.Color.Black
        Me.lblRefId.CanGrow = False
        Me.lblRefId.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblRefId.ForeColor = System.Drawing.Color.Black
        Me.lblRefId.Location = New System.Drawing.Point(158, 108)
        Me.lblRefId.Name = "lblRefId"
        Me.lblRefId.Size = New System.Drawing.Size(508, 17)
        Me.lblRefId.StylePriority.UseBackColor = False
        Me.lblRefId.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBqueBIC
        '
        Me.lblBqueBIC.BackColor = System.Drawing.Color.Transparent
        Me.lblBqueBIC.BorderColor = System.Drawing.Color.Black
        Me.lblBqueBIC.CanGrow = False
        Me.lblBqueBIC.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblBqueBIC.ForeColor = System.Drawing.Color.Black
        Me.lblBqueBIC.Location = New System.Drawing.Point(225, 58)
        Me.lblBqueBIC.Name = "lblBqueBIC"
        Me.lblBqueBIC.Size = New System.Drawing.Size(442, 17)
        Me.lblBqueBIC.StylePriority.UseBackColor = False
        Me.lblBqueBIC.StylePriority.UseFont = False
        Me.lblBqueBIC.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblPaysBanque
        '
        Me.lblPaysBanque.BackColor = System.Drawing.Color.Transparent
        Me.lblPaysBanque.BorderColor = System.Drawing.Color.Black
        Me.lblPaysBanque.CanGrow = False
        Me.lblPaysBanque.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblPaysBanque.ForeColor = System.Drawing.Color.Black
        Me.lblPaysBanque.Location = New System.Drawing.Point(225, 42)
        Me.lblPaysBanque.Name = "lblPaysBanque"
        Me.lblPaysBanque.Size = New System.Drawing.Size(442, 17)
        Me.lblPaysBanque.StylePriority.UseBackColor = False
        Me.lblPaysBanque.StylePriority.UseFont = False
        Me.lblPaysBanque.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBenefMontantBenefDevise
        '
        Me.lblBenefMontantBenefDevise.BackColor = System.Drawing.Color.Transparent
        Me.lblBenefMontantBenefDevise.BorderColor = System.Drawing.Color.Black
        Me.lblBenefMontantBenefDevise.CanGrow = False
        Me.lblBenefMontantBenefDevise.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblBenefMontantBenefDevise.ForeColor = System.Drawing.Color.Black
        Me.lblBenefMontantBenefDevise.Location = New System.Drawing.Point(158, 92)
        Me.lblBenefMontantBenefDevise.Name = "lblBenefMontantBenefDevise"
        Me.lblBenefMontantBenefDevise.Size = New System.Drawing.Size(508, 17)
        Me.lblBenefMontantBenefDevise.StylePriority.UseBackColor = False
        Me.lblBenefMontantBenefDevise.Text = "{ETAT_BENEFICIAIRE_1.BENEF_MONTANT}" & Global.Microsoft.VisualBasic.ChrW(10) & " " & Global.Microsoft.VisualBasic.ChrW(10) & "{ETAT_BE" & _
            "NEFICIAIRE_1.BENEF_DEVISE}"
        Me.lblBenefMontantBenefDevise.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text15
        '
        Me.Text15.BackColor = System.Drawing.Color.Transparent
        Me.Text15.BorderColor = System.Drawing.Color.Black
        Me.Text15.CanGrow = False
        Me.Text15.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text15.ForeColor = System.Drawing.Color.Black
        Me.Text15.Location = New System.Drawing.Point(17, 125)
        Me.Text15.Name = "Text15"
        Me.Text15.Size = New System.Drawing.Size(142, 17)
        Me.Text15.StylePriority.UseBackColor = False
        Me.Text15.Text = "Motif :"
        Me.Text15.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBenefRI
        '
        Me.lblBenefRI.BackColor = System.Drawing.Color.Transparent
        Me.lblBenefRI.BorderColor = System.Drawing.Color.Black
        Me.lblBenefRI.CanGrow = False
        Me.lblBenefRI.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblBenefRI.ForeColor = System.Drawing.Color.Black
        Me.lblBenefRI.Location = New System.Drawing.Point(158, 125)
        Me.lblBenefRI.Name = "lblBenefRI"
        Me.lblBenefRI.Size = New System.Drawing.Size(508, 25)
        Me.lblBenefRI.StylePriority.UseBackColor = False
        Me.lblBenefRI.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrControl2
        '
        Me.XrControl2.BackColor = System.Drawing.Color.Transparent
        Me.XrControl2.BorderColor = System.Drawing.Color.Black
        Me.XrControl2.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
        Me.XrControl2.Location = New System.Drawing.Point(0, 0)
        Me.XrControl2.Name = "XrControl2"
        Me.XrControl2.Size = New System.Drawing.Size(667, 158)
        Me.XrControl2.StylePriority.UseBackColor = False
        Me.XrControl2.StylePriority.UseBorders = False
        Me.XrControl2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeaderBeneficiaire
        '
        Me.GroupHeaderBeneficiaire.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text8, Me.Text3, Me.Text17, Me.Text18, Me.Text4, Me.Text5, Me.lblBenefCode, Me.lblBenefRS, Me.lblBenefRef, Me.lblBenefMail, Me.Text6, Me.lblBenefAd1, Me.lblBenefAd2, Me.lblPaysBenef, Me.Box1})
        Me.GroupHeaderBeneficiaire.Height = 160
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
        Me.Text8.Text = "DESTINATAIRE"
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
        Me.Text17.Text = "Référence :"
        Me.Text17.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text18
        '
        Me.Text18.BackColor = System.Drawing.Color.Transparent
        Me.Text18.BorderColor = System.Drawing.Color.Black
        Me.Text18.CanGrow = False
        Me.Text18.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text18.ForeColor = System.Drawing.Color.Black
        Me.Text18.Location = New System.Drawing.Point(17, 108)
        Me.Text18.Name = "Text18"
        Me.Text18.Size = New System.Drawing.Size(142, 17)
        Me.Text18.StylePriority.UseBackColor = False
        Me.Text18.Text = "Pays :"
        Me.Text18.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text4
        '
        Me.Text4.BackColor = System.Drawing.Color.Transparent
        Me.Text4.BorderColor = System.Drawing.Color.Black
        Me.Text4.CanGrow = False
        Me.Text4.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text4.ForeColor = System.Drawing.Color.Black
        Me.Text4.Location = New System.Drawing.Point(17, 75)
        Me.Text4.Name = "Text4"
        Me.Text4.Size = New System.Drawing.Size(142, 33)
        Me.Text4.StylePriority.UseBackColor = False
        Me.Text4.Text = "Adresse :"
        Me.Text4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text5
        '
        Me.Text5.BackColor = System.Drawing.Color.Transparent
        Me.Text5.BorderColor = System.Drawing.Color.Black
        Me.Text5.CanGrow = False
        Me.Text5.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Text5.ForeColor = System.Drawing.Color.Black
        Me.Text5.Location = New System.Drawing.Point(17, 125)
        Me.Text5.Name = "Text5"
        Me.Text5.Size = New System.Drawing.Size(142, 17)
        Me.Text5.StylePriority.UseBackColor = False
        Me.Text5.Text = "Mail :"
        Me.Text5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBenefCode
        '
        Me.lblBenefCode.BackColor = System.Drawing.Color.Transparent
        Me.lblBenefCode.BorderColor = System.Drawing.Color.Black
        Me.lblBenefCode.CanGrow = False
        Me.lblBenefCode.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblBenefCode.ForeColor = System.Drawing.Color.Black
        Me.lblBenefCode.Location = New System.Drawing.Point(158, 25)
        Me.lblBenefCode.Name = "lblBenefCode"
        Me.lblBenefCode.Size = New System.Drawing.Size(508, 17)
        Me.lblBenefCode.StylePriority.UseBackColor = False
        Me.lblBenefCode.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBenefRS
        '
        Me.lblBenefRS.BackColor = System.Drawing.Color.Transparent
        Me.lblBenefRS.BorderColor = System.Drawing.Color.Black
        Me.lblBenefRS.CanGrow = False
        Me.lblBenefRS.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblBenefRS.ForeColor = System.Drawing.Color.Black
        Me.lblBenefRS.Location = New System.Drawing.Point(158, 42)
        Me.lblBenefRS.Name = "lblBenefRS"
        Me.lblBenefRS.Size = New System.Drawing.Size(508, 17)
        Me.lblBenefRS.StylePriority.UseBackColor = False
        Me.lblBenefRS.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBenefRef
        '
        Me.lblBenefRef.BackColor = System.Drawing.Color.Transparent
        Me.lblBenefRef.BorderColor = System.Drawing.Color.Black
        Me.lblBenefRef.CanGrow = False
        Me.lblBenefRef.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblBenefRef.ForeColor = System.Drawing.Color.Black
        Me.lblBenefRef.Location = New System.Drawing.Point(158, 58)
        Me.lblBenefRef.Name = "lblBenefRef"
        Me.lblBenefRef.Size = New System.Drawing.Size(508, 17)
        Me.lblBenefRef.StylePriority.UseBackColor = False
        Me.lblBenefRef.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBenefMail
        '
        Me.lblBenefMail.BackColor = System.Drawing.Color.Transparent
        Me.lblBenefMail.BorderColor = System.Drawing.Color.Black
        Me.lblBenefMail.CanGrow = False
        Me.lblBenefMail.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblBenefMail.ForeColor = System.Drawing.Color.Black
        Me.lblBenefMail.Location = New System.Drawing.Point(158, 125)
        Me.lblBenefMail.Name = "lblBenefMail"
        Me.lblBenefMail.Size = New System.Drawing.Size(508, 17)
        Me.lblBenefMail.StylePriority.UseBackColor = False
        Me.lblBenefMail.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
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
        Me.Text6.Text = "Code destinataire :"
        Me.Text6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBenefAd1
        '
        Me.lblBenefAd1.BackColor = System.Drawing.Color.Transparent
        Me.lblBenefAd1.BorderColor = System.Drawing.Color.Black
        Me.lblBenefAd1.CanGrow = False
        Me.lblBenefAd1.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblBenefAd1.ForeColor = System.Drawing.Color.Black
        Me.lblBenefAd1.Location = New System.Drawing.Point(158, 75)
        Me.lblBenefAd1.Name = "lblBenefAd1"
        Me.lblBenefAd1.Size = New System.Drawing.Size(508, 17)
        Me.lblBenefAd1.StylePriority.UseBackColor = False
        Me.lblBenefAd1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBenefAd2
        '
        Me.lblBenefAd2.BackColor = System.Drawing.Color.Transparent
        Me.lblBenefAd2.BorderColor = System.Drawing.Color.Black
        Me.lblBenefAd2.CanGrow = False
        Me.lblBenefAd2.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblBenefAd2.ForeColor = System.Drawing.Color.Black
        Me.lblBenefAd2.Location = New System.Drawing.Point(158, 92)
        Me.lblBenefAd2.Name = "lblBenefAd2"
        Me.lblBenefAd2.Size = New System.Drawing.Size(508, 17)
        Me.lblBenefAd2.StylePriority.UseBackColor = False
        Me.lblBenefAd2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblPaysBenef
        '
        Me.lblPaysBenef.BackColor = System.Drawing.Color.Transparent
        Me.lblPaysBenef.BorderColor = System.Drawing.Color.Black
        Me.lblPaysBenef.CanGrow = False
        Me.lblPaysBenef.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.lblPaysBenef.ForeColor = System.Drawing.Color.Black
        Me.lblPaysBenef.Location = New System.Drawing.Point(158, 108)
        Me.lblPaysBenef.Name = "lblPaysBenef"
        Me.lblPaysBenef.Size = New System.Drawing.Size(508, 17)
        Me.lblPaysBenef.StylePriority.UseBackColor = False
        Me.lblPaysBenef.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Box1
        '
        Me.Box1.BackColor = System.Drawing.Color.Transparent
        Me.Box1.BorderColor = System.Drawing.Color.Black
        Me.Box1.Borders = DevExpress.XtraPrinting.BorderSide.All
        Me.Box1.Location = New System.Drawing.Point(0, 8)
        Me.Box1.Name = "Box1"
        Me.Box1.Size = New System.Drawing.Size(667, 142)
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
        Me.Text31.Text = "DEMANDE(S) DE REGLEMENT"
        Me.Text31.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrControl1
        '
        Me.XrControl1.BackColor = System.Drawing.Color.Transparent
        Me.XrControl1.BorderColor = System.Drawing.Color.Black
        Me.XrControl1.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top Or DevExpress.XtraPrinting.BorderSide.Right), DevExpress.XtraPrinting.BorderSide)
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
        Me.XrControl3.Borders = CType((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Right Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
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
        Me.lblTitre.Text = "lblTitre"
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
        Me.Box2.Borders = DevExpress.XtraPrinting.BorderSide.All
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
        'XR_SMR_GroupeDestinatairesDetail
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.GroupHeaderBeneficiaire, Me.GroupFooter, Me.PageHeader, Me.PageFooter, Me.GroupHeaderRemise})
        Me.Margins = New System.Drawing.Printing.Margins(80, 80, 80, 40)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Version = "9.2"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents Text1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text9 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text16 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text23 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text24 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text25 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text10 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDodAgence As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBqeNom As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDodIban2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblRefId As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBqueBIC As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblPaysBanque As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBenefMontantBenefDevise As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text15 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBenefRI As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeaderBeneficiaire As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents Text8 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text17 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text18 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text31 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBenefCode As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBenefRS As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBenefRef As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBenefMail As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBenefAd1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBenefAd2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblPaysBenef As DevExpress.XtraReports.UI.XRLabel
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
    Friend WithEvents XrControl2 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents XrControl3 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents GroupHeaderRemise As DevExpress.XtraReports.UI.GroupHeaderBand
End Class
