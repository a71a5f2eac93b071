Partial Public Class FormBeneficiaireCTGroupe
    Inherits DevExpress.XtraEditors.XtraForm

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormBeneficiaireCTGroupe))
        Me.btnEnregistrer = New DevExpress.XtraEditors.SimpleButton
        Me.btnQuitter = New DevExpress.XtraEditors.SimpleButton
        Me.pnlBoutons = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.btnEnrEtNouveau = New DevExpress.XtraEditors.SimpleButton
        Me.gbxCompte = New DevExpress.XtraEditors.PanelControl
        Me.txtNomBanque = New DevExpress.XtraEditors.TextEdit
        Me.BoutonTooltip1 = New ControlUtil.BoutonTooltip(Me.components)
        Me.txtCodeBic = New ControlUtil.TextboxAlphaNum
        Me.lblCodeBic = New DevExpress.XtraEditors.LabelControl
        Me.btnNouveauCompte = New DevExpress.XtraEditors.SimpleButton
        Me.btnListeBanques = New DevExpress.XtraEditors.SimpleButton
        Me.ToolTipController1 = New DevExpress.Utils.ToolTipController(Me.components)
        Me.lbcCompte = New DevExpress.XtraEditors.LabelControl
        Me.lblPaysBanque = New DevExpress.XtraEditors.LabelControl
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
        Me.cboCodePaysBanque = New ControlUtil.ComboAlphaNum
        Me.lblCompte = New DevExpress.XtraEditors.LabelControl
        Me.cbosCompte = New ControlUtil.ComboAlphaNum
        Me.gbxBenef = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.pnlBenef = New DevExpress.XtraEditors.PanelControl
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
        Me.btnNouveauBenef = New DevExpress.XtraEditors.SimpleButton
        Me.lblCode = New DevExpress.XtraEditors.LabelControl
        Me.cbosCodeBenef = New ControlUtil.ComboAlphaNum
        Me.gbxGroupes = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.Label1 = New DevExpress.XtraEditors.LabelControl
        Me.txtReferenceGroupe = New ControlUtil.TextboxAlphaNum
        Me.lblReference = New DevExpress.XtraEditors.LabelControl
        Me.lblMontant = New DevExpress.XtraEditors.LabelControl
        Me.txtDevise = New DevExpress.XtraEditors.LabelControl
        Me.txtMontant = New ControlUtil.TextboxMontant
        Me.txtGroupe = New ControlUtil.TextboxAlphaNum
        Me.lblGroupe = New DevExpress.XtraEditors.LabelControl
        Me.pnlAutresGroupes = New DevExpress.XtraEditors.PanelControl
        Me.GridControlAutreGroupe = New DevExpress.XtraGrid.GridControl
        Me.DataSetAutreGroupe = New System.Data.DataSet
        Me.DataTableAutreGroupe = New System.Data.DataTable
        Me.AutreBENEF_REPERE = New System.Data.DataColumn
        Me.AutreBENEF_MONTANT = New System.Data.DataColumn
        Me.AutreBENEF_REF_ID = New System.Data.DataColumn
        Me.AutreBENEF_RI = New System.Data.DataColumn
        Me.GridViewAutreGroupe = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colAutreBENEF_REPERE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colAutreBENEF_MONTANT = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemTextEditMontant = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.colAutreBENEF_REF_ID = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colAutreBENEF_RI = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemComboBoxRepere = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox
        Me.lblAutresGroupes = New DevExpress.XtraEditors.LabelControl
        Me.btnMontrerDetail = New DevExpress.XtraEditors.SimpleButton
        Me.txtMotif1 = New ControlUtil.TextboxAlphaNum
        Me.PanelSeparComptesGroupes = New DevExpress.XtraEditors.PanelControl
        Me.PanelSeparBenefCompte = New DevExpress.XtraEditors.PanelControl
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.XtraScrollableControl1 = New DevExpress.XtraEditors.XtraScrollableControl
        CType(Me.pnlBoutons, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBoutons.SuspendLayout()
        CType(Me.gbxCompte, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxCompte.SuspendLayout()
        CType(Me.txtNomBanque.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodeBic.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.cboCodePaysBanque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbosCompte, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbxBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxBenef.SuspendLayout()
        CType(Me.pnlBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBenef.SuspendLayout()
        CType(Me.txtAdresse1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAdresse2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboCodePays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIdentification.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRaisonSociale.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbosCodeBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbxGroupes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxGroupes.SuspendLayout()
        CType(Me.txtReferenceGroupe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMontant.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGroupe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlAutresGroupes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlAutresGroupes.SuspendLayout()
        CType(Me.GridControlAutreGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSetAutreGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTableAutreGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewAutreGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEditMontant, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxRepere, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMotif1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.btnEnregistrer.Location = New System.Drawing.Point(458, 9)
        Me.btnEnregistrer.Name = "btnEnregistrer"
        Me.btnEnregistrer.Size = New System.Drawing.Size(81, 25)
        Me.btnEnregistrer.TabIndex = 1
        Me.btnEnregistrer.Text = "Enregistrer"
        '
        'btnQuitter
        '
        Me.btnQuitter.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnQuitter.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnQuitter.Location = New System.Drawing.Point(545, 9)
        Me.btnQuitter.Name = "btnQuitter"
        Me.btnQuitter.Size = New System.Drawing.Size(81, 25)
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
        Me.pnlBoutons.Location = New System.Drawing.Point(4, 684)
        Me.pnlBoutons.Name = "pnlBoutons"
        Me.pnlBoutons.Size = New System.Drawing.Size(658, 40)
        Me.pnlBoutons.TabIndex = 999
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl4.Appearance.Options.UseBackColor = True
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl4.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl4.LineVisible = True
        Me.LabelControl4.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(658, 3)
        Me.LabelControl4.TabIndex = 999
        '
        'btnEnrEtNouveau
        '
        Me.btnEnrEtNouveau.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnEnrEtNouveau.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnEnrEtNouveau.Location = New System.Drawing.Point(316, 9)
        Me.btnEnrEtNouveau.Name = "btnEnrEtNouveau"
        Me.btnEnrEtNouveau.Size = New System.Drawing.Size(136, 25)
        Me.btnEnrEtNouveau.TabIndex = 0
        Me.btnEnrEtNouveau.Text = "Enregistrer et Nouveau"
        '
        'gbxCompte
        '
        Me.gbxCompte.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxCompte.Controls.Add(Me.txtNomBanque)
        Me.gbxCompte.Controls.Add(Me.BoutonTooltip1)
        Me.gbxCompte.Controls.Add(Me.lblCodeBic)
        Me.gbxCompte.Controls.Add(Me.btnNouveauCompte)
        Me.gbxCompte.Controls.Add(Me.btnListeBanques)
        Me.gbxCompte.Controls.Add(Me.lbcCompte)
        Me.gbxCompte.Controls.Add(Me.lblPaysBanque)
        Me.gbxCompte.Controls.Add(Me.pnlIbanBban)
        Me.gbxCompte.Controls.Add(Me.cboCodePaysBanque)
        Me.gbxCompte.Controls.Add(Me.lblCompte)
        Me.gbxCompte.Controls.Add(Me.txtCodeBic)
        Me.gbxCompte.Controls.Add(Me.cbosCompte)
        Me.gbxCompte.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbxCompte.Location = New System.Drawing.Point(0, 213)
        Me.gbxCompte.Name = "gbxCompte"
        Me.gbxCompte.Size = New System.Drawing.Size(617, 186)
        Me.gbxCompte.TabIndex = 1
        '
        'txtNomBanque
        '
        Me.txtNomBanque.Enabled = False
        Me.txtNomBanque.Location = New System.Drawing.Point(565, 58)
        Me.txtNomBanque.Name = "txtNomBanque"
        Me.txtNomBanque.Size = New System.Drawing.Size(42, 20)
        Me.txtNomBanque.TabIndex = 1001
        Me.txtNomBanque.Visible = False
        '
        'BoutonTooltip1
        '
        Me.BoutonTooltip1.ControlSuivant = Me.txtCodeBic
        Me.BoutonTooltip1.Image = CType(resources.GetObject("BoutonTooltip1.Image"), System.Drawing.Image)
        Me.BoutonTooltip1.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BoutonTooltip1.Location = New System.Drawing.Point(55, 127)
        Me.BoutonTooltip1.Name = "BoutonTooltip1"
        Me.BoutonTooltip1.Size = New System.Drawing.Size(20, 22)
        Me.BoutonTooltip1.TabIndex = 999
        Me.BoutonTooltip1.TabStop = False
        Me.BoutonTooltip1.Texte = "BIC"
        Me.BoutonTooltip1.ToolTip = "Saisissez le BIC, le libellé de la banque apparaîtra" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "automatiquement si celui-ci n'est pas " & _
            "déjà renseigné."
        '
        'txtCodeBic
        '
        Me.txtCodeBic.AutoriserCaractEspace = False
        Me.txtCodeBic.AutoriserCaractNonAlphaNum = False
        Me.txtCodeBic.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtCodeBic.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtCodeBic.CharacterCasing = "Upper"
        Me.txtCodeBic.EditValue = ""
        Me.txtCodeBic.Location = New System.Drawing.Point(81, 129)
        Me.txtCodeBic.MaxLength = 11
        Me.txtCodeBic.Name = "txtCodeBic"
        Me.txtCodeBic.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtCodeBic.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCodeBic.Properties.MaxLength = 11
        Me.txtCodeBic.ReadOnlyTexte = False
        Me.txtCodeBic.Size = New System.Drawing.Size(414, 20)
        Me.txtCodeBic.TabIndex = 0
        Me.txtCodeBic.TextAlign = ""
        '
        'lblCodeBic
        '
        Me.lblCodeBic.Location = New System.Drawing.Point(0, 132)
        Me.lblCodeBic.Name = "lblCodeBic"
        Me.lblCodeBic.Size = New System.Drawing.Size(54, 13)
        Me.lblCodeBic.TabIndex = 999
        Me.lblCodeBic.Text = "Code BIC *"
        '
        'btnNouveauCompte
        '
        Me.btnNouveauCompte.CausesValidation = False
        Me.btnNouveauCompte.Location = New System.Drawing.Point(532, 20)
        Me.btnNouveauCompte.Name = "btnNouveauCompte"
        Me.btnNouveauCompte.Size = New System.Drawing.Size(75, 25)
        Me.btnNouveauCompte.TabIndex = 999
        Me.btnNouveauCompte.TabStop = False
        Me.btnNouveauCompte.Text = "Nouveau"
        '
        'btnListeBanques
        '
        Me.btnListeBanques.Image = My.Resources.Resources.selection_find
        Me.btnListeBanques.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnListeBanques.Location = New System.Drawing.Point(502, 20)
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
        Me.lbcCompte.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lbcCompte.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbcCompte.LineVisible = True
        Me.lbcCompte.Location = New System.Drawing.Point(0, 0)
        Me.lbcCompte.Name = "lbcCompte"
        Me.lbcCompte.Size = New System.Drawing.Size(617, 21)
        Me.lbcCompte.TabIndex = 999
        Me.lbcCompte.Text = "Comptes bancaires associés"
        '
        'lblPaysBanque
        '
        Me.lblPaysBanque.Location = New System.Drawing.Point(0, 57)
        Me.lblPaysBanque.Name = "lblPaysBanque"
        Me.lblPaysBanque.Size = New System.Drawing.Size(32, 13)
        Me.lblPaysBanque.TabIndex = 999
        Me.lblPaysBanque.Text = "Pays *"
        '
        'pnlIbanBban
        '
        Me.pnlIbanBban.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlIbanBban.Controls.Add(Me.pnlIban)
        Me.pnlIbanBban.Controls.Add(Me.lblIban1)
        Me.pnlIbanBban.Location = New System.Drawing.Point(0, 90)
        Me.pnlIbanBban.Name = "pnlIbanBban"
        Me.pnlIbanBban.Size = New System.Drawing.Size(617, 30)
        Me.pnlIbanBban.TabIndex = 3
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
        Me.pnlIban.Size = New System.Drawing.Size(443, 26)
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
        Me.txtIban9.EditValue = ""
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
        Me.txtIban8.EditValue = ""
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
        Me.txtIban7.EditValue = ""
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
        Me.txtIban6.EditValue = ""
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
        Me.txtIban5.EditValue = ""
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
        Me.txtIban4.EditValue = ""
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
        Me.txtIban3.EditValue = ""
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
        Me.txtIban2.EditValue = ""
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
        Me.lblIban1.Location = New System.Drawing.Point(0, 5)
        Me.lblIban1.Name = "lblIban1"
        Me.lblIban1.Size = New System.Drawing.Size(33, 13)
        Me.lblIban1.TabIndex = 999
        Me.lblIban1.Text = "IBAN *"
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
        Me.cboCodePaysBanque.Location = New System.Drawing.Point(81, 57)
        Me.cboCodePaysBanque.MaxDropDownItems = 6
        Me.cboCodePaysBanque.MaxLength = 70
        Me.cboCodePaysBanque.Name = "cboCodePaysBanque"
        Me.cboCodePaysBanque.Size = New System.Drawing.Size(414, 21)
        Me.cboCodePaysBanque.TabIndex = 1
        '
        'lblCompte
        '
        Me.lblCompte.Location = New System.Drawing.Point(0, 23)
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
        Me.cbosCompte.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cbosCompte.DropDownWidth = 392
        Me.cbosCompte.Location = New System.Drawing.Point(81, 23)
        Me.cbosCompte.MaxDropDownItems = 6
        Me.cbosCompte.MaxLength = 70
        Me.cbosCompte.Name = "cbosCompte"
        Me.cbosCompte.Size = New System.Drawing.Size(414, 21)
        Me.cbosCompte.TabIndex = 0
        '
        'gbxBenef
        '
        Me.gbxBenef.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxBenef.Controls.Add(Me.LabelControl3)
        Me.gbxBenef.Controls.Add(Me.pnlBenef)
        Me.gbxBenef.Controls.Add(Me.btnNouveauBenef)
        Me.gbxBenef.Controls.Add(Me.lblCode)
        Me.gbxBenef.Controls.Add(Me.cbosCodeBenef)
        Me.gbxBenef.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbxBenef.Location = New System.Drawing.Point(0, 0)
        Me.gbxBenef.Name = "gbxBenef"
        Me.gbxBenef.Size = New System.Drawing.Size(617, 204)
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
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl3.LineVisible = True
        Me.LabelControl3.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(617, 21)
        Me.LabelControl3.TabIndex = 999
        Me.LabelControl3.Text = "Bénéficiaire"
        '
        'pnlBenef
        '
        Me.pnlBenef.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlBenef.Controls.Add(Me.lblAdresse1)
        Me.pnlBenef.Controls.Add(Me.lblAdresse2)
        Me.pnlBenef.Controls.Add(Me.txtAdresse1)
        Me.pnlBenef.Controls.Add(Me.txtAdresse2)
        Me.pnlBenef.Controls.Add(Me.Label5)
        Me.pnlBenef.Controls.Add(Me.cboCodePays)
        Me.pnlBenef.Controls.Add(Me.lblIdentification)
        Me.pnlBenef.Controls.Add(Me.txtMail)
        Me.pnlBenef.Controls.Add(Me.lblMail)
        Me.pnlBenef.Controls.Add(Me.txtIdentification)
        Me.pnlBenef.Controls.Add(Me.txtRaisonSociale)
        Me.pnlBenef.Controls.Add(Me.lblRaisonSociale)
        Me.pnlBenef.Location = New System.Drawing.Point(0, 49)
        Me.pnlBenef.Name = "pnlBenef"
        Me.pnlBenef.Size = New System.Drawing.Size(617, 151)
        Me.pnlBenef.TabIndex = 1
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
        Me.txtAdresse1.AutoriserCaractNonAlphaNum = False
        Me.txtAdresse1.AutoriserCaractNonAlphaNumSEPA = True
        Me.txtAdresse1.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtAdresse1.CharacterCasing = "Upper"
        Me.txtAdresse1.EditValue = ""
        Me.txtAdresse1.Location = New System.Drawing.Point(81, 26)
        Me.txtAdresse1.MaxLength = 70
        Me.txtAdresse1.Name = "txtAdresse1"
        Me.txtAdresse1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtAdresse1.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAdresse1.Properties.MaxLength = 70
        Me.txtAdresse1.ReadOnlyTexte = False
        Me.txtAdresse1.Size = New System.Drawing.Size(443, 20)
        Me.txtAdresse1.TabIndex = 1
        Me.txtAdresse1.TextAlign = ""
        '
        'txtAdresse2
        '
        Me.txtAdresse2.AutoriserCaractEspace = True
        Me.txtAdresse2.AutoriserCaractNonAlphaNum = False
        Me.txtAdresse2.AutoriserCaractNonAlphaNumSEPA = True
        Me.txtAdresse2.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtAdresse2.CharacterCasing = "Upper"
        Me.txtAdresse2.EditValue = ""
        Me.txtAdresse2.Location = New System.Drawing.Point(81, 52)
        Me.txtAdresse2.MaxLength = 70
        Me.txtAdresse2.Name = "txtAdresse2"
        Me.txtAdresse2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtAdresse2.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAdresse2.Properties.MaxLength = 70
        Me.txtAdresse2.ReadOnlyTexte = False
        Me.txtAdresse2.Size = New System.Drawing.Size(443, 20)
        Me.txtAdresse2.TabIndex = 2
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
        Me.cboCodePays.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cboCodePays.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCodePays.DropDownWidth = 392
        Me.cboCodePays.Location = New System.Drawing.Point(81, 78)
        Me.cboCodePays.MaxDropDownItems = 6
        Me.cboCodePays.MaxLength = 70
        Me.cboCodePays.Name = "cboCodePays"
        Me.cboCodePays.Size = New System.Drawing.Size(443, 21)
        Me.cboCodePays.TabIndex = 3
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
        Me.txtMail.Size = New System.Drawing.Size(443, 20)
        Me.txtMail.TabIndex = 4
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
        Me.txtIdentification.AutoriserCaractNonAlphaNum = False
        Me.txtIdentification.AutoriserCaractNonAlphaNumSEPA = True
        Me.txtIdentification.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtIdentification.CharacterCasing = "Upper"
        Me.txtIdentification.EditValue = ""
        Me.txtIdentification.Location = New System.Drawing.Point(81, 130)
        Me.txtIdentification.MaxLength = 35
        Me.txtIdentification.Name = "txtIdentification"
        Me.txtIdentification.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtIdentification.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIdentification.Properties.MaxLength = 35
        Me.txtIdentification.ReadOnlyTexte = False
        Me.txtIdentification.Size = New System.Drawing.Size(443, 20)
        Me.txtIdentification.TabIndex = 5
        Me.txtIdentification.TextAlign = ""
        '
        'txtRaisonSociale
        '
        Me.txtRaisonSociale.AutoriserCaractEspace = True
        Me.txtRaisonSociale.AutoriserCaractNonAlphaNum = False
        Me.txtRaisonSociale.AutoriserCaractNonAlphaNumSEPA = True
        Me.txtRaisonSociale.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtRaisonSociale.CharacterCasing = "Upper"
        Me.txtRaisonSociale.EditValue = ""
        Me.txtRaisonSociale.Location = New System.Drawing.Point(81, 0)
        Me.txtRaisonSociale.MaxLength = 70
        Me.txtRaisonSociale.Name = "txtRaisonSociale"
        Me.txtRaisonSociale.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtRaisonSociale.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtRaisonSociale.Properties.MaxLength = 70
        Me.txtRaisonSociale.ReadOnlyTexte = False
        Me.txtRaisonSociale.Size = New System.Drawing.Size(443, 20)
        Me.txtRaisonSociale.TabIndex = 0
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
        'btnNouveauBenef
        '
        Me.btnNouveauBenef.CausesValidation = False
        Me.btnNouveauBenef.Location = New System.Drawing.Point(532, 21)
        Me.btnNouveauBenef.Name = "btnNouveauBenef"
        Me.btnNouveauBenef.Size = New System.Drawing.Size(75, 25)
        Me.btnNouveauBenef.TabIndex = 999
        Me.btnNouveauBenef.TabStop = False
        Me.btnNouveauBenef.Text = "Nouveau"
        '
        'lblCode
        '
        Me.lblCode.Location = New System.Drawing.Point(0, 26)
        Me.lblCode.Name = "lblCode"
        Me.lblCode.Size = New System.Drawing.Size(34, 13)
        Me.lblCode.TabIndex = 999
        Me.lblCode.Text = "Code *"
        '
        'cbosCodeBenef
        '
        Me.cbosCodeBenef.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbosCodeBenef.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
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
        Me.cbosCodeBenef.Location = New System.Drawing.Point(81, 23)
        Me.cbosCodeBenef.MaxLength = 70
        Me.cbosCodeBenef.Name = "cbosCodeBenef"
        Me.cbosCodeBenef.Size = New System.Drawing.Size(443, 21)
        Me.cbosCodeBenef.StateCommon.ComboBox.Back.Color1 = System.Drawing.SystemColors.Window
        Me.cbosCodeBenef.TabIndex = 0
        '
        'gbxGroupes
        '
        Me.gbxGroupes.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxGroupes.Controls.Add(Me.LabelControl2)
        Me.gbxGroupes.Controls.Add(Me.Label1)
        Me.gbxGroupes.Controls.Add(Me.txtReferenceGroupe)
        Me.gbxGroupes.Controls.Add(Me.lblReference)
        Me.gbxGroupes.Controls.Add(Me.lblMontant)
        Me.gbxGroupes.Controls.Add(Me.txtDevise)
        Me.gbxGroupes.Controls.Add(Me.txtMontant)
        Me.gbxGroupes.Controls.Add(Me.txtGroupe)
        Me.gbxGroupes.Controls.Add(Me.lblGroupe)
        Me.gbxGroupes.Controls.Add(Me.pnlAutresGroupes)
        Me.gbxGroupes.Controls.Add(Me.lblAutresGroupes)
        Me.gbxGroupes.Controls.Add(Me.btnMontrerDetail)
        Me.gbxGroupes.Controls.Add(Me.txtMotif1)
        Me.gbxGroupes.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbxGroupes.Location = New System.Drawing.Point(0, 408)
        Me.gbxGroupes.Name = "gbxGroupes"
        Me.gbxGroupes.Size = New System.Drawing.Size(617, 229)
        Me.gbxGroupes.TabIndex = 2
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl2.Appearance.Options.UseBackColor = True
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Appearance.Options.UseTextOptions = True
        Me.LabelControl2.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl2.LineVisible = True
        Me.LabelControl2.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(617, 21)
        Me.LabelControl2.TabIndex = 999
        Me.LabelControl2.Text = "Groupe"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(0, 105)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(24, 13)
        Me.Label1.TabIndex = 999
        Me.Label1.Text = "Motif"
        '
        'txtReferenceGroupe
        '
        Me.txtReferenceGroupe.AutoriserCaractEspace = True
        Me.txtReferenceGroupe.AutoriserCaractNonAlphaNum = False
        Me.txtReferenceGroupe.AutoriserCaractNonAlphaNumSEPA = True
        Me.txtReferenceGroupe.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtReferenceGroupe.CharacterCasing = "Upper"
        Me.txtReferenceGroupe.EditValue = ""
        Me.txtReferenceGroupe.Location = New System.Drawing.Point(81, 76)
        Me.txtReferenceGroupe.MaxLength = 35
        Me.txtReferenceGroupe.Name = "txtReferenceGroupe"
        Me.txtReferenceGroupe.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtReferenceGroupe.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtReferenceGroupe.Properties.MaxLength = 35
        Me.txtReferenceGroupe.ReadOnlyTexte = False
        Me.txtReferenceGroupe.Size = New System.Drawing.Size(414, 20)
        Me.txtReferenceGroupe.TabIndex = 2
        Me.txtReferenceGroupe.TextAlign = ""
        '
        'lblReference
        '
        Me.lblReference.Location = New System.Drawing.Point(0, 79)
        Me.lblReference.Name = "lblReference"
        Me.lblReference.Size = New System.Drawing.Size(50, 13)
        Me.lblReference.TabIndex = 999
        Me.lblReference.Text = "Référence"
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
        Me.txtDevise.Location = New System.Drawing.Point(203, 53)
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
        Me.txtMontant.Location = New System.Drawing.Point(81, 50)
        Me.txtMontant.longueurPartieEntiereDuMontant = 9
        Me.txtMontant.MaxLength = 0
        Me.txtMontant.Name = "txtMontant"
        Me.txtMontant.NbDecimales = 2
        Me.txtMontant.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtMontant.Properties.Appearance.Options.UseTextOptions = True
        Me.txtMontant.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtMontant.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtMontant.Properties.Mask.EditMask = "#,###,###,##0.00"
        Me.txtMontant.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtMontant.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txtMontant.ReadOnlyTexte = False
        Me.txtMontant.Size = New System.Drawing.Size(120, 20)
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
        Me.txtGroupe.Location = New System.Drawing.Point(81, 24)
        Me.txtGroupe.MaxLength = 70
        Me.txtGroupe.Name = "txtGroupe"
        Me.txtGroupe.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtGroupe.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtGroupe.Properties.MaxLength = 70
        Me.txtGroupe.Properties.ReadOnly = True
        Me.txtGroupe.ReadOnlyTexte = True
        Me.txtGroupe.Size = New System.Drawing.Size(414, 20)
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
        'pnlAutresGroupes
        '
        Me.pnlAutresGroupes.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pnlAutresGroupes.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(193, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.pnlAutresGroupes.Appearance.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.pnlAutresGroupes.Appearance.Options.UseBorderColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.pnlAutresGroupes.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.pnlAutresGroupes.Controls.Add(Me.GridControlAutreGroupe)
        Me.pnlAutresGroupes.Location = New System.Drawing.Point(0, 161)
        Me.pnlAutresGroupes.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.pnlAutresGroupes.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlAutresGroupes.Name = "pnlAutresGroupes"
        Me.pnlAutresGroupes.Size = New System.Drawing.Size(617, 67)
        Me.pnlAutresGroupes.TabIndex = 6
        '
        'GridControlAutreGroupe
        '
        Me.GridControlAutreGroupe.DataMember = "TableAutreGroupe"
        Me.GridControlAutreGroupe.DataSource = Me.DataSetAutreGroupe
        Me.GridControlAutreGroupe.Location = New System.Drawing.Point(0, 0)
        Me.GridControlAutreGroupe.MainView = Me.GridViewAutreGroupe
        Me.GridControlAutreGroupe.Name = "GridControlAutreGroupe"
        Me.GridControlAutreGroupe.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemComboBoxRepere, Me.RepositoryItemTextEditMontant})
        Me.GridControlAutreGroupe.Size = New System.Drawing.Size(617, 67)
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
        Me.DataTableAutreGroupe.Columns.AddRange(New System.Data.DataColumn() {Me.AutreBENEF_REPERE, Me.AutreBENEF_MONTANT, Me.AutreBENEF_REF_ID, Me.AutreBENEF_RI})
        Me.DataTableAutreGroupe.TableName = "TableAutreGroupe"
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
        'AutreBENEF_REF_ID
        '
        Me.AutreBENEF_REF_ID.ColumnName = "AutreBENEF_REF_ID"
        '
        'AutreBENEF_RI
        '
        Me.AutreBENEF_RI.ColumnName = "AutreBENEF_RI"
        '
        'GridViewAutreGroupe
        '
        Me.GridViewAutreGroupe.Appearance.HorzLine.BackColor = System.Drawing.Color.White
        Me.GridViewAutreGroupe.Appearance.HorzLine.Options.UseBackColor = True
        Me.GridViewAutreGroupe.Appearance.Row.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridViewAutreGroupe.Appearance.Row.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.GridViewAutreGroupe.Appearance.VertLine.BackColor = System.Drawing.Color.White
        Me.GridViewAutreGroupe.Appearance.VertLine.Options.UseBackColor = True
        Me.GridViewAutreGroupe.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colAutreBENEF_REPERE, Me.colAutreBENEF_MONTANT, Me.colAutreBENEF_REF_ID, Me.colAutreBENEF_RI})
        Me.GridViewAutreGroupe.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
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
        Me.colAutreBENEF_REPERE.Name = "colAutreBENEF_REPERE"
        Me.colAutreBENEF_REPERE.OptionsColumn.AllowEdit = False
        Me.colAutreBENEF_REPERE.OptionsColumn.AllowSize = False
        Me.colAutreBENEF_REPERE.OptionsColumn.FixedWidth = True
        Me.colAutreBENEF_REPERE.OptionsFilter.AllowFilter = False
        Me.colAutreBENEF_REPERE.Visible = True
        Me.colAutreBENEF_REPERE.VisibleIndex = 0
        '
        'colAutreBENEF_MONTANT
        '
        Me.colAutreBENEF_MONTANT.AppearanceCell.Options.UseTextOptions = True
        Me.colAutreBENEF_MONTANT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colAutreBENEF_MONTANT.AppearanceHeader.Options.UseTextOptions = True
        Me.colAutreBENEF_MONTANT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colAutreBENEF_MONTANT.Caption = "Montant (EUR)"
        Me.colAutreBENEF_MONTANT.ColumnEdit = Me.RepositoryItemTextEditMontant
        Me.colAutreBENEF_MONTANT.FieldName = "AutreBENEF_MONTANT"
        Me.colAutreBENEF_MONTANT.Name = "colAutreBENEF_MONTANT"
        Me.colAutreBENEF_MONTANT.OptionsColumn.AllowEdit = False
        Me.colAutreBENEF_MONTANT.OptionsColumn.AllowSize = False
        Me.colAutreBENEF_MONTANT.OptionsColumn.FixedWidth = True
        Me.colAutreBENEF_MONTANT.OptionsFilter.AllowFilter = False
        Me.colAutreBENEF_MONTANT.Visible = True
        Me.colAutreBENEF_MONTANT.VisibleIndex = 1
        '
        'RepositoryItemTextEditMontant
        '
        Me.RepositoryItemTextEditMontant.AutoHeight = False
        Me.RepositoryItemTextEditMontant.Mask.EditMask = "#,###,###,##0.00"
        Me.RepositoryItemTextEditMontant.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.RepositoryItemTextEditMontant.Mask.UseMaskAsDisplayFormat = True
        Me.RepositoryItemTextEditMontant.Name = "RepositoryItemTextEditMontant"
        '
        'colAutreBENEF_REF_ID
        '
        Me.colAutreBENEF_REF_ID.Caption = "Référence"
        Me.colAutreBENEF_REF_ID.FieldName = "AutreBENEF_REF_ID"
        Me.colAutreBENEF_REF_ID.Name = "colAutreBENEF_REF_ID"
        Me.colAutreBENEF_REF_ID.OptionsColumn.AllowEdit = False
        Me.colAutreBENEF_REF_ID.OptionsColumn.AllowSize = False
        Me.colAutreBENEF_REF_ID.OptionsColumn.FixedWidth = True
        Me.colAutreBENEF_REF_ID.OptionsFilter.AllowFilter = False
        Me.colAutreBENEF_REF_ID.Visible = True
        Me.colAutreBENEF_REF_ID.VisibleIndex = 2
        '
        'colAutreBENEF_RI
        '
        Me.colAutreBENEF_RI.Caption = "Motif"
        Me.colAutreBENEF_RI.FieldName = "AutreBENEF_RI"
        Me.colAutreBENEF_RI.Name = "colAutreBENEF_RI"
        Me.colAutreBENEF_RI.OptionsColumn.AllowEdit = False
        Me.colAutreBENEF_RI.OptionsColumn.AllowSize = False
        Me.colAutreBENEF_RI.OptionsColumn.FixedWidth = True
        Me.colAutreBENEF_RI.OptionsFilter.AllowFilter = False
        Me.colAutreBENEF_RI.Visible = True
        Me.colAutreBENEF_RI.VisibleIndex = 3
        '
        'RepositoryItemComboBoxRepere
        '
        Me.RepositoryItemComboBoxRepere.AutoHeight = False
        Me.RepositoryItemComboBoxRepere.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBoxRepere.Name = "RepositoryItemComboBoxRepere"
        '
        'lblAutresGroupes
        '
        Me.lblAutresGroupes.Location = New System.Drawing.Point(0, 133)
        Me.lblAutresGroupes.Name = "lblAutresGroupes"
        Me.lblAutresGroupes.Size = New System.Drawing.Size(177, 13)
        Me.lblAutresGroupes.TabIndex = 999
        Me.lblAutresGroupes.Text = "Autres groupes associés au compte :"
        '
        'btnMontrerDetail
        '
        Me.btnMontrerDetail.CausesValidation = False
        Me.btnMontrerDetail.Location = New System.Drawing.Point(190, 130)
        Me.btnMontrerDetail.Name = "btnMontrerDetail"
        Me.btnMontrerDetail.Size = New System.Drawing.Size(88, 25)
        Me.btnMontrerDetail.TabIndex = 999
        Me.btnMontrerDetail.TabStop = False
        Me.btnMontrerDetail.Text = "Afficher"
        '
        'txtMotif1
        '
        Me.txtMotif1.AutoriserCaractEspace = True
        Me.txtMotif1.AutoriserCaractNonAlphaNum = False
        Me.txtMotif1.AutoriserCaractNonAlphaNumSEPA = True
        Me.txtMotif1.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtMotif1.CharacterCasing = "Upper"
        Me.txtMotif1.EditValue = ""
        Me.txtMotif1.Location = New System.Drawing.Point(81, 102)
        Me.txtMotif1.MaxLength = 140
        Me.txtMotif1.Name = "txtMotif1"
        Me.txtMotif1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtMotif1.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtMotif1.Properties.MaxLength = 140
        Me.txtMotif1.ReadOnlyTexte = False
        Me.txtMotif1.Size = New System.Drawing.Size(414, 20)
        Me.txtMotif1.TabIndex = 3
        Me.txtMotif1.TextAlign = ""
        '
        'PanelSeparComptesGroupes
        '
        Me.PanelSeparComptesGroupes.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelSeparComptesGroupes.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelSeparComptesGroupes.Location = New System.Drawing.Point(0, 399)
        Me.PanelSeparComptesGroupes.Name = "PanelSeparComptesGroupes"
        Me.PanelSeparComptesGroupes.Size = New System.Drawing.Size(617, 9)
        Me.PanelSeparComptesGroupes.TabIndex = 999
        '
        'PanelSeparBenefCompte
        '
        Me.PanelSeparBenefCompte.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelSeparBenefCompte.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelSeparBenefCompte.Location = New System.Drawing.Point(0, 204)
        Me.PanelSeparBenefCompte.Name = "PanelSeparBenefCompte"
        Me.PanelSeparBenefCompte.Size = New System.Drawing.Size(617, 9)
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
        Me.PanelControl1.Location = New System.Drawing.Point(19, 19)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(617, 653)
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
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(658, 680)
        Me.XtraScrollableControl1.TabIndex = 1000
        '
        'FormBeneficiaireCTGroupe
        '
        Me.AllowDrop = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.CancelButton = Me.btnQuitter
        Me.ClientSize = New System.Drawing.Size(666, 724)
        Me.Controls.Add(Me.XtraScrollableControl1)
        Me.Controls.Add(Me.pnlBoutons)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.HelpButton = True
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormBeneficiaireCTGroupe"
        Me.Padding = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Beneficiaire"
        CType(Me.pnlBoutons, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBoutons.ResumeLayout(False)
        CType(Me.gbxCompte, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxCompte.ResumeLayout(False)
        Me.gbxCompte.PerformLayout()
        CType(Me.txtNomBanque.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodeBic.Properties, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.cboCodePaysBanque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbosCompte, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbxBenef, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxBenef.ResumeLayout(False)
        Me.gbxBenef.PerformLayout()
        CType(Me.pnlBenef, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBenef.ResumeLayout(False)
        Me.pnlBenef.PerformLayout()
        CType(Me.txtAdresse1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAdresse2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboCodePays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIdentification.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRaisonSociale.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbosCodeBenef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbxGroupes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxGroupes.ResumeLayout(False)
        Me.gbxGroupes.PerformLayout()
        CType(Me.txtReferenceGroupe.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMontant.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGroupe.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlAutresGroupes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlAutresGroupes.ResumeLayout(False)
        CType(Me.GridControlAutreGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSetAutreGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableAutreGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewAutreGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEditMontant, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxRepere, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMotif1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelSeparComptesGroupes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelSeparBenefCompte, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraScrollableControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
