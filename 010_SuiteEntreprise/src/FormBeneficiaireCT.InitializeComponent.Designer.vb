Partial Class FormBeneficiaireCT
    Inherits DevExpress.XtraEditors.XtraForm

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormBeneficiaireCT))
        Me.gbxBenef = New DevExpress.XtraEditors.PanelControl()
        Me.lblAdresse1 = New DevExpress.XtraEditors.LabelControl()
        Me.lblAdresse2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtAdresse1 = New ControlUtil.TextboxAlphaNum()
        Me.txtAdresse2 = New ControlUtil.TextboxAlphaNum()
        Me.Label5 = New DevExpress.XtraEditors.LabelControl()
        Me.cboCodePays = New ControlUtil.ComboAlphaNum()
        Me.btnNouveauBenef = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.lblIdentification = New DevExpress.XtraEditors.LabelControl()
        Me.txtMail = New ControlUtil.TextboxAlphaNum()
        Me.lblMail = New DevExpress.XtraEditors.LabelControl()
        Me.txtIdentification = New ControlUtil.TextboxAlphaNum()
        Me.btnSupprimerBenef = New DevExpress.XtraEditors.SimpleButton()
        Me.txtRaisonSociale = New ControlUtil.TextboxAlphaNum()
        Me.lblRaisonSociale = New DevExpress.XtraEditors.LabelControl()
        Me.lblCode = New DevExpress.XtraEditors.LabelControl()
        Me.cbosCodeBenef = New ControlUtil.ComboAlphaNum()
        Me.btnMasquerUltimate = New DevExpress.XtraEditors.SimpleButton()
        Me.btnMontrerUltimate = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelSeparBeneficiaireUltimate = New System.Windows.Forms.Panel()
        Me.gbxUltimateCreditor = New DevExpress.XtraEditors.PanelControl()
        Me.btnNouveauUltimateCreditorBenef = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.lblUltimateCreditorIdentification = New DevExpress.XtraEditors.LabelControl()
        Me.txtUltimateCreditorIdentification = New ControlUtil.TextboxAlphaNum()
        Me.btnSupprimerUltimateCreditorBenef = New DevExpress.XtraEditors.SimpleButton()
        Me.lblUltimateCreditorRaisonSociale = New DevExpress.XtraEditors.LabelControl()
        Me.cbosCodeUltimateCreditorBenef = New ControlUtil.ComboAlphaNum()
        Me.txtUltimateCreditorAdresse1 = New ControlUtil.TextboxAlphaNum()
        Me.txtUltimateCreditorAdresse2 = New ControlUtil.TextboxAlphaNum()
        Me.cboUltimateCreditorCodePays = New ControlUtil.ComboAlphaNum()
        Me.lblUltimateCreditorAdresse1 = New DevExpress.XtraEditors.LabelControl()
        Me.lblUltimateCreditorAdresse2 = New DevExpress.XtraEditors.LabelControl()
        Me.lblUltimateCreditorPays = New DevExpress.XtraEditors.LabelControl()
        Me.lblCompte = New DevExpress.XtraEditors.LabelControl()
        Me.gbxCompte = New DevExpress.XtraEditors.PanelControl()
        Me.txtNomBanque = New DevExpress.XtraEditors.TextEdit()
        Me.pnlIbanBban = New DevExpress.XtraEditors.PanelControl()
        Me.pnlIban = New DevExpress.XtraEditors.PanelControl()
        Me.txtIban10 = New ControlUtil.TextboxUtil()
        Me.txtIban9 = New ControlUtil.TextboxUtil()
        Me.txtIban8 = New ControlUtil.TextboxUtil()
        Me.txtIban7 = New ControlUtil.TextboxUtil()
        Me.txtIban6 = New ControlUtil.TextboxUtil()
        Me.txtIban5 = New ControlUtil.TextboxUtil()
        Me.txtIban4 = New ControlUtil.TextboxUtil()
        Me.txtIban3 = New ControlUtil.TextboxUtil()
        Me.txtIban2 = New ControlUtil.TextboxUtil()
        Me.txtIban1 = New ControlUtil.TextboxUtil()
        Me.lblIban1 = New DevExpress.XtraEditors.LabelControl()
        Me.lblCodeBic = New DevExpress.XtraEditors.LabelControl()
        Me.btnListeBanques = New DevExpress.XtraEditors.SimpleButton()
        Me.ToolTipController1 = New DevExpress.Utils.ToolTipController(Me.components)
        Me.btnNouveauCompte = New DevExpress.XtraEditors.SimpleButton()
        Me.lbcCompte = New DevExpress.XtraEditors.LabelControl()
        Me.lblPaysBanque = New DevExpress.XtraEditors.LabelControl()
        Me.BoutonTooltip1 = New ControlUtil.BoutonTooltip(Me.components)
        Me.txtCodeBic = New ControlUtil.TextboxAlphaNum()
        Me.cboCodePaysBanque = New ControlUtil.ComboAlphaNum()
        Me.btnSupprimerCompte = New DevExpress.XtraEditors.SimpleButton()
        Me.cbosCompte = New ControlUtil.ComboAlphaNum()
        Me.gbxGroupes = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.lblMotif = New DevExpress.XtraEditors.LabelControl()
        Me.txtMotif1 = New ControlUtil.TextboxAlphaNum()
        Me.pnlGridGroupe = New DevExpress.XtraEditors.PanelControl()
        Me.GridControlGroupe = New DevExpress.XtraGrid.GridControl()
        Me.DataSetGroupe = New System.Data.DataSet()
        Me.DataTableGroupe = New System.Data.DataTable()
        Me.BENEF_REPERE = New System.Data.DataColumn()
        Me.BENEF_MONTANT = New System.Data.DataColumn()
        Me.BENEF_REF_ID = New System.Data.DataColumn()
        Me.BENEF_RI = New System.Data.DataColumn()
        Me.GridViewGroupe = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colBENEF_REPERE = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemComboBoxRepere = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.colBENEF_MONTANT = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTextEditMontant = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colBENEF_REF_ID = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTextEditCFONB = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colBENEF_RI = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.lstNomsGroupes = New DevExpress.XtraEditors.ListBoxControl()
        Me.btnDissocier = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAssocier = New DevExpress.XtraEditors.SimpleButton()
        Me.Panel1 = New DevExpress.XtraEditors.PanelControl()
        Me.btnHistorique = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.btnMasquerDetail = New DevExpress.XtraEditors.SimpleButton()
        Me.btnMontrerDetail = New DevExpress.XtraEditors.SimpleButton()
        Me.btnEnrEtNouveau = New DevExpress.XtraEditors.SimpleButton()
        Me.btnEnregistrer = New DevExpress.XtraEditors.SimpleButton()
        Me.btnQuitter = New DevExpress.XtraEditors.SimpleButton()
        Me.PanelSeparComptesGroupes = New DevExpress.XtraEditors.PanelControl()
        Me.PanelSeparUltimateCompte = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.XtraScrollableControl1 = New DevExpress.XtraEditors.XtraScrollableControl()
        CType(Me.gbxBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxBenef.SuspendLayout()
        CType(Me.txtAdresse1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAdresse2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboCodePays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIdentification.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRaisonSociale.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbosCodeBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbxUltimateCreditor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxUltimateCreditor.SuspendLayout()
        CType(Me.txtUltimateCreditorIdentification.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbosCodeUltimateCreditorBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUltimateCreditorAdresse1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUltimateCreditorAdresse2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboUltimateCreditorCodePays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbxCompte, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxCompte.SuspendLayout()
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
        CType(Me.txtMotif1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlGridGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlGridGroupe.SuspendLayout()
        CType(Me.GridControlGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSetGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTableGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxRepere, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEditMontant, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEditCFONB, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'gbxBenef
        Me.gbxBenef.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxBenef.Controls.Add(Me.lblAdresse1)
        Me.gbxBenef.Controls.Add(Me.lblAdresse2)
        Me.gbxBenef.Controls.Add(Me.txtAdresse1)
        Me.gbxBenef.Controls.Add(Me.txtAdresse2)
        Me.gbxBenef.Controls.Add(Me.Label5)
        Me.gbxBenef.Controls.Add(Me.cboCodePays)
        Me.gbxBenef.Controls.Add(Me.btnNouveauBenef)
        Me.gbxBenef.Controls.Add(Me.LabelControl3)
        Me.gbxBenef.Controls.Add(Me.lblIdentification)
        Me.gbxBenef.Controls.Add(Me.txtMail)
        Me.gbxBenef.Controls.Add(Me.lblMail)
        Me.gbxBenef.Controls.Add(Me.txtIdentification)
        Me.gbxBenef.Controls.Add(Me.btnSupprimerBenef)
        Me.gbxBenef.Controls.Add(Me.txtRaisonSociale)
        Me.gbxBenef.Controls.Add(Me.lblRaisonSociale)
        Me.gbxBenef.Controls.Add(Me.lblCode)
        Me.gbxBenef.Controls.Add(Me.cbosCodeBenef)
        Me.gbxBenef.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbxBenef.Location = New System.Drawing.Point(0, 0)
        Me.gbxBenef.Name = "gbxBenef"
        Me.gbxBenef.Size = New System.Drawing.Size(618, 199)
        Me.gbxBenef.TabIndex = 0
        'lblAdresse1
        Me.lblAdresse1.Location = New System.Drawing.Point(0, 78)
        Me.lblAdresse1.Name = "lblAdresse1"
        Me.lblAdresse1.Size = New System.Drawing.Size(47, 13)
        Me.lblAdresse1.TabIndex = 999
        Me.lblAdresse1.Text = "N° et Rue"
        'lblAdresse2
        Me.lblAdresse2.Location = New System.Drawing.Point(0, 104)
        Me.lblAdresse2.Name = "lblAdresse2"
        Me.lblAdresse2.Size = New System.Drawing.Size(41, 13)
        Me.lblAdresse2.TabIndex = 999
        Me.lblAdresse2.Text = "CP - Ville"
        'txtAdresse1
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
        Me.txtAdresse1.Size = New System.Drawing.Size(434, 20)
        Me.txtAdresse1.TabIndex = 2
        Me.txtAdresse1.TextAlign = ""
        'txtAdresse2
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
        Me.txtAdresse2.Size = New System.Drawing.Size(434, 20)
        Me.txtAdresse2.TabIndex = 3
        Me.txtAdresse2.TextAlign = ""
        'Label5
        Me.Label5.Location = New System.Drawing.Point(0, 130)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(32, 13)
        Me.Label5.TabIndex = 999
        Me.Label5.Text = "Pays *"
        'cboCodePays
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
        Me.cboCodePays.Size = New System.Drawing.Size(434, 21)
        Me.cboCodePays.TabIndex = 4
        'btnNouveauBenef
        Me.btnNouveauBenef.CausesValidation = False
        Me.btnNouveauBenef.Location = New System.Drawing.Point(530, 14)
        Me.btnNouveauBenef.Name = "btnNouveauBenef"
        Me.btnNouveauBenef.Size = New System.Drawing.Size(75, 25)
        Me.btnNouveauBenef.TabIndex = 999
        Me.btnNouveauBenef.TabStop = False
        Me.btnNouveauBenef.Text = "Nouveau"
        'LabelControl3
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
        Me.LabelControl3.Size = New System.Drawing.Size(618, 21)
        Me.LabelControl3.TabIndex = 999
        Me.LabelControl3.Text = "Bénéficiaire"
        'lblIdentification
        Me.lblIdentification.Location = New System.Drawing.Point(0, 182)
        Me.lblIdentification.Name = "lblIdentification"
        Me.lblIdentification.Size = New System.Drawing.Size(50, 13)
        Me.lblIdentification.TabIndex = 999
        Me.lblIdentification.Text = "Identifiant"
        'txtMail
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
        Me.txtMail.Size = New System.Drawing.Size(434, 20)
        Me.txtMail.TabIndex = 5
        Me.txtMail.TextAlign = ""
        'lblMail
        Me.lblMail.Location = New System.Drawing.Point(0, 156)
        Me.lblMail.Name = "lblMail"
        Me.lblMail.Size = New System.Drawing.Size(28, 13)
        Me.lblMail.TabIndex = 999
        Me.lblMail.Text = "E-mail"
        'txtIdentification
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
        Me.txtIdentification.Size = New System.Drawing.Size(434, 20)
        Me.txtIdentification.TabIndex = 6
        Me.txtIdentification.TextAlign = ""
        'btnSupprimerBenef
        Me.btnSupprimerBenef.CausesValidation = False
        Me.btnSupprimerBenef.Enabled = False
        Me.btnSupprimerBenef.Location = New System.Drawing.Point(530, 39)
        Me.btnSupprimerBenef.Name = "btnSupprimerBenef"
        Me.btnSupprimerBenef.Size = New System.Drawing.Size(75, 25)
        Me.btnSupprimerBenef.TabIndex = 999
        Me.btnSupprimerBenef.TabStop = False
        Me.btnSupprimerBenef.Text = "Supprimer"
        Me.btnSupprimerBenef.Visible = False
        'txtRaisonSociale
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
        Me.txtRaisonSociale.Size = New System.Drawing.Size(434, 20)
        Me.txtRaisonSociale.TabIndex = 1
        Me.txtRaisonSociale.TextAlign = ""
        'lblRaisonSociale
        Me.lblRaisonSociale.Location = New System.Drawing.Point(0, 52)
        Me.lblRaisonSociale.Name = "lblRaisonSociale"
        Me.lblRaisonSociale.Size = New System.Drawing.Size(77, 13)
        Me.lblRaisonSociale.TabIndex = 999
        Me.lblRaisonSociale.Text = "Raison Sociale *"
        'lblCode
        Me.lblCode.Location = New System.Drawing.Point(0, 26)
        Me.lblCode.Name = "lblCode"
        Me.lblCode.Size = New System.Drawing.Size(34, 13)
        Me.lblCode.TabIndex = 999
        Me.lblCode.Text = "Code *"
        'cbosCodeBenef
        Me.cbosCodeBenef.AutoriserAutoCompletion = False
        Me.cbosCodeBenef.AutoriserCaractAlpha = True
        Me.cbosCodeBenef.AutoriserCaractEspace = True
        Me.cbosCodeBenef.AutoriserCaractNonAlphaNum = True
        Me.cbosCodeBenef.AutoriserCaractNonAlphaNumSEPA = False
        Me.cbosCodeBenef.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.cbosCodeBenef.CausesValidation = False
        Me.cbosCodeBenef.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cbosCodeBenef.DropDownWidth = 392
        Me.cbosCodeBenef.Items.AddRange(New Object() {"aaa", "bbb"})
        Me.cbosCodeBenef.Location = New System.Drawing.Point(83, 23)
        Me.cbosCodeBenef.MaxLength = 70
        Me.cbosCodeBenef.Name = "cbosCodeBenef"
        Me.cbosCodeBenef.Size = New System.Drawing.Size(434, 21)
        Me.cbosCodeBenef.StateCommon.ComboBox.Back.Color1 = System.Drawing.SystemColors.Window
        Me.cbosCodeBenef.TabIndex = 0
        'btnMasquerUltimate
        Me.btnMasquerUltimate.Location = New System.Drawing.Point(101, 9)
        Me.btnMasquerUltimate.Name = "btnMasquerUltimate"
        Me.btnMasquerUltimate.Size = New System.Drawing.Size(112, 23)
        Me.btnMasquerUltimate.TabIndex = 2
        Me.btnMasquerUltimate.Text = "<< Bénéficiaire final"
        Me.btnMasquerUltimate.Visible = False
        'btnMontrerUltimate
        Me.btnMontrerUltimate.Location = New System.Drawing.Point(101, 9)
        Me.btnMontrerUltimate.Name = "btnMontrerUltimate"
        Me.btnMontrerUltimate.Size = New System.Drawing.Size(112, 23)
        Me.btnMontrerUltimate.TabIndex = 3
        Me.btnMontrerUltimate.Text = ">> Bénéficiaire final"
        Me.btnMontrerUltimate.Visible = False
        'PanelSeparBeneficiaireUltimate
        Me.PanelSeparBeneficiaireUltimate.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelSeparBeneficiaireUltimate.Location = New System.Drawing.Point(0, 199)
        Me.PanelSeparBeneficiaireUltimate.Name = "PanelSeparBeneficiaireUltimate"
        Me.PanelSeparBeneficiaireUltimate.Size = New System.Drawing.Size(618, 8)
        Me.PanelSeparBeneficiaireUltimate.TabIndex = 999
        Me.PanelSeparBeneficiaireUltimate.Visible = False
        'gbxUltimateCreditor
        Me.gbxUltimateCreditor.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxUltimateCreditor.Controls.Add(Me.btnNouveauUltimateCreditorBenef)
        Me.gbxUltimateCreditor.Controls.Add(Me.LabelControl5)
        Me.gbxUltimateCreditor.Controls.Add(Me.lblUltimateCreditorIdentification)
        Me.gbxUltimateCreditor.Controls.Add(Me.txtUltimateCreditorIdentification)
        Me.gbxUltimateCreditor.Controls.Add(Me.btnSupprimerUltimateCreditorBenef)
        Me.gbxUltimateCreditor.Controls.Add(Me.lblUltimateCreditorRaisonSociale)
        Me.gbxUltimateCreditor.Controls.Add(Me.cbosCodeUltimateCreditorBenef)
        Me.gbxUltimateCreditor.Controls.Add(Me.txtUltimateCreditorAdresse1)
        Me.gbxUltimateCreditor.Controls.Add(Me.txtUltimateCreditorAdresse2)
        Me.gbxUltimateCreditor.Controls.Add(Me.cboUltimateCreditorCodePays)
        Me.gbxUltimateCreditor.Controls.Add(Me.lblUltimateCreditorAdresse1)
        Me.gbxUltimateCreditor.Controls.Add(Me.lblUltimateCreditorAdresse2)
        Me.gbxUltimateCreditor.Controls.Add(Me.lblUltimateCreditorPays)
        Me.gbxUltimateCreditor.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbxUltimateCreditor.Location = New System.Drawing.Point(0, 207)
        Me.gbxUltimateCreditor.Name = "gbxUltimateCreditor"
        Me.gbxUltimateCreditor.Size = New System.Drawing.Size(618, 147)
        Me.gbxUltimateCreditor.TabIndex = 1
        Me.gbxUltimateCreditor.Visible = False
        'btnNouveauUltimateCreditorBenef
        Me.btnNouveauUltimateCreditorBenef.CausesValidation = False
        Me.btnNouveauUltimateCreditorBenef.Location = New System.Drawing.Point(530, 14)
        Me.btnNouveauUltimateCreditorBenef.Name = "btnNouveauUltimateCreditorBenef"
        Me.btnNouveauUltimateCreditorBenef.Size = New System.Drawing.Size(75, 23)
        Me.btnNouveauUltimateCreditorBenef.TabIndex = 999
        Me.btnNouveauUltimateCreditorBenef.TabStop = False
        Me.btnNouveauUltimateCreditorBenef.Text = "Nouveau"
        'LabelControl5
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
        Me.LabelControl5.Size = New System.Drawing.Size(618, 21)
        Me.LabelControl5.TabIndex = 999
        Me.LabelControl5.Text = "Bénéficiaires finaux associés (facultatif)"
        'lblUltimateCreditorIdentification
        Me.lblUltimateCreditorIdentification.Location = New System.Drawing.Point(0, 128)
        Me.lblUltimateCreditorIdentification.Name = "lblUltimateCreditorIdentification"
        Me.lblUltimateCreditorIdentification.Size = New System.Drawing.Size(50, 13)
        Me.lblUltimateCreditorIdentification.TabIndex = 999
        Me.lblUltimateCreditorIdentification.Text = "Identifiant"
        'txtUltimateCreditorIdentification
        Me.txtUltimateCreditorIdentification.AutoriserCaractEspace = True
        Me.txtUltimateCreditorIdentification.AutoriserCaractNonAlphaNum = False
        Me.txtUltimateCreditorIdentification.AutoriserCaractNonAlphaNumSEPA = True
        Me.txtUltimateCreditorIdentification.AutoriserCaractSpeciaux = New String(-1) {}
        Me.txtUltimateCreditorIdentification.CharacterCasing = "Upper"
        Me.txtUltimateCreditorIdentification.EditValue = ""
        Me.txtUltimateCreditorIdentification.Location = New System.Drawing.Point(83, 127)
        Me.txtUltimateCreditorIdentification.MaxLength = 35
        Me.txtUltimateCreditorIdentification.Name = "txtUltimateCreditorIdentification"
        Me.txtUltimateCreditorIdentification.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtUltimateCreditorIdentification.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtUltimateCreditorIdentification.Properties.MaxLength = 35
        Me.txtUltimateCreditorIdentification.ReadOnlyTexte = False
        Me.txtUltimateCreditorIdentification.Size = New System.Drawing.Size(434, 20)
        Me.txtUltimateCreditorIdentification.TabIndex = 4
        Me.txtUltimateCreditorIdentification.TextAlign = ""
        'btnSupprimerUltimateCreditorBenef
        Me.btnSupprimerUltimateCreditorBenef.CausesValidation = False
        Me.btnSupprimerUltimateCreditorBenef.Enabled = False
        Me.btnSupprimerUltimateCreditorBenef.Location = New System.Drawing.Point(530, 37)
        Me.btnSupprimerUltimateCreditorBenef.Name = "btnSupprimerUltimateCreditorBenef"
        Me.btnSupprimerUltimateCreditorBenef.Size = New System.Drawing.Size(75, 23)
        Me.btnSupprimerUltimateCreditorBenef.TabIndex = 999
        Me.btnSupprimerUltimateCreditorBenef.TabStop = False
        Me.btnSupprimerUltimateCreditorBenef.Text = "Supprimer"
        'lblUltimateCreditorRaisonSociale
        Me.lblUltimateCreditorRaisonSociale.Location = New System.Drawing.Point(0, 24)
        Me.lblUltimateCreditorRaisonSociale.Name = "lblUltimateCreditorRaisonSociale"
        Me.lblUltimateCreditorRaisonSociale.Size = New System.Drawing.Size(68, 13)
        Me.lblUltimateCreditorRaisonSociale.TabIndex = 999
        Me.lblUltimateCreditorRaisonSociale.Text = "Raison Sociale"
        'cbosCodeUltimateCreditorBenef
        Me.cbosCodeUltimateCreditorBenef.AutoriserAutoCompletion = False
        Me.cbosCodeUltimateCreditorBenef.AutoriserCaractAlpha = True
        Me.cbosCodeUltimateCreditorBenef.AutoriserCaractEspace = True
        Me.cbosCodeUltimateCreditorBenef.AutoriserCaractNonAlphaNum = True
        Me.cbosCodeUltimateCreditorBenef.AutoriserCaractNonAlphaNumSEPA = False
        Me.cbosCodeUltimateCreditorBenef.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.cbosCodeUltimateCreditorBenef.CausesValidation = False
        Me.cbosCodeUltimateCreditorBenef.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cbosCodeUltimateCreditorBenef.DropDownWidth = 392
        Me.cbosCodeUltimateCreditorBenef.Location = New System.Drawing.Point(83, 23)
        Me.cbosCodeUltimateCreditorBenef.MaxLength = 70
        Me.cbosCodeUltimateCreditorBenef.Name = "cbosCodeUltimateCreditorBenef"
        Me.cbosCodeUltimateCreditorBenef.Size = New System.Drawing.Size(434, 21)
        Me.cbosCodeUltimateCreditorBenef.StateCommon.ComboBox.Back.Color1 = System.Drawing.SystemColors.Window
        Me.cbosCodeUltimateCreditorBenef.TabIndex = 0
        'txtUltimateCreditorAdresse1
        Me.txtUltimateCreditorAdresse1.AutoriserCaractEspace = True
        Me.txtUltimateCreditorAdresse1.AutoriserCaractNonAlphaNum = False
        Me.txtUltimateCreditorAdresse1.AutoriserCaractNonAlphaNumSEPA = True
        Me.txtUltimateCreditorAdresse1.AutoriserCaractSpeciaux = New String(-1) {}
        Me.txtUltimateCreditorAdresse1.CharacterCasing = "Upper"
        Me.txtUltimateCreditorAdresse1.EditValue = ""
        Me.txtUltimateCreditorAdresse1.Location = New System.Drawing.Point(83, 49)
        Me.txtUltimateCreditorAdresse1.MaxLength = 70
        Me.txtUltimateCreditorAdresse1.Name = "txtUltimateCreditorAdresse1"
        Me.txtUltimateCreditorAdresse1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtUltimateCreditorAdresse1.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtUltimateCreditorAdresse1.Properties.MaxLength = 70
        Me.txtUltimateCreditorAdresse1.ReadOnlyTexte = False
        Me.txtUltimateCreditorAdresse1.Size = New System.Drawing.Size(434, 20)
        Me.txtUltimateCreditorAdresse1.TabIndex = 1
        Me.txtUltimateCreditorAdresse1.TextAlign = ""
        'txtUltimateCreditorAdresse2
        Me.txtUltimateCreditorAdresse2.AutoriserCaractEspace = True
        Me.txtUltimateCreditorAdresse2.AutoriserCaractNonAlphaNum = False
        Me.txtUltimateCreditorAdresse2.AutoriserCaractNonAlphaNumSEPA = True
        Me.txtUltimateCreditorAdresse2.AutoriserCaractSpeciaux = New String(-1) {}
        Me.txtUltimateCreditorAdresse2.CharacterCasing = "Upper"
        Me.txtUltimateCreditorAdresse2.EditValue = ""
        Me.txtUltimateCreditorAdresse2.Location = New System.Drawing.Point(83, 75)
        Me.txtUltimateCreditorAdresse2.MaxLength = 70
        Me.txtUltimateCreditorAdresse2.Name = "txtUltimateCreditorAdresse2"
        Me.txtUltimateCreditorAdresse2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtUltimateCreditorAdresse2.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtUltimateCreditorAdresse2.Properties.MaxLength = 70
        Me.txtUltimateCreditorAdresse2.ReadOnlyTexte = False
        Me.txtUltimateCreditorAdresse2.Size = New System.Drawing.Size(434, 20)
        Me.txtUltimateCreditorAdresse2.TabIndex = 2
        Me.txtUltimateCreditorAdresse2.TextAlign = ""
        'cboUltimateCreditorCodePays
        Me.cboUltimateCreditorCodePays.AutoriserAutoCompletion = True
        Me.cboUltimateCreditorCodePays.AutoriserCaractAlpha = True
        Me.cboUltimateCreditorCodePays.AutoriserCaractEspace = True
        Me.cboUltimateCreditorCodePays.AutoriserCaractNonAlphaNum = True
        Me.cboUltimateCreditorCodePays.AutoriserCaractNonAlphaNumSEPA = False
        Me.cboUltimateCreditorCodePays.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.cboUltimateCreditorCodePays.CausesValidation = False
        Me.cboUltimateCreditorCodePays.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cboUltimateCreditorCodePays.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboUltimateCreditorCodePays.DropDownWidth = 392
        Me.cboUltimateCreditorCodePays.Location = New System.Drawing.Point(83, 101)
        Me.cboUltimateCreditorCodePays.MaxDropDownItems = 6
        Me.cboUltimateCreditorCodePays.MaxLength = 70
        Me.cboUltimateCreditorCodePays.Name = "cboUltimateCreditorCodePays"
        Me.cboUltimateCreditorCodePays.Size = New System.Drawing.Size(434, 21)
        Me.cboUltimateCreditorCodePays.TabIndex = 3
        'lblUltimateCreditorAdresse1
        Me.lblUltimateCreditorAdresse1.Location = New System.Drawing.Point(0, 50)
        Me.lblUltimateCreditorAdresse1.Name = "lblUltimateCreditorAdresse1"
        Me.lblUltimateCreditorAdresse1.Size = New System.Drawing.Size(47, 13)
        Me.lblUltimateCreditorAdresse1.TabIndex = 999
        Me.lblUltimateCreditorAdresse1.Text = "N° et Rue"
        'lblUltimateCreditorAdresse2
        Me.lblUltimateCreditorAdresse2.Location = New System.Drawing.Point(0, 76)
        Me.lblUltimateCreditorAdresse2.Name = "lblUltimateCreditorAdresse2"
        Me.lblUltimateCreditorAdresse2.Size = New System.Drawing.Size(41, 13)
        Me.lblUltimateCreditorAdresse2.TabIndex = 999
        Me.lblUltimateCreditorAdresse2.Text = "CP - Ville"
        'lblUltimateCreditorPays
        Me.lblUltimateCreditorPays.Location = New System.Drawing.Point(0, 102)
        Me.lblUltimateCreditorPays.Name = "lblUltimateCreditorPays"
        Me.lblUltimateCreditorPays.Size = New System.Drawing.Size(23, 13)
        Me.lblUltimateCreditorPays.TabIndex = 999
        Me.lblUltimateCreditorPays.Text = "Pays"
        'lblCompte
        Me.lblCompte.Location = New System.Drawing.Point(0, 26)
        Me.lblCompte.Name = "lblCompte"
        Me.lblCompte.Size = New System.Drawing.Size(67, 13)
        Me.lblCompte.TabIndex = 999
        Me.lblCompte.Text = "Domiciliation *"
        'gbxCompte
        Me.gbxCompte.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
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
        Me.gbxCompte.Size = New System.Drawing.Size(618, 164)
        Me.gbxCompte.TabIndex = 2
        'txtNomBanque
        Me.txtNomBanque.Enabled = False
        Me.txtNomBanque.Location = New System.Drawing.Point(513, 114)
        Me.txtNomBanque.Name = "txtNomBanque"
        Me.txtNomBanque.Size = New System.Drawing.Size(92, 20)
        Me.txtNomBanque.TabIndex = 1000
        Me.txtNomBanque.TabStop = False
        Me.txtNomBanque.Visible = False
        'pnlIbanBban
        Me.pnlIbanBban.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlIbanBban.Controls.Add(Me.pnlIban)
        Me.pnlIbanBban.Controls.Add(Me.lblIban1)
        Me.pnlIbanBban.Location = New System.Drawing.Point(0, 81)
        Me.pnlIbanBban.Name = "pnlIbanBban"
        Me.pnlIbanBban.Size = New System.Drawing.Size(561, 27)
        Me.pnlIbanBban.TabIndex = 3
        'pnlIban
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
        'txtIban10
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
        'txtIban9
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
        'txtIban8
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
        'txtIban7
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
        'txtIban6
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
        'txtIban5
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
        'txtIban4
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
        'txtIban3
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
        'txtIban2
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
        'txtIban1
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
        'lblIban1
        Me.lblIban1.Location = New System.Drawing.Point(1, 5)
        Me.lblIban1.Name = "lblIban1"
        Me.lblIban1.Size = New System.Drawing.Size(33, 13)
        Me.lblIban1.TabIndex = 999
        Me.lblIban1.Text = "IBAN *"
        'lblCodeBic
        Me.lblCodeBic.Location = New System.Drawing.Point(0, 123)
        Me.lblCodeBic.Name = "lblCodeBic"
        Me.lblCodeBic.Size = New System.Drawing.Size(54, 13)
        Me.lblCodeBic.TabIndex = 999
        Me.lblCodeBic.Text = "Code BIC *"
        'btnListeBanques
        Me.btnListeBanques.Image = My.Resources.Resources.selection_find
        Me.btnListeBanques.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnListeBanques.Location = New System.Drawing.Point(495, 18)
        Me.btnListeBanques.Name = "btnListeBanques"
        Me.btnListeBanques.Size = New System.Drawing.Size(24, 24)
        Me.btnListeBanques.TabIndex = 1
        Me.btnListeBanques.ToolTip = "Afficher la liste des banques SEPA"
        Me.btnListeBanques.ToolTipController = Me.ToolTipController1
        'ToolTipController1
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
        Me.ToolTipController1.ToolTipLocation = DevExpress.Utils.ToolTipLocation.Default
        Me.ToolTipController1.ToolTipType = DevExpress.Utils.ToolTipType.Standard
        'btnNouveauCompte
        Me.btnNouveauCompte.CausesValidation = False
        Me.btnNouveauCompte.Location = New System.Drawing.Point(530, 17)
        Me.btnNouveauCompte.Name = "btnNouveauCompte"
        Me.btnNouveauCompte.Size = New System.Drawing.Size(75, 25)
        Me.btnNouveauCompte.TabIndex = 999
        Me.btnNouveauCompte.TabStop = False
        Me.btnNouveauCompte.Text = "Nouveau"
        'lbcCompte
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
        Me.lbcCompte.Size = New System.Drawing.Size(618, 21)
        Me.lbcCompte.TabIndex = 999
        Me.lbcCompte.Text = "Comptes bancaires associés"
        'lblPaysBanque
        Me.lblPaysBanque.Location = New System.Drawing.Point(0, 53)
        Me.lblPaysBanque.Name = "lblPaysBanque"
        Me.lblPaysBanque.Size = New System.Drawing.Size(32, 13)
        Me.lblPaysBanque.TabIndex = 999
        Me.lblPaysBanque.Text = "Pays *"
        'BoutonTooltip1
        Me.BoutonTooltip1.ControlSuivant = Me.txtCodeBic
        Me.BoutonTooltip1.Image = CType(resources.GetObject("BoutonTooltip1.Image"), System.Drawing.Image)
        Me.BoutonTooltip1.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BoutonTooltip1.Location = New System.Drawing.Point(60, 118)
        Me.BoutonTooltip1.Name = "BoutonTooltip1"
        Me.BoutonTooltip1.Size = New System.Drawing.Size(20, 22)
        Me.BoutonTooltip1.TabIndex = 999
        Me.BoutonTooltip1.TabStop = False
        Me.BoutonTooltip1.Texte = "BIC"
        Me.BoutonTooltip1.ToolTip = "Saisissez l'IBAN, le BIC de la banque apparaîtra" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "automatiquement si celui-ci n'est pas déjà r" & _
            "enseigné."
        'txtCodeBic
        Me.txtCodeBic.AutoriserCaractEspace = False
        Me.txtCodeBic.AutoriserCaractNonAlphaNum = False
        Me.txtCodeBic.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtCodeBic.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtCodeBic.CharacterCasing = "Upper"
        Me.txtCodeBic.EditValue = ""
        Me.txtCodeBic.Location = New System.Drawing.Point(83, 120)
        Me.txtCodeBic.MaxLength = 11
        Me.txtCodeBic.Name = "txtCodeBic"
        Me.txtCodeBic.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtCodeBic.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCodeBic.Properties.MaxLength = 11
        Me.txtCodeBic.ReadOnlyTexte = False
        Me.txtCodeBic.Size = New System.Drawing.Size(416, 20)
        Me.txtCodeBic.TabIndex = 0
        Me.txtCodeBic.TabStop = False
        Me.txtCodeBic.TextAlign = ""
        'cboCodePaysBanque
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
        Me.cboCodePaysBanque.Size = New System.Drawing.Size(406, 21)
        Me.cboCodePaysBanque.TabIndex = 1
        'btnSupprimerCompte
        Me.btnSupprimerCompte.CausesValidation = False
        Me.btnSupprimerCompte.Enabled = False
        Me.btnSupprimerCompte.Location = New System.Drawing.Point(530, 47)
        Me.btnSupprimerCompte.Name = "btnSupprimerCompte"
        Me.btnSupprimerCompte.Size = New System.Drawing.Size(75, 25)
        Me.btnSupprimerCompte.TabIndex = 999
        Me.btnSupprimerCompte.TabStop = False
        Me.btnSupprimerCompte.Text = "Supprimer"
        'cbosCompte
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
        Me.cbosCompte.Size = New System.Drawing.Size(407, 21)
        Me.cbosCompte.TabIndex = 0
        'gbxGroupes
        Me.gbxGroupes.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxGroupes.Controls.Add(Me.LabelControl2)
        Me.gbxGroupes.Controls.Add(Me.lblMotif)
        Me.gbxGroupes.Controls.Add(Me.txtMotif1)
        Me.gbxGroupes.Controls.Add(Me.pnlGridGroupe)
        Me.gbxGroupes.Controls.Add(Me.btnDissocier)
        Me.gbxGroupes.Controls.Add(Me.btnAssocier)
        Me.gbxGroupes.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbxGroupes.Location = New System.Drawing.Point(0, 535)
        Me.gbxGroupes.Name = "gbxGroupes"
        Me.gbxGroupes.Size = New System.Drawing.Size(618, 156)
        Me.gbxGroupes.TabIndex = 3
        'LabelControl2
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
        Me.LabelControl2.Size = New System.Drawing.Size(618, 21)
        Me.LabelControl2.TabIndex = 999
        Me.LabelControl2.Text = "Groupe(s) associé(s) au compte"
        'lblMotif
        Me.lblMotif.Location = New System.Drawing.Point(0, 130)
        Me.lblMotif.Name = "lblMotif"
        Me.lblMotif.Size = New System.Drawing.Size(24, 13)
        Me.lblMotif.TabIndex = 999
        Me.lblMotif.Text = "Motif"
        'txtMotif1
        Me.txtMotif1.AutoriserCaractEspace = True
        Me.txtMotif1.AutoriserCaractNonAlphaNum = False
        Me.txtMotif1.AutoriserCaractNonAlphaNumSEPA = True
        Me.txtMotif1.AutoriserCaractSpeciaux = New String() {"a", "b", "c", "d", "e", "f", "g", "h", "i", "j", "k", "l", "m", "n", "o", "p", "q", "r", "s", "t", "u", "v", "w", "x", "y", "z"}
        Me.txtMotif1.CharacterCasing = "Upper"
        Me.txtMotif1.EditValue = ""
        Me.txtMotif1.Location = New System.Drawing.Point(83, 127)
        Me.txtMotif1.MaxLength = 140
        Me.txtMotif1.Name = "txtMotif1"
        Me.txtMotif1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtMotif1.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtMotif1.Properties.MaxLength = 140
        Me.txtMotif1.ReadOnlyTexte = False
        Me.txtMotif1.Size = New System.Drawing.Size(434, 20)
        Me.txtMotif1.TabIndex = 1
        Me.txtMotif1.TextAlign = ""
        'pnlGridGroupe
        Me.pnlGridGroupe.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pnlGridGroupe.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.pnlGridGroupe.Appearance.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.pnlGridGroupe.Appearance.Options.UseBorderColor = True
        Me.pnlGridGroupe.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.pnlGridGroupe.Controls.Add(Me.GridControlGroupe)
        Me.pnlGridGroupe.Controls.Add(Me.lstNomsGroupes)
        Me.pnlGridGroupe.Location = New System.Drawing.Point(0, 24)
        Me.pnlGridGroupe.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.pnlGridGroupe.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlGridGroupe.Name = "pnlGridGroupe"
        Me.pnlGridGroupe.Size = New System.Drawing.Size(517, 97)
        Me.pnlGridGroupe.TabIndex = 0
        'GridControlGroupe
        Me.GridControlGroupe.DataMember = "TableGroupe"
        Me.GridControlGroupe.DataSource = Me.DataSetGroupe
        Me.GridControlGroupe.Location = New System.Drawing.Point(0, 0)
        Me.GridControlGroupe.MainView = Me.GridViewGroupe
        Me.GridControlGroupe.Name = "GridControlGroupe"
        Me.GridControlGroupe.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemComboBoxRepere, Me.RepositoryItemTextEditMontant, Me.RepositoryItemTextEditCFONB})
        Me.GridControlGroupe.Size = New System.Drawing.Size(517, 97)
        Me.GridControlGroupe.TabIndex = 999
        Me.GridControlGroupe.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewGroupe})
        'DataSetGroupe
        Me.DataSetGroupe.DataSetName = "NewDataSet"
        Me.DataSetGroupe.Tables.AddRange(New System.Data.DataTable() {Me.DataTableGroupe})
        'DataTableGroupe
        Me.DataTableGroupe.Columns.AddRange(New System.Data.DataColumn() {Me.BENEF_REPERE, Me.BENEF_MONTANT, Me.BENEF_REF_ID, Me.BENEF_RI})
        Me.DataTableGroupe.TableName = "TableGroupe"
        'BENEF_REPERE
        Me.BENEF_REPERE.ColumnName = "BENEF_REPERE"
        'BENEF_MONTANT
        Me.BENEF_MONTANT.ColumnName = "BENEF_MONTANT"
        Me.BENEF_MONTANT.DataType = GetType(Double)
        'BENEF_REF_ID
        Me.BENEF_REF_ID.ColumnName = "BENEF_REF_ID"
        'BENEF_RI
        Me.BENEF_RI.ColumnName = "BENEF_RI"
        'GridViewGroupe
        Me.GridViewGroupe.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colBENEF_REPERE, Me.colBENEF_MONTANT, Me.colBENEF_REF_ID, Me.colBENEF_RI})
        Me.GridViewGroupe.GridControl = Me.GridControlGroupe
        Me.GridViewGroupe.Name = "GridViewGroupe"
        Me.GridViewGroupe.OptionsBehavior.EditorShowMode = DevExpress.Utils.EditorShowMode.MouseUp
        Me.GridViewGroupe.OptionsMenu.EnableColumnMenu = False
        Me.GridViewGroupe.OptionsView.ShowGroupPanel = False
        Me.GridViewGroupe.OptionsView.ShowIndicator = False
        'colBENEF_REPERE
        Me.colBENEF_REPERE.Caption = "Groupe"
        Me.colBENEF_REPERE.ColumnEdit = Me.RepositoryItemComboBoxRepere
        Me.colBENEF_REPERE.FieldName = "BENEF_REPERE"
        Me.colBENEF_REPERE.Name = "colBENEF_REPERE"
        Me.colBENEF_REPERE.OptionsColumn.AllowEdit = False
        Me.colBENEF_REPERE.OptionsFilter.AllowFilter = False
        Me.colBENEF_REPERE.Visible = True
        Me.colBENEF_REPERE.VisibleIndex = 0
        'RepositoryItemComboBoxRepere
        Me.RepositoryItemComboBoxRepere.AutoHeight = False
        Me.RepositoryItemComboBoxRepere.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBoxRepere.Name = "RepositoryItemComboBoxRepere"
        'colBENEF_MONTANT
        Me.colBENEF_MONTANT.AppearanceCell.Options.UseTextOptions = True
        Me.colBENEF_MONTANT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colBENEF_MONTANT.AppearanceHeader.Options.UseTextOptions = True
        Me.colBENEF_MONTANT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colBENEF_MONTANT.Caption = "Montant (EUR)"
        Me.colBENEF_MONTANT.ColumnEdit = Me.RepositoryItemTextEditMontant
        Me.colBENEF_MONTANT.FieldName = "BENEF_MONTANT"
        Me.colBENEF_MONTANT.Name = "colBENEF_MONTANT"
        Me.colBENEF_MONTANT.OptionsFilter.AllowFilter = False
        Me.colBENEF_MONTANT.Visible = True
        Me.colBENEF_MONTANT.VisibleIndex = 2
        'RepositoryItemTextEditMontant
        Me.RepositoryItemTextEditMontant.AutoHeight = False
        Me.RepositoryItemTextEditMontant.Mask.EditMask = "#,###,###,##0.00"
        Me.RepositoryItemTextEditMontant.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.RepositoryItemTextEditMontant.Mask.UseMaskAsDisplayFormat = True
        Me.RepositoryItemTextEditMontant.Name = "RepositoryItemTextEditMontant"
        'colBENEF_REF_ID
        Me.colBENEF_REF_ID.Caption = "Référence"
        Me.colBENEF_REF_ID.ColumnEdit = Me.RepositoryItemTextEditCFONB
        Me.colBENEF_REF_ID.FieldName = "BENEF_REF_ID"
        Me.colBENEF_REF_ID.Name = "colBENEF_REF_ID"
        Me.colBENEF_REF_ID.OptionsFilter.AllowFilter = False
        Me.colBENEF_REF_ID.Visible = True
        Me.colBENEF_REF_ID.VisibleIndex = 1
        'RepositoryItemTextEditCFONB
        Me.RepositoryItemTextEditCFONB.AutoHeight = False
        Me.RepositoryItemTextEditCFONB.Mask.EditMask = "[\-0-9A-Z/.*() ]{0,10}"
        Me.RepositoryItemTextEditCFONB.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.RepositoryItemTextEditCFONB.Name = "RepositoryItemTextEditCFONB"
        'colBENEF_RI
        Me.colBENEF_RI.Caption = "BENEF_RI"
        Me.colBENEF_RI.ColumnEdit = Me.RepositoryItemTextEditCFONB
        Me.colBENEF_RI.FieldName = "BENEF_RI"
        Me.colBENEF_RI.Name = "colBENEF_RI"
        Me.colBENEF_RI.OptionsFilter.AllowFilter = False
        'lstNomsGroupes
        Me.lstNomsGroupes.Location = New System.Drawing.Point(0, 0)
        Me.lstNomsGroupes.Name = "lstNomsGroupes"
        Me.lstNomsGroupes.Size = New System.Drawing.Size(144, 30)
        Me.lstNomsGroupes.TabIndex = 999
        Me.lstNomsGroupes.Visible = False
        'btnDissocier
        Me.btnDissocier.CausesValidation = False
        Me.btnDissocier.Enabled = False
        Me.btnDissocier.Location = New System.Drawing.Point(530, 49)
        Me.btnDissocier.Name = "btnDissocier"
        Me.btnDissocier.Size = New System.Drawing.Size(75, 24)
        Me.btnDissocier.TabIndex = 999
        Me.btnDissocier.TabStop = False
        Me.btnDissocier.Text = "Dissocier"
        'btnAssocier
        Me.btnAssocier.CausesValidation = False
        Me.btnAssocier.Enabled = False
        Me.btnAssocier.Location = New System.Drawing.Point(530, 24)
        Me.btnAssocier.Name = "btnAssocier"
        Me.btnAssocier.Size = New System.Drawing.Size(75, 25)
        Me.btnAssocier.TabIndex = 999
        Me.btnAssocier.TabStop = False
        Me.btnAssocier.Text = "Associer"
        'Panel1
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
        Me.Panel1.Size = New System.Drawing.Size(657, 40)
        Me.Panel1.TabIndex = 999
        'btnHistorique
        Me.btnHistorique.Enabled = False
        Me.btnHistorique.Location = New System.Drawing.Point(234, 8)
        Me.btnHistorique.Name = "btnHistorique"
        Me.btnHistorique.Size = New System.Drawing.Size(59, 25)
        Me.btnHistorique.TabIndex = 1001
        Me.btnHistorique.Text = "Historique"
        'LabelControl4
        Me.LabelControl4.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl4.Appearance.Options.UseBackColor = True
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl4.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl4.LineVisible = True
        Me.LabelControl4.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(657, 3)
        Me.LabelControl4.TabIndex = 999
        'btnMasquerDetail
        Me.btnMasquerDetail.CausesValidation = False
        Me.btnMasquerDetail.Location = New System.Drawing.Point(15, 9)
        Me.btnMasquerDetail.Name = "btnMasquerDetail"
        Me.btnMasquerDetail.Size = New System.Drawing.Size(80, 24)
        Me.btnMasquerDetail.TabIndex = 0
        Me.btnMasquerDetail.Text = "<< Groupes"
        'btnMontrerDetail
        Me.btnMontrerDetail.CausesValidation = False
        Me.btnMontrerDetail.Location = New System.Drawing.Point(15, 9)
        Me.btnMontrerDetail.Name = "btnMontrerDetail"
        Me.btnMontrerDetail.Size = New System.Drawing.Size(80, 24)
        Me.btnMontrerDetail.TabIndex = 1
        Me.btnMontrerDetail.Text = ">> Groupes"
        'btnEnrEtNouveau
        Me.btnEnrEtNouveau.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnEnrEtNouveau.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnEnrEtNouveau.Location = New System.Drawing.Point(314, 9)
        Me.btnEnrEtNouveau.Name = "btnEnrEtNouveau"
        Me.btnEnrEtNouveau.Size = New System.Drawing.Size(136, 24)
        Me.btnEnrEtNouveau.TabIndex = 4
        Me.btnEnrEtNouveau.Text = "Enregistrer et Nouveau"
        'btnEnregistrer
        Me.btnEnregistrer.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnEnregistrer.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnEnregistrer.Location = New System.Drawing.Point(456, 9)
        Me.btnEnregistrer.Name = "btnEnregistrer"
        Me.btnEnregistrer.Size = New System.Drawing.Size(81, 24)
        Me.btnEnregistrer.TabIndex = 5
        Me.btnEnregistrer.Text = "Enregistrer"
        'btnQuitter
        Me.btnQuitter.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnQuitter.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnQuitter.Location = New System.Drawing.Point(543, 9)
        Me.btnQuitter.Name = "btnQuitter"
        Me.btnQuitter.Size = New System.Drawing.Size(81, 24)
        Me.btnQuitter.TabIndex = 6
        Me.btnQuitter.Text = "Quitter"
        'PanelSeparComptesGroupes
        Me.PanelSeparComptesGroupes.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelSeparComptesGroupes.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelSeparComptesGroupes.Location = New System.Drawing.Point(0, 526)
        Me.PanelSeparComptesGroupes.Name = "PanelSeparComptesGroupes"
        Me.PanelSeparComptesGroupes.Size = New System.Drawing.Size(618, 9)
        Me.PanelSeparComptesGroupes.TabIndex = 999
        'PanelSeparUltimateCompte
        Me.PanelSeparUltimateCompte.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelSeparUltimateCompte.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelSeparUltimateCompte.Location = New System.Drawing.Point(0, 354)
        Me.PanelSeparUltimateCompte.Name = "PanelSeparUltimateCompte"
        Me.PanelSeparUltimateCompte.Size = New System.Drawing.Size(618, 8)
        Me.PanelSeparUltimateCompte.TabIndex = 999
        'PanelControl1
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.gbxGroupes)
        Me.PanelControl1.Controls.Add(Me.PanelSeparComptesGroupes)
        Me.PanelControl1.Controls.Add(Me.gbxCompte)
        Me.PanelControl1.Controls.Add(Me.PanelSeparUltimateCompte)
        Me.PanelControl1.Controls.Add(Me.gbxUltimateCreditor)
        Me.PanelControl1.Controls.Add(Me.PanelSeparBeneficiaireUltimate)
        Me.PanelControl1.Controls.Add(Me.gbxBenef)
        Me.PanelControl1.Location = New System.Drawing.Point(19, 16)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(618, 694)
        Me.PanelControl1.TabIndex = 0
        'ErrorProvider1
        Me.ErrorProvider1.ContainerControl = Me
        Me.ErrorProvider1.Icon = CType(resources.GetObject("ErrorProvider1.Icon"), System.Drawing.Icon)
        'XtraScrollableControl1
        Me.XtraScrollableControl1.Controls.Add(Me.PanelControl1)
        Me.XtraScrollableControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(4, 4)
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(657, 715)
        Me.XtraScrollableControl1.TabIndex = 1000
        'FormBeneficiaireCT
        Me.AllowDrop = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.CancelButton = Me.btnQuitter
        Me.ClientSize = New System.Drawing.Size(665, 759)
        Me.Controls.Add(Me.XtraScrollableControl1)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.HelpButton = True
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormBeneficiaireCT"
        Me.Padding = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Bénéficiaire"
        CType(Me.gbxBenef, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxBenef.ResumeLayout(False)
        Me.gbxBenef.PerformLayout()
        CType(Me.txtAdresse1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAdresse2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboCodePays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIdentification.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRaisonSociale.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbosCodeBenef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbxUltimateCreditor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxUltimateCreditor.ResumeLayout(False)
        Me.gbxUltimateCreditor.PerformLayout()
        CType(Me.txtUltimateCreditorIdentification.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbosCodeUltimateCreditorBenef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUltimateCreditorAdresse1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUltimateCreditorAdresse2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboUltimateCreditorCodePays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbxCompte, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxCompte.ResumeLayout(False)
        Me.gbxCompte.PerformLayout()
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
        Me.gbxGroupes.PerformLayout()
        CType(Me.txtMotif1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlGridGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlGridGroupe.ResumeLayout(False)
        CType(Me.GridControlGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSetGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxRepere, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEditMontant, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEditCFONB, System.ComponentModel.ISupportInitialize).EndInit()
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
