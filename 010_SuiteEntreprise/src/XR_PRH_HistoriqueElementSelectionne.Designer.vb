<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XR_PRH_HistoriqueElementSelectionne
    Inherits DevExpress.XtraReports.UI.XtraReport

    'Required by the Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.  Do not modify it
    'using the code editor.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.  Do not modify it
    'using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand
        Me.lblDateAction = New DevExpress.XtraReports.UI.XRLabel
        Me.lblProfil = New DevExpress.XtraReports.UI.XRLabel
        Me.lblLibelleAction = New DevExpress.XtraReports.UI.XRLabel
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo
        Me.Text1 = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDateAction_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeaderTitles = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.lblAction = New DevExpress.XtraReports.UI.XRLabel
        Me.lblProfil_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblLibelleAction_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblAction_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.DetailReportSignature = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailSignature = New DevExpress.XtraReports.UI.DetailBand
        Me.lblEmetteur = New DevExpress.XtraReports.UI.XRLabel
        Me.lblRibIban = New DevExpress.XtraReports.UI.XRLabel
        Me.lblNbRemise = New DevExpress.XtraReports.UI.XRLabel
        Me.lblMontantTotalFichier = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCommentaire = New DevExpress.XtraReports.UI.XRLabel
        Me.lblAgence = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBanque = New DevExpress.XtraReports.UI.XRLabel
        Me.lblEmetteur_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblBanque_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblAgence_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblRibIban_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblCommentaire_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblNbRemise_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblMontantTotal_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.DetailReportRemiseFichierSigne = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailRemiseFichierSigne = New DevExpress.XtraReports.UI.DetailBand
        Me.lblTypeRemise_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblReferenceRemise_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDateExecutionRemise_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblNbOpeRemise_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblMontantTotalRemise_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDeviseRemise_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeaderRemise = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.lblNbOpeRemise = New DevExpress.XtraReports.UI.XRLabel
        Me.lblMontantTotalRemise = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDeviseRemise = New DevExpress.XtraReports.UI.XRLabel
        Me.lblTypeRemise = New DevExpress.XtraReports.UI.XRLabel
        Me.lblReferenceRemise = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDateExecutionRemise = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupFooterRemise = New DevExpress.XtraReports.UI.GroupFooterBand
        Me.DetailReportSignataire = New DevExpress.XtraReports.UI.DetailReportBand
        Me.DetailSignataire = New DevExpress.XtraReports.UI.DetailBand
        Me.lblSignataire_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblDateSignature_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupHeaderSignataire = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.lblNbSignataire_Value = New DevExpress.XtraReports.UI.XRLabel
        Me.lblNbSignataire = New DevExpress.XtraReports.UI.XRLabel
        Me.lblInfoCompl = New DevExpress.XtraReports.UI.XRLabel
        Me.GroupFooterSignataire = New DevExpress.XtraReports.UI.GroupFooterBand
        Me.GroupHeaderEnteteSignataire = New DevExpress.XtraReports.UI.GroupHeaderBand
        Me.lblSignataire = New DevExpress.XtraReports.UI.XRLabel
        Me.lbldateSignature = New DevExpress.XtraReports.UI.XRLabel
        Me.XrCrossBandBoxRemiseTitle = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.XrCrossBandBoxRemise = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.XrCrossBandBox2 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.XrCrossBandBox1 = New DevExpress.XtraReports.UI.XRCrossBandBox
        Me.lblSocieteEmetterice = New DevExpress.XtraReports.UI.XRLabel
        Me.lblSocieteEmetterice_Value = New DevExpress.XtraReports.UI.XRLabel
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.BackColor = System.Drawing.Color.Transparent
        Me.Detail.Height = 0
        Me.Detail.Name = "Detail"
        Me.Detail.StylePriority.UseBackColor = False
        '
        'lblDateAction
        '
        Me.lblDateAction.BackColor = System.Drawing.Color.Transparent
        Me.lblDateAction.BorderColor = System.Drawing.Color.Black
        Me.lblDateAction.CanGrow = False
        Me.lblDateAction.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDateAction.ForeColor = System.Drawing.Color.Black
        Me.lblDateAction.Location = New System.Drawing.Point(8, 8)
        Me.lblDateAction.Name = "lblDateAction"
        Me.lblDateAction.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 0, 0, 0, 100.0!)
        Me.lblDateAction.Size = New System.Drawing.Size(50, 17)
        Me.lblDateAction.StylePriority.UseBackColor = False
        Me.lblDateAction.StylePriority.UsePadding = False
        Me.lblDateAction.StylePriority.UseTextAlignment = False
        Me.lblDateAction.Text = "Date :"
        Me.lblDateAction.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblProfil
        '
        Me.lblProfil.BackColor = System.Drawing.Color.Transparent
        Me.lblProfil.BorderColor = System.Drawing.Color.Black
        Me.lblProfil.CanGrow = False
        Me.lblProfil.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblProfil.ForeColor = System.Drawing.Color.Black
        Me.lblProfil.Location = New System.Drawing.Point(8, 33)
        Me.lblProfil.Name = "lblProfil"
        Me.lblProfil.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 0, 0, 0, 100.0!)
        Me.lblProfil.Size = New System.Drawing.Size(50, 17)
        Me.lblProfil.StylePriority.UseBackColor = False
        Me.lblProfil.StylePriority.UsePadding = False
        Me.lblProfil.StylePriority.UseTextAlignment = False
        Me.lblProfil.Text = "Profil :"
        Me.lblProfil.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblLibelleAction
        '
        Me.lblLibelleAction.BackColor = System.Drawing.Color.Transparent
        Me.lblLibelleAction.BorderColor = System.Drawing.Color.Black
        Me.lblLibelleAction.CanGrow = False
        Me.lblLibelleAction.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblLibelleAction.ForeColor = System.Drawing.Color.Black
        Me.lblLibelleAction.Location = New System.Drawing.Point(8, 75)
        Me.lblLibelleAction.Name = "lblLibelleAction"
        Me.lblLibelleAction.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 0, 0, 0, 100.0!)
        Me.lblLibelleAction.Size = New System.Drawing.Size(50, 17)
        Me.lblLibelleAction.StylePriority.UseBackColor = False
        Me.lblLibelleAction.StylePriority.UsePadding = False
        Me.lblLibelleAction.StylePriority.UseTextAlignment = False
        Me.lblLibelleAction.Text = "Libellé :"
        Me.lblLibelleAction.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'PageHeader
        '
        Me.PageHeader.BackColor = System.Drawing.Color.Transparent
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblDate, Me.XrPageInfo1, Me.Text1})
        Me.PageHeader.Height = 66
        Me.PageHeader.Name = "PageHeader"
        Me.PageHeader.StylePriority.UseBackColor = False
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
        Me.XrPageInfo1.Location = New System.Drawing.Point(358, 0)
        Me.XrPageInfo1.Name = "XrPageInfo1"
        Me.XrPageInfo1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrPageInfo1.Size = New System.Drawing.Size(333, 17)
        Me.XrPageInfo1.StylePriority.UseFont = False
        Me.XrPageInfo1.StylePriority.UseTextAlignment = False
        Me.XrPageInfo1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'Text1
        '
        Me.Text1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Text1.BorderColor = System.Drawing.Color.Black
        Me.Text1.Borders = CType((((DevExpress.XtraPrinting.BorderSide.Left Or DevExpress.XtraPrinting.BorderSide.Top) _
                    Or DevExpress.XtraPrinting.BorderSide.Right) _
                    Or DevExpress.XtraPrinting.BorderSide.Bottom), DevExpress.XtraPrinting.BorderSide)
        Me.Text1.CanGrow = False
        Me.Text1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Text1.ForeColor = System.Drawing.Color.Black
        Me.Text1.Location = New System.Drawing.Point(0, 25)
        Me.Text1.Name = "Text1"
        Me.Text1.Size = New System.Drawing.Size(692, 33)
        Me.Text1.StylePriority.UseBackColor = False
        Me.Text1.StylePriority.UseBorders = False
        Me.Text1.StylePriority.UseTextAlignment = False
        Me.Text1.Text = "Détail de l'action effectuée"
        Me.Text1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleCenter
        '
        'lblDateAction_Value
        '
        Me.lblDateAction_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblDateAction_Value.BorderColor = System.Drawing.Color.Black
        Me.lblDateAction_Value.CanGrow = False
        Me.lblDateAction_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDateAction_Value.ForeColor = System.Drawing.Color.Black
        Me.lblDateAction_Value.Location = New System.Drawing.Point(67, 8)
        Me.lblDateAction_Value.Name = "lblDateAction_Value"
        Me.lblDateAction_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 0, 0, 0, 100.0!)
        Me.lblDateAction_Value.Size = New System.Drawing.Size(617, 17)
        Me.lblDateAction_Value.StylePriority.UseBackColor = False
        Me.lblDateAction_Value.StylePriority.UsePadding = False
        Me.lblDateAction_Value.StylePriority.UseTextAlignment = False
        Me.lblDateAction_Value.Text = "DATE"
        Me.lblDateAction_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'PageFooter
        '
        Me.PageFooter.BackColor = System.Drawing.Color.Transparent
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel1})
        Me.PageFooter.Height = 32
        Me.PageFooter.Name = "PageFooter"
        Me.PageFooter.StylePriority.UseBackColor = False
        '
        'XrLabel1
        '
        Me.XrLabel1.BackColor = System.Drawing.Color.White
        Me.XrLabel1.BorderColor = System.Drawing.Color.Transparent
        Me.XrLabel1.CanGrow = False
        Me.XrLabel1.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.XrLabel1.ForeColor = System.Drawing.Color.Black
        Me.XrLabel1.Location = New System.Drawing.Point(0, 8)
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.Size = New System.Drawing.Size(692, 15)
        Me.XrLabel1.StylePriority.UseBorderColor = False
        Me.XrLabel1.Text = "TURBO Suite Entreprise v2"
        Me.XrLabel1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'GroupHeaderTitles
        '
        Me.GroupHeaderTitles.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblProfil, Me.lblDateAction, Me.lblLibelleAction, Me.lblAction, Me.lblDateAction_Value, Me.lblProfil_Value, Me.lblLibelleAction_Value, Me.lblAction_Value})
        Me.GroupHeaderTitles.Height = 99
        Me.GroupHeaderTitles.Name = "GroupHeaderTitles"
        '
        'lblAction
        '
        Me.lblAction.BackColor = System.Drawing.Color.Transparent
        Me.lblAction.BorderColor = System.Drawing.Color.Black
        Me.lblAction.CanGrow = False
        Me.lblAction.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblAction.ForeColor = System.Drawing.Color.Black
        Me.lblAction.Location = New System.Drawing.Point(8, 50)
        Me.lblAction.Name = "lblAction"
        Me.lblAction.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 0, 0, 0, 100.0!)
        Me.lblAction.Size = New System.Drawing.Size(50, 17)
        Me.lblAction.StylePriority.UseBackColor = False
        Me.lblAction.StylePriority.UsePadding = False
        Me.lblAction.StylePriority.UseTextAlignment = False
        Me.lblAction.Text = "Action :"
        Me.lblAction.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblProfil_Value
        '
        Me.lblProfil_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblProfil_Value.BorderColor = System.Drawing.Color.Black
        Me.lblProfil_Value.CanGrow = False
        Me.lblProfil_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblProfil_Value.ForeColor = System.Drawing.Color.Black
        Me.lblProfil_Value.Location = New System.Drawing.Point(67, 33)
        Me.lblProfil_Value.Name = "lblProfil_Value"
        Me.lblProfil_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 0, 0, 0, 100.0!)
        Me.lblProfil_Value.Size = New System.Drawing.Size(617, 17)
        Me.lblProfil_Value.StylePriority.UseBackColor = False
        Me.lblProfil_Value.StylePriority.UsePadding = False
        Me.lblProfil_Value.StylePriority.UseTextAlignment = False
        Me.lblProfil_Value.Text = "Profil"
        Me.lblProfil_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblLibelleAction_Value
        '
        Me.lblLibelleAction_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblLibelleAction_Value.BorderColor = System.Drawing.Color.Black
        Me.lblLibelleAction_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblLibelleAction_Value.ForeColor = System.Drawing.Color.Black
        Me.lblLibelleAction_Value.Location = New System.Drawing.Point(67, 75)
        Me.lblLibelleAction_Value.Multiline = True
        Me.lblLibelleAction_Value.Name = "lblLibelleAction_Value"
        Me.lblLibelleAction_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 0, 0, 0, 100.0!)
        Me.lblLibelleAction_Value.Size = New System.Drawing.Size(617, 17)
        Me.lblLibelleAction_Value.StylePriority.UseBackColor = False
        Me.lblLibelleAction_Value.StylePriority.UsePadding = False
        Me.lblLibelleAction_Value.StylePriority.UseTextAlignment = False
        Me.lblLibelleAction_Value.Text = "Libellé"
        Me.lblLibelleAction_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblAction_Value
        '
        Me.lblAction_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblAction_Value.BorderColor = System.Drawing.Color.Black
        Me.lblAction_Value.CanGrow = False
        Me.lblAction_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblAction_Value.ForeColor = System.Drawing.Color.Black
        Me.lblAction_Value.Location = New System.Drawing.Point(67, 50)
        Me.lblAction_Value.Name = "lblAction_Value"
        Me.lblAction_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 0, 0, 0, 100.0!)
        Me.lblAction_Value.Size = New System.Drawing.Size(617, 17)
        Me.lblAction_Value.StylePriority.UseBackColor = False
        Me.lblAction_Value.StylePriority.UsePadding = False
        Me.lblAction_Value.StylePriority.UseTextAlignment = False
        Me.lblAction_Value.Text = "Action"
        Me.lblAction_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'DetailReportSignature
        '
        Me.DetailReportSignature.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailSignature, Me.DetailReportRemiseFichierSigne, Me.DetailReportSignataire})
        Me.DetailReportSignature.Level = 0
        Me.DetailReportSignature.Name = "DetailReportSignature"
        '
        'DetailSignature
        '
        Me.DetailSignature.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblEmetteur, Me.lblRibIban, Me.lblNbRemise, Me.lblMontantTotalFichier, Me.lblCommentaire, Me.lblAgence, Me.lblBanque, Me.lblEmetteur_Value, Me.lblBanque_Value, Me.lblAgence_Value, Me.lblRibIban_Value, Me.lblCommentaire_Value, Me.lblNbRemise_Value, Me.lblMontantTotal_Value, Me.lblSocieteEmetterice, Me.lblSocieteEmetterice_Value})
        Me.DetailSignature.Height = 189
        Me.DetailSignature.Name = "DetailSignature"
        '
        'lblEmetteur
        '
        Me.lblEmetteur.BackColor = System.Drawing.Color.Transparent
        Me.lblEmetteur.BorderColor = System.Drawing.Color.Black
        Me.lblEmetteur.CanGrow = False
        Me.lblEmetteur.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblEmetteur.ForeColor = System.Drawing.Color.Black
        Me.lblEmetteur.Location = New System.Drawing.Point(8, 25)
        Me.lblEmetteur.Name = "lblEmetteur"
        Me.lblEmetteur.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 0, 0, 0, 100.0!)
        Me.lblEmetteur.Size = New System.Drawing.Size(83, 17)
        Me.lblEmetteur.StylePriority.UseBackColor = False
        Me.lblEmetteur.StylePriority.UsePadding = False
        Me.lblEmetteur.StylePriority.UseTextAlignment = False
        Me.lblEmetteur.Text = "Compte emetteur :"
        Me.lblEmetteur.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblRibIban
        '
        Me.lblRibIban.BackColor = System.Drawing.Color.Transparent
        Me.lblRibIban.BorderColor = System.Drawing.Color.Black
        Me.lblRibIban.CanGrow = False
        Me.lblRibIban.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblRibIban.ForeColor = System.Drawing.Color.Black
        Me.lblRibIban.Location = New System.Drawing.Point(8, 84)
        Me.lblRibIban.Name = "lblRibIban"
        Me.lblRibIban.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 0, 0, 0, 100.0!)
        Me.lblRibIban.Size = New System.Drawing.Size(58, 17)
        Me.lblRibIban.StylePriority.UseBackColor = False
        Me.lblRibIban.StylePriority.UsePadding = False
        Me.lblRibIban.StylePriority.UseTextAlignment = False
        Me.lblRibIban.Text = "RIB / IBAN :"
        Me.lblRibIban.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblNbRemise
        '
        Me.lblNbRemise.BackColor = System.Drawing.Color.Transparent
        Me.lblNbRemise.BorderColor = System.Drawing.Color.Black
        Me.lblNbRemise.CanGrow = False
        Me.lblNbRemise.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblNbRemise.ForeColor = System.Drawing.Color.Black
        Me.lblNbRemise.Location = New System.Drawing.Point(8, 142)
        Me.lblNbRemise.Name = "lblNbRemise"
        Me.lblNbRemise.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 0, 0, 0, 100.0!)
        Me.lblNbRemise.Size = New System.Drawing.Size(92, 17)
        Me.lblNbRemise.StylePriority.UseBackColor = False
        Me.lblNbRemise.StylePriority.UsePadding = False
        Me.lblNbRemise.StylePriority.UseTextAlignment = False
        Me.lblNbRemise.Text = "Nombre de remise :"
        Me.lblNbRemise.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblMontantTotalFichier
        '
        Me.lblMontantTotalFichier.BackColor = System.Drawing.Color.Transparent
        Me.lblMontantTotalFichier.BorderColor = System.Drawing.Color.Black
        Me.lblMontantTotalFichier.CanGrow = False
        Me.lblMontantTotalFichier.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblMontantTotalFichier.ForeColor = System.Drawing.Color.Black
        Me.lblMontantTotalFichier.Location = New System.Drawing.Point(8, 167)
        Me.lblMontantTotalFichier.Name = "lblMontantTotalFichier"
        Me.lblMontantTotalFichier.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 0, 0, 0, 100.0!)
        Me.lblMontantTotalFichier.Size = New System.Drawing.Size(92, 17)
        Me.lblMontantTotalFichier.StylePriority.UseBackColor = False
        Me.lblMontantTotalFichier.StylePriority.UsePadding = False
        Me.lblMontantTotalFichier.StylePriority.UseTextAlignment = False
        Me.lblMontantTotalFichier.Text = "Montant total :"
        Me.lblMontantTotalFichier.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblCommentaire
        '
        Me.lblCommentaire.BackColor = System.Drawing.Color.Transparent
        Me.lblCommentaire.BorderColor = System.Drawing.Color.Black
        Me.lblCommentaire.CanGrow = False
        Me.lblCommentaire.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblCommentaire.ForeColor = System.Drawing.Color.Black
        Me.lblCommentaire.Location = New System.Drawing.Point(8, 108)
        Me.lblCommentaire.Name = "lblCommentaire"
        Me.lblCommentaire.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 0, 0, 0, 100.0!)
        Me.lblCommentaire.Size = New System.Drawing.Size(75, 17)
        Me.lblCommentaire.StylePriority.UseBackColor = False
        Me.lblCommentaire.StylePriority.UsePadding = False
        Me.lblCommentaire.StylePriority.UseTextAlignment = False
        Me.lblCommentaire.Text = "Commentaire :"
        Me.lblCommentaire.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblAgence
        '
        Me.lblAgence.BackColor = System.Drawing.Color.Transparent
        Me.lblAgence.BorderColor = System.Drawing.Color.Black
        Me.lblAgence.CanGrow = False
        Me.lblAgence.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblAgence.ForeColor = System.Drawing.Color.Black
        Me.lblAgence.Location = New System.Drawing.Point(8, 67)
        Me.lblAgence.Name = "lblAgence"
        Me.lblAgence.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 0, 0, 0, 100.0!)
        Me.lblAgence.Size = New System.Drawing.Size(58, 17)
        Me.lblAgence.StylePriority.UseBackColor = False
        Me.lblAgence.StylePriority.UsePadding = False
        Me.lblAgence.StylePriority.UseTextAlignment = False
        Me.lblAgence.Text = "Agence :"
        Me.lblAgence.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBanque
        '
        Me.lblBanque.BackColor = System.Drawing.Color.Transparent
        Me.lblBanque.BorderColor = System.Drawing.Color.Black
        Me.lblBanque.CanGrow = False
        Me.lblBanque.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblBanque.ForeColor = System.Drawing.Color.Black
        Me.lblBanque.Location = New System.Drawing.Point(8, 50)
        Me.lblBanque.Name = "lblBanque"
        Me.lblBanque.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 0, 0, 0, 100.0!)
        Me.lblBanque.Size = New System.Drawing.Size(58, 17)
        Me.lblBanque.StylePriority.UseBackColor = False
        Me.lblBanque.StylePriority.UsePadding = False
        Me.lblBanque.StylePriority.UseTextAlignment = False
        Me.lblBanque.Text = "Banque :"
        Me.lblBanque.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblEmetteur_Value
        '
        Me.lblEmetteur_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblEmetteur_Value.BorderColor = System.Drawing.Color.Black
        Me.lblEmetteur_Value.CanGrow = False
        Me.lblEmetteur_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblEmetteur_Value.ForeColor = System.Drawing.Color.Black
        Me.lblEmetteur_Value.Location = New System.Drawing.Point(117, 25)
        Me.lblEmetteur_Value.Name = "lblEmetteur_Value"
        Me.lblEmetteur_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 0, 0, 0, 100.0!)
        Me.lblEmetteur_Value.Size = New System.Drawing.Size(567, 17)
        Me.lblEmetteur_Value.StylePriority.UseBackColor = False
        Me.lblEmetteur_Value.StylePriority.UsePadding = False
        Me.lblEmetteur_Value.StylePriority.UseTextAlignment = False
        Me.lblEmetteur_Value.Text = "Emetteur :"
        Me.lblEmetteur_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblBanque_Value
        '
        Me.lblBanque_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblBanque_Value.BorderColor = System.Drawing.Color.Black
        Me.lblBanque_Value.CanGrow = False
        Me.lblBanque_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblBanque_Value.ForeColor = System.Drawing.Color.Black
        Me.lblBanque_Value.Location = New System.Drawing.Point(117, 50)
        Me.lblBanque_Value.Name = "lblBanque_Value"
        Me.lblBanque_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 0, 0, 0, 100.0!)
        Me.lblBanque_Value.Size = New System.Drawing.Size(567, 17)
        Me.lblBanque_Value.StylePriority.UseBackColor = False
        Me.lblBanque_Value.StylePriority.UsePadding = False
        Me.lblBanque_Value.StylePriority.UseTextAlignment = False
        Me.lblBanque_Value.Text = "Banque :"
        Me.lblBanque_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblAgence_Value
        '
        Me.lblAgence_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblAgence_Value.BorderColor = System.Drawing.Color.Black
        Me.lblAgence_Value.CanGrow = False
        Me.lblAgence_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblAgence_Value.ForeColor = System.Drawing.Color.Black
        Me.lblAgence_Value.Location = New System.Drawing.Point(117, 67)
        Me.lblAgence_Value.Name = "lblAgence_Value"
        Me.lblAgence_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 0, 0, 0, 100.0!)
        Me.lblAgence_Value.Size = New System.Drawing.Size(567, 17)
        Me.lblAgence_Value.StylePriority.UseBackColor = False
        Me.lblAgence_Value.StylePriority.UsePadding = False
        Me.lblAgence_Value.StylePriority.UseTextAlignment = False
        Me.lblAgence_Value.Text = "Agence :"
        Me.lblAgence_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblRibIban_Value
        '
        Me.lblRibIban_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblRibIban_Value.BorderColor = System.Drawing.Color.Black
        Me.lblRibIban_Value.CanGrow = False
        Me.lblRibIban_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblRibIban_Value.ForeColor = System.Drawing.Color.Black
        Me.lblRibIban_Value.Location = New System.Drawing.Point(117, 84)
        Me.lblRibIban_Value.Name = "lblRibIban_Value"
        Me.lblRibIban_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 0, 0, 0, 100.0!)
        Me.lblRibIban_Value.Size = New System.Drawing.Size(567, 17)
        Me.lblRibIban_Value.StylePriority.UseBackColor = False
        Me.lblRibIban_Value.StylePriority.UsePadding = False
        Me.lblRibIban_Value.StylePriority.UseTextAlignment = False
        Me.lblRibIban_Value.Text = "RIB / IBAN :"
        Me.lblRibIban_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblCommentaire_Value
        '
        Me.lblCommentaire_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblCommentaire_Value.BorderColor = System.Drawing.Color.Black
        Me.lblCommentaire_Value.CanGrow = False
        Me.lblCommentaire_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblCommentaire_Value.ForeColor = System.Drawing.Color.Black
        Me.lblCommentaire_Value.Location = New System.Drawing.Point(117, 108)
        Me.lblCommentaire_Value.Name = "lblCommentaire_Value"
        Me.lblCommentaire_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 0, 0, 0, 100.0!)
        Me.lblCommentaire_Value.Size = New System.Drawing.Size(567, 17)
        Me.lblCommentaire_Value.StylePriority.UseBackColor = False
        Me.lblCommentaire_Value.StylePriority.UsePadding = False
        Me.lblCommentaire_Value.StylePriority.UseTextAlignment = False
        Me.lblCommentaire_Value.Text = "Commentaire :"
        Me.lblCommentaire_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblNbRemise_Value
        '
        Me.lblNbRemise_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblNbRemise_Value.BorderColor = System.Drawing.Color.Black
        Me.lblNbRemise_Value.CanGrow = False
        Me.lblNbRemise_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblNbRemise_Value.ForeColor = System.Drawing.Color.Black
        Me.lblNbRemise_Value.Location = New System.Drawing.Point(117, 142)
        Me.lblNbRemise_Value.Name = "lblNbRemise_Value"
        Me.lblNbRemise_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 0, 0, 0, 100.0!)
        Me.lblNbRemise_Value.Size = New System.Drawing.Size(567, 17)
        Me.lblNbRemise_Value.StylePriority.UseBackColor = False
        Me.lblNbRemise_Value.StylePriority.UsePadding = False
        Me.lblNbRemise_Value.StylePriority.UseTextAlignment = False
        Me.lblNbRemise_Value.Text = "Nombre de remise :"
        Me.lblNbRemise_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblMontantTotal_Value
        '
        Me.lblMontantTotal_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblMontantTotal_Value.BorderColor = System.Drawing.Color.Black
        Me.lblMontantTotal_Value.CanGrow = False
        Me.lblMontantTotal_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblMontantTotal_Value.ForeColor = System.Drawing.Color.Black
        Me.lblMontantTotal_Value.Location = New System.Drawing.Point(117, 167)
        Me.lblMontantTotal_Value.Name = "lblMontantTotal_Value"
        Me.lblMontantTotal_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 0, 0, 0, 100.0!)
        Me.lblMontantTotal_Value.Size = New System.Drawing.Size(567, 17)
        Me.lblMontantTotal_Value.StylePriority.UseBackColor = False
        Me.lblMontantTotal_Value.StylePriority.UsePadding = False
        Me.lblMontantTotal_Value.StylePriority.UseTextAlignment = False
        Me.lblMontantTotal_Value.Text = "Montant total :"
        Me.lblMontantTotal_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'DetailReportRemiseFichierSigne
        '
        Me.DetailReportRemiseFichierSigne.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailRemiseFichierSigne, Me.GroupHeaderRemise, Me.GroupFooterRemise})
        Me.DetailReportRemiseFichierSigne.Level = 0
        Me.DetailReportRemiseFichierSigne.Name = "DetailReportRemiseFichierSigne"
        '
        'DetailRemiseFichierSigne
        '
        Me.DetailRemiseFichierSigne.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblTypeRemise_Value, Me.lblReferenceRemise_Value, Me.lblDateExecutionRemise_Value, Me.lblNbOpeRemise_Value, Me.lblMontantTotalRemise_Value, Me.lblDeviseRemise_Value})
        Me.DetailRemiseFichierSigne.Height = 25
        Me.DetailRemiseFichierSigne.Name = "DetailRemiseFichierSigne"
        '
        'lblTypeRemise_Value
        '
        Me.lblTypeRemise_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblTypeRemise_Value.BorderColor = System.Drawing.Color.Black
        Me.lblTypeRemise_Value.CanGrow = False
        Me.lblTypeRemise_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblTypeRemise_Value.ForeColor = System.Drawing.Color.Black
        Me.lblTypeRemise_Value.Location = New System.Drawing.Point(17, 0)
        Me.lblTypeRemise_Value.Name = "lblTypeRemise_Value"
        Me.lblTypeRemise_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 0, 0, 0, 100.0!)
        Me.lblTypeRemise_Value.Size = New System.Drawing.Size(217, 17)
        Me.lblTypeRemise_Value.StylePriority.UseBackColor = False
        Me.lblTypeRemise_Value.StylePriority.UsePadding = False
        Me.lblTypeRemise_Value.StylePriority.UseTextAlignment = False
        Me.lblTypeRemise_Value.Text = "Type"
        Me.lblTypeRemise_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblReferenceRemise_Value
        '
        Me.lblReferenceRemise_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblReferenceRemise_Value.BorderColor = System.Drawing.Color.Black
        Me.lblReferenceRemise_Value.CanGrow = False
        Me.lblReferenceRemise_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblReferenceRemise_Value.ForeColor = System.Drawing.Color.Black
        Me.lblReferenceRemise_Value.Location = New System.Drawing.Point(242, 0)
        Me.lblReferenceRemise_Value.Name = "lblReferenceRemise_Value"
        Me.lblReferenceRemise_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 0, 0, 0, 100.0!)
        Me.lblReferenceRemise_Value.Size = New System.Drawing.Size(125, 17)
        Me.lblReferenceRemise_Value.StylePriority.UseBackColor = False
        Me.lblReferenceRemise_Value.StylePriority.UsePadding = False
        Me.lblReferenceRemise_Value.StylePriority.UseTextAlignment = False
        Me.lblReferenceRemise_Value.Text = "Référence"
        Me.lblReferenceRemise_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDateExecutionRemise_Value
        '
        Me.lblDateExecutionRemise_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblDateExecutionRemise_Value.BorderColor = System.Drawing.Color.Black
        Me.lblDateExecutionRemise_Value.CanGrow = False
        Me.lblDateExecutionRemise_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDateExecutionRemise_Value.ForeColor = System.Drawing.Color.Black
        Me.lblDateExecutionRemise_Value.Location = New System.Drawing.Point(375, 0)
        Me.lblDateExecutionRemise_Value.Name = "lblDateExecutionRemise_Value"
        Me.lblDateExecutionRemise_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 0, 0, 0, 100.0!)
        Me.lblDateExecutionRemise_Value.Size = New System.Drawing.Size(75, 17)
        Me.lblDateExecutionRemise_Value.StylePriority.UseBackColor = False
        Me.lblDateExecutionRemise_Value.StylePriority.UsePadding = False
        Me.lblDateExecutionRemise_Value.StylePriority.UseTextAlignment = False
        Me.lblDateExecutionRemise_Value.Text = "Date d'éxécution"
        Me.lblDateExecutionRemise_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblNbOpeRemise_Value
        '
        Me.lblNbOpeRemise_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblNbOpeRemise_Value.BorderColor = System.Drawing.Color.Black
        Me.lblNbOpeRemise_Value.CanGrow = False
        Me.lblNbOpeRemise_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblNbOpeRemise_Value.ForeColor = System.Drawing.Color.Black
        Me.lblNbOpeRemise_Value.Location = New System.Drawing.Point(458, 0)
        Me.lblNbOpeRemise_Value.Name = "lblNbOpeRemise_Value"
        Me.lblNbOpeRemise_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 0, 0, 0, 100.0!)
        Me.lblNbOpeRemise_Value.Size = New System.Drawing.Size(42, 17)
        Me.lblNbOpeRemise_Value.StylePriority.UseBackColor = False
        Me.lblNbOpeRemise_Value.StylePriority.UsePadding = False
        Me.lblNbOpeRemise_Value.StylePriority.UseTextAlignment = False
        Me.lblNbOpeRemise_Value.Text = "Nb opération"
        Me.lblNbOpeRemise_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblMontantTotalRemise_Value
        '
        Me.lblMontantTotalRemise_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblMontantTotalRemise_Value.BorderColor = System.Drawing.Color.Black
        Me.lblMontantTotalRemise_Value.CanGrow = False
        Me.lblMontantTotalRemise_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblMontantTotalRemise_Value.ForeColor = System.Drawing.Color.Black
        Me.lblMontantTotalRemise_Value.Location = New System.Drawing.Point(508, 0)
        Me.lblMontantTotalRemise_Value.Name = "lblMontantTotalRemise_Value"
        Me.lblMontantTotalRemise_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblMontantTotalRemise_Value.Size = New System.Drawing.Size(100, 17)
        Me.lblMontantTotalRemise_Value.StylePriority.UseBackColor = False
        Me.lblMontantTotalRemise_Value.StylePriority.UsePadding = False
        Me.lblMontantTotalRemise_Value.StylePriority.UseTextAlignment = False
        Me.lblMontantTotalRemise_Value.Text = "Montant total"
        Me.lblMontantTotalRemise_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblDeviseRemise_Value
        '
        Me.lblDeviseRemise_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblDeviseRemise_Value.BorderColor = System.Drawing.Color.Black
        Me.lblDeviseRemise_Value.CanGrow = False
        Me.lblDeviseRemise_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDeviseRemise_Value.ForeColor = System.Drawing.Color.Black
        Me.lblDeviseRemise_Value.Location = New System.Drawing.Point(617, 0)
        Me.lblDeviseRemise_Value.Name = "lblDeviseRemise_Value"
        Me.lblDeviseRemise_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 0, 0, 0, 100.0!)
        Me.lblDeviseRemise_Value.Size = New System.Drawing.Size(58, 17)
        Me.lblDeviseRemise_Value.StylePriority.UseBackColor = False
        Me.lblDeviseRemise_Value.StylePriority.UsePadding = False
        Me.lblDeviseRemise_Value.StylePriority.UseTextAlignment = False
        Me.lblDeviseRemise_Value.Text = "Devise"
        Me.lblDeviseRemise_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeaderRemise
        '
        Me.GroupHeaderRemise.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblNbOpeRemise, Me.lblMontantTotalRemise, Me.lblDeviseRemise, Me.lblTypeRemise, Me.lblReferenceRemise, Me.lblDateExecutionRemise})
        Me.GroupHeaderRemise.Height = 56
        Me.GroupHeaderRemise.Name = "GroupHeaderRemise"
        '
        'lblNbOpeRemise
        '
        Me.lblNbOpeRemise.BackColor = System.Drawing.Color.Transparent
        Me.lblNbOpeRemise.BorderColor = System.Drawing.Color.Black
        Me.lblNbOpeRemise.CanGrow = False
        Me.lblNbOpeRemise.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblNbOpeRemise.ForeColor = System.Drawing.Color.Black
        Me.lblNbOpeRemise.Location = New System.Drawing.Point(458, 17)
        Me.lblNbOpeRemise.Name = "lblNbOpeRemise"
        Me.lblNbOpeRemise.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 0, 0, 0, 100.0!)
        Me.lblNbOpeRemise.Size = New System.Drawing.Size(42, 17)
        Me.lblNbOpeRemise.StylePriority.UseBackColor = False
        Me.lblNbOpeRemise.StylePriority.UsePadding = False
        Me.lblNbOpeRemise.StylePriority.UseTextAlignment = False
        Me.lblNbOpeRemise.Text = "Nb opé."
        Me.lblNbOpeRemise.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblMontantTotalRemise
        '
        Me.lblMontantTotalRemise.BackColor = System.Drawing.Color.Transparent
        Me.lblMontantTotalRemise.BorderColor = System.Drawing.Color.Black
        Me.lblMontantTotalRemise.CanGrow = False
        Me.lblMontantTotalRemise.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblMontantTotalRemise.ForeColor = System.Drawing.Color.Black
        Me.lblMontantTotalRemise.Location = New System.Drawing.Point(508, 17)
        Me.lblMontantTotalRemise.Name = "lblMontantTotalRemise"
        Me.lblMontantTotalRemise.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblMontantTotalRemise.Size = New System.Drawing.Size(100, 17)
        Me.lblMontantTotalRemise.StylePriority.UseBackColor = False
        Me.lblMontantTotalRemise.StylePriority.UsePadding = False
        Me.lblMontantTotalRemise.StylePriority.UseTextAlignment = False
        Me.lblMontantTotalRemise.Text = "Montant total"
        Me.lblMontantTotalRemise.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleRight
        '
        'lblDeviseRemise
        '
        Me.lblDeviseRemise.BackColor = System.Drawing.Color.Transparent
        Me.lblDeviseRemise.BorderColor = System.Drawing.Color.Black
        Me.lblDeviseRemise.CanGrow = False
        Me.lblDeviseRemise.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDeviseRemise.ForeColor = System.Drawing.Color.Black
        Me.lblDeviseRemise.Location = New System.Drawing.Point(617, 17)
        Me.lblDeviseRemise.Name = "lblDeviseRemise"
        Me.lblDeviseRemise.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 0, 0, 0, 100.0!)
        Me.lblDeviseRemise.Size = New System.Drawing.Size(58, 17)
        Me.lblDeviseRemise.StylePriority.UseBackColor = False
        Me.lblDeviseRemise.StylePriority.UsePadding = False
        Me.lblDeviseRemise.StylePriority.UseTextAlignment = False
        Me.lblDeviseRemise.Text = "Devise"
        Me.lblDeviseRemise.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblTypeRemise
        '
        Me.lblTypeRemise.BackColor = System.Drawing.Color.Transparent
        Me.lblTypeRemise.BorderColor = System.Drawing.Color.Black
        Me.lblTypeRemise.CanGrow = False
        Me.lblTypeRemise.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblTypeRemise.ForeColor = System.Drawing.Color.Black
        Me.lblTypeRemise.Location = New System.Drawing.Point(17, 17)
        Me.lblTypeRemise.Name = "lblTypeRemise"
        Me.lblTypeRemise.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 0, 0, 0, 100.0!)
        Me.lblTypeRemise.Size = New System.Drawing.Size(217, 17)
        Me.lblTypeRemise.StylePriority.UseBackColor = False
        Me.lblTypeRemise.StylePriority.UsePadding = False
        Me.lblTypeRemise.StylePriority.UseTextAlignment = False
        Me.lblTypeRemise.Text = "Type"
        Me.lblTypeRemise.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblReferenceRemise
        '
        Me.lblReferenceRemise.BackColor = System.Drawing.Color.Transparent
        Me.lblReferenceRemise.BorderColor = System.Drawing.Color.Black
        Me.lblReferenceRemise.CanGrow = False
        Me.lblReferenceRemise.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblReferenceRemise.ForeColor = System.Drawing.Color.Black
        Me.lblReferenceRemise.Location = New System.Drawing.Point(242, 17)
        Me.lblReferenceRemise.Name = "lblReferenceRemise"
        Me.lblReferenceRemise.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 0, 0, 0, 100.0!)
        Me.lblReferenceRemise.Size = New System.Drawing.Size(125, 17)
        Me.lblReferenceRemise.StylePriority.UseBackColor = False
        Me.lblReferenceRemise.StylePriority.UsePadding = False
        Me.lblReferenceRemise.StylePriority.UseTextAlignment = False
        Me.lblReferenceRemise.Text = "Référence"
        Me.lblReferenceRemise.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDateExecutionRemise
        '
        Me.lblDateExecutionRemise.BackColor = System.Drawing.Color.Transparent
        Me.lblDateExecutionRemise.BorderColor = System.Drawing.Color.Black
        Me.lblDateExecutionRemise.CanGrow = False
        Me.lblDateExecutionRemise.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDateExecutionRemise.ForeColor = System.Drawing.Color.Black
        Me.lblDateExecutionRemise.Location = New System.Drawing.Point(375, 17)
        Me.lblDateExecutionRemise.Name = "lblDateExecutionRemise"
        Me.lblDateExecutionRemise.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 0, 0, 0, 100.0!)
        Me.lblDateExecutionRemise.Size = New System.Drawing.Size(75, 17)
        Me.lblDateExecutionRemise.StylePriority.UseBackColor = False
        Me.lblDateExecutionRemise.StylePriority.UsePadding = False
        Me.lblDateExecutionRemise.StylePriority.UseTextAlignment = False
        Me.lblDateExecutionRemise.Text = "Date d'éxécution"
        Me.lblDateExecutionRemise.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupFooterRemise
        '
        Me.GroupFooterRemise.Height = 9
        Me.GroupFooterRemise.Name = "GroupFooterRemise"
        Me.GroupFooterRemise.RepeatEveryPage = True
        '
        'DetailReportSignataire
        '
        Me.DetailReportSignataire.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.DetailSignataire, Me.GroupHeaderSignataire, Me.GroupFooterSignataire, Me.GroupHeaderEnteteSignataire})
        Me.DetailReportSignataire.Level = 1
        Me.DetailReportSignataire.Name = "DetailReportSignataire"
        '
        'DetailSignataire
        '
        Me.DetailSignataire.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblSignataire_Value, Me.lblDateSignature_Value})
        Me.DetailSignataire.Height = 30
        Me.DetailSignataire.Name = "DetailSignataire"
        '
        'lblSignataire_Value
        '
        Me.lblSignataire_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblSignataire_Value.BorderColor = System.Drawing.Color.Black
        Me.lblSignataire_Value.CanGrow = False
        Me.lblSignataire_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblSignataire_Value.ForeColor = System.Drawing.Color.Black
        Me.lblSignataire_Value.Location = New System.Drawing.Point(17, 0)
        Me.lblSignataire_Value.Name = "lblSignataire_Value"
        Me.lblSignataire_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 0, 0, 0, 100.0!)
        Me.lblSignataire_Value.Size = New System.Drawing.Size(217, 17)
        Me.lblSignataire_Value.StylePriority.UseBackColor = False
        Me.lblSignataire_Value.StylePriority.UsePadding = False
        Me.lblSignataire_Value.StylePriority.UseTextAlignment = False
        Me.lblSignataire_Value.Text = "Signataire"
        Me.lblSignataire_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblDateSignature_Value
        '
        Me.lblDateSignature_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblDateSignature_Value.BorderColor = System.Drawing.Color.Black
        Me.lblDateSignature_Value.CanGrow = False
        Me.lblDateSignature_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblDateSignature_Value.ForeColor = System.Drawing.Color.Black
        Me.lblDateSignature_Value.Location = New System.Drawing.Point(242, 0)
        Me.lblDateSignature_Value.Name = "lblDateSignature_Value"
        Me.lblDateSignature_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 0, 0, 0, 100.0!)
        Me.lblDateSignature_Value.Size = New System.Drawing.Size(200, 17)
        Me.lblDateSignature_Value.StylePriority.UseBackColor = False
        Me.lblDateSignature_Value.StylePriority.UsePadding = False
        Me.lblDateSignature_Value.StylePriority.UseTextAlignment = False
        Me.lblDateSignature_Value.Text = "Date de signature"
        Me.lblDateSignature_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupHeaderSignataire
        '
        Me.GroupHeaderSignataire.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblNbSignataire_Value, Me.lblNbSignataire, Me.lblInfoCompl})
        Me.GroupHeaderSignataire.Height = 57
        Me.GroupHeaderSignataire.Level = 1
        Me.GroupHeaderSignataire.Name = "GroupHeaderSignataire"
        '
        'lblNbSignataire_Value
        '
        Me.lblNbSignataire_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblNbSignataire_Value.BorderColor = System.Drawing.Color.Black
        Me.lblNbSignataire_Value.CanGrow = False
        Me.lblNbSignataire_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblNbSignataire_Value.ForeColor = System.Drawing.Color.Black
        Me.lblNbSignataire_Value.Location = New System.Drawing.Point(125, 33)
        Me.lblNbSignataire_Value.Name = "lblNbSignataire_Value"
        Me.lblNbSignataire_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 0, 0, 0, 100.0!)
        Me.lblNbSignataire_Value.Size = New System.Drawing.Size(558, 17)
        Me.lblNbSignataire_Value.StylePriority.UseBackColor = False
        Me.lblNbSignataire_Value.StylePriority.UsePadding = False
        Me.lblNbSignataire_Value.StylePriority.UseTextAlignment = False
        Me.lblNbSignataire_Value.Text = "NB_SIGNATAIRE"
        Me.lblNbSignataire_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblNbSignataire
        '
        Me.lblNbSignataire.BackColor = System.Drawing.Color.Transparent
        Me.lblNbSignataire.BorderColor = System.Drawing.Color.Black
        Me.lblNbSignataire.CanGrow = False
        Me.lblNbSignataire.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblNbSignataire.ForeColor = System.Drawing.Color.Black
        Me.lblNbSignataire.Location = New System.Drawing.Point(8, 33)
        Me.lblNbSignataire.Name = "lblNbSignataire"
        Me.lblNbSignataire.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 0, 0, 0, 100.0!)
        Me.lblNbSignataire.Size = New System.Drawing.Size(108, 17)
        Me.lblNbSignataire.StylePriority.UseBackColor = False
        Me.lblNbSignataire.StylePriority.UsePadding = False
        Me.lblNbSignataire.StylePriority.UseTextAlignment = False
        Me.lblNbSignataire.Text = "Nombre de signataire :"
        Me.lblNbSignataire.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblInfoCompl
        '
        Me.lblInfoCompl.BackColor = System.Drawing.Color.Transparent
        Me.lblInfoCompl.BorderColor = System.Drawing.Color.Black
        Me.lblInfoCompl.Borders = DevExpress.XtraPrinting.BorderSide.None
        Me.lblInfoCompl.CanGrow = False
        Me.lblInfoCompl.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Underline)
        Me.lblInfoCompl.ForeColor = System.Drawing.Color.Black
        Me.lblInfoCompl.Location = New System.Drawing.Point(8, 8)
        Me.lblInfoCompl.Name = "lblInfoCompl"
        Me.lblInfoCompl.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 0, 0, 0, 100.0!)
        Me.lblInfoCompl.Size = New System.Drawing.Size(167, 17)
        Me.lblInfoCompl.StylePriority.UseBackColor = False
        Me.lblInfoCompl.StylePriority.UseBorders = False
        Me.lblInfoCompl.StylePriority.UseFont = False
        Me.lblInfoCompl.StylePriority.UsePadding = False
        Me.lblInfoCompl.StylePriority.UseTextAlignment = False
        Me.lblInfoCompl.Text = "Information complémentaire :"
        Me.lblInfoCompl.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'GroupFooterSignataire
        '
        Me.GroupFooterSignataire.Height = 16
        Me.GroupFooterSignataire.Level = 1
        Me.GroupFooterSignataire.Name = "GroupFooterSignataire"
        '
        'GroupHeaderEnteteSignataire
        '
        Me.GroupHeaderEnteteSignataire.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.lblSignataire, Me.lbldateSignature})
        Me.GroupHeaderEnteteSignataire.Height = 48
        Me.GroupHeaderEnteteSignataire.Name = "GroupHeaderEnteteSignataire"
        '
        'lblSignataire
        '
        Me.lblSignataire.BackColor = System.Drawing.Color.Transparent
        Me.lblSignataire.BorderColor = System.Drawing.Color.Black
        Me.lblSignataire.CanGrow = False
        Me.lblSignataire.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblSignataire.ForeColor = System.Drawing.Color.Black
        Me.lblSignataire.Location = New System.Drawing.Point(17, 8)
        Me.lblSignataire.Name = "lblSignataire"
        Me.lblSignataire.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 0, 0, 0, 100.0!)
        Me.lblSignataire.Size = New System.Drawing.Size(217, 17)
        Me.lblSignataire.StylePriority.UseBackColor = False
        Me.lblSignataire.StylePriority.UsePadding = False
        Me.lblSignataire.StylePriority.UseTextAlignment = False
        Me.lblSignataire.Text = "Signataire"
        Me.lblSignataire.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lbldateSignature
        '
        Me.lbldateSignature.BackColor = System.Drawing.Color.Transparent
        Me.lbldateSignature.BorderColor = System.Drawing.Color.Black
        Me.lbldateSignature.CanGrow = False
        Me.lbldateSignature.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lbldateSignature.ForeColor = System.Drawing.Color.Black
        Me.lbldateSignature.Location = New System.Drawing.Point(242, 8)
        Me.lbldateSignature.Name = "lbldateSignature"
        Me.lbldateSignature.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 0, 0, 0, 100.0!)
        Me.lbldateSignature.Size = New System.Drawing.Size(200, 17)
        Me.lbldateSignature.StylePriority.UseBackColor = False
        Me.lbldateSignature.StylePriority.UsePadding = False
        Me.lbldateSignature.StylePriority.UseTextAlignment = False
        Me.lbldateSignature.Text = "Date de signature"
        Me.lbldateSignature.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XrCrossBandBoxRemiseTitle
        '
        Me.XrCrossBandBoxRemiseTitle.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBoxRemiseTitle.BorderWidth = 1
        Me.XrCrossBandBoxRemiseTitle.EndBand = Me.GroupHeaderRemise
        Me.XrCrossBandBoxRemiseTitle.EndPoint = New System.Drawing.Point(8, 42)
        Me.XrCrossBandBoxRemiseTitle.Name = "XrCrossBandBoxRemiseTitle"
        Me.XrCrossBandBoxRemiseTitle.StartBand = Me.GroupHeaderRemise
        Me.XrCrossBandBoxRemiseTitle.StartPoint = New System.Drawing.Point(8, 8)
        Me.XrCrossBandBoxRemiseTitle.Width = 675
        '
        'XrCrossBandBoxRemise
        '
        Me.XrCrossBandBoxRemise.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBoxRemise.BorderWidth = 1
        Me.XrCrossBandBoxRemise.EndBand = Me.GroupFooterRemise
        Me.XrCrossBandBoxRemise.EndPoint = New System.Drawing.Point(8, 2)
        Me.XrCrossBandBoxRemise.Name = "XrCrossBandBoxRemise"
        Me.XrCrossBandBoxRemise.StartBand = Me.GroupHeaderRemise
        Me.XrCrossBandBoxRemise.StartPoint = New System.Drawing.Point(8, 50)
        Me.XrCrossBandBoxRemise.Width = 675
        '
        'XrCrossBandBox2
        '
        Me.XrCrossBandBox2.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox2.BorderWidth = 1
        Me.XrCrossBandBox2.EndBand = Me.GroupFooterSignataire
        Me.XrCrossBandBox2.EndPoint = New System.Drawing.Point(8, 8)
        Me.XrCrossBandBox2.Name = "XrCrossBandBox2"
        Me.XrCrossBandBox2.StartBand = Me.GroupHeaderEnteteSignataire
        Me.XrCrossBandBox2.StartPoint = New System.Drawing.Point(8, 40)
        Me.XrCrossBandBox2.Width = 442
        '
        'XrCrossBandBox1
        '
        Me.XrCrossBandBox1.AnchorVertical = DevExpress.XtraReports.UI.VerticalAnchorStyles.Both
        Me.XrCrossBandBox1.BorderWidth = 1
        Me.XrCrossBandBox1.EndBand = Me.GroupHeaderEnteteSignataire
        Me.XrCrossBandBox1.EndPoint = New System.Drawing.Point(8, 35)
        Me.XrCrossBandBox1.Name = "XrCrossBandBox1"
        Me.XrCrossBandBox1.StartBand = Me.GroupHeaderEnteteSignataire
        Me.XrCrossBandBox1.StartPoint = New System.Drawing.Point(8, 0)
        Me.XrCrossBandBox1.Width = 442
        '
        'lblSocieteEmetterice
        '
        Me.lblSocieteEmetterice.BackColor = System.Drawing.Color.Transparent
        Me.lblSocieteEmetterice.BorderColor = System.Drawing.Color.Black
        Me.lblSocieteEmetterice.CanGrow = False
        Me.lblSocieteEmetterice.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblSocieteEmetterice.ForeColor = System.Drawing.Color.Black
        Me.lblSocieteEmetterice.Location = New System.Drawing.Point(8, 0)
        Me.lblSocieteEmetterice.Name = "lblSocieteEmetterice"
        Me.lblSocieteEmetterice.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 0, 0, 0, 100.0!)
        Me.lblSocieteEmetterice.Size = New System.Drawing.Size(83, 17)
        Me.lblSocieteEmetterice.StylePriority.UseBackColor = False
        Me.lblSocieteEmetterice.StylePriority.UsePadding = False
        Me.lblSocieteEmetterice.StylePriority.UseTextAlignment = False
        Me.lblSocieteEmetterice.Text = "Société émettrice :"
        Me.lblSocieteEmetterice.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'lblSocieteEmetterice_Value
        '
        Me.lblSocieteEmetterice_Value.BackColor = System.Drawing.Color.Transparent
        Me.lblSocieteEmetterice_Value.BorderColor = System.Drawing.Color.Black
        Me.lblSocieteEmetterice_Value.CanGrow = False
        Me.lblSocieteEmetterice_Value.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.lblSocieteEmetterice_Value.ForeColor = System.Drawing.Color.Black
        Me.lblSocieteEmetterice_Value.Location = New System.Drawing.Point(117, 0)
        Me.lblSocieteEmetterice_Value.Name = "lblSocieteEmetterice_Value"
        Me.lblSocieteEmetterice_Value.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 0, 0, 0, 100.0!)
        Me.lblSocieteEmetterice_Value.Size = New System.Drawing.Size(567, 17)
        Me.lblSocieteEmetterice_Value.StylePriority.UseBackColor = False
        Me.lblSocieteEmetterice_Value.StylePriority.UsePadding = False
        Me.lblSocieteEmetterice_Value.StylePriority.UseTextAlignment = False
        Me.lblSocieteEmetterice_Value.Text = "Société émettrice"
        Me.lblSocieteEmetterice_Value.TextAlignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
        '
        'XR_PRH_HistoriqueElementSelectionne
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.PageHeader, Me.PageFooter, Me.GroupHeaderTitles, Me.DetailReportSignature})
        Me.CrossBandControls.AddRange(New DevExpress.XtraReports.UI.XRCrossBandControl() {Me.XrCrossBandBoxRemiseTitle, Me.XrCrossBandBoxRemise, Me.XrCrossBandBox2, Me.XrCrossBandBox1})
        Me.Margins = New System.Drawing.Printing.Margins(68, 67, 80, 40)
        Me.PageHeight = 1169
        Me.PageWidth = 827
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Version = "9.2"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents lblDateAction_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDateAction As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblProfil As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblLibelleAction As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents Text1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents GroupHeaderTitles As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents DetailReportSignature As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailSignature As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents lblDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblAction As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblProfil_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblLibelleAction_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblAction_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblEmetteur As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailReportRemiseFichierSigne As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailRemiseFichierSigne As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents lblRibIban As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNbRemise As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblMontantTotalFichier As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCommentaire As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblAgence As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBanque As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeaderRemise As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents lblNbOpeRemise As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblMontantTotalRemise As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrCrossBandBoxRemiseTitle As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents lblDeviseRemise As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblEmetteur_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBanque_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblAgence_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblRibIban_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCommentaire_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNbRemise_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblMontantTotal_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTypeRemise_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblReferenceRemise_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDateExecutionRemise_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNbOpeRemise_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblMontantTotalRemise_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDeviseRemise_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTypeRemise As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblReferenceRemise As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDateExecutionRemise As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupFooterRemise As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents XrCrossBandBoxRemise As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents DetailReportSignataire As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailSignataire As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents lblSignataire_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDateSignature_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeaderSignataire As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents lblNbSignataire_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNbSignataire As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblInfoCompl As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupFooterSignataire As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents XrCrossBandBox2 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents GroupHeaderEnteteSignataire As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents lblSignataire As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lbldateSignature As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrCrossBandBox1 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents lblSocieteEmetterice As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSocieteEmetterice_Value As DevExpress.XtraReports.UI.XRLabel
End Class
