Partial Class FormGestionSmartphone
    Inherits DevExpress.XtraEditors.XtraForm

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée via le Concepteur Windows Form.  
    'Ne la modifiez pas via l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormGestionSmartphone))
        Me.GridViewProfil = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colETAT = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemImageComboBoxStatusProfil = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        Me.ImageListValid = New System.Windows.Forms.ImageList(Me.components)
        Me.colProfil = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colEmail = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colValidation = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemCheckEditValidConsult = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
        Me.colConsultation = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridControlProfil = New DevExpress.XtraGrid.GridControl
        Me.RepositoryItemLookUpEditTypeSolde = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Me.lblTitle = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.Panel1 = New DevExpress.XtraEditors.PanelControl
        Me.btnValider = New DevExpress.XtraEditors.SimpleButton
        Me.btnAnnuler = New DevExpress.XtraEditors.SimpleButton
        Me.SimpleButtonSynchro = New DevExpress.XtraEditors.SimpleButton
        Me.GridControlSmartphone = New DevExpress.XtraGrid.GridControl
        Me.GridViewSmartphone = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colState = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemImageComboBoxStatusSmart = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        Me.colSysExploi = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colOTP = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumnSTATE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colETAT_Literal = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colPROFIL_SE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCommentaire = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemTextEdit = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.colIdUnique = New DevExpress.XtraGrid.Columns.GridColumn
        Me.SimpleButtonAdd = New DevExpress.XtraEditors.SimpleButton
        Me.SimpleButtonSuppr = New DevExpress.XtraEditors.SimpleButton
        Me.SimpleButtonActiverSuite = New DevExpress.XtraEditors.SimpleButton
        Me.LabelControlInfoActivation = New DevExpress.XtraEditors.LabelControl
        Me.imgLogoVALNOTRA = New System.Windows.Forms.PictureBox
        Me.Panel2 = New DevExpress.XtraEditors.PanelControl
        Me.imgLogoTurbo = New System.Windows.Forms.PictureBox
        Me.XtraTabControl = New DevExpress.XtraTab.XtraTabControl
        Me.XtraTabPageActivation = New DevExpress.XtraTab.XtraTabPage
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton
        Me.ckeActiverSuite = New DevExpress.XtraEditors.CheckEdit
        Me.XtraTabPageService = New DevExpress.XtraTab.XtraTabPage
        Me.btnSupprimer = New DevExpress.XtraEditors.SimpleButton
        Me.btnModifier = New DevExpress.XtraEditors.SimpleButton
        Me.btnNouveau = New DevExpress.XtraEditors.SimpleButton
        Me.XTCModeSignature = New DevExpress.XtraTab.XtraTabControl
        Me.PANIER = New DevExpress.XtraTab.XtraTabPage
        Me.ListBoxValideur = New DevExpress.XtraEditors.ListBoxControl
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl
        Me.COLLEGE = New DevExpress.XtraTab.XtraTabPage
        Me.LBCSuperSignatairesCollege = New DevExpress.XtraEditors.ListBoxControl
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl
        Me.LBCGroupeA = New DevExpress.XtraEditors.ListBoxControl
        Me.LBCGroupeB = New DevExpress.XtraEditors.ListBoxControl
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl
        Me.P2P = New DevExpress.XtraTab.XtraTabPage
        Me.LBCSuperSignatairesP2P = New DevExpress.XtraEditors.ListBoxControl
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl
        Me.GridControlP2P = New DevExpress.XtraGrid.GridControl
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colProfil1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colProfil2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemImageComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
        Me.RepositoryItemCheckedComboBoxEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit
        Me.RepositoryItemRadioGroup2 = New DevExpress.XtraEditors.Repository.RepositoryItemRadioGroup
        Me.Vide = New DevExpress.XtraTab.XtraTabPage
        Me.GridControlServices = New DevExpress.XtraGrid.GridControl
        Me.GridViewServices = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colSOCIETE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCOMPTE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colOPERATION = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colMONTANT = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RIICCertEbics = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        Me.chkModifProfil = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
        Me.RepositoryItemCheckedComboBoxEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckedComboBoxEdit
        Me.RepositoryItemRadioGroup1 = New DevExpress.XtraEditors.Repository.RepositoryItemRadioGroup
        Me.XtraTabPageOptions = New DevExpress.XtraTab.XtraTabPage
        Me.lblLimitationSmartphoneSuite = New DevExpress.XtraEditors.LabelControl
        Me.sbReinit = New DevExpress.XtraEditors.SimpleButton
        Me.sbTestConnexion = New DevExpress.XtraEditors.SimpleButton
        Me.lblIdSuite_Value = New DevExpress.XtraEditors.LabelControl
        Me.lblIdSuite = New DevExpress.XtraEditors.LabelControl
        Me.GroupControlNbEcritures = New DevExpress.XtraEditors.GroupControl
        Me.ChkSeparationRole = New DevExpress.XtraEditors.CheckEdit
        Me.lblProfilNonAutoriseTransport = New DevExpress.XtraEditors.LabelControl
        Me.CheckEditTransAuto = New DevExpress.XtraEditors.CheckEdit
        Me.ComboBoxEditProfilTransmission = New DevExpress.XtraEditors.ComboBoxEdit
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl
        Me.Label4 = New System.Windows.Forms.Label
        Me.SpinEditNbJourGraphique = New DevExpress.XtraEditors.SpinEdit
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl
        Me.ceSynchroSiSigne = New DevExpress.XtraEditors.CheckEdit
        Me.ComboBoxEditTypeSolde = New DevExpress.XtraEditors.ComboBoxEdit
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl
        Me.SpinEditCycleTSS_Linker = New DevExpress.XtraEditors.SpinEdit
        Me.Label3 = New System.Windows.Forms.Label
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl
        Me.SpinEditNbOpeRemise = New DevExpress.XtraEditors.SpinEdit
        Me.SpinEditNbOpeReleve = New DevExpress.XtraEditors.SpinEdit
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl
        Me.RadioButtonAll = New System.Windows.Forms.RadioButton
        Me.RadioButtonReleve = New System.Windows.Forms.RadioButton
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.cbeCheminDonnees = New DevExpress.XtraEditors.ComboBoxEdit
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl
        Me.LBCSuperSignatairesPanier = New DevExpress.XtraEditors.ListBoxControl
        Me.LBCPanier = New DevExpress.XtraEditors.ListBoxControl
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl
        Me.TimerUpdateGrid = New System.Windows.Forms.Timer(Me.components)
        Me.bgwActivationVALNOTRA = New System.ComponentModel.BackgroundWorker
        CType(Me.GridViewProfil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBoxStatusProfil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEditValidConsult, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControlProfil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEditTypeSolde, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.GridControlSmartphone, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewSmartphone, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBoxStatusSmart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgLogoVALNOTRA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.imgLogoTurbo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl.SuspendLayout()
        Me.XtraTabPageActivation.SuspendLayout()
        CType(Me.ckeActiverSuite.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPageService.SuspendLayout()
        CType(Me.XTCModeSignature, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XTCModeSignature.SuspendLayout()
        Me.PANIER.SuspendLayout()
        CType(Me.ListBoxValideur, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.COLLEGE.SuspendLayout()
        CType(Me.LBCSuperSignatairesCollege, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LBCGroupeA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LBCGroupeB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P2P.SuspendLayout()
        CType(Me.LBCSuperSignatairesP2P, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControlP2P, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckedComboBoxEdit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemRadioGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControlServices, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewServices, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RIICCertEbics, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkModifProfil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckedComboBoxEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemRadioGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPageOptions.SuspendLayout()
        CType(Me.GroupControlNbEcritures, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControlNbEcritures.SuspendLayout()
        CType(Me.ChkSeparationRole.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditTransAuto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxEditProfilTransmission.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpinEditNbJourGraphique.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceSynchroSiSigne.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxEditTypeSolde.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpinEditCycleTSS_Linker.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpinEditNbOpeRemise.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpinEditNbOpeReleve.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbeCheminDonnees.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LBCSuperSignatairesPanier, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LBCPanier, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridViewProfil
        '
        Me.GridViewProfil.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colETAT, Me.colProfil, Me.colEmail, Me.colValidation, Me.colConsultation})
        Me.GridViewProfil.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridViewProfil.GridControl = Me.GridControlProfil
        Me.GridViewProfil.Name = "GridViewProfil"
        Me.GridViewProfil.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridViewProfil.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.GridViewProfil.OptionsView.ShowGroupPanel = False
        Me.GridViewProfil.OptionsView.ShowIndicator = False
        '
        'colETAT
        '
        Me.colETAT.AppearanceCell.Options.UseTextOptions = True
        Me.colETAT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colETAT.AppearanceHeader.Options.UseTextOptions = True
        Me.colETAT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colETAT.Caption = "Etat"
        Me.colETAT.ColumnEdit = Me.RepositoryItemImageComboBoxStatusProfil
        Me.colETAT.FieldName = "ETAT"
        Me.colETAT.ImageAlignment = System.Drawing.StringAlignment.Center
        Me.colETAT.MinWidth = 40
        Me.colETAT.Name = "colETAT"
        Me.colETAT.OptionsColumn.AllowEdit = False
        Me.colETAT.OptionsColumn.AllowSize = False
        Me.colETAT.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        Me.colETAT.Visible = True
        Me.colETAT.VisibleIndex = 0
        Me.colETAT.Width = 51
        '
        'RepositoryItemImageComboBoxStatusProfil
        '
        Me.RepositoryItemImageComboBoxStatusProfil.AutoHeight = False
        Me.RepositoryItemImageComboBoxStatusProfil.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageComboBoxStatusProfil.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.RepositoryItemImageComboBoxStatusProfil.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", 0, 0), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", 1, 1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", 2, 2)})
        Me.RepositoryItemImageComboBoxStatusProfil.LargeImages = Me.ImageListValid
        Me.RepositoryItemImageComboBoxStatusProfil.Name = "RepositoryItemImageComboBoxStatusProfil"
        Me.RepositoryItemImageComboBoxStatusProfil.SmallImages = Me.ImageListValid
        '
        'ImageListValid
        '
        Me.ImageListValid.ImageStream = CType(resources.GetObject("ImageListValid.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageListValid.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageListValid.Images.SetKeyName(0, "red.png")
        Me.ImageListValid.Images.SetKeyName(1, "orange.png")
        Me.ImageListValid.Images.SetKeyName(2, "green.png")
        '
        'colProfil
        '
        Me.colProfil.Caption = "Profil"
        Me.colProfil.FieldName = "PROFIL_SE"
        Me.colProfil.MinWidth = 10
        Me.colProfil.Name = "colProfil"
        Me.colProfil.OptionsColumn.AllowEdit = False
        Me.colProfil.OptionsColumn.AllowSize = False
        Me.colProfil.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        Me.colProfil.Visible = True
        Me.colProfil.VisibleIndex = 1
        Me.colProfil.Width = 217
        '
        'colEmail
        '
        Me.colEmail.Caption = "Email"
        Me.colEmail.FieldName = "ADRESSEMAIL"
        Me.colEmail.MinWidth = 50
        Me.colEmail.Name = "colEmail"
        Me.colEmail.OptionsColumn.AllowSize = False
        Me.colEmail.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        Me.colEmail.Visible = True
        Me.colEmail.VisibleIndex = 2
        Me.colEmail.Width = 320
        '
        'colValidation
        '
        Me.colValidation.Caption = "Validation"
        Me.colValidation.ColumnEdit = Me.RepositoryItemCheckEditValidConsult
        Me.colValidation.FieldName = "VALIDATION"
        Me.colValidation.Name = "colValidation"
        Me.colValidation.Visible = True
        Me.colValidation.VisibleIndex = 3
        Me.colValidation.Width = 96
        '
        'RepositoryItemCheckEditValidConsult
        '
        Me.RepositoryItemCheckEditValidConsult.AutoHeight = False
        Me.RepositoryItemCheckEditValidConsult.Name = "RepositoryItemCheckEditValidConsult"
        '
        'colConsultation
        '
        Me.colConsultation.Caption = "Relevé"
        Me.colConsultation.ColumnEdit = Me.RepositoryItemCheckEditValidConsult
        Me.colConsultation.FieldName = "RELEVE"
        Me.colConsultation.Name = "colConsultation"
        Me.colConsultation.Visible = True
        Me.colConsultation.VisibleIndex = 4
        Me.colConsultation.Width = 92
        '
        'GridControlProfil
        '
        Me.GridControlProfil.DataMember = "DataTableGrille"
        Me.GridControlProfil.Location = New System.Drawing.Point(3, 57)
        Me.GridControlProfil.MainView = Me.GridViewProfil
        Me.GridControlProfil.Name = "GridControlProfil"
        Me.GridControlProfil.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageComboBoxStatusProfil, Me.RepositoryItemCheckEditValidConsult, Me.RepositoryItemLookUpEditTypeSolde})
        Me.GridControlProfil.Size = New System.Drawing.Size(857, 258)
        Me.GridControlProfil.TabIndex = 1003
        Me.GridControlProfil.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewProfil})
        '
        'RepositoryItemLookUpEditTypeSolde
        '
        Me.RepositoryItemLookUpEditTypeSolde.AutoHeight = False
        Me.RepositoryItemLookUpEditTypeSolde.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEditTypeSolde.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("VISU_SOLDE", "Name1")})
        Me.RepositoryItemLookUpEditTypeSolde.DisplayMember = "VISU_SOLDE"
        Me.RepositoryItemLookUpEditTypeSolde.Name = "RepositoryItemLookUpEditTypeSolde"
        Me.RepositoryItemLookUpEditTypeSolde.NullText = "Comptable"
        Me.RepositoryItemLookUpEditTypeSolde.ShowFooter = False
        Me.RepositoryItemLookUpEditTypeSolde.ShowHeader = False
        Me.RepositoryItemLookUpEditTypeSolde.ValueMember = "TYPE_SOLDE"
        '
        'lblTitle
        '
        Me.lblTitle.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(44, Byte), Integer), CType(CType(169, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.lblTitle.Appearance.Options.UseFont = True
        Me.lblTitle.Appearance.Options.UseForeColor = True
        Me.lblTitle.Appearance.Options.UseTextOptions = True
        Me.lblTitle.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblTitle.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblTitle.Location = New System.Drawing.Point(397, 12)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(350, 17)
        Me.lblTitle.TabIndex = 1001
        Me.lblTitle.Text = "Paramétrage Suite Mobile"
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
        Me.LabelControl4.Size = New System.Drawing.Size(1006, 3)
        Me.LabelControl4.TabIndex = 999
        '
        'Panel1
        '
        Me.Panel1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Appearance.Options.UseBackColor = True
        Me.Panel1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel1.Controls.Add(Me.btnValider)
        Me.Panel1.Controls.Add(Me.btnAnnuler)
        Me.Panel1.Controls.Add(Me.LabelControl4)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 602)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1006, 40)
        Me.Panel1.TabIndex = 1000
        '
        'btnValider
        '
        Me.btnValider.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnValider.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnValider.Location = New System.Drawing.Point(814, 9)
        Me.btnValider.Name = "btnValider"
        Me.btnValider.Size = New System.Drawing.Size(87, 26)
        Me.btnValider.TabIndex = 1004
        Me.btnValider.Text = "Valider"
        '
        'btnAnnuler
        '
        Me.btnAnnuler.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAnnuler.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAnnuler.Location = New System.Drawing.Point(907, 9)
        Me.btnAnnuler.Name = "btnAnnuler"
        Me.btnAnnuler.Size = New System.Drawing.Size(87, 26)
        Me.btnAnnuler.TabIndex = 1003
        Me.btnAnnuler.Text = "Annuler"
        '
        'SimpleButtonSynchro
        '
        Me.SimpleButtonSynchro.Image = My.Resources.Resources.refresh___16px
        Me.SimpleButtonSynchro.Location = New System.Drawing.Point(9, 451)
        Me.SimpleButtonSynchro.Name = "SimpleButtonSynchro"
        Me.SimpleButtonSynchro.Size = New System.Drawing.Size(155, 26)
        Me.SimpleButtonSynchro.TabIndex = 1012
        Me.SimpleButtonSynchro.Text = "Synchronisation Complète"
        '
        'GridControlSmartphone
        '
        Me.GridControlSmartphone.DataMember = "DataTableGrille"
        GridLevelNode1.RelationName = "Level1"
        Me.GridControlSmartphone.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1})
        Me.GridControlSmartphone.Location = New System.Drawing.Point(3, 350)
        Me.GridControlSmartphone.MainView = Me.GridViewSmartphone
        Me.GridControlSmartphone.Name = "GridControlSmartphone"
        Me.GridControlSmartphone.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageComboBoxStatusSmart, Me.RepositoryItemTextEdit})
        Me.GridControlSmartphone.Size = New System.Drawing.Size(859, 146)
        Me.GridControlSmartphone.TabIndex = 1005
        Me.GridControlSmartphone.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewSmartphone})
        '
        'GridViewSmartphone
        '
        Me.GridViewSmartphone.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colState, Me.colSysExploi, Me.colOTP, Me.GridColumnSTATE, Me.colETAT_Literal, Me.colPROFIL_SE, Me.colCommentaire, Me.colIdUnique})
        Me.GridViewSmartphone.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridViewSmartphone.GridControl = Me.GridControlSmartphone
        Me.GridViewSmartphone.Name = "GridViewSmartphone"
        Me.GridViewSmartphone.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridViewSmartphone.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.GridViewSmartphone.OptionsView.ShowGroupPanel = False
        Me.GridViewSmartphone.OptionsView.ShowIndicator = False
        '
        'colState
        '
        Me.colState.AppearanceCell.Options.UseTextOptions = True
        Me.colState.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colState.AppearanceHeader.Options.UseTextOptions = True
        Me.colState.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colState.Caption = " "
        Me.colState.ColumnEdit = Me.RepositoryItemImageComboBoxStatusSmart
        Me.colState.FieldName = "ETAT"
        Me.colState.ImageAlignment = System.Drawing.StringAlignment.Center
        Me.colState.MinWidth = 40
        Me.colState.Name = "colState"
        Me.colState.OptionsColumn.AllowEdit = False
        Me.colState.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        Me.colState.Visible = True
        Me.colState.VisibleIndex = 0
        Me.colState.Width = 47
        '
        'RepositoryItemImageComboBoxStatusSmart
        '
        Me.RepositoryItemImageComboBoxStatusSmart.AutoHeight = False
        Me.RepositoryItemImageComboBoxStatusSmart.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageComboBoxStatusSmart.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.RepositoryItemImageComboBoxStatusSmart.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", 0, 0), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", 1, 1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", 2, 2)})
        Me.RepositoryItemImageComboBoxStatusSmart.LargeImages = Me.ImageListValid
        Me.RepositoryItemImageComboBoxStatusSmart.Name = "RepositoryItemImageComboBoxStatusSmart"
        Me.RepositoryItemImageComboBoxStatusSmart.SmallImages = Me.ImageListValid
        '
        'colSysExploi
        '
        Me.colSysExploi.Caption = "Système d'exploitation"
        Me.colSysExploi.FieldName = "OS"
        Me.colSysExploi.MinWidth = 52
        Me.colSysExploi.Name = "colSysExploi"
        Me.colSysExploi.OptionsColumn.AllowEdit = False
        Me.colSysExploi.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        Me.colSysExploi.Visible = True
        Me.colSysExploi.VisibleIndex = 2
        Me.colSysExploi.Width = 260
        '
        'colOTP
        '
        Me.colOTP.AppearanceCell.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.colOTP.AppearanceCell.Options.UseFont = True
        Me.colOTP.Caption = "Code d'association"
        Me.colOTP.FieldName = "OTP"
        Me.colOTP.MinWidth = 50
        Me.colOTP.Name = "colOTP"
        Me.colOTP.OptionsColumn.AllowEdit = False
        Me.colOTP.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        Me.colOTP.Visible = True
        Me.colOTP.VisibleIndex = 3
        Me.colOTP.Width = 192
        '
        'GridColumnSTATE
        '
        Me.GridColumnSTATE.Caption = "State"
        Me.GridColumnSTATE.FieldName = "STATE"
        Me.GridColumnSTATE.Name = "GridColumnSTATE"
        '
        'colETAT_Literal
        '
        Me.colETAT_Literal.Caption = "Etat"
        Me.colETAT_Literal.FieldName = "ETAT_LITERAL"
        Me.colETAT_Literal.Name = "colETAT_Literal"
        Me.colETAT_Literal.OptionsColumn.AllowEdit = False
        Me.colETAT_Literal.Visible = True
        Me.colETAT_Literal.VisibleIndex = 1
        Me.colETAT_Literal.Width = 84
        '
        'colPROFIL_SE
        '
        Me.colPROFIL_SE.Caption = "PROFIL_SE"
        Me.colPROFIL_SE.FieldName = "PROFIL_SE"
        Me.colPROFIL_SE.Name = "colPROFIL_SE"
        '
        'colCommentaire
        '
        Me.colCommentaire.Caption = "Nom de l'équipement"
        Me.colCommentaire.ColumnEdit = Me.RepositoryItemTextEdit
        Me.colCommentaire.FieldName = "COMMENTAIRE"
        Me.colCommentaire.Name = "colCommentaire"
        Me.colCommentaire.Visible = True
        Me.colCommentaire.VisibleIndex = 4
        Me.colCommentaire.Width = 152
        '
        'RepositoryItemTextEdit
        '
        Me.RepositoryItemTextEdit.AutoHeight = False
        Me.RepositoryItemTextEdit.MaxLength = 25
        Me.RepositoryItemTextEdit.Name = "RepositoryItemTextEdit"
        '
        'colIdUnique
        '
        Me.colIdUnique.Caption = "Identifiant unique"
        Me.colIdUnique.FieldName = "ID_TSS"
        Me.colIdUnique.Name = "colIdUnique"
        Me.colIdUnique.OptionsColumn.AllowEdit = False
        Me.colIdUnique.Visible = True
        Me.colIdUnique.VisibleIndex = 5
        Me.colIdUnique.Width = 120
        '
        'SimpleButtonAdd
        '
        Me.SimpleButtonAdd.Image = My.Resources.Resources.window_add
        Me.SimpleButtonAdd.Location = New System.Drawing.Point(3, 321)
        Me.SimpleButtonAdd.Name = "SimpleButtonAdd"
        Me.SimpleButtonAdd.Size = New System.Drawing.Size(146, 23)
        Me.SimpleButtonAdd.TabIndex = 1006
        Me.SimpleButtonAdd.Text = "Ajouter une association"
        '
        'SimpleButtonSuppr
        '
        Me.SimpleButtonSuppr.Image = My.Resources.Resources.delete2
        Me.SimpleButtonSuppr.Location = New System.Drawing.Point(156, 321)
        Me.SimpleButtonSuppr.Name = "SimpleButtonSuppr"
        Me.SimpleButtonSuppr.Size = New System.Drawing.Size(156, 23)
        Me.SimpleButtonSuppr.TabIndex = 1007
        Me.SimpleButtonSuppr.Text = "Supprimer l'association"
        '
        'SimpleButtonActiverSuite
        '
        Me.SimpleButtonActiverSuite.Enabled = False
        Me.SimpleButtonActiverSuite.Location = New System.Drawing.Point(242, 15)
        Me.SimpleButtonActiverSuite.Name = "SimpleButtonActiverSuite"
        Me.SimpleButtonActiverSuite.Size = New System.Drawing.Size(88, 28)
        Me.SimpleButtonActiverSuite.TabIndex = 1010
        Me.SimpleButtonActiverSuite.Text = "S'enregistrer"
        '
        'LabelControlInfoActivation
        '
        Me.LabelControlInfoActivation.Location = New System.Drawing.Point(549, 136)
        Me.LabelControlInfoActivation.Name = "LabelControlInfoActivation"
        Me.LabelControlInfoActivation.Size = New System.Drawing.Size(0, 13)
        Me.LabelControlInfoActivation.TabIndex = 1011
        '
        'imgLogoVALNOTRA
        '
        Me.imgLogoVALNOTRA.BackColor = System.Drawing.Color.Silver
        Me.imgLogoVALNOTRA.Image = CType(resources.GetObject("imgLogoVALNOTRA.Image"), System.Drawing.Image)
        Me.imgLogoVALNOTRA.Location = New System.Drawing.Point(8, 12)
        Me.imgLogoVALNOTRA.Name = "imgLogoVALNOTRA"
        Me.imgLogoVALNOTRA.Size = New System.Drawing.Size(115, 72)
        Me.imgLogoVALNOTRA.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.imgLogoVALNOTRA.TabIndex = 1012
        Me.imgLogoVALNOTRA.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel2.Appearance.BackColor2 = System.Drawing.Color.White
        Me.Panel2.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.Panel2.Appearance.Options.UseBackColor = True
        Me.Panel2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel2.Controls.Add(Me.imgLogoTurbo)
        Me.Panel2.Controls.Add(Me.imgLogoVALNOTRA)
        Me.Panel2.Controls.Add(Me.LabelControlInfoActivation)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.Panel2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(132, 602)
        Me.Panel2.TabIndex = 1014
        '
        'imgLogoTurbo
        '
        Me.imgLogoTurbo.BackColor = System.Drawing.Color.Transparent
        Me.imgLogoTurbo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.imgLogoTurbo.Image = CType(resources.GetObject("imgLogoTurbo.Image"), System.Drawing.Image)
        Me.imgLogoTurbo.Location = New System.Drawing.Point(0, 567)
        Me.imgLogoTurbo.Name = "imgLogoTurbo"
        Me.imgLogoTurbo.Size = New System.Drawing.Size(132, 35)
        Me.imgLogoTurbo.TabIndex = 999
        Me.imgLogoTurbo.TabStop = False
        '
        'XtraTabControl
        '
        Me.XtraTabControl.Location = New System.Drawing.Point(132, 74)
        Me.XtraTabControl.Name = "XtraTabControl"
        Me.XtraTabControl.SelectedTabPage = Me.XtraTabPageActivation
        Me.XtraTabControl.Size = New System.Drawing.Size(874, 528)
        Me.XtraTabControl.TabIndex = 1015
        Me.XtraTabControl.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPageActivation, Me.XtraTabPageService, Me.XtraTabPageOptions})
        '
        'XtraTabPageActivation
        '
        Me.XtraTabPageActivation.Controls.Add(Me.SimpleButton1)
        Me.XtraTabPageActivation.Controls.Add(Me.ckeActiverSuite)
        Me.XtraTabPageActivation.Controls.Add(Me.GridControlProfil)
        Me.XtraTabPageActivation.Controls.Add(Me.GridControlSmartphone)
        Me.XtraTabPageActivation.Controls.Add(Me.SimpleButtonActiverSuite)
        Me.XtraTabPageActivation.Controls.Add(Me.SimpleButtonAdd)
        Me.XtraTabPageActivation.Controls.Add(Me.SimpleButtonSuppr)
        Me.XtraTabPageActivation.Name = "XtraTabPageActivation"
        Me.XtraTabPageActivation.Size = New System.Drawing.Size(867, 499)
        Me.XtraTabPageActivation.Text = "Activation et Association"
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Image = My.Resources.Resources.mail16x16
        Me.SimpleButton1.Location = New System.Drawing.Point(318, 321)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(156, 23)
        Me.SimpleButton1.TabIndex = 1013
        Me.SimpleButton1.Text = "Générer un mail"
        '
        'ckeActiverSuite
        '
        Me.ckeActiverSuite.EditValue = True
        Me.ckeActiverSuite.Location = New System.Drawing.Point(3, 19)
        Me.ckeActiverSuite.Name = "ckeActiverSuite"
        Me.ckeActiverSuite.Properties.Caption = "Activer Suite Mobile"
        Me.ckeActiverSuite.Size = New System.Drawing.Size(228, 19)
        Me.ckeActiverSuite.TabIndex = 1012
        '
        'XtraTabPageService
        '
        Me.XtraTabPageService.Controls.Add(Me.btnSupprimer)
        Me.XtraTabPageService.Controls.Add(Me.btnModifier)
        Me.XtraTabPageService.Controls.Add(Me.btnNouveau)
        Me.XtraTabPageService.Controls.Add(Me.XTCModeSignature)
        Me.XtraTabPageService.Controls.Add(Me.GridControlServices)
        Me.XtraTabPageService.Name = "XtraTabPageService"
        Me.XtraTabPageService.Size = New System.Drawing.Size(867, 499)
        Me.XtraTabPageService.Text = "Services"
        '
        'btnSupprimer
        '
        Me.btnSupprimer.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSupprimer.Appearance.Options.UseTextOptions = True
        Me.btnSupprimer.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.btnSupprimer.Image = My.Resources.Resources.delete2
        Me.btnSupprimer.Location = New System.Drawing.Point(287, 13)
        Me.btnSupprimer.Name = "btnSupprimer"
        Me.btnSupprimer.Size = New System.Drawing.Size(130, 25)
        Me.btnSupprimer.TabIndex = 1010
        Me.btnSupprimer.Tag = "SUPPRIMER"
        Me.btnSupprimer.Text = "Supprimer"
        '
        'btnModifier
        '
        Me.btnModifier.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnModifier.Appearance.Options.UseTextOptions = True
        Me.btnModifier.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.btnModifier.Image = My.Resources.Resources.document_edit
        Me.btnModifier.Location = New System.Drawing.Point(151, 13)
        Me.btnModifier.Name = "btnModifier"
        Me.btnModifier.Size = New System.Drawing.Size(130, 25)
        Me.btnModifier.TabIndex = 1011
        Me.btnModifier.Tag = "MODIFIER"
        Me.btnModifier.Text = "Modifier"
        '
        'btnNouveau
        '
        Me.btnNouveau.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNouveau.Appearance.Options.UseTextOptions = True
        Me.btnNouveau.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.btnNouveau.Image = My.Resources.Resources.window_add
        Me.btnNouveau.Location = New System.Drawing.Point(15, 13)
        Me.btnNouveau.Name = "btnNouveau"
        Me.btnNouveau.Size = New System.Drawing.Size(130, 25)
        Me.btnNouveau.TabIndex = 1012
        Me.btnNouveau.Tag = "NOUVEAU"
        Me.btnNouveau.Text = "Nouveau service ..."
        '
        'XTCModeSignature
        '
        Me.XTCModeSignature.Location = New System.Drawing.Point(349, 346)
        Me.XTCModeSignature.Name = "XTCModeSignature"
        Me.XTCModeSignature.SelectedTabPage = Me.PANIER
        Me.XTCModeSignature.ShowTabHeader = DevExpress.Utils.DefaultBoolean.[False]
        Me.XTCModeSignature.Size = New System.Drawing.Size(176, 150)
        Me.XTCModeSignature.TabIndex = 1014
        Me.XTCModeSignature.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.PANIER, Me.COLLEGE, Me.P2P, Me.Vide})
        '
        'PANIER
        '
        Me.PANIER.Controls.Add(Me.ListBoxValideur)
        Me.PANIER.Controls.Add(Me.LabelControl7)
        Me.PANIER.Name = "PANIER"
        Me.PANIER.Size = New System.Drawing.Size(169, 143)
        Me.PANIER.Text = "Panier"
        '
        'ListBoxValideur
        '
        Me.ListBoxValideur.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListBoxValideur.Location = New System.Drawing.Point(3, 22)
        Me.ListBoxValideur.Name = "ListBoxValideur"
        Me.ListBoxValideur.Size = New System.Drawing.Size(163, 118)
        Me.ListBoxValideur.TabIndex = 1017
        '
        'LabelControl7
        '
        Me.LabelControl7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl7.LineVisible = True
        Me.LabelControl7.Location = New System.Drawing.Point(3, 3)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(163, 13)
        Me.LabelControl7.TabIndex = 1016
        Me.LabelControl7.Text = "Liste des valideurs"
        '
        'COLLEGE
        '
        Me.COLLEGE.Controls.Add(Me.LBCSuperSignatairesCollege)
        Me.COLLEGE.Controls.Add(Me.LabelControl10)
        Me.COLLEGE.Controls.Add(Me.LBCGroupeA)
        Me.COLLEGE.Controls.Add(Me.LBCGroupeB)
        Me.COLLEGE.Controls.Add(Me.LabelControl11)
        Me.COLLEGE.Name = "COLLEGE"
        Me.COLLEGE.Size = New System.Drawing.Size(169, 143)
        Me.COLLEGE.Text = "College"
        '
        'LBCSuperSignatairesCollege
        '
        Me.LBCSuperSignatairesCollege.Location = New System.Drawing.Point(96, 28)
        Me.LBCSuperSignatairesCollege.Name = "LBCSuperSignatairesCollege"
        Me.LBCSuperSignatairesCollege.Size = New System.Drawing.Size(181, 95)
        Me.LBCSuperSignatairesCollege.TabIndex = 1019
        '
        'LabelControl10
        '
        Me.LabelControl10.Location = New System.Drawing.Point(106, 9)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(162, 13)
        Me.LabelControl10.TabIndex = 1018
        Me.LabelControl10.Text = "Confirmation par Simple Signature"
        '
        'LBCGroupeA
        '
        Me.LBCGroupeA.Location = New System.Drawing.Point(425, 27)
        Me.LBCGroupeA.Name = "LBCGroupeA"
        Me.LBCGroupeA.Size = New System.Drawing.Size(181, 95)
        Me.LBCGroupeA.TabIndex = 1014
        '
        'LBCGroupeB
        '
        Me.LBCGroupeB.Location = New System.Drawing.Point(626, 27)
        Me.LBCGroupeB.Name = "LBCGroupeB"
        Me.LBCGroupeB.Size = New System.Drawing.Size(181, 95)
        Me.LBCGroupeB.TabIndex = 1013
        '
        'LabelControl11
        '
        Me.LabelControl11.Location = New System.Drawing.Point(515, 9)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(210, 13)
        Me.LabelControl11.TabIndex = 1010
        Me.LabelControl11.Text = "Collège - Confirmation par Double Signature"
        '
        'P2P
        '
        Me.P2P.Controls.Add(Me.LBCSuperSignatairesP2P)
        Me.P2P.Controls.Add(Me.LabelControl12)
        Me.P2P.Controls.Add(Me.LabelControl13)
        Me.P2P.Controls.Add(Me.GridControlP2P)
        Me.P2P.Name = "P2P"
        Me.P2P.Size = New System.Drawing.Size(169, 143)
        Me.P2P.Text = "Liaisons"
        '
        'LBCSuperSignatairesP2P
        '
        Me.LBCSuperSignatairesP2P.Location = New System.Drawing.Point(96, 28)
        Me.LBCSuperSignatairesP2P.Name = "LBCSuperSignatairesP2P"
        Me.LBCSuperSignatairesP2P.Size = New System.Drawing.Size(181, 95)
        Me.LBCSuperSignatairesP2P.TabIndex = 1021
        '
        'LabelControl12
        '
        Me.LabelControl12.Location = New System.Drawing.Point(106, 9)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(162, 13)
        Me.LabelControl12.TabIndex = 1020
        Me.LabelControl12.Text = "Confirmation par Simple Signature"
        '
        'LabelControl13
        '
        Me.LabelControl13.Appearance.Options.UseTextOptions = True
        Me.LabelControl13.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LabelControl13.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl13.Location = New System.Drawing.Point(396, 7)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(418, 15)
        Me.LabelControl13.TabIndex = 1012
        Me.LabelControl13.Text = "Couples - Confirmation par Double Signature"
        '
        'GridControlP2P
        '
        Me.GridControlP2P.DataMember = "DataTableP2P"
        Me.GridControlP2P.Location = New System.Drawing.Point(396, 28)
        Me.GridControlP2P.MainView = Me.GridView1
        Me.GridControlP2P.Name = "GridControlP2P"
        Me.GridControlP2P.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageComboBox1, Me.RepositoryItemCheckEdit1, Me.RepositoryItemCheckedComboBoxEdit2, Me.RepositoryItemRadioGroup2})
        Me.GridControlP2P.Size = New System.Drawing.Size(418, 95)
        Me.GridControlP2P.TabIndex = 1010
        Me.GridControlP2P.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colProfil1, Me.colProfil2})
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.GridControl = Me.GridControlP2P
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.GridView1.OptionsView.ShowColumnHeaders = False
        Me.GridView1.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.OptionsView.ShowIndicator = False
        '
        'colProfil1
        '
        Me.colProfil1.AppearanceCell.Options.UseTextOptions = True
        Me.colProfil1.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colProfil1.Caption = "Premier Profil"
        Me.colProfil1.FieldName = "PROFIL_SE_1"
        Me.colProfil1.Name = "colProfil1"
        Me.colProfil1.OptionsColumn.AllowEdit = False
        Me.colProfil1.Visible = True
        Me.colProfil1.VisibleIndex = 0
        '
        'colProfil2
        '
        Me.colProfil2.AppearanceCell.Options.UseTextOptions = True
        Me.colProfil2.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colProfil2.Caption = "Deuxième Profil"
        Me.colProfil2.FieldName = "PROFIL_SE_2"
        Me.colProfil2.Name = "colProfil2"
        Me.colProfil2.OptionsColumn.AllowEdit = False
        Me.colProfil2.Visible = True
        Me.colProfil2.VisibleIndex = 1
        '
        'RepositoryItemImageComboBox1
        '
        Me.RepositoryItemImageComboBox1.Appearance.Options.UseTextOptions = True
        Me.RepositoryItemImageComboBox1.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.RepositoryItemImageComboBox1.AutoHeight = False
        Me.RepositoryItemImageComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageComboBox1.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.RepositoryItemImageComboBox1.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", 0, 0), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", 1, 1)})
        Me.RepositoryItemImageComboBox1.Name = "RepositoryItemImageComboBox1"
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.AutoHeight = False
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'RepositoryItemCheckedComboBoxEdit2
        '
        Me.RepositoryItemCheckedComboBoxEdit2.AutoHeight = False
        Me.RepositoryItemCheckedComboBoxEdit2.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCheckedComboBoxEdit2.Name = "RepositoryItemCheckedComboBoxEdit2"
        '
        'RepositoryItemRadioGroup2
        '
        Me.RepositoryItemRadioGroup2.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem, New DevExpress.XtraEditors.Controls.RadioGroupItem, New DevExpress.XtraEditors.Controls.RadioGroupItem})
        Me.RepositoryItemRadioGroup2.Name = "RepositoryItemRadioGroup2"
        '
        'Vide
        '
        Me.Vide.Name = "Vide"
        Me.Vide.Size = New System.Drawing.Size(169, 143)
        Me.Vide.Text = "Vide"
        '
        'GridControlServices
        '
        Me.GridControlServices.DataMember = "DataTableGrilleServices"
        Me.GridControlServices.Location = New System.Drawing.Point(15, 44)
        Me.GridControlServices.MainView = Me.GridViewServices
        Me.GridControlServices.Name = "GridControlServices"
        Me.GridControlServices.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RIICCertEbics, Me.chkModifProfil, Me.RepositoryItemCheckedComboBoxEdit1, Me.RepositoryItemRadioGroup1})
        Me.GridControlServices.Size = New System.Drawing.Size(826, 296)
        Me.GridControlServices.TabIndex = 1013
        Me.GridControlServices.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewServices})
        '
        'GridViewServices
        '
        Me.GridViewServices.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colSOCIETE, Me.colCOMPTE, Me.colOPERATION, Me.colMONTANT})
        Me.GridViewServices.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridViewServices.GridControl = Me.GridControlServices
        Me.GridViewServices.Name = "GridViewServices"
        Me.GridViewServices.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridViewServices.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.GridViewServices.OptionsView.ShowGroupPanel = False
        Me.GridViewServices.OptionsView.ShowIndicator = False
        '
        'colSOCIETE
        '
        Me.colSOCIETE.Caption = "Société"
        Me.colSOCIETE.FieldName = "SOC_NOM"
        Me.colSOCIETE.ImageAlignment = System.Drawing.StringAlignment.Center
        Me.colSOCIETE.MinWidth = 40
        Me.colSOCIETE.Name = "colSOCIETE"
        Me.colSOCIETE.OptionsColumn.AllowEdit = False
        Me.colSOCIETE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.colSOCIETE.OptionsColumn.AllowSize = False
        Me.colSOCIETE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        Me.colSOCIETE.Visible = True
        Me.colSOCIETE.VisibleIndex = 0
        Me.colSOCIETE.Width = 100
        '
        'colCOMPTE
        '
        Me.colCOMPTE.Caption = "Compte"
        Me.colCOMPTE.FieldName = "DOS_INTITULE"
        Me.colCOMPTE.MinWidth = 52
        Me.colCOMPTE.Name = "colCOMPTE"
        Me.colCOMPTE.OptionsColumn.AllowEdit = False
        Me.colCOMPTE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.colCOMPTE.OptionsColumn.AllowSize = False
        Me.colCOMPTE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        Me.colCOMPTE.Visible = True
        Me.colCOMPTE.VisibleIndex = 1
        Me.colCOMPTE.Width = 86
        '
        'colOPERATION
        '
        Me.colOPERATION.Caption = "Opération"
        Me.colOPERATION.FieldName = "LIBELLE"
        Me.colOPERATION.MinWidth = 50
        Me.colOPERATION.Name = "colOPERATION"
        Me.colOPERATION.OptionsColumn.AllowEdit = False
        Me.colOPERATION.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.colOPERATION.OptionsColumn.AllowSize = False
        Me.colOPERATION.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        Me.colOPERATION.Visible = True
        Me.colOPERATION.VisibleIndex = 2
        Me.colOPERATION.Width = 88
        '
        'colMONTANT
        '
        Me.colMONTANT.AppearanceHeader.Options.UseTextOptions = True
        Me.colMONTANT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colMONTANT.Caption = "Montant Seuil"
        Me.colMONTANT.DisplayFormat.FormatString = "#,###,###,##0 €"
        Me.colMONTANT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colMONTANT.FieldName = "MONTANT"
        Me.colMONTANT.Name = "colMONTANT"
        Me.colMONTANT.OptionsColumn.AllowEdit = False
        Me.colMONTANT.OptionsColumn.AllowSize = False
        Me.colMONTANT.Visible = True
        Me.colMONTANT.VisibleIndex = 3
        Me.colMONTANT.Width = 71
        '
        'RIICCertEbics
        '
        Me.RIICCertEbics.Appearance.Options.UseTextOptions = True
        Me.RIICCertEbics.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.RIICCertEbics.AutoHeight = False
        Me.RIICCertEbics.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RIICCertEbics.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.RIICCertEbics.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", 0, 0), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", 1, 1)})
        Me.RIICCertEbics.Name = "RIICCertEbics"
        '
        'chkModifProfil
        '
        Me.chkModifProfil.AutoHeight = False
        Me.chkModifProfil.Name = "chkModifProfil"
        '
        'RepositoryItemCheckedComboBoxEdit1
        '
        Me.RepositoryItemCheckedComboBoxEdit1.AutoHeight = False
        Me.RepositoryItemCheckedComboBoxEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemCheckedComboBoxEdit1.Name = "RepositoryItemCheckedComboBoxEdit1"
        '
        'RepositoryItemRadioGroup1
        '
        Me.RepositoryItemRadioGroup1.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem, New DevExpress.XtraEditors.Controls.RadioGroupItem, New DevExpress.XtraEditors.Controls.RadioGroupItem})
        Me.RepositoryItemRadioGroup1.Name = "RepositoryItemRadioGroup1"
        '
        'XtraTabPageOptions
        '
        Me.XtraTabPageOptions.Controls.Add(Me.lblLimitationSmartphoneSuite)
        Me.XtraTabPageOptions.Controls.Add(Me.sbReinit)
        Me.XtraTabPageOptions.Controls.Add(Me.SimpleButtonSynchro)
        Me.XtraTabPageOptions.Controls.Add(Me.sbTestConnexion)
        Me.XtraTabPageOptions.Controls.Add(Me.lblIdSuite_Value)
        Me.XtraTabPageOptions.Controls.Add(Me.lblIdSuite)
        Me.XtraTabPageOptions.Controls.Add(Me.GroupControlNbEcritures)
        Me.XtraTabPageOptions.Name = "XtraTabPageOptions"
        Me.XtraTabPageOptions.Size = New System.Drawing.Size(867, 499)
        Me.XtraTabPageOptions.Text = "Options"
        '
        'lblLimitationSmartphoneSuite
        '
        Me.lblLimitationSmartphoneSuite.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.lblLimitationSmartphoneSuite.Appearance.Options.UseForeColor = True
        Me.lblLimitationSmartphoneSuite.Appearance.Options.UseTextOptions = True
        Me.lblLimitationSmartphoneSuite.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblLimitationSmartphoneSuite.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblLimitationSmartphoneSuite.Location = New System.Drawing.Point(596, 483)
        Me.lblLimitationSmartphoneSuite.Name = "lblLimitationSmartphoneSuite"
        Me.lblLimitationSmartphoneSuite.Size = New System.Drawing.Size(264, 13)
        Me.lblLimitationSmartphoneSuite.TabIndex = 1014
        Me.lblLimitationSmartphoneSuite.Text = "Numéro de série limité à 6 Smartphones"
        Me.lblLimitationSmartphoneSuite.Visible = False
        '
        'sbReinit
        '
        Me.sbReinit.Image = My.Resources.Resources.alerte
        Me.sbReinit.Location = New System.Drawing.Point(760, 451)
        Me.sbReinit.Name = "sbReinit"
        Me.sbReinit.Size = New System.Drawing.Size(100, 26)
        Me.sbReinit.TabIndex = 1013
        Me.sbReinit.Text = "Réinitialisation"
        '
        'sbTestConnexion
        '
        Me.sbTestConnexion.Image = My.Resources.Resources.client_network
        Me.sbTestConnexion.Location = New System.Drawing.Point(741, 10)
        Me.sbTestConnexion.Name = "sbTestConnexion"
        Me.sbTestConnexion.Size = New System.Drawing.Size(119, 23)
        Me.sbTestConnexion.TabIndex = 5
        Me.sbTestConnexion.Text = "Test de connexion"
        '
        'lblIdSuite_Value
        '
        Me.lblIdSuite_Value.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.lblIdSuite_Value.Appearance.Options.UseForeColor = True
        Me.lblIdSuite_Value.Location = New System.Drawing.Point(107, 483)
        Me.lblIdSuite_Value.Name = "lblIdSuite_Value"
        Me.lblIdSuite_Value.Size = New System.Drawing.Size(92, 13)
        Me.lblIdSuite_Value.TabIndex = 4
        Me.lblIdSuite_Value.Text = "Identifiant unique :"
        '
        'lblIdSuite
        '
        Me.lblIdSuite.Appearance.ForeColor = System.Drawing.Color.DimGray
        Me.lblIdSuite.Appearance.Options.UseForeColor = True
        Me.lblIdSuite.Location = New System.Drawing.Point(9, 483)
        Me.lblIdSuite.Name = "lblIdSuite"
        Me.lblIdSuite.Size = New System.Drawing.Size(92, 13)
        Me.lblIdSuite.TabIndex = 3
        Me.lblIdSuite.Text = "Identifiant unique :"
        '
        'GroupControlNbEcritures
        '
        Me.GroupControlNbEcritures.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.GroupControlNbEcritures.Controls.Add(Me.ChkSeparationRole)
        Me.GroupControlNbEcritures.Controls.Add(Me.lblProfilNonAutoriseTransport)
        Me.GroupControlNbEcritures.Controls.Add(Me.CheckEditTransAuto)
        Me.GroupControlNbEcritures.Controls.Add(Me.ComboBoxEditProfilTransmission)
        Me.GroupControlNbEcritures.Controls.Add(Me.LabelControl17)
        Me.GroupControlNbEcritures.Controls.Add(Me.Label4)
        Me.GroupControlNbEcritures.Controls.Add(Me.SpinEditNbJourGraphique)
        Me.GroupControlNbEcritures.Controls.Add(Me.LabelControl16)
        Me.GroupControlNbEcritures.Controls.Add(Me.ceSynchroSiSigne)
        Me.GroupControlNbEcritures.Controls.Add(Me.ComboBoxEditTypeSolde)
        Me.GroupControlNbEcritures.Controls.Add(Me.LabelControl14)
        Me.GroupControlNbEcritures.Controls.Add(Me.SpinEditCycleTSS_Linker)
        Me.GroupControlNbEcritures.Controls.Add(Me.Label3)
        Me.GroupControlNbEcritures.Controls.Add(Me.LabelControl9)
        Me.GroupControlNbEcritures.Controls.Add(Me.SpinEditNbOpeRemise)
        Me.GroupControlNbEcritures.Controls.Add(Me.SpinEditNbOpeReleve)
        Me.GroupControlNbEcritures.Controls.Add(Me.LabelControl5)
        Me.GroupControlNbEcritures.Controls.Add(Me.RadioButtonAll)
        Me.GroupControlNbEcritures.Controls.Add(Me.RadioButtonReleve)
        Me.GroupControlNbEcritures.Controls.Add(Me.Label2)
        Me.GroupControlNbEcritures.Controls.Add(Me.Label1)
        Me.GroupControlNbEcritures.Controls.Add(Me.LabelControl3)
        Me.GroupControlNbEcritures.Controls.Add(Me.LabelControl2)
        Me.GroupControlNbEcritures.Controls.Add(Me.LabelControl1)
        Me.GroupControlNbEcritures.Location = New System.Drawing.Point(9, 10)
        Me.GroupControlNbEcritures.Name = "GroupControlNbEcritures"
        Me.GroupControlNbEcritures.ShowCaption = False
        Me.GroupControlNbEcritures.Size = New System.Drawing.Size(726, 435)
        Me.GroupControlNbEcritures.TabIndex = 0
        '
        'ChkSeparationRole
        '
        Me.ChkSeparationRole.Location = New System.Drawing.Point(4, 194)
        Me.ChkSeparationRole.Name = "ChkSeparationRole"
        Me.ChkSeparationRole.Properties.Caption = "Séparation des roles signataire et valideur pour un même flux"
        Me.ChkSeparationRole.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ChkSeparationRole.Size = New System.Drawing.Size(339, 19)
        Me.ChkSeparationRole.TabIndex = 23
        Me.ChkSeparationRole.ToolTip = "Si cette case est cochée, un fichier ne pourra pas être signé et validé par une m" & _
            "ême personne."
        '
        'lblProfilNonAutoriseTransport
        '
        Me.lblProfilNonAutoriseTransport.Appearance.ForeColor = System.Drawing.Color.Red
        Me.lblProfilNonAutoriseTransport.Appearance.Options.UseForeColor = True
        Me.lblProfilNonAutoriseTransport.Location = New System.Drawing.Point(349, 366)
        Me.lblProfilNonAutoriseTransport.Name = "lblProfilNonAutoriseTransport"
        Me.lblProfilNonAutoriseTransport.Size = New System.Drawing.Size(211, 13)
        Me.lblProfilNonAutoriseTransport.TabIndex = 22
        Me.lblProfilNonAutoriseTransport.Text = "Profil non autorisé au transport (Parapheur)"
        Me.lblProfilNonAutoriseTransport.Visible = False
        '
        'CheckEditTransAuto
        '
        Me.CheckEditTransAuto.Location = New System.Drawing.Point(4, 338)
        Me.CheckEditTransAuto.Name = "CheckEditTransAuto"
        Me.CheckEditTransAuto.Properties.Caption = "Activer la transmission automatique des flux validés et signés"
        Me.CheckEditTransAuto.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.CheckEditTransAuto.Size = New System.Drawing.Size(339, 19)
        Me.CheckEditTransAuto.TabIndex = 21
        '
        'ComboBoxEditProfilTransmission
        '
        Me.ComboBoxEditProfilTransmission.EditValue = "Aucun"
        Me.ComboBoxEditProfilTransmission.Enabled = False
        Me.ComboBoxEditProfilTransmission.Location = New System.Drawing.Point(243, 363)
        Me.ComboBoxEditProfilTransmission.Name = "ComboBoxEditProfilTransmission"
        Me.ComboBoxEditProfilTransmission.Properties.Appearance.Options.UseTextOptions = True
        Me.ComboBoxEditProfilTransmission.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ComboBoxEditProfilTransmission.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboBoxEditProfilTransmission.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.ComboBoxEditProfilTransmission.Size = New System.Drawing.Size(100, 20)
        Me.ComboBoxEditProfilTransmission.TabIndex = 20
        '
        'LabelControl17
        '
        Me.LabelControl17.Location = New System.Drawing.Point(6, 366)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(126, 13)
        Me.LabelControl17.TabIndex = 19
        Me.LabelControl17.Text = "Profil de télétransmission :"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label4.Location = New System.Drawing.Point(3, 322)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(180, 13)
        Me.Label4.TabIndex = 18
        Me.Label4.Text = "Télétransmission automatique"
        '
        'SpinEditNbJourGraphique
        '
        Me.SpinEditNbJourGraphique.EditValue = New Decimal(New Integer() {50, 0, 0, 0})
        Me.SpinEditNbJourGraphique.Location = New System.Drawing.Point(562, 104)
        Me.SpinEditNbJourGraphique.Name = "SpinEditNbJourGraphique"
        Me.SpinEditNbJourGraphique.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.SpinEditNbJourGraphique.Properties.DisplayFormat.FormatString = "### Jour(s)"
        Me.SpinEditNbJourGraphique.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.SpinEditNbJourGraphique.Properties.EditFormat.FormatString = "### Jour(s)"
        Me.SpinEditNbJourGraphique.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.SpinEditNbJourGraphique.Properties.IsFloatValue = False
        Me.SpinEditNbJourGraphique.Properties.Mask.EditMask = "###"
        Me.SpinEditNbJourGraphique.Properties.MaxValue = New Decimal(New Integer() {365, 0, 0, 0})
        Me.SpinEditNbJourGraphique.Properties.MinValue = New Decimal(New Integer() {10, 0, 0, 0})
        Me.SpinEditNbJourGraphique.Size = New System.Drawing.Size(141, 20)
        Me.SpinEditNbJourGraphique.TabIndex = 17
        '
        'LabelControl16
        '
        Me.LabelControl16.Location = New System.Drawing.Point(429, 105)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(127, 13)
        Me.LabelControl16.TabIndex = 16
        Me.LabelControl16.Text = "Profondeur du graphique :"
        '
        'ceSynchroSiSigne
        '
        Me.ceSynchroSiSigne.Location = New System.Drawing.Point(427, 194)
        Me.ceSynchroSiSigne.Name = "ceSynchroSiSigne"
        Me.ceSynchroSiSigne.Properties.Caption = "Synchronisation des flux signés uniquement"
        Me.ceSynchroSiSigne.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ceSynchroSiSigne.Size = New System.Drawing.Size(276, 19)
        Me.ceSynchroSiSigne.TabIndex = 15
        '
        'ComboBoxEditTypeSolde
        '
        Me.ComboBoxEditTypeSolde.EditValue = "Solde relevé"
        Me.ComboBoxEditTypeSolde.Location = New System.Drawing.Point(561, 52)
        Me.ComboBoxEditTypeSolde.Name = "ComboBoxEditTypeSolde"
        Me.ComboBoxEditTypeSolde.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboBoxEditTypeSolde.Properties.Items.AddRange(New Object() {"Solde relevé", "Solde comptable calculé", "Solde valeur calculé"})
        Me.ComboBoxEditTypeSolde.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.ComboBoxEditTypeSolde.Size = New System.Drawing.Size(142, 20)
        Me.ComboBoxEditTypeSolde.TabIndex = 14
        '
        'LabelControl14
        '
        Me.LabelControl14.Location = New System.Drawing.Point(429, 55)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(69, 13)
        Me.LabelControl14.TabIndex = 13
        Me.LabelControl14.Text = "Solde affiché :"
        '
        'SpinEditCycleTSS_Linker
        '
        Me.SpinEditCycleTSS_Linker.EditValue = New Decimal(New Integer() {10, 0, 0, 0})
        Me.SpinEditCycleTSS_Linker.Location = New System.Drawing.Point(243, 280)
        Me.SpinEditCycleTSS_Linker.Name = "SpinEditCycleTSS_Linker"
        Me.SpinEditCycleTSS_Linker.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.SpinEditCycleTSS_Linker.Properties.DisplayFormat.FormatString = "### min"
        Me.SpinEditCycleTSS_Linker.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.SpinEditCycleTSS_Linker.Properties.EditFormat.FormatString = "### min"
        Me.SpinEditCycleTSS_Linker.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.SpinEditCycleTSS_Linker.Properties.IsFloatValue = False
        Me.SpinEditCycleTSS_Linker.Properties.Mask.EditMask = "N00"
        Me.SpinEditCycleTSS_Linker.Properties.MaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.SpinEditCycleTSS_Linker.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.SpinEditCycleTSS_Linker.Size = New System.Drawing.Size(100, 20)
        Me.SpinEditCycleTSS_Linker.TabIndex = 12
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label3.Location = New System.Drawing.Point(2, 264)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(306, 13)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Mise à jour des informations Suite Mobile :"
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(6, 283)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(123, 13)
        Me.LabelControl9.TabIndex = 10
        Me.LabelControl9.Text = "Délai de synchronisation :"
        '
        'SpinEditNbOpeRemise
        '
        Me.SpinEditNbOpeRemise.EditValue = New Decimal(New Integer() {50, 0, 0, 0})
        Me.SpinEditNbOpeRemise.Location = New System.Drawing.Point(243, 219)
        Me.SpinEditNbOpeRemise.Name = "SpinEditNbOpeRemise"
        Me.SpinEditNbOpeRemise.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.SpinEditNbOpeRemise.Properties.IsFloatValue = False
        Me.SpinEditNbOpeRemise.Properties.Mask.EditMask = "N00"
        Me.SpinEditNbOpeRemise.Properties.MaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.SpinEditNbOpeRemise.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.SpinEditNbOpeRemise.Size = New System.Drawing.Size(100, 20)
        Me.SpinEditNbOpeRemise.TabIndex = 9
        '
        'SpinEditNbOpeReleve
        '
        Me.SpinEditNbOpeReleve.EditValue = New Decimal(New Integer() {50, 0, 0, 0})
        Me.SpinEditNbOpeReleve.Location = New System.Drawing.Point(243, 52)
        Me.SpinEditNbOpeReleve.Name = "SpinEditNbOpeReleve"
        Me.SpinEditNbOpeReleve.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.SpinEditNbOpeReleve.Properties.IsFloatValue = False
        Me.SpinEditNbOpeReleve.Properties.Mask.EditMask = "N00"
        Me.SpinEditNbOpeReleve.Properties.MaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.SpinEditNbOpeReleve.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.SpinEditNbOpeReleve.Size = New System.Drawing.Size(100, 20)
        Me.SpinEditNbOpeReleve.TabIndex = 8
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(6, 86)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(173, 13)
        Me.LabelControl5.TabIndex = 7
        Me.LabelControl5.Text = "Pour chaque compte, synchroniser :"
        '
        'RadioButtonAll
        '
        Me.RadioButtonAll.AutoSize = True
        Me.RadioButtonAll.Location = New System.Drawing.Point(16, 128)
        Me.RadioButtonAll.Name = "RadioButtonAll"
        Me.RadioButtonAll.Size = New System.Drawing.Size(292, 17)
        Me.RadioButtonAll.TabIndex = 6
        Me.RadioButtonAll.Text = "Les dernières écritures reçues (tous relevés confondus)"
        Me.RadioButtonAll.UseVisualStyleBackColor = True
        '
        'RadioButtonReleve
        '
        Me.RadioButtonReleve.AutoSize = True
        Me.RadioButtonReleve.Checked = True
        Me.RadioButtonReleve.Location = New System.Drawing.Point(16, 105)
        Me.RadioButtonReleve.Name = "RadioButtonReleve"
        Me.RadioButtonReleve.Size = New System.Drawing.Size(228, 17)
        Me.RadioButtonReleve.TabIndex = 5
        Me.RadioButtonReleve.TabStop = True
        Me.RadioButtonReleve.Text = "Uniquement les écritures du dernier relevé"
        Me.RadioButtonReleve.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label2.Location = New System.Drawing.Point(3, 176)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(69, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Validation :"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(3, 34)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(58, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Relevés :"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(6, 222)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(159, 13)
        Me.LabelControl3.TabIndex = 2
        Me.LabelControl3.Text = "Nombre d'opérations par remise :"
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(6, 55)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(201, 13)
        Me.LabelControl2.TabIndex = 1
        Me.LabelControl2.Text = "Nombre d'écritures maximum par compte :"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl1.LineVisible = True
        Me.LabelControl1.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(726, 13)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Synchronisation Suite Mobile"
        '
        'cbeCheminDonnees
        '
        Me.cbeCheminDonnees.Location = New System.Drawing.Point(453, 52)
        Me.cbeCheminDonnees.Name = "cbeCheminDonnees"
        Me.cbeCheminDonnees.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbeCheminDonnees.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        Me.cbeCheminDonnees.Size = New System.Drawing.Size(381, 20)
        Me.cbeCheminDonnees.TabIndex = 1014
        '
        'LabelControl15
        '
        Me.LabelControl15.Location = New System.Drawing.Point(140, 55)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(307, 13)
        Me.LabelControl15.TabIndex = 1013
        Me.LabelControl15.Text = "Gérer les profils utilisant le chemin de base de données suivant :"
        '
        'LabelControl8
        '
        Me.LabelControl8.Location = New System.Drawing.Point(106, 9)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(162, 13)
        Me.LabelControl8.TabIndex = 1016
        Me.LabelControl8.Text = "Confirmation par Simple Signature"
        '
        'LBCSuperSignatairesPanier
        '
        Me.LBCSuperSignatairesPanier.Location = New System.Drawing.Point(96, 28)
        Me.LBCSuperSignatairesPanier.Name = "LBCSuperSignatairesPanier"
        Me.LBCSuperSignatairesPanier.Size = New System.Drawing.Size(181, 95)
        Me.LBCSuperSignatairesPanier.TabIndex = 1017
        '
        'LBCPanier
        '
        Me.LBCPanier.Location = New System.Drawing.Point(548, 28)
        Me.LBCPanier.Name = "LBCPanier"
        Me.LBCPanier.Size = New System.Drawing.Size(181, 95)
        Me.LBCPanier.TabIndex = 1015
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(538, 9)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(205, 13)
        Me.LabelControl6.TabIndex = 1012
        Me.LabelControl6.Text = "Panier - Confirmation par Double Signature"
        '
        'TimerUpdateGrid
        '
        Me.TimerUpdateGrid.Interval = 10000
        '
        'bgwActivationVALNOTRA
        '
        Me.bgwActivationVALNOTRA.WorkerReportsProgress = True
        Me.bgwActivationVALNOTRA.WorkerSupportsCancellation = True
        '
        'FormGestionSmartphone
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1006, 642)
        Me.Controls.Add(Me.cbeCheminDonnees)
        Me.Controls.Add(Me.XtraTabControl)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.LabelControl15)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormGestionSmartphone"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Paramétrage Suite Mobile"
        CType(Me.GridViewProfil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBoxStatusProfil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEditValidConsult, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControlProfil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEditTypeSolde, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.GridControlSmartphone, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewSmartphone, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBoxStatusSmart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgLogoVALNOTRA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.imgLogoTurbo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl.ResumeLayout(False)
        Me.XtraTabPageActivation.ResumeLayout(False)
        CType(Me.ckeActiverSuite.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPageService.ResumeLayout(False)
        CType(Me.XTCModeSignature, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XTCModeSignature.ResumeLayout(False)
        Me.PANIER.ResumeLayout(False)
        CType(Me.ListBoxValideur, System.ComponentModel.ISupportInitialize).EndInit()
        Me.COLLEGE.ResumeLayout(False)
        Me.COLLEGE.PerformLayout()
        CType(Me.LBCSuperSignatairesCollege, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LBCGroupeA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LBCGroupeB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P2P.ResumeLayout(False)
        Me.P2P.PerformLayout()
        CType(Me.LBCSuperSignatairesP2P, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControlP2P, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckedComboBoxEdit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemRadioGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControlServices, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewServices, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RIICCertEbics, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkModifProfil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckedComboBoxEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemRadioGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPageOptions.ResumeLayout(False)
        Me.XtraTabPageOptions.PerformLayout()
        CType(Me.GroupControlNbEcritures, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControlNbEcritures.ResumeLayout(False)
        Me.GroupControlNbEcritures.PerformLayout()
        CType(Me.ChkSeparationRole.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditTransAuto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxEditProfilTransmission.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpinEditNbJourGraphique.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ceSynchroSiSigne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxEditTypeSolde.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpinEditCycleTSS_Linker.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpinEditNbOpeRemise.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpinEditNbOpeReleve.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbeCheminDonnees.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LBCSuperSignatairesPanier, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LBCPanier, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
