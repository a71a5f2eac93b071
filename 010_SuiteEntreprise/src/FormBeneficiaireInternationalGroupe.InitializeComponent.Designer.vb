Partial Class FormBeneficiaireInternationalGroupe
    Inherits DevExpress.XtraEditors.XtraForm

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form. 
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormBeneficiaireInternationalGroupe))
        Me.btnEnregistrer = New DevExpress.XtraEditors.SimpleButton
        Me.btnQuitter = New DevExpress.XtraEditors.SimpleButton
        Me.pnlBoutons = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.btnEnrEtNouveau = New DevExpress.XtraEditors.SimpleButton
        Me.gbxCompte = New DevExpress.XtraEditors.PanelControl
        Me.lbcCompte = New DevExpress.XtraEditors.LabelControl
        Me.cbosCompte = New ControlUtil.ComboAlphaNum
        Me.btnNouveauCompte = New DevExpress.XtraEditors.SimpleButton
        Me.lblCompte = New DevExpress.XtraEditors.LabelControl
        Me.gbxBanque = New DevExpress.XtraEditors.GroupControl
        Me.pnlgbxBanque = New DevExpress.XtraEditors.PanelControl
        Me.lblNomBanque = New DevExpress.XtraEditors.LabelControl
        Me.btnListeBanques = New DevExpress.XtraEditors.SimpleButton
        Me.ToolTipController1 = New DevExpress.Utils.ToolTipController(Me.components)
        Me.cbosBanque = New ControlUtil.ComboAlphaNum
        Me.BoutonTooltip1 = New ControlUtil.BoutonTooltip(Me.components)
        Me.txtCodeBic = New ControlUtil.TextboxAlphaNum
        Me.btnNouveauBanque = New DevExpress.XtraEditors.SimpleButton
        Me.pnlBanque = New DevExpress.XtraEditors.PanelControl
        Me.lblCodeBic = New DevExpress.XtraEditors.LabelControl
        Me.lblAdresseBanque = New DevExpress.XtraEditors.LabelControl
        Me.lblPaysBanque = New DevExpress.XtraEditors.LabelControl
        Me.cboCodePaysBanque = New ControlUtil.ComboAlphaNum
        Me.txtAdresseBanque1 = New ControlUtil.TextboxAlphaNum
        Me.txtAdresseBanque2 = New ControlUtil.TextboxAlphaNum
        Me.txtAdresseBanque3 = New ControlUtil.TextboxAlphaNum
        Me.btnMontrerBanque = New DevExpress.XtraEditors.SimpleButton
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
        Me.pnlBbanConnu = New DevExpress.XtraEditors.PanelControl
        Me.txtBban4 = New ControlUtil.TextboxUtil
        Me.txtBban3 = New ControlUtil.TextboxUtil
        Me.txtBban2 = New ControlUtil.TextboxUtil
        Me.txtBban1 = New ControlUtil.TextboxUtil
        Me.pnlBbanInconnu = New DevExpress.XtraEditors.PanelControl
        Me.txtBban0 = New ControlUtil.TextboxUtil
        Me.radIBAN = New DevExpress.XtraEditors.CheckEdit
        Me.radBBAN = New DevExpress.XtraEditors.CheckEdit
        Me.gbxBenef = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.pnlBenef = New DevExpress.XtraEditors.PanelControl
        Me.lblAdresse1 = New DevExpress.XtraEditors.LabelControl
        Me.lblAdresse2 = New DevExpress.XtraEditors.LabelControl
        Me.lblCodePostal = New DevExpress.XtraEditors.LabelControl
        Me.txtAdresse1 = New ControlUtil.TextboxAlphaNum
        Me.txtAdresse2 = New ControlUtil.TextboxAlphaNum
        Me.txtAdresse3 = New ControlUtil.TextboxAlphaNum
        Me.txtMail = New ControlUtil.TextboxAlphaNum
        Me.lblMail = New DevExpress.XtraEditors.LabelControl
        Me.txtRaisonSociale = New ControlUtil.TextboxAlphaNum
        Me.lblRaisonSociale = New DevExpress.XtraEditors.LabelControl
        Me.txtnumTelephone = New ControlUtil.TextboxNum
        Me.lblTelephone = New DevExpress.XtraEditors.LabelControl
        Me.cboCodePays = New ControlUtil.ComboAlphaNum
        Me.lblCodePays = New DevExpress.XtraEditors.LabelControl
        Me.txtIdentification = New ControlUtil.TextboxAlphaNum
        Me.lblIdentification = New DevExpress.XtraEditors.LabelControl
        Me.btnMasquerBenef = New DevExpress.XtraEditors.SimpleButton
        Me.btnMontrerBenef = New DevExpress.XtraEditors.SimpleButton
        Me.cbosCodeBenef = New ControlUtil.ComboAlphaNum
        Me.btnNouveauBenef = New DevExpress.XtraEditors.SimpleButton
        Me.lblCode = New DevExpress.XtraEditors.LabelControl
        Me.gbxGroupes = New DevExpress.XtraEditors.PanelControl
        Me.btnMontrerDetail = New DevExpress.XtraEditors.SimpleButton
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.pnlGroupe = New DevExpress.XtraEditors.PanelControl
        Me.pnlGridGroupe = New DevExpress.XtraEditors.PanelControl
        Me.GridControlGroupe = New DevExpress.XtraGrid.GridControl
        Me.DataSetGroupe = New System.Data.DataSet
        Me.DataTableGroupe = New System.Data.DataTable
        Me.BENEF_REPERE = New System.Data.DataColumn
        Me.BENEF_MONTANT = New System.Data.DataColumn
        Me.BENEF_DEVISE = New System.Data.DataColumn
        Me.BENEF_REF_OPE = New System.Data.DataColumn
        Me.BENEF_CODEPAYS_BDF = New System.Data.DataColumn
        Me.BENEF_ECO = New System.Data.DataColumn
        Me.BENEF_FRAIS = New System.Data.DataColumn
        Me.BENEF_MODE_REG = New System.Data.DataColumn
        Me.BENEF_MOTIF1 = New System.Data.DataColumn
        Me.BENEF_MOTIF2 = New System.Data.DataColumn
        Me.BENEF_MOTIF3 = New System.Data.DataColumn
        Me.BENEF_MOTIF4 = New System.Data.DataColumn
        Me.BENEF_PERIODICITE = New System.Data.DataColumn
        Me.BENEF_PREMIER_VIR = New System.Data.DataColumn
        Me.BENEF_NB_VIR = New System.Data.DataColumn
        Me.BENEF_FIN_VIR = New System.Data.DataColumn
        Me.BENEF_TOP_DATE = New System.Data.DataColumn
        Me.BENEF_NBDECIMALE = New System.Data.DataColumn
        Me.BENEF_AUTO = New System.Data.DataColumn
        Me.GridViewGroupe = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colBENEF_REPERE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colBENEF_MONTANT = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemTextEditMontant = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.colBENEF_DEVISE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemLookUpEditDevise = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Me.colBENEF_REF_OPE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemTextEditCFONB = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.colBENEF_CODEPAYS_BDF = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemLookUpEditCodePaysBDF = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Me.colBENEF_ECO = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colBENEF_FRAIS = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colBENEF_MODE_REG = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colBENEF_MOTIF1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colBENEF_MOTIF2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colBENEF_MOTIF3 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colBENEF_MOTIF4 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colBENEF_PERIODICITE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colBENEF_PREMIER_VIR = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colBENEF_NB_VIR = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colBENEF_FIN_VIR = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colBENEF_TOP_DATE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colBENEF_NBDECIMALE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colBENEF_AUTO = New DevExpress.XtraGrid.Columns.GridColumn
        Me.gbxMotifRegl = New DevExpress.XtraEditors.GroupControl
        Me.Label1 = New DevExpress.XtraEditors.LabelControl
        Me.txtMotif4 = New ControlUtil.TextboxAlphaNum
        Me.txtMotif3 = New ControlUtil.TextboxAlphaNum
        Me.txtMotif2 = New ControlUtil.TextboxAlphaNum
        Me.txtMotif1 = New ControlUtil.TextboxAlphaNum
        Me.Label2 = New DevExpress.XtraEditors.LabelControl
        Me.Label3 = New DevExpress.XtraEditors.LabelControl
        Me.Label4 = New DevExpress.XtraEditors.LabelControl
        Me.pnlAutresGroupes = New DevExpress.XtraEditors.PanelControl
        Me.GridControlAutreGroupe = New DevExpress.XtraGrid.GridControl
        Me.DataSetAutreGroupe = New System.Data.DataSet
        Me.DataTableAutreGroupe = New System.Data.DataTable
        Me.AutreBENEF_REPERE = New System.Data.DataColumn
        Me.AutreBENEF_MONTANT = New System.Data.DataColumn
        Me.AutreBENEF_DEVISE = New System.Data.DataColumn
        Me.AutreBENEF_NBDECIMALE = New System.Data.DataColumn
        Me.AutreBENEF_AUTO = New System.Data.DataColumn
        Me.GridViewAutreGroupe = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colAutreBENEF_REPERE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colAutreBENEF_MONTANT = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colAutreBENEF_DEVISE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colAutreBENEF_NBDECIMALE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colAutreBENEF_AUTO = New DevExpress.XtraGrid.Columns.GridColumn
        Me.lblAutresGroupes = New DevExpress.XtraEditors.LabelControl
        Me.PanelSeparComptesGroupes = New DevExpress.XtraEditors.PanelControl
        Me.PanelSeparBenefCompte = New DevExpress.XtraEditors.PanelControl
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.XtraScrollableControl1 = New DevExpress.XtraEditors.XtraScrollableControl
        CType(Me.pnlBoutons, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBoutons.SuspendLayout()
        CType(Me.gbxCompte, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxCompte.SuspendLayout()
        CType(Me.cbosCompte, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbxBanque, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxBanque.SuspendLayout()
        CType(Me.pnlgbxBanque, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlgbxBanque.SuspendLayout()
        CType(Me.cbosBanque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodeBic.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlBanque, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBanque.SuspendLayout()
        CType(Me.cboCodePaysBanque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAdresseBanque1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAdresseBanque2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAdresseBanque3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.pnlBbanConnu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBbanConnu.SuspendLayout()
        CType(Me.txtBban4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBban3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBban2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBban1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlBbanInconnu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBbanInconnu.SuspendLayout()
        CType(Me.txtBban0.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radIBAN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radBBAN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbxBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxBenef.SuspendLayout()
        CType(Me.pnlBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBenef.SuspendLayout()
        CType(Me.txtAdresse1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAdresse2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAdresse3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRaisonSociale.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnumTelephone.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboCodePays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIdentification.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbosCodeBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbxGroupes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxGroupes.SuspendLayout()
        CType(Me.pnlGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlGroupe.SuspendLayout()
        CType(Me.pnlGridGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlGridGroupe.SuspendLayout()
        CType(Me.GridControlGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSetGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTableGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEditMontant, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEditDevise, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEditCFONB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEditCodePaysBDF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbxMotifRegl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxMotifRegl.SuspendLayout()
        CType(Me.txtMotif4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMotif3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMotif2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMotif1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlAutresGroupes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlAutresGroupes.SuspendLayout()
        CType(Me.GridControlAutreGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSetAutreGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTableAutreGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewAutreGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelSeparComptesGroupes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelSeparBenefCompte, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraScrollableControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnEnregistrer
        '
        Me.btnEnregistrer.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnEnregistrer.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnEnregistrer.Location = New System.Drawing.Point(491, 9)
        Me.btnEnregistrer.Name = "btnEnregistrer"
        Me.btnEnregistrer.Size = New System.Drawing.Size(80, 24)
        Me.btnEnregistrer.TabIndex = 1
        Me.btnEnregistrer.Text = "Enregistrer"
        '
        'btnQuitter
        '
        Me.btnQuitter.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnQuitter.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnQuitter.Location = New System.Drawing.Point(579, 9)
        Me.btnQuitter.Name = "btnQuitter"
        Me.btnQuitter.Size = New System.Drawing.Size(72, 24)
        Me.btnQuitter.TabIndex = 2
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
        Me.pnlBoutons.Location = New System.Drawing.Point(4, 846)
        Me.pnlBoutons.Name = "pnlBoutons"
        Me.pnlBoutons.Size = New System.Drawing.Size(686, 40)
        Me.pnlBoutons.TabIndex = 999
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl4.Appearance.Options.UseBackColor = True
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl4.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl4.LineVisible = True
        Me.LabelControl4.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(686, 3)
        Me.LabelControl4.TabIndex = 999
        '
        'btnEnrEtNouveau
        '
        Me.btnEnrEtNouveau.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnEnrEtNouveau.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnEnrEtNouveau.Location = New System.Drawing.Point(347, 9)
        Me.btnEnrEtNouveau.Name = "btnEnrEtNouveau"
        Me.btnEnrEtNouveau.Size = New System.Drawing.Size(136, 24)
        Me.btnEnrEtNouveau.TabIndex = 0
        Me.btnEnrEtNouveau.Text = "Enregistrer et Nouveau"
        '
        'gbxCompte
        '
        Me.gbxCompte.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.gbxCompte.Appearance.Options.UseBackColor = True
        Me.gbxCompte.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxCompte.Controls.Add(Me.lbcCompte)
        Me.gbxCompte.Controls.Add(Me.cbosCompte)
        Me.gbxCompte.Controls.Add(Me.btnNouveauCompte)
        Me.gbxCompte.Controls.Add(Me.lblCompte)
        Me.gbxCompte.Controls.Add(Me.gbxBanque)
        Me.gbxCompte.Controls.Add(Me.pnlIbanBban)
        Me.gbxCompte.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbxCompte.Location = New System.Drawing.Point(0, 267)
        Me.gbxCompte.Name = "gbxCompte"
        Me.gbxCompte.Size = New System.Drawing.Size(638, 271)
        Me.gbxCompte.TabIndex = 1
        '
        'lbcCompte
        '
        Me.lbcCompte.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lbcCompte.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lbcCompte.Appearance.Options.UseBackColor = True
        Me.lbcCompte.Appearance.Options.UseFont = True
        Me.lbcCompte.Appearance.Options.UseTextOptions = True
        Me.lbcCompte.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lbcCompte.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lbcCompte.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbcCompte.LineVisible = True
        Me.lbcCompte.Location = New System.Drawing.Point(0, 0)
        Me.lbcCompte.Name = "lbcCompte"
        Me.lbcCompte.Size = New System.Drawing.Size(638, 21)
        Me.lbcCompte.TabIndex = 999
        Me.lbcCompte.Text = "Comptes bancaires associés"
        '
        'cbosCompte
        '
        Me.cbosCompte.AutoriserCaractAlpha = True
        Me.cbosCompte.AutoriserCaractEspace = True
        Me.cbosCompte.AutoriserCaractNonAlphaNum = True
        Me.cbosCompte.AutoriserCaractNonAlphaNumSEPA = False
        Me.cbosCompte.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.cbosCompte.CausesValidation = False
        Me.cbosCompte.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cbosCompte.DropDownWidth = 288
        Me.cbosCompte.Location = New System.Drawing.Point(99, 26)
        Me.cbosCompte.MaxDropDownItems = 6
        Me.cbosCompte.MaxLength = 35
        Me.cbosCompte.Name = "cbosCompte"
        Me.cbosCompte.Size = New System.Drawing.Size(371, 22)
        Me.cbosCompte.TabIndex = 0
        '
        'btnNouveauCompte
        '
        Me.btnNouveauCompte.CausesValidation = False
        Me.btnNouveauCompte.Location = New System.Drawing.Point(476, 23)
        Me.btnNouveauCompte.Name = "btnNouveauCompte"
        Me.btnNouveauCompte.Size = New System.Drawing.Size(75, 25)
        Me.btnNouveauCompte.TabIndex = 999
        Me.btnNouveauCompte.TabStop = False
        Me.btnNouveauCompte.Text = "Nouveau"
        '
        'lblCompte
        '
        Me.lblCompte.Location = New System.Drawing.Point(0, 29)
        Me.lblCompte.Name = "lblCompte"
        Me.lblCompte.Size = New System.Drawing.Size(67, 13)
        Me.lblCompte.TabIndex = 999
        Me.lblCompte.Text = "Domiciliation *"
        '
        'gbxBanque
        '
        Me.gbxBanque.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gbxBanque.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(193, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.gbxBanque.Appearance.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.gbxBanque.Appearance.Options.UseBorderColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.gbxBanque.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.gbxBanque.Controls.Add(Me.pnlgbxBanque)
        Me.gbxBanque.Location = New System.Drawing.Point(0, 52)
        Me.gbxBanque.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.gbxBanque.LookAndFeel.UseDefaultLookAndFeel = False
        Me.gbxBanque.Name = "gbxBanque"
        Me.gbxBanque.Size = New System.Drawing.Size(638, 182)
        Me.gbxBanque.TabIndex = 1
        Me.gbxBanque.Text = "Banque"
        '
        'pnlgbxBanque
        '
        Me.pnlgbxBanque.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnlgbxBanque.Appearance.Options.UseBackColor = True
        Me.pnlgbxBanque.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlgbxBanque.Controls.Add(Me.lblNomBanque)
        Me.pnlgbxBanque.Controls.Add(Me.btnListeBanques)
        Me.pnlgbxBanque.Controls.Add(Me.cbosBanque)
        Me.pnlgbxBanque.Controls.Add(Me.BoutonTooltip1)
        Me.pnlgbxBanque.Controls.Add(Me.btnNouveauBanque)
        Me.pnlgbxBanque.Controls.Add(Me.pnlBanque)
        Me.pnlgbxBanque.Controls.Add(Me.btnMontrerBanque)
        Me.pnlgbxBanque.Location = New System.Drawing.Point(10, 20)
        Me.pnlgbxBanque.Name = "pnlgbxBanque"
        Me.pnlgbxBanque.Size = New System.Drawing.Size(622, 156)
        Me.pnlgbxBanque.TabIndex = 1000
        '
        'lblNomBanque
        '
        Me.lblNomBanque.Location = New System.Drawing.Point(0, 6)
        Me.lblNomBanque.Name = "lblNomBanque"
        Me.lblNomBanque.Size = New System.Drawing.Size(30, 13)
        Me.lblNomBanque.TabIndex = 999
        Me.lblNomBanque.Text = "Nom *"
        '
        'btnListeBanques
        '
        Me.btnListeBanques.Image = My.Resources.Resources.selection_find
        Me.btnListeBanques.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnListeBanques.Location = New System.Drawing.Point(430, 1)
        Me.btnListeBanques.Name = "btnListeBanques"
        Me.btnListeBanques.Size = New System.Drawing.Size(24, 24)
        Me.btnListeBanques.TabIndex = 1
        Me.btnListeBanques.ToolTip = "Afficher la liste des banques internationales"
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
        Me.ToolTipController1.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ToolTipController1.Rounded = True
        Me.ToolTipController1.RoundRadius = 3
        Me.ToolTipController1.ToolTipLocation = DevExpress.Utils.ToolTipLocation.BottomLeft
        Me.ToolTipController1.ToolTipType = DevExpress.Utils.ToolTipType.Standard
        '
        'cbosBanque
        '
        Me.cbosBanque.AutoriserCaractAlpha = True
        Me.cbosBanque.AutoriserCaractEspace = True
        Me.cbosBanque.AutoriserCaractNonAlphaNum = True
        Me.cbosBanque.AutoriserCaractNonAlphaNumSEPA = False
        Me.cbosBanque.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.cbosBanque.CausesValidation = False
        Me.cbosBanque.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cbosBanque.DropDownWidth = 272
        Me.cbosBanque.Location = New System.Drawing.Point(85, 3)
        Me.cbosBanque.MaxDropDownItems = 6
        Me.cbosBanque.MaxLength = 35
        Me.cbosBanque.Name = "cbosBanque"
        Me.cbosBanque.Size = New System.Drawing.Size(344, 22)
        Me.cbosBanque.TabIndex = 0
        '
        'BoutonTooltip1
        '
        Me.BoutonTooltip1.ControlSuivant = Me.txtCodeBic
        Me.BoutonTooltip1.Image = CType(resources.GetObject("BoutonTooltip1.Image"), System.Drawing.Image)
        Me.BoutonTooltip1.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BoutonTooltip1.Location = New System.Drawing.Point(64, 2)
        Me.BoutonTooltip1.Name = "BoutonTooltip1"
        Me.BoutonTooltip1.Size = New System.Drawing.Size(20, 22)
        Me.BoutonTooltip1.TabIndex = 999
        Me.BoutonTooltip1.TabStop = False
        Me.BoutonTooltip1.Texte = "BIC"
        Me.BoutonTooltip1.ToolTip = "Saisissez le BIC, le libellé de la banque apparaîtra" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "automatiquement si celui-ci n'est pas" & _
            " déjà renseigné."
        '
        'txtCodeBic
        '
        Me.txtCodeBic.AutoriserCaractEspace = False
        Me.txtCodeBic.AutoriserCaractNonAlphaNum = False
        Me.txtCodeBic.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtCodeBic.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtCodeBic.CharacterCasing = "Upper"
        Me.txtCodeBic.EditValue = ""
        Me.txtCodeBic.Location = New System.Drawing.Point(85, 0)
        Me.txtCodeBic.MaxLength = 11
        Me.txtCodeBic.Name = "txtCodeBic"
        Me.txtCodeBic.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtCodeBic.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCodeBic.Properties.MaxLength = 11
        Me.txtCodeBic.ReadOnlyTexte = False
        Me.txtCodeBic.Size = New System.Drawing.Size(456, 20)
        Me.txtCodeBic.TabIndex = 0
        Me.txtCodeBic.TextAlign = ""
        '
        'btnNouveauBanque
        '
        Me.btnNouveauBanque.CausesValidation = False
        Me.btnNouveauBanque.Location = New System.Drawing.Point(460, 0)
        Me.btnNouveauBanque.Name = "btnNouveauBanque"
        Me.btnNouveauBanque.Size = New System.Drawing.Size(75, 25)
        Me.btnNouveauBanque.TabIndex = 999
        Me.btnNouveauBanque.TabStop = False
        Me.btnNouveauBanque.Text = "Nouveau"
        '
        'pnlBanque
        '
        Me.pnlBanque.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlBanque.Controls.Add(Me.lblCodeBic)
        Me.pnlBanque.Controls.Add(Me.lblAdresseBanque)
        Me.pnlBanque.Controls.Add(Me.lblPaysBanque)
        Me.pnlBanque.Controls.Add(Me.cboCodePaysBanque)
        Me.pnlBanque.Controls.Add(Me.txtAdresseBanque1)
        Me.pnlBanque.Controls.Add(Me.txtAdresseBanque2)
        Me.pnlBanque.Controls.Add(Me.txtAdresseBanque3)
        Me.pnlBanque.Controls.Add(Me.txtCodeBic)
        Me.pnlBanque.Location = New System.Drawing.Point(0, 32)
        Me.pnlBanque.Name = "pnlBanque"
        Me.pnlBanque.Size = New System.Drawing.Size(622, 124)
        Me.pnlBanque.TabIndex = 2
        '
        'lblCodeBic
        '
        Me.lblCodeBic.Location = New System.Drawing.Point(0, 3)
        Me.lblCodeBic.Name = "lblCodeBic"
        Me.lblCodeBic.Size = New System.Drawing.Size(45, 13)
        Me.lblCodeBic.TabIndex = 999
        Me.lblCodeBic.Text = "Code BIC"
        '
        'lblAdresseBanque
        '
        Me.lblAdresseBanque.Location = New System.Drawing.Point(0, 55)
        Me.lblAdresseBanque.Name = "lblAdresseBanque"
        Me.lblAdresseBanque.Size = New System.Drawing.Size(39, 13)
        Me.lblAdresseBanque.TabIndex = 999
        Me.lblAdresseBanque.Text = "Adresse"
        '
        'lblPaysBanque
        '
        Me.lblPaysBanque.Location = New System.Drawing.Point(0, 29)
        Me.lblPaysBanque.Name = "lblPaysBanque"
        Me.lblPaysBanque.Size = New System.Drawing.Size(32, 13)
        Me.lblPaysBanque.TabIndex = 999
        Me.lblPaysBanque.Text = "Pays *"
        '
        'cboCodePaysBanque
        '
        Me.cboCodePaysBanque.AutoriserCaractAlpha = True
        Me.cboCodePaysBanque.AutoriserCaractEspace = True
        Me.cboCodePaysBanque.AutoriserCaractNonAlphaNum = True
        Me.cboCodePaysBanque.AutoriserAutoCompletion = True
        Me.cboCodePaysBanque.AutoriserCaractNonAlphaNumSEPA = False
        Me.cboCodePaysBanque.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.cboCodePaysBanque.CausesValidation = False
        Me.cboCodePaysBanque.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cboCodePaysBanque.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCodePaysBanque.DropDownWidth = 208
        Me.cboCodePaysBanque.Location = New System.Drawing.Point(85, 26)
        Me.cboCodePaysBanque.MaxDropDownItems = 6
        Me.cboCodePaysBanque.MaxLength = 24
        Me.cboCodePaysBanque.Name = "cboCodePaysBanque"
        Me.cboCodePaysBanque.Size = New System.Drawing.Size(456, 22)
        Me.cboCodePaysBanque.TabIndex = 1
        '
        'txtAdresseBanque1
        '
        Me.txtAdresseBanque1.AutoriserCaractEspace = True
        Me.txtAdresseBanque1.AutoriserCaractNonAlphaNum = True
        Me.txtAdresseBanque1.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtAdresseBanque1.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtAdresseBanque1.CharacterCasing = "Upper"
        Me.txtAdresseBanque1.EditValue = ""
        Me.txtAdresseBanque1.Location = New System.Drawing.Point(85, 52)
        Me.txtAdresseBanque1.MaxLength = 35
        Me.txtAdresseBanque1.Name = "txtAdresseBanque1"
        Me.txtAdresseBanque1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtAdresseBanque1.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAdresseBanque1.Properties.MaxLength = 35
        Me.txtAdresseBanque1.ReadOnlyTexte = False
        Me.txtAdresseBanque1.Size = New System.Drawing.Size(456, 20)
        Me.txtAdresseBanque1.TabIndex = 2
        Me.txtAdresseBanque1.TextAlign = ""
        '
        'txtAdresseBanque2
        '
        Me.txtAdresseBanque2.AutoriserCaractEspace = True
        Me.txtAdresseBanque2.AutoriserCaractNonAlphaNum = True
        Me.txtAdresseBanque2.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtAdresseBanque2.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtAdresseBanque2.CharacterCasing = "Upper"
        Me.txtAdresseBanque2.EditValue = ""
        Me.txtAdresseBanque2.Location = New System.Drawing.Point(85, 78)
        Me.txtAdresseBanque2.MaxLength = 35
        Me.txtAdresseBanque2.Name = "txtAdresseBanque2"
        Me.txtAdresseBanque2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtAdresseBanque2.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAdresseBanque2.Properties.MaxLength = 35
        Me.txtAdresseBanque2.ReadOnlyTexte = False
        Me.txtAdresseBanque2.Size = New System.Drawing.Size(456, 20)
        Me.txtAdresseBanque2.TabIndex = 3
        Me.txtAdresseBanque2.TextAlign = ""
        '
        'txtAdresseBanque3
        '
        Me.txtAdresseBanque3.AutoriserCaractEspace = True
        Me.txtAdresseBanque3.AutoriserCaractNonAlphaNum = True
        Me.txtAdresseBanque3.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtAdresseBanque3.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtAdresseBanque3.CharacterCasing = "Upper"
        Me.txtAdresseBanque3.EditValue = ""
        Me.txtAdresseBanque3.Location = New System.Drawing.Point(85, 104)
        Me.txtAdresseBanque3.MaxLength = 35
        Me.txtAdresseBanque3.Name = "txtAdresseBanque3"
        Me.txtAdresseBanque3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtAdresseBanque3.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAdresseBanque3.Properties.MaxLength = 35
        Me.txtAdresseBanque3.ReadOnlyTexte = False
        Me.txtAdresseBanque3.Size = New System.Drawing.Size(456, 20)
        Me.txtAdresseBanque3.TabIndex = 4
        Me.txtAdresseBanque3.TextAlign = ""
        '
        'btnMontrerBanque
        '
        Me.btnMontrerBanque.CausesValidation = False
        Me.btnMontrerBanque.Location = New System.Drawing.Point(547, 0)
        Me.btnMontrerBanque.Name = "btnMontrerBanque"
        Me.btnMontrerBanque.Size = New System.Drawing.Size(75, 25)
        Me.btnMontrerBanque.TabIndex = 999
        Me.btnMontrerBanque.TabStop = False
        Me.btnMontrerBanque.Text = ">> Détail"
        '
        'pnlIbanBban
        '
        Me.pnlIbanBban.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlIbanBban.Controls.Add(Me.pnlIban)
        Me.pnlIbanBban.Controls.Add(Me.pnlBbanConnu)
        Me.pnlIbanBban.Controls.Add(Me.pnlBbanInconnu)
        Me.pnlIbanBban.Controls.Add(Me.radIBAN)
        Me.pnlIbanBban.Controls.Add(Me.radBBAN)
        Me.pnlIbanBban.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlIbanBban.Location = New System.Drawing.Point(0, 238)
        Me.pnlIbanBban.Name = "pnlIbanBban"
        Me.pnlIbanBban.Size = New System.Drawing.Size(638, 33)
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
        Me.pnlIban.Location = New System.Drawing.Point(101, 0)
        Me.pnlIban.Name = "pnlIban"
        Me.pnlIban.Size = New System.Drawing.Size(443, 26)
        Me.pnlIban.TabIndex = 4
        '
        'txtIban10
        '
        Me.txtIban10.AutoriserCaractAlphaMaj = True
        Me.txtIban10.AutoriserCaractEspace = False
        Me.txtIban10.AutoriserCaractNonAlphaNum = False
        Me.txtIban10.AutoriserCaractNum = True
        Me.txtIban10.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtIban10.CharacterCasing = Nothing
        Me.txtIban10.Location = New System.Drawing.Point(406, 2)
        Me.txtIban10.Name = "txtIban10"
        Me.txtIban10.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban10.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban10.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIban10.Properties.MaxLength = 2
        Me.txtIban10.Size = New System.Drawing.Size(28, 20)
        Me.txtIban10.TabIndex = 9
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
        Me.txtIban9.Location = New System.Drawing.Point(356, 2)
        Me.txtIban9.Name = "txtIban9"
        Me.txtIban9.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban9.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban9.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIban9.Properties.MaxLength = 4
        Me.txtIban9.Size = New System.Drawing.Size(50, 20)
        Me.txtIban9.TabIndex = 8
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
        Me.txtIban8.Location = New System.Drawing.Point(306, 2)
        Me.txtIban8.Name = "txtIban8"
        Me.txtIban8.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban8.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban8.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIban8.Properties.MaxLength = 4
        Me.txtIban8.Size = New System.Drawing.Size(50, 20)
        Me.txtIban8.TabIndex = 7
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
        Me.txtIban7.Location = New System.Drawing.Point(256, 2)
        Me.txtIban7.Name = "txtIban7"
        Me.txtIban7.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban7.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban7.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIban7.Properties.MaxLength = 4
        Me.txtIban7.Size = New System.Drawing.Size(50, 20)
        Me.txtIban7.TabIndex = 6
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
        Me.txtIban6.Location = New System.Drawing.Point(206, 2)
        Me.txtIban6.Name = "txtIban6"
        Me.txtIban6.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban6.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban6.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIban6.Properties.MaxLength = 4
        Me.txtIban6.Size = New System.Drawing.Size(50, 20)
        Me.txtIban6.TabIndex = 5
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
        Me.txtIban5.Location = New System.Drawing.Point(156, 2)
        Me.txtIban5.Name = "txtIban5"
        Me.txtIban5.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban5.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban5.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIban5.Properties.MaxLength = 4
        Me.txtIban5.Size = New System.Drawing.Size(50, 20)
        Me.txtIban5.TabIndex = 4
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
        Me.txtIban4.Location = New System.Drawing.Point(106, 2)
        Me.txtIban4.Name = "txtIban4"
        Me.txtIban4.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban4.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban4.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIban4.Properties.MaxLength = 4
        Me.txtIban4.Size = New System.Drawing.Size(50, 20)
        Me.txtIban4.TabIndex = 3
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
        Me.txtIban3.Location = New System.Drawing.Point(56, 2)
        Me.txtIban3.Name = "txtIban3"
        Me.txtIban3.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban3.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban3.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIban3.Properties.MaxLength = 4
        Me.txtIban3.Size = New System.Drawing.Size(50, 20)
        Me.txtIban3.TabIndex = 2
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
        Me.txtIban2.Location = New System.Drawing.Point(28, 2)
        Me.txtIban2.Name = "txtIban2"
        Me.txtIban2.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban2.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIban2.Properties.MaxLength = 2
        Me.txtIban2.Size = New System.Drawing.Size(28, 20)
        Me.txtIban2.TabIndex = 1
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
        Me.txtIban1.Location = New System.Drawing.Point(0, 2)
        Me.txtIban1.Name = "txtIban1"
        Me.txtIban1.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban1.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIban1.Properties.MaxLength = 2
        Me.txtIban1.Properties.ReadOnly = True
        Me.txtIban1.Size = New System.Drawing.Size(28, 20)
        Me.txtIban1.TabIndex = 0
        Me.txtIban1.TabStop = False
        Me.txtIban1.TextAlign = "Center"
        '
        'pnlBbanConnu
        '
        Me.pnlBbanConnu.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlBbanConnu.Controls.Add(Me.txtBban4)
        Me.pnlBbanConnu.Controls.Add(Me.txtBban3)
        Me.pnlBbanConnu.Controls.Add(Me.txtBban2)
        Me.pnlBbanConnu.Controls.Add(Me.txtBban1)
        Me.pnlBbanConnu.Location = New System.Drawing.Point(101, 0)
        Me.pnlBbanConnu.Name = "pnlBbanConnu"
        Me.pnlBbanConnu.Size = New System.Drawing.Size(443, 26)
        Me.pnlBbanConnu.TabIndex = 3
        '
        'txtBban4
        '
        Me.txtBban4.AutoriserCaractAlphaMaj = True
        Me.txtBban4.AutoriserCaractEspace = False
        Me.txtBban4.AutoriserCaractNonAlphaNum = False
        Me.txtBban4.AutoriserCaractNum = True
        Me.txtBban4.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtBban4.CharacterCasing = Nothing
        Me.txtBban4.Location = New System.Drawing.Point(412, 2)
        Me.txtBban4.Name = "txtBban4"
        Me.txtBban4.Properties.Appearance.Options.UseTextOptions = True
        Me.txtBban4.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtBban4.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtBban4.Properties.MaxLength = 2
        Me.txtBban4.Size = New System.Drawing.Size(28, 20)
        Me.txtBban4.TabIndex = 3
        Me.txtBban4.TextAlign = "Center"
        '
        'txtBban3
        '
        Me.txtBban3.AutoriserCaractAlphaMaj = True
        Me.txtBban3.AutoriserCaractEspace = False
        Me.txtBban3.AutoriserCaractNonAlphaNum = False
        Me.txtBban3.AutoriserCaractNum = True
        Me.txtBban3.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtBban3.CharacterCasing = Nothing
        Me.txtBban3.Location = New System.Drawing.Point(150, 2)
        Me.txtBban3.Name = "txtBban3"
        Me.txtBban3.Properties.Appearance.Options.UseTextOptions = True
        Me.txtBban3.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtBban3.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtBban3.Properties.MaxLength = 24
        Me.txtBban3.Size = New System.Drawing.Size(262, 20)
        Me.txtBban3.TabIndex = 2
        Me.txtBban3.TextAlign = "Center"
        '
        'txtBban2
        '
        Me.txtBban2.AutoriserCaractAlphaMaj = True
        Me.txtBban2.AutoriserCaractEspace = False
        Me.txtBban2.AutoriserCaractNonAlphaNum = False
        Me.txtBban2.AutoriserCaractNum = True
        Me.txtBban2.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtBban2.CharacterCasing = Nothing
        Me.txtBban2.Location = New System.Drawing.Point(100, 2)
        Me.txtBban2.Name = "txtBban2"
        Me.txtBban2.Properties.Appearance.Options.UseTextOptions = True
        Me.txtBban2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtBban2.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtBban2.Properties.MaxLength = 8
        Me.txtBban2.Size = New System.Drawing.Size(50, 20)
        Me.txtBban2.TabIndex = 1
        Me.txtBban2.TextAlign = "Center"
        '
        'txtBban1
        '
        Me.txtBban1.AutoriserCaractAlphaMaj = True
        Me.txtBban1.AutoriserCaractEspace = False
        Me.txtBban1.AutoriserCaractNonAlphaNum = False
        Me.txtBban1.AutoriserCaractNum = True
        Me.txtBban1.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtBban1.CharacterCasing = Nothing
        Me.txtBban1.Location = New System.Drawing.Point(0, 2)
        Me.txtBban1.Name = "txtBban1"
        Me.txtBban1.Properties.Appearance.Options.UseTextOptions = True
        Me.txtBban1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtBban1.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtBban1.Properties.MaxLength = 8
        Me.txtBban1.Size = New System.Drawing.Size(100, 20)
        Me.txtBban1.TabIndex = 0
        Me.txtBban1.TextAlign = "Center"
        '
        'pnlBbanInconnu
        '
        Me.pnlBbanInconnu.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnlBbanInconnu.Appearance.Options.UseBackColor = True
        Me.pnlBbanInconnu.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlBbanInconnu.Controls.Add(Me.txtBban0)
        Me.pnlBbanInconnu.Location = New System.Drawing.Point(101, 0)
        Me.pnlBbanInconnu.Name = "pnlBbanInconnu"
        Me.pnlBbanInconnu.Size = New System.Drawing.Size(443, 26)
        Me.pnlBbanInconnu.TabIndex = 2
        '
        'txtBban0
        '
        Me.txtBban0.AutoriserCaractAlphaMaj = True
        Me.txtBban0.AutoriserCaractEspace = False
        Me.txtBban0.AutoriserCaractNonAlphaNum = False
        Me.txtBban0.AutoriserCaractNum = True
        Me.txtBban0.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtBban0.CharacterCasing = Nothing
        Me.txtBban0.Location = New System.Drawing.Point(0, 2)
        Me.txtBban0.Name = "txtBban0"
        Me.txtBban0.Properties.Appearance.Options.UseTextOptions = True
        Me.txtBban0.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.txtBban0.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtBban0.Properties.MaxLength = 30
        Me.txtBban0.Size = New System.Drawing.Size(441, 20)
        Me.txtBban0.TabIndex = 0
        Me.txtBban0.TextAlign = "Left"
        '
        'radIBAN
        '
        Me.radIBAN.EditValue = True
        Me.radIBAN.Location = New System.Drawing.Point(51, 2)
        Me.radIBAN.Name = "radIBAN"
        Me.radIBAN.Properties.Caption = "IBAN"
        Me.radIBAN.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.radIBAN.Properties.RadioGroupIndex = 1
        Me.radIBAN.Size = New System.Drawing.Size(56, 19)
        Me.radIBAN.TabIndex = 1
        '
        'radBBAN
        '
        Me.radBBAN.Location = New System.Drawing.Point(0, 2)
        Me.radBBAN.Name = "radBBAN"
        Me.radBBAN.Properties.Caption = "BBAN"
        Me.radBBAN.Properties.CheckStyle = CType(-1, DevExpress.XtraEditors.Controls.CheckStyles)
        Me.radBBAN.Properties.RadioGroupIndex = 1
        Me.radBBAN.Size = New System.Drawing.Size(56, 19)
        Me.radBBAN.TabIndex = 0
        Me.radBBAN.TabStop = False
        '
        'gbxBenef
        '
        Me.gbxBenef.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.gbxBenef.Appearance.Options.UseBackColor = True
        Me.gbxBenef.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxBenef.Controls.Add(Me.LabelControl3)
        Me.gbxBenef.Controls.Add(Me.pnlBenef)
        Me.gbxBenef.Controls.Add(Me.btnMasquerBenef)
        Me.gbxBenef.Controls.Add(Me.btnMontrerBenef)
        Me.gbxBenef.Controls.Add(Me.cbosCodeBenef)
        Me.gbxBenef.Controls.Add(Me.btnNouveauBenef)
        Me.gbxBenef.Controls.Add(Me.lblCode)
        Me.gbxBenef.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbxBenef.Location = New System.Drawing.Point(0, 0)
        Me.gbxBenef.Name = "gbxBenef"
        Me.gbxBenef.Size = New System.Drawing.Size(638, 259)
        Me.gbxBenef.TabIndex = 0
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl3.Appearance.Options.UseBackColor = True
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Appearance.Options.UseTextOptions = True
        Me.LabelControl3.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl3.LineVisible = True
        Me.LabelControl3.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(638, 21)
        Me.LabelControl3.TabIndex = 999
        Me.LabelControl3.Text = "Bénéficiaire"
        '
        'pnlBenef
        '
        Me.pnlBenef.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlBenef.Controls.Add(Me.lblAdresse1)
        Me.pnlBenef.Controls.Add(Me.lblAdresse2)
        Me.pnlBenef.Controls.Add(Me.lblCodePostal)
        Me.pnlBenef.Controls.Add(Me.txtAdresse1)
        Me.pnlBenef.Controls.Add(Me.txtAdresse2)
        Me.pnlBenef.Controls.Add(Me.txtAdresse3)
        Me.pnlBenef.Controls.Add(Me.txtMail)
        Me.pnlBenef.Controls.Add(Me.lblMail)
        Me.pnlBenef.Controls.Add(Me.txtRaisonSociale)
        Me.pnlBenef.Controls.Add(Me.lblRaisonSociale)
        Me.pnlBenef.Controls.Add(Me.txtnumTelephone)
        Me.pnlBenef.Controls.Add(Me.lblTelephone)
        Me.pnlBenef.Controls.Add(Me.cboCodePays)
        Me.pnlBenef.Controls.Add(Me.lblCodePays)
        Me.pnlBenef.Controls.Add(Me.txtIdentification)
        Me.pnlBenef.Controls.Add(Me.lblIdentification)
        Me.pnlBenef.Location = New System.Drawing.Point(-7, 52)
        Me.pnlBenef.Name = "pnlBenef"
        Me.pnlBenef.Size = New System.Drawing.Size(645, 203)
        Me.pnlBenef.TabIndex = 1
        '
        'lblAdresse1
        '
        Me.lblAdresse1.Location = New System.Drawing.Point(7, 29)
        Me.lblAdresse1.Name = "lblAdresse1"
        Me.lblAdresse1.Size = New System.Drawing.Size(47, 13)
        Me.lblAdresse1.TabIndex = 999
        Me.lblAdresse1.Text = "N° et Rue"
        '
        'lblAdresse2
        '
        Me.lblAdresse2.Location = New System.Drawing.Point(7, 55)
        Me.lblAdresse2.Name = "lblAdresse2"
        Me.lblAdresse2.Size = New System.Drawing.Size(41, 13)
        Me.lblAdresse2.TabIndex = 999
        Me.lblAdresse2.Text = "CP - Ville"
        '
        'lblCodePostal
        '
        Me.lblCodePostal.Location = New System.Drawing.Point(7, 81)
        Me.lblCodePostal.Name = "lblCodePostal"
        Me.lblCodePostal.Size = New System.Drawing.Size(59, 13)
        Me.lblCodePostal.TabIndex = 999
        Me.lblCodePostal.Text = "Complément"
        '
        'txtAdresse1
        '
        Me.txtAdresse1.AutoriserCaractEspace = True
        Me.txtAdresse1.AutoriserCaractNonAlphaNum = True
        Me.txtAdresse1.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtAdresse1.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtAdresse1.CharacterCasing = "Upper"
        Me.txtAdresse1.EditValue = ""
        Me.txtAdresse1.Location = New System.Drawing.Point(106, 26)
        Me.txtAdresse1.MaxLength = 35
        Me.txtAdresse1.Name = "txtAdresse1"
        Me.txtAdresse1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtAdresse1.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAdresse1.Properties.MaxLength = 35
        Me.txtAdresse1.ReadOnlyTexte = False
        Me.txtAdresse1.Size = New System.Drawing.Size(452, 20)
        Me.txtAdresse1.TabIndex = 1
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
        Me.txtAdresse2.Location = New System.Drawing.Point(106, 52)
        Me.txtAdresse2.MaxLength = 35
        Me.txtAdresse2.Name = "txtAdresse2"
        Me.txtAdresse2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtAdresse2.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAdresse2.Properties.MaxLength = 35
        Me.txtAdresse2.ReadOnlyTexte = False
        Me.txtAdresse2.Size = New System.Drawing.Size(452, 20)
        Me.txtAdresse2.TabIndex = 2
        Me.txtAdresse2.TextAlign = ""
        '
        'txtAdresse3
        '
        Me.txtAdresse3.AllowDrop = True
        Me.txtAdresse3.AutoriserCaractEspace = True
        Me.txtAdresse3.AutoriserCaractNonAlphaNum = True
        Me.txtAdresse3.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtAdresse3.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtAdresse3.CharacterCasing = "Upper"
        Me.txtAdresse3.EditValue = ""
        Me.txtAdresse3.Location = New System.Drawing.Point(106, 78)
        Me.txtAdresse3.MaxLength = 35
        Me.txtAdresse3.Name = "txtAdresse3"
        Me.txtAdresse3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtAdresse3.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAdresse3.Properties.MaxLength = 35
        Me.txtAdresse3.ReadOnlyTexte = False
        Me.txtAdresse3.Size = New System.Drawing.Size(452, 20)
        Me.txtAdresse3.TabIndex = 3
        Me.txtAdresse3.TextAlign = ""
        '
        'txtMail
        '
        Me.txtMail.AutoriserCaractEspace = True
        Me.txtMail.AutoriserCaractNonAlphaNum = False
        Me.txtMail.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtMail.AutoriserCaractSpeciaux = New String() {"a", "b", "c", "d", "e", "f", "g", "h", "i", "j", "k", "l", "m", "n", "o", "p", "" & _
                    "q", "r", "s", "t", "u", "v", "w", "x", "y", "z", "-", "_", ".", "@"}
        Me.txtMail.CharacterCasing = "Normal"
        Me.txtMail.EditValue = ""
        Me.txtMail.Location = New System.Drawing.Point(106, 104)
        Me.txtMail.MaxLength = 255
        Me.txtMail.Name = "txtMail"
        Me.txtMail.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtMail.Properties.MaxLength = 255
        Me.txtMail.ReadOnlyTexte = False
        Me.txtMail.Size = New System.Drawing.Size(452, 20)
        Me.txtMail.TabIndex = 4
        Me.txtMail.TextAlign = ""
        '
        'lblMail
        '
        Me.lblMail.Location = New System.Drawing.Point(7, 107)
        Me.lblMail.Name = "lblMail"
        Me.lblMail.Size = New System.Drawing.Size(28, 13)
        Me.lblMail.TabIndex = 999
        Me.lblMail.Text = "E-mail"
        '
        'txtRaisonSociale
        '
        Me.txtRaisonSociale.AutoriserCaractEspace = True
        Me.txtRaisonSociale.AutoriserCaractNonAlphaNum = True
        Me.txtRaisonSociale.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtRaisonSociale.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtRaisonSociale.CharacterCasing = "Upper"
        Me.txtRaisonSociale.EditValue = ""
        Me.txtRaisonSociale.Location = New System.Drawing.Point(106, 0)
        Me.txtRaisonSociale.MaxLength = 35
        Me.txtRaisonSociale.Name = "txtRaisonSociale"
        Me.txtRaisonSociale.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtRaisonSociale.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtRaisonSociale.Properties.MaxLength = 35
        Me.txtRaisonSociale.ReadOnlyTexte = False
        Me.txtRaisonSociale.Size = New System.Drawing.Size(452, 20)
        Me.txtRaisonSociale.TabIndex = 0
        Me.txtRaisonSociale.TextAlign = ""
        '
        'lblRaisonSociale
        '
        Me.lblRaisonSociale.Location = New System.Drawing.Point(7, 3)
        Me.lblRaisonSociale.Name = "lblRaisonSociale"
        Me.lblRaisonSociale.Size = New System.Drawing.Size(77, 13)
        Me.lblRaisonSociale.TabIndex = 999
        Me.lblRaisonSociale.Text = "Raison Sociale *"
        '
        'txtnumTelephone
        '
        Me.txtnumTelephone.AutoriserCaractEspace = False
        Me.txtnumTelephone.AutoriserDecimales = False
        Me.txtnumTelephone.CharacterCasing = "Upper"
        Me.txtnumTelephone.EditValue = ""
        Me.txtnumTelephone.Location = New System.Drawing.Point(106, 156)
        Me.txtnumTelephone.LongPartieEntiere = 0
        Me.txtnumTelephone.MaxLength = 38
        Me.txtnumTelephone.Name = "txtnumTelephone"
        Me.txtnumTelephone.NbDecimales = 0
        Me.txtnumTelephone.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtnumTelephone.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtnumTelephone.Properties.MaxLength = 38
        Me.txtnumTelephone.ReadOnlyTexte = False
        Me.txtnumTelephone.Size = New System.Drawing.Size(452, 20)
        Me.txtnumTelephone.TabIndex = 6
        Me.txtnumTelephone.TextAlign = ""
        '
        'lblTelephone
        '
        Me.lblTelephone.Location = New System.Drawing.Point(7, 159)
        Me.lblTelephone.Name = "lblTelephone"
        Me.lblTelephone.Size = New System.Drawing.Size(50, 13)
        Me.lblTelephone.TabIndex = 999
        Me.lblTelephone.Text = "Téléphone"
        '
        'cboCodePays
        '
        Me.cboCodePays.AutoriserCaractAlpha = True
        Me.cboCodePays.AutoriserCaractEspace = True
        Me.cboCodePays.AutoriserCaractNonAlphaNum = True
        Me.cboCodePays.AutoriserAutoCompletion = True
        Me.cboCodePays.AutoriserCaractNonAlphaNumSEPA = False
        Me.cboCodePays.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.cboCodePays.CausesValidation = False
        Me.cboCodePays.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cboCodePays.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCodePays.DropDownWidth = 208
        Me.cboCodePays.Location = New System.Drawing.Point(106, 130)
        Me.cboCodePays.MaxDropDownItems = 6
        Me.cboCodePays.MaxLength = 24
        Me.cboCodePays.Name = "cboCodePays"
        Me.cboCodePays.Size = New System.Drawing.Size(452, 22)
        Me.cboCodePays.TabIndex = 5
        '
        'lblCodePays
        '
        Me.lblCodePays.Location = New System.Drawing.Point(7, 133)
        Me.lblCodePays.Name = "lblCodePays"
        Me.lblCodePays.Size = New System.Drawing.Size(60, 13)
        Me.lblCodePays.TabIndex = 999
        Me.lblCodePays.Text = "Code pays *"
        '
        'txtIdentification
        '
        Me.txtIdentification.AllowDrop = True
        Me.txtIdentification.AutoriserCaractEspace = True
        Me.txtIdentification.AutoriserCaractNonAlphaNum = True
        Me.txtIdentification.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtIdentification.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtIdentification.CharacterCasing = "Upper"
        Me.txtIdentification.EditValue = ""
        Me.txtIdentification.Location = New System.Drawing.Point(106, 182)
        Me.txtIdentification.MaxLength = 9
        Me.txtIdentification.Name = "txtIdentification"
        Me.txtIdentification.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtIdentification.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIdentification.Properties.MaxLength = 9
        Me.txtIdentification.ReadOnlyTexte = False
        Me.txtIdentification.Size = New System.Drawing.Size(452, 20)
        Me.txtIdentification.TabIndex = 7
        Me.txtIdentification.TextAlign = ""
        '
        'lblIdentification
        '
        Me.lblIdentification.Appearance.Options.UseTextOptions = True
        Me.lblIdentification.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblIdentification.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblIdentification.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblIdentification.Location = New System.Drawing.Point(7, 178)
        Me.lblIdentification.Name = "lblIdentification"
        Me.lblIdentification.Size = New System.Drawing.Size(63, 28)
        Me.lblIdentification.TabIndex = 999
        Me.lblIdentification.Text = "Identification nationale"
        '
        'btnMasquerBenef
        '
        Me.btnMasquerBenef.CausesValidation = False
        Me.btnMasquerBenef.Location = New System.Drawing.Point(557, 23)
        Me.btnMasquerBenef.Name = "btnMasquerBenef"
        Me.btnMasquerBenef.Size = New System.Drawing.Size(75, 25)
        Me.btnMasquerBenef.TabIndex = 999
        Me.btnMasquerBenef.TabStop = False
        Me.btnMasquerBenef.Text = "<< Masquer"
        Me.btnMasquerBenef.Visible = False
        '
        'btnMontrerBenef
        '
        Me.btnMontrerBenef.CausesValidation = False
        Me.btnMontrerBenef.Location = New System.Drawing.Point(557, 23)
        Me.btnMontrerBenef.Name = "btnMontrerBenef"
        Me.btnMontrerBenef.Size = New System.Drawing.Size(75, 25)
        Me.btnMontrerBenef.TabIndex = 999
        Me.btnMontrerBenef.TabStop = False
        Me.btnMontrerBenef.Text = ">> Détail"
        Me.btnMontrerBenef.Visible = False
        '
        'cbosCodeBenef
        '
        Me.cbosCodeBenef.AutoriserCaractAlpha = True
        Me.cbosCodeBenef.AutoriserCaractEspace = True
        Me.cbosCodeBenef.AutoriserCaractNonAlphaNum = True
        Me.cbosCodeBenef.AutoriserCaractNonAlphaNumSEPA = False
        Me.cbosCodeBenef.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.cbosCodeBenef.CausesValidation = False
        Me.cbosCodeBenef.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cbosCodeBenef.DropDownWidth = 288
        Me.cbosCodeBenef.Items.AddRange(New Object() {"aaa", "bbb"})
        Me.cbosCodeBenef.Location = New System.Drawing.Point(99, 26)
        Me.cbosCodeBenef.MaxLength = 35
        Me.cbosCodeBenef.Name = "cbosCodeBenef"
        Me.cbosCodeBenef.Size = New System.Drawing.Size(371, 22)
        Me.cbosCodeBenef.StateCommon.ComboBox.Back.Color1 = System.Drawing.SystemColors.Window
        Me.cbosCodeBenef.TabIndex = 0
        '
        'btnNouveauBenef
        '
        Me.btnNouveauBenef.CausesValidation = False
        Me.btnNouveauBenef.Location = New System.Drawing.Point(476, 23)
        Me.btnNouveauBenef.Name = "btnNouveauBenef"
        Me.btnNouveauBenef.Size = New System.Drawing.Size(75, 25)
        Me.btnNouveauBenef.TabIndex = 999
        Me.btnNouveauBenef.TabStop = False
        Me.btnNouveauBenef.Text = "Nouveau"
        '
        'lblCode
        '
        Me.lblCode.Location = New System.Drawing.Point(0, 29)
        Me.lblCode.Name = "lblCode"
        Me.lblCode.Size = New System.Drawing.Size(34, 13)
        Me.lblCode.TabIndex = 999
        Me.lblCode.Text = "Code *"
        '
        'gbxGroupes
        '
        Me.gbxGroupes.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.gbxGroupes.Appearance.Options.UseBackColor = True
        Me.gbxGroupes.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxGroupes.Controls.Add(Me.btnMontrerDetail)
        Me.gbxGroupes.Controls.Add(Me.LabelControl2)
        Me.gbxGroupes.Controls.Add(Me.pnlGroupe)
        Me.gbxGroupes.Controls.Add(Me.pnlAutresGroupes)
        Me.gbxGroupes.Controls.Add(Me.lblAutresGroupes)
        Me.gbxGroupes.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbxGroupes.Location = New System.Drawing.Point(0, 547)
        Me.gbxGroupes.Name = "gbxGroupes"
        Me.gbxGroupes.Size = New System.Drawing.Size(638, 261)
        Me.gbxGroupes.TabIndex = 2
        '
        'btnMontrerDetail
        '
        Me.btnMontrerDetail.CausesValidation = False
        Me.btnMontrerDetail.Location = New System.Drawing.Point(355, 20)
        Me.btnMontrerDetail.Name = "btnMontrerDetail"
        Me.btnMontrerDetail.Size = New System.Drawing.Size(88, 24)
        Me.btnMontrerDetail.TabIndex = 999
        Me.btnMontrerDetail.TabStop = False
        Me.btnMontrerDetail.Text = "Afficher"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl2.Appearance.Options.UseBackColor = True
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Appearance.Options.UseTextOptions = True
        Me.LabelControl2.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl2.LineVisible = True
        Me.LabelControl2.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(638, 21)
        Me.LabelControl2.TabIndex = 999
        Me.LabelControl2.Text = "Groupe"
        '
        'pnlGroupe
        '
        Me.pnlGroupe.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnlGroupe.Appearance.Options.UseBackColor = True
        Me.pnlGroupe.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlGroupe.Controls.Add(Me.pnlGridGroupe)
        Me.pnlGroupe.Controls.Add(Me.gbxMotifRegl)
        Me.pnlGroupe.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlGroupe.Location = New System.Drawing.Point(0, 124)
        Me.pnlGroupe.Name = "pnlGroupe"
        Me.pnlGroupe.Size = New System.Drawing.Size(638, 137)
        Me.pnlGroupe.TabIndex = 1
        '
        'pnlGridGroupe
        '
        Me.pnlGridGroupe.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pnlGridGroupe.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(193, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.pnlGridGroupe.Appearance.Options.UseBackColor = True
        Me.pnlGridGroupe.Appearance.Options.UseBorderColor = True
        Me.pnlGridGroupe.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.pnlGridGroupe.Controls.Add(Me.GridControlGroupe)
        Me.pnlGridGroupe.Location = New System.Drawing.Point(0, 5)
        Me.pnlGridGroupe.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.pnlGridGroupe.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlGridGroupe.Name = "pnlGridGroupe"
        Me.pnlGridGroupe.Size = New System.Drawing.Size(638, 47)
        Me.pnlGridGroupe.TabIndex = 0
        '
        'GridControlGroupe
        '
        Me.GridControlGroupe.DataMember = "DataTableGroupe"
        Me.GridControlGroupe.DataSource = Me.DataSetGroupe
        Me.GridControlGroupe.Location = New System.Drawing.Point(0, 0)
        Me.GridControlGroupe.MainView = Me.GridViewGroupe
        Me.GridControlGroupe.Name = "GridControlGroupe"
        Me.GridControlGroupe.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemLookUpEditCodePaysBDF, Me.RepositoryItemLookUpEditDevise, Me.RepositoryItemTextEditCFONB, Me.RepositoryItemTextEditMontant})
        Me.GridControlGroupe.Size = New System.Drawing.Size(638, 47)
        Me.GridControlGroupe.TabIndex = 0
        Me.GridControlGroupe.TabStop = False
        Me.GridControlGroupe.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewGroupe})
        '
        'DataSetGroupe
        '
        Me.DataSetGroupe.DataSetName = "NewDataSet"
        Me.DataSetGroupe.Tables.AddRange(New System.Data.DataTable() {Me.DataTableGroupe})
        '
        'DataTableGroupe
        '
        Me.DataTableGroupe.Columns.AddRange(New System.Data.DataColumn() {Me.BENEF_REPERE, Me.BENEF_MONTANT, Me.BENEF_DEVISE, Me.BENEF_REF_OPE, Me.BENEF_CODEPAYS_BDF, Me.BENEF_ECO, Me.BENEF_FRAIS, Me.BENEF_MODE_REG, Me.BENEF_MOTIF1, Me.BENEF_MOTIF2, Me.BENEF_MOTIF3, Me.BENEF_MOTIF4, Me.BENEF_PERIODICITE, Me.BENEF_PREMIER_VIR, Me.BENEF_NB_VIR, Me.BENEF_FIN_VIR, Me.BENEF_TOP_DATE, Me.BENEF_NBDECIMALE, Me.BENEF_AUTO})
        Me.DataTableGroupe.TableName = "DataTableGroupe"
        '
        'BENEF_REPERE
        '
        Me.BENEF_REPERE.ColumnName = "BENEF_REPERE"
        '
        'BENEF_MONTANT
        '
        Me.BENEF_MONTANT.ColumnName = "BENEF_MONTANT"
        Me.BENEF_MONTANT.DataType = GetType(Double)
        '
        'BENEF_DEVISE
        '
        Me.BENEF_DEVISE.ColumnName = "BENEF_DEVISE"
        '
        'BENEF_REF_OPE
        '
        Me.BENEF_REF_OPE.ColumnName = "BENEF_REF_OPE"
        '
        'BENEF_CODEPAYS_BDF
        '
        Me.BENEF_CODEPAYS_BDF.ColumnName = "BENEF_CODEPAYS_BDF"
        '
        'BENEF_ECO
        '
        Me.BENEF_ECO.ColumnName = "BENEF_ECO"
        '
        'BENEF_FRAIS
        '
        Me.BENEF_FRAIS.ColumnName = "BENEF_FRAIS"
        '
        'BENEF_MODE_REG
        '
        Me.BENEF_MODE_REG.ColumnName = "BENEF_MODE_REG"
        '
        'BENEF_MOTIF1
        '
        Me.BENEF_MOTIF1.ColumnName = "BENEF_MOTIF1"
        '
        'BENEF_MOTIF2
        '
        Me.BENEF_MOTIF2.ColumnName = "BENEF_MOTIF2"
        '
        'BENEF_MOTIF3
        '
        Me.BENEF_MOTIF3.ColumnName = "BENEF_MOTIF3"
        '
        'BENEF_MOTIF4
        '
        Me.BENEF_MOTIF4.ColumnName = "BENEF_MOTIF4"
        '
        'BENEF_PERIODICITE
        '
        Me.BENEF_PERIODICITE.ColumnName = "BENEF_PERIODICITE"
        '
        'BENEF_PREMIER_VIR
        '
        Me.BENEF_PREMIER_VIR.ColumnName = "BENEF_PREMIER_VIR"
        '
        'BENEF_NB_VIR
        '
        Me.BENEF_NB_VIR.ColumnName = "BENEF_NB_VIR"
        '
        'BENEF_FIN_VIR
        '
        Me.BENEF_FIN_VIR.ColumnName = "BENEF_FIN_VIR"
        '
        'BENEF_TOP_DATE
        '
        Me.BENEF_TOP_DATE.ColumnName = "BENEF_TOP_DATE"
        '
        'BENEF_NBDECIMALE
        '
        Me.BENEF_NBDECIMALE.ColumnName = "BENEF_NBDECIMALE"
        '
        'BENEF_AUTO
        '
        Me.BENEF_AUTO.ColumnName = "BENEF_AUTO"
        '
        'GridViewGroupe
        '
        Me.GridViewGroupe.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colBENEF_REPERE, Me.colBENEF_MONTANT, Me.colBENEF_DEVISE, Me.colBENEF_REF_OPE, Me.colBENEF_CODEPAYS_BDF, Me.colBENEF_ECO, Me.colBENEF_FRAIS, Me.colBENEF_MODE_REG, Me.colBENEF_MOTIF1, Me.colBENEF_MOTIF2, Me.colBENEF_MOTIF3, Me.colBENEF_MOTIF4, Me.colBENEF_PERIODICITE, Me.colBENEF_PREMIER_VIR, Me.colBENEF_NB_VIR, Me.colBENEF_FIN_VIR, Me.colBENEF_TOP_DATE, Me.colBENEF_NBDECIMALE, Me.colBENEF_AUTO})
        Me.GridViewGroupe.GridControl = Me.GridControlGroupe
        Me.GridViewGroupe.Name = "GridViewGroupe"
        Me.GridViewGroupe.OptionsBehavior.EditorShowMode = DevExpress.Utils.EditorShowMode.MouseUp
        Me.GridViewGroupe.OptionsMenu.EnableColumnMenu = False
        Me.GridViewGroupe.OptionsView.ShowGroupPanel = False
        Me.GridViewGroupe.OptionsView.ShowIndicator = False
        '
        'colBENEF_REPERE
        '
        Me.colBENEF_REPERE.Caption = "Groupe"
        Me.colBENEF_REPERE.FieldName = "BENEF_REPERE"
        Me.colBENEF_REPERE.MinWidth = 130
        Me.colBENEF_REPERE.Name = "colBENEF_REPERE"
        Me.colBENEF_REPERE.OptionsColumn.AllowEdit = False
        Me.colBENEF_REPERE.OptionsColumn.AllowSize = False
        Me.colBENEF_REPERE.OptionsColumn.FixedWidth = True
        Me.colBENEF_REPERE.OptionsFilter.AllowFilter = False
        Me.colBENEF_REPERE.Visible = True
        Me.colBENEF_REPERE.VisibleIndex = 0
        Me.colBENEF_REPERE.Width = 130
        '
        'colBENEF_MONTANT
        '
        Me.colBENEF_MONTANT.AppearanceCell.Options.UseTextOptions = True
        Me.colBENEF_MONTANT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colBENEF_MONTANT.AppearanceHeader.Options.UseTextOptions = True
        Me.colBENEF_MONTANT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colBENEF_MONTANT.Caption = "Montant"
        Me.colBENEF_MONTANT.ColumnEdit = Me.RepositoryItemTextEditMontant
        Me.colBENEF_MONTANT.FieldName = "BENEF_MONTANT"
        Me.colBENEF_MONTANT.MinWidth = 110
        Me.colBENEF_MONTANT.Name = "colBENEF_MONTANT"
        Me.colBENEF_MONTANT.OptionsColumn.AllowSize = False
        Me.colBENEF_MONTANT.OptionsColumn.FixedWidth = True
        Me.colBENEF_MONTANT.OptionsFilter.AllowFilter = False
        Me.colBENEF_MONTANT.Visible = True
        Me.colBENEF_MONTANT.VisibleIndex = 1
        Me.colBENEF_MONTANT.Width = 110
        '
        'RepositoryItemTextEditMontant
        '
        Me.RepositoryItemTextEditMontant.AutoHeight = False
        Me.RepositoryItemTextEditMontant.Mask.EditMask = "#,###,###,##0.00"
        Me.RepositoryItemTextEditMontant.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.RepositoryItemTextEditMontant.Mask.UseMaskAsDisplayFormat = True
        Me.RepositoryItemTextEditMontant.Name = "RepositoryItemTextEditMontant"
        '
        'colBENEF_DEVISE
        '
        Me.colBENEF_DEVISE.Caption = "Devise *"
        Me.colBENEF_DEVISE.ColumnEdit = Me.RepositoryItemLookUpEditDevise
        Me.colBENEF_DEVISE.FieldName = "BENEF_DEVISE"
        Me.colBENEF_DEVISE.MinWidth = 70
        Me.colBENEF_DEVISE.Name = "colBENEF_DEVISE"
        Me.colBENEF_DEVISE.OptionsColumn.AllowSize = False
        Me.colBENEF_DEVISE.OptionsColumn.FixedWidth = True
        Me.colBENEF_DEVISE.OptionsFilter.AllowFilter = False
        Me.colBENEF_DEVISE.Visible = True
        Me.colBENEF_DEVISE.VisibleIndex = 2
        '
        'RepositoryItemLookUpEditDevise
        '
        Me.RepositoryItemLookUpEditDevise.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEditDevise.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DEV_ISO_DEVISE", "DEV_ISO_DEVISE", 50, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DEV_INTITULE_DEVISE", "DEV_INTITULE_DEVISE", 50, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.RepositoryItemLookUpEditDevise.DisplayMember = "DEV_ISO_DEVISE"
        Me.RepositoryItemLookUpEditDevise.MaxLength = 10
        Me.RepositoryItemLookUpEditDevise.Name = "RepositoryItemLookUpEditDevise"
        Me.RepositoryItemLookUpEditDevise.NullText = ""
        Me.RepositoryItemLookUpEditDevise.PopupSizeable = False
        Me.RepositoryItemLookUpEditDevise.PopupWidth = 230
        Me.RepositoryItemLookUpEditDevise.ShowFooter = False
        Me.RepositoryItemLookUpEditDevise.ShowHeader = False
        Me.RepositoryItemLookUpEditDevise.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.RepositoryItemLookUpEditDevise.ValueMember = "DEV_ISO_DEVISE"
        '
        'colBENEF_REF_OPE
        '
        Me.colBENEF_REF_OPE.Caption = "Réf. opération *"
        Me.colBENEF_REF_OPE.ColumnEdit = Me.RepositoryItemTextEditCFONB
        Me.colBENEF_REF_OPE.FieldName = "BENEF_REF_OPE"
        Me.colBENEF_REF_OPE.MinWidth = 110
        Me.colBENEF_REF_OPE.Name = "colBENEF_REF_OPE"
        Me.colBENEF_REF_OPE.OptionsColumn.AllowSize = False
        Me.colBENEF_REF_OPE.OptionsColumn.FixedWidth = True
        Me.colBENEF_REF_OPE.OptionsFilter.AllowFilter = False
        Me.colBENEF_REF_OPE.Visible = True
        Me.colBENEF_REF_OPE.VisibleIndex = 3
        Me.colBENEF_REF_OPE.Width = 110
        '
        'RepositoryItemTextEditCFONB
        '
        Me.RepositoryItemTextEditCFONB.AutoHeight = False
        Me.RepositoryItemTextEditCFONB.Mask.EditMask = "[\-0-9A-Z/.*() ]{0,10}"
        Me.RepositoryItemTextEditCFONB.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.RepositoryItemTextEditCFONB.Name = "RepositoryItemTextEditCFONB"
        '
        'colBENEF_CODEPAYS_BDF
        '
        Me.colBENEF_CODEPAYS_BDF.Caption = "Code pays BDF"
        Me.colBENEF_CODEPAYS_BDF.ColumnEdit = Me.RepositoryItemLookUpEditCodePaysBDF
        Me.colBENEF_CODEPAYS_BDF.FieldName = "BENEF_CODEPAYS_BDF"
        Me.colBENEF_CODEPAYS_BDF.MinWidth = 130
        Me.colBENEF_CODEPAYS_BDF.Name = "colBENEF_CODEPAYS_BDF"
        Me.colBENEF_CODEPAYS_BDF.OptionsColumn.AllowSize = False
        Me.colBENEF_CODEPAYS_BDF.OptionsColumn.FixedWidth = True
        Me.colBENEF_CODEPAYS_BDF.OptionsFilter.AllowFilter = False
        Me.colBENEF_CODEPAYS_BDF.Visible = True
        Me.colBENEF_CODEPAYS_BDF.VisibleIndex = 4
        Me.colBENEF_CODEPAYS_BDF.Width = 130
        '
        'RepositoryItemLookUpEditCodePaysBDF
        '
        Me.RepositoryItemLookUpEditCodePaysBDF.AutoHeight = False
        Me.RepositoryItemLookUpEditCodePaysBDF.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEditCodePaysBDF.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DEV_INTITULE_PAYS", 63, "DEV_INTITULE_PAYS"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DEV_ISO_PAYS", "DEV_ISO_PAYS", 63, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default)})
        Me.RepositoryItemLookUpEditCodePaysBDF.DisplayMember = "DEV_INTITULE_PAYS"
        Me.RepositoryItemLookUpEditCodePaysBDF.Name = "RepositoryItemLookUpEditCodePaysBDF"
        Me.RepositoryItemLookUpEditCodePaysBDF.NullText = ""
        Me.RepositoryItemLookUpEditCodePaysBDF.PopupSizeable = False
        Me.RepositoryItemLookUpEditCodePaysBDF.ShowFooter = False
        Me.RepositoryItemLookUpEditCodePaysBDF.ShowHeader = False
        Me.RepositoryItemLookUpEditCodePaysBDF.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.RepositoryItemLookUpEditCodePaysBDF.ValueMember = "DEV_ISO_PAYS"
        '
        'colBENEF_ECO
        '
        Me.colBENEF_ECO.FieldName = "BENEF_ECO"
        Me.colBENEF_ECO.Name = "colBENEF_ECO"
        Me.colBENEF_ECO.OptionsColumn.AllowSize = False
        Me.colBENEF_ECO.OptionsColumn.FixedWidth = True
        Me.colBENEF_ECO.OptionsFilter.AllowFilter = False
        '
        'colBENEF_FRAIS
        '
        Me.colBENEF_FRAIS.FieldName = "BENEF_FRAIS"
        Me.colBENEF_FRAIS.Name = "colBENEF_FRAIS"
        Me.colBENEF_FRAIS.OptionsColumn.AllowSize = False
        Me.colBENEF_FRAIS.OptionsColumn.FixedWidth = True
        Me.colBENEF_FRAIS.OptionsFilter.AllowFilter = False
        '
        'colBENEF_MODE_REG
        '
        Me.colBENEF_MODE_REG.FieldName = "BENEF_MODE_REG"
        Me.colBENEF_MODE_REG.Name = "colBENEF_MODE_REG"
        Me.colBENEF_MODE_REG.OptionsColumn.AllowSize = False
        Me.colBENEF_MODE_REG.OptionsColumn.FixedWidth = True
        Me.colBENEF_MODE_REG.OptionsFilter.AllowFilter = False
        '
        'colBENEF_MOTIF1
        '
        Me.colBENEF_MOTIF1.FieldName = "BENEF_MOTIF1"
        Me.colBENEF_MOTIF1.Name = "colBENEF_MOTIF1"
        Me.colBENEF_MOTIF1.OptionsColumn.AllowSize = False
        Me.colBENEF_MOTIF1.OptionsColumn.FixedWidth = True
        Me.colBENEF_MOTIF1.OptionsFilter.AllowFilter = False
        '
        'colBENEF_MOTIF2
        '
        Me.colBENEF_MOTIF2.FieldName = "BENEF_MOTIF2"
        Me.colBENEF_MOTIF2.Name = "colBENEF_MOTIF2"
        Me.colBENEF_MOTIF2.OptionsColumn.AllowSize = False
        Me.colBENEF_MOTIF2.OptionsColumn.FixedWidth = True
        Me.colBENEF_MOTIF2.OptionsFilter.AllowFilter = False
        '
        'colBENEF_MOTIF3
        '
        Me.colBENEF_MOTIF3.FieldName = "BENEF_MOTIF3"
        Me.colBENEF_MOTIF3.Name = "colBENEF_MOTIF3"
        Me.colBENEF_MOTIF3.OptionsColumn.AllowSize = False
        Me.colBENEF_MOTIF3.OptionsColumn.FixedWidth = True
        Me.colBENEF_MOTIF3.OptionsFilter.AllowFilter = False
        '
        'colBENEF_MOTIF4
        '
        Me.colBENEF_MOTIF4.FieldName = "BENEF_MOTIF4"
        Me.colBENEF_MOTIF4.Name = "colBENEF_MOTIF4"
        Me.colBENEF_MOTIF4.OptionsColumn.AllowSize = False
        Me.colBENEF_MOTIF4.OptionsColumn.FixedWidth = True
        Me.colBENEF_MOTIF4.OptionsFilter.AllowFilter = False
        '
        'colBENEF_PERIODICITE
        '
        Me.colBENEF_PERIODICITE.FieldName = "BENEF_PERIODICITE"
        Me.colBENEF_PERIODICITE.Name = "colBENEF_PERIODICITE"
        Me.colBENEF_PERIODICITE.OptionsColumn.AllowSize = False
        Me.colBENEF_PERIODICITE.OptionsColumn.FixedWidth = True
        Me.colBENEF_PERIODICITE.OptionsFilter.AllowFilter = False
        '
        'colBENEF_PREMIER_VIR
        '
        Me.colBENEF_PREMIER_VIR.FieldName = "BENEF_PREMIER_VIR"
        Me.colBENEF_PREMIER_VIR.Name = "colBENEF_PREMIER_VIR"
        Me.colBENEF_PREMIER_VIR.OptionsColumn.AllowSize = False
        Me.colBENEF_PREMIER_VIR.OptionsColumn.FixedWidth = True
        Me.colBENEF_PREMIER_VIR.OptionsFilter.AllowFilter = False
        '
        'colBENEF_NB_VIR
        '
        Me.colBENEF_NB_VIR.FieldName = "BENEF_NB_VIR"
        Me.colBENEF_NB_VIR.Name = "colBENEF_NB_VIR"
        Me.colBENEF_NB_VIR.OptionsColumn.AllowSize = False
        Me.colBENEF_NB_VIR.OptionsColumn.FixedWidth = True
        Me.colBENEF_NB_VIR.OptionsFilter.AllowFilter = False
        '
        'colBENEF_FIN_VIR
        '
        Me.colBENEF_FIN_VIR.FieldName = "BENEF_FIN_VIR"
        Me.colBENEF_FIN_VIR.Name = "colBENEF_FIN_VIR"
        Me.colBENEF_FIN_VIR.OptionsColumn.AllowSize = False
        Me.colBENEF_FIN_VIR.OptionsColumn.FixedWidth = True
        Me.colBENEF_FIN_VIR.OptionsFilter.AllowFilter = False
        '
        'colBENEF_TOP_DATE
        '
        Me.colBENEF_TOP_DATE.FieldName = "BENEF_TOP_DATE"
        Me.colBENEF_TOP_DATE.Name = "colBENEF_TOP_DATE"
        Me.colBENEF_TOP_DATE.OptionsColumn.AllowSize = False
        Me.colBENEF_TOP_DATE.OptionsColumn.FixedWidth = True
        Me.colBENEF_TOP_DATE.OptionsFilter.AllowFilter = False
        '
        'colBENEF_NBDECIMALE
        '
        Me.colBENEF_NBDECIMALE.FieldName = "BENEF_NBDECIMALE"
        Me.colBENEF_NBDECIMALE.Name = "colBENEF_NBDECIMALE"
        Me.colBENEF_NBDECIMALE.OptionsColumn.AllowSize = False
        Me.colBENEF_NBDECIMALE.OptionsColumn.FixedWidth = True
        Me.colBENEF_NBDECIMALE.OptionsFilter.AllowFilter = False
        '
        'colBENEF_AUTO
        '
        Me.colBENEF_AUTO.FieldName = "BENEF_AUTO"
        Me.colBENEF_AUTO.Name = "colBENEF_AUTO"
        Me.colBENEF_AUTO.OptionsColumn.AllowSize = False
        Me.colBENEF_AUTO.OptionsColumn.FixedWidth = True
        Me.colBENEF_AUTO.OptionsFilter.AllowFilter = False
        '
        'gbxMotifRegl
        '
        Me.gbxMotifRegl.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gbxMotifRegl.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(193, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.gbxMotifRegl.Appearance.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.gbxMotifRegl.Appearance.Options.UseBorderColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.gbxMotifRegl.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.gbxMotifRegl.Controls.Add(Me.Label1)
        Me.gbxMotifRegl.Controls.Add(Me.txtMotif4)
        Me.gbxMotifRegl.Controls.Add(Me.txtMotif3)
        Me.gbxMotifRegl.Controls.Add(Me.txtMotif2)
        Me.gbxMotifRegl.Controls.Add(Me.txtMotif1)
        Me.gbxMotifRegl.Controls.Add(Me.Label2)
        Me.gbxMotifRegl.Controls.Add(Me.Label3)
        Me.gbxMotifRegl.Controls.Add(Me.Label4)
        Me.gbxMotifRegl.Location = New System.Drawing.Point(0, 58)
        Me.gbxMotifRegl.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.gbxMotifRegl.LookAndFeel.UseDefaultLookAndFeel = False
        Me.gbxMotifRegl.Name = "gbxMotifRegl"
        Me.gbxMotifRegl.Size = New System.Drawing.Size(638, 73)
        Me.gbxMotifRegl.TabIndex = 1
        Me.gbxMotifRegl.Text = "Motif du réglement *"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(10, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(6, 13)
        Me.Label1.TabIndex = 999
        Me.Label1.Text = "1"
        '
        'txtMotif4
        '
        Me.txtMotif4.AllowDrop = True
        Me.txtMotif4.AutoriserCaractEspace = True
        Me.txtMotif4.AutoriserCaractNonAlphaNum = True
        Me.txtMotif4.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtMotif4.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtMotif4.CharacterCasing = "Upper"
        Me.txtMotif4.EditValue = ""
        Me.txtMotif4.Location = New System.Drawing.Point(361, 45)
        Me.txtMotif4.MaxLength = 35
        Me.txtMotif4.Name = "txtMotif4"
        Me.txtMotif4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtMotif4.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtMotif4.Properties.MaxLength = 35
        Me.txtMotif4.ReadOnlyTexte = False
        Me.txtMotif4.Size = New System.Drawing.Size(262, 20)
        Me.txtMotif4.TabIndex = 3
        Me.txtMotif4.TextAlign = ""
        '
        'txtMotif3
        '
        Me.txtMotif3.AllowDrop = True
        Me.txtMotif3.AutoriserCaractEspace = True
        Me.txtMotif3.AutoriserCaractNonAlphaNum = True
        Me.txtMotif3.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtMotif3.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtMotif3.CharacterCasing = "Upper"
        Me.txtMotif3.EditValue = ""
        Me.txtMotif3.Location = New System.Drawing.Point(24, 45)
        Me.txtMotif3.MaxLength = 35
        Me.txtMotif3.Name = "txtMotif3"
        Me.txtMotif3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtMotif3.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtMotif3.Properties.MaxLength = 35
        Me.txtMotif3.ReadOnlyTexte = False
        Me.txtMotif3.Size = New System.Drawing.Size(295, 20)
        Me.txtMotif3.TabIndex = 2
        Me.txtMotif3.TextAlign = ""
        '
        'txtMotif2
        '
        Me.txtMotif2.AllowDrop = True
        Me.txtMotif2.AutoriserCaractEspace = True
        Me.txtMotif2.AutoriserCaractNonAlphaNum = True
        Me.txtMotif2.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtMotif2.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtMotif2.CharacterCasing = "Upper"
        Me.txtMotif2.EditValue = ""
        Me.txtMotif2.Location = New System.Drawing.Point(361, 19)
        Me.txtMotif2.MaxLength = 35
        Me.txtMotif2.Name = "txtMotif2"
        Me.txtMotif2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtMotif2.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtMotif2.Properties.MaxLength = 35
        Me.txtMotif2.ReadOnlyTexte = False
        Me.txtMotif2.Size = New System.Drawing.Size(262, 20)
        Me.txtMotif2.TabIndex = 1
        Me.txtMotif2.TextAlign = ""
        '
        'txtMotif1
        '
        Me.txtMotif1.AllowDrop = True
        Me.txtMotif1.AutoriserCaractEspace = True
        Me.txtMotif1.AutoriserCaractNonAlphaNum = True
        Me.txtMotif1.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtMotif1.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtMotif1.CharacterCasing = "Upper"
        Me.txtMotif1.EditValue = ""
        Me.txtMotif1.Location = New System.Drawing.Point(24, 19)
        Me.txtMotif1.MaxLength = 35
        Me.txtMotif1.Name = "txtMotif1"
        Me.txtMotif1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtMotif1.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtMotif1.Properties.MaxLength = 35
        Me.txtMotif1.ReadOnlyTexte = False
        Me.txtMotif1.Size = New System.Drawing.Size(295, 20)
        Me.txtMotif1.TabIndex = 0
        Me.txtMotif1.TextAlign = ""
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(10, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(6, 13)
        Me.Label2.TabIndex = 999
        Me.Label2.Text = "3"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(349, 22)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(6, 13)
        Me.Label3.TabIndex = 999
        Me.Label3.Text = "2"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(349, 48)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(6, 13)
        Me.Label4.TabIndex = 999
        Me.Label4.Text = "4"
        '
        'pnlAutresGroupes
        '
        Me.pnlAutresGroupes.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pnlAutresGroupes.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(193, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.pnlAutresGroupes.Appearance.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.pnlAutresGroupes.Appearance.Options.UseBorderColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.pnlAutresGroupes.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.pnlAutresGroupes.Controls.Add(Me.GridControlAutreGroupe)
        Me.pnlAutresGroupes.Location = New System.Drawing.Point(0, 45)
        Me.pnlAutresGroupes.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.pnlAutresGroupes.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlAutresGroupes.Name = "pnlAutresGroupes"
        Me.pnlAutresGroupes.Size = New System.Drawing.Size(443, 67)
        Me.pnlAutresGroupes.TabIndex = 0
        '
        'GridControlAutreGroupe
        '
        Me.GridControlAutreGroupe.DataMember = "DataTableAutreGroupe"
        Me.GridControlAutreGroupe.DataSource = Me.DataSetAutreGroupe
        Me.GridControlAutreGroupe.Location = New System.Drawing.Point(0, 0)
        Me.GridControlAutreGroupe.MainView = Me.GridViewAutreGroupe
        Me.GridControlAutreGroupe.Name = "GridControlAutreGroupe"
        Me.GridControlAutreGroupe.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEditCFONB, Me.RepositoryItemTextEditMontant})
        Me.GridControlAutreGroupe.Size = New System.Drawing.Size(443, 67)
        Me.GridControlAutreGroupe.TabIndex = 999
        Me.GridControlAutreGroupe.TabStop = False
        Me.GridControlAutreGroupe.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewAutreGroupe})
        '
        'DataSetAutreGroupe
        '
        Me.DataSetAutreGroupe.DataSetName = "NewDataSet"
        Me.DataSetAutreGroupe.Tables.AddRange(New System.Data.DataTable() {Me.DataTableAutreGroupe})
        '
        'DataTableAutreGroupe
        '
        Me.DataTableAutreGroupe.Columns.AddRange(New System.Data.DataColumn() {Me.AutreBENEF_REPERE, Me.AutreBENEF_MONTANT, Me.AutreBENEF_DEVISE, Me.AutreBENEF_NBDECIMALE, Me.AutreBENEF_AUTO})
        Me.DataTableAutreGroupe.TableName = "DataTableAutreGroupe"
        '
        'AutreBENEF_REPERE
        '
        Me.AutreBENEF_REPERE.ColumnName = "AutreBENEF_REPERE"
        '
        'AutreBENEF_MONTANT
        '
        Me.AutreBENEF_MONTANT.ColumnName = "AutreBENEF_MONTANT"
        Me.AutreBENEF_MONTANT.DataType = GetType(Double)
        '
        'AutreBENEF_DEVISE
        '
        Me.AutreBENEF_DEVISE.ColumnName = "AutreBENEF_DEVISE"
        '
        'AutreBENEF_NBDECIMALE
        '
        Me.AutreBENEF_NBDECIMALE.ColumnName = "AutreBENEF_NBDECIMALE"
        '
        'AutreBENEF_AUTO
        '
        Me.AutreBENEF_AUTO.ColumnName = "AutreBENEF_AUTO"
        '
        'GridViewAutreGroupe
        '
        Me.GridViewAutreGroupe.Appearance.HorzLine.BackColor = System.Drawing.Color.White
        Me.GridViewAutreGroupe.Appearance.HorzLine.Options.UseBackColor = True
        Me.GridViewAutreGroupe.Appearance.Row.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridViewAutreGroupe.Appearance.Row.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.GridViewAutreGroupe.Appearance.VertLine.BackColor = System.Drawing.Color.White
        Me.GridViewAutreGroupe.Appearance.VertLine.Options.UseBackColor = True
        Me.GridViewAutreGroupe.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colAutreBENEF_REPERE, Me.colAutreBENEF_MONTANT, Me.colAutreBENEF_DEVISE, Me.colAutreBENEF_NBDECIMALE, Me.colAutreBENEF_AUTO})
        Me.GridViewAutreGroupe.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.None
        Me.GridViewAutreGroupe.GridControl = Me.GridControlAutreGroupe
        Me.GridViewAutreGroupe.Name = "GridViewAutreGroupe"
        Me.GridViewAutreGroupe.OptionsMenu.EnableColumnMenu = False
        Me.GridViewAutreGroupe.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridViewAutreGroupe.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.GridViewAutreGroupe.OptionsView.ShowGroupPanel = False
        Me.GridViewAutreGroupe.OptionsView.ShowIndicator = False
        '
        'colAutreBENEF_REPERE
        '
        Me.colAutreBENEF_REPERE.Caption = "Groupe"
        Me.colAutreBENEF_REPERE.FieldName = "AutreBENEF_REPERE"
        Me.colAutreBENEF_REPERE.MinWidth = 130
        Me.colAutreBENEF_REPERE.Name = "colAutreBENEF_REPERE"
        Me.colAutreBENEF_REPERE.OptionsFilter.AllowFilter = False
        Me.colAutreBENEF_REPERE.Visible = True
        Me.colAutreBENEF_REPERE.VisibleIndex = 0
        Me.colAutreBENEF_REPERE.Width = 130
        '
        'colAutreBENEF_MONTANT
        '
        Me.colAutreBENEF_MONTANT.AppearanceCell.Options.UseTextOptions = True
        Me.colAutreBENEF_MONTANT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colAutreBENEF_MONTANT.AppearanceHeader.Options.UseTextOptions = True
        Me.colAutreBENEF_MONTANT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colAutreBENEF_MONTANT.Caption = "Montant"
        Me.colAutreBENEF_MONTANT.ColumnEdit = Me.RepositoryItemTextEditMontant
        Me.colAutreBENEF_MONTANT.FieldName = "AutreBENEF_MONTANT"
        Me.colAutreBENEF_MONTANT.MinWidth = 110
        Me.colAutreBENEF_MONTANT.Name = "colAutreBENEF_MONTANT"
        Me.colAutreBENEF_MONTANT.OptionsFilter.AllowFilter = False
        Me.colAutreBENEF_MONTANT.Visible = True
        Me.colAutreBENEF_MONTANT.VisibleIndex = 1
        Me.colAutreBENEF_MONTANT.Width = 110
        '
        'colAutreBENEF_DEVISE
        '
        Me.colAutreBENEF_DEVISE.Caption = "Devise"
        Me.colAutreBENEF_DEVISE.FieldName = "AutreBENEF_DEVISE"
        Me.colAutreBENEF_DEVISE.MinWidth = 70
        Me.colAutreBENEF_DEVISE.Name = "colAutreBENEF_DEVISE"
        Me.colAutreBENEF_DEVISE.OptionsFilter.AllowFilter = False
        Me.colAutreBENEF_DEVISE.Visible = True
        Me.colAutreBENEF_DEVISE.VisibleIndex = 2
        '
        'colAutreBENEF_NBDECIMALE
        '
        Me.colAutreBENEF_NBDECIMALE.FieldName = "AutreBENEF_NBDECIMALE"
        Me.colAutreBENEF_NBDECIMALE.Name = "colAutreBENEF_NBDECIMALE"
        Me.colAutreBENEF_NBDECIMALE.OptionsFilter.AllowFilter = False
        '
        'colAutreBENEF_AUTO
        '
        Me.colAutreBENEF_AUTO.FieldName = "AutreBENEF_AUTO"
        Me.colAutreBENEF_AUTO.Name = "colAutreBENEF_AUTO"
        Me.colAutreBENEF_AUTO.OptionsFilter.AllowFilter = False
        '
        'lblAutresGroupes
        '
        Me.lblAutresGroupes.Location = New System.Drawing.Point(0, 26)
        Me.lblAutresGroupes.Name = "lblAutresGroupes"
        Me.lblAutresGroupes.Size = New System.Drawing.Size(177, 13)
        Me.lblAutresGroupes.TabIndex = 999
        Me.lblAutresGroupes.Text = "Autres groupes associés au compte :"
        '
        'PanelSeparComptesGroupes
        '
        Me.PanelSeparComptesGroupes.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelSeparComptesGroupes.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelSeparComptesGroupes.Location = New System.Drawing.Point(0, 538)
        Me.PanelSeparComptesGroupes.Name = "PanelSeparComptesGroupes"
        Me.PanelSeparComptesGroupes.Size = New System.Drawing.Size(638, 9)
        Me.PanelSeparComptesGroupes.TabIndex = 999
        '
        'PanelSeparBenefCompte
        '
        Me.PanelSeparBenefCompte.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelSeparBenefCompte.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelSeparBenefCompte.Location = New System.Drawing.Point(0, 259)
        Me.PanelSeparBenefCompte.Name = "PanelSeparBenefCompte"
        Me.PanelSeparBenefCompte.Size = New System.Drawing.Size(638, 8)
        Me.PanelSeparBenefCompte.TabIndex = 999
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.gbxGroupes)
        Me.PanelControl1.Controls.Add(Me.PanelSeparComptesGroupes)
        Me.PanelControl1.Controls.Add(Me.gbxCompte)
        Me.PanelControl1.Controls.Add(Me.PanelSeparBenefCompte)
        Me.PanelControl1.Controls.Add(Me.gbxBenef)
        Me.PanelControl1.Location = New System.Drawing.Point(19, 11)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(638, 809)
        Me.PanelControl1.TabIndex = 0
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        Me.ErrorProvider1.Icon = CType(resources.GetObject("ErrorProvider1.Icon"), System.Drawing.Icon)
        '
        'XtraScrollableControl1
        '
        Me.XtraScrollableControl1.Controls.Add(Me.PanelControl1)
        Me.XtraScrollableControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(4, 4)
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(686, 842)
        Me.XtraScrollableControl1.TabIndex = 1000
        '
        'FormBeneficiaireInternationalGroupe
        '
        Me.AllowDrop = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.CancelButton = Me.btnQuitter
        Me.ClientSize = New System.Drawing.Size(694, 886)
        Me.Controls.Add(Me.XtraScrollableControl1)
        Me.Controls.Add(Me.pnlBoutons)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.HelpButton = True
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormBeneficiaireInternationalGroupe"
        Me.Padding = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Beneficiaire"
        CType(Me.pnlBoutons, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBoutons.ResumeLayout(False)
        CType(Me.gbxCompte, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxCompte.ResumeLayout(False)
        Me.gbxCompte.PerformLayout()
        CType(Me.cbosCompte, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbxBanque, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxBanque.ResumeLayout(False)
        CType(Me.pnlgbxBanque, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlgbxBanque.ResumeLayout(False)
        Me.pnlgbxBanque.PerformLayout()
        CType(Me.cbosBanque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodeBic.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlBanque, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBanque.ResumeLayout(False)
        Me.pnlBanque.PerformLayout()
        CType(Me.cboCodePaysBanque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAdresseBanque1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAdresseBanque2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAdresseBanque3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlIbanBban, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlIbanBban.ResumeLayout(False)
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
        CType(Me.pnlBbanConnu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBbanConnu.ResumeLayout(False)
        CType(Me.txtBban4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBban3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBban2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBban1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlBbanInconnu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBbanInconnu.ResumeLayout(False)
        CType(Me.txtBban0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radIBAN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radBBAN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbxBenef, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxBenef.ResumeLayout(False)
        Me.gbxBenef.PerformLayout()
        CType(Me.pnlBenef, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBenef.ResumeLayout(False)
        Me.pnlBenef.PerformLayout()
        CType(Me.txtAdresse1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAdresse2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAdresse3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRaisonSociale.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnumTelephone.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboCodePays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIdentification.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbosCodeBenef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbxGroupes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxGroupes.ResumeLayout(False)
        Me.gbxGroupes.PerformLayout()
        CType(Me.pnlGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlGroupe.ResumeLayout(False)
        CType(Me.pnlGridGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlGridGroupe.ResumeLayout(False)
        CType(Me.GridControlGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSetGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEditMontant, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEditDevise, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEditCFONB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEditCodePaysBDF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbxMotifRegl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxMotifRegl.ResumeLayout(False)
        Me.gbxMotifRegl.PerformLayout()
        CType(Me.txtMotif4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMotif3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMotif2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMotif1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlAutresGroupes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlAutresGroupes.ResumeLayout(False)
        CType(Me.GridControlAutreGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSetAutreGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableAutreGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewAutreGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelSeparComptesGroupes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelSeparBenefCompte, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraScrollableControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
