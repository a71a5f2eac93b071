Partial Class FormPrepRemiseCreditTransfert
    Inherits DevExpress.XtraEditors.XtraForm

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.gbxCaracteristiques = New DevExpress.XtraEditors.PanelControl()
        Me.chkVirInstantane = New DevExpress.XtraEditors.CheckEdit()
        Me.chkDecouperSEPA = New DevExpress.XtraEditors.CheckEdit()
        Me.chkHighPriority = New DevExpress.XtraEditors.CheckEdit()
        Me.lueCategoryPurpose = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.cbeChoixCptGlobale = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtSociete = New DevExpress.XtraEditors.TextEdit()
        Me.lblSociete = New DevExpress.XtraEditors.LabelControl()
        Me.lblTypeOpe = New DevExpress.XtraEditors.LabelControl()
        Me.cbeTypeOpe = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.Label1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtCodeBic = New ControlUtil.TextboxAlphaNum()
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
        Me.gbxDateExec = New DevExpress.XtraEditors.GroupControl()
        Me.dtpDateExecution = New ControlUtil.DateEditSuite()
        Me.radDate2 = New DevExpress.XtraEditors.CheckEdit()
        Me.radDate1 = New DevExpress.XtraEditors.CheckEdit()
        Me.lblTotal = New DevExpress.XtraEditors.LabelControl()
        Me.txtEmetteur = New DevExpress.XtraEditors.TextEdit()
        Me.cboCompte = New ComponentFactory.Krypton.Toolkit.KryptonComboBox()
        Me.lblEmetteur = New DevExpress.XtraEditors.LabelControl()
        Me.lblCompte = New DevExpress.XtraEditors.LabelControl()
        Me.lblMontant = New DevExpress.XtraEditors.LabelControl()
        Me.txtRefRemise = New ControlUtil.TextboxAlphaNum()
        Me.lblRefRemise = New DevExpress.XtraEditors.LabelControl()
        Me.lblIBAN = New DevExpress.XtraEditors.LabelControl()
        Me.btnValider = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAnnuler = New DevExpress.XtraEditors.SimpleButton()
        Me.Panel1 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.btnMasquerUltimate = New DevExpress.XtraEditors.SimpleButton()
        Me.btnMontrerUltimate = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelSeparUltimate = New System.Windows.Forms.Panel()
        Me.txtUltimateDebtorAdresse2 = New ControlUtil.TextboxAlphaNum()
        Me.txtUltimateDebtorAdresse1 = New ControlUtil.TextboxAlphaNum()
        Me.lblUltimateDebtorAdresse2 = New DevExpress.XtraEditors.LabelControl()
        Me.lblUltimateDebtorAdresse1 = New DevExpress.XtraEditors.LabelControl()
        Me.lblUltimateDebtorPays = New DevExpress.XtraEditors.LabelControl()
        Me.cboUltimateDebtorCodePays = New ControlUtil.ComboAlphaNum()
        Me.lblUltimateDebtorIdentification = New DevExpress.XtraEditors.LabelControl()
        Me.gbxUltimateDebtor = New DevExpress.XtraEditors.PanelControl()
        Me.btnNouveauUltimateDebtorBenef = New DevExpress.XtraEditors.SimpleButton()
        Me.cbosCodeUltimateDebtorBenef = New ControlUtil.ComboAlphaNum()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtUltimateDebtorIdentification = New ControlUtil.TextboxAlphaNum()
        Me.btnSupprimerUltimateDebtorBenef = New DevExpress.XtraEditors.SimpleButton()
        Me.lblUltimateDebtorRaisonSociale = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.CheckEditAddPieceJointe = New DevExpress.XtraEditors.CheckEdit()
        Me.PanelControlPieceJointe = New DevExpress.XtraEditors.PanelControl()
        Me.SimpleButtonCheck = New DevExpress.XtraEditors.SimpleButton()
        Me.TextEditCommentaire = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.lblType_Value = New DevExpress.XtraEditors.LabelControl()
        Me.lblTaille_Value = New DevExpress.XtraEditors.LabelControl()
        Me.lblType = New DevExpress.XtraEditors.LabelControl()
        Me.lblTaille = New DevExpress.XtraEditors.LabelControl()
        Me.SimpleButtonBrowsePieceJointe = New DevExpress.XtraEditors.SimpleButton()
        Me.TextEditPathPieceJointe = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.DataSet1 = New System.Data.DataSet()
        Me.DataTableCategoryPurpose = New System.Data.DataTable()
        Me.Code = New System.Data.DataColumn()
        Me.Libelle = New System.Data.DataColumn()
        Me.Commentaire = New System.Data.DataColumn()
        CType(Me.gbxCaracteristiques, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxCaracteristiques.SuspendLayout()
        CType(Me.chkVirInstantane.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDecouperSEPA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkHighPriority.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lueCategoryPurpose.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.cbeChoixCptGlobale.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSociete.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeTypeOpe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.gbxDateExec, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxDateExec.SuspendLayout()
        CType(Me.dtpDateExecution.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDateExecution.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radDate2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radDate1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmetteur.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboCompte, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRefRemise.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.txtUltimateDebtorAdresse2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUltimateDebtorAdresse1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboUltimateDebtorCodePays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbxUltimateDebtor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxUltimateDebtor.SuspendLayout()
        CType(Me.cbosCodeUltimateDebtorBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUltimateDebtorIdentification.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.CheckEditAddPieceJointe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControlPieceJointe, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControlPieceJointe.SuspendLayout()
        CType(Me.TextEditCommentaire.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditPathPieceJointe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTableCategoryPurpose, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gbxCaracteristiques
        '
        Me.gbxCaracteristiques.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.gbxCaracteristiques.Appearance.Options.UseBackColor = True
        Me.gbxCaracteristiques.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxCaracteristiques.Controls.Add(Me.chkVirInstantane)
        Me.gbxCaracteristiques.Controls.Add(Me.chkDecouperSEPA)
        Me.gbxCaracteristiques.Controls.Add(Me.chkHighPriority)
        Me.gbxCaracteristiques.Controls.Add(Me.lueCategoryPurpose)
        Me.gbxCaracteristiques.Controls.Add(Me.LabelControl7)
        Me.gbxCaracteristiques.Controls.Add(Me.GroupControl1)
        Me.gbxCaracteristiques.Controls.Add(Me.txtSociete)
        Me.gbxCaracteristiques.Controls.Add(Me.lblSociete)
        Me.gbxCaracteristiques.Controls.Add(Me.lblTypeOpe)
        Me.gbxCaracteristiques.Controls.Add(Me.cbeTypeOpe)
        Me.gbxCaracteristiques.Controls.Add(Me.LabelControl1)
        Me.gbxCaracteristiques.Controls.Add(Me.Label1)
        Me.gbxCaracteristiques.Controls.Add(Me.txtCodeBic)
        Me.gbxCaracteristiques.Controls.Add(Me.pnlIbanBban)
        Me.gbxCaracteristiques.Controls.Add(Me.gbxDateExec)
        Me.gbxCaracteristiques.Controls.Add(Me.lblTotal)
        Me.gbxCaracteristiques.Controls.Add(Me.txtEmetteur)
        Me.gbxCaracteristiques.Controls.Add(Me.cboCompte)
        Me.gbxCaracteristiques.Controls.Add(Me.lblEmetteur)
        Me.gbxCaracteristiques.Controls.Add(Me.lblCompte)
        Me.gbxCaracteristiques.Controls.Add(Me.lblMontant)
        Me.gbxCaracteristiques.Controls.Add(Me.txtRefRemise)
        Me.gbxCaracteristiques.Controls.Add(Me.lblRefRemise)
        Me.gbxCaracteristiques.Controls.Add(Me.lblIBAN)
        Me.gbxCaracteristiques.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbxCaracteristiques.Location = New System.Drawing.Point(0, 0)
        Me.gbxCaracteristiques.Name = "gbxCaracteristiques"
        Me.gbxCaracteristiques.Size = New System.Drawing.Size(537, 350)
        Me.gbxCaracteristiques.TabIndex = 0
        '
        'chkVirInstantane
        '
        Me.chkVirInstantane.Location = New System.Drawing.Point(391, 295)
        Me.chkVirInstantane.Name = "chkVirInstantane"
        Me.chkVirInstantane.Properties.Appearance.Options.UseTextOptions = True
        Me.chkVirInstantane.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.chkVirInstantane.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.chkVirInstantane.Properties.Caption = "Virement instantané"
        Me.chkVirInstantane.Size = New System.Drawing.Size(138, 19)
        Me.chkVirInstantane.TabIndex = 1007
        Me.chkVirInstantane.TabStop = False
        '
        'chkDecouperSEPA
        '
        Me.chkDecouperSEPA.Location = New System.Drawing.Point(104, 59)
        Me.chkDecouperSEPA.Name = "chkDecouperSEPA"
        Me.chkDecouperSEPA.Properties.Appearance.Options.UseTextOptions = True
        Me.chkDecouperSEPA.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.chkDecouperSEPA.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.chkDecouperSEPA.Properties.Caption = "Générer un fichier par opération de virement (50 fichiers seront créés)"
        Me.chkDecouperSEPA.Size = New System.Drawing.Size(430, 19)
        Me.chkDecouperSEPA.TabIndex = 1006
        Me.chkDecouperSEPA.TabStop = False
        '
        'chkHighPriority
        '
        Me.chkHighPriority.Location = New System.Drawing.Point(391, 321)
        Me.chkHighPriority.Name = "chkHighPriority"
        Me.chkHighPriority.Properties.Appearance.Options.UseTextOptions = True
        Me.chkHighPriority.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.chkHighPriority.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.chkHighPriority.Properties.Caption = "Priorité élevée"
        Me.chkHighPriority.Size = New System.Drawing.Size(136, 19)
        Me.chkHighPriority.TabIndex = 1005
        Me.chkHighPriority.TabStop = False
        '
        'lueCategoryPurpose
        '
        Me.lueCategoryPurpose.Location = New System.Drawing.Point(103, 320)
        Me.lueCategoryPurpose.Name = "lueCategoryPurpose"
        Me.lueCategoryPurpose.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueCategoryPurpose.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Code", "Code", 48, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Libelle", "Libelle", 39, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Commentaire", "Commentaire", 43, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.lueCategoryPurpose.Properties.NullText = ""
        Me.lueCategoryPurpose.Size = New System.Drawing.Size(282, 20)
        Me.lueCategoryPurpose.TabIndex = 1004
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(0, 323)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(61, 13)
        Me.LabelControl7.TabIndex = 1003
        Me.LabelControl7.Text = "Type service"
        '
        'GroupControl1
        '
        Me.GroupControl1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GroupControl1.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.GroupControl1.Appearance.Options.UseBackColor = True
        Me.GroupControl1.Appearance.Options.UseBorderColor = True
        Me.GroupControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GroupControl1.Controls.Add(Me.cbeChoixCptGlobale)
        Me.GroupControl1.Location = New System.Drawing.Point(315, 77)
        Me.GroupControl1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.GroupControl1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(219, 82)
        Me.GroupControl1.TabIndex = 3
        Me.GroupControl1.Text = "Comptabilisation"
        '
        'cbeChoixCptGlobale
        '
        Me.cbeChoixCptGlobale.EditValue = "Non spécifiée (par défaut)"
        Me.cbeChoixCptGlobale.Location = New System.Drawing.Point(10, 31)
        Me.cbeChoixCptGlobale.Name = "cbeChoixCptGlobale"
        Me.cbeChoixCptGlobale.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeChoixCptGlobale.Properties.Items.AddRange(New Object() {"Non spécifiée (par défaut)", "Globale", "Unitaire"})
        Me.cbeChoixCptGlobale.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeChoixCptGlobale.Size = New System.Drawing.Size(204, 20)
        Me.cbeChoixCptGlobale.TabIndex = 1002
        '
        'txtSociete
        '
        Me.txtSociete.Location = New System.Drawing.Point(106, 14)
        Me.txtSociete.Name = "txtSociete"
        Me.txtSociete.Properties.MaxLength = 35
        Me.txtSociete.Properties.ReadOnly = True
        Me.txtSociete.Size = New System.Drawing.Size(431, 20)
        Me.txtSociete.TabIndex = 0
        Me.txtSociete.TabStop = False
        '
        'lblSociete
        '
        Me.lblSociete.Location = New System.Drawing.Point(3, 17)
        Me.lblSociete.Name = "lblSociete"
        Me.lblSociete.Size = New System.Drawing.Size(35, 13)
        Me.lblSociete.TabIndex = 999
        Me.lblSociete.Text = "Société"
        '
        'lblTypeOpe
        '
        Me.lblTypeOpe.Location = New System.Drawing.Point(0, 297)
        Me.lblTypeOpe.Name = "lblTypeOpe"
        Me.lblTypeOpe.Size = New System.Drawing.Size(67, 13)
        Me.lblTypeOpe.TabIndex = 1001
        Me.lblTypeOpe.Text = "Type remise *"
        '
        'cbeTypeOpe
        '
        Me.cbeTypeOpe.EditValue = "Virement SEPA"
        Me.cbeTypeOpe.Location = New System.Drawing.Point(103, 294)
        Me.cbeTypeOpe.Name = "cbeTypeOpe"
        Me.cbeTypeOpe.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeTypeOpe.Properties.Items.AddRange(New Object() {"Virement SEPA", "Virement de trésorerie (V.S.O.T)"})
        Me.cbeTypeOpe.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbeTypeOpe.Size = New System.Drawing.Size(282, 20)
        Me.cbeTypeOpe.TabIndex = 0
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl1.Appearance.Options.UseBackColor = True
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseTextOptions = True
        Me.LabelControl1.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl1.LineVisible = True
        Me.LabelControl1.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(537, 21)
        Me.LabelControl1.TabIndex = 999
        Me.LabelControl1.Text = "Caractéristiques"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(0, 245)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(54, 13)
        Me.Label1.TabIndex = 999
        Me.Label1.Text = "Code BIC *"
        '
        'txtCodeBic
        '
        Me.txtCodeBic.AutoriserCaractEspace = False
        Me.txtCodeBic.AutoriserCaractNonAlphaNum = False
        Me.txtCodeBic.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtCodeBic.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtCodeBic.CharacterCasing = "Upper"
        Me.txtCodeBic.EditValue = ""
        Me.txtCodeBic.Location = New System.Drawing.Point(103, 242)
        Me.txtCodeBic.MaxLength = 11
        Me.txtCodeBic.Name = "txtCodeBic"
        Me.txtCodeBic.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtCodeBic.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCodeBic.Properties.MaxLength = 11
        Me.txtCodeBic.Properties.ReadOnly = True
        Me.txtCodeBic.ReadOnlyTexte = True
        Me.txtCodeBic.Size = New System.Drawing.Size(434, 20)
        Me.txtCodeBic.TabIndex = 5
        Me.txtCodeBic.TabStop = False
        Me.txtCodeBic.TextAlign = ""
        '
        'pnlIbanBban
        '
        Me.pnlIbanBban.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlIbanBban.Controls.Add(Me.pnlIban)
        Me.pnlIbanBban.Location = New System.Drawing.Point(103, 188)
        Me.pnlIbanBban.Name = "pnlIbanBban"
        Me.pnlIbanBban.Size = New System.Drawing.Size(434, 26)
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
        Me.pnlIban.Location = New System.Drawing.Point(0, 0)
        Me.pnlIban.Name = "pnlIban"
        Me.pnlIban.Size = New System.Drawing.Size(434, 26)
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
        Me.txtIban10.Properties.ReadOnly = True
        Me.txtIban10.Size = New System.Drawing.Size(28, 20)
        Me.txtIban10.TabIndex = 9
        Me.txtIban10.TabStop = False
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
        Me.txtIban9.Properties.ReadOnly = True
        Me.txtIban9.Size = New System.Drawing.Size(50, 20)
        Me.txtIban9.TabIndex = 8
        Me.txtIban9.TabStop = False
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
        Me.txtIban8.Properties.ReadOnly = True
        Me.txtIban8.Size = New System.Drawing.Size(50, 20)
        Me.txtIban8.TabIndex = 7
        Me.txtIban8.TabStop = False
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
        Me.txtIban7.Properties.ReadOnly = True
        Me.txtIban7.Size = New System.Drawing.Size(50, 20)
        Me.txtIban7.TabIndex = 6
        Me.txtIban7.TabStop = False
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
        Me.txtIban6.Properties.ReadOnly = True
        Me.txtIban6.Size = New System.Drawing.Size(50, 20)
        Me.txtIban6.TabIndex = 5
        Me.txtIban6.TabStop = False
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
        Me.txtIban5.Properties.ReadOnly = True
        Me.txtIban5.Size = New System.Drawing.Size(50, 20)
        Me.txtIban5.TabIndex = 4
        Me.txtIban5.TabStop = False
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
        Me.txtIban4.Properties.ReadOnly = True
        Me.txtIban4.Size = New System.Drawing.Size(50, 20)
        Me.txtIban4.TabIndex = 3
        Me.txtIban4.TabStop = False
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
        Me.txtIban3.Properties.ReadOnly = True
        Me.txtIban3.Size = New System.Drawing.Size(50, 20)
        Me.txtIban3.TabIndex = 2
        Me.txtIban3.TabStop = False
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
        Me.txtIban2.Properties.ReadOnly = True
        Me.txtIban2.Size = New System.Drawing.Size(28, 20)
        Me.txtIban2.TabIndex = 1
        Me.txtIban2.TabStop = False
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
        'gbxDateExec
        '
        Me.gbxDateExec.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gbxDateExec.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.gbxDateExec.Appearance.Options.UseBackColor = True
        Me.gbxDateExec.Appearance.Options.UseBorderColor = True
        Me.gbxDateExec.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.gbxDateExec.Controls.Add(Me.dtpDateExecution)
        Me.gbxDateExec.Controls.Add(Me.radDate2)
        Me.gbxDateExec.Controls.Add(Me.radDate1)
        Me.gbxDateExec.Location = New System.Drawing.Point(0, 77)
        Me.gbxDateExec.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.gbxDateExec.LookAndFeel.UseDefaultLookAndFeel = False
        Me.gbxDateExec.Name = "gbxDateExec"
        Me.gbxDateExec.Size = New System.Drawing.Size(309, 82)
        Me.gbxDateExec.TabIndex = 1
        Me.gbxDateExec.Text = "Date d'exécution"
        '
        'dtpDateExecution
        '
        Me.dtpDateExecution.EditValue = Nothing
        Me.dtpDateExecution.Location = New System.Drawing.Point(5, 31)
        Me.dtpDateExecution.Masque = "dd/MM/yyyy"
        Me.dtpDateExecution.Name = "dtpDateExecution"
        Me.dtpDateExecution.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpDateExecution.Properties.DisplayFormat.FormatString = "dd/MM/yyyy"
        Me.dtpDateExecution.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtpDateExecution.Properties.EditFormat.FormatString = "dd/MM/yyyy"
        Me.dtpDateExecution.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtpDateExecution.Properties.Mask.EditMask = "dd/MM/yyyy"
        Me.dtpDateExecution.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.dtpDateExecution.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.dtpDateExecution.Properties.MaxValue = New Date(2119, 4, 6, 0, 0, 0, 0)
        Me.dtpDateExecution.Properties.MinValue = New Date(1999, 4, 6, 0, 0, 0, 0)
        Me.dtpDateExecution.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtpDateExecution.Size = New System.Drawing.Size(92, 20)
        Me.dtpDateExecution.TabIndex = 1
        '
        'radDate2
        '
        Me.radDate2.Location = New System.Drawing.Point(104, 46)
        Me.radDate2.Name = "radDate2"
        Me.radDate2.Properties.Appearance.Options.UseTextOptions = True
        Me.radDate2.Properties.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.radDate2.Properties.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.radDate2.Properties.Caption = "Uniquement pour les Virements sans date d'exécution prévisionnelle"
        Me.radDate2.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UltraFlat
        Me.radDate2.Properties.RadioGroupIndex = 1
        Me.radDate2.Size = New System.Drawing.Size(201, 31)
        Me.radDate2.TabIndex = 2
        Me.radDate2.TabStop = False
        '
        'radDate1
        '
        Me.radDate1.EditValue = True
        Me.radDate1.Location = New System.Drawing.Point(104, 22)
        Me.radDate1.Name = "radDate1"
        Me.radDate1.Properties.Caption = "Pour l'ensemble des Virements "
        Me.radDate1.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.UltraFlat
        Me.radDate1.Properties.RadioGroupIndex = 1
        Me.radDate1.Size = New System.Drawing.Size(226, 19)
        Me.radDate1.TabIndex = 1
        '
        'lblTotal
        '
        Me.lblTotal.Location = New System.Drawing.Point(106, MASQUER_ULTIMATE)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(36, 13)
        Me.lblTotal.TabIndex = 999
        Me.lblTotal.Text = "0 effet "
        '
        'txtEmetteur
        '
        Me.txtEmetteur.Location = New System.Drawing.Point(103, 216)
        Me.txtEmetteur.Name = "txtEmetteur"
        Me.txtEmetteur.Properties.ReadOnly = True
        Me.txtEmetteur.Size = New System.Drawing.Size(434, 20)
        Me.txtEmetteur.TabIndex = 4
        Me.txtEmetteur.TabStop = False
        '
        'cboCompte
        '
        Me.cboCompte.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCompte.DropDownWidth = 288
        Me.cboCompte.Location = New System.Drawing.Point(103, 164)
        Me.cboCompte.Name = "cboCompte"
        Me.cboCompte.Size = New System.Drawing.Size(434, 21)
        Me.cboCompte.TabIndex = 2
        '
        'lblEmetteur
        '
        Me.lblEmetteur.Location = New System.Drawing.Point(0, 219)
        Me.lblEmetteur.Name = "lblEmetteur"
        Me.lblEmetteur.Size = New System.Drawing.Size(97, 13)
        Me.lblEmetteur.TabIndex = 999
        Me.lblEmetteur.Text = "Référence Emetteur"
        '
        'lblCompte
        '
        Me.lblCompte.Location = New System.Drawing.Point(0, 164)
        Me.lblCompte.Name = "lblCompte"
        Me.lblCompte.Size = New System.Drawing.Size(67, 13)
        Me.lblCompte.TabIndex = 999
        Me.lblCompte.Text = "Domiciliation *"
        '
        'lblMontant
        '
        Me.lblMontant.Location = New System.Drawing.Point(3, MASQUER_ULTIMATE)
        Me.lblMontant.Name = "lblMontant"
        Me.lblMontant.Size = New System.Drawing.Size(MASQUER_ULTIMATE, 13)
        Me.lblMontant.TabIndex = 999
        Me.lblMontant.Text = "Montant"
        '
        'txtRefRemise
        '
        Me.txtRefRemise.AutoriserCaractEspace = True
        Me.txtRefRemise.AutoriserCaractNonAlphaNum = False
        Me.txtRefRemise.AutoriserCaractNonAlphaNumSEPA = True
        Me.txtRefRemise.AutoriserCaractSpeciaux = New String(-1) {}
        Me.txtRefRemise.CharacterCasing = "Upper"
        Me.txtRefRemise.EditValue = ""
        Me.txtRefRemise.Location = New System.Drawing.Point(103, 268)
        Me.txtRefRemise.MaxLength = 35
        Me.txtRefRemise.Name = "txtRefRemise"
        Me.txtRefRemise.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtRefRemise.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtRefRemise.Properties.MaxLength = 35
        Me.txtRefRemise.ReadOnlyTexte = False
        Me.txtRefRemise.Size = New System.Drawing.Size(434, 20)
        Me.txtRefRemise.TabIndex = 6
        Me.txtRefRemise.TextAlign = ""
        '
        'lblRefRemise
        '
        Me.lblRefRemise.Location = New System.Drawing.Point(0, 271)
        Me.lblRefRemise.Name = "lblRefRemise"
        Me.lblRefRemise.Size = New System.Drawing.Size(93, 13)
        Me.lblRefRemise.TabIndex = 999
        Me.lblRefRemise.Text = "Référence remise *"
        '
        'lblIBAN
        '
        Me.lblIBAN.Location = New System.Drawing.Point(0, 193)
        Me.lblIBAN.Name = "lblIBAN"
        Me.lblIBAN.Size = New System.Drawing.Size(33, 13)
        Me.lblIBAN.TabIndex = 999
        Me.lblIBAN.Text = "IBAN *"
        '
        'btnValider
        '
        Me.btnValider.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnValider.Appearance.Options.UseFont = True
        Me.btnValider.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnValider.Location = New System.Drawing.Point(338, 9)
        Me.btnValider.Name = "btnValider"
        Me.btnValider.Size = New System.Drawing.Size(104, 24)
        Me.btnValider.TabIndex = 2
        Me.btnValider.Text = "Valider"
        '
        'btnAnnuler
        '
        Me.btnAnnuler.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAnnuler.Appearance.Options.UseFont = True
        Me.btnAnnuler.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAnnuler.Location = New System.Drawing.Point(448, 9)
        Me.btnAnnuler.Name = "btnAnnuler"
        Me.btnAnnuler.Size = New System.Drawing.Size(104, 24)
        Me.btnAnnuler.TabIndex = 3
        Me.btnAnnuler.Text = "Annuler"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel1.Controls.Add(Me.LabelControl3)
        Me.Panel1.Controls.Add(Me.btnMasquerUltimate)
        Me.Panel1.Controls.Add(Me.btnValider)
        Me.Panel1.Controls.Add(Me.btnAnnuler)
        Me.Panel1.Controls.Add(Me.btnMontrerUltimate)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(4, 588)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(571, MASQUER_ULTIMATE)
        Me.Panel1.TabIndex = 999
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl3.Appearance.Options.UseBackColor = True
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl3.LineVisible = True
        Me.LabelControl3.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(571, 3)
        Me.LabelControl3.TabIndex = 1000
        '
        'btnMasquerUltimate
        '
        Me.btnMasquerUltimate.Location = New System.Drawing.Point(15, 9)
        Me.btnMasquerUltimate.Name = "btnMasquerUltimate"
        Me.btnMasquerUltimate.Size = New System.Drawing.Size(144, 23)
        Me.btnMasquerUltimate.TabIndex = 0
        Me.btnMasquerUltimate.Text = "<< Donneur d'ordre initial"
        Me.btnMasquerUltimate.Visible = False
        '
        'btnMontrerUltimate
        '
        Me.btnMontrerUltimate.Location = New System.Drawing.Point(15, 9)
        Me.btnMontrerUltimate.Name = "btnMontrerUltimate"
        Me.btnMontrerUltimate.Size = New System.Drawing.Size(144, 23)
        Me.btnMontrerUltimate.TabIndex = 1
        Me.btnMontrerUltimate.Text = ">> Donneur d'ordre initial"
        Me.btnMontrerUltimate.Visible = False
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
        Me.LabelControl4.Size = New System.Drawing.Size(634, 3)
        Me.LabelControl4.TabIndex = 999
        '
        'PanelSeparUltimate
        '
        Me.PanelSeparUltimate.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelSeparUltimate.Location = New System.Drawing.Point(0, 350)
        Me.PanelSeparUltimate.Name = "PanelSeparUltimate"
        Me.PanelSeparUltimate.Size = New System.Drawing.Size(537, 8)
        Me.PanelSeparUltimate.TabIndex = 999
        Me.PanelSeparUltimate.Visible = False
        '
        'txtUltimateDebtorAdresse2
        '
        Me.txtUltimateDebtorAdresse2.AutoriserCaractEspace = True
        Me.txtUltimateDebtorAdresse2.AutoriserCaractNonAlphaNum = False
        Me.txtUltimateDebtorAdresse2.AutoriserCaractNonAlphaNumSEPA = True
        Me.txtUltimateDebtorAdresse2.AutoriserCaractSpeciaux = New String() {"a", "b", "c", "d", "e", "f", "g", "h", "i", "j", "k", "l", "m", "n", "o", "p", "q", "r", "s", "t", "u", "v", "w", "x", "y", "z"}
        Me.txtUltimateDebtorAdresse2.CharacterCasing = "Upper"
        Me.txtUltimateDebtorAdresse2.EditValue = ""
        Me.txtUltimateDebtorAdresse2.Location = New System.Drawing.Point(103, 77)
        Me.txtUltimateDebtorAdresse2.MaxLength = 70
        Me.txtUltimateDebtorAdresse2.Name = "txtUltimateDebtorAdresse2"
        Me.txtUltimateDebtorAdresse2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtUltimateDebtorAdresse2.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtUltimateDebtorAdresse2.Properties.MaxLength = 70
        Me.txtUltimateDebtorAdresse2.ReadOnlyTexte = False
        Me.txtUltimateDebtorAdresse2.Size = New System.Drawing.Size(363, 20)
        Me.txtUltimateDebtorAdresse2.TabIndex = 2
        Me.txtUltimateDebtorAdresse2.TextAlign = ""
        '
        'txtUltimateDebtorAdresse1
        '
        Me.txtUltimateDebtorAdresse1.AutoriserCaractEspace = True
        Me.txtUltimateDebtorAdresse1.AutoriserCaractNonAlphaNum = False
        Me.txtUltimateDebtorAdresse1.AutoriserCaractNonAlphaNumSEPA = True
        Me.txtUltimateDebtorAdresse1.AutoriserCaractSpeciaux = New String() {"a", "b", "c", "d", "e", "f", "g", "h", "i", "j", "k", "l", "m", "n", "o", "p", "q", "r", "s", "t", "u", "v", "w", "x", "y", "z"}
        Me.txtUltimateDebtorAdresse1.CharacterCasing = "Upper"
        Me.txtUltimateDebtorAdresse1.EditValue = ""
        Me.txtUltimateDebtorAdresse1.Location = New System.Drawing.Point(103, 51)
        Me.txtUltimateDebtorAdresse1.MaxLength = 70
        Me.txtUltimateDebtorAdresse1.Name = "txtUltimateDebtorAdresse1"
        Me.txtUltimateDebtorAdresse1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtUltimateDebtorAdresse1.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtUltimateDebtorAdresse1.Properties.MaxLength = 70
        Me.txtUltimateDebtorAdresse1.ReadOnlyTexte = False
        Me.txtUltimateDebtorAdresse1.Size = New System.Drawing.Size(363, 20)
        Me.txtUltimateDebtorAdresse1.TabIndex = 1
        Me.txtUltimateDebtorAdresse1.TextAlign = ""
        '
        'lblUltimateDebtorAdresse2
        '
        Me.lblUltimateDebtorAdresse2.Location = New System.Drawing.Point(0, 80)
        Me.lblUltimateDebtorAdresse2.Name = "lblUltimateDebtorAdresse2"
        Me.lblUltimateDebtorAdresse2.Size = New System.Drawing.Size(41, 13)
        Me.lblUltimateDebtorAdresse2.TabIndex = 999
        Me.lblUltimateDebtorAdresse2.Text = "CP - Ville"
        '
        'lblUltimateDebtorAdresse1
        '
        Me.lblUltimateDebtorAdresse1.Location = New System.Drawing.Point(0, 54)
        Me.lblUltimateDebtorAdresse1.Name = "lblUltimateDebtorAdresse1"
        Me.lblUltimateDebtorAdresse1.Size = New System.Drawing.Size(47, 13)
        Me.lblUltimateDebtorAdresse1.TabIndex = 999
        Me.lblUltimateDebtorAdresse1.Text = "N° et Rue"
        '
        'lblUltimateDebtorPays
        '
        Me.lblUltimateDebtorPays.Location = New System.Drawing.Point(0, 106)
        Me.lblUltimateDebtorPays.Name = "lblUltimateDebtorPays"
        Me.lblUltimateDebtorPays.Size = New System.Drawing.Size(23, 13)
        Me.lblUltimateDebtorPays.TabIndex = 999
        Me.lblUltimateDebtorPays.Text = "Pays"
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
        Me.cboUltimateDebtorCodePays.Location = New System.Drawing.Point(103, 103)
        Me.cboUltimateDebtorCodePays.MaxDropDownItems = 6
        Me.cboUltimateDebtorCodePays.MaxLength = 70
        Me.cboUltimateDebtorCodePays.Name = "cboUltimateDebtorCodePays"
        Me.cboUltimateDebtorCodePays.Size = New System.Drawing.Size(363, 21)
        Me.cboUltimateDebtorCodePays.TabIndex = 3
        '
        'lblUltimateDebtorIdentification
        '
        Me.lblUltimateDebtorIdentification.Location = New System.Drawing.Point(0, 143)
        Me.lblUltimateDebtorIdentification.Name = "lblUltimateDebtorIdentification"
        Me.lblUltimateDebtorIdentification.Size = New System.Drawing.Size(50, 13)
        Me.lblUltimateDebtorIdentification.TabIndex = 999
        Me.lblUltimateDebtorIdentification.Text = "Identifiant"
        '
        'gbxUltimateDebtor
        '
        Me.gbxUltimateDebtor.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxUltimateDebtor.Controls.Add(Me.btnNouveauUltimateDebtorBenef)
        Me.gbxUltimateDebtor.Controls.Add(Me.cbosCodeUltimateDebtorBenef)
        Me.gbxUltimateDebtor.Controls.Add(Me.LabelControl2)
        Me.gbxUltimateDebtor.Controls.Add(Me.lblUltimateDebtorAdresse1)
        Me.gbxUltimateDebtor.Controls.Add(Me.lblUltimateDebtorAdresse2)
        Me.gbxUltimateDebtor.Controls.Add(Me.lblUltimateDebtorIdentification)
        Me.gbxUltimateDebtor.Controls.Add(Me.txtUltimateDebtorAdresse1)
        Me.gbxUltimateDebtor.Controls.Add(Me.txtUltimateDebtorAdresse2)
        Me.gbxUltimateDebtor.Controls.Add(Me.txtUltimateDebtorIdentification)
        Me.gbxUltimateDebtor.Controls.Add(Me.lblUltimateDebtorPays)
        Me.gbxUltimateDebtor.Controls.Add(Me.btnSupprimerUltimateDebtorBenef)
        Me.gbxUltimateDebtor.Controls.Add(Me.cboUltimateDebtorCodePays)
        Me.gbxUltimateDebtor.Controls.Add(Me.lblUltimateDebtorRaisonSociale)
        Me.gbxUltimateDebtor.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbxUltimateDebtor.Location = New System.Drawing.Point(0, 358)
        Me.gbxUltimateDebtor.Name = "gbxUltimateDebtor"
        Me.gbxUltimateDebtor.Size = New System.Drawing.Size(537, 127)
        Me.gbxUltimateDebtor.TabIndex = 1
        Me.gbxUltimateDebtor.Visible = False
        '
        'btnNouveauUltimateDebtorBenef
        '
        Me.btnNouveauUltimateDebtorBenef.CausesValidation = False
        Me.btnNouveauUltimateDebtorBenef.Location = New System.Drawing.Point(472, 27)
        Me.btnNouveauUltimateDebtorBenef.Name = "btnNouveauUltimateDebtorBenef"
        Me.btnNouveauUltimateDebtorBenef.Size = New System.Drawing.Size(65, 23)
        Me.btnNouveauUltimateDebtorBenef.TabIndex = 999
        Me.btnNouveauUltimateDebtorBenef.TabStop = False
        Me.btnNouveauUltimateDebtorBenef.Text = "Nouveau"
        '
        'cbosCodeUltimateDebtorBenef
        '
        Me.cbosCodeUltimateDebtorBenef.AutoriserAutoCompletion = False
        Me.cbosCodeUltimateDebtorBenef.AutoriserCaractAlpha = True
        Me.cbosCodeUltimateDebtorBenef.AutoriserCaractEspace = True
        Me.cbosCodeUltimateDebtorBenef.AutoriserCaractNonAlphaNum = True
        Me.cbosCodeUltimateDebtorBenef.AutoriserCaractNonAlphaNumSEPA = False
        Me.cbosCodeUltimateDebtorBenef.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.cbosCodeUltimateDebtorBenef.CausesValidation = False
        Me.cbosCodeUltimateDebtorBenef.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cbosCodeUltimateDebtorBenef.DropDownWidth = 392
        Me.cbosCodeUltimateDebtorBenef.Location = New System.Drawing.Point(103, 25)
        Me.cbosCodeUltimateDebtorBenef.MaxLength = 70
        Me.cbosCodeUltimateDebtorBenef.Name = "cbosCodeUltimateDebtorBenef"
        Me.cbosCodeUltimateDebtorBenef.Size = New System.Drawing.Size(363, 21)
        Me.cbosCodeUltimateDebtorBenef.StateCommon.ComboBox.Back.Color1 = System.Drawing.SystemColors.Window
        Me.cbosCodeUltimateDebtorBenef.TabIndex = 0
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
        Me.LabelControl2.Size = New System.Drawing.Size(537, 21)
        Me.LabelControl2.TabIndex = 999
        Me.LabelControl2.Text = "Donneur d'ordre initial (facultatif)"
        '
        'txtUltimateDebtorIdentification
        '
        Me.txtUltimateDebtorIdentification.AutoriserCaractEspace = True
        Me.txtUltimateDebtorIdentification.AutoriserCaractNonAlphaNum = False
        Me.txtUltimateDebtorIdentification.AutoriserCaractNonAlphaNumSEPA = True
        Me.txtUltimateDebtorIdentification.AutoriserCaractSpeciaux = New String() {"a", "b", "c", "d", "e", "f", "g", "h", "i", "j", "k", "l", "m", "n", "o", "p", "q", "r", "s", "t", "u", "v", "w", "x", "y", "z"}
        Me.txtUltimateDebtorIdentification.CharacterCasing = "Upper"
        Me.txtUltimateDebtorIdentification.EditValue = ""
        Me.txtUltimateDebtorIdentification.Location = New System.Drawing.Point(103, 140)
        Me.txtUltimateDebtorIdentification.MaxLength = 35
        Me.txtUltimateDebtorIdentification.Name = "txtUltimateDebtorIdentification"
        Me.txtUltimateDebtorIdentification.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtUltimateDebtorIdentification.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtUltimateDebtorIdentification.Properties.MaxLength = 35
        Me.txtUltimateDebtorIdentification.ReadOnlyTexte = False
        Me.txtUltimateDebtorIdentification.Size = New System.Drawing.Size(363, 20)
        Me.txtUltimateDebtorIdentification.TabIndex = 4
        Me.txtUltimateDebtorIdentification.TextAlign = ""
        '
        'btnSupprimerUltimateDebtorBenef
        '
        Me.btnSupprimerUltimateDebtorBenef.CausesValidation = False
        Me.btnSupprimerUltimateDebtorBenef.Enabled = False
        Me.btnSupprimerUltimateDebtorBenef.Location = New System.Drawing.Point(472, 58)
        Me.btnSupprimerUltimateDebtorBenef.Name = "btnSupprimerUltimateDebtorBenef"
        Me.btnSupprimerUltimateDebtorBenef.Size = New System.Drawing.Size(65, 23)
        Me.btnSupprimerUltimateDebtorBenef.TabIndex = 999
        Me.btnSupprimerUltimateDebtorBenef.TabStop = False
        Me.btnSupprimerUltimateDebtorBenef.Text = "Supprimer"
        '
        'lblUltimateDebtorRaisonSociale
        '
        Me.lblUltimateDebtorRaisonSociale.Location = New System.Drawing.Point(0, 28)
        Me.lblUltimateDebtorRaisonSociale.Name = "lblUltimateDebtorRaisonSociale"
        Me.lblUltimateDebtorRaisonSociale.Size = New System.Drawing.Size(68, 13)
        Me.lblUltimateDebtorRaisonSociale.TabIndex = 999
        Me.lblUltimateDebtorRaisonSociale.Text = "Raison Sociale"
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.gbxUltimateDebtor)
        Me.PanelControl1.Controls.Add(Me.PanelSeparUltimate)
        Me.PanelControl1.Controls.Add(Me.gbxCaracteristiques)
        Me.PanelControl1.Location = New System.Drawing.Point(19, 4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(537, 490)
        Me.PanelControl1.TabIndex = 0
        '
        'CheckEditAddPieceJointe
        '
        Me.CheckEditAddPieceJointe.Location = New System.Drawing.Point(17, 490)
        Me.CheckEditAddPieceJointe.Name = "CheckEditAddPieceJointe"
        Me.CheckEditAddPieceJointe.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.CheckEditAddPieceJointe.Properties.Appearance.Options.UseFont = True
        Me.CheckEditAddPieceJointe.Properties.Caption = "Ajouter une pièce jointe et/ou un commentaire"
        Me.CheckEditAddPieceJointe.Size = New System.Drawing.Size(304, 19)
        Me.CheckEditAddPieceJointe.TabIndex = 1001
        '
        'PanelControlPieceJointe
        '
        Me.PanelControlPieceJointe.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelControlPieceJointe.Appearance.Options.UseBackColor = True
        Me.PanelControlPieceJointe.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControlPieceJointe.Controls.Add(Me.SimpleButtonCheck)
        Me.PanelControlPieceJointe.Controls.Add(Me.TextEditCommentaire)
        Me.PanelControlPieceJointe.Controls.Add(Me.LabelControl5)
        Me.PanelControlPieceJointe.Controls.Add(Me.lblType_Value)
        Me.PanelControlPieceJointe.Controls.Add(Me.lblTaille_Value)
        Me.PanelControlPieceJointe.Controls.Add(Me.lblType)
        Me.PanelControlPieceJointe.Controls.Add(Me.lblTaille)
        Me.PanelControlPieceJointe.Controls.Add(Me.SimpleButtonBrowsePieceJointe)
        Me.PanelControlPieceJointe.Controls.Add(Me.TextEditPathPieceJointe)
        Me.PanelControlPieceJointe.Controls.Add(Me.LabelControl6)
        Me.PanelControlPieceJointe.Enabled = False
        Me.PanelControlPieceJointe.Location = New System.Drawing.Point(19, 490)
        Me.PanelControlPieceJointe.Name = "PanelControlPieceJointe"
        Me.PanelControlPieceJointe.Size = New System.Drawing.Size(537, 95)
        Me.PanelControlPieceJointe.TabIndex = 1002
        '
        'SimpleButtonCheck
        '
        Me.SimpleButtonCheck.Image = My.Resources.Resources.view
        Me.SimpleButtonCheck.Location = New System.Drawing.Point(515, 25)
        Me.SimpleButtonCheck.Name = "SimpleButtonCheck"
        Me.SimpleButtonCheck.Size = New System.Drawing.Size(22, 23)
        Me.SimpleButtonCheck.TabIndex = 1029
        Me.SimpleButtonCheck.ToolTip = "Ouvrir la pièce jointe renseignée"
        '
        'TextEditCommentaire
        '
        Me.TextEditCommentaire.Location = New System.Drawing.Point(103, 70)
        Me.TextEditCommentaire.Name = "TextEditCommentaire"
        Me.TextEditCommentaire.Size = New System.Drawing.Size(381, 20)
        Me.TextEditCommentaire.TabIndex = 1027
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(0, 73)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(70, 13)
        Me.LabelControl5.TabIndex = 1026
        Me.LabelControl5.Text = "Commentaire :"
        '
        'lblType_Value
        '
        Me.lblType_Value.Location = New System.Drawing.Point(453, 51)
        Me.lblType_Value.Name = "lblType_Value"
        Me.lblType_Value.Size = New System.Drawing.Size(31, 13)
        Me.lblType_Value.TabIndex = 1025
        Me.lblType_Value.Text = "Type :"
        '
        'lblTaille_Value
        '
        Me.lblTaille_Value.Location = New System.Drawing.Point(140, 51)
        Me.lblTaille_Value.Name = "lblTaille_Value"
        Me.lblTaille_Value.Size = New System.Drawing.Size(31, 13)
        Me.lblTaille_Value.TabIndex = 1024
        Me.lblTaille_Value.Text = "Taille :"
        '
        'lblType
        '
        Me.lblType.Location = New System.Drawing.Point(416, 51)
        Me.lblType.Name = "lblType"
        Me.lblType.Size = New System.Drawing.Size(31, 13)
        Me.lblType.TabIndex = 1023
        Me.lblType.Text = "Type :"
        '
        'lblTaille
        '
        Me.lblTaille.Location = New System.Drawing.Point(103, 51)
        Me.lblTaille.Name = "lblTaille"
        Me.lblTaille.Size = New System.Drawing.Size(31, 13)
        Me.lblTaille.TabIndex = 1022
        Me.lblTaille.Text = "Taille :"
        '
        'SimpleButtonBrowsePieceJointe
        '
        Me.SimpleButtonBrowsePieceJointe.Location = New System.Drawing.Point(489, 25)
        Me.SimpleButtonBrowsePieceJointe.Name = "SimpleButtonBrowsePieceJointe"
        Me.SimpleButtonBrowsePieceJointe.Size = New System.Drawing.Size(22, 23)
        Me.SimpleButtonBrowsePieceJointe.TabIndex = 2
        Me.SimpleButtonBrowsePieceJointe.Text = ">>"
        '
        'TextEditPathPieceJointe
        '
        Me.TextEditPathPieceJointe.Location = New System.Drawing.Point(103, 26)
        Me.TextEditPathPieceJointe.Name = "TextEditPathPieceJointe"
        Me.TextEditPathPieceJointe.Size = New System.Drawing.Size(381, 20)
        Me.TextEditPathPieceJointe.TabIndex = 1
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(0, 28)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(42, 13)
        Me.LabelControl6.TabIndex = 0
        Me.LabelControl6.Text = "Chemin :"
        '
        'DataSet1
        '
        Me.DataSet1.DataSetName = "NewDataSet"
        Me.DataSet1.Tables.AddRange(New System.Data.DataTable() {Me.DataTableCategoryPurpose})
        '
        'DataTableCategoryPurpose
        '
        Me.DataTableCategoryPurpose.Columns.AddRange(New System.Data.DataColumn() {Me.Code, Me.Libelle, Me.Commentaire})
        Me.DataTableCategoryPurpose.TableName = "DataTableCategoryPurpose"
        '
        'Code
        '
        Me.Code.ColumnName = "Code"
        '
        'Libelle
        '
        Me.Libelle.ColumnName = "Libelle"
        '
        'Commentaire
        '
        Me.Commentaire.ColumnName = "Commentaire"
        '
        'FormPrepRemiseCreditTransfert
        '
        Me.AllowDrop = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.CancelButton = Me.btnAnnuler
        Me.CausesValidation = False
        Me.ClientSize = New System.Drawing.Size(579, 628)
        Me.Controls.Add(Me.CheckEditAddPieceJointe)
        Me.Controls.Add(Me.PanelControlPieceJointe)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PanelControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.HelpButton = True
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormPrepRemiseCreditTransfert"
        Me.Padding = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Création de la remise de virements SEPA"
        CType(Me.gbxCaracteristiques, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxCaracteristiques.ResumeLayout(False)
        Me.gbxCaracteristiques.PerformLayout()
        CType(Me.chkVirInstantane.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDecouperSEPA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkHighPriority.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueCategoryPurpose.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.cbeChoixCptGlobale.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSociete.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbeTypeOpe.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodeBic.Properties, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.gbxDateExec, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxDateExec.ResumeLayout(False)
        CType(Me.dtpDateExecution.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDateExecution.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radDate2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radDate1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEmetteur.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboCompte, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRefRemise.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.txtUltimateDebtorAdresse2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUltimateDebtorAdresse1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboUltimateDebtorCodePays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbxUltimateDebtor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxUltimateDebtor.ResumeLayout(False)
        Me.gbxUltimateDebtor.PerformLayout()
        CType(Me.cbosCodeUltimateDebtorBenef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUltimateDebtorIdentification.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.CheckEditAddPieceJointe.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControlPieceJointe, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControlPieceJointe.ResumeLayout(False)
        Me.PanelControlPieceJointe.PerformLayout()
        CType(Me.TextEditCommentaire.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditPathPieceJointe.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableCategoryPurpose, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
