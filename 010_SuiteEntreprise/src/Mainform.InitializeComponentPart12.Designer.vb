Partial Class Mainform
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart12()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Mainform))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip12 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem13 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem13 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem25 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem25 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip17 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem37 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem37 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip18 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem38 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem38 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip19 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem39 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem39 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip20 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem40 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem40 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip21 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem41 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem41 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip22 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem42 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem42 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip23 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem43 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem43 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem15 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem15 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim ToolTipTitleItem16 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim ToolTipItem16 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        '
        'tsmiGCFrame2ModifierVirementInternational
        '
        Me.tsmiGCFrame2ModifierVirementInternational.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2ModifierVirementInternational.Text = "Modifier le virement international"
        Me.tsmiGCFrame2ModifierVirementInternational.ToolTipText = "Cliquer ici pour modifier le virement international sélectionné"
        '
        'tsmiGCFrame2SupprimerVirementInternational
        '
        Me.tsmiGCFrame2SupprimerVirementInternational.AutoToolTip = True
        Me.tsmiGCFrame2SupprimerVirementInternational.Image = CType(resources.GetObject("tsmiGCFrame2SupprimerVirementInternational.Image"), System.Drawing.Image)
        Me.tsmiGCFrame2SupprimerVirementInternational.Name = "tsmiGCFrame2SupprimerVirementInternational"
        Me.tsmiGCFrame2SupprimerVirementInternational.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2SupprimerVirementInternational.Text = "Supprimer le virement international"
        Me.tsmiGCFrame2SupprimerVirementInternational.ToolTipText = "Cliquer ici pour sSupprimer le virement international sélectionné"
        '
        'tsmiGCFrame2CreerVirementInternationalBeneficiaire
        '
        Me.tsmiGCFrame2CreerVirementInternationalBeneficiaire.AutoToolTip = True
        Me.tsmiGCFrame2CreerVirementInternationalBeneficiaire.Image = CType(resources.GetObject("tsmiGCFrame2CreerVirementInternationalBeneficiaire.Image"), System.Drawing.Image)
        Me.tsmiGCFrame2CreerVirementInternationalBeneficiaire.Name = "tsmiGCFrame2CreerVirementInternationalBeneficiaire"
        Me.tsmiGCFrame2CreerVirementInternationalBeneficiaire.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2CreerVirementInternationalBeneficiaire.Text = "Créer un virement international avec ce bénéficiaire"
        Me.tsmiGCFrame2CreerVirementInternationalBeneficiaire.ToolTipText = "Cliquer ici pour créer un virement international avec ce bénéficiaire"
        '
        'tsmiGCFrame2SupprimerVirementInternationalRemise
        '
        Me.tsmiGCFrame2SupprimerVirementInternationalRemise.AutoToolTip = True
        Me.tsmiGCFrame2SupprimerVirementInternationalRemise.Image = CType(resources.GetObject("tsmiGCFrame2SupprimerVirementInternationalRemise.Image"), System.Drawing.Image)
        Me.tsmiGCFrame2SupprimerVirementInternationalRemise.Name = "tsmiGCFrame2SupprimerVirementInternationalRemise"
        Me.tsmiGCFrame2SupprimerVirementInternationalRemise.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2SupprimerVirementInternationalRemise.Text = "Supprimer le virment international de la remise"
        Me.tsmiGCFrame2SupprimerVirementInternationalRemise.ToolTipText = "Cliquer ici pour supprimer le virment international sélectionné de la remise"
        '
        'tsmiGCFrame2NouveauVirementEuropeen
        '
        Me.tsmiGCFrame2NouveauVirementEuropeen.AutoToolTip = True
        Me.tsmiGCFrame2NouveauVirementEuropeen.Image = CType(resources.GetObject("tsmiGCFrame2NouveauVirementEuropeen.Image"), System.Drawing.Image)
        Me.tsmiGCFrame2NouveauVirementEuropeen.Name = "tsmiGCFrame2NouveauVirementEuropeen"
        Me.tsmiGCFrame2NouveauVirementEuropeen.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2NouveauVirementEuropeen.Text = "Nouveau virement européen"
        Me.tsmiGCFrame2NouveauVirementEuropeen.ToolTipText = "Cliquer ici pour créer un nouveau virement européen"
        '
        'tsmiGCFrame2ModifierVirementEuropeen
        '
        Me.tsmiGCFrame2ModifierVirementEuropeen.AutoToolTip = True
        Me.tsmiGCFrame2ModifierVirementEuropeen.Image = CType(resources.GetObject("tsmiGCFrame2ModifierVirementEuropeen.Image"), System.Drawing.Image)
        Me.tsmiGCFrame2ModifierVirementEuropeen.Name = "tsmiGCFrame2ModifierVirementEuropeen"
        Me.tsmiGCFrame2ModifierVirementEuropeen.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2ModifierVirementEuropeen.Text = "Modifier le virement européen"
        Me.tsmiGCFrame2ModifierVirementEuropeen.ToolTipText = "Cliquer ici pour modifier le virement européen sélectionné"
        '
        'tsmiGCFrame2SupprimerVirementEuropeen
        '
        Me.tsmiGCFrame2SupprimerVirementEuropeen.AutoToolTip = True
        Me.tsmiGCFrame2SupprimerVirementEuropeen.Image = CType(resources.GetObject("tsmiGCFrame2SupprimerVirementEuropeen.Image"), System.Drawing.Image)
        Me.tsmiGCFrame2SupprimerVirementEuropeen.Name = "tsmiGCFrame2SupprimerVirementEuropeen"
        Me.tsmiGCFrame2SupprimerVirementEuropeen.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2SupprimerVirementEuropeen.Text = "Supprimer le virement européen"
        Me.tsmiGCFrame2SupprimerVirementEuropeen.ToolTipText = "Cliquer ici pour supprimer le virement européen sélectionné"
        '
        'tsmiGCFrame2SupprimerVirementEuropeenRemise
        '
        Me.tsmiGCFrame2SupprimerVirementEuropeenRemise.AutoToolTip = True
        Me.tsmiGCFrame2SupprimerVirementEuropeenRemise.Image = CType(resources.GetObject("tsmiGCFrame2SupprimerVirementEuropeenRemise.Image"), System.Drawing.Image)
        Me.tsmiGCFrame2SupprimerVirementEuropeenRemise.Name = "tsmiGCFrame2SupprimerVirementEuropeenRemise"
        Me.tsmiGCFrame2SupprimerVirementEuropeenRemise.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2SupprimerVirementEuropeenRemise.Text = "Supprimer le virement européen de la remise"
        Me.tsmiGCFrame2SupprimerVirementEuropeenRemise.ToolTipText = "Cliquer ici pour supprimer le virement européen sélectionné de la remise"
        '
        'tsmiGCFrame2NouveauVirement
        '
        Me.tsmiGCFrame2NouveauVirement.AutoToolTip = True
        Me.tsmiGCFrame2NouveauVirement.Image = CType(resources.GetObject("tsmiGCFrame2NouveauVirement.Image"), System.Drawing.Image)
        Me.tsmiGCFrame2NouveauVirement.Name = "tsmiGCFrame2NouveauVirement"
        Me.tsmiGCFrame2NouveauVirement.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2NouveauVirement.Text = "Nouveau virement"
        Me.tsmiGCFrame2NouveauVirement.ToolTipText = "Cliquer ici pour créer un nouveau virement"
        '
        'tsmiGCFrame2ModifierVirement
        '
        Me.tsmiGCFrame2ModifierVirement.AutoToolTip = True
        Me.tsmiGCFrame2ModifierVirement.Image = CType(resources.GetObject("tsmiGCFrame2ModifierVirement.Image"), System.Drawing.Image)
        Me.tsmiGCFrame2ModifierVirement.Name = "tsmiGCFrame2ModifierVirement"
        Me.tsmiGCFrame2ModifierVirement.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2ModifierVirement.Text = "Modifier le virement"
        Me.tsmiGCFrame2ModifierVirement.ToolTipText = "Cliquer ici pour modifier le virement sélectionné"
        '
        'tsmiGCFrame2SupprimerVirement
        '
        Me.tsmiGCFrame2SupprimerVirement.AutoToolTip = True
        Me.tsmiGCFrame2SupprimerVirement.Image = CType(resources.GetObject("tsmiGCFrame2SupprimerVirement.Image"), System.Drawing.Image)
        Me.tsmiGCFrame2SupprimerVirement.Name = "tsmiGCFrame2SupprimerVirement"
        Me.tsmiGCFrame2SupprimerVirement.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2SupprimerVirement.Text = "Supprimer le virement"
        Me.tsmiGCFrame2SupprimerVirement.ToolTipText = "Cliquer ici pour supprimer le virement sélectionné"
        '
        'tsmiGCFrame2CreerVirementBeneficiaire
        '
        Me.tsmiGCFrame2CreerVirementBeneficiaire.AutoToolTip = True
        Me.tsmiGCFrame2CreerVirementBeneficiaire.Image = CType(resources.GetObject("tsmiGCFrame2CreerVirementBeneficiaire.Image"), System.Drawing.Image)
        Me.tsmiGCFrame2CreerVirementBeneficiaire.Name = "tsmiGCFrame2CreerVirementBeneficiaire"
        Me.tsmiGCFrame2CreerVirementBeneficiaire.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2CreerVirementBeneficiaire.Text = "Créer un virement avec ce bénéfiaire"
        Me.tsmiGCFrame2CreerVirementBeneficiaire.ToolTipText = "Cliquer ici pour créer un virement avec le bénéficiaire sélectionné"
        '
        'tsmiGCFrame2SupprimerVirementRemise
        '
        Me.tsmiGCFrame2SupprimerVirementRemise.AutoToolTip = True
        Me.tsmiGCFrame2SupprimerVirementRemise.Image = CType(resources.GetObject("tsmiGCFrame2SupprimerVirementRemise.Image"), System.Drawing.Image)
        Me.tsmiGCFrame2SupprimerVirementRemise.Name = "tsmiGCFrame2SupprimerVirementRemise"
        Me.tsmiGCFrame2SupprimerVirementRemise.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2SupprimerVirementRemise.Text = "Supprimer ce virement de la remise"
        Me.tsmiGCFrame2SupprimerVirementRemise.ToolTipText = "Cliquer ici pour supprimer ce virement sélectionné de la remise"
        '
        'tsmiGCFrame2ConvertirEnVirementSEPA
        '
        Me.tsmiGCFrame2ConvertirEnVirementSEPA.Image = My.Resources.Resources.gear
        Me.tsmiGCFrame2ConvertirEnVirementSEPA.Name = "tsmiGCFrame2ConvertirEnVirementSEPA"
        Me.tsmiGCFrame2ConvertirEnVirementSEPA.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2ConvertirEnVirementSEPA.Text = "Convertir en virement SEPA"
        '
        'tsmiGCFrame2CorrectionBicIban
        '
        Me.tsmiGCFrame2CorrectionBicIban.Image = My.Resources.Resources.gear
        Me.tsmiGCFrame2CorrectionBicIban.Name = "tsmiGCFrame2CorrectionBicIban"
        Me.tsmiGCFrame2CorrectionBicIban.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2CorrectionBicIban.Text = "Correction des incohérences"
        '
        'tsmiGCFrame2DiagnosticParapheur
        '
        Me.tsmiGCFrame2DiagnosticParapheur.Image = My.Resources.Resources.book_blue_view
        Me.tsmiGCFrame2DiagnosticParapheur.Name = "tsmiGCFrame2DiagnosticParapheur"
        Me.tsmiGCFrame2DiagnosticParapheur.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2DiagnosticParapheur.Text = "Diagnostic parapheur"
        '
        'tsmiGCFrame2RemiseADispo
        '
        Me.tsmiGCFrame2RemiseADispo.Image = My.Resources.Resources.refresh___16px
        Me.tsmiGCFrame2RemiseADispo.Name = "tsmiGCFrame2RemiseADispo"
        Me.tsmiGCFrame2RemiseADispo.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2RemiseADispo.Text = "Remise à disposition pour validation"
        '
        'tsmiGCFrame2AjoutPieceJointe
        '
        Me.tsmiGCFrame2AjoutPieceJointe.Image = My.Resources.Resources.paperclip16x
        Me.tsmiGCFrame2AjoutPieceJointe.Name = "tsmiGCFrame2AjoutPieceJointe"
        Me.tsmiGCFrame2AjoutPieceJointe.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2AjoutPieceJointe.Text = "Associer une pièce jointe"
        '
        'tsmiGCFrame2ValiderRefuserFlux
        '
        Me.tsmiGCFrame2ValiderRefuserFlux.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiGCFrame2ValiderFlux, Me.tsmiGCFrame2RefuserFlux})
        Me.tsmiGCFrame2ValiderRefuserFlux.Name = "tsmiGCFrame2ValiderRefuserFlux"
        Me.tsmiGCFrame2ValiderRefuserFlux.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2ValiderRefuserFlux.Text = "Valider/Refuser"
        '
        'tsmiGCFrame2ValiderFlux
        '
        Me.tsmiGCFrame2ValiderFlux.Name = "tsmiGCFrame2ValiderFlux"
        Me.tsmiGCFrame2ValiderFlux.Size = New System.Drawing.Size(151, 22)
        Me.tsmiGCFrame2ValiderFlux.Text = "Valider ce flux"
        '
        'tsmiGCFrame2RefuserFlux
        '
        Me.tsmiGCFrame2RefuserFlux.Name = "tsmiGCFrame2RefuserFlux"
        Me.tsmiGCFrame2RefuserFlux.Size = New System.Drawing.Size(151, 22)
        Me.tsmiGCFrame2RefuserFlux.Text = "Refuser ce flux"
        '
        'tsmiGCFrame2ControlePreliminaire
        '
        Me.tsmiGCFrame2ControlePreliminaire.Image = My.Resources.Resources.book_blue_view
        Me.tsmiGCFrame2ControlePreliminaire.Name = "tsmiGCFrame2ControlePreliminaire"
        Me.tsmiGCFrame2ControlePreliminaire.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2ControlePreliminaire.Text = "Analyse préliminaire à l'envoi"
        '
        'tsmiGCFrame2VisualiserMandatDemat
        '
        Me.tsmiGCFrame2VisualiserMandatDemat.Image = My.Resources.Resources.view
        Me.tsmiGCFrame2VisualiserMandatDemat.Name = "tsmiGCFrame2VisualiserMandatDemat"
        Me.tsmiGCFrame2VisualiserMandatDemat.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2VisualiserMandatDemat.Text = "Visualiser le mandat dématerialisé"
        '
        'tsmiGCFrame2RemettreMandatsAFirst
        '
        Me.tsmiGCFrame2RemettreMandatsAFirst.Image = My.Resources.Resources.undo
        Me.tsmiGCFrame2RemettreMandatsAFirst.Name = "tsmiGCFrame2RemettreMandatsAFirst"
        Me.tsmiGCFrame2RemettreMandatsAFirst.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2RemettreMandatsAFirst.Text = "Remettre les mandats sélectionnés à l'état FIRST"
        '
        'tsmiGCFrame2ExportXLS
        '
        Me.tsmiGCFrame2ExportXLS.Image = My.Resources.Resources.export_xls_16_16
        Me.tsmiGCFrame2ExportXLS.Name = "tsmiGCFrame2ExportXLS"
        Me.tsmiGCFrame2ExportXLS.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2ExportXLS.Text = "Export Excel"
        '
        'tsmiGCFrame2CreerPrelSepaDestinataire
        '
        Me.tsmiGCFrame2CreerPrelSepaDestinataire.Image = My.Resources.Resources.window_add
        Me.tsmiGCFrame2CreerPrelSepaDestinataire.Name = "tsmiGCFrame2CreerPrelSepaDestinataire"
        Me.tsmiGCFrame2CreerPrelSepaDestinataire.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2CreerPrelSepaDestinataire.Text = "Créer un prélèvement SEPA avec ce destinataire"
        '
        'tsmiGCFrame2ModifierPrelSepa
        '
        Me.tsmiGCFrame2ModifierPrelSepa.Image = My.Resources.Resources.window_edit
        Me.tsmiGCFrame2ModifierPrelSepa.Name = "tsmiGCFrame2ModifierPrelSepa"
        Me.tsmiGCFrame2ModifierPrelSepa.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2ModifierPrelSepa.Text = "Modifier le prélèvement SEPA"
        '
        'tsmiGCFrame2SupprimerPrelSepa
        '
        Me.tsmiGCFrame2SupprimerPrelSepa.Image = My.Resources.Resources.delete2
        Me.tsmiGCFrame2SupprimerPrelSepa.Name = "tsmiGCFrame2SupprimerPrelSepa"
        Me.tsmiGCFrame2SupprimerPrelSepa.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2SupprimerPrelSepa.Text = "Supprimer le prélèvement SEPA"
        '
        'tsmiGCFrame2NouveauPrelSepa
        '
        Me.tsmiGCFrame2NouveauPrelSepa.Image = My.Resources.Resources.window_add
        Me.tsmiGCFrame2NouveauPrelSepa.Name = "tsmiGCFrame2NouveauPrelSepa"
        Me.tsmiGCFrame2NouveauPrelSepa.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2NouveauPrelSepa.Text = "Nouveau prélèvement SEPA"
        '
        'tsmiGCFrame2SupprimerSignature
        '
        Me.tsmiGCFrame2SupprimerSignature.Image = My.Resources.Resources.delete2
        Me.tsmiGCFrame2SupprimerSignature.Name = "tsmiGCFrame2SupprimerSignature"
        Me.tsmiGCFrame2SupprimerSignature.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2SupprimerSignature.Text = "Supprimer le fichier de signature"
        '
        'tsmiGCFrame2CreerRegleSignature
        '
        Me.tsmiGCFrame2CreerRegleSignature.Image = My.Resources.Resources.rubberstamp16x16
        Me.tsmiGCFrame2CreerRegleSignature.Name = "tsmiGCFrame2CreerRegleSignature"
        Me.tsmiGCFrame2CreerRegleSignature.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2CreerRegleSignature.Text = "Créer  une règle de signature pour ce fichier"
        '
        'tsmiGCFrame2Delettrage
        '
        Me.tsmiGCFrame2Delettrage.Image = My.Resources.Resources.undo
        Me.tsmiGCFrame2Delettrage.Name = "tsmiGCFrame2Delettrage"
        Me.tsmiGCFrame2Delettrage.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2Delettrage.Text = "Délettrer"
        '
        'tsmiGCFrame2Echeancier
        '
        Me.tsmiGCFrame2Echeancier.Image = My.Resources.Resources.column_chart
        Me.tsmiGCFrame2Echeancier.Name = "tsmiGCFrame2Echeancier"
        Me.tsmiGCFrame2Echeancier.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2Echeancier.Text = "Echéancier"
        '
        'tsmiGCFrame2LettreNotification
        '
        Me.tsmiGCFrame2LettreNotification.Image = My.Resources.Resources.view
        Me.tsmiGCFrame2LettreNotification.Name = "tsmiGCFrame2LettreNotification"
        Me.tsmiGCFrame2LettreNotification.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2LettreNotification.Text = "Lettre de notification"
        '
        'tsmiGCFrame2DRENouveau
        '
        Me.tsmiGCFrame2DRENouveau.Image = My.Resources.Resources.window_add
        Me.tsmiGCFrame2DRENouveau.Name = "tsmiGCFrame2DRENouveau"
        Me.tsmiGCFrame2DRENouveau.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2DRENouveau.Text = "Nouvelle demande de règlement"
        '
        'tsmiGCFrame2DREModifier
        '
        Me.tsmiGCFrame2DREModifier.Image = My.Resources.Resources.window_edit
        Me.tsmiGCFrame2DREModifier.Name = "tsmiGCFrame2DREModifier"
        Me.tsmiGCFrame2DREModifier.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2DREModifier.Text = "Modifier la demande de règlement"
        '
        'tsmiGCFrame2DRESupprimer
        '
        Me.tsmiGCFrame2DRESupprimer.Image = My.Resources.Resources.delete2
        Me.tsmiGCFrame2DRESupprimer.Name = "tsmiGCFrame2DRESupprimer"
        Me.tsmiGCFrame2DRESupprimer.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2DRESupprimer.Text = "Supprimer la demande de règlement"
        '
        'tsmiGCFrame2DRESupprimerDeLaRemise
        '
        Me.tsmiGCFrame2DRESupprimerDeLaRemise.Image = My.Resources.Resources.delete2
        Me.tsmiGCFrame2DRESupprimerDeLaRemise.Name = "tsmiGCFrame2DRESupprimerDeLaRemise"
        Me.tsmiGCFrame2DRESupprimerDeLaRemise.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2DRESupprimerDeLaRemise.Text = "Supprimer la demande de règlement de la remise"
        '
        'tsmiGCFrame2SMRRepresenterDRE
        '
        Me.tsmiGCFrame2SMRRepresenterDRE.Image = My.Resources.Resources.document_edit
        Me.tsmiGCFrame2SMRRepresenterDRE.Name = "tsmiGCFrame2SMRRepresenterDRE"
        Me.tsmiGCFrame2SMRRepresenterDRE.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2SMRRepresenterDRE.Text = "Représenter les demandes sélectionnées"
        '
        'tsmiGCFrame2DeplacerVers
        '
        Me.tsmiGCFrame2DeplacerVers.Image = My.Resources.Resources.copy
        Me.tsmiGCFrame2DeplacerVers.Name = "tsmiGCFrame2DeplacerVers"
        Me.tsmiGCFrame2DeplacerVers.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2DeplacerVers.Text = "Déplacer vers..."
        '
        'tsmiGCFrame2DecouperCeFichier
        '
        Me.tsmiGCFrame2DecouperCeFichier.Image = My.Resources.Resources.documents_gear
        Me.tsmiGCFrame2DecouperCeFichier.Name = "tsmiGCFrame2DecouperCeFichier"
        Me.tsmiGCFrame2DecouperCeFichier.Size = New System.Drawing.Size(379, 22)
        Me.tsmiGCFrame2DecouperCeFichier.Text = "Découper ce fichier"
        '
        'BarManagerMainform
        '
        Me.BarManagerMainform.AllowCustomization = False
        Me.BarManagerMainform.AllowMoveBarOnToolbar = False
        Me.BarManagerMainform.AllowQuickCustomization = False
        Me.BarManagerMainform.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.barBarreDOutil, Me.barMainMenu, Me.barStatusBar})
        Me.BarManagerMainform.Categories.AddRange(New DevExpress.XtraBars.BarManagerCategory() {New DevExpress.XtraBars.BarManagerCategory("Fichiers", New System.Guid("c561a6a8-0289-408d-a7c0-f1250a695099")), New DevExpress.XtraBars.BarManagerCategory("Statusbar", New System.Guid("eb79e73f-3773-4fbc-b91e-fa0911ba7c76")), New DevExpress.XtraBars.BarManagerCategory("Paramétrages", New System.Guid("826c6393-3d3c-4383-a8ff-e11b123e02ca")), New DevExpress.XtraBars.BarManagerCategory("Utilitaires", New System.Guid("0b33603b-937a-4dee-b067-1ca6b0e24cd0")), New DevExpress.XtraBars.BarManagerCategory("Ellisphere", New System.Guid("2024a3b9-1671-4be1-b161-c2715f308bfc")), New DevExpress.XtraBars.BarManagerCategory("?", New System.Guid("1d11f2ac-f7c4-48da-8887-5b96183dad72"))})
        Me.BarManagerMainform.Controller = Me.BarAndDockingController1
        Me.BarManagerMainform.DockControls.Add(Me.barDockControlTop)
        Me.BarManagerMainform.DockControls.Add(Me.barDockControlBottom)
        Me.BarManagerMainform.DockControls.Add(Me.barDockControlLeft)
        Me.BarManagerMainform.DockControls.Add(Me.barDockControlRight)
        Me.BarManagerMainform.Form = Me
        Me.BarManagerMainform.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.bsiMainMenuFichiers, Me.bsiMainMenuParametrages, Me.bsiMainMenuUtilitaires, Me.bsiMainMenuTurboRating, Me.bsiMainMenuAide, Me.bsiStatusBarDate, Me.bsiStatusBarProfil, Me.bsiStatusBarNBConnectes, Me.beiStatusBarTurboRating, Me.bbiMainMenuFichiersPortefeuille, Me.bbiMainMenuFichiersVirement, Me.bbiMainMenuFichiersPrelevement, Me.bbiMainMenuFichiersEurovirementSepa, Me.bbiMainMenuFichiersEuroprelevementSepa, Me.bbiMainMenuFichiersMt101, Me.bbiMainMenuFichiersVirementEuropeen, Me.bbiMainMenuFichiersVirementInternational, Me.bbiMainMenuFichiersReleve, Me.bbiMainMenuFichiersTransmission, Me.bbiMainMenuParametragesSociete, Me.bbiMainMenuFichiersPageDeDemarrage, Me.bbiMainMenuFichiersConfigurationDImpression, Me.bbiMainMenuFichiersQuitter, Me.bbiMainMenuParametragesParametrageGeneral, Me.bbiMainMenuParametragesParametrageCommunication, Me.bbiMainMenuParametragesConfigurationInternet, Me.bbiMainMenuParametragesCoursDeDevises, Me.bbiMainMenuUtilitairesSauvegardeEtRestauration, Me.bbiMainMenuUtilitairesReorganisationDesBasesDeDonnees, Me.bbiMainMenuUtilitairesReinitialisationDeLInterface, Me.bbiMainMenuUtilitairesImportationsEtExportations, Me.bbiMainMenuUtilitairesConversionDesOperationsBancaires, Me.bbiMainMenuUtilitairesConversionDesCheminsDeCertificatsEBICS, Me.bbiMainMenuUtilitairesConversionDesBeneficiairesEnEurovirementSepa, Me.bbiMainMenuUtilitairesConversionDesSocieteesEnBeneficiaires, Me.bbiMainMenuUtilitairesInitialisationDesComptesBancaires, Me.bbiMainMenuUtilitairesTurboUpdate, Me.bbiMainMenuUtilitairesTurboMaintenance, Me.bbiMainMenuUtilitairesGestionDeProfils, Me.bbiMainMenuUtilitairesChangementDeProfilUtilisateur, Me.bbiMainMenuUtilitairesDeverrouillage, Me.bbiMainMenuTurboRatingConfigurationTurboRating, Me.bbiMainMenuTurboRatingSirenisationDesTires, Me.bbiMainMenuTurboRatingListeDesOperationsFiltrees, Me.bbiMainMenuAideAppelDeLAide, Me.bbiMainMenuAideChangementNumSerie, Me.bbiMainMenuAideListeDesMisesAJours, Me.bbiMainMenuAideAProposDe, Me.bbiBarreOutilPrincipaleEuroprelevement, Me.bsiStatusBarInformations, Me.bbiMainMenuFichiersImpression, Me.bbiMainMenuParametragesGestionCertificatsEBICS, Me.bbiMainMenuUtilitairesConversionDesOperationsETEBAC3enEBICS, Me.bbiMainMenuUtilitairesCreationBatch, Me.bbiMainMenuUtilitairesConversionDesDestinatairesEnEuroprelevementSepa, Me.bbiParametrageTresorerie, Me.bbiParametrageTresorerieParamRappro, Me.bbiParametrageTresorerieParamOPCVM, Me.bbiParametrageSmartphones, Me.bbiMainMenuUtilitairesControlCoherence, Me.bbiMainMenuParametragesIntegrationPrevisionelle, Me.bbiMainMenuUtilitairesRemiseDispo, Me.bbiParametrageIntegrationEcrituresComptables, Me.bbiMainMenuUtilitairesIntegrerLesEcrituresComptables, Me.bbiMainMenuUtilitairesDiagnosticParapheur, Me.bbiMainMenuUtilitairesControleCoherenceBicIban, Me.BarSubItemCorrectionControle, Me.beiStatusBarTSS_LINKER, Me.bbiParametrageParapheur, Me.beiStatusBarTss_LinkerRefresh, Me.bbiMainMenuUtilitairesDerniersRapportsConversion, Me.BarSubItem1, Me.bbiMainMenuRenewCertLog, Me.bbiMainMenuRenewCertMat, Me.bbiMainMenuParametrageEBICSavance})
        Me.BarManagerMainform.LayoutVersion = "1"
        Me.BarManagerMainform.MainMenu = Me.barMainMenu
        Me.BarManagerMainform.MaxItemId = 640
        Me.BarManagerMainform.MdiMenuMergeStyle = DevExpress.XtraBars.BarMdiMenuMergeStyle.Never
        Me.BarManagerMainform.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemComboBox1, Me.RepositoryItemTextEdit1, Me.ripgStatusBarTurboRatingProgress})
        Me.BarManagerMainform.StatusBar = Me.barStatusBar
        '
        'barBarreDOutil
        '
        Me.barBarreDOutil.BarName = "barBarreDOutil"
        Me.barBarreDOutil.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Top
        Me.barBarreDOutil.DockCol = 0
        Me.barBarreDOutil.DockRow = 1
        Me.barBarreDOutil.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.barBarreDOutil.FloatLocation = New System.Drawing.Point(292, 257)
        Me.barBarreDOutil.FloatSize = New System.Drawing.Size(1301, 1144)
        Me.barBarreDOutil.OptionsBar.AllowQuickCustomization = False
        Me.barBarreDOutil.Text = "Barre d'outil principale"
        '
        'barMainMenu
        '
        Me.barMainMenu.BarName = "barMainMenu"
        Me.barMainMenu.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Top
        Me.barMainMenu.DockCol = 0
        Me.barMainMenu.DockRow = 0
        Me.barMainMenu.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.barMainMenu.FloatLocation = New System.Drawing.Point(79, 180)
        Me.barMainMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bsiMainMenuFichiers), New DevExpress.XtraBars.LinkPersistInfo(Me.bsiMainMenuParametrages), New DevExpress.XtraBars.LinkPersistInfo(Me.bsiMainMenuUtilitaires), New DevExpress.XtraBars.LinkPersistInfo(Me.bsiMainMenuTurboRating), New DevExpress.XtraBars.LinkPersistInfo(Me.bsiMainMenuAide)})
        Me.barMainMenu.OptionsBar.MultiLine = True
        Me.barMainMenu.OptionsBar.UseWholeRow = True
        Me.barMainMenu.Text = "Main menu"
        '
        'bsiMainMenuFichiers
        '
        Me.bsiMainMenuFichiers.Caption = "Fichiers"
        Me.bsiMainMenuFichiers.CategoryGuid = New System.Guid("c561a6a8-0289-408d-a7c0-f1250a695099")
        Me.bsiMainMenuFichiers.Id = 0
        Me.bsiMainMenuFichiers.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bbiMainMenuFichiersPortefeuille), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiMainMenuFichiersPrelevement), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiMainMenuFichiersEuroprelevementSepa), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiMainMenuFichiersVirement), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiMainMenuFichiersEurovirementSepa), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiMainMenuFichiersMt101), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiMainMenuFichiersVirementEuropeen), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiMainMenuFichiersVirementInternational), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiMainMenuFichiersReleve), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiMainMenuFichiersTransmission), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiMainMenuFichiersPageDeDemarrage), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiMainMenuFichiersImpression, True), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiMainMenuFichiersConfigurationDImpression), New DevExpress.XtraBars.LinkPersistInfo(Me.bbiMainMenuFichiersQuitter, True)})
        Me.bsiMainMenuFichiers.Name = "bsiMainMenuFichiers"
        '
        'bbiMainMenuFichiersPortefeuille
        '
        Me.bbiMainMenuFichiersPortefeuille.Caption = "Portefeuille"
        Me.bbiMainMenuFichiersPortefeuille.CategoryGuid = New System.Guid("c561a6a8-0289-408d-a7c0-f1250a695099")
        Me.bbiMainMenuFichiersPortefeuille.Glyph = My.Resources.Resources.inbox_into
        Me.bbiMainMenuFichiersPortefeuille.Id = 53
        Me.bbiMainMenuFichiersPortefeuille.LargeGlyph = My.Resources.Resources.inbox_into_24_24
        Me.bbiMainMenuFichiersPortefeuille.Name = "bbiMainMenuFichiersPortefeuille"
        ToolTipTitleItem1.Appearance.Image = My.Resources.Resources.inbox_into
        ToolTipTitleItem1.Appearance.Options.UseImage = True
        ToolTipTitleItem1.Image = My.Resources.Resources.inbox_into
        ToolTipTitleItem1.Text = "Module portefeuille"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Accèder au module portefeuille et créer vos clients, effets..."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.bbiMainMenuFichiersPortefeuille.SuperTip = SuperToolTip1
        '
        'bbiMainMenuFichiersPrelevement
        '
        Me.bbiMainMenuFichiersPrelevement.Caption = "Prélèvement"
        Me.bbiMainMenuFichiersPrelevement.CategoryGuid = New System.Guid("c561a6a8-0289-408d-a7c0-f1250a695099")
        Me.bbiMainMenuFichiersPrelevement.Glyph = CType(resources.GetObject("bbiMainMenuFichiersPrelevement.Glyph"), System.Drawing.Image)
        Me.bbiMainMenuFichiersPrelevement.Id = 55
        Me.bbiMainMenuFichiersPrelevement.LargeGlyph = My.Resources.Resources.inbox_into_24_24
        Me.bbiMainMenuFichiersPrelevement.Name = "bbiMainMenuFichiersPrelevement"
        ToolTipTitleItem13.Appearance.Image = My.Resources.Resources.inbox_into
        ToolTipTitleItem13.Appearance.Options.UseImage = True
        ToolTipTitleItem13.Image = My.Resources.Resources.inbox_into
        ToolTipTitleItem13.Text = "Module prélèvement"
        ToolTipItem13.LeftIndent = 6
        ToolTipItem13.Text = "Accèder au module prélèvement et créer vos destinataires, prélèvements..."
        SuperToolTip12.Items.Add(ToolTipTitleItem13)
        SuperToolTip12.Items.Add(ToolTipItem13)
        Me.bbiMainMenuFichiersPrelevement.SuperTip = SuperToolTip12
        '
        'bbiMainMenuFichiersEuroprelevementSepa
        '
        Me.bbiMainMenuFichiersEuroprelevementSepa.Caption = "Prélèvement SEPA"
        Me.bbiMainMenuFichiersEuroprelevementSepa.CategoryGuid = New System.Guid("c561a6a8-0289-408d-a7c0-f1250a695099")
        Me.bbiMainMenuFichiersEuroprelevementSepa.Glyph = My.Resources.Resources.inbox_into
        Me.bbiMainMenuFichiersEuroprelevementSepa.Id = 57
        Me.bbiMainMenuFichiersEuroprelevementSepa.LargeGlyph = My.Resources.Resources.inbox_into_24_24
        Me.bbiMainMenuFichiersEuroprelevementSepa.Name = "bbiMainMenuFichiersEuroprelevementSepa"
        ToolTipTitleItem25.Appearance.Image = My.Resources.Resources.inbox_into
        ToolTipTitleItem25.Appearance.Options.UseImage = True
        ToolTipTitleItem25.Image = My.Resources.Resources.inbox_into
        ToolTipTitleItem25.Text = "Module Prélèvement SEPA"
        ToolTipItem25.LeftIndent = 6
        ToolTipItem25.Text = "Accèder au module Prélèvement SEPA et créer vos destinataires, prélèvements..."
        SuperToolTip8.Items.Add(ToolTipTitleItem25)
        SuperToolTip8.Items.Add(ToolTipItem25)
        Me.bbiMainMenuFichiersEuroprelevementSepa.SuperTip = SuperToolTip8
        '
        'bbiMainMenuFichiersVirement
        '
        Me.bbiMainMenuFichiersVirement.Caption = "Virement"
        Me.bbiMainMenuFichiersVirement.CategoryGuid = New System.Guid("c561a6a8-0289-408d-a7c0-f1250a695099")
        Me.bbiMainMenuFichiersVirement.Glyph = CType(resources.GetObject("bbiMainMenuFichiersVirement.Glyph"), System.Drawing.Image)
        Me.bbiMainMenuFichiersVirement.Id = 54
        Me.bbiMainMenuFichiersVirement.LargeGlyph = CType(resources.GetObject("bbiMainMenuFichiersVirement.LargeGlyph"), System.Drawing.Image)
        Me.bbiMainMenuFichiersVirement.Name = "bbiMainMenuFichiersVirement"
        ToolTipTitleItem37.Appearance.Image = My.Resources.Resources.inbox_into
        ToolTipTitleItem37.Appearance.Options.UseImage = True
        ToolTipTitleItem37.Image = My.Resources.Resources.inbox_into
        ToolTipTitleItem37.Text = "Module virement"
        ToolTipItem37.LeftIndent = 6
        ToolTipItem37.Text = "Accèder au module virement et créer vos bénéficiaires, virements..."
        SuperToolTip17.Items.Add(ToolTipTitleItem37)
        SuperToolTip17.Items.Add(ToolTipItem37)
        Me.bbiMainMenuFichiersVirement.SuperTip = SuperToolTip17
        '
        'bbiMainMenuFichiersEurovirementSepa
        '
        Me.bbiMainMenuFichiersEurovirementSepa.Caption = "Virement SEPA"
        Me.bbiMainMenuFichiersEurovirementSepa.CategoryGuid = New System.Guid("c561a6a8-0289-408d-a7c0-f1250a695099")
        Me.bbiMainMenuFichiersEurovirementSepa.Glyph = CType(resources.GetObject("bbiMainMenuFichiersEurovirementSepa.Glyph"), System.Drawing.Image)
        Me.bbiMainMenuFichiersEurovirementSepa.Id = 56
        Me.bbiMainMenuFichiersEurovirementSepa.LargeGlyph = CType(resources.GetObject("bbiMainMenuFichiersEurovirementSepa.LargeGlyph"), System.Drawing.Image)
        Me.bbiMainMenuFichiersEurovirementSepa.Name = "bbiMainMenuFichiersEurovirementSepa"
        ToolTipTitleItem38.Appearance.Image = My.Resources.Resources.inbox_into
        ToolTipTitleItem38.Appearance.Options.UseImage = True
        ToolTipTitleItem38.Image = My.Resources.Resources.inbox_into
        ToolTipTitleItem38.Text = "Module Virement SEPA"
        ToolTipItem38.LeftIndent = 6
        ToolTipItem38.Text = "Accéder au module virement SEPA et créer vos bénéficiaires, virements..."
        SuperToolTip18.Items.Add(ToolTipTitleItem38)
        SuperToolTip18.Items.Add(ToolTipItem38)
        Me.bbiMainMenuFichiersEurovirementSepa.SuperTip = SuperToolTip18
        '
        'bbiMainMenuFichiersMt101
        '
        Me.bbiMainMenuFichiersMt101.Caption = "MT101 (SWIFT)"
        Me.bbiMainMenuFichiersMt101.CategoryGuid = New System.Guid("c561a6a8-0289-408d-a7c0-f1250a695099")
        Me.bbiMainMenuFichiersMt101.Glyph = CType(resources.GetObject("bbiMainMenuFichiersMt101.Glyph"), System.Drawing.Image)
        Me.bbiMainMenuFichiersMt101.Id = 58
        Me.bbiMainMenuFichiersMt101.LargeGlyph = CType(resources.GetObject("bbiMainMenuFichiersMt101.LargeGlyph"), System.Drawing.Image)
        Me.bbiMainMenuFichiersMt101.Name = "bbiMainMenuFichiersMt101"
        ToolTipTitleItem39.Appearance.Image = My.Resources.Resources.inbox_into
        ToolTipTitleItem39.Appearance.Options.UseImage = True
        ToolTipTitleItem39.Image = My.Resources.Resources.inbox_into
        ToolTipTitleItem39.Text = "Module MT101 (SWIFT)"
        ToolTipItem39.LeftIndent = 6
        ToolTipItem39.Text = "Accèder au module MT101 (SWIFT) et créer vos bénéficiaires, virements déplacés..."
        SuperToolTip19.Items.Add(ToolTipTitleItem39)
        SuperToolTip19.Items.Add(ToolTipItem39)
        Me.bbiMainMenuFichiersMt101.SuperTip = SuperToolTip19
        '
        'bbiMainMenuFichiersVirementEuropeen
        '
        Me.bbiMainMenuFichiersVirementEuropeen.Caption = "Virement européen"
        Me.bbiMainMenuFichiersVirementEuropeen.CategoryGuid = New System.Guid("c561a6a8-0289-408d-a7c0-f1250a695099")
        Me.bbiMainMenuFichiersVirementEuropeen.Glyph = CType(resources.GetObject("bbiMainMenuFichiersVirementEuropeen.Glyph"), System.Drawing.Image)
        Me.bbiMainMenuFichiersVirementEuropeen.Id = 59
        Me.bbiMainMenuFichiersVirementEuropeen.LargeGlyph = CType(resources.GetObject("bbiMainMenuFichiersVirementEuropeen.LargeGlyph"), System.Drawing.Image)
        Me.bbiMainMenuFichiersVirementEuropeen.Name = "bbiMainMenuFichiersVirementEuropeen"
        ToolTipTitleItem40.Appearance.Image = My.Resources.Resources.inbox_into
        ToolTipTitleItem40.Appearance.Options.UseImage = True
        ToolTipTitleItem40.Image = My.Resources.Resources.inbox_into
        ToolTipTitleItem40.Text = "Module virement européen"
        ToolTipItem40.LeftIndent = 6
        ToolTipItem40.Text = "Accèder au module virement européen et créer vos bénéficiaires, virements europé" & _
            "ens..."
        SuperToolTip20.Items.Add(ToolTipTitleItem40)
        SuperToolTip20.Items.Add(ToolTipItem40)
        Me.bbiMainMenuFichiersVirementEuropeen.SuperTip = SuperToolTip20
        '
        'bbiMainMenuFichiersVirementInternational
        '
        Me.bbiMainMenuFichiersVirementInternational.Caption = "Virement international"
        Me.bbiMainMenuFichiersVirementInternational.CategoryGuid = New System.Guid("c561a6a8-0289-408d-a7c0-f1250a695099")
        Me.bbiMainMenuFichiersVirementInternational.Glyph = CType(resources.GetObject("bbiMainMenuFichiersVirementInternational.Glyph"), System.Drawing.Image)
        Me.bbiMainMenuFichiersVirementInternational.Id = 60
        Me.bbiMainMenuFichiersVirementInternational.LargeGlyph = CType(resources.GetObject("bbiMainMenuFichiersVirementInternational.LargeGlyph"), System.Drawing.Image)
        Me.bbiMainMenuFichiersVirementInternational.Name = "bbiMainMenuFichiersVirementInternational"
        ToolTipTitleItem41.Appearance.Image = My.Resources.Resources.inbox_into
        ToolTipTitleItem41.Appearance.Options.UseImage = True
        ToolTipTitleItem41.Image = My.Resources.Resources.inbox_into
        ToolTipTitleItem41.Text = "Module virement international"
        ToolTipItem41.LeftIndent = 6
        ToolTipItem41.Text = "Accèder au module virement international et créer vos bénéficiaires, virements in" & _
            "ternationaux..."
        SuperToolTip21.Items.Add(ToolTipTitleItem41)
        SuperToolTip21.Items.Add(ToolTipItem41)
        Me.bbiMainMenuFichiersVirementInternational.SuperTip = SuperToolTip21
        '
        'bbiMainMenuFichiersReleve
        '
        Me.bbiMainMenuFichiersReleve.Caption = "Relevé"
        Me.bbiMainMenuFichiersReleve.CategoryGuid = New System.Guid("c561a6a8-0289-408d-a7c0-f1250a695099")
        Me.bbiMainMenuFichiersReleve.Glyph = My.Resources.Resources.column_chart
        Me.bbiMainMenuFichiersReleve.Id = 61
        Me.bbiMainMenuFichiersReleve.LargeGlyph = My.Resources.Resources.column_chart_24_24
        Me.bbiMainMenuFichiersReleve.Name = "bbiMainMenuFichiersReleve"
        ToolTipTitleItem42.Appearance.Image = My.Resources.Resources.column_chart
        ToolTipTitleItem42.Appearance.Options.UseImage = True
        ToolTipTitleItem42.Image = My.Resources.Resources.column_chart
        ToolTipTitleItem42.Text = "Module relevé"
        ToolTipItem42.LeftIndent = 6
        ToolTipItem42.Text = "Accèder au module relevé et visualiser vos relevés, écritures, fichiers d'informa" & _
            "tions complémentaires..."
        SuperToolTip22.Items.Add(ToolTipTitleItem42)
        SuperToolTip22.Items.Add(ToolTipItem42)
        Me.bbiMainMenuFichiersReleve.SuperTip = SuperToolTip22
        '
        'bbiMainMenuFichiersTransmission
        '
        Me.bbiMainMenuFichiersTransmission.Caption = "Transmission"
        Me.bbiMainMenuFichiersTransmission.CategoryGuid = New System.Guid("c561a6a8-0289-408d-a7c0-f1250a695099")
        Me.bbiMainMenuFichiersTransmission.Glyph = My.Resources.Resources.server_client
        Me.bbiMainMenuFichiersTransmission.Id = 62
        Me.bbiMainMenuFichiersTransmission.LargeGlyph = My.Resources.Resources.server_client_24_24
        Me.bbiMainMenuFichiersTransmission.Name = "bbiMainMenuFichiersTransmission"
        ToolTipTitleItem43.Appearance.Image = My.Resources.Resources.server_client
        ToolTipTitleItem43.Appearance.Options.UseImage = True
        ToolTipTitleItem43.Image = My.Resources.Resources.server_client
        ToolTipTitleItem43.Text = "Module transmission"
        ToolTipItem43.LeftIndent = 6
        ToolTipItem43.Text = "Accèder au module transmission pour communiquer avec l'ensemble de vos banques."
        SuperToolTip23.Items.Add(ToolTipTitleItem43)
        SuperToolTip23.Items.Add(ToolTipItem43)
        Me.bbiMainMenuFichiersTransmission.SuperTip = SuperToolTip23
        '
        'bbiMainMenuFichiersPageDeDemarrage
        '
        Me.bbiMainMenuFichiersPageDeDemarrage.Caption = "Page de démarrage"
        Me.bbiMainMenuFichiersPageDeDemarrage.CategoryGuid = New System.Guid("c561a6a8-0289-408d-a7c0-f1250a695099")
        Me.bbiMainMenuFichiersPageDeDemarrage.Glyph = My.Resources.Resources.home
        Me.bbiMainMenuFichiersPageDeDemarrage.Id = 64
        Me.bbiMainMenuFichiersPageDeDemarrage.LargeGlyph = My.Resources.Resources.home_24_24
        Me.bbiMainMenuFichiersPageDeDemarrage.Name = "bbiMainMenuFichiersPageDeDemarrage"
        ToolTipTitleItem15.Appearance.Image = My.Resources.Resources.home
        ToolTipTitleItem15.Appearance.Options.UseImage = True
        ToolTipTitleItem15.Image = My.Resources.Resources.home
        ToolTipTitleItem15.Text = "Page de démarrage"
        ToolTipItem15.LeftIndent = 6
        ToolTipItem15.Text = "La page de démarrage vous donne de nombreuses informations sur votre produit Sui" & _
            "te Entreprise."
        SuperToolTip3.Items.Add(ToolTipTitleItem15)
        SuperToolTip3.Items.Add(ToolTipItem15)
        Me.bbiMainMenuFichiersPageDeDemarrage.SuperTip = SuperToolTip3
        '
        'bbiMainMenuFichiersImpression
        '
        Me.bbiMainMenuFichiersImpression.Caption = "Imprimer"
        Me.bbiMainMenuFichiersImpression.CategoryGuid = New System.Guid("c561a6a8-0289-408d-a7c0-f1250a695099")
        Me.bbiMainMenuFichiersImpression.Id = 609
        Me.bbiMainMenuFichiersImpression.Name = "bbiMainMenuFichiersImpression"
        ToolTipTitleItem16.Text = "Imprimer"
        ToolTipItem16.LeftIndent = 6
        ToolTipItem16.Text = "Vos permet d'éditer l'élément en cours de visualisation."
        SuperToolTip4.Items.Add(ToolTipTitleItem16)
        SuperToolTip4.Items.Add(ToolTipItem16)
        Me.bbiMainMenuFichiersImpression.SuperTip = SuperToolTip4
        '
        'bbiMainMenuFichiersConfigurationDImpression
        '
        Me.bbiMainMenuFichiersConfigurationDImpression.Caption = "Configuration d'impression"
        Me.bbiMainMenuFichiersConfigurationDImpression.CategoryGuid = New System.Guid("c561a6a8-0289-408d-a7c0-f1250a695099")
    End Sub

End Class
