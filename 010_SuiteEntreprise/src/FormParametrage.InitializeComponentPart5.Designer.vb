Partial Public Class FormParametrage
    Inherits DevExpress.XtraEditors.XtraForm

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormParametrage))
        Me.LabelControl39.Location = New System.Drawing.Point(3, 9)
        Me.LabelControl39.Name = "LabelControl39"
        Me.LabelControl39.Size = New System.Drawing.Size(354, 21)
        Me.LabelControl39.TabIndex = 1028
        Me.LabelControl39.Text = "Tous modules"
        Me.chkUltimate.Location = New System.Drawing.Point(11, 31)
        Me.chkUltimate.Name = "chkUltimate"
        Me.chkUltimate.Properties.Caption = "Afficher ""Donneurs d'ordres initiaux (Ultimate Creditor et Debtor)"""
        Me.chkUltimate.Size = New System.Drawing.Size(345, 19)
        Me.chkUltimate.TabIndex = 0
        '
        'gbxPrelSEPA
        '
        Me.gbxPrelSEPA.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.gbxPrelSEPA.Appearance.Options.UseBackColor = True
        Me.gbxPrelSEPA.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxPrelSEPA.Controls.Add(Me.ceEditerLettresNotificationsSDD)
        Me.gbxPrelSEPA.Controls.Add(Me.SpinEditRappelMandat)
        Me.gbxPrelSEPA.Controls.Add(Me.LabelControl34)
        Me.gbxPrelSEPA.Controls.Add(Me.lblSiConvVersSDD)
        Me.gbxPrelSEPA.Controls.Add(Me.CheckEditRumAuto)
        Me.gbxPrelSEPA.Controls.Add(Me.LabelControl35)
        Me.gbxPrelSEPA.Controls.Add(Me.LabelControl32)
        Me.gbxPrelSEPA.Controls.Add(Me.sbRefMan)
        Me.gbxPrelSEPA.Controls.Add(Me.CheckEditRefMan)
        Me.gbxPrelSEPA.Location = New System.Drawing.Point(3, 129)
        Me.gbxPrelSEPA.Name = "gbxPrelSEPA"
        Me.gbxPrelSEPA.Size = New System.Drawing.Size(354, 118)
        Me.gbxPrelSEPA.TabIndex = 1026
        '
        'ceEditerLettresNotificationsSDD
        '
        Me.ceEditerLettresNotificationsSDD.Location = New System.Drawing.Point(8, 47)
        Me.ceEditerLettresNotificationsSDD.Name = "ceEditerLettresNotificationsSDD"
        Me.ceEditerLettresNotificationsSDD.Properties.Caption = "Editer les courriers de notifications"
        Me.ceEditerLettresNotificationsSDD.Size = New System.Drawing.Size(297, 19)
        Me.ceEditerLettresNotificationsSDD.TabIndex = 1000
        '
        'SpinEditRappelMandat
        '
        Me.SpinEditRappelMandat.EditValue = New Decimal(New Integer() {90, 0, 0, 0})
        Me.SpinEditRappelMandat.Location = New System.Drawing.Point(231, 21)
        Me.SpinEditRappelMandat.Name = "SpinEditRappelMandat"
        Me.SpinEditRappelMandat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.SpinEditRappelMandat.Properties.IsFloatValue = False
        Me.SpinEditRappelMandat.Properties.Mask.EditMask = "N00"
        Me.SpinEditRappelMandat.Properties.MaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.SpinEditRappelMandat.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.SpinEditRappelMandat.Size = New System.Drawing.Size(63, 20)
        Me.SpinEditRappelMandat.TabIndex = 1003
        '
        'LabelControl34
        '
        Me.LabelControl34.Location = New System.Drawing.Point(300, 24)
        Me.LabelControl34.Name = "LabelControl34"
        Me.LabelControl34.Size = New System.Drawing.Size(24, 13)
        Me.LabelControl34.TabIndex = 1002
        Me.LabelControl34.Text = "jours"
        '
        'lblSiConvVersSDD
        '
        Me.lblSiConvVersSDD.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblSiConvVersSDD.Appearance.ForeColor = System.Drawing.Color.Black
        Me.lblSiConvVersSDD.Appearance.Options.UseFont = True
        Me.lblSiConvVersSDD.Appearance.Options.UseForeColor = True
        Me.lblSiConvVersSDD.Location = New System.Drawing.Point(10, 73)
        Me.lblSiConvVersSDD.Name = "lblSiConvVersSDD"
        Me.lblSiConvVersSDD.Size = New System.Drawing.Size(201, 13)
        Me.lblSiConvVersSDD.TabIndex = 1007
        Me.lblSiConvVersSDD.Text = "Paramétrage de conversion et RUM"
        '
        'CheckEditRumAuto
        '
        Me.CheckEditRumAuto.EditValue = True
        Me.CheckEditRumAuto.Location = New System.Drawing.Point(8, 92)
        Me.CheckEditRumAuto.Name = "CheckEditRumAuto"
        Me.CheckEditRumAuto.Properties.Caption = "Par défaut"
        Me.CheckEditRumAuto.Properties.CheckStyle = CType((DevExpress.XtraEditors.Controls.CheckStyles.Style1 Or DevExpress.XtraEditors.Controls.CheckStyles.UserDefined), DevExpress.XtraEditors.Controls.CheckStyles)
        Me.CheckEditRumAuto.Size = New System.Drawing.Size(77, 19)
        Me.CheckEditRumAuto.TabIndex = 1004
        '
        'LabelControl35
        '
        Me.LabelControl35.Appearance.Options.UseTextOptions = True
        Me.LabelControl35.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl35.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.LabelControl35.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl35.Location = New System.Drawing.Point(10, 24)
        Me.LabelControl35.Name = "LabelControl35"
        Me.LabelControl35.Size = New System.Drawing.Size(214, 13)
        Me.LabelControl35.TabIndex = 1001
        Me.LabelControl35.Text = "Délai de rappel avant expiration du mandat :"
        '
        'LabelControl32
        '
        Me.LabelControl32.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl32.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl32.Appearance.Options.UseBackColor = True
        Me.LabelControl32.Appearance.Options.UseFont = True
        Me.LabelControl32.Appearance.Options.UseTextOptions = True
        Me.LabelControl32.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl32.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl32.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl32.LineVisible = True
        Me.LabelControl32.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl32.Name = "LabelControl32"
        Me.LabelControl32.Size = New System.Drawing.Size(354, 21)
        Me.LabelControl32.TabIndex = 999
        Me.LabelControl32.Text = "Module Prélèvement SEPA"
        '
        'sbRefMan
        '
        Me.sbRefMan.Enabled = False
        Me.sbRefMan.Location = New System.Drawing.Point(188, 90)
        Me.sbRefMan.Name = "sbRefMan"
        Me.sbRefMan.Size = New System.Drawing.Size(81, 23)
        Me.sbRefMan.TabIndex = 1006
        Me.sbRefMan.Text = "Paramétrage"
        '
        'CheckEditRefMan
        '
        Me.CheckEditRefMan.Location = New System.Drawing.Point(91, 92)
        Me.CheckEditRefMan.Name = "CheckEditRefMan"
        Me.CheckEditRefMan.Properties.Caption = "Personnalisé"
        Me.CheckEditRefMan.Properties.CheckStyle = CType((DevExpress.XtraEditors.Controls.CheckStyles.Style2 Or DevExpress.XtraEditors.Controls.CheckStyles.UserDefined), DevExpress.XtraEditors.Controls.CheckStyles)
        Me.CheckEditRefMan.Size = New System.Drawing.Size(91, 19)
        Me.CheckEditRefMan.TabIndex = 1005
        '
        'gbxUltimate
        '
        Me.gbxUltimate.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.gbxUltimate.Appearance.Options.UseBackColor = True
        Me.gbxUltimate.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxUltimate.Controls.Add(Me.cboSCTComptabilisation)
        Me.gbxUltimate.Controls.Add(Me.LabelControl41)
        Me.gbxUltimate.Controls.Add(Me.chkSCTv4)
        Me.gbxUltimate.Controls.Add(Me.LabelControl22)
        Me.gbxUltimate.Location = New System.Drawing.Point(3, 56)
        Me.gbxUltimate.Name = "gbxUltimate"
        Me.gbxUltimate.Size = New System.Drawing.Size(354, 67)
        Me.gbxUltimate.TabIndex = 1025
        Me.gbxUltimate.Visible = False
        '
        'cboSCTComptabilisation
        '
        Me.cboSCTComptabilisation.EditValue = "Non spécifiée (par défaut)"
        Me.cboSCTComptabilisation.Location = New System.Drawing.Point(101, 41)
        Me.cboSCTComptabilisation.Name = "cboSCTComptabilisation"
        Me.cboSCTComptabilisation.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboSCTComptabilisation.Properties.Items.AddRange(New Object() {"Non spécifiée (par défaut)", "Globale", "Unitaire"})
        Me.cboSCTComptabilisation.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboSCTComptabilisation.Size = New System.Drawing.Size(183, 20)
        Me.cboSCTComptabilisation.TabIndex = 1003
        '
        'LabelControl41
        '
        Me.LabelControl41.Location = New System.Drawing.Point(10, 44)
        Me.LabelControl41.Name = "LabelControl41"
        Me.LabelControl41.Size = New System.Drawing.Size(85, 13)
        Me.LabelControl41.TabIndex = 1002
        Me.LabelControl41.Text = "Comptabilisation :"
        '
        'chkSCTv4
        '
        Me.chkSCTv4.Location = New System.Drawing.Point(8, 16)
        Me.chkSCTv4.Name = "chkSCTv4"
        Me.chkSCTv4.Properties.Caption = "Activer la génération des virements SEPA v4 (SCTv4)"
        Me.chkSCTv4.Size = New System.Drawing.Size(344, 19)
        Me.chkSCTv4.TabIndex = 1000
        '
        'LabelControl22
        '
        Me.LabelControl22.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl22.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl22.Appearance.Options.UseBackColor = True
        Me.LabelControl22.Appearance.Options.UseFont = True
        Me.LabelControl22.Appearance.Options.UseTextOptions = True
        Me.LabelControl22.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl22.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl22.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl22.LineVisible = True
        Me.LabelControl22.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(354, 21)
        Me.LabelControl22.TabIndex = 999
        Me.LabelControl22.Text = "Module Virement SEPA"
        '
        'sbAideControleBbanIban
        '
        Me.sbAideControleBbanIban.Image = CType(resources.GetObject("sbAideControleBbanIban.Image"), System.Drawing.Image)
        Me.sbAideControleBbanIban.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.sbAideControleBbanIban.Location = New System.Drawing.Point(710, 84)
        Me.sbAideControleBbanIban.Name = "sbAideControleBbanIban"
        Me.sbAideControleBbanIban.Size = New System.Drawing.Size(20, 20)
        Me.sbAideControleBbanIban.TabIndex = 1024
        Me.sbAideControleBbanIban.ToolTipTitle = "Indiquez les profils dont la signature confirmera à elle seule le flux en attente " & _
            "de signature"
        '
        'PanelControl3
        '
        Me.PanelControl3.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelControl3.Appearance.Options.UseBackColor = True
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Controls.Add(Me.ceControleBbanIbanAfficherRapport)
        Me.PanelControl3.Controls.Add(Me.cbeComportementControleBBan)
        Me.PanelControl3.Controls.Add(Me.LabelControl31)
        Me.PanelControl3.Controls.Add(Me.ceControleBbanIbanAvantEnvoi)
        Me.PanelControl3.Controls.Add(Me.LabelControl26)
        Me.PanelControl3.Location = New System.Drawing.Point(376, 9)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(354, 109)
        Me.PanelControl3.TabIndex = 11
        '
        'ceControleBbanIbanAfficherRapport
        '
        Me.ceControleBbanIbanAfficherRapport.Enabled = False
        Me.ceControleBbanIbanAfficherRapport.Location = New System.Drawing.Point(3, 74)
        Me.ceControleBbanIbanAfficherRapport.Name = "ceControleBbanIbanAfficherRapport"
        Me.ceControleBbanIbanAfficherRapport.Properties.Caption = "Rapport en cas d'erreur"
        Me.ceControleBbanIbanAfficherRapport.Size = New System.Drawing.Size(297, 19)
        Me.ceControleBbanIbanAfficherRapport.TabIndex = 1002
        '
        'cbeComportementControleBBan
        '
        Me.cbeComportementControleBBan.EditValue = "Poser la question"
        Me.cbeComportementControleBBan.Enabled = False
        Me.cbeComportementControleBBan.Location = New System.Drawing.Point(92, 47)
        Me.cbeComportementControleBBan.Name = "cbeComportementControleBBan"
        Me.cbeComportementControleBBan.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeComportementControleBBan.Properties.Items.AddRange(New Object() {"Poser la question", "Stopper l'envoi", "Envoyer les fichiers corrects"})
        Me.cbeComportementControleBBan.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeComportementControleBBan.Size = New System.Drawing.Size(259, 20)
        Me.cbeComportementControleBBan.TabIndex = 1001
        '
        'LabelControl31
        '
        Me.LabelControl31.Location = New System.Drawing.Point(5, 50)
        Me.LabelControl31.Name = "LabelControl31"
        Me.LabelControl31.Size = New System.Drawing.Size(79, 13)
        Me.LabelControl31.TabIndex = 1000
        Me.LabelControl31.Text = "En cas d'erreur :"
        '
        'ceControleBbanIbanAvantEnvoi
        '
        Me.ceControleBbanIbanAvantEnvoi.Location = New System.Drawing.Point(4, 22)
        Me.ceControleBbanIbanAvantEnvoi.Name = "ceControleBbanIbanAvantEnvoi"
        Me.ceControleBbanIbanAvantEnvoi.Properties.Caption = "Activer le contrôle avant l'envoi"
        Me.ceControleBbanIbanAvantEnvoi.Size = New System.Drawing.Size(297, 19)
        Me.ceControleBbanIbanAvantEnvoi.TabIndex = 0
        '
        'LabelControl26
        '
        Me.LabelControl26.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl26.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl26.Appearance.Options.UseBackColor = True
        Me.LabelControl26.Appearance.Options.UseFont = True
        Me.LabelControl26.Appearance.Options.UseTextOptions = True
        Me.LabelControl26.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl26.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl26.LineVisible = True
        Me.LabelControl26.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl26.Name = "LabelControl26"
        Me.LabelControl26.Size = New System.Drawing.Size(351, 16)
        Me.LabelControl26.TabIndex = 999
        Me.LabelControl26.Text = "Contrôle validité BBAN/IBAN"
        '
        'PanelControlCorrection
        '
        Me.PanelControlCorrection.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelControlCorrection.Appearance.Options.UseBackColor = True
        Me.PanelControlCorrection.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControlCorrection.Controls.Add(Me.CheckEditControleBicIbanCreationRemise)
        Me.PanelControlCorrection.Controls.Add(Me.CheckEditCorrectionAutomatique)
        Me.PanelControlCorrection.Controls.Add(Me.CheckEditRapportCorrection)
        Me.PanelControlCorrection.Controls.Add(Me.LabelControl25)
        Me.PanelControlCorrection.Location = New System.Drawing.Point(377, 146)
        Me.PanelControlCorrection.Name = "PanelControlCorrection"
        Me.PanelControlCorrection.Size = New System.Drawing.Size(354, 101)
        Me.PanelControlCorrection.TabIndex = 9
        Me.PanelControlCorrection.Visible = False
        '
        'CheckEditControleBicIbanCreationRemise
        '
        Me.CheckEditControleBicIbanCreationRemise.Location = New System.Drawing.Point(3, 75)
        Me.CheckEditControleBicIbanCreationRemise.Name = "CheckEditControleBicIbanCreationRemise"
        Me.CheckEditControleBicIbanCreationRemise.Properties.Caption = "Contrôler la cohérence BIC-IBAN à la création de remise"
        Me.CheckEditControleBicIbanCreationRemise.Size = New System.Drawing.Size(297, 19)
        Me.CheckEditControleBicIbanCreationRemise.TabIndex = 1001
        '
        'CheckEditCorrectionAutomatique
        '
        Me.CheckEditCorrectionAutomatique.Location = New System.Drawing.Point(3, 25)
        Me.CheckEditCorrectionAutomatique.Name = "CheckEditCorrectionAutomatique"
        Me.CheckEditCorrectionAutomatique.Properties.Caption = "Activer la correction automatique"
        Me.CheckEditCorrectionAutomatique.Size = New System.Drawing.Size(297, 19)
        Me.CheckEditCorrectionAutomatique.TabIndex = 0
        '
        'CheckEditRapportCorrection
        '
        Me.CheckEditRapportCorrection.Location = New System.Drawing.Point(3, 50)
        Me.CheckEditRapportCorrection.Name = "CheckEditRapportCorrection"
        Me.CheckEditRapportCorrection.Properties.Caption = "Afficher le rapport de correction"
        Me.CheckEditRapportCorrection.Size = New System.Drawing.Size(189, 19)
        Me.CheckEditRapportCorrection.TabIndex = 1000
        '
        'LabelControl25
        '
        Me.LabelControl25.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl25.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl25.Appearance.Options.UseBackColor = True
        Me.LabelControl25.Appearance.Options.UseFont = True
        Me.LabelControl25.Appearance.Options.UseTextOptions = True
        Me.LabelControl25.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl25.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl25.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl25.LineVisible = True
        Me.LabelControl25.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl25.Name = "LabelControl25"
        Me.LabelControl25.Size = New System.Drawing.Size(354, 21)
        Me.LabelControl25.TabIndex = 999
        Me.LabelControl25.Text = "Correction BIC-IBAN"
        '
        'XtraTabPageSMR
        '
        Me.XtraTabPageSMR.Controls.Add(Me.PanelControl4)
        Me.XtraTabPageSMR.Controls.Add(Me.PreferenceDemandeRegl)
        Me.XtraTabPageSMR.Name = "XtraTabPageSMR"
        Me.XtraTabPageSMR.PageVisible = False
        Me.XtraTabPageSMR.Size = New System.Drawing.Size(734, 515)
        Me.XtraTabPageSMR.Text = "SEPAmail"
        '
        'PanelControl4
        '
        Me.PanelControl4.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelControl4.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.PanelControl4.Appearance.Options.UseBackColor = True
        Me.PanelControl4.Appearance.Options.UseBorderColor = True
        Me.PanelControl4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl4.Controls.Add(Me.LabelControl45)
        Me.PanelControl4.Controls.Add(Me.beSMRDossierArchivage)
        Me.PanelControl4.Controls.Add(Me.chkSMRArchiverReports)
        Me.PanelControl4.Controls.Add(Me.chkSMRAfficherRapportApresIntegrationAutomatique)
        Me.PanelControl4.Controls.Add(Me.chkSMRIntegrationAutomatique)
        Me.PanelControl4.Controls.Add(Me.LabelControl44)
        Me.PanelControl4.Location = New System.Drawing.Point(377, 9)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(354, 110)
        Me.PanelControl4.TabIndex = 1
        '
        'LabelControl45
        '
        Me.LabelControl45.Location = New System.Drawing.Point(7, 82)
        Me.LabelControl45.Name = "LabelControl45"
        Me.LabelControl45.Size = New System.Drawing.Size(100, 13)
        Me.LabelControl45.TabIndex = 1036
        Me.LabelControl45.Text = "Dossier d'archivage :"
        '
        'beSMRDossierArchivage
        '
        Me.beSMRDossierArchivage.Enabled = False
        Me.beSMRDossierArchivage.Location = New System.Drawing.Point(113, 79)
        Me.beSMRDossierArchivage.Name = "beSMRDossierArchivage"
        Me.beSMRDossierArchivage.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.beSMRDossierArchivage.Size = New System.Drawing.Size(238, 20)
        Me.beSMRDossierArchivage.TabIndex = 1035
        '
        'chkSMRArchiverReports
        '
        Me.chkSMRArchiverReports.Location = New System.Drawing.Point(5, 54)
        Me.chkSMRArchiverReports.Name = "chkSMRArchiverReports"
        Me.chkSMRArchiverReports.Properties.Caption = "Archiver les retours SEPAmail"
        Me.chkSMRArchiverReports.Size = New System.Drawing.Size(327, 19)
        Me.chkSMRArchiverReports.TabIndex = 1034
        Me.chkSMRArchiverReports.ToolTip = resources.GetString("chkSMRArchiverReports.ToolTip")
        Me.chkSMRArchiverReports.ToolTipController = Me.ToolTipController1
        Me.chkSMRArchiverReports.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        Me.chkSMRArchiverReports.ToolTipTitle = "Archivage des retours SEPAmail"
        '
        'chkSMRAfficherRapportApresIntegrationAutomatique
        '
        Me.chkSMRAfficherRapportApresIntegrationAutomatique.Location = New System.Drawing.Point(162, 29)
        Me.chkSMRAfficherRapportApresIntegrationAutomatique.Name = "chkSMRAfficherRapportApresIntegrationAutomatique"
        Me.chkSMRAfficherRapportApresIntegrationAutomatique.Properties.Caption = "Afficher le rapport"
        Me.chkSMRAfficherRapportApresIntegrationAutomatique.Size = New System.Drawing.Size(189, 19)
        Me.chkSMRAfficherRapportApresIntegrationAutomatique.TabIndex = 1033
        Me.chkSMRAfficherRapportApresIntegrationAutomatique.Visible = False
        '
        'chkSMRIntegrationAutomatique
        '
        Me.chkSMRIntegrationAutomatique.Location = New System.Drawing.Point(5, 29)
        Me.chkSMRIntegrationAutomatique.Name = "chkSMRIntegrationAutomatique"
        Me.chkSMRIntegrationAutomatique.Properties.Caption = "Intégration automatique"
        Me.chkSMRIntegrationAutomatique.Size = New System.Drawing.Size(151, 19)
        Me.chkSMRIntegrationAutomatique.TabIndex = 1032
        '
        'LabelControl44
        '
        Me.LabelControl44.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl44.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl44.Appearance.Options.UseBackColor = True
        Me.LabelControl44.Appearance.Options.UseFont = True
        Me.LabelControl44.Appearance.Options.UseTextOptions = True
        Me.LabelControl44.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl44.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl44.LineVisible = True
        Me.LabelControl44.Location = New System.Drawing.Point(3, 5)
        Me.LabelControl44.Name = "LabelControl44"
        Me.LabelControl44.Size = New System.Drawing.Size(354, 21)
        Me.LabelControl44.TabIndex = 1029
        Me.LabelControl44.Text = "SEPAmail Reports"
        '
        'PreferenceDemandeRegl
        '
        Me.PreferenceDemandeRegl.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PreferenceDemandeRegl.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.PreferenceDemandeRegl.Appearance.Options.UseBackColor = True
        Me.PreferenceDemandeRegl.Appearance.Options.UseBorderColor = True
        Me.PreferenceDemandeRegl.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PreferenceDemandeRegl.Controls.Add(Me.DateExpirationPanel)
        Me.PreferenceDemandeRegl.Controls.Add(Me.ModPaimentAcc)
        Me.PreferenceDemandeRegl.Controls.Add(Me.PaiemImmAcc)
        Me.PreferenceDemandeRegl.Controls.Add(Me.DateExpiration)
        Me.PreferenceDemandeRegl.Controls.Add(Me.SectionReglemGenTitre)
        Me.PreferenceDemandeRegl.Location = New System.Drawing.Point(9, 9)
        Me.PreferenceDemandeRegl.Name = "PreferenceDemandeRegl"
        Me.PreferenceDemandeRegl.Size = New System.Drawing.Size(357, 110)
        Me.PreferenceDemandeRegl.TabIndex = 0
        '
        'DateExpirationPanel
        '
        Me.DateExpirationPanel.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.DateExpirationPanel.Appearance.BorderColor = System.Drawing.Color.Transparent
        Me.DateExpirationPanel.Appearance.Options.UseBackColor = True
        Me.DateExpirationPanel.Appearance.Options.UseBorderColor = True
        Me.DateExpirationPanel.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.DateExpirationPanel.Controls.Add(Me.NbJours)
        Me.DateExpirationPanel.Controls.Add(Me.LabelControl43)
        Me.DateExpirationPanel.Enabled = False
        Me.DateExpirationPanel.Location = New System.Drawing.Point(206, 25)
        Me.DateExpirationPanel.Name = "DateExpirationPanel"
        Me.DateExpirationPanel.Size = New System.Drawing.Size(121, 31)
        Me.DateExpirationPanel.TabIndex = 1037
        '
        'NbJours
        '
        Me.NbJours.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.NbJours.Location = New System.Drawing.Point(10, 4)
        Me.NbJours.Name = "NbJours"
        Me.NbJours.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.NbJours.Properties.IsFloatValue = False
        Me.NbJours.Properties.Mask.EditMask = "N00"
        Me.NbJours.Properties.MaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.NbJours.Size = New System.Drawing.Size(63, 20)
        Me.NbJours.TabIndex = 1034
        '
        'LabelControl43
        '
        Me.LabelControl43.Location = New System.Drawing.Point(79, 7)
        Me.LabelControl43.Name = "LabelControl43"
        Me.LabelControl43.Size = New System.Drawing.Size(32, 13)
        Me.LabelControl43.TabIndex = 1033
        Me.LabelControl43.Text = "jour(s)"
        '
        'ModPaimentAcc
        '
        Me.ModPaimentAcc.Location = New System.Drawing.Point(5, 79)
        Me.ModPaimentAcc.Name = "ModPaimentAcc"
        Me.ModPaimentAcc.Properties.Caption = "Modification de montant acceptée par défaut "
        Me.ModPaimentAcc.Size = New System.Drawing.Size(304, 19)
        Me.ModPaimentAcc.TabIndex = 1036
        '
        'PaiemImmAcc
        '
        Me.PaiemImmAcc.Location = New System.Drawing.Point(5, 54)
        Me.PaiemImmAcc.Name = "PaiemImmAcc"
        Me.PaiemImmAcc.Properties.Caption = "Paiement immédiat accepté et proposé par défaut "
        Me.PaiemImmAcc.Size = New System.Drawing.Size(304, 19)
        Me.PaiemImmAcc.TabIndex = 1035
        '
        'DateExpiration
        '
        Me.DateExpiration.Location = New System.Drawing.Point(5, 29)
        Me.DateExpiration.Name = "DateExpiration"
        Me.DateExpiration.Properties.Caption = "Pré-renseigner la date d'expiration:"
        Me.DateExpiration.Size = New System.Drawing.Size(189, 19)
        Me.DateExpiration.TabIndex = 1032
        '
        'SectionReglemGenTitre
        '
        Me.SectionReglemGenTitre.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.SectionReglemGenTitre.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.SectionReglemGenTitre.Appearance.Options.UseBackColor = True
        Me.SectionReglemGenTitre.Appearance.Options.UseFont = True
        Me.SectionReglemGenTitre.Appearance.Options.UseTextOptions = True
        Me.SectionReglemGenTitre.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.SectionReglemGenTitre.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.SectionReglemGenTitre.LineVisible = True
        Me.SectionReglemGenTitre.Location = New System.Drawing.Point(3, 5)
        Me.SectionReglemGenTitre.Name = "SectionReglemGenTitre"
        Me.SectionReglemGenTitre.Size = New System.Drawing.Size(354, 21)
        Me.SectionReglemGenTitre.TabIndex = 1029
        Me.SectionReglemGenTitre.Text = "Préférences des demandes de règlement "
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.SQLServer_chkMandatsNum)
        Me.XtraTabPage1.Controls.Add(Me.SQLServer_chkReleves)
        Me.XtraTabPage1.Controls.Add(Me.SQLServer_chkVALNOTRA)
        Me.XtraTabPage1.Controls.Add(Me.SQLServer_chkLOG)
        Me.XtraTabPage1.Controls.Add(Me.SimpleButton1)
        Me.XtraTabPage1.Controls.Add(Me.SQLServer_sbAddConnectionString)
        Me.XtraTabPage1.Controls.Add(Me.SQLServer_txtConnectionString)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl49)
        Me.XtraTabPage1.Controls.Add(Me.LabelControl48)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(734, 515)
        Me.XtraTabPage1.Text = "SQL Server"
        '
        'SQLServer_chkMandatsNum
        '
        Me.SQLServer_chkMandatsNum.Location = New System.Drawing.Point(493, 66)
        Me.SQLServer_chkMandatsNum.Name = "SQLServer_chkMandatsNum"
        Me.SQLServer_chkMandatsNum.Properties.Caption = "Mandats numérisés"
        Me.SQLServer_chkMandatsNum.Size = New System.Drawing.Size(131, 19)
        Me.SQLServer_chkMandatsNum.TabIndex = 1008
        '
        'SQLServer_chkReleves
        '
        Me.SQLServer_chkReleves.Location = New System.Drawing.Point(396, 66)
        Me.SQLServer_chkReleves.Name = "SQLServer_chkReleves"
        Me.SQLServer_chkReleves.Properties.Caption = "Relevés"
        Me.SQLServer_chkReleves.Size = New System.Drawing.Size(81, 19)
        Me.SQLServer_chkReleves.TabIndex = 1007
        '
        'SQLServer_chkVALNOTRA
        '
        Me.SQLServer_chkVALNOTRA.Location = New System.Drawing.Point(262, 66)
        Me.SQLServer_chkVALNOTRA.Name = "SQLServer_chkVALNOTRA"
        Me.SQLServer_chkVALNOTRA.Properties.Caption = "Suite Mobile"
        Me.SQLServer_chkVALNOTRA.Size = New System.Drawing.Size(81, 19)
        Me.SQLServer_chkVALNOTRA.TabIndex = 1006
        '
        'SQLServer_chkLOG
        '
        Me.SQLServer_chkLOG.Location = New System.Drawing.Point(175, 66)
        Me.SQLServer_chkLOG.Name = "SQLServer_chkLOG"
        Me.SQLServer_chkLOG.Properties.Caption = "Log"
        Me.SQLServer_chkLOG.Size = New System.Drawing.Size(81, 19)
        Me.SQLServer_chkLOG.TabIndex = 1005
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Location = New System.Drawing.Point(660, 16)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(60, 24)
        Me.SimpleButton1.TabIndex = 1004
        Me.SimpleButton1.TabStop = False
        Me.SimpleButton1.Text = "Tester"
        '
        'SQLServer_sbAddConnectionString
        '
        Me.SQLServer_sbAddConnectionString.Location = New System.Drawing.Point(630, 16)
        Me.SQLServer_sbAddConnectionString.Name = "SQLServer_sbAddConnectionString"
        Me.SQLServer_sbAddConnectionString.Size = New System.Drawing.Size(24, 24)
        Me.SQLServer_sbAddConnectionString.TabIndex = 1003
        Me.SQLServer_sbAddConnectionString.TabStop = False
        Me.SQLServer_sbAddConnectionString.Text = "+"
        '
        'SQLServer_txtConnectionString
        '
        Me.SQLServer_txtConnectionString.Location = New System.Drawing.Point(177, 18)
        Me.SQLServer_txtConnectionString.Name = "SQLServer_txtConnectionString"
        Me.SQLServer_txtConnectionString.Size = New System.Drawing.Size(438, 20)
        Me.SQLServer_txtConnectionString.TabIndex = 1002
        '
        'LabelControl49
        '
        Me.LabelControl49.Location = New System.Drawing.Point(17, 69)
        Me.LabelControl49.Name = "LabelControl49"
        Me.LabelControl49.Size = New System.Drawing.Size(151, 13)
        Me.LabelControl49.TabIndex = 1001
        Me.LabelControl49.Text = "Bases de données SQL Server :"
        '
        'LabelControl48
        '
        Me.LabelControl48.Location = New System.Drawing.Point(61, 21)
        Me.LabelControl48.Name = "LabelControl48"
        Me.LabelControl48.Size = New System.Drawing.Size(107, 13)
        Me.LabelControl48.TabIndex = 1000
        Me.LabelControl48.Text = "Chaine de connexion :"
        '
        'CheckEditCodeBloquant
        '
        Me.CheckEditCodeBloquant.Location = New System.Drawing.Point(-2, 97)
        Me.CheckEditCodeBloquant.Name = "CheckEditCodeBloquant"
        Me.CheckEditCodeBloquant.Properties.Caption = "Bloquer les fichiers contenant des codes banques obsolètes"
        Me.CheckEditCodeBloquant.Size = New System.Drawing.Size(356, 19)
        Me.CheckEditCodeBloquant.TabIndex = 1003
        '
        'FormParametrage
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.CancelButton = Me.btnQuitter
        Me.ClientSize = New System.Drawing.Size(753, 593)
        Me.Controls.Add(Me.XtraTabControl)
        Me.Controls.Add(Me.pnlBas)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.HelpButton = True
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormParametrage"
        Me.Padding = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Paramétrage Général"
        CType(Me.pnlBas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBas.ResumeLayout(False)
        CType(Me.GroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.txtCheminBases.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCheminAfb.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCheminRemises.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupBox9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        CType(Me.txtCheminDisquette.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtScenario.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCheminTeletrans.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radDisquette.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radTeletransmission.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbxSauvegarde, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxSauvegarde.ResumeLayout(False)
        Me.gbxSauvegarde.PerformLayout()
        CType(Me.txtCheminSauvegarde.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSauvegarde.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkExtraitsVides.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkEditionAuto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkLibellesComp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkEditionRapp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        CType(Me.radRapprochement.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radSuppAuto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radSuppManuelle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkForcageIntegration.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkIntegrationAuto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.txtDelaiRappel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnumDelaiSauvegarde.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnumDureeHistorique.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkEquivalent.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbxEditions, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxEditions.ResumeLayout(False)
        Me.gbxEditions.PerformLayout()
        CType(Me.TxtTailleFichierMaxTransmission.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkEditionCodeBenef.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboTriBordereauxOrdre2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboTriBordereaux2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboTriBordereauxOrdre1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboTriBordereaux1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkEditionSimplifiee.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupBox10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox10.ResumeLayout(False)
        CType(Me.chkTurboUpdateAuto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    End Sub

End Class
