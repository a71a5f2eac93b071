<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XR_REL_FichierDeReleveLCR
    Inherits DevExpress.XtraReports.UI.XtraReport

    'Réference requise par le concepteur du rapport standard
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le concepteur du rapport standard
    'Elle peut être modifiée à l'aide du concepteur du rapport standard. 
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso (Not components Is Nothing) Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'REMARQUE : la procédure suivante est requise par le concepteur du rapport standard
    'Elle peut être modifiée à l'aide du concepteur du rapport standard. 
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.lblEcrNomTireur = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblEcrMontant = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblEcrRefTireur = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblEcrRefTire = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblEcrAcceptation = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblEcrDateCreation = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblEcrDateEcheance = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text7 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDateReception = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDateReleve = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text6 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblNomFichier = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text20 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text21 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text22 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text24 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text25 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text26 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text9 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDestinataire = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblRelDevise = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text123 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblMontantTotal = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblRib = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblEcrituresReleve = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text120 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblNumeroReleve = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text121 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDateReglement = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text122 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Text5 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrCrossBandBox1 = New DevExpress.XtraReports.UI.XRCrossBandBox()
        Me.GroupFooterRecap = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.GroupHeaderEntetes = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.GroupFooter = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.XrCrossBandBox2 = New DevExpress.XtraReports.UI.XRCrossBandBox()
        Me.GroupHeader = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.DetailReport = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.Details = New DevExpress.XtraReports.UI.DetailBand()
        Me.DetailReportSautDePage = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.DetailSautDePage = New DevExpress.XtraReports.UI.DetailBand()
        Me.XrPageBreak1 = New DevExpress.XtraReports.UI.XRPageBreak()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Height = 0
        Me.Detail.Name = "Detail"
        '
        'lblEcrNomTireur
        '
        Me.lblEcrNomTireur.BackColor = System.Drawing.Color.Transparent
        Me.lblEcrNomTireur.BorderColor = System.Drawing.Color.Black
        Me.lblEcrNomTireur.CanGrow = False
        Me.lblEcrNomTireur.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblEcrNomTireur.ForeColor = System.Drawing.Color.Black
        Me.lblEcrNomTireur.Location = New System.Drawing.Point(5, 0)
        Me.lblEcrNomTireur.Name = "lblEcrNomTireur"
        Me.lblEcrNomTireur.Size = New System.Drawing.Size(145, 17)
        Me.lblEcrNomTireur.StylePriority.UseBackColor = False
        Me.lblEcrNomTireur.Text = "ECR_NOM_TIREUR"
        Me.lblEcrNomTireur.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblEcrMontant
        '
        Me.lblEcrMontant.BackColor = System.Drawing.Color.Transparent
        Me.lblEcrMontant.BorderColor = System.Drawing.Color.Black
        Me.lblEcrMontant.CanGrow = False
        Me.lblEcrMontant.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblEcrMontant.ForeColor = System.Drawing.Color.Black
        Me.lblEcrMontant.Location = New System.Drawing.Point(275, 0)
        Me.lblEcrMontant.Name = "lblEcrMontant"
        Me.lblEcrMontant.Size = New System.Drawing.Size(106, 17)
        Me.lblEcrMontant.StylePriority.UseBackColor = False
        Me.lblEcrMontant.Text = "ECR_MONTANT"
        Me.lblEcrMontant.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblEcrRefTireur
        '
        Me.lblEcrRefTireur.BackColor = System.Drawing.Color.Transparent
        Me.lblEcrRefTireur.BorderColor = System.Drawing.Color.Black
        Me.lblEcrRefTireur.CanGrow = False
        Me.lblEcrRefTireur.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblEcrRefTireur.ForeColor = System.Drawing.Color.Black
        Me.lblEcrRefTireur.Location = New System.Drawing.Point(565, 0)
        Me.lblEcrRefTireur.Name = "lblEcrRefTireur"
        Me.lblEcrRefTireur.Size = New System.Drawing.Size(100, 17)
        Me.lblEcrRefTireur.StylePriority.UseBackColor = False
        Me.lblEcrRefTireur.Text = "ECR_REFTIREUR"
        Me.lblEcrRefTireur.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblEcrRefTire
        '
        Me.lblEcrRefTire.BackColor = System.Drawing.Color.Transparent
        Me.lblEcrRefTire.BorderColor = System.Drawing.Color.Black
        Me.lblEcrRefTire.CanGrow = False
        Me.lblEcrRefTire.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblEcrRefTire.ForeColor = System.Drawing.Color.Black
        Me.lblEcrRefTire.Location = New System.Drawing.Point(465, 0)
        Me.lblEcrRefTire.Name = "lblEcrRefTire"
        Me.lblEcrRefTire.Size = New System.Drawing.Size(100, 17)
        Me.lblEcrRefTire.StylePriority.UseBackColor = False
        Me.lblEcrRefTire.Text = "ECR_REFTIRE"
        Me.lblEcrRefTire.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblEcrAcceptation
        '
        Me.lblEcrAcceptation.BackColor = System.Drawing.Color.Transparent
        Me.lblEcrAcceptation.BorderColor = System.Drawing.Color.Black
        Me.lblEcrAcceptation.CanGrow = False
        Me.lblEcrAcceptation.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblEcrAcceptation.ForeColor = System.Drawing.Color.Black
        Me.lblEcrAcceptation.Location = New System.Drawing.Point(390, 0)
        Me.lblEcrAcceptation.Name = "lblEcrAcceptation"
        Me.lblEcrAcceptation.Size = New System.Drawing.Size(75, 17)
        Me.lblEcrAcceptation.StylePriority.UseBackColor = False
        Me.lblEcrAcceptation.Text = "ECR_ACCEPTATION"
        Me.lblEcrAcceptation.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblEcrDateCreation
        '
        Me.lblEcrDateCreation.BackColor = System.Drawing.Color.Transparent
        Me.lblEcrDateCreation.BorderColor = System.Drawing.Color.Black
        Me.lblEcrDateCreation.CanGrow = False
        Me.lblEcrDateCreation.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblEcrDateCreation.ForeColor = System.Drawing.Color.Black
        Me.lblEcrDateCreation.Location = New System.Drawing.Point(208, 0)
        Me.lblEcrDateCreation.Name = "lblEcrDateCreation"
        Me.lblEcrDateCreation.Size = New System.Drawing.Size(67, 17)
        Me.lblEcrDateCreation.StylePriority.UseBackColor = False
        Me.lblEcrDateCreation.Text = "ECR_DATECREATION"
        Me.lblEcrDateCreation.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblEcrDateEcheance
        '
        Me.lblEcrDateEcheance.BackColor = System.Drawing.Color.Transparent
        Me.lblEcrDateEcheance.BorderColor = System.Drawing.Color.Black
        Me.lblEcrDateEcheance.CanGrow = False
        Me.lblEcrDateEcheance.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblEcrDateEcheance.ForeColor = System.Drawing.Color.Black
        Me.lblEcrDateEcheance.Location = New System.Drawing.Point(150, 0)
        Me.lblEcrDateEcheance.Name = "lblEcrDateEcheance"
        Me.lblEcrDateEcheance.Size = New System.Drawing.Size(50, 17)
        Me.lblEcrDateEcheance.StylePriority.UseBackColor = False
        Me.lblEcrDateEcheance.Text = "ECR_DATEECHEANCE"
        Me.lblEcrDateEcheance.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text7
        '
        Me.Text7.BackColor = System.Drawing.Color.Transparent
        Me.Text7.BorderColor = System.Drawing.Color.Black
        Me.Text7.CanGrow = False
        Me.Text7.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text7.ForeColor = System.Drawing.Color.Black
        Me.Text7.Location = New System.Drawing.Point(0, 17)
        Me.Text7.Name = "Text7"
        Me.Text7.Size = New System.Drawing.Size(158, 13)
        Me.Text7.StylePriority.UseBackColor = False
        Me.Text7.StylePriority.UseTextAlignment = False
        Me.Text7.Text = "Reçu le :"
        Me.Text7.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDateReception
        '
        Me.lblDateReception.BackColor = System.Drawing.Color.Transparent
        Me.lblDateReception.BorderColor = System.Drawing.Color.Black
        Me.lblDateReception.CanGrow = False
        Me.lblDateReception.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblDateReception.ForeColor = System.Drawing.Color.Black
        Me.lblDateReception.Location = New System.Drawing.Point(158, 17)
        Me.lblDateReception.Name = "lblDateReception"
        Me.lblDateReception.Size = New System.Drawing.Size(508, 13)
        Me.lblDateReception.StylePriority.UseBackColor = False
        Me.lblDateReception.StylePriority.UseTextAlignment = False
        Me.lblDateReception.Text = "DATE_RECEPTION"
        Me.lblDateReception.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDateReleve
        '
        Me.lblDateReleve.BackColor = System.Drawing.Color.Transparent
        Me.lblDateReleve.BorderColor = System.Drawing.Color.Black
        Me.lblDateReleve.CanGrow = False
        Me.lblDateReleve.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblDateReleve.ForeColor = System.Drawing.Color.Black
        Me.lblDateReleve.Location = New System.Drawing.Point(158, 33)
        Me.lblDateReleve.Name = "lblDateReleve"
        Me.lblDateReleve.Size = New System.Drawing.Size(508, 13)
        Me.lblDateReleve.StylePriority.UseBackColor = False
        Me.lblDateReleve.StylePriority.UseTextAlignment = False
        Me.lblDateReleve.Text = "@Date_Releve"
        Me.lblDateReleve.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text1
        '
        Me.Text1.BackColor = System.Drawing.Color.Transparent
        Me.Text1.BorderColor = System.Drawing.Color.Black
        Me.Text1.CanGrow = False
        Me.Text1.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text1.ForeColor = System.Drawing.Color.Black
        Me.Text1.Location = New System.Drawing.Point(0, 50)
        Me.Text1.Name = "Text1"
        Me.Text1.Size = New System.Drawing.Size(158, 13)
        Me.Text1.StylePriority.UseBackColor = False
        Me.Text1.StylePriority.UseTextAlignment = False
        Me.Text1.Text = "Destinataire du relevé : "
        Me.Text1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text6
        '
        Me.Text6.BackColor = System.Drawing.Color.Transparent
        Me.Text6.BorderColor = System.Drawing.Color.Black
        Me.Text6.CanGrow = False
        Me.Text6.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text6.ForeColor = System.Drawing.Color.Black
        Me.Text6.Location = New System.Drawing.Point(0, 0)
        Me.Text6.Name = "Text6"
        Me.Text6.Size = New System.Drawing.Size(158, 13)
        Me.Text6.StylePriority.UseBackColor = False
        Me.Text6.StylePriority.UseTextAlignment = False
        Me.Text6.Text = "Fichier analysé :"
        Me.Text6.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblNomFichier
        '
        Me.lblNomFichier.BackColor = System.Drawing.Color.Transparent
        Me.lblNomFichier.BorderColor = System.Drawing.Color.Black
        Me.lblNomFichier.CanGrow = False
        Me.lblNomFichier.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblNomFichier.ForeColor = System.Drawing.Color.Black
        Me.lblNomFichier.Location = New System.Drawing.Point(158, 0)
        Me.lblNomFichier.Name = "lblNomFichier"
        Me.lblNomFichier.Size = New System.Drawing.Size(508, 13)
        Me.lblNomFichier.StylePriority.UseBackColor = False
        Me.lblNomFichier.StylePriority.UseTextAlignment = False
        Me.lblNomFichier.Text = "NOM_FICHIER"
        Me.lblNomFichier.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text20
        '
        Me.Text20.BackColor = System.Drawing.Color.Transparent
        Me.Text20.BorderColor = System.Drawing.Color.Black
        Me.Text20.CanGrow = False
        Me.Text20.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text20.ForeColor = System.Drawing.Color.Black
        Me.Text20.Location = New System.Drawing.Point(8, 17)
        Me.Text20.Name = "Text20"
        Me.Text20.Size = New System.Drawing.Size(145, 17)
        Me.Text20.StylePriority.UseBackColor = False
        Me.Text20.Text = "Tireur"
        Me.Text20.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text21
        '
        Me.Text21.BackColor = System.Drawing.Color.Transparent
        Me.Text21.BorderColor = System.Drawing.Color.Black
        Me.Text21.CanGrow = False
        Me.Text21.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text21.ForeColor = System.Drawing.Color.Black
        Me.Text21.Location = New System.Drawing.Point(153, 17)
        Me.Text21.Name = "Text21"
        Me.Text21.Size = New System.Drawing.Size(50, 17)
        Me.Text21.StylePriority.UseBackColor = False
        Me.Text21.Text = "Echéance"
        Me.Text21.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text22
        '
        Me.Text22.BackColor = System.Drawing.Color.Transparent
        Me.Text22.BorderColor = System.Drawing.Color.Black
        Me.Text22.CanGrow = False
        Me.Text22.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text22.ForeColor = System.Drawing.Color.Black
        Me.Text22.Location = New System.Drawing.Point(208, 17)
        Me.Text22.Name = "Text22"
        Me.Text22.Size = New System.Drawing.Size(60, 17)
        Me.Text22.StylePriority.UseBackColor = False
        Me.Text22.Text = "Création"
        Me.Text22.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text24
        '
        Me.Text24.BackColor = System.Drawing.Color.Transparent
        Me.Text24.BorderColor = System.Drawing.Color.Black
        Me.Text24.CanGrow = False
        Me.Text24.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text24.ForeColor = System.Drawing.Color.Black
        Me.Text24.Location = New System.Drawing.Point(275, 17)
        Me.Text24.Name = "Text24"
        Me.Text24.Size = New System.Drawing.Size(108, 17)
        Me.Text24.StylePriority.UseBackColor = False
        Me.Text24.Text = "Montant    "
        Me.Text24.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'Text25
        '
        Me.Text25.BackColor = System.Drawing.Color.Transparent
        Me.Text25.BorderColor = System.Drawing.Color.Black
        Me.Text25.CanGrow = False
        Me.Text25.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text25.ForeColor = System.Drawing.Color.Black
        Me.Text25.Location = New System.Drawing.Point(392, 17)
        Me.Text25.Name = "Text25"
        Me.Text25.Size = New System.Drawing.Size(75, 17)
        Me.Text25.StylePriority.UseBackColor = False
        Me.Text25.Text = "Acceptation"
        Me.Text25.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'Text26
        '
        Me.Text26.BackColor = System.Drawing.Color.Transparent
        Me.Text26.BorderColor = System.Drawing.Color.Black
        Me.Text26.CanGrow = False
        Me.Text26.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text26.ForeColor = System.Drawing.Color.Black
        Me.Text26.Location = New System.Drawing.Point(467, 17)
        Me.Text26.Name = "Text26"
        Me.Text26.Size = New System.Drawing.Size(100, 17)
        Me.Text26.StylePriority.UseBackColor = False
        Me.Text26.Text = "Réf Tiré"
        Me.Text26.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text4
        '
        Me.Text4.BackColor = System.Drawing.Color.Transparent
        Me.Text4.BorderColor = System.Drawing.Color.Black
        Me.Text4.CanGrow = False
        Me.Text4.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.Text4.ForeColor = System.Drawing.Color.Black
        Me.Text4.Location = New System.Drawing.Point(567, 17)
        Me.Text4.Name = "Text4"
        Me.Text4.Size = New System.Drawing.Size(95, 17)
        Me.Text4.StylePriority.UseBackColor = False
        Me.Text4.Text = "Réf Tireur"
        Me.Text4.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text9
        '
        Me.Text9.BackColor = System.Drawing.Color.Transparent
        Me.Text9.BorderColor = System.Drawing.Color.Black
        Me.Text9.CanGrow = False
        Me.Text9.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text9.ForeColor = System.Drawing.Color.Black
        Me.Text9.Location = New System.Drawing.Point(0, 67)
        Me.Text9.Name = "Text9"
        Me.Text9.Size = New System.Drawing.Size(158, 13)
        Me.Text9.StylePriority.UseBackColor = False
        Me.Text9.StylePriority.UseTextAlignment = False
        Me.Text9.Text = "Devise :"
        Me.Text9.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDestinataire
        '
        Me.lblDestinataire.BackColor = System.Drawing.Color.Transparent
        Me.lblDestinataire.BorderColor = System.Drawing.Color.Black
        Me.lblDestinataire.CanGrow = False
        Me.lblDestinataire.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblDestinataire.ForeColor = System.Drawing.Color.Black
        Me.lblDestinataire.Location = New System.Drawing.Point(158, 50)
        Me.lblDestinataire.Name = "lblDestinataire"
        Me.lblDestinataire.Size = New System.Drawing.Size(508, 13)
        Me.lblDestinataire.StylePriority.UseBackColor = False
        Me.lblDestinataire.StylePriority.UseTextAlignment = False
        Me.lblDestinataire.Text = "DESTINATAIRE"
        Me.lblDestinataire.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblRelDevise
        '
        Me.lblRelDevise.BackColor = System.Drawing.Color.Transparent
        Me.lblRelDevise.BorderColor = System.Drawing.Color.Black
        Me.lblRelDevise.CanGrow = False
        Me.lblRelDevise.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblRelDevise.ForeColor = System.Drawing.Color.Black
        Me.lblRelDevise.Location = New System.Drawing.Point(158, 67)
        Me.lblRelDevise.Name = "lblRelDevise"
        Me.lblRelDevise.Size = New System.Drawing.Size(508, 13)
        Me.lblRelDevise.StylePriority.UseBackColor = False
        Me.lblRelDevise.StylePriority.UseTextAlignment = False
        Me.lblRelDevise.Text = "REL_DEVISE"
        Me.lblRelDevise.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrPageInfo1, Me.lblDate, Me.Text2})
        Me.PageHeader.Height = 60
        Me.PageHeader.Name = "PageHeader"
        '
        'XrPageInfo1
        '
        Me.XrPageInfo1.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.XrPageInfo1.Format = "Page {0} / {1}"
        Me.XrPageInfo1.Location = New System.Drawing.Point(375, 0)
        Me.XrPageInfo1.Name = "XrPageInfo1"
        Me.XrPageInfo1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrPageInfo1.Size = New System.Drawing.Size(292, 17)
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
        Me.lblDate.Size = New System.Drawing.Size(375, 17)
        Me.lblDate.StylePriority.UseFont = False
        Me.lblDate.StylePriority.UsePadding = False
        Me.lblDate.StylePriority.UseTextAlignment = False
        Me.lblDate.Text = "Date"
        Me.lblDate.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text2
        '
        Me.Text2.BackColor = System.Drawing.Color.LightGray
        Me.Text2.BorderColor = System.Drawing.Color.Black
        Me.Text2.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.Text2.CanGrow = False
        Me.Text2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Text2.ForeColor = System.Drawing.Color.Black
        Me.Text2.Location = New System.Drawing.Point(0, 25)
        Me.Text2.Name = "Text2"
        Me.Text2.Size = New System.Drawing.Size(667, 25)
        Me.Text2.StylePriority.UseBackColor = False
        Me.Text2.StylePriority.UseBorders = False
        Me.Text2.StylePriority.UseTextAlignment = False
        Me.Text2.Text = "Relevé des effets à payer"
        Me.Text2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel1})
        Me.PageFooter.Height = 32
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
        Me.XrLabel1.Size = New System.Drawing.Size(667, 15)
        Me.XrLabel1.StylePriority.UseBackColor = False
        Me.XrLabel1.Text = "TURBO Suite Entreprise v2"
        Me.XrLabel1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'XrLabel2
        '
        Me.XrLabel2.BackColor = System.Drawing.Color.Transparent
        Me.XrLabel2.BorderColor = System.Drawing.Color.Black
        Me.XrLabel2.CanGrow = False
        Me.XrLabel2.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XrLabel2.ForeColor = System.Drawing.Color.Black
        Me.XrLabel2.Location = New System.Drawing.Point(0, 33)
        Me.XrLabel2.Name = "XrLabel2"
        Me.XrLabel2.Size = New System.Drawing.Size(158, 13)
        Me.XrLabel2.StylePriority.UseBackColor = False
        Me.XrLabel2.StylePriority.UseTextAlignment = False
        Me.XrLabel2.Text = "Relevés des effets à payer du :"
        Me.XrLabel2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'Text123
        '
        Me.Text123.BackColor = System.Drawing.Color.Transparent
        Me.Text123.BorderColor = System.Drawing.Color.Black
        Me.Text123.CanGrow = False
        Me.Text123.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text123.ForeColor = System.Drawing.Color.Black
        Me.Text123.KeepTogether = True
        Me.Text123.Location = New System.Drawing.Point(0, 67)
        Me.Text123.Name = "Text123"
        Me.Text123.Size = New System.Drawing.Size(117, 13)
        Me.Text123.StylePriority.UseBackColor = False
        Me.Text123.StylePriority.UseTextAlignment = False
        Me.Text123.Text = "Compte bancaire : "
        Me.Text123.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.Text123.Visible = False
        '
        'lblMontantTotal
        '
        Me.lblMontantTotal.BackColor = System.Drawing.Color.Transparent
        Me.lblMontantTotal.BorderColor = System.Drawing.Color.Black
        Me.lblMontantTotal.CanGrow = False
        Me.lblMontantTotal.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblMontantTotal.ForeColor = System.Drawing.Color.Black
        Me.lblMontantTotal.KeepTogether = True
        Me.lblMontantTotal.Location = New System.Drawing.Point(117, 33)
        Me.lblMontantTotal.Name = "lblMontantTotal"
        Me.lblMontantTotal.Size = New System.Drawing.Size(550, 13)
        Me.lblMontantTotal.StylePriority.UseBackColor = False
        Me.lblMontantTotal.StylePriority.UseTextAlignment = False
        Me.lblMontantTotal.Text = "MONTANT_TOTAL"
        Me.lblMontantTotal.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.lblMontantTotal.Visible = False
        '
        'lblRib
        '
        Me.lblRib.BackColor = System.Drawing.Color.Transparent
        Me.lblRib.BorderColor = System.Drawing.Color.Black
        Me.lblRib.CanGrow = False
        Me.lblRib.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblRib.ForeColor = System.Drawing.Color.Black
        Me.lblRib.KeepTogether = True
        Me.lblRib.Location = New System.Drawing.Point(117, 67)
        Me.lblRib.Name = "lblRib"
        Me.lblRib.Size = New System.Drawing.Size(550, 13)
        Me.lblRib.StylePriority.UseBackColor = False
        Me.lblRib.StylePriority.UseTextAlignment = False
        Me.lblRib.Text = "DOS_CB DOS_CG DOS_COMPTE DOS_CLERIB"
        Me.lblRib.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.lblRib.Visible = False
        '
        'lblEcrituresReleve
        '
        Me.lblEcrituresReleve.BackColor = System.Drawing.Color.Transparent
        Me.lblEcrituresReleve.BorderColor = System.Drawing.Color.Black
        Me.lblEcrituresReleve.CanGrow = False
        Me.lblEcrituresReleve.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblEcrituresReleve.ForeColor = System.Drawing.Color.Black
        Me.lblEcrituresReleve.KeepTogether = True
        Me.lblEcrituresReleve.Location = New System.Drawing.Point(117, 17)
        Me.lblEcrituresReleve.Name = "lblEcrituresReleve"
        Me.lblEcrituresReleve.Size = New System.Drawing.Size(550, 13)
        Me.lblEcrituresReleve.StylePriority.UseBackColor = False
        Me.lblEcrituresReleve.StylePriority.UseTextAlignment = False
        Me.lblEcrituresReleve.Text = "NB_ECRITURES_RELEVE"
        Me.lblEcrituresReleve.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.lblEcrituresReleve.Visible = False
        '
        'Text120
        '
        Me.Text120.BackColor = System.Drawing.Color.Transparent
        Me.Text120.BorderColor = System.Drawing.Color.Black
        Me.Text120.CanGrow = False
        Me.Text120.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text120.ForeColor = System.Drawing.Color.Black
        Me.Text120.KeepTogether = True
        Me.Text120.Location = New System.Drawing.Point(0, 17)
        Me.Text120.Name = "Text120"
        Me.Text120.Size = New System.Drawing.Size(117, 13)
        Me.Text120.StylePriority.UseBackColor = False
        Me.Text120.StylePriority.UseTextAlignment = False
        Me.Text120.Text = "Nombre de LCR : "
        Me.Text120.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.Text120.Visible = False
        '
        'lblNumeroReleve
        '
        Me.lblNumeroReleve.BackColor = System.Drawing.Color.Transparent
        Me.lblNumeroReleve.BorderColor = System.Drawing.Color.Black
        Me.lblNumeroReleve.CanGrow = False
        Me.lblNumeroReleve.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblNumeroReleve.ForeColor = System.Drawing.Color.Black
        Me.lblNumeroReleve.KeepTogether = True
        Me.lblNumeroReleve.Location = New System.Drawing.Point(142, 0)
        Me.lblNumeroReleve.Name = "lblNumeroReleve"
        Me.lblNumeroReleve.Size = New System.Drawing.Size(525, 17)
        Me.lblNumeroReleve.StylePriority.UseBackColor = False
        Me.lblNumeroReleve.StylePriority.UseTextAlignment = False
        Me.lblNumeroReleve.Text = "NUMERO_RELEVE"
        Me.lblNumeroReleve.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.lblNumeroReleve.Visible = False
        '
        'Text121
        '
        Me.Text121.BackColor = System.Drawing.Color.Transparent
        Me.Text121.BorderColor = System.Drawing.Color.Black
        Me.Text121.CanGrow = False
        Me.Text121.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text121.ForeColor = System.Drawing.Color.Black
        Me.Text121.KeepTogether = True
        Me.Text121.Location = New System.Drawing.Point(0, 33)
        Me.Text121.Name = "Text121"
        Me.Text121.Size = New System.Drawing.Size(117, 13)
        Me.Text121.StylePriority.UseBackColor = False
        Me.Text121.StylePriority.UseTextAlignment = False
        Me.Text121.Text = "Montant total :"
        Me.Text121.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.Text121.Visible = False
        '
        'lblDateReglement
        '
        Me.lblDateReglement.BackColor = System.Drawing.Color.Transparent
        Me.lblDateReglement.BorderColor = System.Drawing.Color.Black
        Me.lblDateReglement.CanGrow = False
        Me.lblDateReglement.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblDateReglement.ForeColor = System.Drawing.Color.Black
        Me.lblDateReglement.Location = New System.Drawing.Point(117, 50)
        Me.lblDateReglement.Name = "lblDateReglement"
        Me.lblDateReglement.Size = New System.Drawing.Size(550, 13)
        Me.lblDateReglement.StylePriority.UseBackColor = False
        Me.lblDateReglement.StylePriority.UseTextAlignment = False
        Me.lblDateReglement.Text = "DATE_REGLEMENT"
        Me.lblDateReglement.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.lblDateReglement.Visible = False
        '
        'Text122
        '
        Me.Text122.BackColor = System.Drawing.Color.Transparent
        Me.Text122.BorderColor = System.Drawing.Color.Black
        Me.Text122.CanGrow = False
        Me.Text122.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Text122.ForeColor = System.Drawing.Color.Black
        Me.Text122.KeepTogether = True
        Me.Text122.Location = New System.Drawing.Point(0, 50)
        Me.Text122.Name = "Text122"
        Me.Text122.Size = New System.Drawing.Size(117, 13)
        Me.Text122.StylePriority.UseBackColor = False
        Me.Text122.StylePriority.UseTextAlignment = False
        Me.Text122.Text = "Date de réglement :"
        Me.Text122.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.Text122.Visible = False
        '
        'Text5
        '
        Me.Text5.BackColor = System.Drawing.Color.Transparent
        Me.Text5.BorderColor = System.Drawing.Color.Black
        Me.Text5.CanGrow = False
        Me.Text5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Text5.ForeColor = System.Drawing.Color.Black
        Me.Text5.KeepTogether = True
        Me.Text5.Location = New System.Drawing.Point(0, 0)
        Me.Text5.Name = "Text5"
        Me.Text5.Size = New System.Drawing.Size(142, 17)
        Me.Text5.StylePriority.UseBackColor = False
        Me.Text5.StylePriority.UseTextAlignment = False
        Me.Text5.Text = "Récapitulatif du relevé n°"
        Me.Text5.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        Me.Text5.Visible = False
        '
        'XrCrossBandBox1
        '
        Me.XrCrossBandBox1.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox1.BorderWidth = 1
        Me.XrCrossBandBox1.EndBand = Me.GroupFooterRecap
        Me.XrCrossBandBox1.EndPoint = New System.Drawing.Point(0, 2)
        Me.XrCrossBandBox1.Name = "XrCrossBandBox1"
        Me.XrCrossBandBox1.StartBand = Me.GroupHeaderEntetes
        Me.XrCrossBandBox1.StartPoint = New System.Drawing.Point(0, 50)
        Me.XrCrossBandBox1.Width = 667
        '
        'GroupFooterRecap
        '
        Me.GroupFooterRecap.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblNumeroReleve, Me.lblRib, Me.Text121, Me.lblDateReglement, Me.Text122, Me.Text5, Me.Text123, Me.lblMontantTotal, Me.Text120, Me.lblEcrituresReleve})
        Me.GroupFooterRecap.Height = 98
        Me.GroupFooterRecap.Name = "GroupFooterRecap"
        Me.GroupFooterRecap.RepeatEveryPage = True
        '
        'GroupHeaderEntetes
        '
        Me.GroupHeaderEntetes.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.Text26, Me.Text21, Me.Text22, Me.Text24, Me.Text25, Me.Text20, Me.Text4})
        Me.GroupHeaderEntetes.Height = 55
        Me.GroupHeaderEntetes.Name = "GroupHeaderEntetes"
        Me.GroupHeaderEntetes.RepeatEveryPage = True
        '
        'GroupFooter
        '
        Me.GroupFooter.GroupUnion = DevExpress.XtraReports.UI.GroupFooterUnion.WithLastDetail
        Me.GroupFooter.Height = 1
        Me.GroupFooter.Level = 1
        Me.GroupFooter.Name = "GroupFooter"
        Me.GroupFooter.RepeatEveryPage = True
        '
        'XrCrossBandBox2
        '
        Me.XrCrossBandBox2.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox2.BorderWidth = 1
        Me.XrCrossBandBox2.EndBand = Me.GroupHeaderEntetes
        Me.XrCrossBandBox2.EndPoint = New System.Drawing.Point(0, 42)
        Me.XrCrossBandBox2.Name = "XrCrossBandBox2"
        Me.XrCrossBandBox2.StartBand = Me.GroupHeaderEntetes
        Me.XrCrossBandBox2.StartPoint = New System.Drawing.Point(0, 8)
        Me.XrCrossBandBox2.Width = 667
        '
        'GroupHeader
        '
        Me.GroupHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel2, Me.lblRelDevise, Me.lblDestinataire, Me.Text9, Me.lblNomFichier, Me.Text1, Me.lblDateReleve, Me.lblDateReception, Me.Text7, Me.Text6})
        Me.GroupHeader.Height = 83
        Me.GroupHeader.Level = 1
        Me.GroupHeader.Name = "GroupHeader"
        Me.GroupHeader.RepeatEveryPage = True
        '
        'DetailReport
        '
        Me.DetailReport.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Details})
        Me.DetailReport.Level = 0
        Me.DetailReport.Name = "DetailReport"
        '
        'Details
        '
        Me.Details.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblEcrDateCreation, Me.lblEcrRefTire, Me.lblEcrAcceptation, Me.lblEcrMontant, Me.lblEcrRefTireur, Me.lblEcrDateEcheance, Me.lblEcrNomTireur})
        Me.Details.Height = 22
        Me.Details.Name = "Details"
        '
        'DetailReportSautDePage
        '
        Me.DetailReportSautDePage.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailSautDePage})
        Me.DetailReportSautDePage.Level = 1
        Me.DetailReportSautDePage.Name = "DetailReportSautDePage"
        '
        'DetailSautDePage
        '
        Me.DetailSautDePage.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrPageBreak1})
        Me.DetailSautDePage.Height = 2
        Me.DetailSautDePage.Name = "DetailSautDePage"
        '
        'XrPageBreak1
        '
        Me.XrPageBreak1.Location = New System.Drawing.Point(0, 0)
        Me.XrPageBreak1.Name = "XrPageBreak1"
        '
        'XR_REL_FichierDeReleveLCR
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.PageHeader, Me.PageFooter, Me.GroupHeader, Me.GroupHeaderEntetes, Me.GroupFooterRecap, Me.GroupFooter, Me.DetailReport, Me.DetailReportSautDePage})
        Me.CrossBandControls.AddRange(New DevExpress.XtraReports.UI.XRCrossBandControl() {Me.XrCrossBandBox1, Me.XrCrossBandBox2})
        Me.Margins = New System.Drawing.Printing.Margins(80, 80, 100, 40)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Version = "9.2"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents Text7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDateReception As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDateReleve As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNomFichier As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text20 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text21 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text22 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text24 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text25 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text26 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text9 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDestinataire As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblRelDevise As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents Text2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents lblDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblEcrMontant As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblEcrRefTireur As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblEcrRefTire As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblEcrAcceptation As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblEcrDateCreation As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblEcrDateEcheance As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblEcrNomTireur As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text123 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text122 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDateReglement As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text121 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNumeroReleve As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text120 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblEcrituresReleve As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblRib As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblMontantTotal As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrCrossBandBox1 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents XrCrossBandBox2 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents GroupHeader As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderEntetes As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupFooter As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents GroupFooterRecap As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents DetailReport As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Details As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailReportSautDePage As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailSautDePage As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents XrPageBreak1 As DevExpress.XtraReports.UI.XRPageBreak

End Class
