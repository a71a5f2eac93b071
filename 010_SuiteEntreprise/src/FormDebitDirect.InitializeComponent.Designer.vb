Imports System.ComponentModel
Imports System.Drawing
Imports System.Resources
Imports System.Windows.Forms
Imports ControlUtil
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports TurboDLL

Partial Class FormDebitDirect
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormDebitDirect))
        Me.gbxDest = New DevExpress.XtraEditors.PanelControl()
        Me.pnlGroupe = New DevExpress.XtraEditors.PanelControl()
        Me.cboFiltre = New ControlUtil.ComboAlphaNum()
        Me.chkFiltre = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.pnlDESTINATAIRE = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControlDESTINATAIRE1 = New DevExpress.XtraEditors.PanelControl()
        Me.lblRaisonSociale = New DevExpress.XtraEditors.LabelControl()
        Me.pnlUltimate = New DevExpress.XtraEditors.PanelControl()
        Me.cbosUltimateDebtor = New ControlUtil.ComboAlphaNum()
        Me.lblUltimateDebtor = New DevExpress.XtraEditors.LabelControl()
        Me.txtRaisonSociale = New ControlUtil.TextboxAlphaNum()
        Me.txtReferenceDest = New ControlUtil.TextboxAlphaNum()
        Me.lblCodePays = New DevExpress.XtraEditors.LabelControl()
        Me.lblAdresse2 = New DevExpress.XtraEditors.LabelControl()
        Me.lblEmail = New DevExpress.XtraEditors.LabelControl()
        Me.lblAdresse1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtAdresse2 = New ControlUtil.TextboxAlphaNum()
        Me.lblIdentification = New DevExpress.XtraEditors.LabelControl()
        Me.txtAdresse1 = New ControlUtil.TextboxAlphaNum()
        Me.txtMail = New ControlUtil.TextboxAlphaNum()
        Me.cboCodePays = New ControlUtil.ComboAlphaNum()
        Me.pnlDomiciliationBanqueIBAN = New DevExpress.XtraEditors.PanelControl()
        Me.txtNomBanque = New DevExpress.XtraEditors.TextEdit()
        Me.lblCodeBic = New DevExpress.XtraEditors.LabelControl()
        Me.LookUpEditEtatMandat = New DevExpress.XtraEditors.LookUpEdit()
        Me.pnlIbanBban = New DevExpress.XtraEditors.PanelControl()
        Me.lblIBAN = New DevExpress.XtraEditors.LabelControl()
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
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.BoutonTooltip1 = New ControlUtil.BoutonTooltip(Me.components)
        Me.txtCodeBic = New ControlUtil.TextboxAlphaNum()
        Me.LookUpEditMandat = New DevExpress.XtraEditors.LookUpEdit()
        Me.btnListeBanques = New DevExpress.XtraEditors.SimpleButton()
        Me.ToolTipController1 = New DevExpress.Utils.ToolTipController(Me.components)
        Me.lblNomServeur = New DevExpress.XtraEditors.LabelControl()
        Me.lblPaysBanque = New DevExpress.XtraEditors.LabelControl()
        Me.cbosCompte = New ControlUtil.ComboAlphaNum()
        Me.cboCodePaysBanque = New ControlUtil.ComboAlphaNum()
        Me.lblCompte = New DevExpress.XtraEditors.LabelControl()
        Me.lblCode = New DevExpress.XtraEditors.LabelControl()
        Me.cbosCodeDest = New ControlUtil.ComboAlphaNum()
        Me.txtCodeDest = New ControlUtil.TextboxAlphaNum()
        Me.pnlBoutonsNouveau = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.btnNouveau = New DevExpress.XtraEditors.SimpleButton()
        Me.btnEnrEtNouveau = New DevExpress.XtraEditors.SimpleButton()
        Me.btnEnregistrer = New DevExpress.XtraEditors.SimpleButton()
        Me.btnQuitter = New DevExpress.XtraEditors.SimpleButton()
        Me.pnlBoutonsModifier = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.btnEnregistrerModif = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAnnuler = New DevExpress.XtraEditors.SimpleButton()
        Me.gbxEuroprélèvement = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.pnlDebitDirect = New DevExpress.XtraEditors.PanelControl()
        Me.txtMotif1 = New ControlUtil.MemoEditSuite()
        Me.lblRefCT = New DevExpress.XtraEditors.LabelControl()
        Me.lblMotif = New DevExpress.XtraEditors.LabelControl()
        Me.txtMontant = New ControlUtil.TextboxMontantEq()
        Me.lblMontant = New DevExpress.XtraEditors.LabelControl()
        Me.pnlDateExecution = New DevExpress.XtraEditors.PanelControl()
        Me.txtDateExecution = New DevExpress.XtraEditors.TextEdit()
        Me.dtpDateExecution = New ControlUtil.DateEditSuite()
        Me.txtReferencePaiement = New ControlUtil.TextboxAlphaNum()
        Me.chkDateExecution = New DevExpress.XtraEditors.CheckEdit()
        Me.GroupBox1 = New DevExpress.XtraEditors.GroupControl()
        Me.Label1 = New DevExpress.XtraEditors.LabelControl()
        Me.lblPaysBDF = New DevExpress.XtraEditors.LabelControl()
        Me.lblCodeEco = New DevExpress.XtraEditors.LabelControl()
        Me.cboEco = New ControlUtil.ComboAlphaNum()
        Me.cboPaysBDF = New ControlUtil.ComboAlphaNum()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.DataSetMandat = New System.Data.DataSet()
        Me.DataTableMandat = New System.Data.DataTable()
        Me.colMANDAT_REF = New System.Data.DataColumn()
        Me.colMANDAT_TYPE = New System.Data.DataColumn()
        Me.colID_MANDAT = New System.Data.DataColumn()
        Me.colMANDAT_DATE_SIGN = New System.Data.DataColumn()
        Me.colMIGRATION = New System.Data.DataColumn()
        Me.colMIGRATION_EFFECTUEE = New System.Data.DataColumn()
        Me.colETAT_MANDAT = New System.Data.DataColumn()
        Me.colMANDAT_TERMINE = New System.Data.DataColumn()
        Me.colMANDAT_ICS = New System.Data.DataColumn()
        Me.DataTableEtatMandat = New System.Data.DataTable()
        Me.colDD_ETAT_MANDAT = New System.Data.DataColumn()
        Me.colDD_ETAT_MANDAT_LIBELLE = New System.Data.DataColumn()
        CType(Me.gbxDest, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxDest.SuspendLayout()
        CType(Me.pnlGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlGroupe.SuspendLayout()
        CType(Me.cboFiltre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFiltre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlDESTINATAIRE, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDESTINATAIRE.SuspendLayout()
        CType(Me.PanelControlDESTINATAIRE1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControlDESTINATAIRE1.SuspendLayout()
        CType(Me.pnlUltimate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlUltimate.SuspendLayout()
        CType(Me.cbosUltimateDebtor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRaisonSociale.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReferenceDest.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAdresse2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAdresse1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboCodePays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlDomiciliationBanqueIBAN, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDomiciliationBanqueIBAN.SuspendLayout()
        CType(Me.txtNomBanque.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpEditEtatMandat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.LookUpEditMandat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbosCompte, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboCodePaysBanque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbosCodeDest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodeDest.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlBoutonsNouveau, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBoutonsNouveau.SuspendLayout()
        CType(Me.pnlBoutonsModifier, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBoutonsModifier.SuspendLayout()
        CType(Me.gbxEuroprélèvement, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxEuroprélèvement.SuspendLayout()
        CType(Me.pnlDebitDirect, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDebitDirect.SuspendLayout()
        CType(Me.txtMotif1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlDateExecution, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDateExecution.SuspendLayout()
        CType(Me.txtDateExecution.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDateExecution.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDateExecution.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReferencePaiement.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDateExecution.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.cboEco, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboPaysBDF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSetMandat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTableMandat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTableEtatMandat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gbxDest
        '
        Me.gbxDest.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxDest.Controls.Add(Me.pnlGroupe)
        Me.gbxDest.Controls.Add(Me.LabelControl1)
        Me.gbxDest.Controls.Add(Me.pnlDESTINATAIRE)
        Me.gbxDest.Location = New System.Drawing.Point(19, 19)
        Me.gbxDest.Name = "gbxDest"
        Me.gbxDest.Size = New System.Drawing.Size(426, 489)
        Me.gbxDest.TabIndex = 0
        '
        'pnlGroupe
        '
        Me.pnlGroupe.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlGroupe.Controls.Add(Me.cboFiltre)
        Me.pnlGroupe.Controls.Add(Me.chkFiltre)
        Me.pnlGroupe.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlGroupe.Location = New System.Drawing.Point(0, 21)
        Me.pnlGroupe.Name = "pnlGroupe"
        Me.pnlGroupe.Size = New System.Drawing.Size(426, 35)
        Me.pnlGroupe.TabIndex = 0
        '
        'cboFiltre
        '
        Me.cboFiltre.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cboFiltre.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboFiltre.AutoriserAutoCompletion = False
        Me.cboFiltre.AutoriserCaractAlpha = True
        Me.cboFiltre.AutoriserCaractEspace = True
        Me.cboFiltre.AutoriserCaractNonAlphaNum = True
        Me.cboFiltre.AutoriserCaractNonAlphaNumSEPA = False
        Me.cboFiltre.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.cboFiltre.CausesValidation = False
        Me.cboFiltre.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cboFiltre.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFiltre.DropDownWidth = 320
        Me.cboFiltre.Location = New System.Drawing.Point(98, 0)
        Me.cboFiltre.MaxDropDownItems = 6
        Me.cboFiltre.MaxLength = 70
        Me.cboFiltre.Name = "cboFiltre"
        Me.cboFiltre.Size = New System.Drawing.Size(281, 21)
        Me.cboFiltre.TabIndex = 1
        '
        'chkFiltre
        '
        Me.chkFiltre.Location = New System.Drawing.Point(0, 1)
        Me.chkFiltre.Name = "chkFiltre"
        Me.chkFiltre.Properties.Caption = "Pour le groupe :"
        Me.chkFiltre.Size = New System.Drawing.Size(104, 19)
        Me.chkFiltre.TabIndex = 0
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseTextOptions = True
        Me.LabelControl1.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl1.LineVisible = True
        Me.LabelControl1.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(426, 21)
        Me.LabelControl1.TabIndex = 999
        Me.LabelControl1.Text = "Destinataire"
        '
        'pnlDESTINATAIRE
        '
        Me.pnlDESTINATAIRE.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlDESTINATAIRE.Controls.Add(Me.PanelControlDESTINATAIRE1)
        Me.pnlDESTINATAIRE.Controls.Add(Me.pnlDomiciliationBanqueIBAN)
        Me.pnlDESTINATAIRE.Controls.Add(Me.lblCode)
        Me.pnlDESTINATAIRE.Controls.Add(Me.cbosCodeDest)
        Me.pnlDESTINATAIRE.Controls.Add(Me.txtCodeDest)
        Me.pnlDESTINATAIRE.Location = New System.Drawing.Point(0, 58)
        Me.pnlDESTINATAIRE.Name = "pnlDESTINATAIRE"
        Me.pnlDESTINATAIRE.Size = New System.Drawing.Size(426, 422)
        Me.pnlDESTINATAIRE.TabIndex = 1
        '
        'PanelControlDESTINATAIRE1
        '
        Me.PanelControlDESTINATAIRE1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControlDESTINATAIRE1.Controls.Add(Me.lblRaisonSociale)
        Me.PanelControlDESTINATAIRE1.Controls.Add(Me.pnlUltimate)
        Me.PanelControlDESTINATAIRE1.Controls.Add(Me.txtRaisonSociale)
        Me.PanelControlDESTINATAIRE1.Controls.Add(Me.txtReferenceDest)
        Me.PanelControlDESTINATAIRE1.Controls.Add(Me.lblCodePays)
        Me.PanelControlDESTINATAIRE1.Controls.Add(Me.lblAdresse2)
        Me.PanelControlDESTINATAIRE1.Controls.Add(Me.lblEmail)
        Me.PanelControlDESTINATAIRE1.Controls.Add(Me.lblAdresse1)
        Me.PanelControlDESTINATAIRE1.Controls.Add(Me.txtAdresse2)
        Me.PanelControlDESTINATAIRE1.Controls.Add(Me.lblIdentification)
        Me.PanelControlDESTINATAIRE1.Controls.Add(Me.txtAdresse1)
        Me.PanelControlDESTINATAIRE1.Controls.Add(Me.txtMail)
        Me.PanelControlDESTINATAIRE1.Controls.Add(Me.cboCodePays)
        Me.PanelControlDESTINATAIRE1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControlDESTINATAIRE1.Location = New System.Drawing.Point(0, 36)
        Me.PanelControlDESTINATAIRE1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.PanelControlDESTINATAIRE1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControlDESTINATAIRE1.Name = "PanelControlDESTINATAIRE1"
        Me.PanelControlDESTINATAIRE1.Size = New System.Drawing.Size(426, 186)
        Me.PanelControlDESTINATAIRE1.TabIndex = 2
        '
        'lblRaisonSociale
        '
        Me.lblRaisonSociale.Location = New System.Drawing.Point(0, 4)
        Me.lblRaisonSociale.Name = "lblRaisonSociale"
        Me.lblRaisonSociale.Size = New System.Drawing.Size(77, 13)
        Me.lblRaisonSociale.TabIndex = 999
        Me.lblRaisonSociale.Text = "Raison Sociale *"
        '
        'pnlUltimate
        '
        Me.pnlUltimate.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlUltimate.Controls.Add(Me.cbosUltimateDebtor)
        Me.pnlUltimate.Controls.Add(Me.lblUltimateDebtor)
        Me.pnlUltimate.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlUltimate.Location = New System.Drawing.Point(0, 156)
        Me.pnlUltimate.Name = "pnlUltimate"
        Me.pnlUltimate.Size = New System.Drawing.Size(426, 30)
        Me.pnlUltimate.TabIndex = 8
        '
        'cbosUltimateDebtor
        '
        Me.cbosUltimateDebtor.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cbosUltimateDebtor.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbosUltimateDebtor.AutoriserAutoCompletion = False
        Me.cbosUltimateDebtor.AutoriserCaractAlpha = True
        Me.cbosUltimateDebtor.AutoriserCaractEspace = True
        Me.cbosUltimateDebtor.AutoriserCaractNonAlphaNum = True
        Me.cbosUltimateDebtor.AutoriserCaractNonAlphaNumSEPA = False
        Me.cbosUltimateDebtor.AutoriserCaractSpeciaux = New String(-1) {}
        Me.cbosUltimateDebtor.CausesValidation = False
        Me.cbosUltimateDebtor.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cbosUltimateDebtor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbosUltimateDebtor.DropDownWidth = 121
        Me.cbosUltimateDebtor.Location = New System.Drawing.Point(98, 3)
        Me.cbosUltimateDebtor.MaxLength = 70
        Me.cbosUltimateDebtor.Name = "cbosUltimateDebtor"
        Me.cbosUltimateDebtor.Size = New System.Drawing.Size(281, 21)
        Me.cbosUltimateDebtor.TabIndex = 0
        '
        'lblUltimateDebtor
        '
        Me.lblUltimateDebtor.Location = New System.Drawing.Point(0, 6)
        Me.lblUltimateDebtor.Name = "lblUltimateDebtor"
        Me.lblUltimateDebtor.Size = New System.Drawing.Size(66, 13)
        Me.lblUltimateDebtor.TabIndex = 999
        Me.lblUltimateDebtor.Text = "Tiers débiteur"
        '
        'txtRaisonSociale
        '
        Me.txtRaisonSociale.AutoriserCaractEspace = True
        Me.txtRaisonSociale.AutoriserCaractNonAlphaNum = False
        Me.txtRaisonSociale.AutoriserCaractNonAlphaNumSEPA = True
        Me.txtRaisonSociale.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtRaisonSociale.CharacterCasing = "Upper"
        Me.txtRaisonSociale.EditValue = ""
        Me.txtRaisonSociale.Location = New System.Drawing.Point(98, 0)
        Me.txtRaisonSociale.MaxLength = 70
        Me.txtRaisonSociale.Name = "txtRaisonSociale"
        Me.txtRaisonSociale.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtRaisonSociale.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtRaisonSociale.Properties.MaxLength = 70
        Me.txtRaisonSociale.ReadOnlyTexte = False
        Me.txtRaisonSociale.Size = New System.Drawing.Size(281, 20)
        Me.txtRaisonSociale.TabIndex = 2
        Me.txtRaisonSociale.TextAlign = "Left"
        '
        'txtReferenceDest
        '
        Me.txtReferenceDest.AutoriserCaractEspace = True
        Me.txtReferenceDest.AutoriserCaractNonAlphaNum = False
        Me.txtReferenceDest.AutoriserCaractNonAlphaNumSEPA = True
        Me.txtReferenceDest.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtReferenceDest.CharacterCasing = "Upper"
        Me.txtReferenceDest.EditValue = ""
        Me.txtReferenceDest.Location = New System.Drawing.Point(98, 130)
        Me.txtReferenceDest.MaxLength = 35
        Me.txtReferenceDest.Name = "txtReferenceDest"
        Me.txtReferenceDest.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtReferenceDest.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtReferenceDest.Properties.MaxLength = 35
        Me.txtReferenceDest.ReadOnlyTexte = False
        Me.txtReferenceDest.Size = New System.Drawing.Size(281, 20)
        Me.txtReferenceDest.TabIndex = 7
        Me.txtReferenceDest.TextAlign = "Left"
        '
        'lblCodePays
        '
        Me.lblCodePays.Location = New System.Drawing.Point(0, 82)
        Me.lblCodePays.Name = "lblCodePays"
        Me.lblCodePays.Size = New System.Drawing.Size(32, 13)
        Me.lblCodePays.TabIndex = 999
        Me.lblCodePays.Text = "Pays *"
        '
        'lblAdresse2
        '
        Me.lblAdresse2.Location = New System.Drawing.Point(0, 56)
        Me.lblAdresse2.Name = "lblAdresse2"
        Me.lblAdresse2.Size = New System.Drawing.Size(41, 13)
        Me.lblAdresse2.TabIndex = 999
        Me.lblAdresse2.Text = "CP - Ville"
        '
        'lblEmail
        '
        Me.lblEmail.Location = New System.Drawing.Point(0, 107)
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.Size = New System.Drawing.Size(24, 13)
        Me.lblEmail.TabIndex = 999
        Me.lblEmail.Text = "Email"
        '
        'lblAdresse1
        '
        Me.lblAdresse1.Location = New System.Drawing.Point(0, 30)
        Me.lblAdresse1.Name = "lblAdresse1"
        Me.lblAdresse1.Size = New System.Drawing.Size(47, 13)
        Me.lblAdresse1.TabIndex = 999
        Me.lblAdresse1.Text = "N° et Rue"
        '
        'txtAdresse2
        '
        Me.txtAdresse2.AutoriserCaractEspace = True
        Me.txtAdresse2.AutoriserCaractNonAlphaNum = False
        Me.txtAdresse2.AutoriserCaractNonAlphaNumSEPA = True
        Me.txtAdresse2.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtAdresse2.CharacterCasing = "Upper"
        Me.txtAdresse2.EditValue = ""
        Me.txtAdresse2.Location = New System.Drawing.Point(98, 52)
        Me.txtAdresse2.MaxLength = 70
        Me.txtAdresse2.Name = "txtAdresse2"
        Me.txtAdresse2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtAdresse2.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAdresse2.Properties.MaxLength = 70
        Me.txtAdresse2.ReadOnlyTexte = False
        Me.txtAdresse2.Size = New System.Drawing.Size(281, 20)
        Me.txtAdresse2.TabIndex = 4
        Me.txtAdresse2.TextAlign = "Left"
        '
        'lblIdentification
        '
        Me.lblIdentification.Location = New System.Drawing.Point(0, 134)
        Me.lblIdentification.Name = "lblIdentification"
        Me.lblIdentification.Size = New System.Drawing.Size(50, 13)
        Me.lblIdentification.TabIndex = 999
        Me.lblIdentification.Text = "Identifiant"
        '
        'txtAdresse1
        '
        Me.txtAdresse1.AutoriserCaractEspace = True
        Me.txtAdresse1.AutoriserCaractNonAlphaNum = False
        Me.txtAdresse1.AutoriserCaractNonAlphaNumSEPA = True
        Me.txtAdresse1.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtAdresse1.CharacterCasing = "Upper"
        Me.txtAdresse1.EditValue = ""
        Me.txtAdresse1.Location = New System.Drawing.Point(98, 26)
        Me.txtAdresse1.MaxLength = 70
        Me.txtAdresse1.Name = "txtAdresse1"
        Me.txtAdresse1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtAdresse1.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAdresse1.Properties.MaxLength = 70
        Me.txtAdresse1.ReadOnlyTexte = False
        Me.txtAdresse1.Size = New System.Drawing.Size(281, 20)
        Me.txtAdresse1.TabIndex = 3
        Me.txtAdresse1.TextAlign = "Left"
        '
        'txtMail
        '
        Me.txtMail.AutoriserCaractEspace = True
        Me.txtMail.AutoriserCaractNonAlphaNum = False
        Me.txtMail.AutoriserCaractNonAlphaNumSEPA = True
        Me.txtMail.AutoriserCaractSpeciaux = New String() {"a", "b", "c", "d", "e", "f", "g", "h", "i", "j", "k", "l", "m", "n", "o", "p", "q", "r", "s", "t", "u", "v", "w", "x", "y", "z", "-", "_", ".", "@"}
        Me.txtMail.CharacterCasing = "Normal"
        Me.txtMail.EditValue = ""
        Me.txtMail.Location = New System.Drawing.Point(98, 104)
        Me.txtMail.MaxLength = 255
        Me.txtMail.Name = "txtMail"
        Me.txtMail.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtMail.Properties.MaxLength = 255
        Me.txtMail.ReadOnlyTexte = False
        Me.txtMail.Size = New System.Drawing.Size(281, 20)
        Me.txtMail.TabIndex = 6
        Me.txtMail.TextAlign = "Left"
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
        Me.cboCodePays.DropDownWidth = 320
        Me.cboCodePays.Location = New System.Drawing.Point(98, 78)
        Me.cboCodePays.MaxDropDownItems = 6
        Me.cboCodePays.MaxLength = 24
        Me.cboCodePays.Name = "cboCodePays"
        Me.cboCodePays.Size = New System.Drawing.Size(281, 21)
        Me.cboCodePays.TabIndex = 5
        '
        'pnlDomiciliationBanqueIBAN
        '
        Me.pnlDomiciliationBanqueIBAN.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlDomiciliationBanqueIBAN.Controls.Add(Me.txtNomBanque)
        Me.pnlDomiciliationBanqueIBAN.Controls.Add(Me.lblCodeBic)
        Me.pnlDomiciliationBanqueIBAN.Controls.Add(Me.LookUpEditEtatMandat)
        Me.pnlDomiciliationBanqueIBAN.Controls.Add(Me.pnlIbanBban)
        Me.pnlDomiciliationBanqueIBAN.Controls.Add(Me.LabelControl5)
        Me.pnlDomiciliationBanqueIBAN.Controls.Add(Me.BoutonTooltip1)
        Me.pnlDomiciliationBanqueIBAN.Controls.Add(Me.LookUpEditMandat)
        Me.pnlDomiciliationBanqueIBAN.Controls.Add(Me.btnListeBanques)
        Me.pnlDomiciliationBanqueIBAN.Controls.Add(Me.lblNomServeur)
        Me.pnlDomiciliationBanqueIBAN.Controls.Add(Me.lblPaysBanque)
        Me.pnlDomiciliationBanqueIBAN.Controls.Add(Me.cbosCompte)
        Me.pnlDomiciliationBanqueIBAN.Controls.Add(Me.cboCodePaysBanque)
        Me.pnlDomiciliationBanqueIBAN.Controls.Add(Me.txtCodeBic)
        Me.pnlDomiciliationBanqueIBAN.Controls.Add(Me.lblCompte)
        Me.pnlDomiciliationBanqueIBAN.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlDomiciliationBanqueIBAN.Location = New System.Drawing.Point(0, 222)
        Me.pnlDomiciliationBanqueIBAN.Name = "pnlDomiciliationBanqueIBAN"
        Me.pnlDomiciliationBanqueIBAN.Size = New System.Drawing.Size(426, 200)
        Me.pnlDomiciliationBanqueIBAN.TabIndex = 3
        '
        'txtNomBanque
        '
        Me.txtNomBanque.Enabled = False
        Me.txtNomBanque.Location = New System.Drawing.Point(394, 96)
        Me.txtNomBanque.Name = "txtNomBanque"
        Me.txtNomBanque.Size = New System.Drawing.Size(26, 20)
        Me.txtNomBanque.TabIndex = 1002
        Me.txtNomBanque.TabStop = False
        Me.txtNomBanque.Visible = False
        '
        'lblCodeBic
        '
        Me.lblCodeBic.Location = New System.Drawing.Point(0, 97)
        Me.lblCodeBic.Name = "lblCodeBic"
        Me.lblCodeBic.Size = New System.Drawing.Size(54, 13)
        Me.lblCodeBic.TabIndex = 999
        Me.lblCodeBic.Text = "Code BIC *"
        '
        'LookUpEditEtatMandat
        '
        Me.LookUpEditEtatMandat.Enabled = False
        Me.LookUpEditEtatMandat.Location = New System.Drawing.Point(98, 168)
        Me.LookUpEditEtatMandat.Name = "LookUpEditEtatMandat"
        Me.LookUpEditEtatMandat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEditEtatMandat.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DD_ETAT_MANDAT", 70, "DD_ETAT_MANDAT"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DD_ETAT_MANDAT_LIBELLE", "DD_ETAT_MANDAT_LIBELLE")})
        Me.LookUpEditEtatMandat.Properties.NullText = ""
        Me.LookUpEditEtatMandat.Properties.ShowFooter = False
        Me.LookUpEditEtatMandat.Properties.ShowHeader = False
        Me.LookUpEditEtatMandat.Size = New System.Drawing.Size(325, 20)
        Me.LookUpEditEtatMandat.TabIndex = 1007
        '
        'pnlIbanBban
        '
        Me.pnlIbanBban.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlIbanBban.Controls.Add(Me.lblIBAN)
        Me.pnlIbanBban.Controls.Add(Me.pnlIban)
        Me.pnlIbanBban.Location = New System.Drawing.Point(0, 62)
        Me.pnlIbanBban.Name = "pnlIbanBban"
        Me.pnlIbanBban.Size = New System.Drawing.Size(423, 26)
        Me.pnlIbanBban.TabIndex = 2
        '
        'lblIBAN
        '
        Me.lblIBAN.Location = New System.Drawing.Point(0, 3)
        Me.lblIBAN.Name = "lblIBAN"
        Me.lblIBAN.Size = New System.Drawing.Size(33, 13)
        Me.lblIBAN.TabIndex = 999
        Me.lblIBAN.Text = "IBAN *"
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
        Me.pnlIban.Location = New System.Drawing.Point(69, 0)
        Me.pnlIban.Name = "pnlIban"
        Me.pnlIban.Size = New System.Drawing.Size(354, 26)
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
        Me.txtIban10.Location = New System.Drawing.Point(415, 2)
        Me.txtIban10.Name = "txtIban10"
        Me.txtIban10.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIban10.Properties.MaxLength = 2
        Me.txtIban10.Size = New System.Drawing.Size(28, 20)
        Me.txtIban10.TabIndex = 9
        Me.txtIban10.TextAlign = "Left"
        '
        'txtIban9
        '
        Me.txtIban9.AutoriserCaractAlphaMaj = True
        Me.txtIban9.AutoriserCaractEspace = False
        Me.txtIban9.AutoriserCaractNonAlphaNum = False
        Me.txtIban9.AutoriserCaractNum = True
        Me.txtIban9.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtIban9.CharacterCasing = Nothing
        Me.txtIban9.Location = New System.Drawing.Point(310, 2)
        Me.txtIban9.Name = "txtIban9"
        Me.txtIban9.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban9.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban9.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIban9.Properties.MaxLength = 4
        Me.txtIban9.Properties.ReadOnly = True
        Me.txtIban9.Size = New System.Drawing.Size(44, 20)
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
        Me.txtIban8.Location = New System.Drawing.Point(268, 2)
        Me.txtIban8.Name = "txtIban8"
        Me.txtIban8.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban8.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban8.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIban8.Properties.MaxLength = 4
        Me.txtIban8.Properties.ReadOnly = True
        Me.txtIban8.Size = New System.Drawing.Size(42, 20)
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
        Me.txtIban7.Location = New System.Drawing.Point(226, 2)
        Me.txtIban7.Name = "txtIban7"
        Me.txtIban7.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban7.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban7.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIban7.Properties.MaxLength = 4
        Me.txtIban7.Properties.ReadOnly = True
        Me.txtIban7.Size = New System.Drawing.Size(42, 20)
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
        Me.txtIban6.Location = New System.Drawing.Point(184, 2)
        Me.txtIban6.Name = "txtIban6"
        Me.txtIban6.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban6.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban6.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIban6.Properties.MaxLength = 4
        Me.txtIban6.Properties.ReadOnly = True
        Me.txtIban6.Size = New System.Drawing.Size(42, 20)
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
        Me.txtIban5.Location = New System.Drawing.Point(142, 2)
        Me.txtIban5.Name = "txtIban5"
        Me.txtIban5.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban5.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban5.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIban5.Properties.MaxLength = 4
        Me.txtIban5.Properties.ReadOnly = True
        Me.txtIban5.Size = New System.Drawing.Size(42, 20)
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
        Me.txtIban4.Location = New System.Drawing.Point(100, 2)
        Me.txtIban4.Name = "txtIban4"
        Me.txtIban4.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban4.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban4.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIban4.Properties.MaxLength = 4
        Me.txtIban4.Properties.ReadOnly = True
        Me.txtIban4.Size = New System.Drawing.Size(42, 20)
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
        Me.txtIban3.Location = New System.Drawing.Point(58, 2)
        Me.txtIban3.Name = "txtIban3"
        Me.txtIban3.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban3.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban3.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIban3.Properties.MaxLength = 4
        Me.txtIban3.Properties.ReadOnly = True
        Me.txtIban3.Size = New System.Drawing.Size(42, 20)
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
        Me.txtIban2.Location = New System.Drawing.Point(29, 2)
        Me.txtIban2.Name = "txtIban2"
        Me.txtIban2.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban2.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIban2.Properties.MaxLength = 2
        Me.txtIban2.Properties.ReadOnly = True
        Me.txtIban2.Size = New System.Drawing.Size(29, 20)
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
        Me.txtIban1.Size = New System.Drawing.Size(29, 20)
        Me.txtIban1.TabIndex = 0
        Me.txtIban1.TabStop = False
        Me.txtIban1.TextAlign = "Center"
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(0, 171)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(83, 13)
        Me.LabelControl5.TabIndex = 1008
        Me.LabelControl5.Text = "Etat du mandat *"
        '
        'BoutonTooltip1
        '
        Me.BoutonTooltip1.ControlSuivant = Me.txtCodeBic
        Me.BoutonTooltip1.Image = CType(resources.GetObject("BoutonTooltip1.Image"), System.Drawing.Image)
        Me.BoutonTooltip1.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BoutonTooltip1.Location = New System.Drawing.Point(72, 94)
        Me.BoutonTooltip1.Name = "BoutonTooltip1"
        Me.BoutonTooltip1.Size = New System.Drawing.Size(20, 22)
        Me.BoutonTooltip1.TabIndex = 999
        Me.BoutonTooltip1.TabStop = False
        Me.BoutonTooltip1.Texte = "BIC"
        Me.BoutonTooltip1.ToolTip = "Saisissez l'IBAN, le BIC de la banque apparaîtra" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "automatiquement si celui-ci n'est pas déjà renseig" & _
            "né."
        '
        'txtCodeBic
        '
        Me.txtCodeBic.AutoriserCaractEspace = False
        Me.txtCodeBic.AutoriserCaractNonAlphaNum = False
        Me.txtCodeBic.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtCodeBic.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtCodeBic.CharacterCasing = "Upper"
        Me.txtCodeBic.EditValue = ""
        Me.txtCodeBic.Enabled = False
        Me.txtCodeBic.Location = New System.Drawing.Point(98, 94)
        Me.txtCodeBic.MaxLength = 11
        Me.txtCodeBic.Name = "txtCodeBic"
        Me.txtCodeBic.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtCodeBic.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCodeBic.Properties.MaxLength = 11
        Me.txtCodeBic.Properties.ReadOnly = True
        Me.txtCodeBic.ReadOnlyTexte = True
        Me.txtCodeBic.Size = New System.Drawing.Size(281, 20)
        Me.txtCodeBic.TabIndex = 0
        Me.txtCodeBic.TextAlign = "Left"
        '
        'LookUpEditMandat
        '
        Me.LookUpEditMandat.Location = New System.Drawing.Point(98, 142)
        Me.LookUpEditMandat.Name = "LookUpEditMandat"
        Me.LookUpEditMandat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEditMandat.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("MANDAT_REF", "Référence du mandat", 140, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("MANDAT_TYPE", 60, "Type du mandat"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("MANDAT_DATE_SIGN", "Date de signature", 70, DevExpress.Utils.FormatType.DateTime, "d", True, DevExpress.Utils.HorzAlignment.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ID_MANDAT", "ID_MANDAT", 5, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("MIGRATION", "MIGRATION", 5, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("MIGRATION_EFFECTUEE", "MIGRATION_EFFECTUEE", 5, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("MANDAT_TERMINE", "MANDAT_TERMINE", 5, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ETAT_MANDAT", "ETAT_MANDAT", 5, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("MANDAT_ICS", "ICS", 90, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.LookUpEditMandat.Properties.NullText = ""
        Me.LookUpEditMandat.Properties.ShowFooter = False
        Me.LookUpEditMandat.Properties.ShowHeader = False
        Me.LookUpEditMandat.Properties.ValueMember = "ID_MANDAT"
        Me.LookUpEditMandat.Size = New System.Drawing.Size(325, 20)
        Me.LookUpEditMandat.TabIndex = 1005
        '
        'btnListeBanques
        '
        Me.btnListeBanques.Image = My.Resources.Resources.selection_find
        Me.btnListeBanques.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnListeBanques.Location = New System.Drawing.Point(396, 8)
        Me.btnListeBanques.Name = "btnListeBanques"
        Me.btnListeBanques.Size = New System.Drawing.Size(24, 24)
        Me.btnListeBanques.TabIndex = 1
        Me.btnListeBanques.TabStop = False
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
        Me.ToolTipController1.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ToolTipController1.Rounded = True
        Me.ToolTipController1.RoundRadius = 3
        Me.ToolTipController1.ToolTipLocation = DevExpress.Utils.ToolTipLocation.BottomCenter
        Me.ToolTipController1.ToolTipType = DevExpress.Utils.ToolTipType.Standard
        '
        'lblNomServeur
        '
        Me.lblNomServeur.Location = New System.Drawing.Point(0, 145)
        Me.lblNomServeur.Name = "lblNomServeur"
        Me.lblNomServeur.Size = New System.Drawing.Size(45, 13)
        Me.lblNomServeur.TabIndex = 1006
        Me.lblNomServeur.Text = "Mandat *"
        '
        'lblPaysBanque
        '
        Me.lblPaysBanque.Location = New System.Drawing.Point(0, 37)
        Me.lblPaysBanque.Name = "lblPaysBanque"
        Me.lblPaysBanque.Size = New System.Drawing.Size(32, 13)
        Me.lblPaysBanque.TabIndex = 999
        Me.lblPaysBanque.Text = "Pays *"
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
        Me.cbosCompte.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbosCompte.DropDownWidth = 320
        Me.cbosCompte.Location = New System.Drawing.Point(98, 8)
        Me.cbosCompte.MaxDropDownItems = 6
        Me.cbosCompte.MaxLength = 70
        Me.cbosCompte.Name = "cbosCompte"
        Me.cbosCompte.Size = New System.Drawing.Size(281, 21)
        Me.cbosCompte.TabIndex = 0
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
        Me.cboCodePaysBanque.DropDownWidth = 322
        Me.cboCodePaysBanque.Enabled = False
        Me.cboCodePaysBanque.Location = New System.Drawing.Point(98, 35)
        Me.cboCodePaysBanque.MaxDropDownItems = 6
        Me.cboCodePaysBanque.MaxLength = 24
        Me.cboCodePaysBanque.Name = "cboCodePaysBanque"
        Me.cboCodePaysBanque.Size = New System.Drawing.Size(281, 21)
        Me.cboCodePaysBanque.TabIndex = 1
        '
        'lblCompte
        '
        Me.lblCompte.Appearance.Options.UseTextOptions = True
        Me.lblCompte.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblCompte.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblCompte.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblCompte.Location = New System.Drawing.Point(0, 5)
        Me.lblCompte.Name = "lblCompte"
        Me.lblCompte.Size = New System.Drawing.Size(64, 28)
        Me.lblCompte.TabIndex = 999
        Me.lblCompte.Text = "Domiciliation*"
        '
        'lblCode
        '
        Me.lblCode.Location = New System.Drawing.Point(2, 6)
        Me.lblCode.Name = "lblCode"
        Me.lblCode.Size = New System.Drawing.Size(34, 13)
        Me.lblCode.TabIndex = 999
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
        Me.cbosCodeDest.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cbosCodeDest.DropDownWidth = 320
        Me.cbosCodeDest.Location = New System.Drawing.Point(98, 5)
        Me.cbosCodeDest.MaxLength = 70
        Me.cbosCodeDest.Name = "cbosCodeDest"
        Me.cbosCodeDest.Size = New System.Drawing.Size(281, 21)
        Me.cbosCodeDest.TabIndex = 1
        '
        'txtCodeDest
        '
        Me.txtCodeDest.AutoriserCaractEspace = True
        Me.txtCodeDest.AutoriserCaractNonAlphaNum = False
        Me.txtCodeDest.AutoriserCaractNonAlphaNumSEPA = True
        Me.txtCodeDest.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtCodeDest.CharacterCasing = "Upper"
        Me.txtCodeDest.EditValue = ""
        Me.txtCodeDest.Location = New System.Drawing.Point(98, 0)
        Me.txtCodeDest.MaxLength = 70
        Me.txtCodeDest.Name = "txtCodeDest"
        Me.txtCodeDest.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtCodeDest.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCodeDest.Properties.MaxLength = 70
        Me.txtCodeDest.Properties.ReadOnly = True
        Me.txtCodeDest.ReadOnlyTexte = True
        Me.txtCodeDest.Size = New System.Drawing.Size(281, 20)
        Me.txtCodeDest.TabIndex = 0
        Me.txtCodeDest.TextAlign = "Left"
        '
        'pnlBoutonsNouveau
        '
        Me.pnlBoutonsNouveau.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlBoutonsNouveau.Controls.Add(Me.LabelControl4)
        Me.pnlBoutonsNouveau.Controls.Add(Me.btnNouveau)
        Me.pnlBoutonsNouveau.Controls.Add(Me.btnEnrEtNouveau)
        Me.pnlBoutonsNouveau.Controls.Add(Me.btnEnregistrer)
        Me.pnlBoutonsNouveau.Controls.Add(Me.btnQuitter)
        Me.pnlBoutonsNouveau.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBoutonsNouveau.Location = New System.Drawing.Point(4, 462)
        Me.pnlBoutonsNouveau.Name = "pnlBoutonsNouveau"
        Me.pnlBoutonsNouveau.Size = New System.Drawing.Size(773, 40)
        Me.pnlBoutonsNouveau.TabIndex = 999
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl4.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl4.LineVisible = True
        Me.LabelControl4.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(773, 3)
        Me.LabelControl4.TabIndex = 999
        '
        'btnNouveau
        '
        Me.btnNouveau.Location = New System.Drawing.Point(596, 9)
        Me.btnNouveau.Name = "btnNouveau"
        Me.btnNouveau.Size = New System.Drawing.Size(80, 24)
        Me.btnNouveau.TabIndex = 2
        Me.btnNouveau.Text = "Nouveau"
        '
        'btnEnrEtNouveau
        '
        Me.btnEnrEtNouveau.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnEnrEtNouveau.Location = New System.Drawing.Point(368, 9)
        Me.btnEnrEtNouveau.Name = "btnEnrEtNouveau"
        Me.btnEnrEtNouveau.Size = New System.Drawing.Size(136, 24)
        Me.btnEnrEtNouveau.TabIndex = 0
        Me.btnEnrEtNouveau.TabStop = False
        Me.btnEnrEtNouveau.Text = "Enregistrer et Nouveau"
        '
        'btnEnregistrer
        '
        Me.btnEnregistrer.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnEnregistrer.Location = New System.Drawing.Point(510, 9)
        Me.btnEnregistrer.Name = "btnEnregistrer"
        Me.btnEnregistrer.Size = New System.Drawing.Size(80, 24)
        Me.btnEnregistrer.TabIndex = 1
        Me.btnEnregistrer.Text = "Enregistrer"
        '
        'btnQuitter
        '
        Me.btnQuitter.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnQuitter.Location = New System.Drawing.Point(682, 9)
        Me.btnQuitter.Name = "btnQuitter"
        Me.btnQuitter.Size = New System.Drawing.Size(80, 24)
        Me.btnQuitter.TabIndex = 3
        Me.btnQuitter.Text = "Quitter"
        '
        'pnlBoutonsModifier
        '
        Me.pnlBoutonsModifier.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlBoutonsModifier.Controls.Add(Me.LabelControl2)
        Me.pnlBoutonsModifier.Controls.Add(Me.btnEnregistrerModif)
        Me.pnlBoutonsModifier.Controls.Add(Me.btnAnnuler)
        Me.pnlBoutonsModifier.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBoutonsModifier.Location = New System.Drawing.Point(4, 502)
        Me.pnlBoutonsModifier.Name = "pnlBoutonsModifier"
        Me.pnlBoutonsModifier.Size = New System.Drawing.Size(773, 40)
        Me.pnlBoutonsModifier.TabIndex = 999
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl2.LineVisible = True
        Me.LabelControl2.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(773, 3)
        Me.LabelControl2.TabIndex = 999
        '
        'btnEnregistrerModif
        '
        Me.btnEnregistrerModif.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnEnregistrerModif.Location = New System.Drawing.Point(595, 9)
        Me.btnEnregistrerModif.Name = "btnEnregistrerModif"
        Me.btnEnregistrerModif.Size = New System.Drawing.Size(80, 24)
        Me.btnEnregistrerModif.TabIndex = 0
        Me.btnEnregistrerModif.TabStop = False
        Me.btnEnregistrerModif.Text = "Enregistrer"
        '
        'btnAnnuler
        '
        Me.btnAnnuler.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAnnuler.Location = New System.Drawing.Point(681, 9)
        Me.btnAnnuler.Name = "btnAnnuler"
        Me.btnAnnuler.Size = New System.Drawing.Size(80, 24)
        Me.btnAnnuler.TabIndex = 1
        Me.btnAnnuler.TabStop = False
        Me.btnAnnuler.Text = "Quitter"
        '
        'gbxEuroprélèvement
        '
        Me.gbxEuroprélèvement.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxEuroprélèvement.Controls.Add(Me.LabelControl3)
        Me.gbxEuroprélèvement.Controls.Add(Me.pnlDebitDirect)
        Me.gbxEuroprélèvement.Location = New System.Drawing.Point(448, 19)
        Me.gbxEuroprélèvement.Name = "gbxEuroprélèvement"
        Me.gbxEuroprélèvement.Size = New System.Drawing.Size(318, 442)
        Me.gbxEuroprélèvement.TabIndex = 1
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Appearance.Options.UseTextOptions = True
        Me.LabelControl3.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl3.LineVisible = True
        Me.LabelControl3.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(318, 21)
        Me.LabelControl3.TabIndex = 999
        Me.LabelControl3.Text = "Prélèvement SEPA"
        '
        'pnlDebitDirect
        '
        Me.pnlDebitDirect.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlDebitDirect.Controls.Add(Me.txtMotif1)
        Me.pnlDebitDirect.Controls.Add(Me.lblRefCT)
        Me.pnlDebitDirect.Controls.Add(Me.lblMotif)
        Me.pnlDebitDirect.Controls.Add(Me.txtMontant)
        Me.pnlDebitDirect.Controls.Add(Me.lblMontant)
        Me.pnlDebitDirect.Controls.Add(Me.pnlDateExecution)
        Me.pnlDebitDirect.Controls.Add(Me.txtReferencePaiement)
        Me.pnlDebitDirect.Controls.Add(Me.chkDateExecution)
        Me.pnlDebitDirect.Controls.Add(Me.GroupBox1)
        Me.pnlDebitDirect.Location = New System.Drawing.Point(3, 40)
        Me.pnlDebitDirect.Name = "pnlDebitDirect"
        Me.pnlDebitDirect.Size = New System.Drawing.Size(318, 375)
        Me.pnlDebitDirect.TabIndex = 0
        '
        'txtMotif1
        '
        Me.txtMotif1.AutoriserCaractEspace = True
        Me.txtMotif1.AutoriserCaractNonAlphaNum = False
        Me.txtMotif1.AutoriserCaractNonAlphaNumSEPA = True
        Me.txtMotif1.AutoriserCaractSpeciaux = New String(-1) {}
        Me.txtMotif1.Location = New System.Drawing.Point(0, 130)
        Me.txtMotif1.MaxLength = 140
        Me.txtMotif1.Name = "txtMotif1"
        Me.txtMotif1.Properties.AcceptsReturn = False
        Me.txtMotif1.Properties.MaxLength = 140
        Me.txtMotif1.Size = New System.Drawing.Size(308, 46)
        Me.txtMotif1.TabIndex = 2
        '
        'lblRefCT
        '
        Me.lblRefCT.Location = New System.Drawing.Point(0, 55)
        Me.lblRefCT.Name = "lblRefCT"
        Me.lblRefCT.Size = New System.Drawing.Size(59, 13)
        Me.lblRefCT.TabIndex = 999
        Me.lblRefCT.Text = "Référence *"
        '
        'lblMotif
        '
        Me.lblMotif.Location = New System.Drawing.Point(0, 107)
        Me.lblMotif.Name = "lblMotif"
        Me.lblMotif.Size = New System.Drawing.Size(119, 13)
        Me.lblMotif.TabIndex = 999
        Me.lblMotif.Text = "Libellé/Motif du paiement"
        '
        'txtMontant
        '
        Me.txtMontant.CausesValidation = False
        Me.txtMontant.CharacterCasing = "Upper"
        Me.txtMontant.color = System.Drawing.Color.Empty
        Me.txtMontant.CouleurEquivalent = System.Drawing.Color.Black
        Me.txtMontant.devise = "EUR"
        Me.txtMontant.deviseEq = "FRF"
        Me.txtMontant.equivalent = False
        Me.txtMontant.Location = New System.Drawing.Point(125, 21)
        Me.txtMontant.longueurPartieEntiereDuMontant = 9
        Me.txtMontant.masquerBorder = False
        Me.txtMontant.maxLen = 0
        Me.txtMontant.MaxLength = 0
        Me.txtMontant.Name = "txtMontant"
        Me.txtMontant.NbDecimales = 2
        Me.txtMontant.negatif = False
        Me.txtMontant.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtMontant.QualifiantMontantOrdre = -1
        Me.txtMontant.ReadOnlyTexte = False
        Me.txtMontant.Size = New System.Drawing.Size(192, 40)
        Me.txtMontant.TabIndex = 0
        Me.txtMontant.taux = 6.55957R
        Me.txtMontant.TextEquivalent = "Equivalent à"
        Me.txtMontant.ToolTip = ""
        Me.txtMontant.ToolTipController = Nothing
        '
        'lblMontant
        '
        Me.lblMontant.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMontant.Appearance.Options.UseFont = True
        Me.lblMontant.Location = New System.Drawing.Point(0, 24)
        Me.lblMontant.Name = "lblMontant"
        Me.lblMontant.Size = New System.Drawing.Size(46, 13)
        Me.lblMontant.TabIndex = 999
        Me.lblMontant.Text = "Montant *"
        '
        'pnlDateExecution
        '
        Me.pnlDateExecution.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlDateExecution.Controls.Add(Me.txtDateExecution)
        Me.pnlDateExecution.Controls.Add(Me.dtpDateExecution)
        Me.pnlDateExecution.Location = New System.Drawing.Point(172, 181)
        Me.pnlDateExecution.Name = "pnlDateExecution"
        Me.pnlDateExecution.Size = New System.Drawing.Size(96, 26)
        Me.pnlDateExecution.TabIndex = 4
        '
        'txtDateExecution
        '
        Me.txtDateExecution.EditValue = "__/__/____"
        Me.txtDateExecution.Enabled = False
        Me.txtDateExecution.Location = New System.Drawing.Point(2, 2)
        Me.txtDateExecution.Name = "txtDateExecution"
        Me.txtDateExecution.Size = New System.Drawing.Size(92, 20)
        Me.txtDateExecution.TabIndex = 0
        Me.txtDateExecution.TabStop = False
        '
        'dtpDateExecution
        '
        Me.dtpDateExecution.EditValue = Nothing
        Me.dtpDateExecution.Location = New System.Drawing.Point(2, 2)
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
        Me.dtpDateExecution.Size = New System.Drawing.Size(92, 20)
        Me.dtpDateExecution.TabIndex = 1
        '
        'txtReferencePaiement
        '
        Me.txtReferencePaiement.AutoriserCaractEspace = True
        Me.txtReferencePaiement.AutoriserCaractNonAlphaNum = False
        Me.txtReferencePaiement.AutoriserCaractNonAlphaNumSEPA = True
        Me.txtReferencePaiement.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtReferencePaiement.CharacterCasing = "Upper"
        Me.txtReferencePaiement.EditValue = ""
        Me.txtReferencePaiement.Location = New System.Drawing.Point(0, 78)
        Me.txtReferencePaiement.MaxLength = 35
        Me.txtReferencePaiement.Name = "txtReferencePaiement"
        Me.txtReferencePaiement.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtReferencePaiement.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtReferencePaiement.Properties.MaxLength = 35
        Me.txtReferencePaiement.ReadOnlyTexte = False
        Me.txtReferencePaiement.Size = New System.Drawing.Size(308, 20)
        Me.txtReferencePaiement.TabIndex = 1
        Me.txtReferencePaiement.TextAlign = "Left"
        '
        'chkDateExecution
        '
        Me.chkDateExecution.Location = New System.Drawing.Point(0, 183)
        Me.chkDateExecution.Name = "chkDateExecution"
        Me.chkDateExecution.Properties.Caption = "Saisie d'une date d'exécution :"
        Me.chkDateExecution.Size = New System.Drawing.Size(176, 19)
        Me.chkDateExecution.TabIndex = 3
        Me.chkDateExecution.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GroupBox1.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.GroupBox1.Appearance.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.GroupBox1.Appearance.Options.UseBorderColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.GroupBox1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.lblPaysBDF)
        Me.GroupBox1.Controls.Add(Me.lblCodeEco)
        Me.GroupBox1.Controls.Add(Me.cboEco)
        Me.GroupBox1.Controls.Add(Me.cboPaysBDF)
        Me.GroupBox1.Location = New System.Drawing.Point(28, 213)
        Me.GroupBox1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.GroupBox1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(280, 147)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.Text = "Déclaration à la Balance des paiements"
        Me.GroupBox1.Visible = False
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(258, 13)
        Me.Label1.TabIndex = 999
        Me.Label1.Text = "(opérations >50.000€ vers l'UE et >12.500€ hors UE)"
        '
        'lblPaysBDF
        '
        Me.lblPaysBDF.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPaysBDF.Appearance.Options.UseFont = True
        Me.lblPaysBDF.Location = New System.Drawing.Point(8, 97)
        Me.lblPaysBDF.Name = "lblPaysBDF"
        Me.lblPaysBDF.Size = New System.Drawing.Size(235, 13)
        Me.lblPaysBDF.TabIndex = 999
        Me.lblPaysBDF.Text = "Pays pour déclaration à la Balance des paiements"
        '
        'lblCodeEco
        '
        Me.lblCodeEco.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodeEco.Appearance.Options.UseFont = True
        Me.lblCodeEco.Location = New System.Drawing.Point(8, 46)
        Me.lblCodeEco.Name = "lblCodeEco"
        Me.lblCodeEco.Size = New System.Drawing.Size(86, 13)
        Me.lblCodeEco.TabIndex = 999
        Me.lblCodeEco.Text = "Code économique"
        '
        'cboEco
        '
        Me.cboEco.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cboEco.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboEco.AutoriserAutoCompletion = False
        Me.cboEco.AutoriserCaractAlpha = True
        Me.cboEco.AutoriserCaractEspace = True
        Me.cboEco.AutoriserCaractNonAlphaNum = True
        Me.cboEco.AutoriserCaractNonAlphaNumSEPA = False
        Me.cboEco.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.cboEco.CausesValidation = False
        Me.cboEco.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cboEco.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboEco.DropDownWidth = 300
        Me.cboEco.Location = New System.Drawing.Point(8, 69)
        Me.cboEco.MaxDropDownItems = 6
        Me.cboEco.MaxLength = 24
        Me.cboEco.Name = "cboEco"
        Me.cboEco.Size = New System.Drawing.Size(258, 21)
        Me.cboEco.TabIndex = 0
        '
        'cboPaysBDF
        '
        Me.cboPaysBDF.AutoriserAutoCompletion = True
        Me.cboPaysBDF.AutoriserCaractAlpha = True
        Me.cboPaysBDF.AutoriserCaractEspace = True
        Me.cboPaysBDF.AutoriserCaractNonAlphaNum = True
        Me.cboPaysBDF.AutoriserCaractNonAlphaNumSEPA = False
        Me.cboPaysBDF.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.cboPaysBDF.CausesValidation = False
        Me.cboPaysBDF.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cboPaysBDF.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPaysBDF.DropDownWidth = 300
        Me.cboPaysBDF.Location = New System.Drawing.Point(8, 123)
        Me.cboPaysBDF.MaxDropDownItems = 6
        Me.cboPaysBDF.MaxLength = 24
        Me.cboPaysBDF.Name = "cboPaysBDF"
        Me.cboPaysBDF.Size = New System.Drawing.Size(258, 21)
        Me.cboPaysBDF.TabIndex = 1
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        Me.ErrorProvider1.Icon = CType(resources.GetObject("ErrorProvider1.Icon"), System.Drawing.Icon)
        '
        'DataSetMandat
        '
        Me.DataSetMandat.DataSetName = "DataSetMandat"
        Me.DataSetMandat.Tables.AddRange(New System.Data.DataTable() {Me.DataTableMandat, Me.DataTableEtatMandat})
        '
        'DataTableMandat
        '
        Me.DataTableMandat.Columns.AddRange(New System.Data.DataColumn() {Me.colMANDAT_REF, Me.colMANDAT_TYPE, Me.colID_MANDAT, Me.colMANDAT_DATE_SIGN, Me.colMIGRATION, Me.colMIGRATION_EFFECTUEE, Me.colETAT_MANDAT, Me.colMANDAT_TERMINE, Me.colMANDAT_ICS})
        Me.DataTableMandat.TableName = "DataTableMandat"
        '
        'colMANDAT_REF
        '
        Me.colMANDAT_REF.ColumnName = "MANDAT_REF"
        '
        'colMANDAT_TYPE
        '
        Me.colMANDAT_TYPE.ColumnName = "MANDAT_TYPE"
        '
        'colID_MANDAT
        '
        Me.colID_MANDAT.ColumnName = "ID_MANDAT"
        Me.colID_MANDAT.DataType = GetType(Integer)
        '
        'colMANDAT_DATE_SIGN
        '
        Me.colMANDAT_DATE_SIGN.ColumnName = "MANDAT_DATE_SIGN"
        Me.colMANDAT_DATE_SIGN.DataType = GetType(Date)
        '
        'colMIGRATION
        '
        Me.colMIGRATION.ColumnName = "MIGRATION"
        '
        'colMIGRATION_EFFECTUEE
        '
        Me.colMIGRATION_EFFECTUEE.ColumnName = "MIGRATION_EFFECTUEE"
        '
        'colETAT_MANDAT
        '
        Me.colETAT_MANDAT.ColumnName = "ETAT_MANDAT"
        '
        'colMANDAT_TERMINE
        '
        Me.colMANDAT_TERMINE.ColumnName = "MANDAT_TERMINE"
        Me.colMANDAT_TERMINE.DataType = GetType(Boolean)
        '
        'colMANDAT_ICS
        '
        Me.colMANDAT_ICS.ColumnName = "MANDAT_ICS"
        '
        'DataTableEtatMandat
        '
        Me.DataTableEtatMandat.Columns.AddRange(New System.Data.DataColumn() {Me.colDD_ETAT_MANDAT, Me.colDD_ETAT_MANDAT_LIBELLE})
        Me.DataTableEtatMandat.TableName = "DataTableEtatMandat"
        '
        'colDD_ETAT_MANDAT
        '
        Me.colDD_ETAT_MANDAT.ColumnName = "DD_ETAT_MANDAT"
        '
        'colDD_ETAT_MANDAT_LIBELLE
        '
        Me.colDD_ETAT_MANDAT_LIBELLE.ColumnName = "DD_ETAT_MANDAT_LIBELLE"
        '
        'FormDebitDirect
        '
        Me.AllowDrop = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.CancelButton = Me.btnQuitter
        Me.ClientSize = New System.Drawing.Size(781, 542)
        Me.Controls.Add(Me.pnlBoutonsNouveau)
        Me.Controls.Add(Me.pnlBoutonsModifier)
        Me.Controls.Add(Me.gbxEuroprélèvement)
        Me.Controls.Add(Me.gbxDest)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.HelpButton = True
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormDebitDirect"
        Me.Padding = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Prélèvement SEPA"
        CType(Me.gbxDest, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxDest.ResumeLayout(False)
        CType(Me.pnlGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlGroupe.ResumeLayout(False)
        CType(Me.cboFiltre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFiltre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlDESTINATAIRE, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDESTINATAIRE.ResumeLayout(False)
        Me.pnlDESTINATAIRE.PerformLayout()
        CType(Me.PanelControlDESTINATAIRE1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControlDESTINATAIRE1.ResumeLayout(False)
        Me.PanelControlDESTINATAIRE1.PerformLayout()
        CType(Me.pnlUltimate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlUltimate.ResumeLayout(False)
        Me.pnlUltimate.PerformLayout()
        CType(Me.cbosUltimateDebtor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRaisonSociale.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReferenceDest.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAdresse2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAdresse1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboCodePays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlDomiciliationBanqueIBAN, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDomiciliationBanqueIBAN.ResumeLayout(False)
        Me.pnlDomiciliationBanqueIBAN.PerformLayout()
        CType(Me.txtNomBanque.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpEditEtatMandat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.LookUpEditMandat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbosCompte, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboCodePaysBanque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbosCodeDest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodeDest.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlBoutonsNouveau, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBoutonsNouveau.ResumeLayout(False)
        CType(Me.pnlBoutonsModifier, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBoutonsModifier.ResumeLayout(False)
        CType(Me.gbxEuroprélèvement, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxEuroprélèvement.ResumeLayout(False)
        CType(Me.pnlDebitDirect, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDebitDirect.ResumeLayout(False)
        Me.pnlDebitDirect.PerformLayout()
        CType(Me.txtMotif1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlDateExecution, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDateExecution.ResumeLayout(False)
        CType(Me.txtDateExecution.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDateExecution.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDateExecution.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReferencePaiement.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDateExecution.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.cboEco, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboPaysBDF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSetMandat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableMandat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableEtatMandat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
