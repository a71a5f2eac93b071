Partial Public Class FormBeneficiaireGroupe
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormBeneficiaireGroupe))
        Me.gbxBenef = New DevExpress.XtraEditors.PanelControl
        Me.PanelControlBeneficiaire1 = New DevExpress.XtraEditors.PanelControl
        Me.lblRaisonSociale = New DevExpress.XtraEditors.LabelControl
        Me.lblAdresse1 = New DevExpress.XtraEditors.LabelControl
        Me.lblAdresse2 = New DevExpress.XtraEditors.LabelControl
        Me.txtMail = New ControlUtil.TextboxAlphaNum
        Me.lblCodePostal = New DevExpress.XtraEditors.LabelControl
        Me.lblMail = New DevExpress.XtraEditors.LabelControl
        Me.txtnumCodePostal = New ControlUtil.TextboxNum
        Me.cboVilles = New ControlUtil.ComboAlphaNum
        Me.txtAdresse2 = New ControlUtil.TextboxAlphaNum
        Me.txtRaisonSociale = New ControlUtil.TextboxAlphaNum
        Me.txtAdresse1 = New ControlUtil.TextboxAlphaNum
        Me.txtnumTelephone = New ControlUtil.TextboxNum
        Me.txtVille = New ControlUtil.TextboxAlphaNum
        Me.lblTelephone = New DevExpress.XtraEditors.LabelControl
        Me.btnNouveauBenef = New DevExpress.XtraEditors.SimpleButton
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.lblCode = New DevExpress.XtraEditors.LabelControl
        Me.cbosCodeBenef = New ControlUtil.ComboAlphaNum
        Me.cbosCompte = New ControlUtil.ComboAlphaNum
        Me.lblRIB = New DevExpress.XtraEditors.LabelControl
        Me.txtnumRib4 = New ControlUtil.TextboxNum
        Me.txtnumRib2 = New ControlUtil.TextboxNum
        Me.txtnumRib1 = New ControlUtil.TextboxNum
        Me.txtRib3 = New ControlUtil.TextboxAlphaNum
        Me.lblCompte = New DevExpress.XtraEditors.LabelControl
        Me.btnEnregistrer = New DevExpress.XtraEditors.SimpleButton
        Me.btnQuitter = New DevExpress.XtraEditors.SimpleButton
        Me.gbxCompte = New DevExpress.XtraEditors.PanelControl
        Me.PanelControlBeneficiaire2 = New DevExpress.XtraEditors.PanelControl
        Me.btnNouveauCompte = New DevExpress.XtraEditors.SimpleButton
        Me.lbcCompte = New DevExpress.XtraEditors.LabelControl
        Me.BoutonTooltip1 = New ControlUtil.BoutonTooltip(Me.components)
        Me.pnlGroupe = New DevExpress.XtraEditors.PanelControl
        Me.pnlGridGroupe = New DevExpress.XtraEditors.PanelControl
        Me.GridControlGroupe = New DevExpress.XtraGrid.GridControl
        Me.DataSetGroupe = New System.Data.DataSet
        Me.DataTableGroupe = New System.Data.DataTable
        Me.BENEF_REPERE = New System.Data.DataColumn
        Me.BENEF_MONTANT = New System.Data.DataColumn
        Me.BENEF_LIBELLE = New System.Data.DataColumn
        Me.BENEF_REF = New System.Data.DataColumn
        Me.BENEF_PERIODICITE = New System.Data.DataColumn
        Me.BENEF_PREMIER_VIR = New System.Data.DataColumn
        Me.BENEF_NB_VIR = New System.Data.DataColumn
        Me.BENEF_FIN_VIR = New System.Data.DataColumn
        Me.BENEF_TOP_DATE = New System.Data.DataColumn
        Me.BENEF_AUTO = New System.Data.DataColumn
        Me.GridViewGroupe = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colBENEF_REPERE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colBENEF_MONTANT = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemTextEditMontant = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.colBENEF_LIBELLE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemTextEditCFONB31 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.colBENEF_REF = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemTextEditCFONB = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.colBENEF_PERIODICITE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colBENEF_PREMIER_VIR = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colBENEF_NB_VIR = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colBENEF_FIN_VIR = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colBENEF_TOP_DATE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colBENEF_AUTO = New DevExpress.XtraGrid.Columns.GridColumn
        Me.pnlAutresGroupes = New DevExpress.XtraEditors.PanelControl
        Me.GridControlAutreGroupe = New DevExpress.XtraGrid.GridControl
        Me.DataSetAutreGroupe = New System.Data.DataSet
        Me.DataTableAutreGroupe = New System.Data.DataTable
        Me.AutreBENEF_REPERE = New System.Data.DataColumn
        Me.AutreBENEF_MONTANT = New System.Data.DataColumn
        Me.AutreBENEF_AUTO = New System.Data.DataColumn
        Me.GridViewAutreGroupe = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colAutreBENEF_REPERE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colAutreBENEF_MONTANT = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colAutreBENEF_AUTO = New DevExpress.XtraGrid.Columns.GridColumn
        Me.lblAutresGroupes = New DevExpress.XtraEditors.LabelControl
        Me.btnMontrerDetail = New DevExpress.XtraEditors.SimpleButton
        Me.Panel1 = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.btnEnrEtNouveau = New DevExpress.XtraEditors.SimpleButton
        Me.btnFormulaire = New DevExpress.XtraEditors.SimpleButton
        CType(Me.gbxBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxBenef.SuspendLayout()
        CType(Me.PanelControlBeneficiaire1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControlBeneficiaire1.SuspendLayout()
        CType(Me.txtMail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnumCodePostal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboVilles, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAdresse2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRaisonSociale.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAdresse1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnumTelephone.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVille.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbosCodeBenef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbosCompte, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnumRib4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnumRib2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnumRib1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRib3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbxCompte, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxCompte.SuspendLayout()
        CType(Me.PanelControlBeneficiaire2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControlBeneficiaire2.SuspendLayout()
        CType(Me.pnlGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlGroupe.SuspendLayout()
        CType(Me.pnlGridGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlGridGroupe.SuspendLayout()
        CType(Me.GridControlGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSetGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTableGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEditMontant, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEditCFONB31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEditCFONB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlAutresGroupes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlAutresGroupes.SuspendLayout()
        CType(Me.GridControlAutreGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSetAutreGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTableAutreGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewAutreGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbxBenef
        '
        Me.gbxBenef.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.gbxBenef.Appearance.Options.UseBackColor = True
        Me.gbxBenef.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxBenef.Controls.Add(Me.PanelControlBeneficiaire1)
        Me.gbxBenef.Controls.Add(Me.btnNouveauBenef)
        Me.gbxBenef.Controls.Add(Me.LabelControl3)
        Me.gbxBenef.Controls.Add(Me.lblCode)
        Me.gbxBenef.Controls.Add(Me.cbosCodeBenef)
        Me.gbxBenef.Location = New System.Drawing.Point(19, 19)
        Me.gbxBenef.Name = "gbxBenef"
        Me.gbxBenef.Size = New System.Drawing.Size(529, 201)
        Me.gbxBenef.TabIndex = 0
        '
        'PanelControlBeneficiaire1
        '
        Me.PanelControlBeneficiaire1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelControlBeneficiaire1.Appearance.Options.UseBackColor = True
        Me.PanelControlBeneficiaire1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControlBeneficiaire1.Controls.Add(Me.lblRaisonSociale)
        Me.PanelControlBeneficiaire1.Controls.Add(Me.lblAdresse1)
        Me.PanelControlBeneficiaire1.Controls.Add(Me.lblAdresse2)
        Me.PanelControlBeneficiaire1.Controls.Add(Me.txtMail)
        Me.PanelControlBeneficiaire1.Controls.Add(Me.lblCodePostal)
        Me.PanelControlBeneficiaire1.Controls.Add(Me.lblMail)
        Me.PanelControlBeneficiaire1.Controls.Add(Me.txtnumCodePostal)
        Me.PanelControlBeneficiaire1.Controls.Add(Me.cboVilles)
        Me.PanelControlBeneficiaire1.Controls.Add(Me.txtAdresse2)
        Me.PanelControlBeneficiaire1.Controls.Add(Me.txtRaisonSociale)
        Me.PanelControlBeneficiaire1.Controls.Add(Me.txtAdresse1)
        Me.PanelControlBeneficiaire1.Controls.Add(Me.txtnumTelephone)
        Me.PanelControlBeneficiaire1.Controls.Add(Me.txtVille)
        Me.PanelControlBeneficiaire1.Controls.Add(Me.lblTelephone)
        Me.PanelControlBeneficiaire1.Location = New System.Drawing.Point(0, 52)
        Me.PanelControlBeneficiaire1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.PanelControlBeneficiaire1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControlBeneficiaire1.Name = "PanelControlBeneficiaire1"
        Me.PanelControlBeneficiaire1.Size = New System.Drawing.Size(529, 149)
        Me.PanelControlBeneficiaire1.TabIndex = 1003
        '
        'lblRaisonSociale
        '
        Me.lblRaisonSociale.Location = New System.Drawing.Point(0, 3)
        Me.lblRaisonSociale.Name = "lblRaisonSociale"
        Me.lblRaisonSociale.Size = New System.Drawing.Size(68, 13)
        Me.lblRaisonSociale.TabIndex = 999
        Me.lblRaisonSociale.Text = "Raison Sociale"
        '
        'lblAdresse1
        '
        Me.lblAdresse1.Location = New System.Drawing.Point(0, 29)
        Me.lblAdresse1.Name = "lblAdresse1"
        Me.lblAdresse1.Size = New System.Drawing.Size(39, 13)
        Me.lblAdresse1.TabIndex = 999
        Me.lblAdresse1.Text = "Adresse"
        '
        'lblAdresse2
        '
        Me.lblAdresse2.Location = New System.Drawing.Point(0, 54)
        Me.lblAdresse2.Name = "lblAdresse2"
        Me.lblAdresse2.Size = New System.Drawing.Size(59, 13)
        Me.lblAdresse2.TabIndex = 999
        Me.lblAdresse2.Text = "Complément"
        '
        'txtMail
        '
        Me.txtMail.AutoriserCaractEspace = True
        Me.txtMail.AutoriserCaractNonAlphaNum = False
        Me.txtMail.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtMail.AutoriserCaractSpeciaux = New String() {"a", "b", "c", "d", "e", "f", "g", "h", "i", "j", "k", "l", "m", "n", "o", "p", "q", "r", "s", "t", "u", "v", "w", "x", "y", "z", "-", "_", ".", "@"}
        Me.txtMail.CharacterCasing = "Normal"
        Me.txtMail.EditValue = ""
        Me.txtMail.Location = New System.Drawing.Point(94, 129)
        Me.txtMail.MaxLength = 255
        Me.txtMail.Name = "txtMail"
        Me.txtMail.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtMail.Properties.MaxLength = 255
        Me.txtMail.ReadOnlyTexte = False
        Me.txtMail.Size = New System.Drawing.Size(357, 20)
        Me.txtMail.TabIndex = 8
        Me.txtMail.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'lblCodePostal
        '
        Me.lblCodePostal.Location = New System.Drawing.Point(0, 80)
        Me.lblCodePostal.Name = "lblCodePostal"
        Me.lblCodePostal.Size = New System.Drawing.Size(38, 13)
        Me.lblCodePostal.TabIndex = 999
        Me.lblCodePostal.Text = "CP- Ville"
        '
        'lblMail
        '
        Me.lblMail.Location = New System.Drawing.Point(0, 132)
        Me.lblMail.Name = "lblMail"
        Me.lblMail.Size = New System.Drawing.Size(28, 13)
        Me.lblMail.TabIndex = 999
        Me.lblMail.Text = "E-mail"
        '
        'txtnumCodePostal
        '
        Me.txtnumCodePostal.AutoriserCaractEspace = False
        Me.txtnumCodePostal.AutoriserDecimales = False
        Me.txtnumCodePostal.CharacterCasing = "Upper"
        Me.txtnumCodePostal.EditValue = ""
        Me.txtnumCodePostal.Location = New System.Drawing.Point(94, 77)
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
        Me.txtnumCodePostal.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'cboVilles
        '
        Me.cboVilles.AutoriserCaractAlpha = True
        Me.cboVilles.AutoriserCaractEspace = True
        Me.cboVilles.AutoriserCaractNonAlphaNum = True
        Me.cboVilles.AutoriserCaractNonAlphaNumSEPA = False
        Me.cboVilles.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.cboVilles.CausesValidation = False
        Me.cboVilles.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cboVilles.DropDownWidth = 236
        Me.cboVilles.Items.AddRange(New Object() {"aaa", "bbb"})
        Me.cboVilles.Location = New System.Drawing.Point(142, 77)
        Me.cboVilles.MaxLength = 27
        Me.cboVilles.Name = "cboVilles"
        Me.cboVilles.Size = New System.Drawing.Size(309, 22)
        Me.cboVilles.StateCommon.ComboBox.Back.Color1 = System.Drawing.SystemColors.Window
        Me.cboVilles.TabIndex = 5
        Me.cboVilles.Visible = False
        '
        'txtAdresse2
        '
        Me.txtAdresse2.AutoriserCaractEspace = True
        Me.txtAdresse2.AutoriserCaractNonAlphaNum = True
        Me.txtAdresse2.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtAdresse2.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtAdresse2.CharacterCasing = "Upper"
        Me.txtAdresse2.EditValue = ""
        Me.txtAdresse2.Location = New System.Drawing.Point(94, 51)
        Me.txtAdresse2.MaxLength = 32
        Me.txtAdresse2.Name = "txtAdresse2"
        Me.txtAdresse2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtAdresse2.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAdresse2.Properties.MaxLength = 32
        Me.txtAdresse2.ReadOnlyTexte = False
        Me.txtAdresse2.Size = New System.Drawing.Size(357, 20)
        Me.txtAdresse2.TabIndex = 3
        Me.txtAdresse2.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'txtRaisonSociale
        '
        Me.txtRaisonSociale.AutoriserCaractEspace = True
        Me.txtRaisonSociale.AutoriserCaractNonAlphaNum = True
        Me.txtRaisonSociale.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtRaisonSociale.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtRaisonSociale.CharacterCasing = "Upper"
        Me.txtRaisonSociale.EditValue = ""
        Me.txtRaisonSociale.Location = New System.Drawing.Point(94, 0)
        Me.txtRaisonSociale.MaxLength = 24
        Me.txtRaisonSociale.Name = "txtRaisonSociale"
        Me.txtRaisonSociale.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtRaisonSociale.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtRaisonSociale.Properties.MaxLength = 24
        Me.txtRaisonSociale.ReadOnlyTexte = False
        Me.txtRaisonSociale.Size = New System.Drawing.Size(357, 20)
        Me.txtRaisonSociale.TabIndex = 1
        Me.txtRaisonSociale.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'txtAdresse1
        '
        Me.txtAdresse1.AutoriserCaractEspace = True
        Me.txtAdresse1.AutoriserCaractNonAlphaNum = True
        Me.txtAdresse1.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtAdresse1.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtAdresse1.CharacterCasing = "Upper"
        Me.txtAdresse1.EditValue = ""
        Me.txtAdresse1.Location = New System.Drawing.Point(94, 26)
        Me.txtAdresse1.MaxLength = 32
        Me.txtAdresse1.Name = "txtAdresse1"
        Me.txtAdresse1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtAdresse1.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAdresse1.Properties.MaxLength = 32
        Me.txtAdresse1.ReadOnlyTexte = False
        Me.txtAdresse1.Size = New System.Drawing.Size(357, 20)
        Me.txtAdresse1.TabIndex = 2
        Me.txtAdresse1.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'txtnumTelephone
        '
        Me.txtnumTelephone.AutoriserCaractEspace = False
        Me.txtnumTelephone.AutoriserDecimales = False
        Me.txtnumTelephone.CharacterCasing = "Upper"
        Me.txtnumTelephone.EditValue = ""
        Me.txtnumTelephone.Location = New System.Drawing.Point(94, 103)
        Me.txtnumTelephone.LongPartieEntiere = 0
        Me.txtnumTelephone.MaxLength = 20
        Me.txtnumTelephone.Name = "txtnumTelephone"
        Me.txtnumTelephone.NbDecimales = 0
        Me.txtnumTelephone.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtnumTelephone.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtnumTelephone.Properties.MaxLength = 20
        Me.txtnumTelephone.ReadOnlyTexte = False
        Me.txtnumTelephone.Size = New System.Drawing.Size(357, 20)
        Me.txtnumTelephone.TabIndex = 7
        Me.txtnumTelephone.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'txtVille
        '
        Me.txtVille.AutoriserCaractEspace = True
        Me.txtVille.AutoriserCaractNonAlphaNum = True
        Me.txtVille.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtVille.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtVille.CharacterCasing = "Upper"
        Me.txtVille.EditValue = ""
        Me.txtVille.Location = New System.Drawing.Point(142, 77)
        Me.txtVille.MaxLength = 27
        Me.txtVille.Name = "txtVille"
        Me.txtVille.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtVille.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtVille.Properties.MaxLength = 27
        Me.txtVille.ReadOnlyTexte = False
        Me.txtVille.Size = New System.Drawing.Size(309, 20)
        Me.txtVille.TabIndex = 6
        Me.txtVille.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        '
        'lblTelephone
        '
        Me.lblTelephone.Location = New System.Drawing.Point(0, 106)
        Me.lblTelephone.Name = "lblTelephone"
        Me.lblTelephone.Size = New System.Drawing.Size(50, 13)
        Me.lblTelephone.TabIndex = 999
        Me.lblTelephone.Text = "Téléphone"
        '
        'btnNouveauBenef
        '
        Me.btnNouveauBenef.CausesValidation = False
        Me.btnNouveauBenef.Location = New System.Drawing.Point(454, 23)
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
        Me.LabelControl3.Size = New System.Drawing.Size(529, 21)
        Me.LabelControl3.TabIndex = 999
        Me.LabelControl3.Text = "Beneficiaire"
        '
        'lblCode
        '
        Me.lblCode.Location = New System.Drawing.Point(0, 29)
        Me.lblCode.Name = "lblCode"
        Me.lblCode.Size = New System.Drawing.Size(25, 13)
        Me.lblCode.TabIndex = 999
        Me.lblCode.Text = "Code"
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
        Me.cbosCodeBenef.DropDownWidth = 284
        Me.cbosCodeBenef.Items.AddRange(New Object() {"aaa", "bbb"})
        Me.cbosCodeBenef.Location = New System.Drawing.Point(94, 26)
        Me.cbosCodeBenef.MaxLength = 20
        Me.cbosCodeBenef.Name = "cbosCodeBenef"
        Me.cbosCodeBenef.Size = New System.Drawing.Size(357, 22)
        Me.cbosCodeBenef.StateCommon.ComboBox.Back.Color1 = System.Drawing.SystemColors.Window
        Me.cbosCodeBenef.TabIndex = 0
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
        Me.cbosCompte.Location = New System.Drawing.Point(94, 23)
        Me.cbosCompte.MaxDropDownItems = 6
        Me.cbosCompte.MaxLength = 24
        Me.cbosCompte.Name = "cbosCompte"
        Me.cbosCompte.Size = New System.Drawing.Size(357, 22)
        Me.cbosCompte.TabIndex = 0
        '
        'lblRIB
        '
        Me.lblRIB.Location = New System.Drawing.Point(0, 3)
        Me.lblRIB.Name = "lblRIB"
        Me.lblRIB.Size = New System.Drawing.Size(26, 13)
        Me.lblRIB.TabIndex = 999
        Me.lblRIB.Text = "RIB *"
        '
        'txtnumRib4
        '
        Me.txtnumRib4.AutoriserCaractEspace = False
        Me.txtnumRib4.AutoriserDecimales = False
        Me.txtnumRib4.CharacterCasing = "Upper"
        Me.txtnumRib4.EditValue = ""
        Me.txtnumRib4.Location = New System.Drawing.Point(392, 0)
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
        Me.txtnumRib4.Size = New System.Drawing.Size(58, 20)
        Me.txtnumRib4.TabIndex = 4
        Me.txtnumRib4.TextAlign = "Center"
        '
        'txtnumRib2
        '
        Me.txtnumRib2.AutoriserCaractEspace = False
        Me.txtnumRib2.AutoriserDecimales = False
        Me.txtnumRib2.CharacterCasing = "Upper"
        Me.txtnumRib2.EditValue = ""
        Me.txtnumRib2.Location = New System.Drawing.Point(142, 0)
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
        'txtnumRib1
        '
        Me.txtnumRib1.AutoriserCaractEspace = False
        Me.txtnumRib1.AutoriserDecimales = False
        Me.txtnumRib1.CharacterCasing = "Upper"
        Me.txtnumRib1.EditValue = ""
        Me.txtnumRib1.Location = New System.Drawing.Point(94, 0)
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
        'txtRib3
        '
        Me.txtRib3.AutoriserCaractEspace = False
        Me.txtRib3.AutoriserCaractNonAlphaNum = False
        Me.txtRib3.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtRib3.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtRib3.CharacterCasing = "Upper"
        Me.txtRib3.EditValue = ""
        Me.txtRib3.Location = New System.Drawing.Point(190, 0)
        Me.txtRib3.MaxLength = 11
        Me.txtRib3.Name = "txtRib3"
        Me.txtRib3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtRib3.Properties.Appearance.Options.UseTextOptions = True
        Me.txtRib3.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtRib3.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtRib3.Properties.MaxLength = 11
        Me.txtRib3.ReadOnlyTexte = False
        Me.txtRib3.Size = New System.Drawing.Size(202, 20)
        Me.txtRib3.TabIndex = 3
        Me.txtRib3.TextAlign = "Center"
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
        Me.btnEnregistrer.Location = New System.Drawing.Point(385, 6)
        Me.btnEnregistrer.Name = "btnEnregistrer"
        Me.btnEnregistrer.Size = New System.Drawing.Size(80, 25)
        Me.btnEnregistrer.TabIndex = 2
        Me.btnEnregistrer.Text = "Enregistrer"
        '
        'btnQuitter
        '
        Me.btnQuitter.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnQuitter.Location = New System.Drawing.Point(471, 6)
        Me.btnQuitter.Name = "btnQuitter"
        Me.btnQuitter.Size = New System.Drawing.Size(72, 25)
        Me.btnQuitter.TabIndex = 3
        Me.btnQuitter.Text = "Quitter"
        '
        'gbxCompte
        '
        Me.gbxCompte.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.gbxCompte.Appearance.Options.UseBackColor = True
        Me.gbxCompte.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxCompte.Controls.Add(Me.PanelControlBeneficiaire2)
        Me.gbxCompte.Controls.Add(Me.btnNouveauCompte)
        Me.gbxCompte.Controls.Add(Me.lbcCompte)
        Me.gbxCompte.Controls.Add(Me.BoutonTooltip1)
        Me.gbxCompte.Controls.Add(Me.pnlGroupe)
        Me.gbxCompte.Controls.Add(Me.pnlAutresGroupes)
        Me.gbxCompte.Controls.Add(Me.lblCompte)
        Me.gbxCompte.Controls.Add(Me.cbosCompte)
        Me.gbxCompte.Controls.Add(Me.lblAutresGroupes)
        Me.gbxCompte.Controls.Add(Me.btnMontrerDetail)
        Me.gbxCompte.Location = New System.Drawing.Point(19, 234)
        Me.gbxCompte.Name = "gbxCompte"
        Me.gbxCompte.Size = New System.Drawing.Size(529, 243)
        Me.gbxCompte.TabIndex = 1
        '
        'PanelControlBeneficiaire2
        '
        Me.PanelControlBeneficiaire2.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelControlBeneficiaire2.Appearance.Options.UseBackColor = True
        Me.PanelControlBeneficiaire2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControlBeneficiaire2.Controls.Add(Me.lblRIB)
        Me.PanelControlBeneficiaire2.Controls.Add(Me.txtnumRib4)
        Me.PanelControlBeneficiaire2.Controls.Add(Me.txtRib3)
        Me.PanelControlBeneficiaire2.Controls.Add(Me.txtnumRib2)
        Me.PanelControlBeneficiaire2.Controls.Add(Me.txtnumRib1)
        Me.PanelControlBeneficiaire2.Location = New System.Drawing.Point(0, 49)
        Me.PanelControlBeneficiaire2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.PanelControlBeneficiaire2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControlBeneficiaire2.Name = "PanelControlBeneficiaire2"
        Me.PanelControlBeneficiaire2.Size = New System.Drawing.Size(529, 20)
        Me.PanelControlBeneficiaire2.TabIndex = 1
        '
        'btnNouveauCompte
        '
        Me.btnNouveauCompte.CausesValidation = False
        Me.btnNouveauCompte.Location = New System.Drawing.Point(454, 20)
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
        Me.lbcCompte.Size = New System.Drawing.Size(529, 21)
        Me.lbcCompte.TabIndex = 999
        Me.lbcCompte.Text = "Comptes bancaires associés"
        '
        'BoutonTooltip1
        '
        Me.BoutonTooltip1.ControlSuivant = Me.txtnumRib1
        Me.BoutonTooltip1.Image = CType(resources.GetObject("BoutonTooltip1.Image"), System.Drawing.Image)
        Me.BoutonTooltip1.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BoutonTooltip1.Location = New System.Drawing.Point(73, 22)
        Me.BoutonTooltip1.Name = "BoutonTooltip1"
        Me.BoutonTooltip1.Size = New System.Drawing.Size(20, 22)
        Me.BoutonTooltip1.TabIndex = 999
        Me.BoutonTooltip1.TabStop = False
        Me.BoutonTooltip1.Texte = "RIB"
        Me.BoutonTooltip1.ToolTip = "Saisissez le RIB, le libellé de la domiciliation apparaîtra" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "automatiquement si celui-ci n'e" & _
            "st pas déjà renseigné."
        '
        'pnlGroupe
        '
        Me.pnlGroupe.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlGroupe.Controls.Add(Me.pnlGridGroupe)
        Me.pnlGroupe.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlGroupe.Location = New System.Drawing.Point(0, 196)
        Me.pnlGroupe.Name = "pnlGroupe"
        Me.pnlGroupe.Size = New System.Drawing.Size(529, 47)
        Me.pnlGroupe.TabIndex = 6
        '
        'pnlGridGroupe
        '
        Me.pnlGridGroupe.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pnlGridGroupe.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(193, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.pnlGridGroupe.Appearance.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.pnlGridGroupe.Appearance.Options.UseBorderColor = True
        Me.pnlGridGroupe.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.pnlGridGroupe.Controls.Add(Me.GridControlGroupe)
        Me.pnlGridGroupe.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlGridGroupe.Location = New System.Drawing.Point(0, 0)
        Me.pnlGridGroupe.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.pnlGridGroupe.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlGridGroupe.Name = "pnlGridGroupe"
        Me.pnlGridGroupe.Size = New System.Drawing.Size(529, 47)
        Me.pnlGridGroupe.TabIndex = 999
        '
        'GridControlGroupe
        '
        Me.GridControlGroupe.DataMember = "DataTableGroupe"
        Me.GridControlGroupe.DataSource = Me.DataSetGroupe
        Me.GridControlGroupe.Location = New System.Drawing.Point(0, 0)
        Me.GridControlGroupe.MainView = Me.GridViewGroupe
        Me.GridControlGroupe.Name = "GridControlGroupe"
        Me.GridControlGroupe.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEditCFONB, Me.RepositoryItemTextEditMontant, Me.RepositoryItemTextEditCFONB31})
        Me.GridControlGroupe.Size = New System.Drawing.Size(529, 47)
        Me.GridControlGroupe.TabIndex = 999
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
        Me.BENEF_MONTANT.DataType = GetType(Double)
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
        Me.colBENEF_REPERE.FieldName = "BENEF_REPERE"
        Me.colBENEF_REPERE.MinWidth = 130
        Me.colBENEF_REPERE.Name = "colBENEF_REPERE"
        Me.colBENEF_REPERE.OptionsColumn.AllowEdit = False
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
        Me.colBENEF_MONTANT.Caption = "Montant (EUR)"
        Me.colBENEF_MONTANT.ColumnEdit = Me.RepositoryItemTextEditMontant
        Me.colBENEF_MONTANT.FieldName = "BENEF_MONTANT"
        Me.colBENEF_MONTANT.MinWidth = 110
        Me.colBENEF_MONTANT.Name = "colBENEF_MONTANT"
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
        'colBENEF_LIBELLE
        '
        Me.colBENEF_LIBELLE.Caption = "Libellé"
        Me.colBENEF_LIBELLE.ColumnEdit = Me.RepositoryItemTextEditCFONB31
        Me.colBENEF_LIBELLE.FieldName = "BENEF_LIBELLE"
        Me.colBENEF_LIBELLE.MinWidth = 110
        Me.colBENEF_LIBELLE.Name = "colBENEF_LIBELLE"
        Me.colBENEF_LIBELLE.Visible = True
        Me.colBENEF_LIBELLE.VisibleIndex = 2
        Me.colBENEF_LIBELLE.Width = 110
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
        Me.colBENEF_REF.MinWidth = 110
        Me.colBENEF_REF.Name = "colBENEF_REF"
        Me.colBENEF_REF.Visible = True
        Me.colBENEF_REF.VisibleIndex = 3
        Me.colBENEF_REF.Width = 155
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
        Me.colBENEF_PERIODICITE.FieldName = "BENEF_PERIODICITE"
        Me.colBENEF_PERIODICITE.Name = "colBENEF_PERIODICITE"
        '
        'colBENEF_PREMIER_VIR
        '
        Me.colBENEF_PREMIER_VIR.FieldName = "BENEF_PREMIER_VIR"
        Me.colBENEF_PREMIER_VIR.Name = "colBENEF_PREMIER_VIR"
        '
        'colBENEF_NB_VIR
        '
        Me.colBENEF_NB_VIR.FieldName = "BENEF_NB_VIR"
        Me.colBENEF_NB_VIR.Name = "colBENEF_NB_VIR"
        '
        'colBENEF_FIN_VIR
        '
        Me.colBENEF_FIN_VIR.FieldName = "BENEF_FIN_VIR"
        Me.colBENEF_FIN_VIR.Name = "colBENEF_FIN_VIR"
        '
        'colBENEF_TOP_DATE
        '
        Me.colBENEF_TOP_DATE.FieldName = "BENEF_TOP_DATE"
        Me.colBENEF_TOP_DATE.Name = "colBENEF_TOP_DATE"
        '
        'colBENEF_AUTO
        '
        Me.colBENEF_AUTO.FieldName = "BENEF_AUTO"
        Me.colBENEF_AUTO.Name = "colBENEF_AUTO"
        '
        'pnlAutresGroupes
        '
        Me.pnlAutresGroupes.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pnlAutresGroupes.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(193, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.pnlAutresGroupes.Appearance.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.pnlAutresGroupes.Appearance.Options.UseBorderColor = True
        Me.pnlAutresGroupes.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.pnlAutresGroupes.Controls.Add(Me.GridControlAutreGroupe)
        Me.pnlAutresGroupes.Location = New System.Drawing.Point(0, 116)
        Me.pnlAutresGroupes.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.pnlAutresGroupes.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlAutresGroupes.Name = "pnlAutresGroupes"
        Me.pnlAutresGroupes.Size = New System.Drawing.Size(251, 67)
        Me.pnlAutresGroupes.TabIndex = 5
        '
        'GridControlAutreGroupe
        '
        Me.GridControlAutreGroupe.DataMember = "DataTableAutreGroupe"
        Me.GridControlAutreGroupe.DataSource = Me.DataSetAutreGroupe
        Me.GridControlAutreGroupe.Location = New System.Drawing.Point(0, 0)
        Me.GridControlAutreGroupe.MainView = Me.GridViewAutreGroupe
        Me.GridControlAutreGroupe.Name = "GridControlAutreGroupe"
        Me.GridControlAutreGroupe.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEditMontant})
        Me.GridControlAutreGroupe.Size = New System.Drawing.Size(251, 67)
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
        Me.DataTableAutreGroupe.Columns.AddRange(New System.Data.DataColumn() {Me.AutreBENEF_REPERE, Me.AutreBENEF_MONTANT, Me.AutreBENEF_AUTO})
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
        Me.GridViewAutreGroupe.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colAutreBENEF_REPERE, Me.colAutreBENEF_MONTANT, Me.colAutreBENEF_AUTO})
        Me.GridViewAutreGroupe.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
        Me.GridViewAutreGroupe.GridControl = Me.GridControlAutreGroupe
        Me.GridViewAutreGroupe.Name = "GridViewAutreGroupe"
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
        Me.colAutreBENEF_REPERE.OptionsColumn.AllowEdit = False
        Me.colAutreBENEF_REPERE.OptionsColumn.AllowSize = False
        Me.colAutreBENEF_REPERE.OptionsColumn.FixedWidth = True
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
        Me.colAutreBENEF_MONTANT.MinWidth = 110
        Me.colAutreBENEF_MONTANT.Name = "colAutreBENEF_MONTANT"
        Me.colAutreBENEF_MONTANT.OptionsColumn.AllowEdit = False
        Me.colAutreBENEF_MONTANT.OptionsColumn.AllowSize = False
        Me.colAutreBENEF_MONTANT.OptionsColumn.FixedWidth = True
        Me.colAutreBENEF_MONTANT.Visible = True
        Me.colAutreBENEF_MONTANT.VisibleIndex = 1
        '
        'colAutreBENEF_AUTO
        '
        Me.colAutreBENEF_AUTO.FieldName = "AutreBENEF_AUTO"
        Me.colAutreBENEF_AUTO.Name = "colAutreBENEF_AUTO"
        Me.colAutreBENEF_AUTO.OptionsColumn.AllowEdit = False
        Me.colAutreBENEF_AUTO.OptionsColumn.AllowSize = False
        Me.colAutreBENEF_AUTO.OptionsColumn.FixedWidth = True
        '
        'lblAutresGroupes
        '
        Me.lblAutresGroupes.Location = New System.Drawing.Point(0, 93)
        Me.lblAutresGroupes.Name = "lblAutresGroupes"
        Me.lblAutresGroupes.Size = New System.Drawing.Size(177, 13)
        Me.lblAutresGroupes.TabIndex = 999
        Me.lblAutresGroupes.Text = "Autres groupes associés au compte :"
        '
        'btnMontrerDetail
        '
        Me.btnMontrerDetail.CausesValidation = False
        Me.btnMontrerDetail.Location = New System.Drawing.Point(183, 85)
        Me.btnMontrerDetail.Name = "btnMontrerDetail"
        Me.btnMontrerDetail.Size = New System.Drawing.Size(68, 25)
        Me.btnMontrerDetail.TabIndex = 999
        Me.btnMontrerDetail.TabStop = False
        Me.btnMontrerDetail.Text = "Afficher"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel1.Controls.Add(Me.LabelControl4)
        Me.Panel1.Controls.Add(Me.btnEnrEtNouveau)
        Me.Panel1.Controls.Add(Me.btnEnregistrer)
        Me.Panel1.Controls.Add(Me.btnQuitter)
        Me.Panel1.Controls.Add(Me.btnFormulaire)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(4, 485)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(562, 40)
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
        Me.LabelControl4.Size = New System.Drawing.Size(562, 3)
        Me.LabelControl4.TabIndex = 999
        '
        'btnEnrEtNouveau
        '
        Me.btnEnrEtNouveau.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnEnrEtNouveau.Location = New System.Drawing.Point(243, 6)
        Me.btnEnrEtNouveau.Name = "btnEnrEtNouveau"
        Me.btnEnrEtNouveau.Size = New System.Drawing.Size(136, 25)
        Me.btnEnrEtNouveau.TabIndex = 1
        Me.btnEnrEtNouveau.Text = "Enregistrer et Nouveau"
        '
        'btnFormulaire
        '
        Me.btnFormulaire.CausesValidation = False
        Me.btnFormulaire.Location = New System.Drawing.Point(123, 6)
        Me.btnFormulaire.Name = "btnFormulaire"
        Me.btnFormulaire.Size = New System.Drawing.Size(75, 25)
        Me.btnFormulaire.TabIndex = 0
        Me.btnFormulaire.Text = "Formulaire"
        Me.btnFormulaire.Visible = False
        '
        'FormBeneficiaireGroupe
        '
        Me.AllowDrop = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.CancelButton = Me.btnQuitter
        Me.ClientSize = New System.Drawing.Size(570, 525)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.gbxCompte)
        Me.Controls.Add(Me.gbxBenef)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.HelpButton = True
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormBeneficiaireGroupe"
        Me.Padding = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Beneficiaire"
        CType(Me.gbxBenef, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxBenef.ResumeLayout(False)
        Me.gbxBenef.PerformLayout()
        CType(Me.PanelControlBeneficiaire1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControlBeneficiaire1.ResumeLayout(False)
        Me.PanelControlBeneficiaire1.PerformLayout()
        CType(Me.txtMail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnumCodePostal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboVilles, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAdresse2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRaisonSociale.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAdresse1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnumTelephone.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVille.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbosCodeBenef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbosCompte, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnumRib4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnumRib2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnumRib1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRib3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbxCompte, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxCompte.ResumeLayout(False)
        Me.gbxCompte.PerformLayout()
        CType(Me.PanelControlBeneficiaire2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControlBeneficiaire2.ResumeLayout(False)
        Me.PanelControlBeneficiaire2.PerformLayout()
        CType(Me.pnlGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlGroupe.ResumeLayout(False)
        CType(Me.pnlGridGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlGridGroupe.ResumeLayout(False)
        CType(Me.GridControlGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSetGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEditMontant, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEditCFONB31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEditCFONB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlAutresGroupes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlAutresGroupes.ResumeLayout(False)
        CType(Me.GridControlAutreGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSetAutreGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableAutreGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewAutreGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
