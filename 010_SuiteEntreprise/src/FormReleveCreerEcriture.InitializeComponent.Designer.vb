Partial Class FormReleveCreerEcriture
    Inherits DevExpress.XtraEditors.XtraForm

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.gbxSelection = New DevExpress.XtraEditors.PanelControl
        Me.cboCompteBancaire = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        Me.cboSociete = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.lblRib = New DevExpress.XtraEditors.LabelControl
        Me.txtnumRib4 = New ControlUtil.TextboxNum
        Me.txtnumRib2 = New ControlUtil.TextboxNum
        Me.txtnumRib1 = New ControlUtil.TextboxNum
        Me.txtRib3 = New ControlUtil.TextboxAlphaNum
        Me.txtCompte = New DevExpress.XtraEditors.TextEdit
        Me.txtSociete = New DevExpress.XtraEditors.TextEdit
        Me.lblCompte = New DevExpress.XtraEditors.LabelControl
        Me.lblSociete = New DevExpress.XtraEditors.LabelControl
        Me.lblDate = New DevExpress.XtraEditors.LabelControl
        Me.lblMontant = New DevExpress.XtraEditors.LabelControl
        Me.gbxEcriture = New DevExpress.XtraEditors.PanelControl
        Me.cboTypeOperation = New DevExpress.XtraEditors.LookUpEdit
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.dtpDateValeur = New ControlUtil.DateEditSuite
        Me.dtpDate = New ControlUtil.DateEditSuite
        Me.txtCommentaire = New ControlUtil.TextboxAlphaNum
        Me.lblCommentaire = New DevExpress.XtraEditors.LabelControl
        Me.lblTypeEcr = New DevExpress.XtraEditors.LabelControl
        Me.Label1 = New DevExpress.XtraEditors.LabelControl
        Me.lblMonnaie = New DevExpress.XtraEditors.LabelControl
        Me.txtMontant = New ControlUtil.TextboxMontant
        Me.txtNumPiece = New ControlUtil.TextboxNum
        Me.lblNumPiece = New DevExpress.XtraEditors.LabelControl
        Me.txtReference = New ControlUtil.TextboxAlphaNum
        Me.lblReference = New DevExpress.XtraEditors.LabelControl
        Me.lblDateValeur = New DevExpress.XtraEditors.LabelControl
        Me.radEcr = New DevExpress.XtraEditors.CheckEdit
        Me.radPrev = New DevExpress.XtraEditors.CheckEdit
        Me.txtLibelle = New ControlUtil.TextboxAlphaNum
        Me.lblLibelle = New DevExpress.XtraEditors.LabelControl
        Me.chkRecurrence = New DevExpress.XtraEditors.CheckEdit
        Me.btnValider = New DevExpress.XtraEditors.SimpleButton
        Me.btnQuitter = New DevExpress.XtraEditors.SimpleButton
        Me.btnNouveau = New DevExpress.XtraEditors.SimpleButton
        Me.PanelSepar = New DevExpress.XtraEditors.PanelControl
        Me.pnlBoutons = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.gbxRecurrence = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.pnlPerodicite = New DevExpress.XtraEditors.PanelControl
        Me.cboPerodicite = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        Me.txtnumPeriodicite = New ControlUtil.TextboxNum
        Me.Label2 = New DevExpress.XtraEditors.LabelControl
        Me.gbxDuree = New DevExpress.XtraEditors.GroupControl
        Me.pnlDuree = New DevExpress.XtraEditors.PanelControl
        Me.txtnumNbEcr = New ControlUtil.TextboxNum
        Me.radDureeNbTotalEcr = New DevExpress.XtraEditors.CheckEdit
        Me.dtpDernierEcr = New ControlUtil.DateEditSuite
        Me.txtCache = New ControlUtil.TextboxNum
        Me.radDureeDernierEcr = New DevExpress.XtraEditors.CheckEdit
        Me.PanelSep2 = New DevExpress.XtraEditors.PanelControl
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.XtraScrollableControl1 = New DevExpress.XtraEditors.XtraScrollableControl
        Me.Timer = New System.Windows.Forms.Timer(Me.components)
        CType(Me.gbxSelection, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxSelection.SuspendLayout()
        CType(Me.cboCompteBancaire, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboSociete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnumRib4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnumRib2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnumRib1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRib3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCompte.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSociete.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbxEcriture, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxEcriture.SuspendLayout()
        CType(Me.cboTypeOperation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDateValeur.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDateValeur.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCommentaire.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMontant.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumPiece.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReference.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radEcr.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radPrev.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLibelle.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkRecurrence.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelSepar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlBoutons, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBoutons.SuspendLayout()
        CType(Me.gbxRecurrence, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxRecurrence.SuspendLayout()
        CType(Me.pnlPerodicite, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlPerodicite.SuspendLayout()
        CType(Me.cboPerodicite, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnumPeriodicite.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbxDuree, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxDuree.SuspendLayout()
        CType(Me.pnlDuree, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDuree.SuspendLayout()
        CType(Me.txtnumNbEcr.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radDureeNbTotalEcr.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDernierEcr.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDernierEcr.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCache.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radDureeDernierEcr.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelSep2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.XtraScrollableControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbxSelection
        '
        Me.gbxSelection.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.gbxSelection.Appearance.Options.UseBackColor = True
        Me.gbxSelection.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxSelection.Controls.Add(Me.cboCompteBancaire)
        Me.gbxSelection.Controls.Add(Me.cboSociete)
        Me.gbxSelection.Controls.Add(Me.LabelControl2)
        Me.gbxSelection.Controls.Add(Me.lblRib)
        Me.gbxSelection.Controls.Add(Me.txtnumRib4)
        Me.gbxSelection.Controls.Add(Me.txtnumRib2)
        Me.gbxSelection.Controls.Add(Me.txtnumRib1)
        Me.gbxSelection.Controls.Add(Me.txtRib3)
        Me.gbxSelection.Controls.Add(Me.txtCompte)
        Me.gbxSelection.Controls.Add(Me.txtSociete)
        Me.gbxSelection.Controls.Add(Me.lblCompte)
        Me.gbxSelection.Controls.Add(Me.lblSociete)
        Me.gbxSelection.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbxSelection.Location = New System.Drawing.Point(0, 0)
        Me.gbxSelection.Name = "gbxSelection"
        Me.gbxSelection.Size = New System.Drawing.Size(467, 112)
        Me.gbxSelection.TabIndex = 0
        '
        'cboCompteBancaire
        '
        Me.cboCompteBancaire.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCompteBancaire.DropDownWidth = 376
        Me.cboCompteBancaire.Location = New System.Drawing.Point(91, 53)
        Me.cboCompteBancaire.Name = "cboCompteBancaire"
        Me.cboCompteBancaire.Size = New System.Drawing.Size(376, 21)
        Me.cboCompteBancaire.TabIndex = 1001
        '
        'cboSociete
        '
        Me.cboSociete.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSociete.DropDownWidth = 376
        Me.cboSociete.Location = New System.Drawing.Point(91, 27)
        Me.cboSociete.Name = "cboSociete"
        Me.cboSociete.Size = New System.Drawing.Size(376, 21)
        Me.cboSociete.TabIndex = 1000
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
        Me.LabelControl2.Size = New System.Drawing.Size(467, 21)
        Me.LabelControl2.TabIndex = 999
        Me.LabelControl2.Text = "Sélection"
        '
        'lblRib
        '
        Me.lblRib.Location = New System.Drawing.Point(0, 82)
        Me.lblRib.Name = "lblRib"
        Me.lblRib.Size = New System.Drawing.Size(48, 13)
        Me.lblRib.TabIndex = 999
        Me.lblRib.Text = "RIB (EUR)"
        '
        'txtnumRib4
        '
        Me.txtnumRib4.AutoriserCaractEspace = False
        Me.txtnumRib4.AutoriserDecimales = False
        Me.txtnumRib4.CharacterCasing = "Upper"
        Me.txtnumRib4.EditValue = ""
        Me.txtnumRib4.Location = New System.Drawing.Point(425, 79)
        Me.txtnumRib4.LongPartieEntiere = 0
        Me.txtnumRib4.MaxLength = 2
        Me.txtnumRib4.Name = "txtnumRib4"
        Me.txtnumRib4.NbDecimales = 0
        Me.txtnumRib4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtnumRib4.Properties.Appearance.Options.UseTextOptions = True
        Me.txtnumRib4.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtnumRib4.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtnumRib4.Properties.MaxLength = 2
        Me.txtnumRib4.Properties.ReadOnly = True
        Me.txtnumRib4.ReadOnlyTexte = True
        Me.txtnumRib4.Size = New System.Drawing.Size(42, 20)
        Me.txtnumRib4.TabIndex = 5
        Me.txtnumRib4.TabStop = False
        Me.txtnumRib4.TextAlign = "Center"
        '
        'txtnumRib2
        '
        Me.txtnumRib2.AutoriserCaractEspace = False
        Me.txtnumRib2.AutoriserDecimales = False
        Me.txtnumRib2.CharacterCasing = "Upper"
        Me.txtnumRib2.EditValue = ""
        Me.txtnumRib2.Location = New System.Drawing.Point(151, 79)
        Me.txtnumRib2.LongPartieEntiere = 0
        Me.txtnumRib2.MaxLength = 5
        Me.txtnumRib2.Name = "txtnumRib2"
        Me.txtnumRib2.NbDecimales = 0
        Me.txtnumRib2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtnumRib2.Properties.Appearance.Options.UseTextOptions = True
        Me.txtnumRib2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtnumRib2.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtnumRib2.Properties.MaxLength = 5
        Me.txtnumRib2.Properties.ReadOnly = True
        Me.txtnumRib2.ReadOnlyTexte = True
        Me.txtnumRib2.Size = New System.Drawing.Size(60, 20)
        Me.txtnumRib2.TabIndex = 3
        Me.txtnumRib2.TabStop = False
        Me.txtnumRib2.TextAlign = "Center"
        '
        'txtnumRib1
        '
        Me.txtnumRib1.AutoriserCaractEspace = False
        Me.txtnumRib1.AutoriserDecimales = False
        Me.txtnumRib1.CharacterCasing = "Upper"
        Me.txtnumRib1.EditValue = ""
        Me.txtnumRib1.Location = New System.Drawing.Point(91, 79)
        Me.txtnumRib1.LongPartieEntiere = 0
        Me.txtnumRib1.MaxLength = 5
        Me.txtnumRib1.Name = "txtnumRib1"
        Me.txtnumRib1.NbDecimales = 0
        Me.txtnumRib1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtnumRib1.Properties.Appearance.Options.UseTextOptions = True
        Me.txtnumRib1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtnumRib1.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtnumRib1.Properties.MaxLength = 5
        Me.txtnumRib1.Properties.ReadOnly = True
        Me.txtnumRib1.ReadOnlyTexte = True
        Me.txtnumRib1.Size = New System.Drawing.Size(60, 20)
        Me.txtnumRib1.TabIndex = 2
        Me.txtnumRib1.TabStop = False
        Me.txtnumRib1.TextAlign = "Center"
        '
        'txtRib3
        '
        Me.txtRib3.AutoriserCaractEspace = False
        Me.txtRib3.AutoriserCaractNonAlphaNum = False
        Me.txtRib3.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtRib3.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtRib3.CharacterCasing = "Upper"
        Me.txtRib3.EditValue = ""
        Me.txtRib3.Location = New System.Drawing.Point(211, 79)
        Me.txtRib3.MaxLength = 11
        Me.txtRib3.Name = "txtRib3"
        Me.txtRib3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtRib3.Properties.Appearance.Options.UseTextOptions = True
        Me.txtRib3.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtRib3.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtRib3.Properties.MaxLength = 11
        Me.txtRib3.Properties.ReadOnly = True
        Me.txtRib3.ReadOnlyTexte = True
        Me.txtRib3.Size = New System.Drawing.Size(214, 20)
        Me.txtRib3.TabIndex = 4
        Me.txtRib3.TabStop = False
        Me.txtRib3.TextAlign = "Center"
        '
        'txtCompte
        '
        Me.txtCompte.Location = New System.Drawing.Point(91, 53)
        Me.txtCompte.Name = "txtCompte"
        Me.txtCompte.Properties.ReadOnly = True
        Me.txtCompte.Size = New System.Drawing.Size(376, 20)
        Me.txtCompte.TabIndex = 1
        Me.txtCompte.TabStop = False
        '
        'txtSociete
        '
        Me.txtSociete.Location = New System.Drawing.Point(91, 27)
        Me.txtSociete.Name = "txtSociete"
        Me.txtSociete.Properties.MaxLength = 35
        Me.txtSociete.Properties.ReadOnly = True
        Me.txtSociete.Size = New System.Drawing.Size(376, 20)
        Me.txtSociete.TabIndex = 0
        Me.txtSociete.TabStop = False
        '
        'lblCompte
        '
        Me.lblCompte.Location = New System.Drawing.Point(0, 56)
        Me.lblCompte.Name = "lblCompte"
        Me.lblCompte.Size = New System.Drawing.Size(58, 13)
        Me.lblCompte.TabIndex = 999
        Me.lblCompte.Text = "Domiciliation"
        '
        'lblSociete
        '
        Me.lblSociete.Location = New System.Drawing.Point(0, 30)
        Me.lblSociete.Name = "lblSociete"
        Me.lblSociete.Size = New System.Drawing.Size(35, 13)
        Me.lblSociete.TabIndex = 999
        Me.lblSociete.Text = "Société"
        '
        'lblDate
        '
        Me.lblDate.Location = New System.Drawing.Point(0, 104)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(23, 13)
        Me.lblDate.TabIndex = 999
        Me.lblDate.Text = "Date"
        '
        'lblMontant
        '
        Me.lblMontant.Location = New System.Drawing.Point(0, 171)
        Me.lblMontant.Name = "lblMontant"
        Me.lblMontant.Size = New System.Drawing.Size(49, 13)
        Me.lblMontant.TabIndex = 999
        Me.lblMontant.Text = "Montant *"
        '
        'gbxEcriture
        '
        Me.gbxEcriture.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.gbxEcriture.Appearance.Options.UseBackColor = True
        Me.gbxEcriture.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxEcriture.Controls.Add(Me.cboTypeOperation)
        Me.gbxEcriture.Controls.Add(Me.LabelControl1)
        Me.gbxEcriture.Controls.Add(Me.dtpDateValeur)
        Me.gbxEcriture.Controls.Add(Me.dtpDate)
        Me.gbxEcriture.Controls.Add(Me.txtCommentaire)
        Me.gbxEcriture.Controls.Add(Me.lblCommentaire)
        Me.gbxEcriture.Controls.Add(Me.lblTypeEcr)
        Me.gbxEcriture.Controls.Add(Me.Label1)
        Me.gbxEcriture.Controls.Add(Me.lblMonnaie)
        Me.gbxEcriture.Controls.Add(Me.txtMontant)
        Me.gbxEcriture.Controls.Add(Me.txtNumPiece)
        Me.gbxEcriture.Controls.Add(Me.lblNumPiece)
        Me.gbxEcriture.Controls.Add(Me.txtReference)
        Me.gbxEcriture.Controls.Add(Me.lblReference)
        Me.gbxEcriture.Controls.Add(Me.lblDateValeur)
        Me.gbxEcriture.Controls.Add(Me.radEcr)
        Me.gbxEcriture.Controls.Add(Me.radPrev)
        Me.gbxEcriture.Controls.Add(Me.txtLibelle)
        Me.gbxEcriture.Controls.Add(Me.lblLibelle)
        Me.gbxEcriture.Controls.Add(Me.lblDate)
        Me.gbxEcriture.Controls.Add(Me.lblMontant)
        Me.gbxEcriture.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbxEcriture.Location = New System.Drawing.Point(0, 121)
        Me.gbxEcriture.Name = "gbxEcriture"
        Me.gbxEcriture.Size = New System.Drawing.Size(467, 304)
        Me.gbxEcriture.TabIndex = 1
        '
        'cboTypeOperation
        '
        Me.cboTypeOperation.Location = New System.Drawing.Point(91, 76)
        Me.cboTypeOperation.Name = "cboTypeOperation"
        Me.cboTypeOperation.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboTypeOperation.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ECR_LIBOPE", "CodeOPE")})
        Me.cboTypeOperation.Properties.DisplayMember = "ECR_LIBOPE"
        Me.cboTypeOperation.Properties.NullText = ""
        Me.cboTypeOperation.Properties.ShowFooter = False
        Me.cboTypeOperation.Properties.ShowHeader = False
        Me.cboTypeOperation.Properties.ValueMember = "ECR_CODEOPE"
        Me.cboTypeOperation.Size = New System.Drawing.Size(376, 20)
        Me.cboTypeOperation.TabIndex = 2
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl1.Appearance.Options.UseBackColor = True
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseTextOptions = True
        Me.LabelControl1.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl1.LineVisible = True
        Me.LabelControl1.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(467, 21)
        Me.LabelControl1.TabIndex = 999
        Me.LabelControl1.Text = "Écriture"
        '
        'dtpDateValeur
        '
        Me.dtpDateValeur.EditValue = Nothing
        Me.dtpDateValeur.Location = New System.Drawing.Point(91, 123)
        Me.dtpDateValeur.Masque = "dd/MM/yyyy"
        Me.dtpDateValeur.Name = "dtpDateValeur"
        Me.dtpDateValeur.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.dtpDateValeur.Properties.Appearance.Options.UseBackColor = True
        Me.dtpDateValeur.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpDateValeur.Properties.DisplayFormat.FormatString = "dd/MM/yyyy"
        Me.dtpDateValeur.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtpDateValeur.Properties.EditFormat.FormatString = "dd/MM/yyyy"
        Me.dtpDateValeur.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtpDateValeur.Properties.Mask.EditMask = "dd/MM/yyyy"
        Me.dtpDateValeur.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.dtpDateValeur.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.dtpDateValeur.Size = New System.Drawing.Size(92, 20)
        Me.dtpDateValeur.TabIndex = 4
        '
        'dtpDate
        '
        Me.dtpDate.EditValue = Nothing
        Me.dtpDate.Location = New System.Drawing.Point(91, 99)
        Me.dtpDate.Masque = "dd/MM/yyyy"
        Me.dtpDate.Name = "dtpDate"
        Me.dtpDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpDate.Properties.DisplayFormat.FormatString = "dd/MM/yyyy"
        Me.dtpDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtpDate.Properties.EditFormat.FormatString = "dd/MM/yyyy"
        Me.dtpDate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtpDate.Properties.Mask.EditMask = "dd/MM/yyyy"
        Me.dtpDate.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.dtpDate.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.dtpDate.Size = New System.Drawing.Size(92, 20)
        Me.dtpDate.TabIndex = 3
        '
        'txtCommentaire
        '
        Me.txtCommentaire.AutoriserCaractEspace = True
        Me.txtCommentaire.AutoriserCaractNonAlphaNum = True
        Me.txtCommentaire.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtCommentaire.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtCommentaire.CharacterCasing = "Upper"
        Me.txtCommentaire.EditValue = ""
        Me.txtCommentaire.Location = New System.Drawing.Point(91, 274)
        Me.txtCommentaire.MaxLength = 70
        Me.txtCommentaire.Name = "txtCommentaire"
        Me.txtCommentaire.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtCommentaire.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCommentaire.Properties.MaxLength = 70
        Me.txtCommentaire.ReadOnlyTexte = False
        Me.txtCommentaire.Size = New System.Drawing.Size(376, 20)
        Me.txtCommentaire.TabIndex = 9
        Me.txtCommentaire.TextAlign = ""
        '
        'lblCommentaire
        '
        Me.lblCommentaire.Location = New System.Drawing.Point(0, 277)
        Me.lblCommentaire.Name = "lblCommentaire"
        Me.lblCommentaire.Size = New System.Drawing.Size(63, 13)
        Me.lblCommentaire.TabIndex = 999
        Me.lblCommentaire.Text = "Commentaire"
        '
        'lblTypeEcr
        '
        Me.lblTypeEcr.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTypeEcr.Appearance.Options.UseFont = True
        Me.lblTypeEcr.Location = New System.Drawing.Point(91, 149)
        Me.lblTypeEcr.Name = "lblTypeEcr"
        Me.lblTypeEcr.Size = New System.Drawing.Size(129, 13)
        Me.lblTypeEcr.TabIndex = 999
        Me.lblTypeEcr.Text = "(Ecriture en débit ou crédit)"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(0, 78)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(81, 13)
        Me.Label1.TabIndex = 999
        Me.Label1.Text = "Type d'opération"
        '
        'lblMonnaie
        '
        Me.lblMonnaie.Location = New System.Drawing.Point(213, 171)
        Me.lblMonnaie.Name = "lblMonnaie"
        Me.lblMonnaie.Size = New System.Drawing.Size(20, 13)
        Me.lblMonnaie.TabIndex = 999
        Me.lblMonnaie.Text = "EUR"
        '
        'txtMontant
        '
        Me.txtMontant.AutoriserNegatif = True
        Me.txtMontant.AutoriserNegatifUniquement = False
        Me.txtMontant.CharacterCasing = CType(1, Short)
        Me.txtMontant.EditValue = "0.00"
        Me.txtMontant.Location = New System.Drawing.Point(91, 168)
        Me.txtMontant.longueurPartieEntiereDuMontant = 10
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
        Me.txtMontant.TabIndex = 5
        '
        'txtNumPiece
        '
        Me.txtNumPiece.AutoriserCaractEspace = False
        Me.txtNumPiece.AutoriserDecimales = False
        Me.txtNumPiece.CharacterCasing = "Upper"
        Me.txtNumPiece.EditValue = ""
        Me.txtNumPiece.Location = New System.Drawing.Point(91, 248)
        Me.txtNumPiece.LongPartieEntiere = 0
        Me.txtNumPiece.MaxLength = 7
        Me.txtNumPiece.Name = "txtNumPiece"
        Me.txtNumPiece.NbDecimales = 0
        Me.txtNumPiece.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtNumPiece.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNumPiece.Properties.MaxLength = 7
        Me.txtNumPiece.ReadOnlyTexte = False
        Me.txtNumPiece.Size = New System.Drawing.Size(376, 20)
        Me.txtNumPiece.TabIndex = 8
        Me.txtNumPiece.TextAlign = ""
        '
        'lblNumPiece
        '
        Me.lblNumPiece.Location = New System.Drawing.Point(0, 251)
        Me.lblNumPiece.Name = "lblNumPiece"
        Me.lblNumPiece.Size = New System.Drawing.Size(55, 13)
        Me.lblNumPiece.TabIndex = 999
        Me.lblNumPiece.Text = "N° de pièce"
        '
        'txtReference
        '
        Me.txtReference.AutoriserCaractEspace = True
        Me.txtReference.AutoriserCaractNonAlphaNum = True
        Me.txtReference.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtReference.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtReference.CharacterCasing = "Upper"
        Me.txtReference.EditValue = ""
        Me.txtReference.Location = New System.Drawing.Point(91, 220)
        Me.txtReference.MaxLength = 250
        Me.txtReference.Name = "txtReference"
        Me.txtReference.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtReference.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtReference.Properties.MaxLength = 250
        Me.txtReference.ReadOnlyTexte = False
        Me.txtReference.Size = New System.Drawing.Size(376, 20)
        Me.txtReference.TabIndex = 7
        Me.txtReference.TextAlign = ""
        '
        'lblReference
        '
        Me.lblReference.Location = New System.Drawing.Point(0, 223)
        Me.lblReference.Name = "lblReference"
        Me.lblReference.Size = New System.Drawing.Size(50, 13)
        Me.lblReference.TabIndex = 999
        Me.lblReference.Text = "Référence"
        '
        'lblDateValeur
        '
        Me.lblDateValeur.Location = New System.Drawing.Point(0, 130)
        Me.lblDateValeur.Name = "lblDateValeur"
        Me.lblDateValeur.Size = New System.Drawing.Size(71, 13)
        Me.lblDateValeur.TabIndex = 999
        Me.lblDateValeur.Text = "Date de valeur"
        '
        'radEcr
        '
        Me.radEcr.Location = New System.Drawing.Point(0, 51)
        Me.radEcr.Name = "radEcr"
        Me.radEcr.Properties.Caption = "Je crée une écriture"
        Me.radEcr.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.radEcr.Properties.RadioGroupIndex = 1
        Me.radEcr.Size = New System.Drawing.Size(208, 19)
        Me.radEcr.TabIndex = 1
        Me.radEcr.TabStop = False
        '
        'radPrev
        '
        Me.radPrev.Location = New System.Drawing.Point(0, 27)
        Me.radPrev.Name = "radPrev"
        Me.radPrev.Properties.Caption = "Je crée une écriture prévisionnelle"
        Me.radPrev.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.radPrev.Properties.RadioGroupIndex = 1
        Me.radPrev.Size = New System.Drawing.Size(208, 19)
        Me.radPrev.TabIndex = 0
        Me.radPrev.TabStop = False
        '
        'txtLibelle
        '
        Me.txtLibelle.AutoriserCaractEspace = True
        Me.txtLibelle.AutoriserCaractNonAlphaNum = True
        Me.txtLibelle.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtLibelle.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtLibelle.CharacterCasing = "Upper"
        Me.txtLibelle.EditValue = ""
        Me.txtLibelle.Location = New System.Drawing.Point(91, 194)
        Me.txtLibelle.MaxLength = 250
        Me.txtLibelle.Name = "txtLibelle"
        Me.txtLibelle.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtLibelle.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtLibelle.Properties.MaxLength = 250
        Me.txtLibelle.ReadOnlyTexte = False
        Me.txtLibelle.Size = New System.Drawing.Size(376, 20)
        Me.txtLibelle.TabIndex = 6
        Me.txtLibelle.TextAlign = ""
        '
        'lblLibelle
        '
        Me.lblLibelle.Location = New System.Drawing.Point(0, 197)
        Me.lblLibelle.Name = "lblLibelle"
        Me.lblLibelle.Size = New System.Drawing.Size(29, 13)
        Me.lblLibelle.TabIndex = 999
        Me.lblLibelle.Text = "Libellé"
        '
        'chkRecurrence
        '
        Me.chkRecurrence.Location = New System.Drawing.Point(-2, 27)
        Me.chkRecurrence.Name = "chkRecurrence"
        Me.chkRecurrence.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.chkRecurrence.Properties.Appearance.Options.UseBackColor = True
        Me.chkRecurrence.Properties.Caption = "Ecriture récurrente"
        Me.chkRecurrence.Size = New System.Drawing.Size(240, 19)
        Me.chkRecurrence.TabIndex = 0
        '
        'btnValider
        '
        Me.btnValider.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnValider.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnValider.Appearance.Options.UseFont = True
        Me.btnValider.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnValider.Location = New System.Drawing.Point(317, 9)
        Me.btnValider.Name = "btnValider"
        Me.btnValider.Size = New System.Drawing.Size(81, 24)
        Me.btnValider.TabIndex = 1
        Me.btnValider.Text = "Valider"
        '
        'btnQuitter
        '
        Me.btnQuitter.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnQuitter.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnQuitter.Appearance.Options.UseFont = True
        Me.btnQuitter.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnQuitter.Location = New System.Drawing.Point(404, 9)
        Me.btnQuitter.Name = "btnQuitter"
        Me.btnQuitter.Size = New System.Drawing.Size(81, 24)
        Me.btnQuitter.TabIndex = 2
        Me.btnQuitter.Text = "Quitter"
        '
        'btnNouveau
        '
        Me.btnNouveau.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnNouveau.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNouveau.Appearance.Options.UseFont = True
        Me.btnNouveau.Location = New System.Drawing.Point(230, 9)
        Me.btnNouveau.Name = "btnNouveau"
        Me.btnNouveau.Size = New System.Drawing.Size(81, 24)
        Me.btnNouveau.TabIndex = 0
        Me.btnNouveau.Text = "Nouveau"
        '
        'PanelSepar
        '
        Me.PanelSepar.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelSepar.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelSepar.Location = New System.Drawing.Point(0, 112)
        Me.PanelSepar.Name = "PanelSepar"
        Me.PanelSepar.Size = New System.Drawing.Size(467, 9)
        Me.PanelSepar.TabIndex = 999
        '
        'pnlBoutons
        '
        Me.pnlBoutons.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlBoutons.Controls.Add(Me.LabelControl4)
        Me.pnlBoutons.Controls.Add(Me.btnValider)
        Me.pnlBoutons.Controls.Add(Me.btnQuitter)
        Me.pnlBoutons.Controls.Add(Me.btnNouveau)
        Me.pnlBoutons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBoutons.Location = New System.Drawing.Point(4, 624)
        Me.pnlBoutons.Name = "pnlBoutons"
        Me.pnlBoutons.Size = New System.Drawing.Size(502, 40)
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
        Me.LabelControl4.Size = New System.Drawing.Size(502, 3)
        Me.LabelControl4.TabIndex = 999
        '
        'gbxRecurrence
        '
        Me.gbxRecurrence.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.gbxRecurrence.Appearance.Options.UseBackColor = True
        Me.gbxRecurrence.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxRecurrence.Controls.Add(Me.LabelControl3)
        Me.gbxRecurrence.Controls.Add(Me.chkRecurrence)
        Me.gbxRecurrence.Controls.Add(Me.pnlPerodicite)
        Me.gbxRecurrence.Controls.Add(Me.gbxDuree)
        Me.gbxRecurrence.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbxRecurrence.Location = New System.Drawing.Point(0, 433)
        Me.gbxRecurrence.Name = "gbxRecurrence"
        Me.gbxRecurrence.Size = New System.Drawing.Size(467, 156)
        Me.gbxRecurrence.TabIndex = 2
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
        Me.LabelControl3.Size = New System.Drawing.Size(467, 21)
        Me.LabelControl3.TabIndex = 999
        Me.LabelControl3.Text = "Récurrence"
        '
        'pnlPerodicite
        '
        Me.pnlPerodicite.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnlPerodicite.Appearance.Options.UseBackColor = True
        Me.pnlPerodicite.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlPerodicite.Controls.Add(Me.cboPerodicite)
        Me.pnlPerodicite.Controls.Add(Me.txtnumPeriodicite)
        Me.pnlPerodicite.Controls.Add(Me.Label2)
        Me.pnlPerodicite.Enabled = False
        Me.pnlPerodicite.Location = New System.Drawing.Point(-10, 51)
        Me.pnlPerodicite.Name = "pnlPerodicite"
        Me.pnlPerodicite.Size = New System.Drawing.Size(477, 20)
        Me.pnlPerodicite.TabIndex = 1
        '
        'cboPerodicite
        '
        Me.cboPerodicite.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPerodicite.DropDownWidth = 120
        Me.cboPerodicite.Items.AddRange(New Object() {"jours", "jours ouvrés", "mois"})
        Me.cboPerodicite.Location = New System.Drawing.Point(261, 0)
        Me.cboPerodicite.Name = "cboPerodicite"
        Me.cboPerodicite.Size = New System.Drawing.Size(120, 21)
        Me.cboPerodicite.TabIndex = 1
        Me.cboPerodicite.Text = "mois"
        '
        'txtnumPeriodicite
        '
        Me.txtnumPeriodicite.AutoriserCaractEspace = False
        Me.txtnumPeriodicite.AutoriserDecimales = False
        Me.txtnumPeriodicite.CharacterCasing = "Upper"
        Me.txtnumPeriodicite.EditValue = "1"
        Me.txtnumPeriodicite.Location = New System.Drawing.Point(159, 0)
        Me.txtnumPeriodicite.LongPartieEntiere = 0
        Me.txtnumPeriodicite.MaxLength = 2
        Me.txtnumPeriodicite.Name = "txtnumPeriodicite"
        Me.txtnumPeriodicite.NbDecimales = 0
        Me.txtnumPeriodicite.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtnumPeriodicite.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtnumPeriodicite.Properties.MaxLength = 2
        Me.txtnumPeriodicite.ReadOnlyTexte = False
        Me.txtnumPeriodicite.Size = New System.Drawing.Size(96, 20)
        Me.txtnumPeriodicite.TabIndex = 0
        Me.txtnumPeriodicite.TextAlign = ""
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(10, 3)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 13)
        Me.Label2.TabIndex = 999
        Me.Label2.Text = "Périodicité :"
        '
        'gbxDuree
        '
        Me.gbxDuree.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gbxDuree.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(193, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.gbxDuree.Appearance.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.gbxDuree.Appearance.Options.UseBorderColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.gbxDuree.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.gbxDuree.Controls.Add(Me.pnlDuree)
        Me.gbxDuree.Location = New System.Drawing.Point(0, 77)
        Me.gbxDuree.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.gbxDuree.LookAndFeel.UseDefaultLookAndFeel = False
        Me.gbxDuree.Name = "gbxDuree"
        Me.gbxDuree.Size = New System.Drawing.Size(467, 78)
        Me.gbxDuree.TabIndex = 2
        Me.gbxDuree.Text = "Durée"
        '
        'pnlDuree
        '
        Me.pnlDuree.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnlDuree.Appearance.Options.UseBackColor = True
        Me.pnlDuree.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlDuree.Controls.Add(Me.txtnumNbEcr)
        Me.pnlDuree.Controls.Add(Me.radDureeNbTotalEcr)
        Me.pnlDuree.Controls.Add(Me.dtpDernierEcr)
        Me.pnlDuree.Controls.Add(Me.txtCache)
        Me.pnlDuree.Controls.Add(Me.radDureeDernierEcr)
        Me.pnlDuree.Enabled = False
        Me.pnlDuree.Location = New System.Drawing.Point(10, 27)
        Me.pnlDuree.Name = "pnlDuree"
        Me.pnlDuree.Size = New System.Drawing.Size(235, 46)
        Me.pnlDuree.TabIndex = 999
        '
        'txtnumNbEcr
        '
        Me.txtnumNbEcr.AutoriserCaractEspace = False
        Me.txtnumNbEcr.AutoriserDecimales = False
        Me.txtnumNbEcr.CharacterCasing = "Upper"
        Me.txtnumNbEcr.EditValue = ""
        Me.txtnumNbEcr.Enabled = False
        Me.txtnumNbEcr.Location = New System.Drawing.Point(139, 0)
        Me.txtnumNbEcr.LongPartieEntiere = 0
        Me.txtnumNbEcr.MaxLength = 3
        Me.txtnumNbEcr.Name = "txtnumNbEcr"
        Me.txtnumNbEcr.NbDecimales = 0
        Me.txtnumNbEcr.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtnumNbEcr.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtnumNbEcr.Properties.MaxLength = 3
        Me.txtnumNbEcr.ReadOnlyTexte = False
        Me.txtnumNbEcr.Size = New System.Drawing.Size(96, 20)
        Me.txtnumNbEcr.TabIndex = 1
        Me.txtnumNbEcr.TextAlign = ""
        '
        'radDureeNbTotalEcr
        '
        Me.radDureeNbTotalEcr.Location = New System.Drawing.Point(-2, 0)
        Me.radDureeNbTotalEcr.Name = "radDureeNbTotalEcr"
        Me.radDureeNbTotalEcr.Properties.Caption = "Nombre total d'écritures :"
        Me.radDureeNbTotalEcr.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.radDureeNbTotalEcr.Properties.RadioGroupIndex = 2
        Me.radDureeNbTotalEcr.Size = New System.Drawing.Size(184, 19)
        Me.radDureeNbTotalEcr.TabIndex = 0
        Me.radDureeNbTotalEcr.TabStop = False
        '
        'dtpDernierEcr
        '
        Me.dtpDernierEcr.EditValue = Nothing
        Me.dtpDernierEcr.Location = New System.Drawing.Point(139, 26)
        Me.dtpDernierEcr.Masque = "MM/yyyy"
        Me.dtpDernierEcr.Name = "dtpDernierEcr"
        Me.dtpDernierEcr.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpDernierEcr.Properties.DisplayFormat.FormatString = "MM/yyyy"
        Me.dtpDernierEcr.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtpDernierEcr.Properties.EditFormat.FormatString = "MM/yyyy"
        Me.dtpDernierEcr.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtpDernierEcr.Properties.Mask.EditMask = "MM/yyyy"
        Me.dtpDernierEcr.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.dtpDernierEcr.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.dtpDernierEcr.Size = New System.Drawing.Size(96, 20)
        Me.dtpDernierEcr.TabIndex = 3
        '
        'txtCache
        '
        Me.txtCache.AutoriserCaractEspace = False
        Me.txtCache.AutoriserDecimales = False
        Me.txtCache.CharacterCasing = "Upper"
        Me.txtCache.EditValue = ""
        Me.txtCache.Enabled = False
        Me.txtCache.Location = New System.Drawing.Point(139, 26)
        Me.txtCache.LongPartieEntiere = 0
        Me.txtCache.MaxLength = 3
        Me.txtCache.Name = "txtCache"
        Me.txtCache.NbDecimales = 0
        Me.txtCache.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtCache.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCache.Properties.MaxLength = 3
        Me.txtCache.ReadOnlyTexte = False
        Me.txtCache.Size = New System.Drawing.Size(96, 20)
        Me.txtCache.TabIndex = 999
        Me.txtCache.TextAlign = ""
        '
        'radDureeDernierEcr
        '
        Me.radDureeDernierEcr.Location = New System.Drawing.Point(-2, 24)
        Me.radDureeDernierEcr.Name = "radDureeDernierEcr"
        Me.radDureeDernierEcr.Properties.Caption = "Derniere écriture en :"
        Me.radDureeDernierEcr.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.radDureeDernierEcr.Properties.RadioGroupIndex = 2
        Me.radDureeDernierEcr.Size = New System.Drawing.Size(152, 19)
        Me.radDureeDernierEcr.TabIndex = 2
        Me.radDureeDernierEcr.TabStop = False
        '
        'PanelSep2
        '
        Me.PanelSep2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelSep2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelSep2.Location = New System.Drawing.Point(0, 425)
        Me.PanelSep2.Name = "PanelSep2"
        Me.PanelSep2.Size = New System.Drawing.Size(467, 8)
        Me.PanelSep2.TabIndex = 999
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.gbxRecurrence)
        Me.PanelControl1.Controls.Add(Me.PanelSep2)
        Me.PanelControl1.Controls.Add(Me.gbxEcriture)
        Me.PanelControl1.Controls.Add(Me.PanelSepar)
        Me.PanelControl1.Controls.Add(Me.gbxSelection)
        Me.PanelControl1.Location = New System.Drawing.Point(19, 19)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(467, 590)
        Me.PanelControl1.TabIndex = 0
        '
        'XtraScrollableControl1
        '
        Me.XtraScrollableControl1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.XtraScrollableControl1.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl1.Controls.Add(Me.PanelControl1)
        Me.XtraScrollableControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(4, 4)
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(502, 620)
        Me.XtraScrollableControl1.TabIndex = 1000
        '
        'Timer
        '
        Me.Timer.Interval = 500
        '
        'FormReleveCreerEcriture
        '
        Me.AllowDrop = True
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.CancelButton = Me.btnQuitter
        Me.CausesValidation = False
        Me.ClientSize = New System.Drawing.Size(510, 664)
        Me.Controls.Add(Me.XtraScrollableControl1)
        Me.Controls.Add(Me.pnlBoutons)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.HelpButton = True
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormReleveCreerEcriture"
        Me.Padding = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Création d'écritures"
        CType(Me.gbxSelection, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxSelection.ResumeLayout(False)
        Me.gbxSelection.PerformLayout()
        CType(Me.cboCompteBancaire, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboSociete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnumRib4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnumRib2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnumRib1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRib3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCompte.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSociete.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbxEcriture, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxEcriture.ResumeLayout(False)
        Me.gbxEcriture.PerformLayout()
        CType(Me.cboTypeOperation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDateValeur.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDateValeur.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCommentaire.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMontant.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumPiece.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReference.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radEcr.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radPrev.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLibelle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkRecurrence.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelSepar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlBoutons, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBoutons.ResumeLayout(False)
        CType(Me.gbxRecurrence, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxRecurrence.ResumeLayout(False)
        CType(Me.pnlPerodicite, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlPerodicite.ResumeLayout(False)
        Me.pnlPerodicite.PerformLayout()
        CType(Me.cboPerodicite, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnumPeriodicite.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbxDuree, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxDuree.ResumeLayout(False)
        CType(Me.pnlDuree, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDuree.ResumeLayout(False)
        CType(Me.txtnumNbEcr.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radDureeNbTotalEcr.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDernierEcr.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDernierEcr.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCache.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radDureeDernierEcr.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelSep2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.XtraScrollableControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
