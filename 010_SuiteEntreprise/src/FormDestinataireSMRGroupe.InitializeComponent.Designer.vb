Imports DevExpress.Data
Imports DevExpress.XtraEditors
Imports System.Windows.Forms
Imports System.Drawing

Partial Public Class FormDestinataireSMRGroupe
    Inherits DevExpress.XtraEditors.XtraForm


    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormDestinataireSMRGroupe))
        Me.RepositoryItemTextEditMontant = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
        Me.btnEnregistrer = New DevExpress.XtraEditors.SimpleButton
        Me.btnQuitter = New DevExpress.XtraEditors.SimpleButton
        Me.pnlBoutons = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.btnEnrEtNouveau = New DevExpress.XtraEditors.SimpleButton
        Me.gbxCompte = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.pnlQXBAN = New DevExpress.XtraEditors.PanelControl
        Me.txtQXBANIdentifiantInterneBIC = New ControlUtil.TextboxUtil
        Me.txtQXBANQX = New ControlUtil.TextboxUtil
        Me.txtQXBANCle = New ControlUtil.TextboxUtil
        Me.txtQXBANBIC = New ControlUtil.TextboxUtil
        Me.btnNouveauCompte = New DevExpress.XtraEditors.SimpleButton
        Me.lblPaysBanque = New DevExpress.XtraEditors.LabelControl
        Me.btnListeBanques = New DevExpress.XtraEditors.SimpleButton
        Me.ToolTipController1 = New DevExpress.Utils.ToolTipController(Me.components)
        Me.lbcCompte = New DevExpress.XtraEditors.LabelControl
        Me.pnlIbanBban = New DevExpress.XtraEditors.PanelControl
        Me.pnlIban = New DevExpress.XtraEditors.PanelControl
        Me.txtIban10 = New ControlUtil.TextboxUtil
        Me.txtIban9 = New ControlUtil.TextboxUtil
        Me.txtIban8 = New ControlUtil.TextboxUtil
        Me.txtIban7 = New ControlUtil.TextboxUtil
        Me.txtIban6 = New ControlUtil.TextboxUtil
        Me.txtIban5 = New ControlUtil.TextboxUtil
        Me.txtIban4 = New ControlUtil.TextboxUtil
        Me.txtIban3 = New ControlUtil.TextboxUtil
        Me.txtIban2 = New ControlUtil.TextboxUtil
        Me.txtIban1 = New ControlUtil.TextboxUtil
        Me.lblIban1 = New DevExpress.XtraEditors.LabelControl
        Me.lblCodeBic = New DevExpress.XtraEditors.LabelControl
        Me.lblCompte = New DevExpress.XtraEditors.LabelControl
        Me.cbosCompte = New ControlUtil.ComboAlphaNum
        Me.cboCodePaysBanque = New ControlUtil.ComboAlphaNum
        Me.txtCodeBic = New ControlUtil.TextboxAlphaNum
        Me.txtNomBanque = New DevExpress.XtraEditors.TextEdit
        Me.gbxBenef = New DevExpress.XtraEditors.PanelControl
        Me.btnNouveauBenef = New DevExpress.XtraEditors.SimpleButton
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.pnlDest = New DevExpress.XtraEditors.PanelControl
        Me.lblAdresse1 = New DevExpress.XtraEditors.LabelControl
        Me.lblAdresse2 = New DevExpress.XtraEditors.LabelControl
        Me.txtAdresse1 = New ControlUtil.TextboxAlphaNum
        Me.txtAdresse2 = New ControlUtil.TextboxAlphaNum
        Me.Label5 = New DevExpress.XtraEditors.LabelControl
        Me.cboCodePays = New ControlUtil.ComboAlphaNum
        Me.lblIdentification = New DevExpress.XtraEditors.LabelControl
        Me.txtMail = New ControlUtil.TextboxAlphaNum
        Me.lblMail = New DevExpress.XtraEditors.LabelControl
        Me.txtIdentification = New ControlUtil.TextboxAlphaNum
        Me.txtRaisonSociale = New ControlUtil.TextboxAlphaNum
        Me.lblRaisonSociale = New DevExpress.XtraEditors.LabelControl
        Me.lblCode = New DevExpress.XtraEditors.LabelControl
        Me.cbosCodeDest = New ControlUtil.ComboAlphaNum
        Me.gbxGroupes = New DevExpress.XtraEditors.PanelControl
        Me.chkPaiementImmediat = New DevExpress.XtraEditors.CheckEdit
        Me.chkModificationPaiementAcceptee = New DevExpress.XtraEditors.CheckEdit
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl
        Me.txtNombreJoursExpiration = New DevExpress.XtraEditors.TextEdit
        Me.chkExpiration = New DevExpress.XtraEditors.CheckEdit
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.Label1 = New DevExpress.XtraEditors.LabelControl
        Me.txtReferenceGroupe = New ControlUtil.TextboxAlphaNum
        Me.lblReference = New DevExpress.XtraEditors.LabelControl
        Me.lblMontant = New DevExpress.XtraEditors.LabelControl
        Me.txtDevise = New DevExpress.XtraEditors.LabelControl
        Me.txtMontant = New ControlUtil.TextboxMontant
        Me.txtGroupe = New ControlUtil.TextboxAlphaNum
        Me.lblGroupe = New DevExpress.XtraEditors.LabelControl
        Me.txtMotif1 = New ControlUtil.TextboxAlphaNum
        Me.pnlAutresGroupes = New DevExpress.XtraEditors.PanelControl
        Me.GridControlAutreGroupe = New DevExpress.XtraGrid.GridControl
        Me.GridViewAutreGroupe = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colAutreDEST_REPERE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colAutreDEST_MONTANT = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colAutreDEST_REF_ID = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colAutreDEST_RI = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colAutreDEST_AUTO = New DevExpress.XtraGrid.Columns.GridColumn
        Me.DataSetAutreGroupe = New System.Data.DataSet
        Me.DataTableAutreGroupe = New System.Data.DataTable
        Me.AutreDEST_REPERE = New System.Data.DataColumn
        Me.AutreDEST_MONTANT = New System.Data.DataColumn
        Me.AutreDEST_REF_ID = New System.Data.DataColumn
        Me.AutreDEST_RI = New System.Data.DataColumn
        Me.AutreMANDAT_REF = New System.Data.DataColumn
        Me.AutreDEST_AUTO = New System.Data.DataColumn
        Me.lblAutresGroupes = New DevExpress.XtraEditors.LabelControl
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.XtraScrollableControl1 = New DevExpress.XtraEditors.XtraScrollableControl
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage
        Me.pnlGroupe = New DevExpress.XtraEditors.PanelControl
        Me.chkDemRegAuto = New DevExpress.XtraEditors.CheckEdit
        Me.gbxCaracteristiques = New DevExpress.XtraEditors.GroupControl
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl
        Me.dtpPremierDem = New ControlUtil.DateEditSuite
        Me.lblDatePremierDemReg = New DevExpress.XtraEditors.LabelControl
        Me.Label2 = New DevExpress.XtraEditors.LabelControl
        Me.txtnumPeriodicite = New ControlUtil.TextboxNum
        Me.txtDernierDemReg = New DevExpress.XtraEditors.TextEdit
        Me.lblDernierPrel = New DevExpress.XtraEditors.LabelControl
        Me.txtnumNbPrel = New ControlUtil.TextboxNum
        Me.radDureeDemRegPermanents = New DevExpress.XtraEditors.CheckEdit
        Me.dtpDernierPrel = New ControlUtil.DateEditSuite
        Me.radDureeNbTotalDemReg = New DevExpress.XtraEditors.CheckEdit
        Me.radDureeDernierDemReg = New DevExpress.XtraEditors.CheckEdit
        Me.btnEcheancier = New DevExpress.XtraEditors.SimpleButton
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl
        Me.ImageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.DataSetMandat = New System.Data.DataSet
        Me.DataTableMandat = New System.Data.DataTable
        Me.DataColumn1 = New System.Data.DataColumn
        Me.DataColumn2 = New System.Data.DataColumn
        Me.DataColumn3 = New System.Data.DataColumn
        Me.DataColumn4 = New System.Data.DataColumn
        Me.DataColumn5 = New System.Data.DataColumn
        Me.MANDAT_ICS = New System.Data.DataColumn
        CType(Me.RepositoryItemTextEditMontant, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlBoutons, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBoutons.SuspendLayout()
        CType(Me.gbxCompte, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxCompte.SuspendLayout()
        CType(Me.pnlQXBAN, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlQXBAN.SuspendLayout()
        CType(Me.txtQXBANIdentifiantInterneBIC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtQXBANQX.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtQXBANCle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtQXBANBIC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlIbanBban, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlIbanBban.SuspendLayout()
        CType(Me.pnlIban, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlIban.SuspendLayout()
        CType(Me.txtIban10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIban9.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIban8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIban7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIban6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIban5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIban4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIban3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIban2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIban1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbosCompte, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboCodePaysBanque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodeBic.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNomBanque.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbxBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxBenef.SuspendLayout()
        CType(Me.pnlDest, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDest.SuspendLayout()
        CType(Me.txtAdresse1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAdresse2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboCodePays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIdentification.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRaisonSociale.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbosCodeDest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbxGroupes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxGroupes.SuspendLayout()
        CType(Me.chkPaiementImmediat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkModificationPaiementAcceptee.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNombreJoursExpiration.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkExpiration.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReferenceGroupe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMontant.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGroupe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMotif1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlAutresGroupes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlAutresGroupes.SuspendLayout()
        CType(Me.GridControlAutreGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewAutreGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSetAutreGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTableAutreGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraScrollableControl1.SuspendLayout()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        CType(Me.pnlGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlGroupe.SuspendLayout()
        CType(Me.chkDemRegAuto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbxCaracteristiques, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxCaracteristiques.SuspendLayout()
        CType(Me.dtpPremierDem.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpPremierDem.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnumPeriodicite.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDernierDemReg.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnumNbPrel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radDureeDemRegPermanents.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDernierPrel.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDernierPrel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radDureeNbTotalDemReg.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radDureeDernierDemReg.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage2.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSetMandat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTableMandat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RepositoryItemTextEditMontant
        '
        Me.RepositoryItemTextEditMontant.AutoHeight = False
        Me.RepositoryItemTextEditMontant.Mask.EditMask = "#,###,###,##0.00"
        Me.RepositoryItemTextEditMontant.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.RepositoryItemTextEditMontant.Mask.UseMaskAsDisplayFormat = True
        Me.RepositoryItemTextEditMontant.Name = "RepositoryItemTextEditMontant"
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'btnEnregistrer
        '
        Me.btnEnregistrer.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnEnregistrer.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnEnregistrer.Location = New System.Drawing.Point(745, 9)
        Me.btnEnregistrer.Name = "btnEnregistrer"
        Me.btnEnregistrer.Size = New System.Drawing.Size(81, 25)
        Me.btnEnregistrer.TabIndex = 2
        Me.btnEnregistrer.Text = "Enregistrer"
        '
        'btnQuitter
        '
        Me.btnQuitter.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnQuitter.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnQuitter.Location = New System.Drawing.Point(832, 9)
        Me.btnQuitter.Name = "btnQuitter"
        Me.btnQuitter.Size = New System.Drawing.Size(81, 25)
        Me.btnQuitter.TabIndex = 3
        Me.btnQuitter.Text = "Quitter"
        '
        'pnlBoutons
        '
        Me.pnlBoutons.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlBoutons.Controls.Add(Me.LabelControl4)
        Me.pnlBoutons.Controls.Add(Me.btnEnrEtNouveau)
        Me.pnlBoutons.Controls.Add(Me.btnEnregistrer)
        Me.pnlBoutons.Controls.Add(Me.btnQuitter)
        Me.pnlBoutons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBoutons.Location = New System.Drawing.Point(4, 538)
        Me.pnlBoutons.Name = "pnlBoutons"
        Me.pnlBoutons.Size = New System.Drawing.Size(945, 40)
        Me.pnlBoutons.TabIndex = 1
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl4.Appearance.Options.UseBackColor = True
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl4.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl4.LineVisible = True
        Me.LabelControl4.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(945, 3)
        Me.LabelControl4.TabIndex = 999
        '
        'btnEnrEtNouveau
        '
        Me.btnEnrEtNouveau.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnEnrEtNouveau.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnEnrEtNouveau.Location = New System.Drawing.Point(603, 9)
        Me.btnEnrEtNouveau.Name = "btnEnrEtNouveau"
        Me.btnEnrEtNouveau.Size = New System.Drawing.Size(136, 25)
        Me.btnEnrEtNouveau.TabIndex = 1
        Me.btnEnrEtNouveau.Text = "Enregistrer et Nouveau"
        '
        'gbxCompte
        '
        Me.gbxCompte.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxCompte.Controls.Add(Me.LabelControl1)
        Me.gbxCompte.Controls.Add(Me.pnlQXBAN)
        Me.gbxCompte.Controls.Add(Me.btnNouveauCompte)
        Me.gbxCompte.Controls.Add(Me.lblPaysBanque)
        Me.gbxCompte.Controls.Add(Me.btnListeBanques)
        Me.gbxCompte.Controls.Add(Me.lbcCompte)
        Me.gbxCompte.Controls.Add(Me.pnlIbanBban)
        Me.gbxCompte.Controls.Add(Me.lblCodeBic)
        Me.gbxCompte.Controls.Add(Me.lblCompte)
        Me.gbxCompte.Controls.Add(Me.cbosCompte)
        Me.gbxCompte.Controls.Add(Me.cboCodePaysBanque)
        Me.gbxCompte.Controls.Add(Me.txtCodeBic)
        Me.gbxCompte.Location = New System.Drawing.Point(6, 252)
        Me.gbxCompte.Name = "gbxCompte"
        Me.gbxCompte.Size = New System.Drawing.Size(463, 195)
        Me.gbxCompte.TabIndex = 1
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(0, 172)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(34, 13)
        Me.LabelControl1.TabIndex = 1010
        Me.LabelControl1.Text = "QXBAN"
        '
        'pnlQXBAN
        '
        Me.pnlQXBAN.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlQXBAN.Controls.Add(Me.txtQXBANIdentifiantInterneBIC)
        Me.pnlQXBAN.Controls.Add(Me.txtQXBANQX)
        Me.pnlQXBAN.Controls.Add(Me.txtQXBANCle)
        Me.pnlQXBAN.Controls.Add(Me.txtQXBANBIC)
        Me.pnlQXBAN.Location = New System.Drawing.Point(75, 162)
        Me.pnlQXBAN.Name = "pnlQXBAN"
        Me.pnlQXBAN.Size = New System.Drawing.Size(334, 30)
        Me.pnlQXBAN.TabIndex = 1011
        '
        'txtQXBANIdentifiantInterneBIC
        '
        Me.txtQXBANIdentifiantInterneBIC.AutoriserCaractAlphaMaj = True
        Me.txtQXBANIdentifiantInterneBIC.AutoriserCaractEspace = False
        Me.txtQXBANIdentifiantInterneBIC.AutoriserCaractNonAlphaNum = False
        Me.txtQXBANIdentifiantInterneBIC.AutoriserCaractNum = True
        Me.txtQXBANIdentifiantInterneBIC.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtQXBANIdentifiantInterneBIC.CharacterCasing = Nothing
        Me.txtQXBANIdentifiantInterneBIC.Location = New System.Drawing.Point(160, 7)
        Me.txtQXBANIdentifiantInterneBIC.Name = "txtQXBANIdentifiantInterneBIC"
        Me.txtQXBANIdentifiantInterneBIC.Properties.Appearance.Options.UseTextOptions = True
        Me.txtQXBANIdentifiantInterneBIC.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtQXBANIdentifiantInterneBIC.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtQXBANIdentifiantInterneBIC.Properties.MaxLength = 19
        Me.txtQXBANIdentifiantInterneBIC.Size = New System.Drawing.Size(156, 20)
        Me.txtQXBANIdentifiantInterneBIC.TabIndex = 1009
        Me.txtQXBANIdentifiantInterneBIC.TextAlign = "Center"
        '
        'txtQXBANQX
        '
        Me.txtQXBANQX.AutoriserCaractAlphaMaj = True
        Me.txtQXBANQX.AutoriserCaractEspace = False
        Me.txtQXBANQX.AutoriserCaractNonAlphaNum = False
        Me.txtQXBANQX.AutoriserCaractNum = True
        Me.txtQXBANQX.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtQXBANQX.CharacterCasing = Nothing
        Me.txtQXBANQX.EditValue = ""
        Me.txtQXBANQX.Location = New System.Drawing.Point(6, 7)
        Me.txtQXBANQX.Name = "txtQXBANQX"
        Me.txtQXBANQX.Properties.Appearance.Options.UseTextOptions = True
        Me.txtQXBANQX.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtQXBANQX.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtQXBANQX.Properties.MaxLength = 2
        Me.txtQXBANQX.Properties.ReadOnly = True
        Me.txtQXBANQX.Size = New System.Drawing.Size(29, 20)
        Me.txtQXBANQX.TabIndex = 1006
        Me.txtQXBANQX.TabStop = False
        Me.txtQXBANQX.TextAlign = "Center"
        '
        'txtQXBANCle
        '
        Me.txtQXBANCle.AutoriserCaractAlphaMaj = True
        Me.txtQXBANCle.AutoriserCaractEspace = False
        Me.txtQXBANCle.AutoriserCaractNonAlphaNum = False
        Me.txtQXBANCle.AutoriserCaractNum = True
        Me.txtQXBANCle.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtQXBANCle.CharacterCasing = Nothing
        Me.txtQXBANCle.Location = New System.Drawing.Point(35, 7)
        Me.txtQXBANCle.Name = "txtQXBANCle"
        Me.txtQXBANCle.Properties.Appearance.Options.UseTextOptions = True
        Me.txtQXBANCle.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtQXBANCle.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtQXBANCle.Properties.MaxLength = 2
        Me.txtQXBANCle.Size = New System.Drawing.Size(29, 20)
        Me.txtQXBANCle.TabIndex = 1007
        Me.txtQXBANCle.TextAlign = "Center"
        '
        'txtQXBANBIC
        '
        Me.txtQXBANBIC.AutoriserCaractAlphaMaj = True
        Me.txtQXBANBIC.AutoriserCaractEspace = False
        Me.txtQXBANBIC.AutoriserCaractNonAlphaNum = False
        Me.txtQXBANBIC.AutoriserCaractNum = True
        Me.txtQXBANBIC.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtQXBANBIC.CharacterCasing = Nothing
        Me.txtQXBANBIC.Location = New System.Drawing.Point(64, 7)
        Me.txtQXBANBIC.Name = "txtQXBANBIC"
        Me.txtQXBANBIC.Properties.Appearance.Options.UseTextOptions = True
        Me.txtQXBANBIC.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtQXBANBIC.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtQXBANBIC.Properties.MaxLength = 11
        Me.txtQXBANBIC.Size = New System.Drawing.Size(99, 20)
        Me.txtQXBANBIC.TabIndex = 1008
        Me.txtQXBANBIC.TextAlign = "Center"
        '
        'btnNouveauCompte
        '
        Me.btnNouveauCompte.CausesValidation = False
        Me.btnNouveauCompte.Location = New System.Drawing.Point(393, 20)
        Me.btnNouveauCompte.Name = "btnNouveauCompte"
        Me.btnNouveauCompte.Size = New System.Drawing.Size(67, 25)
        Me.btnNouveauCompte.TabIndex = 999
        Me.btnNouveauCompte.TabStop = False
        Me.btnNouveauCompte.Text = "Nouveau"
        '
        'lblPaysBanque
        '
        Me.lblPaysBanque.Location = New System.Drawing.Point(0, 63)
        Me.lblPaysBanque.Name = "lblPaysBanque"
        Me.lblPaysBanque.Size = New System.Drawing.Size(32, 13)
        Me.lblPaysBanque.TabIndex = 999
        Me.lblPaysBanque.Text = "Pays *"
        '
        'btnListeBanques
        '
        Me.btnListeBanques.Image = My.Resources.Resources.selection_find
        Me.btnListeBanques.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnListeBanques.Location = New System.Drawing.Point(363, 20)
        Me.btnListeBanques.Name = "btnListeBanques"
        Me.btnListeBanques.Size = New System.Drawing.Size(24, 24)
        Me.btnListeBanques.TabIndex = 3
        Me.btnListeBanques.ToolTip = "Afficher la liste des banques SEPA"
        Me.btnListeBanques.ToolTipController = Me.ToolTipController1
        '
        'ToolTipController1
        '
        Me.ToolTipController1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(229, Byte), Integer))
        Me.ToolTipController1.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(196, Byte), Integer), CType(CType(59, Byte), Integer))
        Me.ToolTipController1.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(193, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(101, Byte), Integer))
        Me.ToolTipController1.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.ToolTipController1.Appearance.Options.UseBackColor = True
        Me.ToolTipController1.Appearance.Options.UseBorderColor = True
        Me.ToolTipController1.Appearance.Options.UseTextOptions = True
        Me.ToolTipController1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ToolTipController1.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ToolTipController1.Rounded = True
        Me.ToolTipController1.RoundRadius = 3
        Me.ToolTipController1.ToolTipLocation = DevExpress.Utils.ToolTipLocation.BottomLeft
        Me.ToolTipController1.ToolTipType = DevExpress.Utils.ToolTipType.Standard
        '
        'lbcCompte
        '
        Me.lbcCompte.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lbcCompte.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lbcCompte.Appearance.Options.UseBackColor = True
        Me.lbcCompte.Appearance.Options.UseFont = True
        Me.lbcCompte.Appearance.Options.UseTextOptions = True
        Me.lbcCompte.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lbcCompte.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lbcCompte.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbcCompte.LineVisible = True
        Me.lbcCompte.Location = New System.Drawing.Point(0, 0)
        Me.lbcCompte.Name = "lbcCompte"
        Me.lbcCompte.Size = New System.Drawing.Size(463, 21)
        Me.lbcCompte.TabIndex = 999
        Me.lbcCompte.Text = "Compte bancaire associé"
        '
        'pnlIbanBban
        '
        Me.pnlIbanBban.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlIbanBban.Controls.Add(Me.pnlIban)
        Me.pnlIbanBban.Controls.Add(Me.lblIban1)
        Me.pnlIbanBban.Location = New System.Drawing.Point(0, 94)
        Me.pnlIbanBban.Name = "pnlIbanBban"
        Me.pnlIbanBban.Size = New System.Drawing.Size(418, 30)
        Me.pnlIbanBban.TabIndex = 2
        '
        'pnlIban
        '
        Me.pnlIban.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlIban.Controls.Add(Me.txtIban10)
        Me.pnlIban.Controls.Add(Me.txtIban9)
        Me.pnlIban.Controls.Add(Me.txtIban8)
        Me.pnlIban.Controls.Add(Me.txtIban7)
        Me.pnlIban.Controls.Add(Me.txtIban6)
        Me.pnlIban.Controls.Add(Me.txtIban5)
        Me.pnlIban.Controls.Add(Me.txtIban4)
        Me.pnlIban.Controls.Add(Me.txtIban3)
        Me.pnlIban.Controls.Add(Me.txtIban2)
        Me.pnlIban.Controls.Add(Me.txtIban1)
        Me.pnlIban.Location = New System.Drawing.Point(81, 0)
        Me.pnlIban.Name = "pnlIban"
        Me.pnlIban.Size = New System.Drawing.Size(336, 26)
        Me.pnlIban.TabIndex = 0
        '
        'txtIban10
        '
        Me.txtIban10.AutoriserCaractAlphaMaj = True
        Me.txtIban10.AutoriserCaractEspace = False
        Me.txtIban10.AutoriserCaractNonAlphaNum = False
        Me.txtIban10.AutoriserCaractNum = True
        Me.txtIban10.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtIban10.CharacterCasing = Nothing
        Me.txtIban10.EditValue = ""
        Me.txtIban10.Location = New System.Drawing.Point(310, 2)
        Me.txtIban10.Name = "txtIban10"
        Me.txtIban10.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban10.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban10.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtIban10.Properties.MaxLength = 2
        Me.txtIban10.Size = New System.Drawing.Size(22, 20)
        Me.txtIban10.TabIndex = 15
        Me.txtIban10.TextAlign = "Center"
        '
        'txtIban9
        '
        Me.txtIban9.AutoriserCaractAlphaMaj = True
        Me.txtIban9.AutoriserCaractEspace = False
        Me.txtIban9.AutoriserCaractNonAlphaNum = False
        Me.txtIban9.AutoriserCaractNum = True
        Me.txtIban9.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtIban9.CharacterCasing = Nothing
        Me.txtIban9.EditValue = ""
        Me.txtIban9.Location = New System.Drawing.Point(272, 2)
        Me.txtIban9.Name = "txtIban9"
        Me.txtIban9.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban9.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban9.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtIban9.Properties.MaxLength = 4
        Me.txtIban9.Size = New System.Drawing.Size(38, 20)
        Me.txtIban9.TabIndex = 14
        Me.txtIban9.TextAlign = "Center"
        '
        'txtIban8
        '
        Me.txtIban8.AutoriserCaractAlphaMaj = True
        Me.txtIban8.AutoriserCaractEspace = False
        Me.txtIban8.AutoriserCaractNonAlphaNum = False
        Me.txtIban8.AutoriserCaractNum = True
        Me.txtIban8.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtIban8.CharacterCasing = Nothing
        Me.txtIban8.EditValue = ""
        Me.txtIban8.Location = New System.Drawing.Point(234, 2)
        Me.txtIban8.Name = "txtIban8"
        Me.txtIban8.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban8.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban8.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtIban8.Properties.MaxLength = 4
        Me.txtIban8.Size = New System.Drawing.Size(38, 20)
        Me.txtIban8.TabIndex = 13
        Me.txtIban8.TextAlign = "Center"
        '
        'txtIban7
        '
        Me.txtIban7.AutoriserCaractAlphaMaj = True
        Me.txtIban7.AutoriserCaractEspace = False
        Me.txtIban7.AutoriserCaractNonAlphaNum = False
        Me.txtIban7.AutoriserCaractNum = True
        Me.txtIban7.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtIban7.CharacterCasing = Nothing
        Me.txtIban7.EditValue = ""
        Me.txtIban7.Location = New System.Drawing.Point(196, 2)
        Me.txtIban7.Name = "txtIban7"
        Me.txtIban7.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban7.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban7.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtIban7.Properties.MaxLength = 4
        Me.txtIban7.Size = New System.Drawing.Size(38, 20)
        Me.txtIban7.TabIndex = 12
        Me.txtIban7.TextAlign = "Center"
        '
        'txtIban6
        '
        Me.txtIban6.AutoriserCaractAlphaMaj = True
        Me.txtIban6.AutoriserCaractEspace = False
        Me.txtIban6.AutoriserCaractNonAlphaNum = False
        Me.txtIban6.AutoriserCaractNum = True
        Me.txtIban6.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtIban6.CharacterCasing = Nothing
        Me.txtIban6.EditValue = ""
        Me.txtIban6.Location = New System.Drawing.Point(158, 2)
        Me.txtIban6.Name = "txtIban6"
        Me.txtIban6.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban6.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban6.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtIban6.Properties.MaxLength = 4
        Me.txtIban6.Size = New System.Drawing.Size(38, 20)
        Me.txtIban6.TabIndex = 11
        Me.txtIban6.TextAlign = "Center"
        '
        'txtIban5
        '
        Me.txtIban5.AutoriserCaractAlphaMaj = True
        Me.txtIban5.AutoriserCaractEspace = False
        Me.txtIban5.AutoriserCaractNonAlphaNum = False
        Me.txtIban5.AutoriserCaractNum = True
        Me.txtIban5.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtIban5.CharacterCasing = Nothing
        Me.txtIban5.EditValue = ""
        Me.txtIban5.Location = New System.Drawing.Point(120, 2)
        Me.txtIban5.Name = "txtIban5"
        Me.txtIban5.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban5.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban5.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtIban5.Properties.MaxLength = 4
        Me.txtIban5.Size = New System.Drawing.Size(38, 20)
        Me.txtIban5.TabIndex = 10
        Me.txtIban5.TextAlign = "Center"
        '
        'txtIban4
        '
        Me.txtIban4.AutoriserCaractAlphaMaj = True
        Me.txtIban4.AutoriserCaractEspace = False
        Me.txtIban4.AutoriserCaractNonAlphaNum = False
        Me.txtIban4.AutoriserCaractNum = True
        Me.txtIban4.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtIban4.CharacterCasing = Nothing
        Me.txtIban4.EditValue = ""
        Me.txtIban4.Location = New System.Drawing.Point(82, 2)
        Me.txtIban4.Name = "txtIban4"
        Me.txtIban4.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban4.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban4.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtIban4.Properties.MaxLength = 4
        Me.txtIban4.Size = New System.Drawing.Size(38, 20)
        Me.txtIban4.TabIndex = 9
        Me.txtIban4.TextAlign = "Center"
        '
        'txtIban3
        '
        Me.txtIban3.AutoriserCaractAlphaMaj = True
        Me.txtIban3.AutoriserCaractEspace = False
        Me.txtIban3.AutoriserCaractNonAlphaNum = False
        Me.txtIban3.AutoriserCaractNum = True
        Me.txtIban3.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtIban3.CharacterCasing = Nothing
        Me.txtIban3.EditValue = ""
        Me.txtIban3.Location = New System.Drawing.Point(44, 2)
        Me.txtIban3.Name = "txtIban3"
        Me.txtIban3.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban3.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban3.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtIban3.Properties.MaxLength = 4
        Me.txtIban3.Size = New System.Drawing.Size(38, 20)
        Me.txtIban3.TabIndex = 8
        Me.txtIban3.TextAlign = "Center"
        '
        'txtIban2
        '
        Me.txtIban2.AutoriserCaractAlphaMaj = True
        Me.txtIban2.AutoriserCaractEspace = False
        Me.txtIban2.AutoriserCaractNonAlphaNum = False
        Me.txtIban2.AutoriserCaractNum = True
        Me.txtIban2.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtIban2.CharacterCasing = Nothing
        Me.txtIban2.EditValue = ""
        Me.txtIban2.Location = New System.Drawing.Point(22, 2)
        Me.txtIban2.Name = "txtIban2"
        Me.txtIban2.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban2.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtIban2.Properties.MaxLength = 2
        Me.txtIban2.Size = New System.Drawing.Size(22, 20)
        Me.txtIban2.TabIndex = 7
        Me.txtIban2.TextAlign = "Center"
        '
        'txtIban1
        '
        Me.txtIban1.AutoriserCaractAlphaMaj = True
        Me.txtIban1.AutoriserCaractEspace = False
        Me.txtIban1.AutoriserCaractNonAlphaNum = False
        Me.txtIban1.AutoriserCaractNum = True
        Me.txtIban1.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtIban1.CharacterCasing = Nothing
        Me.txtIban1.EditValue = ""
        Me.txtIban1.Location = New System.Drawing.Point(0, 2)
        Me.txtIban1.Name = "txtIban1"
        Me.txtIban1.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban1.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtIban1.Properties.MaxLength = 2
        Me.txtIban1.Properties.ReadOnly = True
        Me.txtIban1.Size = New System.Drawing.Size(22, 20)
        Me.txtIban1.TabIndex = 0
        Me.txtIban1.TabStop = False
        Me.txtIban1.TextAlign = "Center"
        '
        'lblIban1
        '
        Me.lblIban1.Location = New System.Drawing.Point(0, 6)
        Me.lblIban1.Name = "lblIban1"
        Me.lblIban1.Size = New System.Drawing.Size(24, 13)
        Me.lblIban1.TabIndex = 999
        Me.lblIban1.Text = "IBAN"
        '
        'lblCodeBic
        '
        Me.lblCodeBic.Location = New System.Drawing.Point(0, 139)
        Me.lblCodeBic.Name = "lblCodeBic"
        Me.lblCodeBic.Size = New System.Drawing.Size(45, 13)
        Me.lblCodeBic.TabIndex = 999
        Me.lblCodeBic.Text = "Code BIC"
        '
        'lblCompte
        '
        Me.lblCompte.Location = New System.Drawing.Point(0, 28)
        Me.lblCompte.Name = "lblCompte"
        Me.lblCompte.Size = New System.Drawing.Size(67, 13)
        Me.lblCompte.TabIndex = 999
        Me.lblCompte.Text = "Domiciliation *"
        '
        'cbosCompte
        '
        Me.cbosCompte.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbosCompte.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbosCompte.AutoriserAutoCompletion = False
        Me.cbosCompte.AutoriserCaractAlpha = True
        Me.cbosCompte.AutoriserCaractEspace = True
        Me.cbosCompte.AutoriserCaractNonAlphaNum = True
        Me.cbosCompte.AutoriserCaractNonAlphaNumSEPA = False
        Me.cbosCompte.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.cbosCompte.CausesValidation = False
        Me.cbosCompte.CharacterCasing = CharacterCasing.Upper
        Me.cbosCompte.DropDownWidth = 392
        Me.cbosCompte.Location = New System.Drawing.Point(81, 23)
        Me.cbosCompte.MaxDropDownItems = 6
        Me.cbosCompte.MaxLength = 70
        Me.cbosCompte.Name = "cbosCompte"
        Me.cbosCompte.Size = New System.Drawing.Size(270, 21)
        Me.cbosCompte.TabIndex = 1
        '
        'cboCodePaysBanque
        '
        Me.cboCodePaysBanque.AutoriserAutoCompletion = True
        Me.cboCodePaysBanque.AutoriserCaractAlpha = True
        Me.cboCodePaysBanque.AutoriserCaractEspace = True
        Me.cboCodePaysBanque.AutoriserCaractNonAlphaNum = True
        Me.cboCodePaysBanque.AutoriserCaractNonAlphaNumSEPA = False
        Me.cboCodePaysBanque.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.cboCodePaysBanque.CausesValidation = False
        Me.cboCodePaysBanque.CharacterCasing = CharacterCasing.Upper
        Me.cboCodePaysBanque.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cboCodePaysBanque.DropDownWidth = 392
        Me.cboCodePaysBanque.Location = New System.Drawing.Point(81, 60)
        Me.cboCodePaysBanque.MaxDropDownItems = 6
        Me.cboCodePaysBanque.MaxLength = 70
        Me.cboCodePaysBanque.Name = "cboCodePaysBanque"
        Me.cboCodePaysBanque.Size = New System.Drawing.Size(270, 21)
        Me.cboCodePaysBanque.TabIndex = 6
        '
        'txtCodeBic
        '
        Me.txtCodeBic.AutoriserCaractEspace = False
        Me.txtCodeBic.AutoriserCaractNonAlphaNum = False
        Me.txtCodeBic.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtCodeBic.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtCodeBic.CharacterCasing = "Upper"
        Me.txtCodeBic.EditValue = ""
        Me.txtCodeBic.Location = New System.Drawing.Point(81, 136)
        Me.txtCodeBic.MaxLength = 11
        Me.txtCodeBic.Name = "txtCodeBic"
        Me.txtCodeBic.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtCodeBic.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtCodeBic.Properties.MaxLength = 11
        Me.txtCodeBic.ReadOnlyTexte = False
        Me.txtCodeBic.Size = New System.Drawing.Size(270, 20)
        Me.txtCodeBic.TabIndex = 5
        Me.txtCodeBic.TextAlign = ""
        '
        'txtNomBanque
        '
        Me.txtNomBanque.Enabled = False
        Me.txtNomBanque.Location = New System.Drawing.Point(335, 50)
        Me.txtNomBanque.Name = "txtNomBanque"
        Me.txtNomBanque.Size = New System.Drawing.Size(55, 20)
        Me.txtNomBanque.TabIndex = 1002
        Me.txtNomBanque.TabStop = False
        Me.txtNomBanque.Visible = False
        '
        'gbxBenef
        '
        Me.gbxBenef.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxBenef.Controls.Add(Me.btnNouveauBenef)
        Me.gbxBenef.Controls.Add(Me.LabelControl3)
        Me.gbxBenef.Controls.Add(Me.pnlDest)
        Me.gbxBenef.Controls.Add(Me.lblCode)
        Me.gbxBenef.Controls.Add(Me.cbosCodeDest)
        Me.gbxBenef.Location = New System.Drawing.Point(0, 0)
        Me.gbxBenef.Name = "gbxBenef"
        Me.gbxBenef.Size = New System.Drawing.Size(453, 225)
        Me.gbxBenef.TabIndex = 0
        '
        'btnNouveauBenef
        '
        Me.btnNouveauBenef.CausesValidation = False
        Me.btnNouveauBenef.Location = New System.Drawing.Point(373, 18)
        Me.btnNouveauBenef.Name = "btnNouveauBenef"
        Me.btnNouveauBenef.Size = New System.Drawing.Size(67, 25)
        Me.btnNouveauBenef.TabIndex = 1
        Me.btnNouveauBenef.TabStop = False
        Me.btnNouveauBenef.Text = "Nouveau"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl3.Appearance.Options.UseBackColor = True
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Appearance.Options.UseTextOptions = True
        Me.LabelControl3.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl3.LineVisible = True
        Me.LabelControl3.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(453, 21)
        Me.LabelControl3.TabIndex = 0
        Me.LabelControl3.Text = "Destinataire"
        '
        'pnlDest
        '
        Me.pnlDest.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlDest.Controls.Add(Me.lblAdresse1)
        Me.pnlDest.Controls.Add(Me.lblAdresse2)
        Me.pnlDest.Controls.Add(Me.txtAdresse1)
        Me.pnlDest.Controls.Add(Me.txtAdresse2)
        Me.pnlDest.Controls.Add(Me.Label5)
        Me.pnlDest.Controls.Add(Me.cboCodePays)
        Me.pnlDest.Controls.Add(Me.lblIdentification)
        Me.pnlDest.Controls.Add(Me.txtMail)
        Me.pnlDest.Controls.Add(Me.lblMail)
        Me.pnlDest.Controls.Add(Me.txtIdentification)
        Me.pnlDest.Controls.Add(Me.txtRaisonSociale)
        Me.pnlDest.Controls.Add(Me.lblRaisonSociale)
        Me.pnlDest.Location = New System.Drawing.Point(0, 49)
        Me.pnlDest.Name = "pnlDest"
        Me.pnlDest.Size = New System.Drawing.Size(539, 151)
        Me.pnlDest.TabIndex = 1
        '
        'lblAdresse1
        '
        Me.lblAdresse1.Location = New System.Drawing.Point(0, 29)
        Me.lblAdresse1.Name = "lblAdresse1"
        Me.lblAdresse1.Size = New System.Drawing.Size(47, 13)
        Me.lblAdresse1.TabIndex = 999
        Me.lblAdresse1.Text = "N° et Rue"
        '
        'lblAdresse2
        '
        Me.lblAdresse2.Location = New System.Drawing.Point(0, 55)
        Me.lblAdresse2.Name = "lblAdresse2"
        Me.lblAdresse2.Size = New System.Drawing.Size(41, 13)
        Me.lblAdresse2.TabIndex = 999
        Me.lblAdresse2.Text = "CP - Ville"
        '
        'txtAdresse1
        '
        Me.txtAdresse1.AutoriserCaractEspace = True
        Me.txtAdresse1.AutoriserCaractNonAlphaNum = True
        Me.txtAdresse1.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtAdresse1.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtAdresse1.CharacterCasing = "Upper"
        Me.txtAdresse1.EditValue = ""
        Me.txtAdresse1.Location = New System.Drawing.Point(81, 26)
        Me.txtAdresse1.MaxLength = 70
        Me.txtAdresse1.Name = "txtAdresse1"
        Me.txtAdresse1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtAdresse1.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtAdresse1.Properties.MaxLength = 70
        Me.txtAdresse1.ReadOnlyTexte = False
        Me.txtAdresse1.Size = New System.Drawing.Size(365, 20)
        Me.txtAdresse1.TabIndex = 3
        Me.txtAdresse1.TextAlign = ""
        '
        'txtAdresse2
        '
        Me.txtAdresse2.AutoriserCaractEspace = True
        Me.txtAdresse2.AutoriserCaractNonAlphaNum = True
        Me.txtAdresse2.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtAdresse2.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtAdresse2.CharacterCasing = "Upper"
        Me.txtAdresse2.EditValue = ""
        Me.txtAdresse2.Location = New System.Drawing.Point(81, 52)
        Me.txtAdresse2.MaxLength = 70
        Me.txtAdresse2.Name = "txtAdresse2"
        Me.txtAdresse2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtAdresse2.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtAdresse2.Properties.MaxLength = 70
        Me.txtAdresse2.ReadOnlyTexte = False
        Me.txtAdresse2.Size = New System.Drawing.Size(365, 20)
        Me.txtAdresse2.TabIndex = 4
        Me.txtAdresse2.TextAlign = ""
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(0, 80)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(32, 13)
        Me.Label5.TabIndex = 999
        Me.Label5.Text = "Pays *"
        '
        'cboCodePays
        '
        Me.cboCodePays.AutoriserAutoCompletion = True
        Me.cboCodePays.AutoriserCaractAlpha = True
        Me.cboCodePays.AutoriserCaractEspace = True
        Me.cboCodePays.AutoriserCaractNonAlphaNum = True
        Me.cboCodePays.AutoriserCaractNonAlphaNumSEPA = False
        Me.cboCodePays.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.cboCodePays.CausesValidation = False
        Me.cboCodePays.CharacterCasing = CharacterCasing.Upper
        Me.cboCodePays.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cboCodePays.DropDownWidth = 392
        Me.cboCodePays.Location = New System.Drawing.Point(81, 78)
        Me.cboCodePays.MaxDropDownItems = 6
        Me.cboCodePays.MaxLength = 70
        Me.cboCodePays.Name = "cboCodePays"
        Me.cboCodePays.Size = New System.Drawing.Size(365, 21)
        Me.cboCodePays.TabIndex = 5
        '
        'lblIdentification
        '
        Me.lblIdentification.Location = New System.Drawing.Point(0, 133)
        Me.lblIdentification.Name = "lblIdentification"
        Me.lblIdentification.Size = New System.Drawing.Size(50, 13)
        Me.lblIdentification.TabIndex = 999
        Me.lblIdentification.Text = "Identifiant"
        '
        'txtMail
        '
        Me.txtMail.AutoriserCaractEspace = True
        Me.txtMail.AutoriserCaractNonAlphaNum = False
        Me.txtMail.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtMail.AutoriserCaractSpeciaux = New String() {"a", "b", "c", "d", "e", "f", "g", "h", "i", "j", "k", "l", "m", "n", "o", "p", "q", "r", "s", "t", "u", "v", "w", "x", "y", "z", "-", "_", ".", "@"}
        Me.txtMail.CharacterCasing = "Normal"
        Me.txtMail.EditValue = ""
        Me.txtMail.Location = New System.Drawing.Point(81, 104)
        Me.txtMail.MaxLength = 255
        Me.txtMail.Name = "txtMail"
        Me.txtMail.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtMail.Properties.MaxLength = 255
        Me.txtMail.ReadOnlyTexte = False
        Me.txtMail.Size = New System.Drawing.Size(365, 20)
        Me.txtMail.TabIndex = 6
        Me.txtMail.TextAlign = ""
        '
        'lblMail
        '
        Me.lblMail.Location = New System.Drawing.Point(0, 107)
        Me.lblMail.Name = "lblMail"
        Me.lblMail.Size = New System.Drawing.Size(28, 13)
        Me.lblMail.TabIndex = 999
        Me.lblMail.Text = "E-mail"
        '
        'txtIdentification
        '
        Me.txtIdentification.AutoriserCaractEspace = True
        Me.txtIdentification.AutoriserCaractNonAlphaNum = True
        Me.txtIdentification.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtIdentification.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtIdentification.CharacterCasing = "Upper"
        Me.txtIdentification.EditValue = ""
        Me.txtIdentification.Location = New System.Drawing.Point(81, 130)
        Me.txtIdentification.MaxLength = 35
        Me.txtIdentification.Name = "txtIdentification"
        Me.txtIdentification.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtIdentification.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtIdentification.Properties.MaxLength = 35
        Me.txtIdentification.ReadOnlyTexte = False
        Me.txtIdentification.Size = New System.Drawing.Size(365, 20)
        Me.txtIdentification.TabIndex = 7
        Me.txtIdentification.TextAlign = ""
        '
        'txtRaisonSociale
        '
        Me.txtRaisonSociale.AutoriserCaractEspace = True
        Me.txtRaisonSociale.AutoriserCaractNonAlphaNum = True
        Me.txtRaisonSociale.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtRaisonSociale.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtRaisonSociale.CharacterCasing = "Upper"
        Me.txtRaisonSociale.EditValue = ""
        Me.txtRaisonSociale.Location = New System.Drawing.Point(81, 0)
        Me.txtRaisonSociale.MaxLength = 70
        Me.txtRaisonSociale.Name = "txtRaisonSociale"
        Me.txtRaisonSociale.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtRaisonSociale.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtRaisonSociale.Properties.MaxLength = 70
        Me.txtRaisonSociale.ReadOnlyTexte = False
        Me.txtRaisonSociale.Size = New System.Drawing.Size(365, 20)
        Me.txtRaisonSociale.TabIndex = 2
        Me.txtRaisonSociale.TextAlign = ""
        '
        'lblRaisonSociale
        '
        Me.lblRaisonSociale.Location = New System.Drawing.Point(0, 3)
        Me.lblRaisonSociale.Name = "lblRaisonSociale"
        Me.lblRaisonSociale.Size = New System.Drawing.Size(77, 13)
        Me.lblRaisonSociale.TabIndex = 999
        Me.lblRaisonSociale.Text = "Raison Sociale *"
        '
        'lblCode
        '
        Me.lblCode.Location = New System.Drawing.Point(0, 26)
        Me.lblCode.Name = "lblCode"
        Me.lblCode.Size = New System.Drawing.Size(34, 13)
        Me.lblCode.TabIndex = 2
        Me.lblCode.Text = "Code *"
        '
        'cbosCodeDest
        '
        Me.cbosCodeDest.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbosCodeDest.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbosCodeDest.AutoriserAutoCompletion = False
        Me.cbosCodeDest.AutoriserCaractAlpha = True
        Me.cbosCodeDest.AutoriserCaractEspace = True
        Me.cbosCodeDest.AutoriserCaractNonAlphaNum = True
        Me.cbosCodeDest.AutoriserCaractNonAlphaNumSEPA = False
        Me.cbosCodeDest.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.cbosCodeDest.CausesValidation = False
        Me.cbosCodeDest.CharacterCasing = CharacterCasing.Upper
        Me.cbosCodeDest.DropDownWidth = 392
        Me.cbosCodeDest.Items.AddRange(New Object() {"aaa", "bbb"})
        Me.cbosCodeDest.Location = New System.Drawing.Point(81, 23)
        Me.cbosCodeDest.MaxLength = 70
        Me.cbosCodeDest.Name = "cbosCodeDest"
        Me.cbosCodeDest.Size = New System.Drawing.Size(270, 21)
        Me.cbosCodeDest.StateCommon.ComboBox.Back.Color1 = System.Drawing.SystemColors.Window
        Me.cbosCodeDest.TabIndex = 0
        '
        'gbxGroupes
        '
        Me.gbxGroupes.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxGroupes.Controls.Add(Me.chkPaiementImmediat)
        Me.gbxGroupes.Controls.Add(Me.chkModificationPaiementAcceptee)
        Me.gbxGroupes.Controls.Add(Me.LabelControl9)
        Me.gbxGroupes.Controls.Add(Me.txtNombreJoursExpiration)
        Me.gbxGroupes.Controls.Add(Me.chkExpiration)
        Me.gbxGroupes.Controls.Add(Me.txtNomBanque)
        Me.gbxGroupes.Controls.Add(Me.LabelControl2)
        Me.gbxGroupes.Controls.Add(Me.Label1)
        Me.gbxGroupes.Controls.Add(Me.txtReferenceGroupe)
        Me.gbxGroupes.Controls.Add(Me.lblReference)
        Me.gbxGroupes.Controls.Add(Me.lblMontant)
        Me.gbxGroupes.Controls.Add(Me.txtDevise)
        Me.gbxGroupes.Controls.Add(Me.txtMontant)
        Me.gbxGroupes.Controls.Add(Me.txtGroupe)
        Me.gbxGroupes.Controls.Add(Me.lblGroupe)
        Me.gbxGroupes.Controls.Add(Me.txtMotif1)
        Me.gbxGroupes.Location = New System.Drawing.Point(5, 4)
        Me.gbxGroupes.Name = "gbxGroupes"
        Me.gbxGroupes.Size = New System.Drawing.Size(426, 218)
        Me.gbxGroupes.TabIndex = 0
        '
        'chkPaiementImmediat
        '
        Me.chkPaiementImmediat.Location = New System.Drawing.Point(-2, 184)
        Me.chkPaiementImmediat.Name = "chkPaiementImmediat"
        Me.chkPaiementImmediat.Properties.Caption = "Paiement immédiat accepté (proposé par défaut)"
        Me.chkPaiementImmediat.Size = New System.Drawing.Size(216, 19)
        Me.chkPaiementImmediat.TabIndex = 1007
        '
        'chkModificationPaiementAcceptee
        '
        Me.chkModificationPaiementAcceptee.Location = New System.Drawing.Point(-2, 159)
        Me.chkModificationPaiementAcceptee.Name = "chkModificationPaiementAcceptee"
        Me.chkModificationPaiementAcceptee.Properties.Caption = "Modification de montant acceptée"
        Me.chkModificationPaiementAcceptee.Size = New System.Drawing.Size(216, 19)
        Me.chkModificationPaiementAcceptee.TabIndex = 1006
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(182, 136)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(32, 13)
        Me.LabelControl9.TabIndex = 1005
        Me.LabelControl9.Text = "jour(s)"
        '
        'txtNombreJoursExpiration
        '
        Me.txtNombreJoursExpiration.Location = New System.Drawing.Point(114, 133)
        Me.txtNombreJoursExpiration.Name = "txtNombreJoursExpiration"
        Me.txtNombreJoursExpiration.Properties.Mask.EditMask = "[1-9]{1}[0-9]{0,1}"
        Me.txtNombreJoursExpiration.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.txtNombreJoursExpiration.Properties.Mask.ShowPlaceHolders = False
        Me.txtNombreJoursExpiration.Size = New System.Drawing.Size(62, 20)
        Me.txtNombreJoursExpiration.TabIndex = 1004
        '
        'chkExpiration
        '
        Me.chkExpiration.Location = New System.Drawing.Point(-2, 133)
        Me.chkExpiration.Name = "chkExpiration"
        Me.chkExpiration.Properties.Caption = "Expire au bout de "
        Me.chkExpiration.Size = New System.Drawing.Size(110, 19)
        Me.chkExpiration.TabIndex = 1003
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl2.Appearance.Options.UseBackColor = True
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Appearance.Options.UseTextOptions = True
        Me.LabelControl2.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl2.LineVisible = True
        Me.LabelControl2.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(426, 21)
        Me.LabelControl2.TabIndex = 999
        Me.LabelControl2.Text = "Groupe"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(0, 110)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(24, 13)
        Me.Label1.TabIndex = 999
        Me.Label1.Text = "Motif"
        '
        'txtReferenceGroupe
        '
        Me.txtReferenceGroupe.AutoriserCaractEspace = True
        Me.txtReferenceGroupe.AutoriserCaractNonAlphaNum = True
        Me.txtReferenceGroupe.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtReferenceGroupe.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtReferenceGroupe.CharacterCasing = "Upper"
        Me.txtReferenceGroupe.EditValue = ""
        Me.txtReferenceGroupe.Location = New System.Drawing.Point(114, 81)
        Me.txtReferenceGroupe.MaxLength = 29
        Me.txtReferenceGroupe.Name = "txtReferenceGroupe"
        Me.txtReferenceGroupe.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtReferenceGroupe.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtReferenceGroupe.Properties.MaxLength = 29
        Me.txtReferenceGroupe.ReadOnlyTexte = False
        Me.txtReferenceGroupe.Size = New System.Drawing.Size(276, 20)
        Me.txtReferenceGroupe.TabIndex = 2
        Me.txtReferenceGroupe.Tag = ""
        Me.txtReferenceGroupe.TextAlign = ""
        '
        'lblReference
        '
        Me.lblReference.Location = New System.Drawing.Point(0, 84)
        Me.lblReference.Name = "lblReference"
        Me.lblReference.Size = New System.Drawing.Size(59, 13)
        Me.lblReference.TabIndex = 999
        Me.lblReference.Text = "Référence *"
        '
        'lblMontant
        '
        Me.lblMontant.Location = New System.Drawing.Point(0, 53)
        Me.lblMontant.Name = "lblMontant"
        Me.lblMontant.Size = New System.Drawing.Size(40, 13)
        Me.lblMontant.TabIndex = 999
        Me.lblMontant.Text = "Montant"
        '
        'txtDevise
        '
        Me.txtDevise.Location = New System.Drawing.Point(299, 53)
        Me.txtDevise.Name = "txtDevise"
        Me.txtDevise.Size = New System.Drawing.Size(20, 13)
        Me.txtDevise.TabIndex = 999
        Me.txtDevise.Text = "EUR"
        '
        'txtMontant
        '
        Me.txtMontant.AutoriserNegatif = False
        Me.txtMontant.AutoriserNegatifUniquement = False
        Me.txtMontant.CharacterCasing = 1
        Me.txtMontant.EditValue = "0,00"
        Me.txtMontant.Location = New System.Drawing.Point(114, 50)
        Me.txtMontant.longueurPartieEntiereDuMontant = 9
        Me.txtMontant.MaxLength = 0
        Me.txtMontant.Name = "txtMontant"
        Me.txtMontant.NbDecimales = 2
        Me.txtMontant.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtMontant.Properties.Appearance.Options.UseTextOptions = True
        Me.txtMontant.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtMontant.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtMontant.Properties.Mask.EditMask = "#,###,###,##0.00"
        Me.txtMontant.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtMontant.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtMontant.ReadOnlyTexte = False
        Me.txtMontant.Size = New System.Drawing.Size(179, 20)
        Me.txtMontant.TabIndex = 1
        '
        'txtGroupe
        '
        Me.txtGroupe.AutoriserCaractEspace = True
        Me.txtGroupe.AutoriserCaractNonAlphaNum = True
        Me.txtGroupe.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtGroupe.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtGroupe.CharacterCasing = "Upper"
        Me.txtGroupe.EditValue = ""
        Me.txtGroupe.Location = New System.Drawing.Point(114, 24)
        Me.txtGroupe.MaxLength = 70
        Me.txtGroupe.Name = "txtGroupe"
        Me.txtGroupe.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtGroupe.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtGroupe.Properties.MaxLength = 70
        Me.txtGroupe.Properties.ReadOnly = True
        Me.txtGroupe.ReadOnlyTexte = True
        Me.txtGroupe.Size = New System.Drawing.Size(276, 20)
        Me.txtGroupe.TabIndex = 0
        Me.txtGroupe.TextAlign = ""
        '
        'lblGroupe
        '
        Me.lblGroupe.Location = New System.Drawing.Point(0, 27)
        Me.lblGroupe.Name = "lblGroupe"
        Me.lblGroupe.Size = New System.Drawing.Size(35, 13)
        Me.lblGroupe.TabIndex = 999
        Me.lblGroupe.Text = "Groupe"
        '
        'txtMotif1
        '
        Me.txtMotif1.AutoriserCaractEspace = True
        Me.txtMotif1.AutoriserCaractNonAlphaNum = True
        Me.txtMotif1.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtMotif1.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtMotif1.CharacterCasing = "Upper"
        Me.txtMotif1.EditValue = ""
        Me.txtMotif1.Location = New System.Drawing.Point(114, 107)
        Me.txtMotif1.MaxLength = 105
        Me.txtMotif1.Name = "txtMotif1"
        Me.txtMotif1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtMotif1.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtMotif1.Properties.MaxLength = 105
        Me.txtMotif1.ReadOnlyTexte = False
        Me.txtMotif1.Size = New System.Drawing.Size(276, 20)
        Me.txtMotif1.TabIndex = 3
        Me.txtMotif1.TextAlign = ""
        '
        'pnlAutresGroupes
        '
        Me.pnlAutresGroupes.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pnlAutresGroupes.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(193, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.pnlAutresGroupes.Appearance.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.pnlAutresGroupes.Appearance.Options.UseBorderColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.pnlAutresGroupes.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.pnlAutresGroupes.Controls.Add(Me.GridControlAutreGroupe)
        Me.pnlAutresGroupes.Location = New System.Drawing.Point(5, 44)
        Me.pnlAutresGroupes.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.pnlAutresGroupes.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlAutresGroupes.Name = "pnlAutresGroupes"
        Me.pnlAutresGroupes.Size = New System.Drawing.Size(907, 67)
        Me.pnlAutresGroupes.TabIndex = 999
        '
        'GridControlAutreGroupe
        '
        Me.GridControlAutreGroupe.Location = New System.Drawing.Point(0, 0)
        Me.GridControlAutreGroupe.MainView = Me.GridViewAutreGroupe
        Me.GridControlAutreGroupe.Name = "GridControlAutreGroupe"
        Me.GridControlAutreGroupe.Size = New System.Drawing.Size(907, 67)
        Me.GridControlAutreGroupe.TabIndex = 999
        Me.GridControlAutreGroupe.TabStop = False
        Me.GridControlAutreGroupe.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewAutreGroupe})
        '
        'GridViewAutreGroupe
        '
        Me.GridViewAutreGroupe.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colAutreDEST_REPERE, Me.colAutreDEST_MONTANT, Me.colAutreDEST_REF_ID, Me.colAutreDEST_RI, Me.colAutreDEST_AUTO})
        Me.GridViewAutreGroupe.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.None
        Me.GridViewAutreGroupe.GridControl = Me.GridControlAutreGroupe
        Me.GridViewAutreGroupe.Name = "GridViewAutreGroupe"
        Me.GridViewAutreGroupe.OptionsBehavior.Editable = False
        Me.GridViewAutreGroupe.OptionsCustomization.AllowFilter = False
        Me.GridViewAutreGroupe.OptionsCustomization.AllowGroup = False
        Me.GridViewAutreGroupe.OptionsCustomization.AllowQuickHideColumns = False
        Me.GridViewAutreGroupe.OptionsMenu.EnableColumnMenu = False
        Me.GridViewAutreGroupe.OptionsMenu.EnableFooterMenu = False
        Me.GridViewAutreGroupe.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridViewAutreGroupe.OptionsMenu.ShowDateTimeGroupIntervalItems = False
        Me.GridViewAutreGroupe.OptionsMenu.ShowGroupSortSummaryItems = False
        Me.GridViewAutreGroupe.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridViewAutreGroupe.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.GridViewAutreGroupe.OptionsView.ShowGroupPanel = False
        Me.GridViewAutreGroupe.OptionsView.ShowIndicator = False
        '
        'colAutreDEST_REPERE
        '
        Me.colAutreDEST_REPERE.Caption = "Groupe"
        Me.colAutreDEST_REPERE.FieldName = "AutreDEST_REPERE"
        Me.colAutreDEST_REPERE.Name = "colAutreDEST_REPERE"
        Me.colAutreDEST_REPERE.OptionsColumn.AllowEdit = False
        Me.colAutreDEST_REPERE.OptionsFilter.AllowFilter = False
        Me.colAutreDEST_REPERE.Visible = True
        Me.colAutreDEST_REPERE.VisibleIndex = 0
        Me.colAutreDEST_REPERE.Width = 204
        '
        'colAutreDEST_MONTANT
        '
        Me.colAutreDEST_MONTANT.AppearanceCell.Options.UseTextOptions = True
        Me.colAutreDEST_MONTANT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colAutreDEST_MONTANT.AppearanceHeader.Options.UseTextOptions = True
        Me.colAutreDEST_MONTANT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colAutreDEST_MONTANT.Caption = "Montant (EUR)"
        Me.colAutreDEST_MONTANT.ColumnEdit = Me.RepositoryItemTextEditMontant
        Me.colAutreDEST_MONTANT.FieldName = "AutreDEST_MONTANT"
        Me.colAutreDEST_MONTANT.Name = "colAutreDEST_MONTANT"
        Me.colAutreDEST_MONTANT.OptionsColumn.AllowEdit = False
        Me.colAutreDEST_MONTANT.OptionsFilter.AllowFilter = False
        Me.colAutreDEST_MONTANT.Visible = True
        Me.colAutreDEST_MONTANT.VisibleIndex = 1
        Me.colAutreDEST_MONTANT.Width = 92
        '
        'colAutreDEST_REF_ID
        '
        Me.colAutreDEST_REF_ID.Caption = "Référence"
        Me.colAutreDEST_REF_ID.FieldName = "AutreDEST_REF_ID"
        Me.colAutreDEST_REF_ID.Name = "colAutreDEST_REF_ID"
        Me.colAutreDEST_REF_ID.OptionsColumn.AllowEdit = False
        Me.colAutreDEST_REF_ID.OptionsFilter.AllowFilter = False
        Me.colAutreDEST_REF_ID.Visible = True
        Me.colAutreDEST_REF_ID.VisibleIndex = 2
        Me.colAutreDEST_REF_ID.Width = 159
        '
        'colAutreDEST_RI
        '
        Me.colAutreDEST_RI.Caption = "Motif"
        Me.colAutreDEST_RI.FieldName = "AutreDEST_RI"
        Me.colAutreDEST_RI.Name = "colAutreDEST_RI"
        Me.colAutreDEST_RI.OptionsColumn.AllowEdit = False
        Me.colAutreDEST_RI.OptionsFilter.AllowFilter = False
        Me.colAutreDEST_RI.Visible = True
        Me.colAutreDEST_RI.VisibleIndex = 3
        Me.colAutreDEST_RI.Width = 135
        '
        'colAutreDEST_AUTO
        '
        Me.colAutreDEST_AUTO.Caption = "Récurrent"
        Me.colAutreDEST_AUTO.FieldName = "AutreDEST_AUTO"
        Me.colAutreDEST_AUTO.Name = "colAutreDEST_AUTO"
        Me.colAutreDEST_AUTO.OptionsColumn.AllowEdit = False
        Me.colAutreDEST_AUTO.OptionsColumn.AllowIncrementalSearch = False
        Me.colAutreDEST_AUTO.OptionsFilter.AllowFilter = False
        Me.colAutreDEST_AUTO.UnboundType = DevExpress.Data.UnboundColumnType.[Boolean]
        Me.colAutreDEST_AUTO.Visible = True
        Me.colAutreDEST_AUTO.VisibleIndex = 4
        Me.colAutreDEST_AUTO.Width = 78
        '
        'DataSetAutreGroupe
        '
        Me.DataSetAutreGroupe.DataSetName = "NewDataSet"
        Me.DataSetAutreGroupe.Tables.AddRange(New System.Data.DataTable() {Me.DataTableAutreGroupe})
        '
        'DataTableAutreGroupe
        '
        Me.DataTableAutreGroupe.Columns.AddRange(New System.Data.DataColumn() {Me.AutreDEST_REPERE, Me.AutreDEST_MONTANT, Me.AutreDEST_REF_ID, Me.AutreDEST_RI, Me.AutreMANDAT_REF, Me.AutreDEST_AUTO})
        Me.DataTableAutreGroupe.TableName = "TableAutreGroupe"
        '
        'AutreDEST_REPERE
        '
        Me.AutreDEST_REPERE.ColumnName = "AutreDEST_REPERE"
        '
        'AutreDEST_MONTANT
        '
        Me.AutreDEST_MONTANT.ColumnName = "AutreDEST_MONTANT"
        '
        'AutreDEST_REF_ID
        '
        Me.AutreDEST_REF_ID.ColumnName = "AutreDEST_REF_ID"
        '
        'AutreDEST_RI
        '
        Me.AutreDEST_RI.ColumnName = "AutreDEST_RI"
        '
        'AutreMANDAT_REF
        '
        Me.AutreMANDAT_REF.Caption = "AutreMANDAT_REF"
        Me.AutreMANDAT_REF.ColumnName = "AutreMANDAT_REF"
        '
        'AutreDEST_AUTO
        '
        Me.AutreDEST_AUTO.ColumnName = "AutreDEST_AUTO"
        Me.AutreDEST_AUTO.DataType = GetType(Boolean)
        '
        'lblAutresGroupes
        '
        Me.lblAutresGroupes.Location = New System.Drawing.Point(9, 16)
        Me.lblAutresGroupes.Name = "lblAutresGroupes"
        Me.lblAutresGroupes.Size = New System.Drawing.Size(177, 13)
        Me.lblAutresGroupes.TabIndex = 999
        Me.lblAutresGroupes.Text = "Autres groupes associés au compte :"
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.gbxBenef)
        Me.PanelControl1.Controls.Add(Me.gbxCompte)
        Me.PanelControl1.Location = New System.Drawing.Point(13, 11)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(474, 481)
        Me.PanelControl1.TabIndex = 0
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'XtraScrollableControl1
        '
        Me.XtraScrollableControl1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.XtraScrollableControl1.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl1.Controls.Add(Me.XtraTabControl1)
        Me.XtraScrollableControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(4, 4)
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(945, 534)
        Me.XtraScrollableControl1.TabIndex = 0
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraTabControl1.Location = New System.Drawing.Point(0, 0)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl1.Size = New System.Drawing.Size(945, 534)
        Me.XtraTabControl1.TabIndex = 0
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.XtraTabPage2})
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.PanelControl1)
        Me.XtraTabPage1.Controls.Add(Me.pnlGroupe)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(938, 505)
        Me.XtraTabPage1.Text = "Destinataire"
        '
        'pnlGroupe
        '
        Me.pnlGroupe.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlGroupe.Controls.Add(Me.chkDemRegAuto)
        Me.pnlGroupe.Controls.Add(Me.gbxCaracteristiques)
        Me.pnlGroupe.Controls.Add(Me.gbxGroupes)
        Me.pnlGroupe.Location = New System.Drawing.Point(493, 11)
        Me.pnlGroupe.Name = "pnlGroupe"
        Me.pnlGroupe.Size = New System.Drawing.Size(431, 481)
        Me.pnlGroupe.TabIndex = 2
        '
        'chkDemRegAuto
        '
        Me.chkDemRegAuto.Location = New System.Drawing.Point(3, 228)
        Me.chkDemRegAuto.Name = "chkDemRegAuto"
        Me.chkDemRegAuto.Properties.Caption = "Demande de règlement automatique"
        Me.chkDemRegAuto.Size = New System.Drawing.Size(414, 19)
        Me.chkDemRegAuto.TabIndex = 1
        '
        'gbxCaracteristiques
        '
        Me.gbxCaracteristiques.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.gbxCaracteristiques.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(193, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.gbxCaracteristiques.Appearance.Options.UseBackColor = True
        Me.gbxCaracteristiques.Appearance.Options.UseBorderColor = True
        Me.gbxCaracteristiques.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxCaracteristiques.Controls.Add(Me.LabelControl8)
        Me.gbxCaracteristiques.Controls.Add(Me.LabelControl7)
        Me.gbxCaracteristiques.Controls.Add(Me.LabelControl6)
        Me.gbxCaracteristiques.Controls.Add(Me.LabelControl5)
        Me.gbxCaracteristiques.Controls.Add(Me.dtpPremierDem)
        Me.gbxCaracteristiques.Controls.Add(Me.lblDatePremierDemReg)
        Me.gbxCaracteristiques.Controls.Add(Me.Label2)
        Me.gbxCaracteristiques.Controls.Add(Me.txtnumPeriodicite)
        Me.gbxCaracteristiques.Controls.Add(Me.txtDernierDemReg)
        Me.gbxCaracteristiques.Controls.Add(Me.lblDernierPrel)
        Me.gbxCaracteristiques.Controls.Add(Me.txtnumNbPrel)
        Me.gbxCaracteristiques.Controls.Add(Me.radDureeDemRegPermanents)
        Me.gbxCaracteristiques.Controls.Add(Me.dtpDernierPrel)
        Me.gbxCaracteristiques.Controls.Add(Me.radDureeNbTotalDemReg)
        Me.gbxCaracteristiques.Controls.Add(Me.radDureeDernierDemReg)
        Me.gbxCaracteristiques.Controls.Add(Me.btnEcheancier)
        Me.gbxCaracteristiques.Location = New System.Drawing.Point(5, 251)
        Me.gbxCaracteristiques.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.gbxCaracteristiques.LookAndFeel.UseDefaultLookAndFeel = False
        Me.gbxCaracteristiques.Name = "gbxCaracteristiques"
        Me.gbxCaracteristiques.Size = New System.Drawing.Size(417, 224)
        Me.gbxCaracteristiques.TabIndex = 2
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(218, 56)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(39, 13)
        Me.LabelControl8.TabIndex = 10054
        Me.LabelControl8.Text = "Tous les"
        '
        'LabelControl7
        '
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl7.LineVisible = True
        Me.LabelControl7.Location = New System.Drawing.Point(29, 79)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(346, 13)
        Me.LabelControl7.TabIndex = 10053
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl6.Appearance.Options.UseBackColor = True
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.Appearance.Options.UseTextOptions = True
        Me.LabelControl6.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl6.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl6.LineVisible = True
        Me.LabelControl6.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(417, 21)
        Me.LabelControl6.TabIndex = 10052
        Me.LabelControl6.Text = "Caractéristiques de la demande de règlement automatique"
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(307, 56)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(21, 13)
        Me.LabelControl5.TabIndex = 10051
        Me.LabelControl5.Text = "Mois"
        '
        'dtpPremierDem
        '
        Me.dtpPremierDem.EditValue = New Date(2010, 8, 6, 0, 0, 0, 0)
        Me.dtpPremierDem.Location = New System.Drawing.Point(218, 27)
        Me.dtpPremierDem.Masque = "dd/MM/yyyy"
        Me.dtpPremierDem.Name = "dtpPremierDem"
        Me.dtpPremierDem.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpPremierDem.Properties.DisplayFormat.FormatString = "dd/MM/yyyy"
        Me.dtpPremierDem.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtpPremierDem.Properties.EditFormat.FormatString = "dd/MM/yyyy"
        Me.dtpPremierDem.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        CType(Me.dtpPremierDem.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = "dd/MM/yyyy"
        CType(Me.dtpPremierDem.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        CType(Me.dtpPremierDem.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.UseMaskAsDisplayFormat = True
        Me.dtpPremierDem.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtpPremierDem.Size = New System.Drawing.Size(82, 20)
        Me.dtpPremierDem.TabIndex = 0
        '
        'lblDatePremierDemReg
        '
        Me.lblDatePremierDemReg.Location = New System.Drawing.Point(0, 30)
        Me.lblDatePremierDemReg.Name = "lblDatePremierDemReg"
        Me.lblDatePremierDemReg.Size = New System.Drawing.Size(214, 13)
        Me.lblDatePremierDemReg.TabIndex = 10049
        Me.lblDatePremierDemReg.Text = "Date de la première demande de règlement :"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(0, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 13)
        Me.Label2.TabIndex = 10050
        Me.Label2.Text = "Périodicité :"
        '
        'txtnumPeriodicite
        '
        Me.txtnumPeriodicite.AutoriserCaractEspace = False
        Me.txtnumPeriodicite.AutoriserDecimales = False
        Me.txtnumPeriodicite.CharacterCasing = "Upper"
        Me.txtnumPeriodicite.EditValue = "1"
        Me.txtnumPeriodicite.Location = New System.Drawing.Point(264, 53)
        Me.txtnumPeriodicite.LongPartieEntiere = 0
        Me.txtnumPeriodicite.MaxLength = 2
        Me.txtnumPeriodicite.Name = "txtnumPeriodicite"
        Me.txtnumPeriodicite.NbDecimales = 0
        Me.txtnumPeriodicite.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtnumPeriodicite.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtnumPeriodicite.Properties.MaxLength = 2
        Me.txtnumPeriodicite.ReadOnlyTexte = False
        Me.txtnumPeriodicite.Size = New System.Drawing.Size(37, 20)
        Me.txtnumPeriodicite.TabIndex = 1
        Me.txtnumPeriodicite.TextAlign = ""
        '
        'txtDernierDemReg
        '
        Me.txtDernierDemReg.EditValue = ""
        Me.txtDernierDemReg.Location = New System.Drawing.Point(227, 190)
        Me.txtDernierDemReg.Name = "txtDernierDemReg"
        Me.txtDernierDemReg.Properties.Appearance.Options.UseTextOptions = True
        Me.txtDernierDemReg.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtDernierDemReg.Properties.MaxLength = 3
        Me.txtDernierDemReg.Properties.ReadOnly = True
        Me.txtDernierDemReg.Size = New System.Drawing.Size(72, 20)
        Me.txtDernierDemReg.TabIndex = 7
        Me.txtDernierDemReg.TabStop = False
        '
        'lblDernierPrel
        '
        Me.lblDernierPrel.Location = New System.Drawing.Point(0, 193)
        Me.lblDernierPrel.Name = "lblDernierPrel"
        Me.lblDernierPrel.Size = New System.Drawing.Size(222, 13)
        Me.lblDernierPrel.TabIndex = 10041
        Me.lblDernierPrel.Text = "Dernière demande de règlement effectuée le :"
        '
        'txtnumNbPrel
        '
        Me.txtnumNbPrel.AutoriserCaractEspace = False
        Me.txtnumNbPrel.AutoriserDecimales = False
        Me.txtnumNbPrel.CharacterCasing = "Upper"
        Me.txtnumNbPrel.EditValue = ""
        Me.txtnumNbPrel.Enabled = False
        Me.txtnumNbPrel.Location = New System.Drawing.Point(259, 122)
        Me.txtnumNbPrel.LongPartieEntiere = 0
        Me.txtnumNbPrel.MaxLength = 3
        Me.txtnumNbPrel.Name = "txtnumNbPrel"
        Me.txtnumNbPrel.NbDecimales = 0
        Me.txtnumNbPrel.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtnumNbPrel.Properties.CharacterCasing = CharacterCasing.Upper
        Me.txtnumNbPrel.Properties.MaxLength = 3
        Me.txtnumNbPrel.ReadOnlyTexte = False
        Me.txtnumNbPrel.Size = New System.Drawing.Size(40, 20)
        Me.txtnumNbPrel.TabIndex = 4
        Me.txtnumNbPrel.TextAlign = ""
        '
        'radDureeDemRegPermanents
        '
        Me.radDureeDemRegPermanents.Location = New System.Drawing.Point(0, 100)
        Me.radDureeDemRegPermanents.Name = "radDureeDemRegPermanents"
        Me.radDureeDemRegPermanents.Properties.Caption = "Demandes de règlement permanentes"
        Me.radDureeDemRegPermanents.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.radDureeDemRegPermanents.Properties.RadioGroupIndex = 1
        Me.radDureeDemRegPermanents.Size = New System.Drawing.Size(207, 19)
        Me.radDureeDemRegPermanents.TabIndex = 2
        Me.radDureeDemRegPermanents.TabStop = False
        '
        'dtpDernierPrel
        '
        Me.dtpDernierPrel.EditValue = New Date(2010, 8, 6, 0, 0, 0, 0)
        Me.dtpDernierPrel.Location = New System.Drawing.Point(228, 146)
        Me.dtpDernierPrel.Masque = "MM/yyyy"
        Me.dtpDernierPrel.Name = "dtpDernierPrel"
        Me.dtpDernierPrel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpDernierPrel.Properties.DisplayFormat.FormatString = "MM/yyyy"
        Me.dtpDernierPrel.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtpDernierPrel.Properties.EditFormat.FormatString = "MM/yyyy"
        Me.dtpDernierPrel.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        CType(Me.dtpDernierPrel.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = "MM/yyyy"
        CType(Me.dtpDernierPrel.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        CType(Me.dtpDernierPrel.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.UseMaskAsDisplayFormat = True
        Me.dtpDernierPrel.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtpDernierPrel.Size = New System.Drawing.Size(72, 20)
        Me.dtpDernierPrel.TabIndex = 6
        '
        'radDureeNbTotalDemReg
        '
        Me.radDureeNbTotalDemReg.Location = New System.Drawing.Point(0, 123)
        Me.radDureeNbTotalDemReg.Name = "radDureeNbTotalDemReg"
        Me.radDureeNbTotalDemReg.Properties.Caption = "Nombre total de demandes de règlement :"
        Me.radDureeNbTotalDemReg.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.radDureeNbTotalDemReg.Properties.RadioGroupIndex = 1
        Me.radDureeNbTotalDemReg.Size = New System.Drawing.Size(231, 19)
        Me.radDureeNbTotalDemReg.TabIndex = 3
        Me.radDureeNbTotalDemReg.TabStop = False
        '
        'radDureeDernierDemReg
        '
        Me.radDureeDernierDemReg.Location = New System.Drawing.Point(0, 146)
        Me.radDureeDernierDemReg.Name = "radDureeDernierDemReg"
        Me.radDureeDernierDemReg.Properties.Caption = "Dernière demande de règlement :"
        Me.radDureeDernierDemReg.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.radDureeDernierDemReg.Properties.RadioGroupIndex = 1
        Me.radDureeDernierDemReg.Size = New System.Drawing.Size(214, 19)
        Me.radDureeDernierDemReg.TabIndex = 5
        Me.radDureeDernierDemReg.TabStop = False
        '
        'btnEcheancier
        '
        Me.btnEcheancier.CausesValidation = False
        Me.btnEcheancier.Location = New System.Drawing.Point(316, 188)
        Me.btnEcheancier.Name = "btnEcheancier"
        Me.btnEcheancier.Size = New System.Drawing.Size(91, 25)
        Me.btnEcheancier.TabIndex = 8
        Me.btnEcheancier.Text = "Echéancier"
        '
        'XtraTabPage2
        '
        Me.XtraTabPage2.Controls.Add(Me.PanelControl3)
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.Size = New System.Drawing.Size(938, 505)
        Me.XtraTabPage2.Text = "Autres groupes associés au compte (1)"
        '
        'PanelControl3
        '
        Me.PanelControl3.Controls.Add(Me.lblAutresGroupes)
        Me.PanelControl3.Controls.Add(Me.pnlAutresGroupes)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl3.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(938, 117)
        Me.PanelControl3.TabIndex = 2
        '
        'ImageCollection1
        '
        Me.ImageCollection1.ImageStream = CType(resources.GetObject("ImageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollection1.Images.SetKeyName(0, "printer2.png")
        '
        'DataSetMandat
        '
        Me.DataSetMandat.DataSetName = "DataSetMandat"
        Me.DataSetMandat.Tables.AddRange(New System.Data.DataTable() {Me.DataTableMandat})
        '
        'DataTableMandat
        '
        Me.DataTableMandat.Columns.AddRange(New System.Data.DataColumn() {Me.DataColumn1, Me.DataColumn2, Me.DataColumn3, Me.DataColumn4, Me.DataColumn5, Me.MANDAT_ICS})
        Me.DataTableMandat.TableName = "DataTableMandat"
        '
        'DataColumn1
        '
        Me.DataColumn1.ColumnName = "MANDAT_REF"
        '
        'DataColumn2
        '
        Me.DataColumn2.ColumnName = "MANDAT_TYPE"
        '
        'DataColumn3
        '
        Me.DataColumn3.ColumnName = "ID_MANDAT"
        Me.DataColumn3.DataType = GetType(Integer)
        '
        'DataColumn4
        '
        Me.DataColumn4.ColumnName = "MANDAT_DATE_SIGN"
        Me.DataColumn4.DataType = GetType(Date)
        '
        'DataColumn5
        '
        Me.DataColumn5.ColumnName = "EDITION_MANDAT"
        Me.DataColumn5.DataType = GetType(Integer)
        '
        'MANDAT_ICS
        '
        Me.MANDAT_ICS.ColumnName = "MANDAT_ICS"
        '
        'FormDestinataireSMRGroupe
        '
        Me.AllowDrop = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.CancelButton = Me.btnQuitter
        Me.ClientSize = New System.Drawing.Size(953, 578)
        Me.Controls.Add(Me.XtraScrollableControl1)
        Me.Controls.Add(Me.pnlBoutons)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.HelpButton = True
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormDestinataireSMRGroupe"
        Me.Padding = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Modification d'un Destinataire de groupe"
        CType(Me.RepositoryItemTextEditMontant, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlBoutons, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBoutons.ResumeLayout(False)
        CType(Me.gbxCompte, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxCompte.ResumeLayout(False)
        Me.gbxCompte.PerformLayout()
        CType(Me.pnlQXBAN, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlQXBAN.ResumeLayout(False)
        CType(Me.txtQXBANIdentifiantInterneBIC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtQXBANQX.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtQXBANCle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtQXBANBIC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlIbanBban, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlIbanBban.ResumeLayout(False)
        Me.pnlIbanBban.PerformLayout()
        CType(Me.pnlIban, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlIban.ResumeLayout(False)
        CType(Me.txtIban10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIban9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIban8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIban7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIban6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIban5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIban4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIban3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIban2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIban1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbosCompte, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboCodePaysBanque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodeBic.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNomBanque.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbxBenef, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxBenef.ResumeLayout(False)
        Me.gbxBenef.PerformLayout()
        CType(Me.pnlDest, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDest.ResumeLayout(False)
        Me.pnlDest.PerformLayout()
        CType(Me.txtAdresse1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAdresse2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboCodePays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIdentification.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRaisonSociale.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbosCodeDest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbxGroupes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxGroupes.ResumeLayout(False)
        Me.gbxGroupes.PerformLayout()
        CType(Me.chkPaiementImmediat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkModificationPaiementAcceptee.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNombreJoursExpiration.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkExpiration.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReferenceGroupe.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMontant.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGroupe.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMotif1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlAutresGroupes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlAutresGroupes.ResumeLayout(False)
        CType(Me.GridControlAutreGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewAutreGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSetAutreGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableAutreGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraScrollableControl1.ResumeLayout(False)
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        CType(Me.pnlGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlGroupe.ResumeLayout(False)
        CType(Me.chkDemRegAuto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbxCaracteristiques, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxCaracteristiques.ResumeLayout(False)
        Me.gbxCaracteristiques.PerformLayout()
        CType(Me.dtpPremierDem.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpPremierDem.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnumPeriodicite.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDernierDemReg.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnumNbPrel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radDureeDemRegPermanents.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDernierPrel.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDernierPrel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radDureeNbTotalDemReg.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radDureeDernierDemReg.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage2.ResumeLayout(False)
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.PanelControl3.PerformLayout()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSetMandat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableMandat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
