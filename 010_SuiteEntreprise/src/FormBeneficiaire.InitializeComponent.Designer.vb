Partial Class FormBeneficiaire
    Inherits DevExpress.XtraEditors.XtraForm

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormBeneficiaire))
        Me.gbxBenef = New DevExpress.XtraEditors.PanelControl()
        Me.btnNouveauBenef = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.txtMail = New ControlUtil.TextboxAlphaNum()
        Me.lblMail = New DevExpress.XtraEditors.LabelControl()
        Me.cboVilles = New ControlUtil.ComboAlphaNum()
        Me.btnSupprimerBenef = New DevExpress.XtraEditors.SimpleButton()
        Me.txtRaisonSociale = New ControlUtil.TextboxAlphaNum()
        Me.txtnumTelephone = New ControlUtil.TextboxNum()
        Me.lblTelephone = New DevExpress.XtraEditors.LabelControl()
        Me.txtVille = New ControlUtil.TextboxAlphaNum()
        Me.txtAdresse1 = New ControlUtil.TextboxAlphaNum()
        Me.txtAdresse2 = New ControlUtil.TextboxAlphaNum()
        Me.txtnumCodePostal = New ControlUtil.TextboxNum()
        Me.lblCodePostal = New DevExpress.XtraEditors.LabelControl()
        Me.lblAdresse2 = New DevExpress.XtraEditors.LabelControl()
        Me.lblAdresse1 = New DevExpress.XtraEditors.LabelControl()
        Me.lblRaisonSociale = New DevExpress.XtraEditors.LabelControl()
        Me.lblCode = New DevExpress.XtraEditors.LabelControl()
        Me.cbosCodeBenef = New ControlUtil.ComboAlphaNum()
        Me.lblRIB = New DevExpress.XtraEditors.LabelControl()
        Me.lblCompte = New DevExpress.XtraEditors.LabelControl()
        Me.btnEnregistrer = New DevExpress.XtraEditors.SimpleButton()
        Me.btnQuitter = New DevExpress.XtraEditors.SimpleButton()
        Me.gbxCompte = New DevExpress.XtraEditors.PanelControl()
        Me.btnNouveauCompte = New DevExpress.XtraEditors.SimpleButton()
        Me.lbcCompte = New DevExpress.XtraEditors.LabelControl()
        Me.BoutonTooltip1 = New ControlUtil.BoutonTooltip(Me.components)
        Me.txtnumRib1 = New ControlUtil.TextboxNum()
        Me.btnSupprimerCompte = New DevExpress.XtraEditors.SimpleButton()
        Me.cbosCompte = New ControlUtil.ComboAlphaNum()
        Me.txtnumRib2 = New ControlUtil.TextboxNum()
        Me.txtRib3 = New ControlUtil.TextboxAlphaNum()
        Me.txtnumRib4 = New ControlUtil.TextboxNum()
        Me.Panel1 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.btnMasquerDetail = New DevExpress.XtraEditors.SimpleButton()
        Me.btnMontrerDetail = New DevExpress.XtraEditors.SimpleButton()
        Me.btnEnrEtNouveau = New DevExpress.XtraEditors.SimpleButton()
        Me.gbxGroupes = New DevExpress.XtraEditors.PanelControl()
        Me.btnAssocier = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.pnlGridGroupe = New DevExpress.XtraEditors.PanelControl()
        Me.GridControlGroupe = New DevExpress.XtraGrid.GridControl()
        Me.DataSetGroupe = New System.Data.DataSet()
        Me.DataTableGroupe = New System.Data.DataTable()
        Me.BENEF_REPERE = New System.Data.DataColumn()
        Me.BENEF_MONTANT = New System.Data.DataColumn()
        Me.BENEF_LIBELLE = New System.Data.DataColumn()
        Me.BENEF_REF = New System.Data.DataColumn()
        Me.BENEF_PERIODICITE = New System.Data.DataColumn()
        Me.BENEF_PREMIER_VIR = New System.Data.DataColumn()
        Me.BENEF_NB_VIR = New System.Data.DataColumn()
        Me.BENEF_FIN_VIR = New System.Data.DataColumn()
        Me.BENEF_TOP_DATE = New System.Data.DataColumn()
        Me.BENEF_AUTO = New System.Data.DataColumn()
        Me.GridViewGroupe = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colBENEF_REPERE = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemComboBoxRepere = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.colBENEF_MONTANT = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTextEditMontant = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colBENEF_LIBELLE = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTextEditCFONB31 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colBENEF_REF = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTextEditCFONB = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colBENEF_PERIODICITE = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBENEF_PREMIER_VIR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBENEF_NB_VIR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBENEF_FIN_VIR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBENEF_TOP_DATE = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBENEF_AUTO = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnDissocier = New DevExpress.XtraEditors.SimpleButton()
        Me.btnHistorique = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.gbxBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxBenef.SuspendLayout()
        CType(Me.txtMail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboVilles, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRaisonSociale.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnumTelephone.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVille.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAdresse1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAdresse2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnumCodePostal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbosCodeBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbxCompte, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxCompte.SuspendLayout()
        CType(Me.txtnumRib1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbosCompte, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnumRib2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRib3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnumRib4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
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
        CType(Me.RepositoryItemTextEditCFONB31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEditCFONB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gbxBenef
        '
        Me.gbxBenef.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.gbxBenef.Appearance.Options.UseBackColor = True
        Me.gbxBenef.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxBenef.Controls.Add(Me.btnNouveauBenef)
        Me.gbxBenef.Controls.Add(Me.LabelControl3)
        Me.gbxBenef.Controls.Add(Me.txtMail)
        Me.gbxBenef.Controls.Add(Me.lblMail)
        Me.gbxBenef.Controls.Add(Me.cboVilles)
        Me.gbxBenef.Controls.Add(Me.btnSupprimerBenef)
        Me.gbxBenef.Controls.Add(Me.txtRaisonSociale)
        Me.gbxBenef.Controls.Add(Me.txtnumTelephone)
        Me.gbxBenef.Controls.Add(Me.lblTelephone)
        Me.gbxBenef.Controls.Add(Me.txtVille)
        Me.gbxBenef.Controls.Add(Me.txtAdresse1)
        Me.gbxBenef.Controls.Add(Me.txtAdresse2)
        Me.gbxBenef.Controls.Add(Me.txtnumCodePostal)
        Me.gbxBenef.Controls.Add(Me.lblCodePostal)
        Me.gbxBenef.Controls.Add(Me.lblAdresse2)
        Me.gbxBenef.Controls.Add(Me.lblAdresse1)
        Me.gbxBenef.Controls.Add(Me.lblRaisonSociale)
        Me.gbxBenef.Controls.Add(Me.lblCode)
        Me.gbxBenef.Controls.Add(Me.cbosCodeBenef)
        Me.gbxBenef.Location = New System.Drawing.Point(31, 19)
        Me.gbxBenef.Name = "gbxBenef"
        Me.gbxBenef.Size = New System.Drawing.Size(521, 210)
        Me.gbxBenef.TabIndex = 0
        '
        'btnNouveauBenef
        '
        Me.btnNouveauBenef.CausesValidation = False
        Me.btnNouveauBenef.Location = New System.Drawing.Point(446, 15)
        Me.btnNouveauBenef.Name = "btnNouveauBenef"
        Me.btnNouveauBenef.Size = New System.Drawing.Size(75, 25)
        Me.btnNouveauBenef.TabIndex = 999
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
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl3.LineVisible = True
        Me.LabelControl3.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(521, 21)
        Me.LabelControl3.TabIndex = 999
        Me.LabelControl3.Text = "Bénéficiaire"
        '
        'txtMail
        '
        Me.txtMail.AutoriserCaractEspace = True
        Me.txtMail.AutoriserCaractNonAlphaNum = False
        Me.txtMail.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtMail.AutoriserCaractSpeciaux = New String() {"a", "b", "c", "d", "e", "f", "g", "h", "i", "j", "k", "l", "m", "n", "o", "p", "q", "r", "s", "t", "u", "v", "w", "x", "y", "z", "-", "_", ".", "@"}
        Me.txtMail.CharacterCasing = "Normal"
        Me.txtMail.EditValue = ""
        Me.txtMail.Location = New System.Drawing.Point(90, 179)
        Me.txtMail.MaxLength = 255
        Me.txtMail.Name = "txtMail"
        Me.txtMail.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtMail.Properties.MaxLength = 255
        Me.txtMail.ReadOnlyTexte = False
        Me.txtMail.Size = New System.Drawing.Size(348, 20)
        Me.txtMail.TabIndex = 8
        Me.txtMail.TextAlign = ""
        '
        'lblMail
        '
        Me.lblMail.Location = New System.Drawing.Point(0, 182)
        Me.lblMail.Name = "lblMail"
        Me.lblMail.Size = New System.Drawing.Size(28, 13)
        Me.lblMail.TabIndex = 999
        Me.lblMail.Text = "E-mail"
        '
        'cboVilles
        '
        Me.cboVilles.AutoriserAutoCompletion = False
        Me.cboVilles.AutoriserCaractAlpha = True
        Me.cboVilles.AutoriserCaractEspace = True
        Me.cboVilles.AutoriserCaractNonAlphaNum = True
        Me.cboVilles.AutoriserCaractNonAlphaNumSEPA = False
        Me.cboVilles.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.cboVilles.CausesValidation = False
        Me.cboVilles.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cboVilles.DropDownWidth = 236
        Me.cboVilles.Items.AddRange(New Object() {"aaa", "bbb"})
        Me.cboVilles.Location = New System.Drawing.Point(138, 127)
        Me.cboVilles.MaxLength = 27
        Me.cboVilles.Name = "cboVilles"
        Me.cboVilles.Size = New System.Drawing.Size(300, 21)
        Me.cboVilles.StateCommon.ComboBox.Back.Color1 = System.Drawing.SystemColors.Window
        Me.cboVilles.TabIndex = 5
        Me.cboVilles.Visible = False
        '
        'btnSupprimerBenef
        '
        Me.btnSupprimerBenef.CausesValidation = False
        Me.btnSupprimerBenef.Enabled = False
        Me.btnSupprimerBenef.Location = New System.Drawing.Point(446, 40)
        Me.btnSupprimerBenef.Name = "btnSupprimerBenef"
        Me.btnSupprimerBenef.Size = New System.Drawing.Size(75, 24)
        Me.btnSupprimerBenef.TabIndex = 999
        Me.btnSupprimerBenef.TabStop = False
        Me.btnSupprimerBenef.Text = "Supprimer"
        Me.btnSupprimerBenef.Visible = False
        '
        'txtRaisonSociale
        '
        Me.txtRaisonSociale.AutoriserCaractEspace = True
        Me.txtRaisonSociale.AutoriserCaractNonAlphaNum = True
        Me.txtRaisonSociale.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtRaisonSociale.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtRaisonSociale.CharacterCasing = "Upper"
        Me.txtRaisonSociale.EditValue = ""
        Me.txtRaisonSociale.Location = New System.Drawing.Point(90, 49)
        Me.txtRaisonSociale.MaxLength = 24
        Me.txtRaisonSociale.Name = "txtRaisonSociale"
        Me.txtRaisonSociale.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtRaisonSociale.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtRaisonSociale.Properties.MaxLength = 24
        Me.txtRaisonSociale.ReadOnlyTexte = False
        Me.txtRaisonSociale.Size = New System.Drawing.Size(348, 20)
        Me.txtRaisonSociale.TabIndex = 1
        Me.txtRaisonSociale.TextAlign = ""
        '
        'txtnumTelephone
        '
        Me.txtnumTelephone.AutoriserCaractEspace = False
        Me.txtnumTelephone.AutoriserDecimales = False
        Me.txtnumTelephone.CharacterCasing = "Upper"
        Me.txtnumTelephone.EditValue = ""
        Me.txtnumTelephone.Location = New System.Drawing.Point(90, 153)
        Me.txtnumTelephone.LongPartieEntiere = 0
        Me.txtnumTelephone.MaxLength = 20
        Me.txtnumTelephone.Name = "txtnumTelephone"
        Me.txtnumTelephone.NbDecimales = 0
        Me.txtnumTelephone.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtnumTelephone.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtnumTelephone.Properties.MaxLength = 20
        Me.txtnumTelephone.ReadOnlyTexte = False
        Me.txtnumTelephone.Size = New System.Drawing.Size(348, 20)
        Me.txtnumTelephone.TabIndex = 7
        Me.txtnumTelephone.TextAlign = ""
        '
        'lblTelephone
        '
        Me.lblTelephone.Location = New System.Drawing.Point(0, 156)
        Me.lblTelephone.Name = "lblTelephone"
        Me.lblTelephone.Size = New System.Drawing.Size(50, 13)
        Me.lblTelephone.TabIndex = 999
        Me.lblTelephone.Text = "Téléphone"
        '
        'txtVille
        '
        Me.txtVille.AllowDrop = True
        Me.txtVille.AutoriserCaractEspace = True
        Me.txtVille.AutoriserCaractNonAlphaNum = True
        Me.txtVille.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtVille.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtVille.CharacterCasing = "Upper"
        Me.txtVille.EditValue = ""
        Me.txtVille.Location = New System.Drawing.Point(138, 127)
        Me.txtVille.MaxLength = 27
        Me.txtVille.Name = "txtVille"
        Me.txtVille.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtVille.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtVille.Properties.MaxLength = 27
        Me.txtVille.ReadOnlyTexte = False
        Me.txtVille.Size = New System.Drawing.Size(300, 20)
        Me.txtVille.TabIndex = 6
        Me.txtVille.TextAlign = ""
        '
        'txtAdresse1
        '
        Me.txtAdresse1.AutoriserCaractEspace = True
        Me.txtAdresse1.AutoriserCaractNonAlphaNum = True
        Me.txtAdresse1.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtAdresse1.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtAdresse1.CharacterCasing = "Upper"
        Me.txtAdresse1.EditValue = ""
        Me.txtAdresse1.Location = New System.Drawing.Point(90, 75)
        Me.txtAdresse1.MaxLength = 32
        Me.txtAdresse1.Name = "txtAdresse1"
        Me.txtAdresse1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtAdresse1.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAdresse1.Properties.MaxLength = 32
        Me.txtAdresse1.ReadOnlyTexte = False
        Me.txtAdresse1.Size = New System.Drawing.Size(348, 20)
        Me.txtAdresse1.TabIndex = 2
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
        Me.txtAdresse2.Location = New System.Drawing.Point(90, 101)
        Me.txtAdresse2.MaxLength = 32
        Me.txtAdresse2.Name = "txtAdresse2"
        Me.txtAdresse2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtAdresse2.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAdresse2.Properties.MaxLength = 32
        Me.txtAdresse2.ReadOnlyTexte = False
        Me.txtAdresse2.Size = New System.Drawing.Size(348, 20)
        Me.txtAdresse2.TabIndex = 3
        Me.txtAdresse2.TextAlign = ""
        '
        'txtnumCodePostal
        '
        Me.txtnumCodePostal.AutoriserCaractEspace = False
        Me.txtnumCodePostal.AutoriserDecimales = False
        Me.txtnumCodePostal.CharacterCasing = "Upper"
        Me.txtnumCodePostal.EditValue = ""
        Me.txtnumCodePostal.Location = New System.Drawing.Point(90, 127)
        Me.txtnumCodePostal.LongPartieEntiere = 0
        Me.txtnumCodePostal.MaxLength = 5
        Me.txtnumCodePostal.Name = "txtnumCodePostal"
        Me.txtnumCodePostal.NbDecimales = 0
        Me.txtnumCodePostal.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtnumCodePostal.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtnumCodePostal.Properties.MaxLength = 5
        Me.txtnumCodePostal.ReadOnlyTexte = False
        Me.txtnumCodePostal.Size = New System.Drawing.Size(48, 20)
        Me.txtnumCodePostal.TabIndex = 4
        Me.txtnumCodePostal.TextAlign = ""
        '
        'lblCodePostal
        '
        Me.lblCodePostal.Location = New System.Drawing.Point(0, 130)
        Me.lblCodePostal.Name = "lblCodePostal"
        Me.lblCodePostal.Size = New System.Drawing.Size(38, 13)
        Me.lblCodePostal.TabIndex = 999
        Me.lblCodePostal.Text = "CP- Ville"
        '
        'lblAdresse2
        '
        Me.lblAdresse2.Location = New System.Drawing.Point(0, 104)
        Me.lblAdresse2.Name = "lblAdresse2"
        Me.lblAdresse2.Size = New System.Drawing.Size(59, 13)
        Me.lblAdresse2.TabIndex = 999
        Me.lblAdresse2.Text = "Complément"
        '
        'lblAdresse1
        '
        Me.lblAdresse1.Location = New System.Drawing.Point(0, 78)
        Me.lblAdresse1.Name = "lblAdresse1"
        Me.lblAdresse1.Size = New System.Drawing.Size(39, 13)
        Me.lblAdresse1.TabIndex = 999
        Me.lblAdresse1.Text = "Adresse"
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
        'cbosCodeBenef
        '
        Me.cbosCodeBenef.AutoriserAutoCompletion = False
        Me.cbosCodeBenef.AutoriserCaractAlpha = True
        Me.cbosCodeBenef.AutoriserCaractEspace = True
        Me.cbosCodeBenef.AutoriserCaractNonAlphaNum = True
        Me.cbosCodeBenef.AutoriserCaractNonAlphaNumSEPA = False
        Me.cbosCodeBenef.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.cbosCodeBenef.CausesValidation = False
        Me.cbosCodeBenef.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cbosCodeBenef.DropDownWidth = 284
        Me.cbosCodeBenef.Location = New System.Drawing.Point(90, 23)
        Me.cbosCodeBenef.MaxLength = 20
        Me.cbosCodeBenef.Name = "cbosCodeBenef"
        Me.cbosCodeBenef.Size = New System.Drawing.Size(348, 21)
        Me.cbosCodeBenef.StateCommon.ComboBox.Back.Color1 = System.Drawing.SystemColors.Window
        Me.cbosCodeBenef.TabIndex = 0
        '
        'lblRIB
        '
        Me.lblRIB.Location = New System.Drawing.Point(0, 52)
        Me.lblRIB.Name = "lblRIB"
        Me.lblRIB.Size = New System.Drawing.Size(26, 13)
        Me.lblRIB.TabIndex = 999
        Me.lblRIB.Text = "RIB *"
        '
        'lblCompte
        '
        Me.lblCompte.Location = New System.Drawing.Point(0, 26)
        Me.lblCompte.Name = "lblCompte"
        Me.lblCompte.Size = New System.Drawing.Size(67, 13)
        Me.lblCompte.TabIndex = 999
        Me.lblCompte.Text = "Domiciliation *"
        '
        'btnEnregistrer
        '
        Me.btnEnregistrer.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnEnregistrer.Location = New System.Drawing.Point(388, 9)
        Me.btnEnregistrer.Name = "btnEnregistrer"
        Me.btnEnregistrer.Size = New System.Drawing.Size(80, 25)
        Me.btnEnregistrer.TabIndex = 3
        Me.btnEnregistrer.Text = "Enregistrer"
        '
        'btnQuitter
        '
        Me.btnQuitter.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnQuitter.Location = New System.Drawing.Point(476, 9)
        Me.btnQuitter.Name = "btnQuitter"
        Me.btnQuitter.Size = New System.Drawing.Size(72, 25)
        Me.btnQuitter.TabIndex = 4
        Me.btnQuitter.Text = "Quitter"
        '
        'gbxCompte
        '
        Me.gbxCompte.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.gbxCompte.Appearance.Options.UseBackColor = True
        Me.gbxCompte.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxCompte.Controls.Add(Me.btnNouveauCompte)
        Me.gbxCompte.Controls.Add(Me.lbcCompte)
        Me.gbxCompte.Controls.Add(Me.BoutonTooltip1)
        Me.gbxCompte.Controls.Add(Me.btnSupprimerCompte)
        Me.gbxCompte.Controls.Add(Me.lblCompte)
        Me.gbxCompte.Controls.Add(Me.cbosCompte)
        Me.gbxCompte.Controls.Add(Me.lblRIB)
        Me.gbxCompte.Controls.Add(Me.txtnumRib1)
        Me.gbxCompte.Controls.Add(Me.txtnumRib2)
        Me.gbxCompte.Controls.Add(Me.txtRib3)
        Me.gbxCompte.Controls.Add(Me.txtnumRib4)
        Me.gbxCompte.Location = New System.Drawing.Point(29, 235)
        Me.gbxCompte.Name = "gbxCompte"
        Me.gbxCompte.Size = New System.Drawing.Size(523, 80)
        Me.gbxCompte.TabIndex = 1
        '
        'btnNouveauCompte
        '
        Me.btnNouveauCompte.CausesValidation = False
        Me.btnNouveauCompte.Location = New System.Drawing.Point(448, 14)
        Me.btnNouveauCompte.Name = "btnNouveauCompte"
        Me.btnNouveauCompte.Size = New System.Drawing.Size(75, 25)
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
        Me.lbcCompte.Size = New System.Drawing.Size(523, 21)
        Me.lbcCompte.TabIndex = 999
        Me.lbcCompte.Text = "Comptes bancaires associés"
        '
        'BoutonTooltip1
        '
        Me.BoutonTooltip1.ControlSuivant = Me.txtnumRib1
        Me.BoutonTooltip1.Image = CType(resources.GetObject("BoutonTooltip1.Image"), System.Drawing.Image)
        Me.BoutonTooltip1.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.BoutonTooltip1.Location = New System.Drawing.Point(73, 22)
        Me.BoutonTooltip1.Name = "BoutonTooltip1"
        Me.BoutonTooltip1.Size = New System.Drawing.Size(20, 22)
        Me.BoutonTooltip1.TabIndex = 999
        Me.BoutonTooltip1.TabStop = False
        Me.BoutonTooltip1.Texte = "RIB"
        Me.BoutonTooltip1.ToolTip = "Saisissez le RIB, le libellé de la domiciliation apparaîtra" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "automatiquement si celui" & _
            "-ci n'est pas déjà renseigné."
        '
        'txtnumRib1
        '
        Me.txtnumRib1.AutoriserCaractEspace = False
        Me.txtnumRib1.AutoriserDecimales = False
        Me.txtnumRib1.CharacterCasing = "Upper"
        Me.txtnumRib1.EditValue = ""
        Me.txtnumRib1.Location = New System.Drawing.Point(94, 49)
        Me.txtnumRib1.LongPartieEntiere = 0
        Me.txtnumRib1.MaxLength = 5
        Me.txtnumRib1.Name = "txtnumRib1"
        Me.txtnumRib1.NbDecimales = 0
        Me.txtnumRib1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtnumRib1.Properties.Appearance.Options.UseTextOptions = True
        Me.txtnumRib1.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtnumRib1.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtnumRib1.Properties.MaxLength = 5
        Me.txtnumRib1.ReadOnlyTexte = False
        Me.txtnumRib1.Size = New System.Drawing.Size(48, 20)
        Me.txtnumRib1.TabIndex = 1
        Me.txtnumRib1.TextAlign = "Center"
        '
        'btnSupprimerCompte
        '
        Me.btnSupprimerCompte.CausesValidation = False
        Me.btnSupprimerCompte.Enabled = False
        Me.btnSupprimerCompte.Location = New System.Drawing.Point(448, 39)
        Me.btnSupprimerCompte.Name = "btnSupprimerCompte"
        Me.btnSupprimerCompte.Size = New System.Drawing.Size(75, 24)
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
        Me.cbosCompte.DropDownWidth = 284
        Me.cbosCompte.Location = New System.Drawing.Point(94, 23)
        Me.cbosCompte.MaxDropDownItems = 6
        Me.cbosCompte.MaxLength = 24
        Me.cbosCompte.Name = "cbosCompte"
        Me.cbosCompte.Size = New System.Drawing.Size(346, 21)
        Me.cbosCompte.TabIndex = 0
        '
        'txtnumRib2
        '
        Me.txtnumRib2.AutoriserCaractEspace = False
        Me.txtnumRib2.AutoriserDecimales = False
        Me.txtnumRib2.CharacterCasing = "Upper"
        Me.txtnumRib2.EditValue = ""
        Me.txtnumRib2.Location = New System.Drawing.Point(142, 49)
        Me.txtnumRib2.LongPartieEntiere = 0
        Me.txtnumRib2.MaxLength = 5
        Me.txtnumRib2.Name = "txtnumRib2"
        Me.txtnumRib2.NbDecimales = 0
        Me.txtnumRib2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtnumRib2.Properties.Appearance.Options.UseTextOptions = True
        Me.txtnumRib2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtnumRib2.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtnumRib2.Properties.MaxLength = 5
        Me.txtnumRib2.ReadOnlyTexte = False
        Me.txtnumRib2.Size = New System.Drawing.Size(48, 20)
        Me.txtnumRib2.TabIndex = 2
        Me.txtnumRib2.TextAlign = "Center"
        '
        'txtRib3
        '
        Me.txtRib3.AutoriserCaractEspace = False
        Me.txtRib3.AutoriserCaractNonAlphaNum = False
        Me.txtRib3.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtRib3.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtRib3.CharacterCasing = "Upper"
        Me.txtRib3.EditValue = ""
        Me.txtRib3.Location = New System.Drawing.Point(190, 49)
        Me.txtRib3.MaxLength = 11
        Me.txtRib3.Name = "txtRib3"
        Me.txtRib3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtRib3.Properties.Appearance.Options.UseTextOptions = True
        Me.txtRib3.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtRib3.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtRib3.Properties.MaxLength = 11
        Me.txtRib3.ReadOnlyTexte = False
        Me.txtRib3.Size = New System.Drawing.Size(226, 20)
        Me.txtRib3.TabIndex = 3
        Me.txtRib3.TextAlign = "Center"
        '
        'txtnumRib4
        '
        Me.txtnumRib4.AutoriserCaractEspace = False
        Me.txtnumRib4.AutoriserDecimales = False
        Me.txtnumRib4.CharacterCasing = "Upper"
        Me.txtnumRib4.EditValue = ""
        Me.txtnumRib4.Location = New System.Drawing.Point(416, 49)
        Me.txtnumRib4.LongPartieEntiere = 0
        Me.txtnumRib4.MaxLength = 2
        Me.txtnumRib4.Name = "txtnumRib4"
        Me.txtnumRib4.NbDecimales = 0
        Me.txtnumRib4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtnumRib4.Properties.Appearance.Options.UseTextOptions = True
        Me.txtnumRib4.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtnumRib4.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtnumRib4.Properties.MaxLength = 2
        Me.txtnumRib4.ReadOnlyTexte = False
        Me.txtnumRib4.Size = New System.Drawing.Size(24, 20)
        Me.txtnumRib4.TabIndex = 4
        Me.txtnumRib4.TextAlign = "Center"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel1.Controls.Add(Me.btnHistorique)
        Me.Panel1.Controls.Add(Me.LabelControl4)
        Me.Panel1.Controls.Add(Me.btnMasquerDetail)
        Me.Panel1.Controls.Add(Me.btnMontrerDetail)
        Me.Panel1.Controls.Add(Me.btnEnrEtNouveau)
        Me.Panel1.Controls.Add(Me.btnEnregistrer)
        Me.Panel1.Controls.Add(Me.btnQuitter)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(4, 436)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(578, 40)
        Me.Panel1.TabIndex = 999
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
        Me.LabelControl4.Size = New System.Drawing.Size(578, 3)
        Me.LabelControl4.TabIndex = 999
        '
        'btnMasquerDetail
        '
        Me.btnMasquerDetail.CausesValidation = False
        Me.btnMasquerDetail.Location = New System.Drawing.Point(25, 9)
        Me.btnMasquerDetail.Name = "btnMasquerDetail"
        Me.btnMasquerDetail.Size = New System.Drawing.Size(80, 25)
        Me.btnMasquerDetail.TabIndex = 0
        Me.btnMasquerDetail.Text = "<< Groupes"
        '
        'btnMontrerDetail
        '
        Me.btnMontrerDetail.CausesValidation = False
        Me.btnMontrerDetail.Location = New System.Drawing.Point(25, 9)
        Me.btnMontrerDetail.Name = "btnMontrerDetail"
        Me.btnMontrerDetail.Size = New System.Drawing.Size(80, 25)
        Me.btnMontrerDetail.TabIndex = 1
        Me.btnMontrerDetail.Text = ">> Groupes"
        '
        'btnEnrEtNouveau
        '
        Me.btnEnrEtNouveau.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnEnrEtNouveau.Location = New System.Drawing.Point(246, 9)
        Me.btnEnrEtNouveau.Name = "btnEnrEtNouveau"
        Me.btnEnrEtNouveau.Size = New System.Drawing.Size(136, 25)
        Me.btnEnrEtNouveau.TabIndex = 2
        Me.btnEnrEtNouveau.Text = "Enregistrer et Nouveau"
        '
        'gbxGroupes
        '
        Me.gbxGroupes.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.gbxGroupes.Appearance.Options.UseBackColor = True
        Me.gbxGroupes.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxGroupes.Controls.Add(Me.btnAssocier)
        Me.gbxGroupes.Controls.Add(Me.LabelControl2)
        Me.gbxGroupes.Controls.Add(Me.pnlGridGroupe)
        Me.gbxGroupes.Controls.Add(Me.btnDissocier)
        Me.gbxGroupes.Location = New System.Drawing.Point(29, 321)
        Me.gbxGroupes.Name = "gbxGroupes"
        Me.gbxGroupes.Size = New System.Drawing.Size(523, 115)
        Me.gbxGroupes.TabIndex = 2
        '
        'btnAssocier
        '
        Me.btnAssocier.CausesValidation = False
        Me.btnAssocier.Enabled = False
        Me.btnAssocier.Location = New System.Drawing.Point(448, 26)
        Me.btnAssocier.Name = "btnAssocier"
        Me.btnAssocier.Size = New System.Drawing.Size(75, 25)
        Me.btnAssocier.TabIndex = 999
        Me.btnAssocier.TabStop = False
        Me.btnAssocier.Text = "Associer"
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
        Me.LabelControl2.Size = New System.Drawing.Size(523, 21)
        Me.LabelControl2.TabIndex = 999
        Me.LabelControl2.Text = "Groupe(s) associé(s) au compte"
        '
        'pnlGridGroupe
        '
        Me.pnlGridGroupe.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pnlGridGroupe.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(193, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.pnlGridGroupe.Appearance.Options.UseBackColor = True
        Me.pnlGridGroupe.Appearance.Options.UseBorderColor = True
        Me.pnlGridGroupe.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.pnlGridGroupe.Controls.Add(Me.GridControlGroupe)
        Me.pnlGridGroupe.Location = New System.Drawing.Point(0, 26)
        Me.pnlGridGroupe.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.pnlGridGroupe.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlGridGroupe.Name = "pnlGridGroupe"
        Me.pnlGridGroupe.Size = New System.Drawing.Size(440, 77)
        Me.pnlGridGroupe.TabIndex = 999
        '
        'GridControlGroupe
        '
        Me.GridControlGroupe.DataMember = "DataTableGroupe"
        Me.GridControlGroupe.DataSource = Me.DataSetGroupe
        Me.GridControlGroupe.Location = New System.Drawing.Point(0, 0)
        Me.GridControlGroupe.MainView = Me.GridViewGroupe
        Me.GridControlGroupe.Name = "GridControlGroupe"
        Me.GridControlGroupe.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemComboBoxRepere, Me.RepositoryItemTextEditMontant, Me.RepositoryItemTextEditCFONB, Me.RepositoryItemTextEditCFONB31})
        Me.GridControlGroupe.Size = New System.Drawing.Size(440, 77)
        Me.GridControlGroupe.TabIndex = 0
        Me.GridControlGroupe.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewGroupe})
        '
        'DataSetGroupe
        '
        Me.DataSetGroupe.DataSetName = "NewDataSet"
        Me.DataSetGroupe.Tables.AddRange(New System.Data.DataTable() {Me.DataTableGroupe})
        '
        'DataTableGroupe
        '
        Me.DataTableGroupe.Columns.AddRange(New System.Data.DataColumn() {Me.BENEF_REPERE, Me.BENEF_MONTANT, Me.BENEF_LIBELLE, Me.BENEF_REF, Me.BENEF_PERIODICITE, Me.BENEF_PREMIER_VIR, Me.BENEF_NB_VIR, Me.BENEF_FIN_VIR, Me.BENEF_TOP_DATE, Me.BENEF_AUTO})
        Me.DataTableGroupe.TableName = "DataTableGroupe"
        '
        'BENEF_REPERE
        '
        Me.BENEF_REPERE.ColumnName = "BENEF_REPERE"
        '
        'BENEF_MONTANT
        '
        Me.BENEF_MONTANT.ColumnName = "BENEF_MONTANT"
        Me.BENEF_MONTANT.DataType = GetType(System.Double)
        '
        'BENEF_LIBELLE
        '
        Me.BENEF_LIBELLE.ColumnName = "BENEF_LIBELLE"
        '
        'BENEF_REF
        '
        Me.BENEF_REF.ColumnName = "BENEF_REF"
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
        'BENEF_AUTO
        '
        Me.BENEF_AUTO.ColumnName = "BENEF_AUTO"
        Me.BENEF_AUTO.DataType = GetType(Boolean)
        '
        'GridViewGroupe
        '
        Me.GridViewGroupe.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colBENEF_REPERE, Me.colBENEF_MONTANT, Me.colBENEF_LIBELLE, Me.colBENEF_REF, Me.colBENEF_PERIODICITE, Me.colBENEF_PREMIER_VIR, Me.colBENEF_NB_VIR, Me.colBENEF_FIN_VIR, Me.colBENEF_TOP_DATE, Me.colBENEF_AUTO})
        Me.GridViewGroupe.GridControl = Me.GridControlGroupe
        Me.GridViewGroupe.Name = "GridViewGroupe"
        Me.GridViewGroupe.OptionsBehavior.EditorShowMode = DevExpress.Utils.EditorShowMode.MouseUp
        Me.GridViewGroupe.OptionsView.ShowGroupPanel = False
        Me.GridViewGroupe.OptionsView.ShowIndicator = False
        '
        'colBENEF_REPERE
        '
        Me.colBENEF_REPERE.Caption = "Groupe"
        Me.colBENEF_REPERE.ColumnEdit = Me.RepositoryItemComboBoxRepere
        Me.colBENEF_REPERE.FieldName = "BENEF_REPERE"
        Me.colBENEF_REPERE.Name = "colBENEF_REPERE"
        Me.colBENEF_REPERE.OptionsColumn.AllowEdit = False
        Me.colBENEF_REPERE.OptionsColumn.AllowSize = False
        Me.colBENEF_REPERE.OptionsColumn.FixedWidth = True
        Me.colBENEF_REPERE.Visible = True
        Me.colBENEF_REPERE.VisibleIndex = 0
        '
        'RepositoryItemComboBoxRepere
        '
        Me.RepositoryItemComboBoxRepere.AutoHeight = False
        Me.RepositoryItemComboBoxRepere.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBoxRepere.Name = "RepositoryItemComboBoxRepere"
        '
        'colBENEF_MONTANT
        '
        Me.colBENEF_MONTANT.AppearanceCell.Options.UseTextOptions = True
        Me.colBENEF_MONTANT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colBENEF_MONTANT.AppearanceHeader.Options.UseTextOptions = True
        Me.colBENEF_MONTANT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colBENEF_MONTANT.Caption = "Montant (EUR)"
        Me.colBENEF_MONTANT.ColumnEdit = Me.RepositoryItemTextEditMontant
        Me.colBENEF_MONTANT.FieldName = "BENEF_MONTANT"
        Me.colBENEF_MONTANT.Name = "colBENEF_MONTANT"
        Me.colBENEF_MONTANT.OptionsColumn.AllowSize = False
        Me.colBENEF_MONTANT.OptionsColumn.FixedWidth = True
        Me.colBENEF_MONTANT.Visible = True
        Me.colBENEF_MONTANT.VisibleIndex = 1
        '
        'RepositoryItemTextEditMontant
        '
        Me.RepositoryItemTextEditMontant.AutoHeight = False
        Me.RepositoryItemTextEditMontant.Mask.EditMask = "#,###,###,##0.00"
        Me.RepositoryItemTextEditMontant.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.RepositoryItemTextEditMontant.Mask.UseMaskAsDisplayFormat = True
        Me.RepositoryItemTextEditMontant.Name = "RepositoryItemTextEditMontant"
        '
        'colBENEF_LIBELLE
        '
        Me.colBENEF_LIBELLE.Caption = "Libellé"
        Me.colBENEF_LIBELLE.ColumnEdit = Me.RepositoryItemTextEditCFONB31
        Me.colBENEF_LIBELLE.FieldName = "BENEF_LIBELLE"
        Me.colBENEF_LIBELLE.Name = "colBENEF_LIBELLE"
        Me.colBENEF_LIBELLE.OptionsColumn.AllowSize = False
        Me.colBENEF_LIBELLE.OptionsColumn.FixedWidth = True
        Me.colBENEF_LIBELLE.Visible = True
        Me.colBENEF_LIBELLE.VisibleIndex = 2
        '
        'RepositoryItemTextEditCFONB31
        '
        Me.RepositoryItemTextEditCFONB31.AutoHeight = False
        Me.RepositoryItemTextEditCFONB31.Mask.EditMask = "[\-0-9A-Z/.*() ]{0,31}"
        Me.RepositoryItemTextEditCFONB31.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.RepositoryItemTextEditCFONB31.Name = "RepositoryItemTextEditCFONB31"
        '
        'colBENEF_REF
        '
        Me.colBENEF_REF.Caption = "Référence"
        Me.colBENEF_REF.ColumnEdit = Me.RepositoryItemTextEditCFONB
        Me.colBENEF_REF.FieldName = "BENEF_REF"
        Me.colBENEF_REF.Name = "colBENEF_REF"
        Me.colBENEF_REF.OptionsColumn.AllowSize = False
        Me.colBENEF_REF.OptionsColumn.FixedWidth = True
        Me.colBENEF_REF.Visible = True
        Me.colBENEF_REF.VisibleIndex = 3
        '
        'RepositoryItemTextEditCFONB
        '
        Me.RepositoryItemTextEditCFONB.AutoHeight = False
        Me.RepositoryItemTextEditCFONB.Mask.EditMask = "[\-0-9A-Z/.*() ]{0,10}"
        Me.RepositoryItemTextEditCFONB.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.RepositoryItemTextEditCFONB.Name = "RepositoryItemTextEditCFONB"
        '
        'colBENEF_PERIODICITE
        '
        Me.colBENEF_PERIODICITE.Caption = "BENEF_PERIODICITE"
        Me.colBENEF_PERIODICITE.FieldName = "BENEF_PERIODICITE"
        Me.colBENEF_PERIODICITE.Name = "colBENEF_PERIODICITE"
        Me.colBENEF_PERIODICITE.OptionsColumn.AllowSize = False
        Me.colBENEF_PERIODICITE.OptionsColumn.FixedWidth = True
        '
        'colBENEF_PREMIER_VIR
        '
        Me.colBENEF_PREMIER_VIR.Caption = "BENEF_PREMIER_VIR"
        Me.colBENEF_PREMIER_VIR.FieldName = "BENEF_PREMIER_VIR"
        Me.colBENEF_PREMIER_VIR.Name = "colBENEF_PREMIER_VIR"
        Me.colBENEF_PREMIER_VIR.OptionsColumn.AllowSize = False
        Me.colBENEF_PREMIER_VIR.OptionsColumn.FixedWidth = True
        '
        'colBENEF_NB_VIR
        '
        Me.colBENEF_NB_VIR.Caption = "BENEF_NB_VIR"
        Me.colBENEF_NB_VIR.FieldName = "BENEF_NB_VIR"
        Me.colBENEF_NB_VIR.Name = "colBENEF_NB_VIR"
        Me.colBENEF_NB_VIR.OptionsColumn.AllowSize = False
        Me.colBENEF_NB_VIR.OptionsColumn.FixedWidth = True
        '
        'colBENEF_FIN_VIR
        '
        Me.colBENEF_FIN_VIR.Caption = "BENEF_FIN_VIR"
        Me.colBENEF_FIN_VIR.FieldName = "BENEF_FIN_VIR"
        Me.colBENEF_FIN_VIR.Name = "colBENEF_FIN_VIR"
        Me.colBENEF_FIN_VIR.OptionsColumn.AllowSize = False
        Me.colBENEF_FIN_VIR.OptionsColumn.FixedWidth = True
        '
        'colBENEF_TOP_DATE
        '
        Me.colBENEF_TOP_DATE.Caption = "BENEF_TOP_DATE"
        Me.colBENEF_TOP_DATE.FieldName = "BENEF_TOP_DATE"
        Me.colBENEF_TOP_DATE.Name = "colBENEF_TOP_DATE"
        Me.colBENEF_TOP_DATE.OptionsColumn.AllowSize = False
        Me.colBENEF_TOP_DATE.OptionsColumn.FixedWidth = True
        '
        'colBENEF_AUTO
        '
        Me.colBENEF_AUTO.Caption = "BENEF_AUTO"
        Me.colBENEF_AUTO.FieldName = "BENEF_AUTO"
        Me.colBENEF_AUTO.Name = "colBENEF_AUTO"
        Me.colBENEF_AUTO.OptionsColumn.AllowSize = False
        Me.colBENEF_AUTO.OptionsColumn.FixedWidth = True
        '
        'btnDissocier
        '
        Me.btnDissocier.CausesValidation = False
        Me.btnDissocier.Enabled = False
        Me.btnDissocier.Location = New System.Drawing.Point(448, 51)
        Me.btnDissocier.Name = "btnDissocier"
        Me.btnDissocier.Size = New System.Drawing.Size(75, 24)
        Me.btnDissocier.TabIndex = 999
        Me.btnDissocier.TabStop = False
        Me.btnDissocier.Text = "Dissocier"
        '
        'btnHistorique
        '
        Me.btnHistorique.Enabled = False
        Me.btnHistorique.Location = New System.Drawing.Point(147, 9)
        Me.btnHistorique.Name = "btnHistorique"
        Me.btnHistorique.Size = New System.Drawing.Size(59, 25)
        Me.btnHistorique.TabIndex = 1002
        Me.btnHistorique.Text = "Historique"
        '
        'FormBeneficiaire
        '
        Me.AllowDrop = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.CancelButton = Me.btnQuitter
        Me.ClientSize = New System.Drawing.Size(586, 476)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.gbxGroupes)
        Me.Controls.Add(Me.gbxCompte)
        Me.Controls.Add(Me.gbxBenef)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.HelpButton = True
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormBeneficiaire"
        Me.Padding = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Bénéficiaire"
        CType(Me.gbxBenef, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxBenef.ResumeLayout(False)
        Me.gbxBenef.PerformLayout()
        CType(Me.txtMail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboVilles, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRaisonSociale.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnumTelephone.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVille.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAdresse1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAdresse2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnumCodePostal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbosCodeBenef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbxCompte, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxCompte.ResumeLayout(False)
        Me.gbxCompte.PerformLayout()
        CType(Me.txtnumRib1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbosCompte, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnumRib2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRib3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnumRib4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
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
        CType(Me.RepositoryItemTextEditCFONB31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEditCFONB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
