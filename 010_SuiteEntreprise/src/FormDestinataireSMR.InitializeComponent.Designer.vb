Partial Class FormDestinataireSMR
    Inherits DevExpress.XtraEditors.XtraForm

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormDestinataireSMR))
        Me.gbxDest = New DevExpress.XtraEditors.PanelControl
        Me.lblAdresse1 = New DevExpress.XtraEditors.LabelControl
        Me.lblAdresse2 = New DevExpress.XtraEditors.LabelControl
        Me.txtAdresse1 = New ControlUtil.TextboxAlphaNum
        Me.txtAdresse2 = New ControlUtil.TextboxAlphaNum
        Me.Label5 = New DevExpress.XtraEditors.LabelControl
        Me.cboCodePays = New ControlUtil.ComboAlphaNum
        Me.btnNouveauDest = New DevExpress.XtraEditors.SimpleButton
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.lblIdentification = New DevExpress.XtraEditors.LabelControl
        Me.txtMail = New ControlUtil.TextboxAlphaNum
        Me.lblMail = New DevExpress.XtraEditors.LabelControl
        Me.txtIdentification = New ControlUtil.TextboxAlphaNum
        Me.btnSupprimerDest = New DevExpress.XtraEditors.SimpleButton
        Me.txtRaisonSociale = New ControlUtil.TextboxAlphaNum
        Me.lblRaisonSociale = New DevExpress.XtraEditors.LabelControl
        Me.lblCode = New DevExpress.XtraEditors.LabelControl
        Me.cbosCodeDest = New ControlUtil.ComboAlphaNum
        Me.btnMasquerUltimate = New DevExpress.XtraEditors.SimpleButton
        Me.btnMontrerUltimate = New DevExpress.XtraEditors.SimpleButton
        Me.PanelSepardestinataireUltimate = New System.Windows.Forms.Panel
        Me.gbxUltimateDebtor = New DevExpress.XtraEditors.PanelControl
        Me.btnNouveauUltimateDebtorDest = New DevExpress.XtraEditors.SimpleButton
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl
        Me.lblUltimateDebtorIdentification = New DevExpress.XtraEditors.LabelControl
        Me.txtUltimateDebtorIdentification = New ControlUtil.TextboxAlphaNum
        Me.btnSupprimerUltimateDebtorDest = New DevExpress.XtraEditors.SimpleButton
        Me.lblUltimateDebtorRaisonSociale = New DevExpress.XtraEditors.LabelControl
        Me.cbosCodeUltimateDebtorDest = New ControlUtil.ComboAlphaNum
        Me.txtUltimateDebtorAdresse1 = New ControlUtil.TextboxAlphaNum
        Me.txtUltimateDebtorAdresse2 = New ControlUtil.TextboxAlphaNum
        Me.cboUltimateDebtorCodePays = New ControlUtil.ComboAlphaNum
        Me.lblUltimateDebtorAdresse1 = New DevExpress.XtraEditors.LabelControl
        Me.lblUltimateDebtorAdresse2 = New DevExpress.XtraEditors.LabelControl
        Me.lblUltimateDebtorPays = New DevExpress.XtraEditors.LabelControl
        Me.lblCompte = New DevExpress.XtraEditors.LabelControl
        Me.gbxCompte = New DevExpress.XtraEditors.PanelControl
        Me.pnlQXBAN = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl
        Me.txtQXBANIdentifiantInterneBIC = New ControlUtil.TextboxUtil
        Me.txtQXBANBIC = New ControlUtil.TextboxUtil
        Me.txtQXBANCle = New ControlUtil.TextboxUtil
        Me.txtQXBANQX = New ControlUtil.TextboxUtil
        Me.txtNomBanque = New DevExpress.XtraEditors.TextEdit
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
        Me.btnListeBanques = New DevExpress.XtraEditors.SimpleButton
        Me.ToolTipController1 = New DevExpress.Utils.ToolTipController(Me.components)
        Me.btnNouveauCompte = New DevExpress.XtraEditors.SimpleButton
        Me.lbcCompte = New DevExpress.XtraEditors.LabelControl
        Me.lblPaysBanque = New DevExpress.XtraEditors.LabelControl
        Me.BoutonTooltip1 = New ControlUtil.BoutonTooltip(Me.components)
        Me.txtCodeBic = New ControlUtil.TextboxAlphaNum
        Me.cboCodePaysBanque = New ControlUtil.ComboAlphaNum
        Me.btnSupprimerCompte = New DevExpress.XtraEditors.SimpleButton
        Me.cbosCompte = New ControlUtil.ComboAlphaNum
        Me.gbxGroupes = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.pnlGridGroupe = New DevExpress.XtraEditors.PanelControl
        Me.GridControlGroupe = New DevExpress.XtraGrid.GridControl
        Me.DataSetGroupe = New System.Data.DataSet
        Me.DataTableGroupe = New System.Data.DataTable
        Me.DEST_REPERE = New System.Data.DataColumn
        Me.DEST_MONTANT = New System.Data.DataColumn
        Me.DEST_REF_ID = New System.Data.DataColumn
        Me.DEST_RI = New System.Data.DataColumn
        Me.MODIF_MONTANT_ACCEPTEE = New System.Data.DataColumn
        Me.PAIEMENT_IMMEDIAT = New System.Data.DataColumn
        Me.NB_JOURS_AVANT_EXPIRATION = New System.Data.DataColumn
        Me.GridViewGroupe = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colDEST_REPERE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemComboBoxRepere = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox
        Me.colDEST_MONTANT = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemTextEditMontant = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.colDEST_REF_ID = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemTextEditCFONB = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.colDEST_RI = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colMODIF_MONTANT_ACCEPTEE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colPAIEMENT_IMMEDIAT = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemCheckEditPaiementImm = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
        Me.colNB_JOURS_AVANT_EXPIRATION = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemTextEditNbJourAvantExp = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.lstNomsGroupes = New DevExpress.XtraEditors.ListBoxControl
        Me.btnDissocier = New DevExpress.XtraEditors.SimpleButton
        Me.btnAssocier = New DevExpress.XtraEditors.SimpleButton
        Me.Panel1 = New DevExpress.XtraEditors.PanelControl
        Me.btnHistorique = New DevExpress.XtraEditors.SimpleButton
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.btnMasquerDetail = New DevExpress.XtraEditors.SimpleButton
        Me.btnMontrerDetail = New DevExpress.XtraEditors.SimpleButton
        Me.btnEnrEtNouveau = New DevExpress.XtraEditors.SimpleButton
        Me.btnEnregistrer = New DevExpress.XtraEditors.SimpleButton
        Me.btnQuitter = New DevExpress.XtraEditors.SimpleButton
        Me.PanelSeparComptesGroupes = New DevExpress.XtraEditors.PanelControl
        Me.PanelSeparUltimateCompte = New DevExpress.XtraEditors.PanelControl
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.XtraScrollableControl1 = New DevExpress.XtraEditors.XtraScrollableControl
        CType(Me.gbxDest, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxDest.SuspendLayout()
        CType(Me.txtAdresse1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAdresse2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboCodePays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIdentification.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRaisonSociale.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbosCodeDest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbxUltimateDebtor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxUltimateDebtor.SuspendLayout()
        CType(Me.txtUltimateDebtorIdentification.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbosCodeUltimateDebtorDest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUltimateDebtorAdresse1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUltimateDebtorAdresse2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboUltimateDebtorCodePays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbxCompte, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxCompte.SuspendLayout()
        CType(Me.pnlQXBAN, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlQXBAN.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.txtQXBANIdentifiantInterneBIC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtQXBANBIC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtQXBANCle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtQXBANQX.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNomBanque.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.txtCodeBic.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboCodePaysBanque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbosCompte, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbxGroupes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxGroupes.SuspendLayout()
        CType(Me.pnlGridGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlGridGroupe.SuspendLayout()
        CType(Me.GridControlGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSetGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTableGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxRepere, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEditMontant, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEditCFONB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEditPaiementImm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEditNbJourAvantExp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lstNomsGroupes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.PanelSeparComptesGroupes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelSeparUltimateCompte, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraScrollableControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbxDest
        '
        Me.gbxDest.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxDest.Controls.Add(Me.lblAdresse1)
        Me.gbxDest.Controls.Add(Me.lblAdresse2)
        Me.gbxDest.Controls.Add(Me.txtAdresse1)
        Me.gbxDest.Controls.Add(Me.txtAdresse2)
        Me.gbxDest.Controls.Add(Me.Label5)
        Me.gbxDest.Controls.Add(Me.cboCodePays)
        Me.gbxDest.Controls.Add(Me.btnNouveauDest)
        Me.gbxDest.Controls.Add(Me.LabelControl3)
        Me.gbxDest.Controls.Add(Me.lblIdentification)
        Me.gbxDest.Controls.Add(Me.txtMail)
        Me.gbxDest.Controls.Add(Me.lblMail)
        Me.gbxDest.Controls.Add(Me.txtIdentification)
        Me.gbxDest.Controls.Add(Me.btnSupprimerDest)
        Me.gbxDest.Controls.Add(Me.txtRaisonSociale)
        Me.gbxDest.Controls.Add(Me.lblRaisonSociale)
        Me.gbxDest.Controls.Add(Me.lblCode)
        Me.gbxDest.Controls.Add(Me.cbosCodeDest)
        Me.gbxDest.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbxDest.Location = New System.Drawing.Point(0, 0)
        Me.gbxDest.Name = "gbxDest"
        Me.gbxDest.Size = New System.Drawing.Size(879, 199)
        Me.gbxDest.TabIndex = 0
        '
        'lblAdresse1
        '
        Me.lblAdresse1.Location = New System.Drawing.Point(0, 78)
        Me.lblAdresse1.Name = "lblAdresse1"
        Me.lblAdresse1.Size = New System.Drawing.Size(47, 13)
        Me.lblAdresse1.TabIndex = 999
        Me.lblAdresse1.Text = "N° et Rue"
        '
        'lblAdresse2
        '
        Me.lblAdresse2.Location = New System.Drawing.Point(0, 104)
        Me.lblAdresse2.Name = "lblAdresse2"
        Me.lblAdresse2.Size = New System.Drawing.Size(41, 13)
        Me.lblAdresse2.TabIndex = 999
        Me.lblAdresse2.Text = "CP - Ville"
        '
        'txtAdresse1
        '
        Me.txtAdresse1.AutoriserCaractEspace = True
        Me.txtAdresse1.AutoriserCaractNonAlphaNum = False
        Me.txtAdresse1.AutoriserCaractNonAlphaNumSEPA = True
        Me.txtAdresse1.AutoriserCaractSpeciaux = New String() {"a", "b", "c", "d", "e", "f", "g", "h", "i", "j", "k", "l", "m", "n", "o", "p", "q", "r", "s", "t", "u", "v", "w", "x", "y", "z"}
        Me.txtAdresse1.CharacterCasing = "Upper"
        Me.txtAdresse1.EditValue = ""
        Me.txtAdresse1.Location = New System.Drawing.Point(83, 75)
        Me.txtAdresse1.MaxLength = 70
        Me.txtAdresse1.Name = "txtAdresse1"
        Me.txtAdresse1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtAdresse1.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAdresse1.Properties.MaxLength = 70
        Me.txtAdresse1.ReadOnlyTexte = False
        Me.txtAdresse1.Size = New System.Drawing.Size(666, 20)
        Me.txtAdresse1.TabIndex = 2
        Me.txtAdresse1.TextAlign = ""
        '
        'txtAdresse2
        '
        Me.txtAdresse2.AutoriserCaractEspace = True
        Me.txtAdresse2.AutoriserCaractNonAlphaNum = False
        Me.txtAdresse2.AutoriserCaractNonAlphaNumSEPA = True
        Me.txtAdresse2.AutoriserCaractSpeciaux = New String() {"a", "b", "c", "d", "e", "f", "g", "h", "i", "j", "k", "l", "m", "n", "o", "p", "q", "r", "s", "t", "u", "v", "w", "x", "y", "z"}
        Me.txtAdresse2.CharacterCasing = "Upper"
        Me.txtAdresse2.EditValue = ""
        Me.txtAdresse2.Location = New System.Drawing.Point(83, 101)
        Me.txtAdresse2.MaxLength = 70
        Me.txtAdresse2.Name = "txtAdresse2"
        Me.txtAdresse2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtAdresse2.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAdresse2.Properties.MaxLength = 70
        Me.txtAdresse2.ReadOnlyTexte = False
        Me.txtAdresse2.Size = New System.Drawing.Size(666, 20)
        Me.txtAdresse2.TabIndex = 3
        Me.txtAdresse2.TextAlign = ""
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(0, 130)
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
        Me.cboCodePays.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cboCodePays.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCodePays.DropDownWidth = 392
        Me.cboCodePays.Location = New System.Drawing.Point(83, 127)
        Me.cboCodePays.MaxDropDownItems = 6
        Me.cboCodePays.MaxLength = 70
        Me.cboCodePays.Name = "cboCodePays"
        Me.cboCodePays.Size = New System.Drawing.Size(666, 21)
        Me.cboCodePays.TabIndex = 4
        '
        'btnNouveauDest
        '
        Me.btnNouveauDest.CausesValidation = False
        Me.btnNouveauDest.Location = New System.Drawing.Point(766, 23)
        Me.btnNouveauDest.Name = "btnNouveauDest"
        Me.btnNouveauDest.Size = New System.Drawing.Size(101, 25)
        Me.btnNouveauDest.TabIndex = 999
        Me.btnNouveauDest.TabStop = False
        Me.btnNouveauDest.Text = "Nouveau"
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
        Me.LabelControl3.Size = New System.Drawing.Size(879, 21)
        Me.LabelControl3.TabIndex = 999
        Me.LabelControl3.Text = "Destinataire"
        '
        'lblIdentification
        '
        Me.lblIdentification.Location = New System.Drawing.Point(0, 182)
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
        Me.txtMail.Location = New System.Drawing.Point(83, 153)
        Me.txtMail.MaxLength = 255
        Me.txtMail.Name = "txtMail"
        Me.txtMail.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtMail.Properties.MaxLength = 255
        Me.txtMail.ReadOnlyTexte = False
        Me.txtMail.Size = New System.Drawing.Size(666, 20)
        Me.txtMail.TabIndex = 5
        Me.txtMail.TextAlign = ""
        '
        'lblMail
        '
        Me.lblMail.Location = New System.Drawing.Point(0, 156)
        Me.lblMail.Name = "lblMail"
        Me.lblMail.Size = New System.Drawing.Size(28, 13)
        Me.lblMail.TabIndex = 999
        Me.lblMail.Text = "E-mail"
        '
        'txtIdentification
        '
        Me.txtIdentification.AutoriserCaractEspace = True
        Me.txtIdentification.AutoriserCaractNonAlphaNum = False
        Me.txtIdentification.AutoriserCaractNonAlphaNumSEPA = True
        Me.txtIdentification.AutoriserCaractSpeciaux = New String() {"a", "b", "c", "d", "e", "f", "g", "h", "i", "j", "k", "l", "m", "n", "o", "p", "q", "r", "s", "t", "u", "v", "w", "x", "y", "z"}
        Me.txtIdentification.CharacterCasing = "Upper"
        Me.txtIdentification.EditValue = ""
        Me.txtIdentification.Location = New System.Drawing.Point(83, 179)
        Me.txtIdentification.MaxLength = 35
        Me.txtIdentification.Name = "txtIdentification"
        Me.txtIdentification.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtIdentification.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIdentification.Properties.MaxLength = 35
        Me.txtIdentification.ReadOnlyTexte = False
        Me.txtIdentification.Size = New System.Drawing.Size(666, 20)
        Me.txtIdentification.TabIndex = 6
        Me.txtIdentification.TextAlign = ""
        '
        'btnSupprimerDest
        '
        Me.btnSupprimerDest.CausesValidation = False
        Me.btnSupprimerDest.Enabled = False
        Me.btnSupprimerDest.Location = New System.Drawing.Point(766, 56)
        Me.btnSupprimerDest.Name = "btnSupprimerDest"
        Me.btnSupprimerDest.Size = New System.Drawing.Size(101, 25)
        Me.btnSupprimerDest.TabIndex = 999
        Me.btnSupprimerDest.TabStop = False
        Me.btnSupprimerDest.Text = "Supprimer"
        Me.btnSupprimerDest.Visible = False
        '
        'txtRaisonSociale
        '
        Me.txtRaisonSociale.AutoriserCaractEspace = True
        Me.txtRaisonSociale.AutoriserCaractNonAlphaNum = False
        Me.txtRaisonSociale.AutoriserCaractNonAlphaNumSEPA = True
        Me.txtRaisonSociale.AutoriserCaractSpeciaux = New String() {"a", "b", "c", "d", "e", "f", "g", "h", "i", "j", "k", "l", "m", "n", "o", "p", "q", "r", "s", "t", "u", "v", "w", "x", "y", "z"}
        Me.txtRaisonSociale.CharacterCasing = "Upper"
        Me.txtRaisonSociale.EditValue = ""
        Me.txtRaisonSociale.Location = New System.Drawing.Point(83, 49)
        Me.txtRaisonSociale.MaxLength = 70
        Me.txtRaisonSociale.Name = "txtRaisonSociale"
        Me.txtRaisonSociale.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtRaisonSociale.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtRaisonSociale.Properties.MaxLength = 70
        Me.txtRaisonSociale.ReadOnlyTexte = False
        Me.txtRaisonSociale.Size = New System.Drawing.Size(666, 20)
        Me.txtRaisonSociale.TabIndex = 1
        Me.txtRaisonSociale.TextAlign = ""
        '
        'lblRaisonSociale
        '
        Me.lblRaisonSociale.Location = New System.Drawing.Point(0, 52)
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
        Me.lblCode.TabIndex = 999
        Me.lblCode.Text = "Code *"
        '
        'cbosCodeDest
        '
        Me.cbosCodeDest.AutoriserAutoCompletion = False
        Me.cbosCodeDest.AutoriserCaractAlpha = True
        Me.cbosCodeDest.AutoriserCaractEspace = True
        Me.cbosCodeDest.AutoriserCaractNonAlphaNum = True
        Me.cbosCodeDest.AutoriserCaractNonAlphaNumSEPA = False
        Me.cbosCodeDest.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.cbosCodeDest.CausesValidation = False
        Me.cbosCodeDest.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cbosCodeDest.DropDownWidth = 392
        Me.cbosCodeDest.Items.AddRange(New Object() {"aaa", "bbb"})
        Me.cbosCodeDest.Location = New System.Drawing.Point(83, 23)
        Me.cbosCodeDest.MaxLength = 70
        Me.cbosCodeDest.Name = "cbosCodeDest"
        Me.cbosCodeDest.Size = New System.Drawing.Size(666, 21)
        Me.cbosCodeDest.StateCommon.ComboBox.Back.Color1 = System.Drawing.SystemColors.Window
        Me.cbosCodeDest.TabIndex = 0
        '
        'btnMasquerUltimate
        '
        Me.btnMasquerUltimate.Location = New System.Drawing.Point(101, 9)
        Me.btnMasquerUltimate.Name = "btnMasquerUltimate"
        Me.btnMasquerUltimate.Size = New System.Drawing.Size(112, 23)
        Me.btnMasquerUltimate.TabIndex = 2
        Me.btnMasquerUltimate.Text = "<< Destinataire final"
        Me.btnMasquerUltimate.Visible = False
        '
        'btnMontrerUltimate
        '
        Me.btnMontrerUltimate.Location = New System.Drawing.Point(101, 9)
        Me.btnMontrerUltimate.Name = "btnMontrerUltimate"
        Me.btnMontrerUltimate.Size = New System.Drawing.Size(112, 23)
        Me.btnMontrerUltimate.TabIndex = 3
        Me.btnMontrerUltimate.Text = ">> Destinataire final"
        Me.btnMontrerUltimate.Visible = False
        '
        'PanelSepardestinataireUltimate
        '
        Me.PanelSepardestinataireUltimate.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelSepardestinataireUltimate.Location = New System.Drawing.Point(0, 199)
        Me.PanelSepardestinataireUltimate.Name = "PanelSepardestinataireUltimate"
        Me.PanelSepardestinataireUltimate.Size = New System.Drawing.Size(879, 8)
        Me.PanelSepardestinataireUltimate.TabIndex = 999
        Me.PanelSepardestinataireUltimate.Visible = False
        '
        'gbxUltimateDebtor
        '
        Me.gbxUltimateDebtor.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxUltimateDebtor.Controls.Add(Me.btnNouveauUltimateDebtorDest)
        Me.gbxUltimateDebtor.Controls.Add(Me.LabelControl5)
        Me.gbxUltimateDebtor.Controls.Add(Me.lblUltimateDebtorIdentification)
        Me.gbxUltimateDebtor.Controls.Add(Me.txtUltimateDebtorIdentification)
        Me.gbxUltimateDebtor.Controls.Add(Me.btnSupprimerUltimateDebtorDest)
        Me.gbxUltimateDebtor.Controls.Add(Me.lblUltimateDebtorRaisonSociale)
        Me.gbxUltimateDebtor.Controls.Add(Me.cbosCodeUltimateDebtorDest)
        Me.gbxUltimateDebtor.Controls.Add(Me.txtUltimateDebtorAdresse1)
        Me.gbxUltimateDebtor.Controls.Add(Me.txtUltimateDebtorAdresse2)
        Me.gbxUltimateDebtor.Controls.Add(Me.cboUltimateDebtorCodePays)
        Me.gbxUltimateDebtor.Controls.Add(Me.lblUltimateDebtorAdresse1)
        Me.gbxUltimateDebtor.Controls.Add(Me.lblUltimateDebtorAdresse2)
        Me.gbxUltimateDebtor.Controls.Add(Me.lblUltimateDebtorPays)
        Me.gbxUltimateDebtor.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbxUltimateDebtor.Location = New System.Drawing.Point(0, 207)
        Me.gbxUltimateDebtor.Name = "gbxUltimateDebtor"
        Me.gbxUltimateDebtor.Size = New System.Drawing.Size(879, 147)
        Me.gbxUltimateDebtor.TabIndex = 1
        Me.gbxUltimateDebtor.Visible = False
        '
        'btnNouveauUltimateDebtorDest
        '
        Me.btnNouveauUltimateDebtorDest.CausesValidation = False
        Me.btnNouveauUltimateDebtorDest.Location = New System.Drawing.Point(766, 23)
        Me.btnNouveauUltimateDebtorDest.Name = "btnNouveauUltimateDebtorDest"
        Me.btnNouveauUltimateDebtorDest.Size = New System.Drawing.Size(98, 23)
        Me.btnNouveauUltimateDebtorDest.TabIndex = 999
        Me.btnNouveauUltimateDebtorDest.TabStop = False
        Me.btnNouveauUltimateDebtorDest.Text = "Nouveau"
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl5.Appearance.Options.UseBackColor = True
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Appearance.Options.UseTextOptions = True
        Me.LabelControl5.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl5.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl5.LineVisible = True
        Me.LabelControl5.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(879, 21)
        Me.LabelControl5.TabIndex = 999
        Me.LabelControl5.Text = "Destinataires finaux associés (facultatif)"
        '
        'lblUltimateDebtorIdentification
        '
        Me.lblUltimateDebtorIdentification.Location = New System.Drawing.Point(0, 128)
        Me.lblUltimateDebtorIdentification.Name = "lblUltimateDebtorIdentification"
        Me.lblUltimateDebtorIdentification.Size = New System.Drawing.Size(50, 13)
        Me.lblUltimateDebtorIdentification.TabIndex = 999
        Me.lblUltimateDebtorIdentification.Text = "Identifiant"
        '
        'txtUltimateDebtorIdentification
        '
        Me.txtUltimateDebtorIdentification.AutoriserCaractEspace = True
        Me.txtUltimateDebtorIdentification.AutoriserCaractNonAlphaNum = False
        Me.txtUltimateDebtorIdentification.AutoriserCaractNonAlphaNumSEPA = True
        Me.txtUltimateDebtorIdentification.AutoriserCaractSpeciaux = New String(-1) {}
        Me.txtUltimateDebtorIdentification.CharacterCasing = "Upper"
        Me.txtUltimateDebtorIdentification.EditValue = ""
        Me.txtUltimateDebtorIdentification.Location = New System.Drawing.Point(83, 127)
        Me.txtUltimateDebtorIdentification.MaxLength = 35
        Me.txtUltimateDebtorIdentification.Name = "txtUltimateDebtorIdentification"
        Me.txtUltimateDebtorIdentification.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtUltimateDebtorIdentification.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtUltimateDebtorIdentification.Properties.MaxLength = 35
        Me.txtUltimateDebtorIdentification.ReadOnlyTexte = False
        Me.txtUltimateDebtorIdentification.Size = New System.Drawing.Size(666, 20)
        Me.txtUltimateDebtorIdentification.TabIndex = 4
        Me.txtUltimateDebtorIdentification.TextAlign = ""
        '
        'btnSupprimerUltimateDebtorDest
        '
        Me.btnSupprimerUltimateDebtorDest.CausesValidation = False
        Me.btnSupprimerUltimateDebtorDest.Enabled = False
        Me.btnSupprimerUltimateDebtorDest.Location = New System.Drawing.Point(766, 53)
        Me.btnSupprimerUltimateDebtorDest.Name = "btnSupprimerUltimateDebtorDest"
        Me.btnSupprimerUltimateDebtorDest.Size = New System.Drawing.Size(98, 23)
        Me.btnSupprimerUltimateDebtorDest.TabIndex = 999
        Me.btnSupprimerUltimateDebtorDest.TabStop = False
        Me.btnSupprimerUltimateDebtorDest.Text = "Supprimer"
        '
        'lblUltimateDebtorRaisonSociale
        '
        Me.lblUltimateDebtorRaisonSociale.Location = New System.Drawing.Point(0, 24)
        Me.lblUltimateDebtorRaisonSociale.Name = "lblUltimateDebtorRaisonSociale"
        Me.lblUltimateDebtorRaisonSociale.Size = New System.Drawing.Size(68, 13)
        Me.lblUltimateDebtorRaisonSociale.TabIndex = 999
        Me.lblUltimateDebtorRaisonSociale.Text = "Raison Sociale"
        '
        'cbosCodeUltimateDebtorDest
        '
        Me.cbosCodeUltimateDebtorDest.AutoriserAutoCompletion = False
        Me.cbosCodeUltimateDebtorDest.AutoriserCaractAlpha = True
        Me.cbosCodeUltimateDebtorDest.AutoriserCaractEspace = True
        Me.cbosCodeUltimateDebtorDest.AutoriserCaractNonAlphaNum = True
        Me.cbosCodeUltimateDebtorDest.AutoriserCaractNonAlphaNumSEPA = False
        Me.cbosCodeUltimateDebtorDest.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.cbosCodeUltimateDebtorDest.CausesValidation = False
        Me.cbosCodeUltimateDebtorDest.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cbosCodeUltimateDebtorDest.DropDownWidth = 392
        Me.cbosCodeUltimateDebtorDest.Location = New System.Drawing.Point(83, 23)
        Me.cbosCodeUltimateDebtorDest.MaxLength = 70
        Me.cbosCodeUltimateDebtorDest.Name = "cbosCodeUltimateDebtorDest"
        Me.cbosCodeUltimateDebtorDest.Size = New System.Drawing.Size(666, 21)
        Me.cbosCodeUltimateDebtorDest.StateCommon.ComboBox.Back.Color1 = System.Drawing.SystemColors.Window
        Me.cbosCodeUltimateDebtorDest.TabIndex = 0
        '
        'txtUltimateDebtorAdresse1
        '
        Me.txtUltimateDebtorAdresse1.AutoriserCaractEspace = True
        Me.txtUltimateDebtorAdresse1.AutoriserCaractNonAlphaNum = False
        Me.txtUltimateDebtorAdresse1.AutoriserCaractNonAlphaNumSEPA = True
        Me.txtUltimateDebtorAdresse1.AutoriserCaractSpeciaux = New String(-1) {}
        Me.txtUltimateDebtorAdresse1.CharacterCasing = "Upper"
        Me.txtUltimateDebtorAdresse1.EditValue = ""
        Me.txtUltimateDebtorAdresse1.Location = New System.Drawing.Point(83, 49)
        Me.txtUltimateDebtorAdresse1.MaxLength = 70
        Me.txtUltimateDebtorAdresse1.Name = "txtUltimateDebtorAdresse1"
        Me.txtUltimateDebtorAdresse1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtUltimateDebtorAdresse1.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtUltimateDebtorAdresse1.Properties.MaxLength = 70
        Me.txtUltimateDebtorAdresse1.ReadOnlyTexte = False
        Me.txtUltimateDebtorAdresse1.Size = New System.Drawing.Size(666, 20)
        Me.txtUltimateDebtorAdresse1.TabIndex = 1
        Me.txtUltimateDebtorAdresse1.TextAlign = ""
        '
        'txtUltimateDebtorAdresse2
        '
        Me.txtUltimateDebtorAdresse2.AutoriserCaractEspace = True
        Me.txtUltimateDebtorAdresse2.AutoriserCaractNonAlphaNum = False
        Me.txtUltimateDebtorAdresse2.AutoriserCaractNonAlphaNumSEPA = True
        Me.txtUltimateDebtorAdresse2.AutoriserCaractSpeciaux = New String(-1) {}
        Me.txtUltimateDebtorAdresse2.CharacterCasing = "Upper"
        Me.txtUltimateDebtorAdresse2.EditValue = ""
        Me.txtUltimateDebtorAdresse2.Location = New System.Drawing.Point(83, 75)
        Me.txtUltimateDebtorAdresse2.MaxLength = 70
        Me.txtUltimateDebtorAdresse2.Name = "txtUltimateDebtorAdresse2"
        Me.txtUltimateDebtorAdresse2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtUltimateDebtorAdresse2.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtUltimateDebtorAdresse2.Properties.MaxLength = 70
        Me.txtUltimateDebtorAdresse2.ReadOnlyTexte = False
        Me.txtUltimateDebtorAdresse2.Size = New System.Drawing.Size(666, 20)
        Me.txtUltimateDebtorAdresse2.TabIndex = 2
        Me.txtUltimateDebtorAdresse2.TextAlign = ""
        '
        'cboUltimateDebtorCodePays
        '
        Me.cboUltimateDebtorCodePays.AutoriserAutoCompletion = True
        Me.cboUltimateDebtorCodePays.AutoriserCaractAlpha = True
        Me.cboUltimateDebtorCodePays.AutoriserCaractEspace = True
        Me.cboUltimateDebtorCodePays.AutoriserCaractNonAlphaNum = True
        Me.cboUltimateDebtorCodePays.AutoriserCaractNonAlphaNumSEPA = False
        Me.cboUltimateDebtorCodePays.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.cboUltimateDebtorCodePays.CausesValidation = False
        Me.cboUltimateDebtorCodePays.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cboUltimateDebtorCodePays.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboUltimateDebtorCodePays.DropDownWidth = 392
        Me.cboUltimateDebtorCodePays.Location = New System.Drawing.Point(83, 101)
        Me.cboUltimateDebtorCodePays.MaxDropDownItems = 6
        Me.cboUltimateDebtorCodePays.MaxLength = 70
        Me.cboUltimateDebtorCodePays.Name = "cboUltimateDebtorCodePays"
        Me.cboUltimateDebtorCodePays.Size = New System.Drawing.Size(666, 21)
        Me.cboUltimateDebtorCodePays.TabIndex = 3
        '
        'lblUltimateDebtorAdresse1
        '
        Me.lblUltimateDebtorAdresse1.Location = New System.Drawing.Point(0, 50)
        Me.lblUltimateDebtorAdresse1.Name = "lblUltimateDebtorAdresse1"
        Me.lblUltimateDebtorAdresse1.Size = New System.Drawing.Size(47, 13)
        Me.lblUltimateDebtorAdresse1.TabIndex = 999
        Me.lblUltimateDebtorAdresse1.Text = "N° et Rue"
        '
        'lblUltimateDebtorAdresse2
        '
        Me.lblUltimateDebtorAdresse2.Location = New System.Drawing.Point(0, 76)
        Me.lblUltimateDebtorAdresse2.Name = "lblUltimateDebtorAdresse2"
        Me.lblUltimateDebtorAdresse2.Size = New System.Drawing.Size(41, 13)
        Me.lblUltimateDebtorAdresse2.TabIndex = 999
        Me.lblUltimateDebtorAdresse2.Text = "CP - Ville"
        '
        'lblUltimateDebtorPays
        '
        Me.lblUltimateDebtorPays.Location = New System.Drawing.Point(0, 102)
        Me.lblUltimateDebtorPays.Name = "lblUltimateDebtorPays"
        Me.lblUltimateDebtorPays.Size = New System.Drawing.Size(23, 13)
        Me.lblUltimateDebtorPays.TabIndex = 999
        Me.lblUltimateDebtorPays.Text = "Pays"
        '
        'lblCompte
        '
        Me.lblCompte.Location = New System.Drawing.Point(0, 26)
        Me.lblCompte.Name = "lblCompte"
        Me.lblCompte.Size = New System.Drawing.Size(67, 13)
        Me.lblCompte.TabIndex = 999
        Me.lblCompte.Text = "Domiciliation *"
        '
        'gbxCompte
        '
        Me.gbxCompte.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxCompte.Controls.Add(Me.pnlQXBAN)
        Me.gbxCompte.Controls.Add(Me.txtNomBanque)
        Me.gbxCompte.Controls.Add(Me.pnlIbanBban)
        Me.gbxCompte.Controls.Add(Me.lblCodeBic)
        Me.gbxCompte.Controls.Add(Me.btnListeBanques)
        Me.gbxCompte.Controls.Add(Me.btnNouveauCompte)
        Me.gbxCompte.Controls.Add(Me.lbcCompte)
        Me.gbxCompte.Controls.Add(Me.lblPaysBanque)
        Me.gbxCompte.Controls.Add(Me.BoutonTooltip1)
        Me.gbxCompte.Controls.Add(Me.cboCodePaysBanque)
        Me.gbxCompte.Controls.Add(Me.btnSupprimerCompte)
        Me.gbxCompte.Controls.Add(Me.txtCodeBic)
        Me.gbxCompte.Controls.Add(Me.lblCompte)
        Me.gbxCompte.Controls.Add(Me.cbosCompte)
        Me.gbxCompte.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbxCompte.Location = New System.Drawing.Point(0, 362)
        Me.gbxCompte.Name = "gbxCompte"
        Me.gbxCompte.Size = New System.Drawing.Size(879, 164)
        Me.gbxCompte.TabIndex = 2
        '
        'pnlQXBAN
        '
        Me.pnlQXBAN.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlQXBAN.Controls.Add(Me.LabelControl1)
        Me.pnlQXBAN.Controls.Add(Me.PanelControl3)
        Me.pnlQXBAN.Location = New System.Drawing.Point(0, 135)
        Me.pnlQXBAN.Name = "pnlQXBAN"
        Me.pnlQXBAN.Size = New System.Drawing.Size(561, 26)
        Me.pnlQXBAN.TabIndex = 1003
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(1, 6)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(34, 13)
        Me.LabelControl1.TabIndex = 999
        Me.LabelControl1.Text = "QXBAN"
        '
        'PanelControl3
        '
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Controls.Add(Me.txtQXBANIdentifiantInterneBIC)
        Me.PanelControl3.Controls.Add(Me.txtQXBANBIC)
        Me.PanelControl3.Controls.Add(Me.txtQXBANCle)
        Me.PanelControl3.Controls.Add(Me.txtQXBANQX)
        Me.PanelControl3.Location = New System.Drawing.Point(82, 0)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(339, 26)
        Me.PanelControl3.TabIndex = 0
        '
        'txtQXBANIdentifiantInterneBIC
        '
        Me.txtQXBANIdentifiantInterneBIC.AutoriserCaractAlphaMaj = True
        Me.txtQXBANIdentifiantInterneBIC.AutoriserCaractEspace = False
        Me.txtQXBANIdentifiantInterneBIC.AutoriserCaractNonAlphaNum = False
        Me.txtQXBANIdentifiantInterneBIC.AutoriserCaractNum = True
        Me.txtQXBANIdentifiantInterneBIC.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtQXBANIdentifiantInterneBIC.CharacterCasing = Nothing
        Me.txtQXBANIdentifiantInterneBIC.Location = New System.Drawing.Point(154, 3)
        Me.txtQXBANIdentifiantInterneBIC.Name = "txtQXBANIdentifiantInterneBIC"
        Me.txtQXBANIdentifiantInterneBIC.Properties.Appearance.Options.UseTextOptions = True
        Me.txtQXBANIdentifiantInterneBIC.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtQXBANIdentifiantInterneBIC.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtQXBANIdentifiantInterneBIC.Properties.MaxLength = 19
        Me.txtQXBANIdentifiantInterneBIC.Size = New System.Drawing.Size(156, 20)
        Me.txtQXBANIdentifiantInterneBIC.TabIndex = 3
        Me.txtQXBANIdentifiantInterneBIC.TextAlign = "Center"
        '
        'txtQXBANBIC
        '
        Me.txtQXBANBIC.AutoriserCaractAlphaMaj = True
        Me.txtQXBANBIC.AutoriserCaractEspace = False
        Me.txtQXBANBIC.AutoriserCaractNonAlphaNum = False
        Me.txtQXBANBIC.AutoriserCaractNum = True
        Me.txtQXBANBIC.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtQXBANBIC.CharacterCasing = Nothing
        Me.txtQXBANBIC.Location = New System.Drawing.Point(58, 3)
        Me.txtQXBANBIC.Name = "txtQXBANBIC"
        Me.txtQXBANBIC.Properties.Appearance.Options.UseTextOptions = True
        Me.txtQXBANBIC.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtQXBANBIC.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtQXBANBIC.Properties.MaxLength = 11
        Me.txtQXBANBIC.Size = New System.Drawing.Size(99, 20)
        Me.txtQXBANBIC.TabIndex = 2
        Me.txtQXBANBIC.TextAlign = "Center"
        '
        'txtQXBANCle
        '
        Me.txtQXBANCle.AutoriserCaractAlphaMaj = True
        Me.txtQXBANCle.AutoriserCaractEspace = False
        Me.txtQXBANCle.AutoriserCaractNonAlphaNum = False
        Me.txtQXBANCle.AutoriserCaractNum = True
        Me.txtQXBANCle.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtQXBANCle.CharacterCasing = Nothing
        Me.txtQXBANCle.Location = New System.Drawing.Point(29, 3)
        Me.txtQXBANCle.Name = "txtQXBANCle"
        Me.txtQXBANCle.Properties.Appearance.Options.UseTextOptions = True
        Me.txtQXBANCle.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtQXBANCle.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtQXBANCle.Properties.MaxLength = 2
        Me.txtQXBANCle.Size = New System.Drawing.Size(29, 20)
        Me.txtQXBANCle.TabIndex = 1
        Me.txtQXBANCle.TextAlign = "Center"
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
        Me.txtQXBANQX.Location = New System.Drawing.Point(0, 3)
        Me.txtQXBANQX.Name = "txtQXBANQX"
        Me.txtQXBANQX.Properties.Appearance.Options.UseTextOptions = True
        Me.txtQXBANQX.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtQXBANQX.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtQXBANQX.Properties.MaxLength = 2
        Me.txtQXBANQX.Properties.ReadOnly = True
        Me.txtQXBANQX.Size = New System.Drawing.Size(29, 20)
        Me.txtQXBANQX.TabIndex = 0
        Me.txtQXBANQX.TabStop = False
        Me.txtQXBANQX.TextAlign = "Center"
        '
        'txtNomBanque
        '
        Me.txtNomBanque.Enabled = False
        Me.txtNomBanque.Location = New System.Drawing.Point(775, 114)
        Me.txtNomBanque.Name = "txtNomBanque"
        Me.txtNomBanque.Size = New System.Drawing.Size(92, 20)
        Me.txtNomBanque.TabIndex = 1000
        Me.txtNomBanque.TabStop = False
        Me.txtNomBanque.Visible = False
        '
        'pnlIbanBban
        '
        Me.pnlIbanBban.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlIbanBban.Controls.Add(Me.pnlIban)
        Me.pnlIbanBban.Controls.Add(Me.lblIban1)
        Me.pnlIbanBban.Location = New System.Drawing.Point(0, 81)
        Me.pnlIbanBban.Name = "pnlIbanBban"
        Me.pnlIbanBban.Size = New System.Drawing.Size(561, 27)
        Me.pnlIbanBban.TabIndex = 3
        '
        'pnlIban
        '
        Me.pnlIban.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnlIban.Appearance.Options.UseBackColor = True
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
        Me.pnlIban.Location = New System.Drawing.Point(83, 0)
        Me.pnlIban.Name = "pnlIban"
        Me.pnlIban.Size = New System.Drawing.Size(435, 26)
        Me.pnlIban.TabIndex = 999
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
        Me.txtIban10.TabIndex = 1002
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
        Me.txtIban9.TabIndex = 1001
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
        Me.txtIban1.EditValue = ""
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
        'lblIban1
        '
        Me.lblIban1.Location = New System.Drawing.Point(1, 5)
        Me.lblIban1.Name = "lblIban1"
        Me.lblIban1.Size = New System.Drawing.Size(24, 13)
        Me.lblIban1.TabIndex = 999
        Me.lblIban1.Text = "IBAN"
        '
        'lblCodeBic
        '
        Me.lblCodeBic.Location = New System.Drawing.Point(0, 114)
        Me.lblCodeBic.Name = "lblCodeBic"
        Me.lblCodeBic.Size = New System.Drawing.Size(45, 13)
        Me.lblCodeBic.TabIndex = 999
        Me.lblCodeBic.Text = "Code BIC"
        '
        'btnListeBanques
        '
        Me.btnListeBanques.Image = My.Resources.Resources.selection_find
        Me.btnListeBanques.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnListeBanques.Location = New System.Drawing.Point(733, 20)
        Me.btnListeBanques.Name = "btnListeBanques"
        Me.btnListeBanques.Size = New System.Drawing.Size(24, 24)
        Me.btnListeBanques.TabIndex = 1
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
        Me.ToolTipController1.ToolTipLocation = DevExpress.Utils.ToolTipLocation.[Default]
        Me.ToolTipController1.ToolTipType = DevExpress.Utils.ToolTipType.Standard
        '
        'btnNouveauCompte
        '
        Me.btnNouveauCompte.CausesValidation = False
        Me.btnNouveauCompte.Location = New System.Drawing.Point(766, 20)
        Me.btnNouveauCompte.Name = "btnNouveauCompte"
        Me.btnNouveauCompte.Size = New System.Drawing.Size(101, 25)
        Me.btnNouveauCompte.TabIndex = 999
        Me.btnNouveauCompte.TabStop = False
        Me.btnNouveauCompte.Text = "Nouveau"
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
        Me.lbcCompte.Size = New System.Drawing.Size(879, 21)
        Me.lbcCompte.TabIndex = 999
        Me.lbcCompte.Text = "Comptes bancaires associés"
        '
        'lblPaysBanque
        '
        Me.lblPaysBanque.Location = New System.Drawing.Point(0, 53)
        Me.lblPaysBanque.Name = "lblPaysBanque"
        Me.lblPaysBanque.Size = New System.Drawing.Size(32, 13)
        Me.lblPaysBanque.TabIndex = 999
        Me.lblPaysBanque.Text = "Pays *"
        '
        'BoutonTooltip1
        '
        Me.BoutonTooltip1.ControlSuivant = Me.txtCodeBic
        Me.BoutonTooltip1.Image = CType(resources.GetObject("BoutonTooltip1.Image"), System.Drawing.Image)
        Me.BoutonTooltip1.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BoutonTooltip1.Location = New System.Drawing.Point(60, 109)
        Me.BoutonTooltip1.Name = "BoutonTooltip1"
        Me.BoutonTooltip1.Size = New System.Drawing.Size(20, 22)
        Me.BoutonTooltip1.TabIndex = 999
        Me.BoutonTooltip1.TabStop = False
        Me.BoutonTooltip1.Texte = "BIC"
        Me.BoutonTooltip1.ToolTip = "Saisissez l'IBAN, le BIC de la banque apparaîtra" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "automatiquement si celui-ci n'est pa" & _
                    "s déjà renseigné."
        '
        'txtCodeBic
        '
        Me.txtCodeBic.AutoriserCaractEspace = False
        Me.txtCodeBic.AutoriserCaractNonAlphaNum = False
        Me.txtCodeBic.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtCodeBic.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtCodeBic.CharacterCasing = "Upper"
        Me.txtCodeBic.EditValue = ""
        Me.txtCodeBic.Location = New System.Drawing.Point(83, 111)
        Me.txtCodeBic.MaxLength = 11
        Me.txtCodeBic.Name = "txtCodeBic"
        Me.txtCodeBic.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtCodeBic.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCodeBic.Properties.MaxLength = 11
        Me.txtCodeBic.ReadOnlyTexte = False
        Me.txtCodeBic.Size = New System.Drawing.Size(141, 20)
        Me.txtCodeBic.TabIndex = 0
        Me.txtCodeBic.TabStop = False
        Me.txtCodeBic.TextAlign = ""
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
        Me.cboCodePaysBanque.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cboCodePaysBanque.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCodePaysBanque.DropDownWidth = 392
        Me.cboCodePaysBanque.Location = New System.Drawing.Point(83, 51)
        Me.cboCodePaysBanque.MaxDropDownItems = 6
        Me.cboCodePaysBanque.MaxLength = 70
        Me.cboCodePaysBanque.Name = "cboCodePaysBanque"
        Me.cboCodePaysBanque.Size = New System.Drawing.Size(639, 21)
        Me.cboCodePaysBanque.TabIndex = 1
        '
        'btnSupprimerCompte
        '
        Me.btnSupprimerCompte.CausesValidation = False
        Me.btnSupprimerCompte.Enabled = False
        Me.btnSupprimerCompte.Location = New System.Drawing.Point(766, 51)
        Me.btnSupprimerCompte.Name = "btnSupprimerCompte"
        Me.btnSupprimerCompte.Size = New System.Drawing.Size(101, 25)
        Me.btnSupprimerCompte.TabIndex = 999
        Me.btnSupprimerCompte.TabStop = False
        Me.btnSupprimerCompte.Text = "Supprimer"
        '
        'cbosCompte
        '
        Me.cbosCompte.AutoriserAutoCompletion = False
        Me.cbosCompte.AutoriserCaractAlpha = True
        Me.cbosCompte.AutoriserCaractEspace = True
        Me.cbosCompte.AutoriserCaractNonAlphaNum = True
        Me.cbosCompte.AutoriserCaractNonAlphaNumSEPA = False
        Me.cbosCompte.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.cbosCompte.CausesValidation = False
        Me.cbosCompte.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cbosCompte.DropDownWidth = 392
        Me.cbosCompte.Location = New System.Drawing.Point(82, 21)
        Me.cbosCompte.MaxDropDownItems = 6
        Me.cbosCompte.MaxLength = 70
        Me.cbosCompte.Name = "cbosCompte"
        Me.cbosCompte.Size = New System.Drawing.Size(640, 21)
        Me.cbosCompte.TabIndex = 0
        '
        'gbxGroupes
        '
        Me.gbxGroupes.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxGroupes.Controls.Add(Me.LabelControl2)
        Me.gbxGroupes.Controls.Add(Me.pnlGridGroupe)
        Me.gbxGroupes.Controls.Add(Me.btnDissocier)
        Me.gbxGroupes.Controls.Add(Me.btnAssocier)
        Me.gbxGroupes.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbxGroupes.Location = New System.Drawing.Point(0, 535)
        Me.gbxGroupes.Name = "gbxGroupes"
        Me.gbxGroupes.Size = New System.Drawing.Size(879, 156)
        Me.gbxGroupes.TabIndex = 3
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
        Me.LabelControl2.Size = New System.Drawing.Size(879, 21)
        Me.LabelControl2.TabIndex = 999
        Me.LabelControl2.Text = "Groupe(s) associé(s) au compte"
        '
        'pnlGridGroupe
        '
        Me.pnlGridGroupe.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pnlGridGroupe.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.pnlGridGroupe.Appearance.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.pnlGridGroupe.Appearance.Options.UseBorderColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.pnlGridGroupe.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.pnlGridGroupe.Controls.Add(Me.GridControlGroupe)
        Me.pnlGridGroupe.Controls.Add(Me.lstNomsGroupes)
        Me.pnlGridGroupe.Location = New System.Drawing.Point(0, 24)
        Me.pnlGridGroupe.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.pnlGridGroupe.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlGridGroupe.Name = "pnlGridGroupe"
        Me.pnlGridGroupe.Size = New System.Drawing.Size(783, 129)
        Me.pnlGridGroupe.TabIndex = 0
        '
        'GridControlGroupe
        '
        Me.GridControlGroupe.DataMember = "TableGroupe"
        Me.GridControlGroupe.DataSource = Me.DataSetGroupe
        Me.GridControlGroupe.Location = New System.Drawing.Point(0, 0)
        Me.GridControlGroupe.MainView = Me.GridViewGroupe
        Me.GridControlGroupe.Name = "GridControlGroupe"
        Me.GridControlGroupe.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemComboBoxRepere, Me.RepositoryItemTextEditMontant, Me.RepositoryItemTextEditCFONB, Me.RepositoryItemTextEditNbJourAvantExp, Me.RepositoryItemCheckEditPaiementImm})
        Me.GridControlGroupe.Size = New System.Drawing.Size(783, 129)
        Me.GridControlGroupe.TabIndex = 999
        Me.GridControlGroupe.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewGroupe})
        '
        'DataSetGroupe
        '
        Me.DataSetGroupe.DataSetName = "NewDataSet"
        Me.DataSetGroupe.Tables.AddRange(New System.Data.DataTable() {Me.DataTableGroupe})
        '
        'DataTableGroupe
        '
        Me.DataTableGroupe.Columns.AddRange(New System.Data.DataColumn() {Me.DEST_REPERE, Me.DEST_MONTANT, Me.DEST_REF_ID, Me.DEST_RI, Me.MODIF_MONTANT_ACCEPTEE, Me.PAIEMENT_IMMEDIAT, Me.NB_JOURS_AVANT_EXPIRATION})
        Me.DataTableGroupe.TableName = "TableGroupe"
        '
        'DEST_REPERE
        '
        Me.DEST_REPERE.ColumnName = "DEST_REPERE"
        '
        'DEST_MONTANT
        '
        Me.DEST_MONTANT.ColumnName = "DEST_MONTANT"
        Me.DEST_MONTANT.DataType = GetType(Double)
        '
        'DEST_REF_ID
        '
        Me.DEST_REF_ID.ColumnName = "DEST_REF_ID"
        '
        'DEST_RI
        '
        Me.DEST_RI.ColumnName = "DEST_RI"
        '
        'MODIF_MONTANT_ACCEPTEE
        '
        Me.MODIF_MONTANT_ACCEPTEE.ColumnName = "MODIF_MONTANT_ACCEPTEE"
        Me.MODIF_MONTANT_ACCEPTEE.DataType = GetType(Boolean)
        '
        'PAIEMENT_IMMEDIAT
        '
        Me.PAIEMENT_IMMEDIAT.ColumnName = "PAIEMENT_IMMEDIAT"
        Me.PAIEMENT_IMMEDIAT.DataType = GetType(Boolean)
        '
        'NB_JOURS_AVANT_EXPIRATION
        '
        Me.NB_JOURS_AVANT_EXPIRATION.ColumnName = "NB_JOURS_AVANT_EXPIRATION"
        '
        'GridViewGroupe
        '
        Me.GridViewGroupe.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colDEST_REPERE, Me.colDEST_MONTANT, Me.colDEST_REF_ID, Me.colDEST_RI, Me.colMODIF_MONTANT_ACCEPTEE, Me.colPAIEMENT_IMMEDIAT, Me.colNB_JOURS_AVANT_EXPIRATION})
        Me.GridViewGroupe.GridControl = Me.GridControlGroupe
        Me.GridViewGroupe.Name = "GridViewGroupe"
        Me.GridViewGroupe.OptionsBehavior.EditorShowMode = DevExpress.Utils.EditorShowMode.MouseDown
        Me.GridViewGroupe.OptionsMenu.EnableColumnMenu = False
        Me.GridViewGroupe.OptionsView.ShowGroupPanel = False
        Me.GridViewGroupe.OptionsView.ShowIndicator = False
        '
        'colDEST_REPERE
        '
        Me.colDEST_REPERE.Caption = "Groupe"
        Me.colDEST_REPERE.ColumnEdit = Me.RepositoryItemComboBoxRepere
        Me.colDEST_REPERE.FieldName = "DEST_REPERE"
        Me.colDEST_REPERE.Name = "colDEST_REPERE"
        Me.colDEST_REPERE.OptionsColumn.AllowEdit = False
        Me.colDEST_REPERE.OptionsFilter.AllowFilter = False
        Me.colDEST_REPERE.Visible = True
        Me.colDEST_REPERE.VisibleIndex = 0
        Me.colDEST_REPERE.Width = 97
        '
        'RepositoryItemComboBoxRepere
        '
        Me.RepositoryItemComboBoxRepere.AutoHeight = False
        Me.RepositoryItemComboBoxRepere.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBoxRepere.Name = "RepositoryItemComboBoxRepere"
        '
        'colDEST_MONTANT
        '
        Me.colDEST_MONTANT.AppearanceCell.Options.UseTextOptions = True
        Me.colDEST_MONTANT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colDEST_MONTANT.AppearanceHeader.Options.UseTextOptions = True
        Me.colDEST_MONTANT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colDEST_MONTANT.Caption = "Montant (EUR)"
        Me.colDEST_MONTANT.ColumnEdit = Me.RepositoryItemTextEditMontant
        Me.colDEST_MONTANT.FieldName = "DEST_MONTANT"
        Me.colDEST_MONTANT.Name = "colDEST_MONTANT"
        Me.colDEST_MONTANT.OptionsFilter.AllowFilter = False
        Me.colDEST_MONTANT.Visible = True
        Me.colDEST_MONTANT.VisibleIndex = 1
        Me.colDEST_MONTANT.Width = 88
        '
        'RepositoryItemTextEditMontant
        '
        Me.RepositoryItemTextEditMontant.AutoHeight = False
        Me.RepositoryItemTextEditMontant.Mask.EditMask = "#,###,###,##0.00"
        Me.RepositoryItemTextEditMontant.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.RepositoryItemTextEditMontant.Mask.UseMaskAsDisplayFormat = True
        Me.RepositoryItemTextEditMontant.Name = "RepositoryItemTextEditMontant"
        '
        'colDEST_REF_ID
        '
        Me.colDEST_REF_ID.Caption = "Référence"
        Me.colDEST_REF_ID.ColumnEdit = Me.RepositoryItemTextEditCFONB
        Me.colDEST_REF_ID.FieldName = "DEST_REF_ID"
        Me.colDEST_REF_ID.Name = "colDEST_REF_ID"
        Me.colDEST_REF_ID.OptionsFilter.AllowFilter = False
        Me.colDEST_REF_ID.Visible = True
        Me.colDEST_REF_ID.VisibleIndex = 2
        Me.colDEST_REF_ID.Width = 116
        '
        'RepositoryItemTextEditCFONB
        '
        Me.RepositoryItemTextEditCFONB.AutoHeight = False
        Me.RepositoryItemTextEditCFONB.Mask.EditMask = "[\-0-9A-Z/.*() ]{0,10}"
        Me.RepositoryItemTextEditCFONB.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.RepositoryItemTextEditCFONB.Name = "RepositoryItemTextEditCFONB"
        '
        'colDEST_RI
        '
        Me.colDEST_RI.Caption = "Motif"
        Me.colDEST_RI.ColumnEdit = Me.RepositoryItemTextEditCFONB
        Me.colDEST_RI.FieldName = "DEST_RI"
        Me.colDEST_RI.Name = "colDEST_RI"
        Me.colDEST_RI.OptionsFilter.AllowFilter = False
        Me.colDEST_RI.Visible = True
        Me.colDEST_RI.VisibleIndex = 3
        Me.colDEST_RI.Width = 151
        '
        'colMODIF_MONTANT_ACCEPTEE
        '
        Me.colMODIF_MONTANT_ACCEPTEE.Caption = "Modif Paiement Acc."
        Me.colMODIF_MONTANT_ACCEPTEE.FieldName = "MODIF_MONTANT_ACCEPTEE"
        Me.colMODIF_MONTANT_ACCEPTEE.Name = "colMODIF_MONTANT_ACCEPTEE"
        Me.colMODIF_MONTANT_ACCEPTEE.UnboundType = DevExpress.Data.UnboundColumnType.[Boolean]
        Me.colMODIF_MONTANT_ACCEPTEE.Visible = True
        Me.colMODIF_MONTANT_ACCEPTEE.VisibleIndex = 4
        Me.colMODIF_MONTANT_ACCEPTEE.Width = 123
        '
        'colPAIEMENT_IMMEDIAT
        '
        Me.colPAIEMENT_IMMEDIAT.Caption = "Paiement Imm."
        Me.colPAIEMENT_IMMEDIAT.ColumnEdit = Me.RepositoryItemCheckEditPaiementImm
        Me.colPAIEMENT_IMMEDIAT.FieldName = "PAIEMENT_IMMEDIAT"
        Me.colPAIEMENT_IMMEDIAT.Name = "colPAIEMENT_IMMEDIAT"
        Me.colPAIEMENT_IMMEDIAT.UnboundType = DevExpress.Data.UnboundColumnType.[Boolean]
        Me.colPAIEMENT_IMMEDIAT.Visible = True
        Me.colPAIEMENT_IMMEDIAT.VisibleIndex = 5
        Me.colPAIEMENT_IMMEDIAT.Width = 93
        '
        'RepositoryItemCheckEditPaiementImm
        '
        Me.RepositoryItemCheckEditPaiementImm.AutoHeight = False
        Me.RepositoryItemCheckEditPaiementImm.FullFocusRect = True
        Me.RepositoryItemCheckEditPaiementImm.Name = "RepositoryItemCheckEditPaiementImm"
        Me.RepositoryItemCheckEditPaiementImm.NullStyle = DevExpress.XtraEditors.Controls.StyleIndeterminate.Grayed
        '
        'colNB_JOURS_AVANT_EXPIRATION
        '
        Me.colNB_JOURS_AVANT_EXPIRATION.Caption = "Nb jour avant exp."
        Me.colNB_JOURS_AVANT_EXPIRATION.ColumnEdit = Me.RepositoryItemTextEditNbJourAvantExp
        Me.colNB_JOURS_AVANT_EXPIRATION.FieldName = "NB_JOURS_AVANT_EXPIRATION"
        Me.colNB_JOURS_AVANT_EXPIRATION.Name = "colNB_JOURS_AVANT_EXPIRATION"
        Me.colNB_JOURS_AVANT_EXPIRATION.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        Me.colNB_JOURS_AVANT_EXPIRATION.Visible = True
        Me.colNB_JOURS_AVANT_EXPIRATION.VisibleIndex = 6
        Me.colNB_JOURS_AVANT_EXPIRATION.Width = 111
        '
        'RepositoryItemTextEditNbJourAvantExp
        '
        Me.RepositoryItemTextEditNbJourAvantExp.AutoHeight = False
        Me.RepositoryItemTextEditNbJourAvantExp.Mask.EditMask = "d"
        Me.RepositoryItemTextEditNbJourAvantExp.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.RepositoryItemTextEditNbJourAvantExp.Name = "RepositoryItemTextEditNbJourAvantExp"
        '
        'lstNomsGroupes
        '
        Me.lstNomsGroupes.Location = New System.Drawing.Point(0, 0)
        Me.lstNomsGroupes.Name = "lstNomsGroupes"
        Me.lstNomsGroupes.Size = New System.Drawing.Size(144, 30)
        Me.lstNomsGroupes.TabIndex = 999
        Me.lstNomsGroupes.Visible = False
        '
        'btnDissocier
        '
        Me.btnDissocier.CausesValidation = False
        Me.btnDissocier.Enabled = False
        Me.btnDissocier.Location = New System.Drawing.Point(793, 58)
        Me.btnDissocier.Name = "btnDissocier"
        Me.btnDissocier.Size = New System.Drawing.Size(75, 24)
        Me.btnDissocier.TabIndex = 999
        Me.btnDissocier.TabStop = False
        Me.btnDissocier.Text = "Dissocier"
        '
        'btnAssocier
        '
        Me.btnAssocier.CausesValidation = False
        Me.btnAssocier.Enabled = False
        Me.btnAssocier.Location = New System.Drawing.Point(793, 26)
        Me.btnAssocier.Name = "btnAssocier"
        Me.btnAssocier.Size = New System.Drawing.Size(75, 25)
        Me.btnAssocier.TabIndex = 999
        Me.btnAssocier.TabStop = False
        Me.btnAssocier.Text = "Associer"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel1.Controls.Add(Me.btnHistorique)
        Me.Panel1.Controls.Add(Me.LabelControl4)
        Me.Panel1.Controls.Add(Me.btnMasquerUltimate)
        Me.Panel1.Controls.Add(Me.btnMasquerDetail)
        Me.Panel1.Controls.Add(Me.btnMontrerDetail)
        Me.Panel1.Controls.Add(Me.btnEnrEtNouveau)
        Me.Panel1.Controls.Add(Me.btnEnregistrer)
        Me.Panel1.Controls.Add(Me.btnQuitter)
        Me.Panel1.Controls.Add(Me.btnMontrerUltimate)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(4, 719)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(922, 40)
        Me.Panel1.TabIndex = 999
        '
        'btnHistorique
        '
        Me.btnHistorique.Enabled = False
        Me.btnHistorique.Location = New System.Drawing.Point(234, 8)
        Me.btnHistorique.Name = "btnHistorique"
        Me.btnHistorique.Size = New System.Drawing.Size(59, 25)
        Me.btnHistorique.TabIndex = 1001
        Me.btnHistorique.Text = "Historique"
        Me.btnHistorique.Visible = False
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
        Me.LabelControl4.Size = New System.Drawing.Size(922, 3)
        Me.LabelControl4.TabIndex = 999
        '
        'btnMasquerDetail
        '
        Me.btnMasquerDetail.CausesValidation = False
        Me.btnMasquerDetail.Location = New System.Drawing.Point(15, 9)
        Me.btnMasquerDetail.Name = "btnMasquerDetail"
        Me.btnMasquerDetail.Size = New System.Drawing.Size(80, 24)
        Me.btnMasquerDetail.TabIndex = 0
        Me.btnMasquerDetail.Text = "<< Groupes"
        '
        'btnMontrerDetail
        '
        Me.btnMontrerDetail.CausesValidation = False
        Me.btnMontrerDetail.Location = New System.Drawing.Point(15, 9)
        Me.btnMontrerDetail.Name = "btnMontrerDetail"
        Me.btnMontrerDetail.Size = New System.Drawing.Size(80, 24)
        Me.btnMontrerDetail.TabIndex = 1
        Me.btnMontrerDetail.Text = ">> Groupes"
        '
        'btnEnrEtNouveau
        '
        Me.btnEnrEtNouveau.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnEnrEtNouveau.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnEnrEtNouveau.Location = New System.Drawing.Point(579, 9)
        Me.btnEnrEtNouveau.Name = "btnEnrEtNouveau"
        Me.btnEnrEtNouveau.Size = New System.Drawing.Size(136, 24)
        Me.btnEnrEtNouveau.TabIndex = 4
        Me.btnEnrEtNouveau.Text = "Enregistrer et Nouveau"
        '
        'btnEnregistrer
        '
        Me.btnEnregistrer.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnEnregistrer.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnEnregistrer.Location = New System.Drawing.Point(721, 9)
        Me.btnEnregistrer.Name = "btnEnregistrer"
        Me.btnEnregistrer.Size = New System.Drawing.Size(81, 24)
        Me.btnEnregistrer.TabIndex = 5
        Me.btnEnregistrer.Text = "Enregistrer"
        '
        'btnQuitter
        '
        Me.btnQuitter.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnQuitter.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnQuitter.Location = New System.Drawing.Point(808, 9)
        Me.btnQuitter.Name = "btnQuitter"
        Me.btnQuitter.Size = New System.Drawing.Size(81, 24)
        Me.btnQuitter.TabIndex = 6
        Me.btnQuitter.Text = "Quitter"
        '
        'PanelSeparComptesGroupes
        '
        Me.PanelSeparComptesGroupes.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelSeparComptesGroupes.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelSeparComptesGroupes.Location = New System.Drawing.Point(0, 526)
        Me.PanelSeparComptesGroupes.Name = "PanelSeparComptesGroupes"
        Me.PanelSeparComptesGroupes.Size = New System.Drawing.Size(879, 9)
        Me.PanelSeparComptesGroupes.TabIndex = 999
        '
        'PanelSeparUltimateCompte
        '
        Me.PanelSeparUltimateCompte.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelSeparUltimateCompte.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelSeparUltimateCompte.Location = New System.Drawing.Point(0, 354)
        Me.PanelSeparUltimateCompte.Name = "PanelSeparUltimateCompte"
        Me.PanelSeparUltimateCompte.Size = New System.Drawing.Size(879, 8)
        Me.PanelSeparUltimateCompte.TabIndex = 999
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.gbxGroupes)
        Me.PanelControl1.Controls.Add(Me.PanelSeparComptesGroupes)
        Me.PanelControl1.Controls.Add(Me.gbxCompte)
        Me.PanelControl1.Controls.Add(Me.PanelSeparUltimateCompte)
        Me.PanelControl1.Controls.Add(Me.gbxUltimateDebtor)
        Me.PanelControl1.Controls.Add(Me.PanelSepardestinataireUltimate)
        Me.PanelControl1.Controls.Add(Me.gbxDest)
        Me.PanelControl1.Location = New System.Drawing.Point(19, 16)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(879, 694)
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
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(922, 715)
        Me.XtraScrollableControl1.TabIndex = 1000
        '
        'FormDestinataireSMR
        '
        Me.AllowDrop = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.CancelButton = Me.btnQuitter
        Me.ClientSize = New System.Drawing.Size(930, 759)
        Me.Controls.Add(Me.XtraScrollableControl1)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.HelpButton = True
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormDestinataireSMR"
        Me.Padding = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Destinataire"
        CType(Me.gbxDest, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxDest.ResumeLayout(False)
        Me.gbxDest.PerformLayout()
        CType(Me.txtAdresse1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAdresse2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboCodePays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIdentification.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRaisonSociale.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbosCodeDest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbxUltimateDebtor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxUltimateDebtor.ResumeLayout(False)
        Me.gbxUltimateDebtor.PerformLayout()
        CType(Me.txtUltimateDebtorIdentification.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbosCodeUltimateDebtorDest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUltimateDebtorAdresse1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUltimateDebtorAdresse2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboUltimateDebtorCodePays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbxCompte, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxCompte.ResumeLayout(False)
        Me.gbxCompte.PerformLayout()
        CType(Me.pnlQXBAN, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlQXBAN.ResumeLayout(False)
        Me.pnlQXBAN.PerformLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.txtQXBANIdentifiantInterneBIC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtQXBANBIC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtQXBANCle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtQXBANQX.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNomBanque.Properties, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.txtCodeBic.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboCodePaysBanque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbosCompte, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbxGroupes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxGroupes.ResumeLayout(False)
        CType(Me.pnlGridGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlGridGroupe.ResumeLayout(False)
        CType(Me.GridControlGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSetGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxRepere, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEditMontant, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEditCFONB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEditPaiementImm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEditNbJourAvantExp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lstNomsGroupes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.PanelSeparComptesGroupes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelSeparUltimateCompte, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraScrollableControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
