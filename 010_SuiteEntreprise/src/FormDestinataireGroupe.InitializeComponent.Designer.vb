Partial Class FormDestinataireGroupe
    Inherits DevExpress.XtraEditors.XtraForm

    'REMARQUE : le code suivant est requis par le Concepteur Windows Form
    'Il peut être modifié à l'aide du Concepteur Windows Form.  
    'Ne le modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormDestinataireGroupe))
        Me.gbxDest = New DevExpress.XtraEditors.PanelControl
        Me.PanelControlBeneficiaire1 = New DevExpress.XtraEditors.PanelControl
        Me.lblRaisonSociale = New DevExpress.XtraEditors.LabelControl
        Me.lblAdresse1 = New DevExpress.XtraEditors.LabelControl
        Me.txtMail = New ControlUtil.TextboxAlphaNum
        Me.lblAdresse2 = New DevExpress.XtraEditors.LabelControl
        Me.lblMail = New DevExpress.XtraEditors.LabelControl
        Me.lblCodePostal = New DevExpress.XtraEditors.LabelControl
        Me.cboVilles = New ControlUtil.ComboAlphaNum
        Me.txtnumCodePostal = New ControlUtil.TextboxNum
        Me.txtAdresse2 = New ControlUtil.TextboxAlphaNum
        Me.txtRaisonSociale = New ControlUtil.TextboxAlphaNum
        Me.txtAdresse1 = New ControlUtil.TextboxAlphaNum
        Me.txtnumTelephone = New ControlUtil.TextboxNum
        Me.txtVille = New ControlUtil.TextboxAlphaNum
        Me.lblTelephone = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.btnNouveauDest = New DevExpress.XtraEditors.SimpleButton
        Me.lblCode = New DevExpress.XtraEditors.LabelControl
        Me.cbosCodeDest = New ControlUtil.ComboAlphaNum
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
        Me.lbcCompte = New DevExpress.XtraEditors.LabelControl
        Me.pnlGroupe = New DevExpress.XtraEditors.PanelControl
        Me.pnlGridGroupe = New DevExpress.XtraEditors.PanelControl
        Me.GridControlGroupe = New DevExpress.XtraGrid.GridControl
        Me.DataSetGroupe = New System.Data.DataSet
        Me.DataTableGroupe = New System.Data.DataTable
        Me.DEST_REPERE = New System.Data.DataColumn
        Me.DEST_MONTANT = New System.Data.DataColumn
        Me.DEST_LIBELLE = New System.Data.DataColumn
        Me.DEST_REF = New System.Data.DataColumn
        Me.DEST_PERIODICITE = New System.Data.DataColumn
        Me.DEST_PREMIER_AVP = New System.Data.DataColumn
        Me.DEST_NB_AVP = New System.Data.DataColumn
        Me.DEST_FIN_AVP = New System.Data.DataColumn
        Me.DEST_TOP_DATE = New System.Data.DataColumn
        Me.DEST_AUTO = New System.Data.DataColumn
        Me.GridViewGroupe = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colDEST_REPERE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemTextEditLibelle = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.colDEST_MONTANT = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemTextEditMontant = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.colDEST_LIBELLE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colDEST_REF = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colDEST_PERIODICITE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colDEST_PREMIER_AVP = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colDEST_NB_AVP = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colDEST_FIN_AVP = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colDEST_TOP_DATE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colDEST_AUTO = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemCheckEditAuto = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
        Me.RepositoryItemTextEditReference = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.gbxCaracteristiques = New DevExpress.XtraEditors.GroupControl
        Me.pnlCaracteristiques = New DevExpress.XtraEditors.PanelControl
        Me.lblDatePremierPrel = New DevExpress.XtraEditors.LabelControl
        Me.dtpPremierPrel = New ControlUtil.DateEditSuite
        Me.txtDernierPrel = New DevExpress.XtraEditors.TextEdit
        Me.Label9 = New DevExpress.XtraEditors.LabelControl
        Me.Label2 = New DevExpress.XtraEditors.LabelControl
        Me.txtnumPeriodicite = New ControlUtil.TextboxNum
        Me.btnEcheancier = New DevExpress.XtraEditors.SimpleButton
        Me.lblDernierPrel = New DevExpress.XtraEditors.LabelControl
        Me.gbxDuree = New DevExpress.XtraEditors.GroupControl
        Me.pnlCaracteristiques2 = New DevExpress.XtraEditors.PanelControl
        Me.txtnumNbPrel = New ControlUtil.TextboxNum
        Me.radDureePrelPermanents = New DevExpress.XtraEditors.CheckEdit
        Me.dtpDernierPrel = New ControlUtil.DateEditSuite
        Me.radDureeNbTotalPrel = New DevExpress.XtraEditors.CheckEdit
        Me.txtCache = New ControlUtil.TextboxNum
        Me.radDureeDernierPrel = New DevExpress.XtraEditors.CheckEdit
        Me.pnlAutresGroupes = New DevExpress.XtraEditors.PanelControl
        Me.GridControlAutreGroupe = New DevExpress.XtraGrid.GridControl
        Me.DataSetAutreGroupe = New System.Data.DataSet
        Me.DataTableAutreGroupe = New System.Data.DataTable
        Me.AutreDEST_REPERE = New System.Data.DataColumn
        Me.AutreDEST_MONTANT = New System.Data.DataColumn
        Me.AutreDEST_LIBELLE = New System.Data.DataColumn
        Me.AutreDEST_REF = New System.Data.DataColumn
        Me.AutreDEST_PERIODICITE = New System.Data.DataColumn
        Me.AutreDEST_PREMIER_AVP = New System.Data.DataColumn
        Me.AutreDEST_NB_AVP = New System.Data.DataColumn
        Me.AutreDEST_FIN_AVP = New System.Data.DataColumn
        Me.AutreDEST_TOP_DATE = New System.Data.DataColumn
        Me.AutreDEST_AUTO = New System.Data.DataColumn
        Me.GridViewAutreGroupe = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colAutreDEST_REPERE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colAutreDEST_MONTANT = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colAutreDEST_LIBELLE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colAutreDEST_REF = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colAutreDEST_PERIODICITE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colAutreDEST_PREMIER_AVP = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colAutreDEST_NB_AVP = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colAutreDEST_FIN_AVP = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colAutreDEST_TOP_DATE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colAutreDEST_AUTO = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemCheckEditAutreAuto = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
        Me.btnNouveauCompte = New DevExpress.XtraEditors.SimpleButton
        Me.lblAutresGroupes = New DevExpress.XtraEditors.LabelControl
        Me.btnMontrerDetail = New DevExpress.XtraEditors.SimpleButton
        Me.BoutonTooltip1 = New ControlUtil.BoutonTooltip(Me.components)
        Me.Panel1 = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.btnEnrEtNouveau = New DevExpress.XtraEditors.SimpleButton
        Me.btnFormulaire = New DevExpress.XtraEditors.SimpleButton
        Me.PanelSeparDestCompte = New DevExpress.XtraEditors.PanelControl
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.XtraScrollableControl1 = New DevExpress.XtraEditors.XtraScrollableControl
        CType(Me.gbxDest, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxDest.SuspendLayout()
        CType(Me.PanelControlBeneficiaire1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControlBeneficiaire1.SuspendLayout()
        CType(Me.txtMail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboVilles, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnumCodePostal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAdresse2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRaisonSociale.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAdresse1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnumTelephone.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVille.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbosCodeDest, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.RepositoryItemTextEditLibelle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEditMontant, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEditAuto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEditReference, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbxCaracteristiques, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxCaracteristiques.SuspendLayout()
        CType(Me.pnlCaracteristiques, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlCaracteristiques.SuspendLayout()
        CType(Me.dtpPremierPrel.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpPremierPrel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDernierPrel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnumPeriodicite.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbxDuree, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxDuree.SuspendLayout()
        CType(Me.pnlCaracteristiques2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlCaracteristiques2.SuspendLayout()
        CType(Me.txtnumNbPrel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radDureePrelPermanents.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDernierPrel.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtpDernierPrel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radDureeNbTotalPrel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCache.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radDureeDernierPrel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlAutresGroupes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlAutresGroupes.SuspendLayout()
        CType(Me.GridControlAutreGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSetAutreGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTableAutreGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewAutreGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEditAutreAuto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.PanelSeparDestCompte, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        Me.XtraScrollableControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbxDest
        '
        Me.gbxDest.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.gbxDest.Appearance.Options.UseBackColor = True
        Me.gbxDest.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxDest.Controls.Add(Me.PanelControlBeneficiaire1)
        Me.gbxDest.Controls.Add(Me.LabelControl1)
        Me.gbxDest.Controls.Add(Me.btnNouveauDest)
        Me.gbxDest.Controls.Add(Me.lblCode)
        Me.gbxDest.Controls.Add(Me.cbosCodeDest)
        Me.gbxDest.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbxDest.Location = New System.Drawing.Point(0, 0)
        Me.gbxDest.Name = "gbxDest"
        Me.gbxDest.Size = New System.Drawing.Size(538, 205)
        Me.gbxDest.TabIndex = 0
        '
        'PanelControlBeneficiaire1
        '
        Me.PanelControlBeneficiaire1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelControlBeneficiaire1.Appearance.Options.UseBackColor = True
        Me.PanelControlBeneficiaire1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControlBeneficiaire1.Controls.Add(Me.lblRaisonSociale)
        Me.PanelControlBeneficiaire1.Controls.Add(Me.lblAdresse1)
        Me.PanelControlBeneficiaire1.Controls.Add(Me.txtMail)
        Me.PanelControlBeneficiaire1.Controls.Add(Me.lblAdresse2)
        Me.PanelControlBeneficiaire1.Controls.Add(Me.lblMail)
        Me.PanelControlBeneficiaire1.Controls.Add(Me.lblCodePostal)
        Me.PanelControlBeneficiaire1.Controls.Add(Me.cboVilles)
        Me.PanelControlBeneficiaire1.Controls.Add(Me.txtnumCodePostal)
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
        Me.PanelControlBeneficiaire1.Size = New System.Drawing.Size(538, 150)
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
        'txtMail
        '
        Me.txtMail.AutoriserCaractEspace = True
        Me.txtMail.AutoriserCaractNonAlphaNum = False
        Me.txtMail.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtMail.AutoriserCaractSpeciaux = New String() {"a", "b", "c", "d", "e", "f", "g", "h", "i", "j", "k", "l", "m", "n", "o", "p", "q", "r", "s", "t", "u", "v", "w", "x", "y", "z", "-", "_", ".", "@"}
        Me.txtMail.CharacterCasing = "Normal"
        Me.txtMail.EditValue = ""
        Me.txtMail.Location = New System.Drawing.Point(99, 130)
        Me.txtMail.MaxLength = 255
        Me.txtMail.Name = "txtMail"
        Me.txtMail.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtMail.Properties.MaxLength = 255
        Me.txtMail.ReadOnlyTexte = False
        Me.txtMail.Size = New System.Drawing.Size(358, 20)
        Me.txtMail.TabIndex = 8
        Me.txtMail.TextAlign = ""
        '
        'lblAdresse2
        '
        Me.lblAdresse2.Location = New System.Drawing.Point(0, 55)
        Me.lblAdresse2.Name = "lblAdresse2"
        Me.lblAdresse2.Size = New System.Drawing.Size(59, 13)
        Me.lblAdresse2.TabIndex = 999
        Me.lblAdresse2.Text = "Complément"
        '
        'lblMail
        '
        Me.lblMail.Location = New System.Drawing.Point(0, 133)
        Me.lblMail.Name = "lblMail"
        Me.lblMail.Size = New System.Drawing.Size(28, 13)
        Me.lblMail.TabIndex = 999
        Me.lblMail.Text = "E-mail"
        '
        'lblCodePostal
        '
        Me.lblCodePostal.Location = New System.Drawing.Point(0, 81)
        Me.lblCodePostal.Name = "lblCodePostal"
        Me.lblCodePostal.Size = New System.Drawing.Size(38, 13)
        Me.lblCodePostal.TabIndex = 999
        Me.lblCodePostal.Text = "CP- Ville"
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
        Me.cboVilles.Location = New System.Drawing.Point(147, 78)
        Me.cboVilles.MaxLength = 27
        Me.cboVilles.Name = "cboVilles"
        Me.cboVilles.Size = New System.Drawing.Size(310, 29)
        Me.cboVilles.StateCommon.ComboBox.Back.Color1 = System.Drawing.SystemColors.Window
        Me.cboVilles.TabIndex = 6
        Me.cboVilles.Visible = False
        '
        'txtnumCodePostal
        '
        Me.txtnumCodePostal.AutoriserCaractEspace = False
        Me.txtnumCodePostal.AutoriserDecimales = False
        Me.txtnumCodePostal.CharacterCasing = "Upper"
        Me.txtnumCodePostal.EditValue = ""
        Me.txtnumCodePostal.Location = New System.Drawing.Point(99, 78)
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
        'txtAdresse2
        '
        Me.txtAdresse2.AutoriserCaractEspace = True
        Me.txtAdresse2.AutoriserCaractNonAlphaNum = True
        Me.txtAdresse2.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtAdresse2.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtAdresse2.CharacterCasing = "Upper"
        Me.txtAdresse2.EditValue = ""
        Me.txtAdresse2.Location = New System.Drawing.Point(99, 52)
        Me.txtAdresse2.MaxLength = 32
        Me.txtAdresse2.Name = "txtAdresse2"
        Me.txtAdresse2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtAdresse2.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAdresse2.Properties.MaxLength = 32
        Me.txtAdresse2.ReadOnlyTexte = False
        Me.txtAdresse2.Size = New System.Drawing.Size(358, 20)
        Me.txtAdresse2.TabIndex = 3
        Me.txtAdresse2.TextAlign = ""
        '
        'txtRaisonSociale
        '
        Me.txtRaisonSociale.AutoriserCaractEspace = True
        Me.txtRaisonSociale.AutoriserCaractNonAlphaNum = True
        Me.txtRaisonSociale.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtRaisonSociale.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtRaisonSociale.CharacterCasing = "Upper"
        Me.txtRaisonSociale.EditValue = ""
        Me.txtRaisonSociale.Location = New System.Drawing.Point(99, 0)
        Me.txtRaisonSociale.MaxLength = 24
        Me.txtRaisonSociale.Name = "txtRaisonSociale"
        Me.txtRaisonSociale.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtRaisonSociale.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtRaisonSociale.Properties.MaxLength = 24
        Me.txtRaisonSociale.ReadOnlyTexte = False
        Me.txtRaisonSociale.Size = New System.Drawing.Size(358, 20)
        Me.txtRaisonSociale.TabIndex = 1
        Me.txtRaisonSociale.TextAlign = ""
        '
        'txtAdresse1
        '
        Me.txtAdresse1.AutoriserCaractEspace = True
        Me.txtAdresse1.AutoriserCaractNonAlphaNum = True
        Me.txtAdresse1.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtAdresse1.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtAdresse1.CharacterCasing = "Upper"
        Me.txtAdresse1.EditValue = ""
        Me.txtAdresse1.Location = New System.Drawing.Point(99, 26)
        Me.txtAdresse1.MaxLength = 32
        Me.txtAdresse1.Name = "txtAdresse1"
        Me.txtAdresse1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtAdresse1.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAdresse1.Properties.MaxLength = 32
        Me.txtAdresse1.ReadOnlyTexte = False
        Me.txtAdresse1.Size = New System.Drawing.Size(358, 20)
        Me.txtAdresse1.TabIndex = 2
        Me.txtAdresse1.TextAlign = ""
        '
        'txtnumTelephone
        '
        Me.txtnumTelephone.AutoriserCaractEspace = False
        Me.txtnumTelephone.AutoriserDecimales = False
        Me.txtnumTelephone.CharacterCasing = "Upper"
        Me.txtnumTelephone.EditValue = ""
        Me.txtnumTelephone.Location = New System.Drawing.Point(99, 104)
        Me.txtnumTelephone.LongPartieEntiere = 0
        Me.txtnumTelephone.MaxLength = 20
        Me.txtnumTelephone.Name = "txtnumTelephone"
        Me.txtnumTelephone.NbDecimales = 0
        Me.txtnumTelephone.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtnumTelephone.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtnumTelephone.Properties.MaxLength = 20
        Me.txtnumTelephone.ReadOnlyTexte = False
        Me.txtnumTelephone.Size = New System.Drawing.Size(358, 20)
        Me.txtnumTelephone.TabIndex = 7
        Me.txtnumTelephone.TextAlign = ""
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
        Me.txtVille.Location = New System.Drawing.Point(147, 78)
        Me.txtVille.MaxLength = 27
        Me.txtVille.Name = "txtVille"
        Me.txtVille.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtVille.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtVille.Properties.MaxLength = 27
        Me.txtVille.ReadOnlyTexte = False
        Me.txtVille.Size = New System.Drawing.Size(310, 20)
        Me.txtVille.TabIndex = 5
        Me.txtVille.TextAlign = ""
        '
        'lblTelephone
        '
        Me.lblTelephone.Location = New System.Drawing.Point(0, 107)
        Me.lblTelephone.Name = "lblTelephone"
        Me.lblTelephone.Size = New System.Drawing.Size(50, 13)
        Me.lblTelephone.TabIndex = 999
        Me.lblTelephone.Text = "Téléphone"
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
        Me.LabelControl1.Size = New System.Drawing.Size(538, 21)
        Me.LabelControl1.TabIndex = 999
        Me.LabelControl1.Text = "Destinataire"
        '
        'btnNouveauDest
        '
        Me.btnNouveauDest.CausesValidation = False
        Me.btnNouveauDest.Location = New System.Drawing.Point(463, 24)
        Me.btnNouveauDest.Name = "btnNouveauDest"
        Me.btnNouveauDest.Size = New System.Drawing.Size(75, 25)
        Me.btnNouveauDest.TabIndex = 999
        Me.btnNouveauDest.TabStop = False
        Me.btnNouveauDest.Text = "Nouveau"
        '
        'lblCode
        '
        Me.lblCode.Location = New System.Drawing.Point(0, 29)
        Me.lblCode.Name = "lblCode"
        Me.lblCode.Size = New System.Drawing.Size(25, 13)
        Me.lblCode.TabIndex = 999
        Me.lblCode.Text = "Code"
        '
        'cbosCodeDest
        '
        Me.cbosCodeDest.AutoriserCaractAlpha = True
        Me.cbosCodeDest.AutoriserCaractEspace = True
        Me.cbosCodeDest.AutoriserCaractNonAlphaNum = True
        Me.cbosCodeDest.AutoriserCaractNonAlphaNumSEPA = False
        Me.cbosCodeDest.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.cbosCodeDest.CausesValidation = False
        Me.cbosCodeDest.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cbosCodeDest.DropDownWidth = 284
        Me.cbosCodeDest.Items.AddRange(New Object() {"aaa", "bbb"})
        Me.cbosCodeDest.Location = New System.Drawing.Point(99, 26)
        Me.cbosCodeDest.MaxLength = 20
        Me.cbosCodeDest.Name = "cbosCodeDest"
        Me.cbosCodeDest.Size = New System.Drawing.Size(358, 29)
        Me.cbosCodeDest.StateCommon.ComboBox.Back.Color1 = System.Drawing.SystemColors.Window
        Me.cbosCodeDest.TabIndex = 0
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
        Me.cbosCompte.DropDownWidth = 284
        Me.cbosCompte.Location = New System.Drawing.Point(99, 26)
        Me.cbosCompte.MaxDropDownItems = 6
        Me.cbosCompte.MaxLength = 24
        Me.cbosCompte.Name = "cbosCompte"
        Me.cbosCompte.Size = New System.Drawing.Size(358, 29)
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
        Me.txtnumRib4.Location = New System.Drawing.Point(433, 0)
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
        'txtnumRib2
        '
        Me.txtnumRib2.AutoriserCaractEspace = False
        Me.txtnumRib2.AutoriserDecimales = False
        Me.txtnumRib2.CharacterCasing = "Upper"
        Me.txtnumRib2.EditValue = ""
        Me.txtnumRib2.Location = New System.Drawing.Point(171, 0)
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
        Me.txtnumRib2.Size = New System.Drawing.Size(72, 20)
        Me.txtnumRib2.TabIndex = 2
        Me.txtnumRib2.TextAlign = "Center"
        '
        'txtnumRib1
        '
        Me.txtnumRib1.AutoriserCaractEspace = False
        Me.txtnumRib1.AutoriserDecimales = False
        Me.txtnumRib1.CharacterCasing = "Upper"
        Me.txtnumRib1.EditValue = ""
        Me.txtnumRib1.Location = New System.Drawing.Point(99, 0)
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
        Me.txtnumRib1.Size = New System.Drawing.Size(72, 20)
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
        Me.txtRib3.Location = New System.Drawing.Point(243, 0)
        Me.txtRib3.MaxLength = 11
        Me.txtRib3.Name = "txtRib3"
        Me.txtRib3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtRib3.Properties.Appearance.Options.UseTextOptions = True
        Me.txtRib3.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtRib3.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtRib3.Properties.MaxLength = 11
        Me.txtRib3.ReadOnlyTexte = False
        Me.txtRib3.Size = New System.Drawing.Size(190, 20)
        Me.txtRib3.TabIndex = 3
        Me.txtRib3.TextAlign = "Center"
        '
        'lblCompte
        '
        Me.lblCompte.Location = New System.Drawing.Point(0, 29)
        Me.lblCompte.Name = "lblCompte"
        Me.lblCompte.Size = New System.Drawing.Size(67, 13)
        Me.lblCompte.TabIndex = 999
        Me.lblCompte.Text = "Domiciliation *"
        '
        'btnEnregistrer
        '
        Me.btnEnregistrer.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnEnregistrer.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnEnregistrer.Location = New System.Drawing.Point(384, 9)
        Me.btnEnregistrer.Name = "btnEnregistrer"
        Me.btnEnregistrer.Size = New System.Drawing.Size(88, 24)
        Me.btnEnregistrer.TabIndex = 2
        Me.btnEnregistrer.Text = "Enregistrer"
        '
        'btnQuitter
        '
        Me.btnQuitter.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnQuitter.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnQuitter.Location = New System.Drawing.Point(478, 9)
        Me.btnQuitter.Name = "btnQuitter"
        Me.btnQuitter.Size = New System.Drawing.Size(74, 24)
        Me.btnQuitter.TabIndex = 3
        Me.btnQuitter.Text = "Quitter"
        '
        'gbxCompte
        '
        Me.gbxCompte.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.gbxCompte.Appearance.Options.UseBackColor = True
        Me.gbxCompte.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxCompte.Controls.Add(Me.PanelControlBeneficiaire2)
        Me.gbxCompte.Controls.Add(Me.lbcCompte)
        Me.gbxCompte.Controls.Add(Me.pnlGroupe)
        Me.gbxCompte.Controls.Add(Me.pnlAutresGroupes)
        Me.gbxCompte.Controls.Add(Me.btnNouveauCompte)
        Me.gbxCompte.Controls.Add(Me.lblCompte)
        Me.gbxCompte.Controls.Add(Me.cbosCompte)
        Me.gbxCompte.Controls.Add(Me.lblAutresGroupes)
        Me.gbxCompte.Controls.Add(Me.btnMontrerDetail)
        Me.gbxCompte.Controls.Add(Me.BoutonTooltip1)
        Me.gbxCompte.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbxCompte.Location = New System.Drawing.Point(0, 214)
        Me.gbxCompte.Name = "gbxCompte"
        Me.gbxCompte.Size = New System.Drawing.Size(538, 385)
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
        Me.PanelControlBeneficiaire2.Location = New System.Drawing.Point(0, 52)
        Me.PanelControlBeneficiaire2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.PanelControlBeneficiaire2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControlBeneficiaire2.Name = "PanelControlBeneficiaire2"
        Me.PanelControlBeneficiaire2.Size = New System.Drawing.Size(538, 20)
        Me.PanelControlBeneficiaire2.TabIndex = 1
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
        Me.lbcCompte.Size = New System.Drawing.Size(538, 21)
        Me.lbcCompte.TabIndex = 999
        Me.lbcCompte.Text = "Comptes bancaires associés"
        '
        'pnlGroupe
        '
        Me.pnlGroupe.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnlGroupe.Appearance.Options.UseBackColor = True
        Me.pnlGroupe.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlGroupe.Controls.Add(Me.pnlGridGroupe)
        Me.pnlGroupe.Controls.Add(Me.gbxCaracteristiques)
        Me.pnlGroupe.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlGroupe.Location = New System.Drawing.Point(0, 200)
        Me.pnlGroupe.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.pnlGroupe.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlGroupe.Name = "pnlGroupe"
        Me.pnlGroupe.Size = New System.Drawing.Size(538, 185)
        Me.pnlGroupe.TabIndex = 5
        '
        'pnlGridGroupe
        '
        Me.pnlGridGroupe.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pnlGridGroupe.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(193, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.pnlGridGroupe.Appearance.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.pnlGridGroupe.Appearance.Options.UseBorderColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.pnlGridGroupe.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.pnlGridGroupe.Controls.Add(Me.GridControlGroupe)
        Me.pnlGridGroupe.Location = New System.Drawing.Point(0, 0)
        Me.pnlGridGroupe.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.pnlGridGroupe.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlGridGroupe.Name = "pnlGridGroupe"
        Me.pnlGridGroupe.Size = New System.Drawing.Size(538, 47)
        Me.pnlGridGroupe.TabIndex = 999
        '
        'GridControlGroupe
        '
        Me.GridControlGroupe.DataMember = "DataTableGroupe"
        Me.GridControlGroupe.DataSource = Me.DataSetGroupe
        Me.GridControlGroupe.Location = New System.Drawing.Point(0, 0)
        Me.GridControlGroupe.MainView = Me.GridViewGroupe
        Me.GridControlGroupe.Name = "GridControlGroupe"
        Me.GridControlGroupe.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEditAuto, Me.RepositoryItemTextEditLibelle, Me.RepositoryItemTextEditMontant, Me.RepositoryItemTextEditReference})
        Me.GridControlGroupe.Size = New System.Drawing.Size(538, 47)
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
        Me.DataTableGroupe.Columns.AddRange(New System.Data.DataColumn() {Me.DEST_REPERE, Me.DEST_MONTANT, Me.DEST_LIBELLE, Me.DEST_REF, Me.DEST_PERIODICITE, Me.DEST_PREMIER_AVP, Me.DEST_NB_AVP, Me.DEST_FIN_AVP, Me.DEST_TOP_DATE, Me.DEST_AUTO})
        Me.DataTableGroupe.TableName = "DataTableGroupe"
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
        'DEST_LIBELLE
        '
        Me.DEST_LIBELLE.ColumnName = "DEST_LIBELLE"
        '
        'DEST_REF
        '
        Me.DEST_REF.ColumnName = "DEST_REF"
        '
        'DEST_PERIODICITE
        '
        Me.DEST_PERIODICITE.ColumnName = "DEST_PERIODICITE"
        '
        'DEST_PREMIER_AVP
        '
        Me.DEST_PREMIER_AVP.ColumnName = "DEST_PREMIER_AVP"
        '
        'DEST_NB_AVP
        '
        Me.DEST_NB_AVP.ColumnName = "DEST_NB_AVP"
        '
        'DEST_FIN_AVP
        '
        Me.DEST_FIN_AVP.ColumnName = "DEST_FIN_AVP"
        '
        'DEST_TOP_DATE
        '
        Me.DEST_TOP_DATE.ColumnName = "DEST_TOP_DATE"
        '
        'DEST_AUTO
        '
        Me.DEST_AUTO.ColumnName = "DEST_AUTO"
        Me.DEST_AUTO.DataType = GetType(System.Boolean)
        '
        'GridViewGroupe
        '
        Me.GridViewGroupe.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colDEST_REPERE, Me.colDEST_MONTANT, Me.colDEST_LIBELLE, Me.colDEST_REF, Me.colDEST_PERIODICITE, Me.colDEST_PREMIER_AVP, Me.colDEST_NB_AVP, Me.colDEST_FIN_AVP, Me.colDEST_TOP_DATE, Me.colDEST_AUTO})
        Me.GridViewGroupe.GridControl = Me.GridControlGroupe
        Me.GridViewGroupe.Name = "GridViewGroupe"
        Me.GridViewGroupe.OptionsBehavior.EditorShowMode = DevExpress.Utils.EditorShowMode.MouseUp
        Me.GridViewGroupe.OptionsMenu.EnableColumnMenu = False
        Me.GridViewGroupe.OptionsView.ShowGroupPanel = False
        Me.GridViewGroupe.OptionsView.ShowIndicator = False
        '
        'colDEST_REPERE
        '
        Me.colDEST_REPERE.Caption = "Groupe"
        Me.colDEST_REPERE.ColumnEdit = Me.RepositoryItemTextEditLibelle
        Me.colDEST_REPERE.FieldName = "DEST_REPERE"
        Me.colDEST_REPERE.MinWidth = 130
        Me.colDEST_REPERE.Name = "colDEST_REPERE"
        Me.colDEST_REPERE.OptionsColumn.AllowEdit = False
        Me.colDEST_REPERE.OptionsColumn.AllowSize = False
        Me.colDEST_REPERE.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.colDEST_REPERE.OptionsColumn.FixedWidth = True
        Me.colDEST_REPERE.OptionsFilter.AllowFilter = False
        Me.colDEST_REPERE.Visible = True
        Me.colDEST_REPERE.VisibleIndex = 0
        Me.colDEST_REPERE.Width = 140
        '
        'RepositoryItemTextEditLibelle
        '
        Me.RepositoryItemTextEditLibelle.AutoHeight = False
        Me.RepositoryItemTextEditLibelle.Mask.EditMask = "[\-0-9A-Z/.*() ]{0,31}"
        Me.RepositoryItemTextEditLibelle.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.RepositoryItemTextEditLibelle.Name = "RepositoryItemTextEditLibelle"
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
        Me.colDEST_MONTANT.MinWidth = 110
        Me.colDEST_MONTANT.Name = "colDEST_MONTANT"
        Me.colDEST_MONTANT.OptionsColumn.AllowSize = False
        Me.colDEST_MONTANT.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.colDEST_MONTANT.OptionsColumn.FixedWidth = True
        Me.colDEST_MONTANT.OptionsFilter.AllowFilter = False
        Me.colDEST_MONTANT.Visible = True
        Me.colDEST_MONTANT.VisibleIndex = 1
        '
        'RepositoryItemTextEditMontant
        '
        Me.RepositoryItemTextEditMontant.AutoHeight = False
        Me.RepositoryItemTextEditMontant.Mask.EditMask = "#,###,###,##0.00"
        Me.RepositoryItemTextEditMontant.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.RepositoryItemTextEditMontant.Mask.UseMaskAsDisplayFormat = True
        Me.RepositoryItemTextEditMontant.Name = "RepositoryItemTextEditMontant"
        '
        'colDEST_LIBELLE
        '
        Me.colDEST_LIBELLE.Caption = "Libellé"
        Me.colDEST_LIBELLE.ColumnEdit = Me.RepositoryItemTextEditLibelle
        Me.colDEST_LIBELLE.FieldName = "DEST_LIBELLE"
        Me.colDEST_LIBELLE.MinWidth = 110
        Me.colDEST_LIBELLE.Name = "colDEST_LIBELLE"
        Me.colDEST_LIBELLE.OptionsColumn.AllowSize = False
        Me.colDEST_LIBELLE.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.colDEST_LIBELLE.OptionsColumn.FixedWidth = True
        Me.colDEST_LIBELLE.OptionsFilter.AllowFilter = False
        Me.colDEST_LIBELLE.Visible = True
        Me.colDEST_LIBELLE.VisibleIndex = 2
        '
        'colDEST_REF
        '
        Me.colDEST_REF.Caption = "Référence"
        Me.colDEST_REF.ColumnEdit = Me.RepositoryItemTextEditReference
        Me.colDEST_REF.FieldName = "DEST_REF"
        Me.colDEST_REF.MinWidth = 110
        Me.colDEST_REF.Name = "colDEST_REF"
        Me.colDEST_REF.OptionsColumn.AllowSize = False
        Me.colDEST_REF.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.colDEST_REF.OptionsColumn.FixedWidth = True
        Me.colDEST_REF.OptionsFilter.AllowFilter = False
        Me.colDEST_REF.Visible = True
        Me.colDEST_REF.VisibleIndex = 3
        '
        'colDEST_PERIODICITE
        '
        Me.colDEST_PERIODICITE.Caption = "DEST_PERIODICITE"
        Me.colDEST_PERIODICITE.FieldName = "DEST_PERIODICITE"
        Me.colDEST_PERIODICITE.Name = "colDEST_PERIODICITE"
        Me.colDEST_PERIODICITE.OptionsColumn.AllowSize = False
        Me.colDEST_PERIODICITE.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.colDEST_PERIODICITE.OptionsColumn.FixedWidth = True
        Me.colDEST_PERIODICITE.OptionsFilter.AllowFilter = False
        '
        'colDEST_PREMIER_AVP
        '
        Me.colDEST_PREMIER_AVP.Caption = "DEST_PREMIER_AVP"
        Me.colDEST_PREMIER_AVP.FieldName = "DEST_PREMIER_AVP"
        Me.colDEST_PREMIER_AVP.Name = "colDEST_PREMIER_AVP"
        Me.colDEST_PREMIER_AVP.OptionsColumn.AllowSize = False
        Me.colDEST_PREMIER_AVP.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.colDEST_PREMIER_AVP.OptionsColumn.FixedWidth = True
        Me.colDEST_PREMIER_AVP.OptionsFilter.AllowFilter = False
        '
        'colDEST_NB_AVP
        '
        Me.colDEST_NB_AVP.Caption = "DEST_NB_AVP"
        Me.colDEST_NB_AVP.FieldName = "DEST_NB_AVP"
        Me.colDEST_NB_AVP.Name = "colDEST_NB_AVP"
        Me.colDEST_NB_AVP.OptionsColumn.AllowSize = False
        Me.colDEST_NB_AVP.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.colDEST_NB_AVP.OptionsColumn.FixedWidth = True
        Me.colDEST_NB_AVP.OptionsFilter.AllowFilter = False
        '
        'colDEST_FIN_AVP
        '
        Me.colDEST_FIN_AVP.Caption = "DEST_FIN_AVP"
        Me.colDEST_FIN_AVP.FieldName = "DEST_FIN_AVP"
        Me.colDEST_FIN_AVP.Name = "colDEST_FIN_AVP"
        Me.colDEST_FIN_AVP.OptionsColumn.AllowSize = False
        Me.colDEST_FIN_AVP.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.colDEST_FIN_AVP.OptionsColumn.FixedWidth = True
        Me.colDEST_FIN_AVP.OptionsFilter.AllowFilter = False
        '
        'colDEST_TOP_DATE
        '
        Me.colDEST_TOP_DATE.Caption = "DEST_TOP_DATE"
        Me.colDEST_TOP_DATE.FieldName = "DEST_TOP_DATE"
        Me.colDEST_TOP_DATE.Name = "colDEST_TOP_DATE"
        Me.colDEST_TOP_DATE.OptionsColumn.AllowSize = False
        Me.colDEST_TOP_DATE.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.colDEST_TOP_DATE.OptionsColumn.FixedWidth = True
        Me.colDEST_TOP_DATE.OptionsFilter.AllowFilter = False
        '
        'colDEST_AUTO
        '
        Me.colDEST_AUTO.Caption = "Auto"
        Me.colDEST_AUTO.ColumnEdit = Me.RepositoryItemCheckEditAuto
        Me.colDEST_AUTO.FieldName = "DEST_AUTO"
        Me.colDEST_AUTO.MinWidth = 45
        Me.colDEST_AUTO.Name = "colDEST_AUTO"
        Me.colDEST_AUTO.OptionsColumn.AllowSize = False
        Me.colDEST_AUTO.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[False]
        Me.colDEST_AUTO.OptionsColumn.FixedWidth = True
        Me.colDEST_AUTO.OptionsFilter.AllowFilter = False
        Me.colDEST_AUTO.UnboundType = DevExpress.Data.UnboundColumnType.[Boolean]
        Me.colDEST_AUTO.Visible = True
        Me.colDEST_AUTO.VisibleIndex = 4
        '
        'RepositoryItemCheckEditAuto
        '
        Me.RepositoryItemCheckEditAuto.AutoHeight = False
        Me.RepositoryItemCheckEditAuto.Name = "RepositoryItemCheckEditAuto"
        '
        'RepositoryItemTextEditReference
        '
        Me.RepositoryItemTextEditReference.AutoHeight = False
        Me.RepositoryItemTextEditReference.Mask.EditMask = "[\-0-9A-Z/.*() ]{0,12}"
        Me.RepositoryItemTextEditReference.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.RepositoryItemTextEditReference.Name = "RepositoryItemTextEditReference"
        '
        'gbxCaracteristiques
        '
        Me.gbxCaracteristiques.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gbxCaracteristiques.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(193, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.gbxCaracteristiques.Appearance.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.gbxCaracteristiques.Appearance.Options.UseBorderColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.gbxCaracteristiques.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.gbxCaracteristiques.Controls.Add(Me.pnlCaracteristiques)
        Me.gbxCaracteristiques.Controls.Add(Me.gbxDuree)
        Me.gbxCaracteristiques.Location = New System.Drawing.Point(0, 55)
        Me.gbxCaracteristiques.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.gbxCaracteristiques.LookAndFeel.UseDefaultLookAndFeel = False
        Me.gbxCaracteristiques.Name = "gbxCaracteristiques"
        Me.gbxCaracteristiques.Size = New System.Drawing.Size(538, 128)
        Me.gbxCaracteristiques.TabIndex = 0
        Me.gbxCaracteristiques.Text = "Caractéristiques Prél. auto"
        '
        'pnlCaracteristiques
        '
        Me.pnlCaracteristiques.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnlCaracteristiques.Appearance.Options.UseBackColor = True
        Me.pnlCaracteristiques.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlCaracteristiques.Controls.Add(Me.lblDatePremierPrel)
        Me.pnlCaracteristiques.Controls.Add(Me.dtpPremierPrel)
        Me.pnlCaracteristiques.Controls.Add(Me.txtDernierPrel)
        Me.pnlCaracteristiques.Controls.Add(Me.Label9)
        Me.pnlCaracteristiques.Controls.Add(Me.Label2)
        Me.pnlCaracteristiques.Controls.Add(Me.txtnumPeriodicite)
        Me.pnlCaracteristiques.Controls.Add(Me.btnEcheancier)
        Me.pnlCaracteristiques.Controls.Add(Me.lblDernierPrel)
        Me.pnlCaracteristiques.Location = New System.Drawing.Point(10, 19)
        Me.pnlCaracteristiques.Name = "pnlCaracteristiques"
        Me.pnlCaracteristiques.Size = New System.Drawing.Size(248, 104)
        Me.pnlCaracteristiques.TabIndex = 999
        '
        'lblDatePremierPrel
        '
        Me.lblDatePremierPrel.Location = New System.Drawing.Point(0, 3)
        Me.lblDatePremierPrel.Name = "lblDatePremierPrel"
        Me.lblDatePremierPrel.Size = New System.Drawing.Size(147, 13)
        Me.lblDatePremierPrel.TabIndex = 999
        Me.lblDatePremierPrel.Text = "Date du premier prélèvement :"
        '
        'dtpPremierPrel
        '
        Me.dtpPremierPrel.EditValue = New Date(2009, 5, 25, 0, 0, 0, 0)
        Me.dtpPremierPrel.Location = New System.Drawing.Point(156, 0)
        Me.dtpPremierPrel.Masque = "dd/MM/yyyy"
        Me.dtpPremierPrel.Name = "dtpPremierPrel"
        Me.dtpPremierPrel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpPremierPrel.Properties.DisplayFormat.FormatString = "dd/MM/yyyy"
        Me.dtpPremierPrel.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtpPremierPrel.Properties.EditFormat.FormatString = "dd/MM/yyyy"
        Me.dtpPremierPrel.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtpPremierPrel.Properties.Mask.EditMask = "dd/MM/yyyy"
        Me.dtpPremierPrel.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.dtpPremierPrel.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.dtpPremierPrel.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtpPremierPrel.Size = New System.Drawing.Size(92, 20)
        Me.dtpPremierPrel.TabIndex = 0
        '
        'txtDernierPrel
        '
        Me.txtDernierPrel.Location = New System.Drawing.Point(156, 52)
        Me.txtDernierPrel.Name = "txtDernierPrel"
        Me.txtDernierPrel.Properties.MaxLength = 3
        Me.txtDernierPrel.Properties.ReadOnly = True
        Me.txtDernierPrel.Size = New System.Drawing.Size(72, 20)
        Me.txtDernierPrel.TabIndex = 2
        Me.txtDernierPrel.TabStop = False
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(199, 29)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(21, 13)
        Me.Label9.TabIndex = 999
        Me.Label9.Text = "mois"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(0, 29)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 13)
        Me.Label2.TabIndex = 999
        Me.Label2.Text = "Périodicité :"
        '
        'txtnumPeriodicite
        '
        Me.txtnumPeriodicite.AutoriserCaractEspace = False
        Me.txtnumPeriodicite.AutoriserDecimales = False
        Me.txtnumPeriodicite.CharacterCasing = "Upper"
        Me.txtnumPeriodicite.EditValue = "1"
        Me.txtnumPeriodicite.Location = New System.Drawing.Point(156, 26)
        Me.txtnumPeriodicite.LongPartieEntiere = 0
        Me.txtnumPeriodicite.MaxLength = 2
        Me.txtnumPeriodicite.Name = "txtnumPeriodicite"
        Me.txtnumPeriodicite.NbDecimales = 0
        Me.txtnumPeriodicite.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtnumPeriodicite.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtnumPeriodicite.Properties.MaxLength = 2
        Me.txtnumPeriodicite.ReadOnlyTexte = False
        Me.txtnumPeriodicite.Size = New System.Drawing.Size(40, 20)
        Me.txtnumPeriodicite.TabIndex = 1
        Me.txtnumPeriodicite.TextAlign = ""
        '
        'btnEcheancier
        '
        Me.btnEcheancier.CausesValidation = False
        Me.btnEcheancier.Location = New System.Drawing.Point(0, 79)
        Me.btnEcheancier.Name = "btnEcheancier"
        Me.btnEcheancier.Size = New System.Drawing.Size(72, 25)
        Me.btnEcheancier.TabIndex = 999
        Me.btnEcheancier.Text = "Echéancier"
        '
        'lblDernierPrel
        '
        Me.lblDernierPrel.Location = New System.Drawing.Point(0, 55)
        Me.lblDernierPrel.Name = "lblDernierPrel"
        Me.lblDernierPrel.Size = New System.Drawing.Size(153, 13)
        Me.lblDernierPrel.TabIndex = 999
        Me.lblDernierPrel.Text = "Dernier prélèvement effectué le"
        '
        'gbxDuree
        '
        Me.gbxDuree.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gbxDuree.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(193, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.gbxDuree.Appearance.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.gbxDuree.Appearance.Options.UseBorderColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.gbxDuree.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.gbxDuree.Controls.Add(Me.pnlCaracteristiques2)
        Me.gbxDuree.Location = New System.Drawing.Point(276, 19)
        Me.gbxDuree.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.gbxDuree.LookAndFeel.UseDefaultLookAndFeel = False
        Me.gbxDuree.Name = "gbxDuree"
        Me.gbxDuree.Size = New System.Drawing.Size(240, 104)
        Me.gbxDuree.TabIndex = 3
        Me.gbxDuree.Text = "Durée"
        '
        'pnlCaracteristiques2
        '
        Me.pnlCaracteristiques2.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnlCaracteristiques2.Appearance.Options.UseBackColor = True
        Me.pnlCaracteristiques2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlCaracteristiques2.Controls.Add(Me.txtnumNbPrel)
        Me.pnlCaracteristiques2.Controls.Add(Me.radDureePrelPermanents)
        Me.pnlCaracteristiques2.Controls.Add(Me.dtpDernierPrel)
        Me.pnlCaracteristiques2.Controls.Add(Me.radDureeNbTotalPrel)
        Me.pnlCaracteristiques2.Controls.Add(Me.txtCache)
        Me.pnlCaracteristiques2.Controls.Add(Me.radDureeDernierPrel)
        Me.pnlCaracteristiques2.Location = New System.Drawing.Point(8, 23)
        Me.pnlCaracteristiques2.Name = "pnlCaracteristiques2"
        Me.pnlCaracteristiques2.Size = New System.Drawing.Size(216, 62)
        Me.pnlCaracteristiques2.TabIndex = 6
        '
        'txtnumNbPrel
        '
        Me.txtnumNbPrel.AutoriserCaractEspace = False
        Me.txtnumNbPrel.AutoriserDecimales = False
        Me.txtnumNbPrel.CharacterCasing = "Upper"
        Me.txtnumNbPrel.EditValue = ""
        Me.txtnumNbPrel.Enabled = False
        Me.txtnumNbPrel.Location = New System.Drawing.Point(176, 20)
        Me.txtnumNbPrel.LongPartieEntiere = 0
        Me.txtnumNbPrel.MaxLength = 3
        Me.txtnumNbPrel.Name = "txtnumNbPrel"
        Me.txtnumNbPrel.NbDecimales = 0
        Me.txtnumNbPrel.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtnumNbPrel.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtnumNbPrel.Properties.MaxLength = 3
        Me.txtnumNbPrel.ReadOnlyTexte = False
        Me.txtnumNbPrel.Size = New System.Drawing.Size(40, 20)
        Me.txtnumNbPrel.TabIndex = 2
        Me.txtnumNbPrel.TextAlign = ""
        '
        'radDureePrelPermanents
        '
        Me.radDureePrelPermanents.Location = New System.Drawing.Point(0, -2)
        Me.radDureePrelPermanents.Name = "radDureePrelPermanents"
        Me.radDureePrelPermanents.Properties.Caption = "Prélèvements permanents"
        Me.radDureePrelPermanents.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.radDureePrelPermanents.Properties.RadioGroupIndex = 1
        Me.radDureePrelPermanents.Size = New System.Drawing.Size(168, 19)
        Me.radDureePrelPermanents.TabIndex = 0
        Me.radDureePrelPermanents.TabStop = False
        '
        'dtpDernierPrel
        '
        Me.dtpDernierPrel.EditValue = New Date(2009, 5, 25, 0, 0, 0, 0)
        Me.dtpDernierPrel.Location = New System.Drawing.Point(144, 42)
        Me.dtpDernierPrel.Masque = "MM/yyyy"
        Me.dtpDernierPrel.Name = "dtpDernierPrel"
        Me.dtpDernierPrel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dtpDernierPrel.Properties.DisplayFormat.FormatString = "MM/yyyy"
        Me.dtpDernierPrel.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtpDernierPrel.Properties.EditFormat.FormatString = "MM/yyyy"
        Me.dtpDernierPrel.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dtpDernierPrel.Properties.Mask.EditMask = "MM/yyyy"
        Me.dtpDernierPrel.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.dtpDernierPrel.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.dtpDernierPrel.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.dtpDernierPrel.Size = New System.Drawing.Size(72, 20)
        Me.dtpDernierPrel.TabIndex = 5
        '
        'radDureeNbTotalPrel
        '
        Me.radDureeNbTotalPrel.Location = New System.Drawing.Point(0, 20)
        Me.radDureeNbTotalPrel.Name = "radDureeNbTotalPrel"
        Me.radDureeNbTotalPrel.Properties.Caption = "Nombre total de prélèvements :"
        Me.radDureeNbTotalPrel.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.radDureeNbTotalPrel.Properties.RadioGroupIndex = 1
        Me.radDureeNbTotalPrel.Size = New System.Drawing.Size(184, 19)
        Me.radDureeNbTotalPrel.TabIndex = 1
        Me.radDureeNbTotalPrel.TabStop = False
        '
        'txtCache
        '
        Me.txtCache.AutoriserCaractEspace = False
        Me.txtCache.AutoriserDecimales = False
        Me.txtCache.CharacterCasing = "Upper"
        Me.txtCache.EditValue = ""
        Me.txtCache.Enabled = False
        Me.txtCache.Location = New System.Drawing.Point(144, 42)
        Me.txtCache.LongPartieEntiere = 0
        Me.txtCache.MaxLength = 3
        Me.txtCache.Name = "txtCache"
        Me.txtCache.NbDecimales = 0
        Me.txtCache.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtCache.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCache.Properties.MaxLength = 3
        Me.txtCache.ReadOnlyTexte = False
        Me.txtCache.Size = New System.Drawing.Size(72, 20)
        Me.txtCache.TabIndex = 4
        Me.txtCache.TextAlign = ""
        '
        'radDureeDernierPrel
        '
        Me.radDureeDernierPrel.Location = New System.Drawing.Point(0, 42)
        Me.radDureeDernierPrel.Name = "radDureeDernierPrel"
        Me.radDureeDernierPrel.Properties.Caption = "Dernier prélèvement en :"
        Me.radDureeDernierPrel.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.radDureeDernierPrel.Properties.RadioGroupIndex = 1
        Me.radDureeDernierPrel.Size = New System.Drawing.Size(152, 19)
        Me.radDureeDernierPrel.TabIndex = 3
        Me.radDureeDernierPrel.TabStop = False
        '
        'pnlAutresGroupes
        '
        Me.pnlAutresGroupes.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pnlAutresGroupes.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(193, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.pnlAutresGroupes.Appearance.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.pnlAutresGroupes.Appearance.Options.UseBorderColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.pnlAutresGroupes.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.pnlAutresGroupes.Controls.Add(Me.GridControlAutreGroupe)
        Me.pnlAutresGroupes.Location = New System.Drawing.Point(0, 116)
        Me.pnlAutresGroupes.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.pnlAutresGroupes.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlAutresGroupes.Name = "pnlAutresGroupes"
        Me.pnlAutresGroupes.Size = New System.Drawing.Size(318, 67)
        Me.pnlAutresGroupes.TabIndex = 999
        '
        'GridControlAutreGroupe
        '
        Me.GridControlAutreGroupe.DataMember = "DataTableAutreGroupe"
        Me.GridControlAutreGroupe.DataSource = Me.DataSetAutreGroupe
        Me.GridControlAutreGroupe.Location = New System.Drawing.Point(0, 0)
        Me.GridControlAutreGroupe.MainView = Me.GridViewAutreGroupe
        Me.GridControlAutreGroupe.Name = "GridControlAutreGroupe"
        Me.GridControlAutreGroupe.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemCheckEditAutreAuto, Me.RepositoryItemTextEditMontant})
        Me.GridControlAutreGroupe.Size = New System.Drawing.Size(318, 67)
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
        Me.DataTableAutreGroupe.Columns.AddRange(New System.Data.DataColumn() {Me.AutreDEST_REPERE, Me.AutreDEST_MONTANT, Me.AutreDEST_LIBELLE, Me.AutreDEST_REF, Me.AutreDEST_PERIODICITE, Me.AutreDEST_PREMIER_AVP, Me.AutreDEST_NB_AVP, Me.AutreDEST_FIN_AVP, Me.AutreDEST_TOP_DATE, Me.AutreDEST_AUTO})
        Me.DataTableAutreGroupe.TableName = "DataTableAutreGroupe"
        '
        'AutreDEST_REPERE
        '
        Me.AutreDEST_REPERE.ColumnName = "AutreDEST_REPERE"
        '
        'AutreDEST_MONTANT
        '
        Me.AutreDEST_MONTANT.ColumnName = "AutreDEST_MONTANT"
        Me.AutreDEST_MONTANT.DataType = GetType(Double)
        '
        'AutreDEST_LIBELLE
        '
        Me.AutreDEST_LIBELLE.ColumnName = "AutreDEST_LIBELLE"
        '
        'AutreDEST_REF
        '
        Me.AutreDEST_REF.ColumnName = "AutreDEST_REF"
        '
        'AutreDEST_PERIODICITE
        '
        Me.AutreDEST_PERIODICITE.ColumnName = "AutreDEST_PERIODICITE"
        '
        'AutreDEST_PREMIER_AVP
        '
        Me.AutreDEST_PREMIER_AVP.ColumnName = "AutreDEST_PREMIER_AVP"
        '
        'AutreDEST_NB_AVP
        '
        Me.AutreDEST_NB_AVP.ColumnName = "AutreDEST_NB_AVP"
        '
        'AutreDEST_FIN_AVP
        '
        Me.AutreDEST_FIN_AVP.ColumnName = "AutreDEST_FIN_AVP"
        '
        'AutreDEST_TOP_DATE
        '
        Me.AutreDEST_TOP_DATE.ColumnName = "AutreDEST_TOP_DATE"
        '
        'AutreDEST_AUTO
        '
        Me.AutreDEST_AUTO.ColumnName = "AutreDEST_AUTO"
        Me.AutreDEST_AUTO.DataType = GetType(System.Boolean)
        '
        'GridViewAutreGroupe
        '
        Me.GridViewAutreGroupe.Appearance.HorzLine.BackColor = System.Drawing.Color.White
        Me.GridViewAutreGroupe.Appearance.HorzLine.Options.UseBackColor = True
        Me.GridViewAutreGroupe.Appearance.Row.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.GridViewAutreGroupe.Appearance.Row.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.GridViewAutreGroupe.Appearance.VertLine.BackColor = System.Drawing.Color.White
        Me.GridViewAutreGroupe.Appearance.VertLine.Options.UseBackColor = True
        Me.GridViewAutreGroupe.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colAutreDEST_REPERE, Me.colAutreDEST_MONTANT, Me.colAutreDEST_LIBELLE, Me.colAutreDEST_REF, Me.colAutreDEST_PERIODICITE, Me.colAutreDEST_PREMIER_AVP, Me.colAutreDEST_NB_AVP, Me.colAutreDEST_FIN_AVP, Me.colAutreDEST_TOP_DATE, Me.colAutreDEST_AUTO})
        Me.GridViewAutreGroupe.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
        Me.GridViewAutreGroupe.GridControl = Me.GridControlAutreGroupe
        Me.GridViewAutreGroupe.Name = "GridViewAutreGroupe"
        Me.GridViewAutreGroupe.OptionsMenu.EnableColumnMenu = False
        Me.GridViewAutreGroupe.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridViewAutreGroupe.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.GridViewAutreGroupe.OptionsView.ShowGroupPanel = False
        Me.GridViewAutreGroupe.OptionsView.ShowIndicator = False
        '
        'colAutreDEST_REPERE
        '
        Me.colAutreDEST_REPERE.Caption = "Groupe"
        Me.colAutreDEST_REPERE.FieldName = "AutreDEST_REPERE"
        Me.colAutreDEST_REPERE.MinWidth = 130
        Me.colAutreDEST_REPERE.Name = "colAutreDEST_REPERE"
        Me.colAutreDEST_REPERE.OptionsColumn.AllowEdit = False
        Me.colAutreDEST_REPERE.OptionsColumn.AllowSize = False
        Me.colAutreDEST_REPERE.OptionsColumn.FixedWidth = True
        Me.colAutreDEST_REPERE.OptionsFilter.AllowFilter = False
        Me.colAutreDEST_REPERE.Visible = True
        Me.colAutreDEST_REPERE.VisibleIndex = 0
        Me.colAutreDEST_REPERE.Width = 132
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
        Me.colAutreDEST_MONTANT.MinWidth = 110
        Me.colAutreDEST_MONTANT.Name = "colAutreDEST_MONTANT"
        Me.colAutreDEST_MONTANT.OptionsColumn.AllowEdit = False
        Me.colAutreDEST_MONTANT.OptionsColumn.AllowSize = False
        Me.colAutreDEST_MONTANT.OptionsColumn.FixedWidth = True
        Me.colAutreDEST_MONTANT.OptionsFilter.AllowFilter = False
        Me.colAutreDEST_MONTANT.Visible = True
        Me.colAutreDEST_MONTANT.VisibleIndex = 1
        Me.colAutreDEST_MONTANT.Width = 110
        '
        'colAutreDEST_LIBELLE
        '
        Me.colAutreDEST_LIBELLE.Caption = "Libellé"
        Me.colAutreDEST_LIBELLE.FieldName = "AutreDEST_LIBELLE"
        Me.colAutreDEST_LIBELLE.MinWidth = 97
        Me.colAutreDEST_LIBELLE.Name = "colAutreDEST_LIBELLE"
        Me.colAutreDEST_LIBELLE.OptionsColumn.AllowEdit = False
        Me.colAutreDEST_LIBELLE.OptionsColumn.AllowSize = False
        Me.colAutreDEST_LIBELLE.OptionsColumn.FixedWidth = True
        Me.colAutreDEST_LIBELLE.OptionsFilter.AllowFilter = False
        '
        'colAutreDEST_REF
        '
        Me.colAutreDEST_REF.Caption = "Référence"
        Me.colAutreDEST_REF.FieldName = "AutreDEST_REF"
        Me.colAutreDEST_REF.MinWidth = 77
        Me.colAutreDEST_REF.Name = "colAutreDEST_REF"
        Me.colAutreDEST_REF.OptionsColumn.AllowEdit = False
        Me.colAutreDEST_REF.OptionsColumn.AllowSize = False
        Me.colAutreDEST_REF.OptionsColumn.FixedWidth = True
        Me.colAutreDEST_REF.OptionsFilter.AllowFilter = False
        '
        'colAutreDEST_PERIODICITE
        '
        Me.colAutreDEST_PERIODICITE.Caption = "AutreDEST_PERIODICITE"
        Me.colAutreDEST_PERIODICITE.FieldName = "AutreDEST_PERIODICITE"
        Me.colAutreDEST_PERIODICITE.Name = "colAutreDEST_PERIODICITE"
        Me.colAutreDEST_PERIODICITE.OptionsColumn.AllowEdit = False
        Me.colAutreDEST_PERIODICITE.OptionsColumn.AllowSize = False
        Me.colAutreDEST_PERIODICITE.OptionsColumn.FixedWidth = True
        Me.colAutreDEST_PERIODICITE.OptionsFilter.AllowFilter = False
        '
        'colAutreDEST_PREMIER_AVP
        '
        Me.colAutreDEST_PREMIER_AVP.Caption = "AutreDEST_PREMIER_AVP"
        Me.colAutreDEST_PREMIER_AVP.FieldName = "AutreDEST_PREMIER_AVP"
        Me.colAutreDEST_PREMIER_AVP.Name = "colAutreDEST_PREMIER_AVP"
        Me.colAutreDEST_PREMIER_AVP.OptionsColumn.AllowEdit = False
        Me.colAutreDEST_PREMIER_AVP.OptionsColumn.AllowSize = False
        Me.colAutreDEST_PREMIER_AVP.OptionsColumn.FixedWidth = True
        Me.colAutreDEST_PREMIER_AVP.OptionsFilter.AllowFilter = False
        '
        'colAutreDEST_NB_AVP
        '
        Me.colAutreDEST_NB_AVP.Caption = "AutreDEST_NB_AVP"
        Me.colAutreDEST_NB_AVP.FieldName = "AutreDEST_NB_AVP"
        Me.colAutreDEST_NB_AVP.Name = "colAutreDEST_NB_AVP"
        Me.colAutreDEST_NB_AVP.OptionsColumn.AllowEdit = False
        Me.colAutreDEST_NB_AVP.OptionsColumn.AllowSize = False
        Me.colAutreDEST_NB_AVP.OptionsColumn.FixedWidth = True
        Me.colAutreDEST_NB_AVP.OptionsFilter.AllowFilter = False
        '
        'colAutreDEST_FIN_AVP
        '
        Me.colAutreDEST_FIN_AVP.Caption = "AutreDEST_FIN_AVP"
        Me.colAutreDEST_FIN_AVP.FieldName = "AutreDEST_FIN_AVP"
        Me.colAutreDEST_FIN_AVP.Name = "colAutreDEST_FIN_AVP"
        Me.colAutreDEST_FIN_AVP.OptionsColumn.AllowEdit = False
        Me.colAutreDEST_FIN_AVP.OptionsColumn.AllowSize = False
        Me.colAutreDEST_FIN_AVP.OptionsColumn.FixedWidth = True
        Me.colAutreDEST_FIN_AVP.OptionsFilter.AllowFilter = False
        '
        'colAutreDEST_TOP_DATE
        '
        Me.colAutreDEST_TOP_DATE.Caption = "AutreDEST_TOP_DATE"
        Me.colAutreDEST_TOP_DATE.FieldName = "AutreDEST_TOP_DATE"
        Me.colAutreDEST_TOP_DATE.Name = "colAutreDEST_TOP_DATE"
        Me.colAutreDEST_TOP_DATE.OptionsColumn.AllowEdit = False
        Me.colAutreDEST_TOP_DATE.OptionsColumn.AllowSize = False
        Me.colAutreDEST_TOP_DATE.OptionsColumn.FixedWidth = True
        Me.colAutreDEST_TOP_DATE.OptionsFilter.AllowFilter = False
        '
        'colAutreDEST_AUTO
        '
        Me.colAutreDEST_AUTO.Caption = "Auto"
        Me.colAutreDEST_AUTO.ColumnEdit = Me.RepositoryItemCheckEditAutreAuto
        Me.colAutreDEST_AUTO.FieldName = "AutreDEST_AUTO"
        Me.colAutreDEST_AUTO.MinWidth = 45
        Me.colAutreDEST_AUTO.Name = "colAutreDEST_AUTO"
        Me.colAutreDEST_AUTO.OptionsColumn.AllowEdit = False
        Me.colAutreDEST_AUTO.OptionsColumn.AllowSize = False
        Me.colAutreDEST_AUTO.OptionsColumn.FixedWidth = True
        Me.colAutreDEST_AUTO.OptionsFilter.AllowFilter = False
        Me.colAutreDEST_AUTO.UnboundType = DevExpress.Data.UnboundColumnType.[Boolean]
        Me.colAutreDEST_AUTO.Visible = True
        Me.colAutreDEST_AUTO.VisibleIndex = 2
        '
        'RepositoryItemCheckEditAutreAuto
        '
        Me.RepositoryItemCheckEditAutreAuto.AutoHeight = False
        Me.RepositoryItemCheckEditAutreAuto.Name = "RepositoryItemCheckEditAutreAuto"
        '
        'btnNouveauCompte
        '
        Me.btnNouveauCompte.CausesValidation = False
        Me.btnNouveauCompte.Location = New System.Drawing.Point(463, 23)
        Me.btnNouveauCompte.Name = "btnNouveauCompte"
        Me.btnNouveauCompte.Size = New System.Drawing.Size(75, 25)
        Me.btnNouveauCompte.TabIndex = 999
        Me.btnNouveauCompte.TabStop = False
        Me.btnNouveauCompte.Text = "Nouveau"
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
        Me.btnMontrerDetail.Location = New System.Drawing.Point(230, 85)
        Me.btnMontrerDetail.Name = "btnMontrerDetail"
        Me.btnMontrerDetail.Size = New System.Drawing.Size(88, 25)
        Me.btnMontrerDetail.TabIndex = 999
        Me.btnMontrerDetail.TabStop = False
        Me.btnMontrerDetail.Text = "Afficher"
        '
        'BoutonTooltip1
        '
        Me.BoutonTooltip1.ControlSuivant = Me.txtnumRib1
        Me.BoutonTooltip1.Image = CType(resources.GetObject("BoutonTooltip1.Image"), System.Drawing.Image)
        Me.BoutonTooltip1.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BoutonTooltip1.Location = New System.Drawing.Point(78, 25)
        Me.BoutonTooltip1.Name = "BoutonTooltip1"
        Me.BoutonTooltip1.Size = New System.Drawing.Size(20, 22)
        Me.BoutonTooltip1.TabIndex = 999
        Me.BoutonTooltip1.TabStop = False
        Me.BoutonTooltip1.Texte = "RIB"
        Me.BoutonTooltip1.ToolTip = "Saisissez le RIB, le libellé de la domiciliation apparaîtra" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "automatique" & _
            "ment si celui-ci n'est pas déjà renseigné."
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
        Me.Panel1.Location = New System.Drawing.Point(4, 626)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(574, 40)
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
        Me.LabelControl4.Size = New System.Drawing.Size(574, 3)
        Me.LabelControl4.TabIndex = 999
        '
        'btnEnrEtNouveau
        '
        Me.btnEnrEtNouveau.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnEnrEtNouveau.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnEnrEtNouveau.Location = New System.Drawing.Point(242, 9)
        Me.btnEnrEtNouveau.Name = "btnEnrEtNouveau"
        Me.btnEnrEtNouveau.Size = New System.Drawing.Size(136, 24)
        Me.btnEnrEtNouveau.TabIndex = 1
        Me.btnEnrEtNouveau.Text = "Enregistrer et Nouveau"
        '
        'btnFormulaire
        '
        Me.btnFormulaire.CausesValidation = False
        Me.btnFormulaire.Location = New System.Drawing.Point(15, 9)
        Me.btnFormulaire.Name = "btnFormulaire"
        Me.btnFormulaire.Size = New System.Drawing.Size(75, 24)
        Me.btnFormulaire.TabIndex = 0
        Me.btnFormulaire.Text = "Formulaire"
        '
        'PanelSeparDestCompte
        '
        Me.PanelSeparDestCompte.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelSeparDestCompte.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelSeparDestCompte.Location = New System.Drawing.Point(0, 205)
        Me.PanelSeparDestCompte.Name = "PanelSeparDestCompte"
        Me.PanelSeparDestCompte.Size = New System.Drawing.Size(538, 9)
        Me.PanelSeparDestCompte.TabIndex = 999
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.gbxCompte)
        Me.PanelControl1.Controls.Add(Me.PanelSeparDestCompte)
        Me.PanelControl1.Controls.Add(Me.gbxDest)
        Me.PanelControl1.Location = New System.Drawing.Point(19, 19)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(538, 600)
        Me.PanelControl1.TabIndex = 0
        '
        'XtraScrollableControl1
        '
        Me.XtraScrollableControl1.Controls.Add(Me.PanelControl1)
        Me.XtraScrollableControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(4, 4)
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(574, 622)
        Me.XtraScrollableControl1.TabIndex = 1000
        '
        'FormDestinataireGroupe
        '
        Me.AllowDrop = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.CancelButton = Me.btnQuitter
        Me.CausesValidation = False
        Me.ClientSize = New System.Drawing.Size(582, 666)
        Me.Controls.Add(Me.XtraScrollableControl1)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.HelpButton = True
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormDestinataireGroupe"
        Me.Padding = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Destinataire"
        CType(Me.gbxDest, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxDest.ResumeLayout(False)
        Me.gbxDest.PerformLayout()
        CType(Me.PanelControlBeneficiaire1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControlBeneficiaire1.ResumeLayout(False)
        Me.PanelControlBeneficiaire1.PerformLayout()
        CType(Me.txtMail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboVilles, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnumCodePostal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAdresse2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRaisonSociale.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAdresse1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnumTelephone.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVille.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbosCodeDest, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.RepositoryItemTextEditLibelle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEditMontant, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEditAuto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEditReference, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbxCaracteristiques, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxCaracteristiques.ResumeLayout(False)
        CType(Me.pnlCaracteristiques, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlCaracteristiques.ResumeLayout(False)
        Me.pnlCaracteristiques.PerformLayout()
        CType(Me.dtpPremierPrel.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpPremierPrel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDernierPrel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnumPeriodicite.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbxDuree, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxDuree.ResumeLayout(False)
        CType(Me.pnlCaracteristiques2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlCaracteristiques2.ResumeLayout(False)
        CType(Me.txtnumNbPrel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radDureePrelPermanents.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDernierPrel.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtpDernierPrel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radDureeNbTotalPrel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCache.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radDureeDernierPrel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlAutresGroupes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlAutresGroupes.ResumeLayout(False)
        CType(Me.GridControlAutreGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSetAutreGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableAutreGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewAutreGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEditAutreAuto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.PanelSeparDestCompte, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.XtraScrollableControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
