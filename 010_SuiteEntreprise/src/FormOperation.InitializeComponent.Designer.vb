Partial Class FormOperation
    Inherits DevExpress.XtraEditors.XtraForm

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.PanelInfos = New DevExpress.XtraEditors.PanelControl
        Me.gbxOperationBancaire = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl
        Me.cboSensOperation = New DevExpress.XtraEditors.LookUpEdit
        Me.DataSetTransfert = New System.Data.DataSet
        Me.DataTableTransfert = New System.Data.DataTable
        Me.SENS_TRANSFERT = New System.Data.DataColumn
        Me.DISPLAY_MEMBER = New System.Data.DataColumn
        Me.ORDER_TYPE = New System.Data.DataColumn
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.cboTailleOperation = New ControlUtil.ComboAlphaNum
        Me.lblTailleOperation = New DevExpress.XtraEditors.LabelControl
        Me.XTCOperation = New DevExpress.XtraTab.XtraTabControl
        Me.XTPAucun = New DevExpress.XtraTab.XtraTabPage
        Me.PopupControlContainerAjouterUnParametre = New DevExpress.XtraBars.PopupControlContainer(Me.components)
        Me.SimpleButtonAjoutParametreABlanc = New DevExpress.XtraEditors.SimpleButton
        Me.SimpleButtonAjouterParametreTest = New DevExpress.XtraEditors.SimpleButton
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControlDateDeFin = New DevExpress.XtraEditors.LabelControl
        Me.LabelControlDateDeDebut = New DevExpress.XtraEditors.LabelControl
        Me.DateEditDateDeFin = New DevExpress.XtraEditors.DateEdit
        Me.BarManagerAjouterParametreTest = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl
        Me.BarButtonItemAjouterParametreTest = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonItemAjouterParametreABlanc = New DevExpress.XtraBars.BarButtonItem
        Me.DateEditDateDeDebut = New DevExpress.XtraEditors.DateEdit
        Me.SimpleButtonAjouterPlageDeDate = New DevExpress.XtraEditors.SimpleButton
        Me.PanelControl7 = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl
        Me.XTPETEBAC3 = New DevExpress.XtraTab.XtraTabPage
        Me.gbxCarteParametre = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.txtCarteParametre = New DevExpress.XtraEditors.TextEdit
        Me.txtnumCompteur = New ControlUtil.TextboxNum
        Me.lblCompteur = New DevExpress.XtraEditors.LabelControl
        Me.gbxTrame = New DevExpress.XtraEditors.PanelControl
        Me.lblRang = New DevExpress.XtraEditors.LabelControl
        Me.radioTrameOui = New DevExpress.XtraEditors.CheckEdit
        Me.radioTrameNon = New DevExpress.XtraEditors.CheckEdit
        Me.txtnumRang = New ControlUtil.TextboxNum
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.XTPEBICS = New DevExpress.XtraTab.XtraTabPage
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl
        Me.PanelEbics = New DevExpress.XtraEditors.PanelControl
        Me.XTCEBICSPays = New DevExpress.XtraTab.XtraTabControl
        Me.XTPFrance = New DevExpress.XtraTab.XtraTabPage
        Me.PanelControlFR = New DevExpress.XtraEditors.PanelControl
        Me.cboEbicsFranceFileFormat = New DevExpress.XtraEditors.LookUpEdit
        Me.PanelControlDateRetour = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl
        Me.TimeEditEnd = New DevExpress.XtraEditors.TimeEdit
        Me.TimeEditStart = New DevExpress.XtraEditors.TimeEdit
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl
        Me.XTPAllemagne = New DevExpress.XtraTab.XtraTabPage
        Me.PanelControlAllemagne = New DevExpress.XtraEditors.PanelControl
        Me.PanelControlDE = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl
        Me.PanelControlEbics = New DevExpress.XtraEditors.PanelControl
        Me.GridControlParameters = New DevExpress.XtraGrid.GridControl
        Me.DataSetParameters = New System.Data.DataSet
        Me.DataTableParameters = New System.Data.DataTable
        Me.OPERATION_NAME = New System.Data.DataColumn
        Me.OPERATION_VALUE = New System.Data.DataColumn
        Me.GridViewParameters = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colOPERATION_NAME = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemTextEditOperationName = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.colOPERATION_VALUE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemTextEditOperationValue = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.DropDownButtonAjouterParametre = New DevExpress.XtraEditors.DropDownButton
        Me.btnSupprimerProfil = New DevExpress.XtraEditors.SimpleButton
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl
        Me.XTPFTP = New DevExpress.XtraTab.XtraTabPage
        Me.XTPSWIFTNet = New DevExpress.XtraTab.XtraTabPage
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl
        Me.XTPSWIFTNetGeneral = New DevExpress.XtraTab.XtraTabPage
        Me.cboSWIFTNetTailleOperation = New ControlUtil.ComboAlphaNum
        Me.chkSWIFTNetDecoupage = New DevExpress.XtraEditors.CheckEdit
        Me.txtSWIFTNetFileInfo = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl
        Me.lblFileInfo = New DevExpress.XtraEditors.LabelControl
        Me.cboSWIFTNetRequestType = New DevExpress.XtraEditors.LookUpEdit
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage
        Me.GCSWIFTNetParametresComplementaires = New DevExpress.XtraGrid.GridControl
        Me.DataSetSWIFTNetParametresComplementaires = New System.Data.DataSet
        Me.DataTableSWIFTNetParametresComplementaires = New System.Data.DataTable
        Me.Type = New System.Data.DataColumn
        Me.Valeur = New System.Data.DataColumn
        Me.GVSWIFTNetParametresComplementaires = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GCType = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GCValeur = New DevExpress.XtraGrid.Columns.GridColumn
        Me.gbxServeur = New DevExpress.XtraEditors.PanelControl
        Me.btnNouveauServeur = New DevExpress.XtraEditors.SimpleButton
        Me.btnCheminRemises = New DevExpress.XtraEditors.SimpleButton
        Me.LookUpEditServeur = New DevExpress.XtraEditors.LookUpEdit
        Me.DataTableServeur = New System.Data.DataTable
        Me.TYPE_SERVEUR = New System.Data.DataColumn
        Me.NOM_SERVEUR = New System.Data.DataColumn
        Me.ID_SERVEUR = New System.Data.DataColumn
        Me.PAYS = New System.Data.DataColumn
        Me.CODE_BANQUE = New System.Data.DataColumn
        Me.txtNomFichier = New DevExpress.XtraEditors.TextEdit
        Me.lblNomFichier = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.lblNomOperation = New DevExpress.XtraEditors.LabelControl
        Me.lblNomServeur = New DevExpress.XtraEditors.LabelControl
        Me.txtNomOperation = New ControlUtil.TextboxAlphaNum
        Me.gbxPlageHoraire = New DevExpress.XtraEditors.PanelControl
        Me.dtmDebut = New DevExpress.XtraEditors.TimeEdit
        Me.dtmFin = New DevExpress.XtraEditors.TimeEdit
        Me.lblFin = New DevExpress.XtraEditors.LabelControl
        Me.lblDebut = New DevExpress.XtraEditors.LabelControl
        Me.radioHoraireOui = New DevExpress.XtraEditors.CheckEdit
        Me.radioHoraireNon = New DevExpress.XtraEditors.CheckEdit
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl
        Me.txtEbicsParameters = New DevExpress.XtraEditors.TextEdit
        Me.DataSetServeur = New System.Data.DataSet
        Me.PanelBoutons = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl
        Me.btnEnrEtDupliquer = New DevExpress.XtraEditors.SimpleButton
        Me.btnEnrEtNouveau = New DevExpress.XtraEditors.SimpleButton
        Me.btnQuitter = New DevExpress.XtraEditors.SimpleButton
        Me.btnEnregistrer = New DevExpress.XtraEditors.SimpleButton
        Me.FormOpenFileDialog = New System.Windows.Forms.OpenFileDialog
        Me.DataSetFileFormat = New System.Data.DataSet
        Me.DataTableFileFormat = New System.Data.DataTable
        Me.FileName = New System.Data.DataColumn
        Me.Description = New System.Data.DataColumn
        Me.SNDescription = New System.Data.DataColumn
        Me.SNFileName = New System.Data.DataColumn
        Me.DataTableRequestType = New System.Data.DataTable
        Me.DataSetRequestType = New System.Data.DataSet
        CType(Me.PanelInfos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelInfos.SuspendLayout()
        CType(Me.gbxOperationBancaire, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxOperationBancaire.SuspendLayout()
        CType(Me.cboSensOperation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSetTransfert, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTableTransfert, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboTailleOperation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XTCOperation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XTCOperation.SuspendLayout()
        Me.XTPAucun.SuspendLayout()
        CType(Me.PopupControlContainerAjouterUnParametre, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PopupControlContainerAjouterUnParametre.SuspendLayout()
        CType(Me.DateEditDateDeFin.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEditDateDeFin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManagerAjouterParametreTest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEditDateDeDebut.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEditDateDeDebut.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl7.SuspendLayout()
        Me.XTPETEBAC3.SuspendLayout()
        CType(Me.gbxCarteParametre, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxCarteParametre.SuspendLayout()
        CType(Me.txtCarteParametre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnumCompteur.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbxTrame, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxTrame.SuspendLayout()
        CType(Me.radioTrameOui.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radioTrameNon.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnumRang.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XTPEBICS.SuspendLayout()
        CType(Me.PanelEbics, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEbics.SuspendLayout()
        CType(Me.XTCEBICSPays, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XTCEBICSPays.SuspendLayout()
        Me.XTPFrance.SuspendLayout()
        CType(Me.PanelControlFR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControlFR.SuspendLayout()
        CType(Me.cboEbicsFranceFileFormat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControlDateRetour, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControlDateRetour.SuspendLayout()
        CType(Me.TimeEditEnd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TimeEditStart.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XTPAllemagne.SuspendLayout()
        CType(Me.PanelControlAllemagne, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControlAllemagne.SuspendLayout()
        CType(Me.PanelControlDE, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControlDE.SuspendLayout()
        CType(Me.PanelControlEbics, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControlEbics.SuspendLayout()
        CType(Me.GridControlParameters, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSetParameters, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTableParameters, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewParameters, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEditOperationName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEditOperationValue, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XTPSWIFTNet.SuspendLayout()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XTPSWIFTNetGeneral.SuspendLayout()
        CType(Me.cboSWIFTNetTailleOperation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSWIFTNetDecoupage.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSWIFTNetFileInfo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboSWIFTNetRequestType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPage2.SuspendLayout()
        CType(Me.GCSWIFTNetParametresComplementaires, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSetSWIFTNetParametresComplementaires, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTableSWIFTNetParametresComplementaires, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GVSWIFTNetParametresComplementaires, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbxServeur, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxServeur.SuspendLayout()
        CType(Me.LookUpEditServeur.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTableServeur, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNomFichier.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNomOperation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbxPlageHoraire, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxPlageHoraire.SuspendLayout()
        CType(Me.dtmDebut.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtmFin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radioHoraireOui.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.radioHoraireNon.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEbicsParameters.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSetServeur, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelBoutons, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBoutons.SuspendLayout()
        CType(Me.DataSetFileFormat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTableFileFormat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTableRequestType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSetRequestType, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelInfos
        '
        Me.PanelInfos.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelInfos.Controls.Add(Me.gbxOperationBancaire)
        Me.PanelInfos.Controls.Add(Me.XTCOperation)
        Me.PanelInfos.Controls.Add(Me.gbxServeur)
        Me.PanelInfos.Location = New System.Drawing.Point(10, 19)
        Me.PanelInfos.Name = "PanelInfos"
        Me.PanelInfos.Size = New System.Drawing.Size(598, 452)
        Me.PanelInfos.TabIndex = 0
        '
        'gbxOperationBancaire
        '
        Me.gbxOperationBancaire.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gbxOperationBancaire.Appearance.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.gbxOperationBancaire.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxOperationBancaire.Controls.Add(Me.LabelControl10)
        Me.gbxOperationBancaire.Controls.Add(Me.cboSensOperation)
        Me.gbxOperationBancaire.Controls.Add(Me.LabelControl1)
        Me.gbxOperationBancaire.Controls.Add(Me.cboTailleOperation)
        Me.gbxOperationBancaire.Controls.Add(Me.lblTailleOperation)
        Me.gbxOperationBancaire.Location = New System.Drawing.Point(0, 110)
        Me.gbxOperationBancaire.Name = "gbxOperationBancaire"
        Me.gbxOperationBancaire.Size = New System.Drawing.Size(597, 51)
        Me.gbxOperationBancaire.TabIndex = 0
        '
        'LabelControl10
        '
        Me.LabelControl10.Location = New System.Drawing.Point(6, 28)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(32, 13)
        Me.LabelControl10.TabIndex = 999
        Me.LabelControl10.Text = "Sens *"
        '
        'cboSensOperation
        '
        Me.cboSensOperation.Location = New System.Drawing.Point(117, 25)
        Me.cboSensOperation.Name = "cboSensOperation"
        Me.cboSensOperation.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboSensOperation.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("SENS_TRANSFERT", "SENS_TRANSFERT", 70, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DISPLAY_MEMBER", 30, "DISPLAY_MEMBER"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ORDER_TYPE", "ORDER_TYPE")})
        Me.cboSensOperation.Properties.DataSource = Me.DataSetTransfert
        Me.cboSensOperation.Properties.DisplayMember = "DISPLAY_MEMBER"
        Me.cboSensOperation.Properties.NullText = ""
        Me.cboSensOperation.Properties.ShowFooter = False
        Me.cboSensOperation.Properties.ShowHeader = False
        Me.cboSensOperation.Properties.ValueMember = "ORDER_TYPE"
        Me.cboSensOperation.Size = New System.Drawing.Size(241, 20)
        Me.cboSensOperation.TabIndex = 0
        '
        'DataSetTransfert
        '
        Me.DataSetTransfert.DataSetName = "NewDataSet"
        Me.DataSetTransfert.Tables.AddRange(New System.Data.DataTable() {Me.DataTableTransfert})
        '
        'DataTableTransfert
        '
        Me.DataTableTransfert.Columns.AddRange(New System.Data.DataColumn() {Me.SENS_TRANSFERT, Me.DISPLAY_MEMBER, Me.ORDER_TYPE})
        Me.DataTableTransfert.TableName = "DataTableTransfert"
        '
        'SENS_TRANSFERT
        '
        Me.SENS_TRANSFERT.ColumnName = "SENS_TRANSFERT"
        '
        'DISPLAY_MEMBER
        '
        Me.DISPLAY_MEMBER.ColumnName = "DISPLAY_MEMBER"
        '
        'ORDER_TYPE
        '
        Me.ORDER_TYPE.ColumnName = "ORDER_TYPE"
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
        Me.LabelControl1.Size = New System.Drawing.Size(597, 21)
        Me.LabelControl1.TabIndex = 999
        Me.LabelControl1.Text = "Emission / Réception"
        '
        'cboTailleOperation
        '
        Me.cboTailleOperation.AutoriserAutoCompletion = True
        Me.cboTailleOperation.AutoriserCaractAlpha = False
        Me.cboTailleOperation.AutoriserCaractEspace = False
        Me.cboTailleOperation.AutoriserCaractNonAlphaNum = False
        Me.cboTailleOperation.AutoriserCaractNonAlphaNumSEPA = False
        Me.cboTailleOperation.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.cboTailleOperation.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cboTailleOperation.DropDownWidth = 136
        Me.cboTailleOperation.Location = New System.Drawing.Point(454, 24)
        Me.cboTailleOperation.MaxLength = 4
        Me.cboTailleOperation.Name = "cboTailleOperation"
        Me.cboTailleOperation.Size = New System.Drawing.Size(136, 21)
        Me.cboTailleOperation.TabIndex = 0
        '
        'lblTailleOperation
        '
        Me.lblTailleOperation.Location = New System.Drawing.Point(415, 28)
        Me.lblTailleOperation.Name = "lblTailleOperation"
        Me.lblTailleOperation.Size = New System.Drawing.Size(33, 13)
        Me.lblTailleOperation.TabIndex = 999
        Me.lblTailleOperation.Text = "Taille *"
        '
        'XTCOperation
        '
        Me.XTCOperation.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.XTCOperation.Appearance.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.XTCOperation.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.XTCOperation.Location = New System.Drawing.Point(0, 109)
        Me.XTCOperation.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.XTCOperation.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XTCOperation.Name = "XTCOperation"
        Me.XTCOperation.SelectedTabPage = Me.XTPAucun
        Me.XTCOperation.ShowTabHeader = DevExpress.Utils.DefaultBoolean.[False]
        Me.XTCOperation.Size = New System.Drawing.Size(600, 340)
        Me.XTCOperation.TabIndex = 1000
        Me.XTCOperation.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XTPAucun, Me.XTPETEBAC3, Me.XTPEBICS, Me.XTPFTP, Me.XTPSWIFTNet})
        '
        'XTPAucun
        '
        Me.XTPAucun.Appearance.PageClient.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.XTPAucun.Appearance.PageClient.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.XTPAucun.Controls.Add(Me.PopupControlContainerAjouterUnParametre)
        Me.XTPAucun.Controls.Add(Me.PanelControl7)
        Me.XTPAucun.Name = "XTPAucun"
        Me.XTPAucun.Size = New System.Drawing.Size(600, 340)
        '
        'PopupControlContainerAjouterUnParametre
        '
        Me.PopupControlContainerAjouterUnParametre.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PopupControlContainerAjouterUnParametre.Appearance.Options.UseBorderColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.PopupControlContainerAjouterUnParametre.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PopupControlContainerAjouterUnParametre.Controls.Add(Me.SimpleButtonAjoutParametreABlanc)
        Me.PopupControlContainerAjouterUnParametre.Controls.Add(Me.SimpleButtonAjouterParametreTest)
        Me.PopupControlContainerAjouterUnParametre.Controls.Add(Me.LabelControl18)
        Me.PopupControlContainerAjouterUnParametre.Controls.Add(Me.LabelControlDateDeFin)
        Me.PopupControlContainerAjouterUnParametre.Controls.Add(Me.LabelControlDateDeDebut)
        Me.PopupControlContainerAjouterUnParametre.Controls.Add(Me.DateEditDateDeFin)
        Me.PopupControlContainerAjouterUnParametre.Controls.Add(Me.DateEditDateDeDebut)
        Me.PopupControlContainerAjouterUnParametre.Controls.Add(Me.SimpleButtonAjouterPlageDeDate)
        Me.PopupControlContainerAjouterUnParametre.Location = New System.Drawing.Point(0, 140)
        Me.PopupControlContainerAjouterUnParametre.Manager = Me.BarManagerAjouterParametreTest
        Me.PopupControlContainerAjouterUnParametre.Name = "PopupControlContainerAjouterUnParametre"
        Me.PopupControlContainerAjouterUnParametre.Size = New System.Drawing.Size(281, 111)
        Me.PopupControlContainerAjouterUnParametre.TabIndex = 999
        Me.PopupControlContainerAjouterUnParametre.Visible = False
        '
        'SimpleButtonAjoutParametreABlanc
        '
        Me.SimpleButtonAjoutParametreABlanc.Location = New System.Drawing.Point(0, 84)
        Me.SimpleButtonAjoutParametreABlanc.Name = "SimpleButtonAjoutParametreABlanc"
        Me.SimpleButtonAjoutParametreABlanc.Size = New System.Drawing.Size(281, 23)
        Me.SimpleButtonAjoutParametreABlanc.TabIndex = 1011
        Me.SimpleButtonAjoutParametreABlanc.Text = "Ajouter paramètre à blanc"
        '
        'SimpleButtonAjouterParametreTest
        '
        Me.SimpleButtonAjouterParametreTest.Location = New System.Drawing.Point(0, 59)
        Me.SimpleButtonAjouterParametreTest.Name = "SimpleButtonAjouterParametreTest"
        Me.SimpleButtonAjouterParametreTest.Size = New System.Drawing.Size(281, 23)
        Me.SimpleButtonAjouterParametreTest.TabIndex = 999
        Me.SimpleButtonAjouterParametreTest.Text = "Ajouter paramètre test"
        '
        'LabelControl18
        '
        Me.LabelControl18.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl18.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl18.Appearance.Options.UseBackColor = True
        Me.LabelControl18.Appearance.Options.UseFont = True
        Me.LabelControl18.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl18.LineVisible = True
        Me.LabelControl18.Location = New System.Drawing.Point(0, 54)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(287, 3)
        Me.LabelControl18.TabIndex = 999
        '
        'LabelControlDateDeFin
        '
        Me.LabelControlDateDeFin.Location = New System.Drawing.Point(0, 34)
        Me.LabelControlDateDeFin.Name = "LabelControlDateDeFin"
        Me.LabelControlDateDeFin.Size = New System.Drawing.Size(53, 13)
        Me.LabelControlDateDeFin.TabIndex = 999
        Me.LabelControlDateDeFin.Text = "Date de fin"
        '
        'LabelControlDateDeDebut
        '
        Me.LabelControlDateDeDebut.Location = New System.Drawing.Point(0, 8)
        Me.LabelControlDateDeDebut.Name = "LabelControlDateDeDebut"
        Me.LabelControlDateDeDebut.Size = New System.Drawing.Size(69, 13)
        Me.LabelControlDateDeDebut.TabIndex = 999
        Me.LabelControlDateDeDebut.Text = "Date de début"
        '
        'DateEditDateDeFin
        '
        Me.DateEditDateDeFin.EditValue = Nothing
        Me.DateEditDateDeFin.Location = New System.Drawing.Point(72, 31)
        Me.DateEditDateDeFin.MenuManager = Me.BarManagerAjouterParametreTest
        Me.DateEditDateDeFin.Name = "DateEditDateDeFin"
        Me.DateEditDateDeFin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEditDateDeFin.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DateEditDateDeFin.Size = New System.Drawing.Size(92, 20)
        Me.DateEditDateDeFin.TabIndex = 999
        '
        'BarManagerAjouterParametreTest
        '
        Me.BarManagerAjouterParametreTest.DockControls.Add(Me.barDockControlTop)
        Me.BarManagerAjouterParametreTest.DockControls.Add(Me.barDockControlBottom)
        Me.BarManagerAjouterParametreTest.DockControls.Add(Me.barDockControlLeft)
        Me.BarManagerAjouterParametreTest.DockControls.Add(Me.barDockControlRight)
        Me.BarManagerAjouterParametreTest.Form = Me
        Me.BarManagerAjouterParametreTest.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonItemAjouterParametreTest, Me.BarButtonItemAjouterParametreABlanc})
        Me.BarManagerAjouterParametreTest.MaxItemId = 7
        '
        'BarButtonItemAjouterParametreABlanc
        '
        Me.BarButtonItemAjouterParametreABlanc.Caption = "Ajouter paramètre à blanc"
        Me.BarButtonItemAjouterParametreABlanc.Glyph = My.Resources.Resources.window_add
        Me.BarButtonItemAjouterParametreABlanc.GlyphDisabled = My.Resources.Resources.window_add
        Me.BarButtonItemAjouterParametreABlanc.Id = 6
        Me.BarButtonItemAjouterParametreABlanc.LargeGlyph = My.Resources.Resources.window_add
        Me.BarButtonItemAjouterParametreABlanc.LargeGlyphDisabled = My.Resources.Resources.window_add
        Me.BarButtonItemAjouterParametreABlanc.Name = "BarButtonItemAjouterParametreABlanc"
        '
        'BarButtonItemAjouterParametreTest
        '
        Me.BarButtonItemAjouterParametreTest.Caption = "Ajouter paramètre TEST"
        Me.BarButtonItemAjouterParametreTest.Glyph = My.Resources.Resources.window_add
        Me.BarButtonItemAjouterParametreTest.GlyphDisabled = My.Resources.Resources.window_add
        Me.BarButtonItemAjouterParametreTest.Id = 6
        Me.BarButtonItemAjouterParametreTest.LargeGlyph = My.Resources.Resources.window_add
        Me.BarButtonItemAjouterParametreTest.LargeGlyphDisabled = My.Resources.Resources.window_add
        Me.BarButtonItemAjouterParametreTest.Name = "BarButtonItemAjouterParametreTest"
        '
        'DateEditDateDeDebut
        '
        Me.DateEditDateDeDebut.EditValue = Nothing
        Me.DateEditDateDeDebut.Location = New System.Drawing.Point(72, 5)
        Me.DateEditDateDeDebut.MenuManager = Me.BarManagerAjouterParametreTest
        Me.DateEditDateDeDebut.Name = "DateEditDateDeDebut"
        Me.DateEditDateDeDebut.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEditDateDeDebut.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DateEditDateDeDebut.Size = New System.Drawing.Size(92, 20)
        Me.DateEditDateDeDebut.TabIndex = 999
        '
        'SimpleButtonAjouterPlageDeDate
        '
        Me.SimpleButtonAjouterPlageDeDate.Location = New System.Drawing.Point(167, 5)
        Me.SimpleButtonAjouterPlageDeDate.Name = "SimpleButtonAjouterPlageDeDate"
        Me.SimpleButtonAjouterPlageDeDate.Size = New System.Drawing.Size(114, 46)
        Me.SimpleButtonAjouterPlageDeDate.TabIndex = 999
        Me.SimpleButtonAjouterPlageDeDate.Text = "Ajouter plage de date"
        '
        'PanelControl7
        '
        Me.PanelControl7.Controls.Add(Me.LabelControl19)
        Me.PanelControl7.Location = New System.Drawing.Point(9, 55)
        Me.PanelControl7.Name = "PanelControl7"
        Me.PanelControl7.Size = New System.Drawing.Size(579, 49)
        Me.PanelControl7.TabIndex = 1010
        '
        'LabelControl19
        '
        Me.LabelControl19.Location = New System.Drawing.Point(206, 19)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(191, 13)
        Me.LabelControl19.TabIndex = 1008
        Me.LabelControl19.Text = "Veuillez sélectionner un type de serveur"
        '
        'XTPETEBAC3
        '
        Me.XTPETEBAC3.Appearance.PageClient.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.XTPETEBAC3.Appearance.PageClient.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.XTPETEBAC3.Controls.Add(Me.gbxCarteParametre)
        Me.XTPETEBAC3.Controls.Add(Me.gbxTrame)
        Me.XTPETEBAC3.Name = "XTPETEBAC3"
        Me.XTPETEBAC3.Size = New System.Drawing.Size(600, 340)
        '
        'gbxCarteParametre
        '
        Me.gbxCarteParametre.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gbxCarteParametre.Appearance.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.gbxCarteParametre.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxCarteParametre.Controls.Add(Me.LabelControl3)
        Me.gbxCarteParametre.Controls.Add(Me.txtCarteParametre)
        Me.gbxCarteParametre.Controls.Add(Me.txtnumCompteur)
        Me.gbxCarteParametre.Controls.Add(Me.lblCompteur)
        Me.gbxCarteParametre.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbxCarteParametre.Location = New System.Drawing.Point(0, 55)
        Me.gbxCarteParametre.Name = "gbxCarteParametre"
        Me.gbxCarteParametre.Size = New System.Drawing.Size(600, 80)
        Me.gbxCarteParametre.TabIndex = 1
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
        Me.LabelControl3.Size = New System.Drawing.Size(600, 21)
        Me.LabelControl3.TabIndex = 999
        Me.LabelControl3.Text = "Carte paramètre *"
        '
        'txtCarteParametre
        '
        Me.txtCarteParametre.AllowDrop = True
        Me.txtCarteParametre.EditValue = ""
        Me.txtCarteParametre.Location = New System.Drawing.Point(0, 24)
        Me.txtCarteParametre.Name = "txtCarteParametre"
        Me.txtCarteParametre.Properties.Appearance.Font = New System.Drawing.Font("Courier New", 8.5!)
        Me.txtCarteParametre.Properties.Appearance.Options.UseFont = True
        Me.txtCarteParametre.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCarteParametre.Properties.MaxLength = 80
        Me.txtCarteParametre.Size = New System.Drawing.Size(589, 20)
        Me.txtCarteParametre.TabIndex = 0
        '
        'txtnumCompteur
        '
        Me.txtnumCompteur.AutoriserCaractEspace = False
        Me.txtnumCompteur.AutoriserDecimales = False
        Me.txtnumCompteur.CharacterCasing = "Upper"
        Me.txtnumCompteur.EditValue = ""
        Me.txtnumCompteur.Location = New System.Drawing.Point(557, 50)
        Me.txtnumCompteur.LongPartieEntiere = 0
        Me.txtnumCompteur.MaxLength = 2
        Me.txtnumCompteur.Name = "txtnumCompteur"
        Me.txtnumCompteur.NbDecimales = 0
        Me.txtnumCompteur.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtnumCompteur.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtnumCompteur.Properties.Appearance.Options.UseFont = True
        Me.txtnumCompteur.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtnumCompteur.Properties.MaxLength = 2
        Me.txtnumCompteur.Properties.ReadOnly = True
        Me.txtnumCompteur.ReadOnlyTexte = True
        Me.txtnumCompteur.Size = New System.Drawing.Size(32, 20)
        Me.txtnumCompteur.TabIndex = 1
        Me.txtnumCompteur.TabStop = False
        Me.txtnumCompteur.TextAlign = ""
        '
        'lblCompteur
        '
        Me.lblCompteur.Location = New System.Drawing.Point(504, 53)
        Me.lblCompteur.Name = "lblCompteur"
        Me.lblCompteur.Size = New System.Drawing.Size(47, 13)
        Me.lblCompteur.TabIndex = 999
        Me.lblCompteur.Text = "Compteur"
        '
        'gbxTrame
        '
        Me.gbxTrame.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gbxTrame.Appearance.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.gbxTrame.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxTrame.Controls.Add(Me.lblRang)
        Me.gbxTrame.Controls.Add(Me.radioTrameOui)
        Me.gbxTrame.Controls.Add(Me.radioTrameNon)
        Me.gbxTrame.Controls.Add(Me.txtnumRang)
        Me.gbxTrame.Controls.Add(Me.LabelControl4)
        Me.gbxTrame.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbxTrame.Location = New System.Drawing.Point(0, 0)
        Me.gbxTrame.Name = "gbxTrame"
        Me.gbxTrame.Size = New System.Drawing.Size(600, 55)
        Me.gbxTrame.TabIndex = 0
        '
        'lblRang
        '
        Me.lblRang.Location = New System.Drawing.Point(102, 30)
        Me.lblRang.Name = "lblRang"
        Me.lblRang.Size = New System.Drawing.Size(25, 13)
        Me.lblRang.TabIndex = 999
        Me.lblRang.Text = "Rang"
        '
        'radioTrameOui
        '
        Me.radioTrameOui.EditValue = True
        Me.radioTrameOui.Location = New System.Drawing.Point(55, 27)
        Me.radioTrameOui.Name = "radioTrameOui"
        Me.radioTrameOui.Properties.Caption = "Oui"
        Me.radioTrameOui.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.radioTrameOui.Properties.RadioGroupIndex = 1
        Me.radioTrameOui.Size = New System.Drawing.Size(41, 19)
        Me.radioTrameOui.TabIndex = 1
        '
        'radioTrameNon
        '
        Me.radioTrameNon.Location = New System.Drawing.Point(4, 27)
        Me.radioTrameNon.Name = "radioTrameNon"
        Me.radioTrameNon.Properties.Caption = "Non"
        Me.radioTrameNon.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.radioTrameNon.Properties.RadioGroupIndex = 1
        Me.radioTrameNon.Size = New System.Drawing.Size(45, 19)
        Me.radioTrameNon.TabIndex = 0
        Me.radioTrameNon.TabStop = False
        '
        'txtnumRang
        '
        Me.txtnumRang.AutoriserCaractEspace = False
        Me.txtnumRang.AutoriserDecimales = False
        Me.txtnumRang.CharacterCasing = "Upper"
        Me.txtnumRang.EditValue = ""
        Me.txtnumRang.Location = New System.Drawing.Point(137, 26)
        Me.txtnumRang.LongPartieEntiere = 0
        Me.txtnumRang.MaxLength = 2
        Me.txtnumRang.Name = "txtnumRang"
        Me.txtnumRang.NbDecimales = 0
        Me.txtnumRang.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtnumRang.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtnumRang.Properties.MaxLength = 2
        Me.txtnumRang.ReadOnlyTexte = False
        Me.txtnumRang.Size = New System.Drawing.Size(32, 20)
        Me.txtnumRang.TabIndex = 2
        Me.txtnumRang.TabStop = False
        Me.txtnumRang.TextAlign = ""
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl4.Appearance.Options.UseBackColor = True
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.Appearance.Options.UseTextOptions = True
        Me.LabelControl4.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl4.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl4.LineVisible = True
        Me.LabelControl4.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(600, 21)
        Me.LabelControl4.TabIndex = 999
        Me.LabelControl4.Text = "Trame"
        '
        'XTPEBICS
        '
        Me.XTPEBICS.Appearance.PageClient.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.XTPEBICS.Appearance.PageClient.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.XTPEBICS.Controls.Add(Me.LabelControl14)
        Me.XTPEBICS.Controls.Add(Me.PanelEbics)
        Me.XTPEBICS.Name = "XTPEBICS"
        Me.XTPEBICS.Size = New System.Drawing.Size(600, 340)
        Me.XTPEBICS.Text = "XTPEBICS"
        '
        'LabelControl14
        '
        Me.LabelControl14.Location = New System.Drawing.Point(46, 300)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(30, 13)
        Me.LabelControl14.TabIndex = 999
        Me.LabelControl14.Text = "Pays :"
        '
        'PanelEbics
        '
        Me.PanelEbics.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PanelEbics.Appearance.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.PanelEbics.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelEbics.Controls.Add(Me.XTCEBICSPays)
        Me.PanelEbics.Controls.Add(Me.PanelControlEbics)
        Me.PanelEbics.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEbics.Location = New System.Drawing.Point(0, 0)
        Me.PanelEbics.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelEbics.LookAndFeel.UseWindowsXPTheme = True
        Me.PanelEbics.Name = "PanelEbics"
        Me.PanelEbics.Size = New System.Drawing.Size(600, 340)
        Me.PanelEbics.TabIndex = 0
        '
        'XTCEBICSPays
        '
        Me.XTCEBICSPays.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.XTCEBICSPays.Dock = System.Windows.Forms.DockStyle.Top
        Me.XTCEBICSPays.Location = New System.Drawing.Point(0, 0)
        Me.XTCEBICSPays.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.XTCEBICSPays.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XTCEBICSPays.Name = "XTCEBICSPays"
        Me.XTCEBICSPays.SelectedTabPage = Me.XTPFrance
        Me.XTCEBICSPays.ShowTabHeader = DevExpress.Utils.DefaultBoolean.[False]
        Me.XTCEBICSPays.Size = New System.Drawing.Size(600, 80)
        Me.XTCEBICSPays.TabIndex = 1000
        Me.XTCEBICSPays.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XTPFrance, Me.XTPAllemagne})
        '
        'XTPFrance
        '
        Me.XTPFrance.Appearance.PageClient.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.XTPFrance.Appearance.PageClient.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.XTPFrance.Controls.Add(Me.PanelControlFR)
        Me.XTPFrance.Name = "XTPFrance"
        Me.XTPFrance.Size = New System.Drawing.Size(600, 80)
        Me.XTPFrance.Text = "XTPFrance"
        '
        'PanelControlFR
        '
        Me.PanelControlFR.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelControlFR.Appearance.Options.UseBackColor = True
        Me.PanelControlFR.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControlFR.Controls.Add(Me.cboEbicsFranceFileFormat)
        Me.PanelControlFR.Controls.Add(Me.PanelControlDateRetour)
        Me.PanelControlFR.Controls.Add(Me.LabelControl9)
        Me.PanelControlFR.Controls.Add(Me.LabelControl7)
        Me.PanelControlFR.Controls.Add(Me.LabelControl8)
        Me.PanelControlFR.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControlFR.Location = New System.Drawing.Point(0, 0)
        Me.PanelControlFR.Name = "PanelControlFR"
        Me.PanelControlFR.Size = New System.Drawing.Size(600, 92)
        Me.PanelControlFR.TabIndex = 0
        '
        'cboEbicsFranceFileFormat
        '
        Me.cboEbicsFranceFileFormat.Location = New System.Drawing.Point(117, 55)
        Me.cboEbicsFranceFileFormat.Name = "cboEbicsFranceFileFormat"
        Me.cboEbicsFranceFileFormat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboEbicsFranceFileFormat.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("FileName", 70, "FileName"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Description", 100, "Description")})
        Me.cboEbicsFranceFileFormat.Properties.DisplayMember = "FileName"
        Me.cboEbicsFranceFileFormat.Properties.NullText = ""
        Me.cboEbicsFranceFileFormat.Properties.ShowFooter = False
        Me.cboEbicsFranceFileFormat.Properties.ShowHeader = False
        Me.cboEbicsFranceFileFormat.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cboEbicsFranceFileFormat.Properties.ValueMember = "FileName"
        Me.cboEbicsFranceFileFormat.Size = New System.Drawing.Size(473, 20)
        Me.cboEbicsFranceFileFormat.TabIndex = 1
        '
        'PanelControlDateRetour
        '
        Me.PanelControlDateRetour.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControlDateRetour.Controls.Add(Me.LabelControl17)
        Me.PanelControlDateRetour.Controls.Add(Me.TimeEditEnd)
        Me.PanelControlDateRetour.Controls.Add(Me.TimeEditStart)
        Me.PanelControlDateRetour.Controls.Add(Me.LabelControl12)
        Me.PanelControlDateRetour.Location = New System.Drawing.Point(365, 22)
        Me.PanelControlDateRetour.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.PanelControlDateRetour.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControlDateRetour.Name = "PanelControlDateRetour"
        Me.PanelControlDateRetour.Size = New System.Drawing.Size(221, 20)
        Me.PanelControlDateRetour.TabIndex = 0
        Me.PanelControlDateRetour.Visible = False
        '
        'LabelControl17
        '
        Me.LabelControl17.Location = New System.Drawing.Point(0, 4)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(29, 13)
        Me.LabelControl17.TabIndex = 999
        Me.LabelControl17.Text = "Début"
        '
        'TimeEditEnd
        '
        Me.TimeEditEnd.EditValue = New Date(1980, 1, 20, 23, 0, 0, 0)
        Me.TimeEditEnd.Location = New System.Drawing.Point(141, 0)
        Me.TimeEditEnd.Name = "TimeEditEnd"
        Me.TimeEditEnd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.TimeEditEnd.Properties.Mask.EditMask = "HH:mm"
        Me.TimeEditEnd.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.TimeEditEnd.Size = New System.Drawing.Size(80, 20)
        Me.TimeEditEnd.TabIndex = 999
        Me.TimeEditEnd.TabStop = False
        '
        'TimeEditStart
        '
        Me.TimeEditStart.EditValue = New Date(1980, 1, 20, 0, 0, 0, 0)
        Me.TimeEditStart.Location = New System.Drawing.Point(35, 0)
        Me.TimeEditStart.Name = "TimeEditStart"
        Me.TimeEditStart.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.TimeEditStart.Properties.Mask.EditMask = "HH:mm"
        Me.TimeEditStart.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.TimeEditStart.Size = New System.Drawing.Size(80, 20)
        Me.TimeEditStart.TabIndex = 999
        Me.TimeEditStart.TabStop = False
        '
        'LabelControl12
        '
        Me.LabelControl12.Location = New System.Drawing.Point(121, 4)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(14, 13)
        Me.LabelControl12.TabIndex = 999
        Me.LabelControl12.Text = "Fin"
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(6, 25)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(32, 13)
        Me.LabelControl9.TabIndex = 999
        Me.LabelControl9.Text = "Sens *"
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(6, 58)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(62, 13)
        Me.LabelControl7.TabIndex = 999
        Me.LabelControl7.Text = "File Format *"
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl8.Appearance.Options.UseBackColor = True
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.Appearance.Options.UseTextOptions = True
        Me.LabelControl8.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl8.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl8.LineVisible = True
        Me.LabelControl8.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(600, 21)
        Me.LabelControl8.TabIndex = 999
        Me.LabelControl8.Text = "Emission / Réception"
        '
        'XTPAllemagne
        '
        Me.XTPAllemagne.Appearance.PageClient.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.XTPAllemagne.Appearance.PageClient.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.XTPAllemagne.Controls.Add(Me.PanelControlAllemagne)
        Me.XTPAllemagne.Name = "XTPAllemagne"
        Me.XTPAllemagne.Size = New System.Drawing.Size(600, 80)
        Me.XTPAllemagne.Text = "XTPAllemagne"
        '
        'PanelControlAllemagne
        '
        Me.PanelControlAllemagne.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PanelControlAllemagne.Appearance.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.PanelControlAllemagne.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControlAllemagne.Controls.Add(Me.PanelControlDE)
        Me.PanelControlAllemagne.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControlAllemagne.Location = New System.Drawing.Point(0, 0)
        Me.PanelControlAllemagne.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControlAllemagne.LookAndFeel.UseWindowsXPTheme = True
        Me.PanelControlAllemagne.Name = "PanelControlAllemagne"
        Me.PanelControlAllemagne.Size = New System.Drawing.Size(600, 80)
        Me.PanelControlAllemagne.TabIndex = 0
        '
        'PanelControlDE
        '
        Me.PanelControlDE.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelControlDE.Appearance.Options.UseBackColor = True
        Me.PanelControlDE.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControlDE.Controls.Add(Me.LabelControl15)
        Me.PanelControlDE.Controls.Add(Me.LabelControl16)
        Me.PanelControlDE.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControlDE.Location = New System.Drawing.Point(0, 0)
        Me.PanelControlDE.Name = "PanelControlDE"
        Me.PanelControlDE.Size = New System.Drawing.Size(600, 54)
        Me.PanelControlDE.TabIndex = 0
        '
        'LabelControl15
        '
        Me.LabelControl15.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl15.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl15.Appearance.Options.UseBackColor = True
        Me.LabelControl15.Appearance.Options.UseFont = True
        Me.LabelControl15.Appearance.Options.UseTextOptions = True
        Me.LabelControl15.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl15.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl15.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl15.LineVisible = True
        Me.LabelControl15.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(600, 21)
        Me.LabelControl15.TabIndex = 999
        Me.LabelControl15.Text = "Emission / Réception"
        '
        'LabelControl16
        '
        Me.LabelControl16.Location = New System.Drawing.Point(0, 27)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(64, 13)
        Me.LabelControl16.TabIndex = 999
        Me.LabelControl16.Text = "Order Type *"
        '
        'PanelControlEbics
        '
        Me.PanelControlEbics.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelControlEbics.Appearance.Options.UseBackColor = True
        Me.PanelControlEbics.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControlEbics.Controls.Add(Me.GridControlParameters)
        Me.PanelControlEbics.Controls.Add(Me.DropDownButtonAjouterParametre)
        Me.PanelControlEbics.Controls.Add(Me.btnSupprimerProfil)
        Me.PanelControlEbics.Controls.Add(Me.LabelControl11)
        Me.PanelControlEbics.Location = New System.Drawing.Point(0, 81)
        Me.PanelControlEbics.Name = "PanelControlEbics"
        Me.PanelControlEbics.Size = New System.Drawing.Size(597, 187)
        Me.PanelControlEbics.TabIndex = 1
        '
        'GridControlParameters
        '
        Me.GridControlParameters.DataMember = "DataTableParameters"
        Me.GridControlParameters.DataSource = Me.DataSetParameters
        Me.GridControlParameters.Location = New System.Drawing.Point(0, 58)
        Me.GridControlParameters.MainView = Me.GridViewParameters
        Me.GridControlParameters.Name = "GridControlParameters"
        Me.GridControlParameters.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEditOperationName, Me.RepositoryItemTextEditOperationValue})
        Me.GridControlParameters.Size = New System.Drawing.Size(587, 94)
        Me.GridControlParameters.TabIndex = 999
        Me.GridControlParameters.TabStop = False
        Me.GridControlParameters.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewParameters})
        '
        'DataSetParameters
        '
        Me.DataSetParameters.DataSetName = "NewDataSet"
        Me.DataSetParameters.Tables.AddRange(New System.Data.DataTable() {Me.DataTableParameters})
        '
        'DataTableParameters
        '
        Me.DataTableParameters.Columns.AddRange(New System.Data.DataColumn() {Me.OPERATION_NAME, Me.OPERATION_VALUE})
        Me.DataTableParameters.TableName = "DataTableParameters"
        '
        'OPERATION_NAME
        '
        Me.OPERATION_NAME.ColumnName = "OPERATION_NAME"
        '
        'OPERATION_VALUE
        '
        Me.OPERATION_VALUE.ColumnName = "OPERATION_VALUE"
        '
        'GridViewParameters
        '
        Me.GridViewParameters.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colOPERATION_NAME, Me.colOPERATION_VALUE})
        Me.GridViewParameters.GridControl = Me.GridControlParameters
        Me.GridViewParameters.Name = "GridViewParameters"
        Me.GridViewParameters.OptionsView.ShowGroupPanel = False
        Me.GridViewParameters.OptionsView.ShowIndicator = False
        '
        'colOPERATION_NAME
        '
        Me.colOPERATION_NAME.Caption = "Paramètre"
        Me.colOPERATION_NAME.ColumnEdit = Me.RepositoryItemTextEditOperationName
        Me.colOPERATION_NAME.FieldName = "OPERATION_NAME"
        Me.colOPERATION_NAME.Name = "colOPERATION_NAME"
        Me.colOPERATION_NAME.Visible = True
        Me.colOPERATION_NAME.VisibleIndex = 0
        '
        'RepositoryItemTextEditOperationName
        '
        Me.RepositoryItemTextEditOperationName.AutoHeight = False
        Me.RepositoryItemTextEditOperationName.Name = "RepositoryItemTextEditOperationName"
        '
        'colOPERATION_VALUE
        '
        Me.colOPERATION_VALUE.Caption = "Valeur"
        Me.colOPERATION_VALUE.ColumnEdit = Me.RepositoryItemTextEditOperationValue
        Me.colOPERATION_VALUE.FieldName = "OPERATION_VALUE"
        Me.colOPERATION_VALUE.Name = "colOPERATION_VALUE"
        Me.colOPERATION_VALUE.Visible = True
        Me.colOPERATION_VALUE.VisibleIndex = 1
        '
        'RepositoryItemTextEditOperationValue
        '
        Me.RepositoryItemTextEditOperationValue.Name = "RepositoryItemTextEditOperationValue"
        '
        'DropDownButtonAjouterParametre
        '
        Me.DropDownButtonAjouterParametre.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.DropDownButtonAjouterParametre.Appearance.Options.UseBackColor = True
        Me.DropDownButtonAjouterParametre.Image = My.Resources.Resources.window_add
        Me.DropDownButtonAjouterParametre.Location = New System.Drawing.Point(0, 28)
        Me.DropDownButtonAjouterParametre.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.DropDownButtonAjouterParametre.LookAndFeel.UseDefaultLookAndFeel = False
        Me.DropDownButtonAjouterParametre.MenuManager = Me.BarManagerAjouterParametreTest
        Me.DropDownButtonAjouterParametre.Name = "DropDownButtonAjouterParametre"
        Me.DropDownButtonAjouterParametre.Size = New System.Drawing.Size(155, 24)
        Me.DropDownButtonAjouterParametre.TabIndex = 999
        Me.DropDownButtonAjouterParametre.TabStop = False
        Me.DropDownButtonAjouterParametre.Text = "Ajouter un paramètre"
        '
        'btnSupprimerProfil
        '
        Me.btnSupprimerProfil.AllowFocus = False
        Me.btnSupprimerProfil.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnSupprimerProfil.Appearance.Options.UseBackColor = True
        Me.btnSupprimerProfil.Image = My.Resources.Resources.delete2
        Me.btnSupprimerProfil.Location = New System.Drawing.Point(161, 28)
        Me.btnSupprimerProfil.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.btnSupprimerProfil.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnSupprimerProfil.Name = "btnSupprimerProfil"
        Me.btnSupprimerProfil.Size = New System.Drawing.Size(147, 24)
        Me.btnSupprimerProfil.TabIndex = 999
        Me.btnSupprimerProfil.TabStop = False
        Me.btnSupprimerProfil.Text = "Supprimer un paramètre"
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl11.Appearance.Options.UseBackColor = True
        Me.LabelControl11.Appearance.Options.UseFont = True
        Me.LabelControl11.Appearance.Options.UseTextOptions = True
        Me.LabelControl11.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl11.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl11.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl11.LineVisible = True
        Me.LabelControl11.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(597, 21)
        Me.LabelControl11.TabIndex = 999
        Me.LabelControl11.Text = "Paramètres complémentaires"
        '
        'XTPFTP
        '
        Me.XTPFTP.Appearance.PageClient.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.XTPFTP.Appearance.PageClient.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.XTPFTP.Name = "XTPFTP"
        Me.XTPFTP.Size = New System.Drawing.Size(600, 340)
        Me.XTPFTP.Text = "XTPFTP"
        '
        'XTPSWIFTNet
        '
        Me.XTPSWIFTNet.Appearance.PageClient.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.XTPSWIFTNet.Appearance.PageClient.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.XTPSWIFTNet.Controls.Add(Me.XtraTabControl1)
        Me.XTPSWIFTNet.Name = "XTPSWIFTNet"
        Me.XTPSWIFTNet.Size = New System.Drawing.Size(600, 340)
        Me.XTPSWIFTNet.Text = "XTPSWIFTNet"
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Location = New System.Drawing.Point(2, 58)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XTPSWIFTNetGeneral
        Me.XtraTabControl1.Size = New System.Drawing.Size(595, 142)
        Me.XtraTabControl1.TabIndex = 1017
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XTPSWIFTNetGeneral, Me.XtraTabPage2})
        '
        'XTPSWIFTNetGeneral
        '
        Me.XTPSWIFTNetGeneral.Controls.Add(Me.cboSWIFTNetTailleOperation)
        Me.XTPSWIFTNetGeneral.Controls.Add(Me.chkSWIFTNetDecoupage)
        Me.XTPSWIFTNetGeneral.Controls.Add(Me.txtSWIFTNetFileInfo)
        Me.XTPSWIFTNetGeneral.Controls.Add(Me.LabelControl13)
        Me.XTPSWIFTNetGeneral.Controls.Add(Me.lblFileInfo)
        Me.XTPSWIFTNetGeneral.Controls.Add(Me.cboSWIFTNetRequestType)
        Me.XTPSWIFTNetGeneral.Name = "XTPSWIFTNetGeneral"
        Me.XTPSWIFTNetGeneral.Size = New System.Drawing.Size(588, 113)
        Me.XTPSWIFTNetGeneral.Text = "Paramètres généraux"
        '
        'cboSWIFTNetTailleOperation
        '
        Me.cboSWIFTNetTailleOperation.AutoriserAutoCompletion = True
        Me.cboSWIFTNetTailleOperation.AutoriserCaractAlpha = False
        Me.cboSWIFTNetTailleOperation.AutoriserCaractEspace = False
        Me.cboSWIFTNetTailleOperation.AutoriserCaractNonAlphaNum = False
        Me.cboSWIFTNetTailleOperation.AutoriserCaractNonAlphaNumSEPA = False
        Me.cboSWIFTNetTailleOperation.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.cboSWIFTNetTailleOperation.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cboSWIFTNetTailleOperation.DropDownWidth = 136
        Me.cboSWIFTNetTailleOperation.Enabled = False
        Me.cboSWIFTNetTailleOperation.Location = New System.Drawing.Point(113, 60)
        Me.cboSWIFTNetTailleOperation.MaxLength = 4
        Me.cboSWIFTNetTailleOperation.Name = "cboSWIFTNetTailleOperation"
        Me.cboSWIFTNetTailleOperation.Size = New System.Drawing.Size(136, 21)
        Me.cboSWIFTNetTailleOperation.TabIndex = 1000
        '
        'chkSWIFTNetDecoupage
        '
        Me.chkSWIFTNetDecoupage.Location = New System.Drawing.Point(7, 61)
        Me.chkSWIFTNetDecoupage.MenuManager = Me.BarManagerAjouterParametreTest
        Me.chkSWIFTNetDecoupage.Name = "chkSWIFTNetDecoupage"
        Me.chkSWIFTNetDecoupage.Properties.Caption = "Découpage"
        Me.chkSWIFTNetDecoupage.Size = New System.Drawing.Size(96, 19)
        Me.chkSWIFTNetDecoupage.TabIndex = 1018
        '
        'txtSWIFTNetFileInfo
        '
        Me.txtSWIFTNetFileInfo.EditValue = "SwCompression=zip;"
        Me.txtSWIFTNetFileInfo.Location = New System.Drawing.Point(113, 37)
        Me.txtSWIFTNetFileInfo.MenuManager = Me.BarManagerAjouterParametreTest
        Me.txtSWIFTNetFileInfo.Name = "txtSWIFTNetFileInfo"
        Me.txtSWIFTNetFileInfo.Size = New System.Drawing.Size(460, 20)
        Me.txtSWIFTNetFileInfo.TabIndex = 1017
        '
        'LabelControl13
        '
        Me.LabelControl13.Location = New System.Drawing.Point(9, 14)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(73, 13)
        Me.LabelControl13.TabIndex = 999
        Me.LabelControl13.Text = "RequestType *"
        '
        'lblFileInfo
        '
        Me.lblFileInfo.Location = New System.Drawing.Point(9, 40)
        Me.lblFileInfo.Name = "lblFileInfo"
        Me.lblFileInfo.Size = New System.Drawing.Size(45, 13)
        Me.lblFileInfo.TabIndex = 1004
        Me.lblFileInfo.Text = "FileInfo *"
        '
        'cboSWIFTNetRequestType
        '
        Me.cboSWIFTNetRequestType.Location = New System.Drawing.Point(113, 11)
        Me.cboSWIFTNetRequestType.Name = "cboSWIFTNetRequestType"
        Me.cboSWIFTNetRequestType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboSWIFTNetRequestType.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("FileName", 70, "FileName"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Description", 100, "Description")})
        Me.cboSWIFTNetRequestType.Properties.DisplayMember = "FileName"
        Me.cboSWIFTNetRequestType.Properties.NullText = ""
        Me.cboSWIFTNetRequestType.Properties.ShowFooter = False
        Me.cboSWIFTNetRequestType.Properties.ShowHeader = False
        Me.cboSWIFTNetRequestType.Properties.ValueMember = "FileName"
        Me.cboSWIFTNetRequestType.Size = New System.Drawing.Size(460, 20)
        Me.cboSWIFTNetRequestType.TabIndex = 0
        '
        'XtraTabPage2
        '
        Me.XtraTabPage2.Controls.Add(Me.GCSWIFTNetParametresComplementaires)
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.Size = New System.Drawing.Size(588, 113)
        Me.XtraTabPage2.Text = "Paramètres complémentaires"
        '
        'GCSWIFTNetParametresComplementaires
        '
        Me.GCSWIFTNetParametresComplementaires.DataMember = "DataTableSWIFTNetParametresComplementaires"
        Me.GCSWIFTNetParametresComplementaires.DataSource = Me.DataSetSWIFTNetParametresComplementaires
        Me.GCSWIFTNetParametresComplementaires.Location = New System.Drawing.Point(4, 3)
        Me.GCSWIFTNetParametresComplementaires.MainView = Me.GVSWIFTNetParametresComplementaires
        Me.GCSWIFTNetParametresComplementaires.Name = "GCSWIFTNetParametresComplementaires"
        Me.GCSWIFTNetParametresComplementaires.Size = New System.Drawing.Size(580, 107)
        Me.GCSWIFTNetParametresComplementaires.TabIndex = 1015
        Me.GCSWIFTNetParametresComplementaires.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GVSWIFTNetParametresComplementaires})
        '
        'DataSetSWIFTNetParametresComplementaires
        '
        Me.DataSetSWIFTNetParametresComplementaires.DataSetName = "DataSetSWIFTNetParametresComplementaires"
        Me.DataSetSWIFTNetParametresComplementaires.Tables.AddRange(New System.Data.DataTable() {Me.DataTableSWIFTNetParametresComplementaires})
        '
        'DataTableSWIFTNetParametresComplementaires
        '
        Me.DataTableSWIFTNetParametresComplementaires.Columns.AddRange(New System.Data.DataColumn() {Me.Type, Me.Valeur})
        Me.DataTableSWIFTNetParametresComplementaires.TableName = "DataTableSWIFTNetParametresComplementaires"
        '
        'Type
        '
        Me.Type.ColumnName = "Type"
        '
        'Valeur
        '
        Me.Valeur.ColumnName = "Valeur"
        '
        'GVSWIFTNetParametresComplementaires
        '
        Me.GVSWIFTNetParametresComplementaires.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GVSWIFTNetParametresComplementaires.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GVSWIFTNetParametresComplementaires.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GCType, Me.GCValeur})
        Me.GVSWIFTNetParametresComplementaires.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.None
        Me.GVSWIFTNetParametresComplementaires.GridControl = Me.GCSWIFTNetParametresComplementaires
        Me.GVSWIFTNetParametresComplementaires.Name = "GVSWIFTNetParametresComplementaires"
        Me.GVSWIFTNetParametresComplementaires.OptionsCustomization.AllowColumnMoving = False
        Me.GVSWIFTNetParametresComplementaires.OptionsCustomization.AllowColumnResizing = False
        Me.GVSWIFTNetParametresComplementaires.OptionsCustomization.AllowFilter = False
        Me.GVSWIFTNetParametresComplementaires.OptionsCustomization.AllowGroup = False
        Me.GVSWIFTNetParametresComplementaires.OptionsCustomization.AllowQuickHideColumns = False
        Me.GVSWIFTNetParametresComplementaires.OptionsCustomization.AllowSort = False
        Me.GVSWIFTNetParametresComplementaires.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GVSWIFTNetParametresComplementaires.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.GVSWIFTNetParametresComplementaires.OptionsView.ShowColumnHeaders = False
        Me.GVSWIFTNetParametresComplementaires.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.GVSWIFTNetParametresComplementaires.OptionsView.ShowGroupPanel = False
        Me.GVSWIFTNetParametresComplementaires.OptionsView.ShowIndicator = False
        '
        'GCType
        '
        Me.GCType.Caption = "Type"
        Me.GCType.FieldName = "Type"
        Me.GCType.Name = "GCType"
        Me.GCType.OptionsColumn.AllowEdit = False
        Me.GCType.Visible = True
        Me.GCType.VisibleIndex = 0
        '
        'GCValeur
        '
        Me.GCValeur.Caption = "GCValeur"
        Me.GCValeur.FieldName = "Valeur"
        Me.GCValeur.Name = "GCValeur"
        Me.GCValeur.Visible = True
        Me.GCValeur.VisibleIndex = 1
        '
        'gbxServeur
        '
        Me.gbxServeur.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.gbxServeur.Appearance.Options.UseBackColor = True
        Me.gbxServeur.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxServeur.Controls.Add(Me.btnNouveauServeur)
        Me.gbxServeur.Controls.Add(Me.btnCheminRemises)
        Me.gbxServeur.Controls.Add(Me.LookUpEditServeur)
        Me.gbxServeur.Controls.Add(Me.txtNomFichier)
        Me.gbxServeur.Controls.Add(Me.lblNomFichier)
        Me.gbxServeur.Controls.Add(Me.LabelControl2)
        Me.gbxServeur.Controls.Add(Me.lblNomOperation)
        Me.gbxServeur.Controls.Add(Me.lblNomServeur)
        Me.gbxServeur.Controls.Add(Me.txtNomOperation)
        Me.gbxServeur.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbxServeur.Location = New System.Drawing.Point(0, 0)
        Me.gbxServeur.Name = "gbxServeur"
        Me.gbxServeur.Size = New System.Drawing.Size(598, 104)
        Me.gbxServeur.TabIndex = 0
        '
        'btnNouveauServeur
        '
        Me.btnNouveauServeur.Appearance.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.btnNouveauServeur.Appearance.Options.UseFont = True
        Me.btnNouveauServeur.Image = My.Resources.Resources.window_add
        Me.btnNouveauServeur.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnNouveauServeur.Location = New System.Drawing.Point(564, 48)
        Me.btnNouveauServeur.Name = "btnNouveauServeur"
        Me.btnNouveauServeur.Size = New System.Drawing.Size(24, 24)
        Me.btnNouveauServeur.TabIndex = 999
        Me.btnNouveauServeur.TabStop = False
        Me.btnNouveauServeur.Text = "Nouveau"
        '
        'btnCheminRemises
        '
        Me.btnCheminRemises.Appearance.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.btnCheminRemises.Appearance.Options.UseFont = True
        Me.btnCheminRemises.Location = New System.Drawing.Point(564, 73)
        Me.btnCheminRemises.Name = "btnCheminRemises"
        Me.btnCheminRemises.Size = New System.Drawing.Size(24, 24)
        Me.btnCheminRemises.TabIndex = 999
        Me.btnCheminRemises.Text = ">>"
        '
        'LookUpEditServeur
        '
        Me.LookUpEditServeur.Location = New System.Drawing.Point(117, 49)
        Me.LookUpEditServeur.Name = "LookUpEditServeur"
        Me.LookUpEditServeur.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEditServeur.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("NOM_SERVEUR", 70, "NOM_SERVEUR"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("TYPE_SERVEUR", 30, "TYPE_SERVEUR"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ID_SERVEUR", "ID_SERVEUR", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("PAYS", "PAYS")})
        Me.LookUpEditServeur.Properties.DataSource = Me.DataTableServeur
        Me.LookUpEditServeur.Properties.DisplayMember = "NOM_SERVEUR"
        Me.LookUpEditServeur.Properties.NullText = ""
        Me.LookUpEditServeur.Properties.ShowFooter = False
        Me.LookUpEditServeur.Properties.ShowHeader = False
        Me.LookUpEditServeur.Properties.ValueMember = "ID_SERVEUR"
        Me.LookUpEditServeur.Size = New System.Drawing.Size(441, 20)
        Me.LookUpEditServeur.TabIndex = 1
        '
        'DataTableServeur
        '
        Me.DataTableServeur.Columns.AddRange(New System.Data.DataColumn() {Me.TYPE_SERVEUR, Me.NOM_SERVEUR, Me.ID_SERVEUR, Me.PAYS, Me.CODE_BANQUE})
        Me.DataTableServeur.TableName = "DataTableServeur"
        '
        'TYPE_SERVEUR
        '
        Me.TYPE_SERVEUR.ColumnName = "TYPE_SERVEUR"
        '
        'NOM_SERVEUR
        '
        Me.NOM_SERVEUR.ColumnName = "NOM_SERVEUR"
        '
        'ID_SERVEUR
        '
        Me.ID_SERVEUR.ColumnName = "ID_SERVEUR"
        '
        'PAYS
        '
        Me.PAYS.ColumnName = "PAYS"
        '
        'CODE_BANQUE
        '
        Me.CODE_BANQUE.ColumnName = "CODE_BANQUE"
        '
        'txtNomFichier
        '
        Me.txtNomFichier.EditValue = ""
        Me.txtNomFichier.Location = New System.Drawing.Point(117, 75)
        Me.txtNomFichier.Name = "txtNomFichier"
        Me.txtNomFichier.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNomFichier.Properties.MaxLength = 250
        Me.txtNomFichier.Size = New System.Drawing.Size(441, 20)
        Me.txtNomFichier.TabIndex = 2
        '
        'lblNomFichier
        '
        Me.lblNomFichier.Location = New System.Drawing.Point(9, 78)
        Me.lblNomFichier.Name = "lblNomFichier"
        Me.lblNomFichier.Size = New System.Drawing.Size(77, 13)
        Me.lblNomFichier.TabIndex = 999
        Me.lblNomFichier.Text = "Nom du fichier *"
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
        Me.LabelControl2.Padding = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.LabelControl2.Size = New System.Drawing.Size(598, 21)
        Me.LabelControl2.TabIndex = 999
        Me.LabelControl2.Text = "Général"
        '
        'lblNomOperation
        '
        Me.lblNomOperation.Location = New System.Drawing.Point(9, 26)
        Me.lblNomOperation.Name = "lblNomOperation"
        Me.lblNomOperation.Size = New System.Drawing.Size(98, 13)
        Me.lblNomOperation.TabIndex = 999
        Me.lblNomOperation.Text = "Nom de l'opération *"
        '
        'lblNomServeur
        '
        Me.lblNomServeur.Location = New System.Drawing.Point(9, 52)
        Me.lblNomServeur.Name = "lblNomServeur"
        Me.lblNomServeur.Size = New System.Drawing.Size(85, 13)
        Me.lblNomServeur.TabIndex = 999
        Me.lblNomServeur.Text = "Nom du serveur *"
        '
        'txtNomOperation
        '
        Me.txtNomOperation.AutoriserCaractEspace = True
        Me.txtNomOperation.AutoriserCaractNonAlphaNum = True
        Me.txtNomOperation.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtNomOperation.AutoriserCaractSpeciaux = New String() {"_"}
        Me.txtNomOperation.CharacterCasing = "Upper"
        Me.txtNomOperation.EditValue = ""
        Me.txtNomOperation.Location = New System.Drawing.Point(117, 23)
        Me.txtNomOperation.MaxLength = 50
        Me.txtNomOperation.Name = "txtNomOperation"
        Me.txtNomOperation.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtNomOperation.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNomOperation.Properties.MaxLength = 50
        Me.txtNomOperation.ReadOnlyTexte = False
        Me.txtNomOperation.Size = New System.Drawing.Size(473, 20)
        Me.txtNomOperation.TabIndex = 0
        Me.txtNomOperation.TextAlign = ""
        '
        'gbxPlageHoraire
        '
        Me.gbxPlageHoraire.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.gbxPlageHoraire.Appearance.Options.UseBackColor = True
        Me.gbxPlageHoraire.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxPlageHoraire.Controls.Add(Me.dtmDebut)
        Me.gbxPlageHoraire.Controls.Add(Me.dtmFin)
        Me.gbxPlageHoraire.Controls.Add(Me.lblFin)
        Me.gbxPlageHoraire.Controls.Add(Me.lblDebut)
        Me.gbxPlageHoraire.Controls.Add(Me.radioHoraireOui)
        Me.gbxPlageHoraire.Controls.Add(Me.radioHoraireNon)
        Me.gbxPlageHoraire.Controls.Add(Me.LabelControl5)
        Me.gbxPlageHoraire.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.gbxPlageHoraire.Location = New System.Drawing.Point(4, 377)
        Me.gbxPlageHoraire.Name = "gbxPlageHoraire"
        Me.gbxPlageHoraire.Padding = New System.Windows.Forms.Padding(8, 0, 8, 0)
        Me.gbxPlageHoraire.Size = New System.Drawing.Size(608, 55)
        Me.gbxPlageHoraire.TabIndex = 3
        '
        'dtmDebut
        '
        Me.dtmDebut.EditValue = New Date(1980, 1, 20, 0, 0, 0, 0)
        Me.dtmDebut.Location = New System.Drawing.Point(146, 27)
        Me.dtmDebut.Name = "dtmDebut"
        Me.dtmDebut.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtmDebut.Properties.Mask.EditMask = "HH:mm"
        Me.dtmDebut.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.dtmDebut.Size = New System.Drawing.Size(80, 20)
        Me.dtmDebut.TabIndex = 2
        '
        'dtmFin
        '
        Me.dtmFin.EditValue = New Date(1980, 1, 20, 23, 0, 0, 0)
        Me.dtmFin.Location = New System.Drawing.Point(252, 27)
        Me.dtmFin.Name = "dtmFin"
        Me.dtmFin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dtmFin.Properties.Mask.EditMask = "HH:mm"
        Me.dtmFin.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.dtmFin.Size = New System.Drawing.Size(80, 20)
        Me.dtmFin.TabIndex = 3
        '
        'lblFin
        '
        Me.lblFin.Location = New System.Drawing.Point(232, 30)
        Me.lblFin.Name = "lblFin"
        Me.lblFin.Size = New System.Drawing.Size(14, 13)
        Me.lblFin.TabIndex = 999
        Me.lblFin.Text = "Fin"
        '
        'lblDebut
        '
        Me.lblDebut.Location = New System.Drawing.Point(111, 30)
        Me.lblDebut.Name = "lblDebut"
        Me.lblDebut.Size = New System.Drawing.Size(29, 13)
        Me.lblDebut.TabIndex = 999
        Me.lblDebut.Text = "Début"
        '
        'radioHoraireOui
        '
        Me.radioHoraireOui.EditValue = True
        Me.radioHoraireOui.Location = New System.Drawing.Point(64, 27)
        Me.radioHoraireOui.Name = "radioHoraireOui"
        Me.radioHoraireOui.Properties.Caption = "Oui"
        Me.radioHoraireOui.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.radioHoraireOui.Properties.RadioGroupIndex = 2
        Me.radioHoraireOui.Size = New System.Drawing.Size(72, 19)
        Me.radioHoraireOui.TabIndex = 1
        '
        'radioHoraireNon
        '
        Me.radioHoraireNon.Location = New System.Drawing.Point(13, 27)
        Me.radioHoraireNon.Name = "radioHoraireNon"
        Me.radioHoraireNon.Properties.Caption = "Non"
        Me.radioHoraireNon.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.radioHoraireNon.Properties.RadioGroupIndex = 2
        Me.radioHoraireNon.Size = New System.Drawing.Size(72, 19)
        Me.radioHoraireNon.TabIndex = 0
        Me.radioHoraireNon.TabStop = False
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
        Me.LabelControl5.Location = New System.Drawing.Point(8, 0)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(592, 21)
        Me.LabelControl5.TabIndex = 999
        Me.LabelControl5.Text = "Plage horaire d'ouverture du serveur"
        '
        'txtEbicsParameters
        '
        Me.txtEbicsParameters.Location = New System.Drawing.Point(19, 451)
        Me.txtEbicsParameters.Name = "txtEbicsParameters"
        Me.txtEbicsParameters.Size = New System.Drawing.Size(591, 20)
        Me.txtEbicsParameters.TabIndex = 999
        Me.txtEbicsParameters.TabStop = False
        Me.txtEbicsParameters.Visible = False
        '
        'DataSetServeur
        '
        Me.DataSetServeur.DataSetName = "NewDataSet"
        Me.DataSetServeur.Tables.AddRange(New System.Data.DataTable() {Me.DataTableServeur})
        '
        'PanelBoutons
        '
        Me.PanelBoutons.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelBoutons.Controls.Add(Me.LabelControl6)
        Me.PanelBoutons.Controls.Add(Me.btnEnrEtDupliquer)
        Me.PanelBoutons.Controls.Add(Me.btnEnrEtNouveau)
        Me.PanelBoutons.Controls.Add(Me.btnQuitter)
        Me.PanelBoutons.Controls.Add(Me.btnEnregistrer)
        Me.PanelBoutons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelBoutons.Location = New System.Drawing.Point(4, 432)
        Me.PanelBoutons.Name = "PanelBoutons"
        Me.PanelBoutons.Size = New System.Drawing.Size(608, 40)
        Me.PanelBoutons.TabIndex = 999
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl6.Appearance.Options.UseBackColor = True
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl6.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl6.LineVisible = True
        Me.LabelControl6.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(608, 3)
        Me.LabelControl6.TabIndex = 999
        '
        'btnEnrEtDupliquer
        '
        Me.btnEnrEtDupliquer.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEnrEtDupliquer.Appearance.Options.UseFont = True
        Me.btnEnrEtDupliquer.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnEnrEtDupliquer.Location = New System.Drawing.Point(109, 9)
        Me.btnEnrEtDupliquer.Name = "btnEnrEtDupliquer"
        Me.btnEnrEtDupliquer.Size = New System.Drawing.Size(136, 24)
        Me.btnEnrEtDupliquer.TabIndex = 0
        Me.btnEnrEtDupliquer.TabStop = False
        Me.btnEnrEtDupliquer.Text = "Enregistrer et Dupliquer"
        '
        'btnEnrEtNouveau
        '
        Me.btnEnrEtNouveau.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEnrEtNouveau.Appearance.Options.UseFont = True
        Me.btnEnrEtNouveau.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnEnrEtNouveau.Location = New System.Drawing.Point(251, 9)
        Me.btnEnrEtNouveau.Name = "btnEnrEtNouveau"
        Me.btnEnrEtNouveau.Size = New System.Drawing.Size(128, 24)
        Me.btnEnrEtNouveau.TabIndex = 1
        Me.btnEnrEtNouveau.TabStop = False
        Me.btnEnrEtNouveau.Text = "Enregistrer et Nouveau"
        '
        'btnQuitter
        '
        Me.btnQuitter.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnQuitter.Appearance.Options.UseFont = True
        Me.btnQuitter.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnQuitter.Location = New System.Drawing.Point(495, 9)
        Me.btnQuitter.Name = "btnQuitter"
        Me.btnQuitter.Size = New System.Drawing.Size(104, 24)
        Me.btnQuitter.TabIndex = 3
        Me.btnQuitter.TabStop = False
        Me.btnQuitter.Text = "Quitter"
        '
        'btnEnregistrer
        '
        Me.btnEnregistrer.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEnregistrer.Appearance.Options.UseFont = True
        Me.btnEnregistrer.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnEnregistrer.Location = New System.Drawing.Point(385, 9)
        Me.btnEnregistrer.Name = "btnEnregistrer"
        Me.btnEnregistrer.Size = New System.Drawing.Size(104, 24)
        Me.btnEnregistrer.TabIndex = 2
        Me.btnEnregistrer.TabStop = False
        Me.btnEnregistrer.Text = "Enregistrer"
        '
        'FormOpenFileDialog
        '
        Me.FormOpenFileDialog.CheckFileExists = False
        Me.FormOpenFileDialog.Title = "Recherche un fichier"
        '
        'DataSetFileFormat
        '
        Me.DataSetFileFormat.DataSetName = "NewDataSet"
        Me.DataSetFileFormat.Tables.AddRange(New System.Data.DataTable() {Me.DataTableFileFormat})
        '
        'DataTableFileFormat
        '
        Me.DataTableFileFormat.Columns.AddRange(New System.Data.DataColumn() {Me.FileName, Me.Description})
        Me.DataTableFileFormat.TableName = "DataTableFileFormat"
        '
        'FileName
        '
        Me.FileName.ColumnName = "FileName"
        '
        'Description
        '
        Me.Description.ColumnName = "Description"
        '
        'SNDescription
        '
        Me.SNDescription.ColumnName = "Description"
        '
        'SNFileName
        '
        Me.SNFileName.AllowDBNull = False
        Me.SNFileName.ColumnName = "FileName"
        '
        'DataTableRequestType
        '
        Me.DataTableRequestType.Columns.AddRange(New System.Data.DataColumn() {Me.SNFileName, Me.SNDescription})
        Me.DataTableRequestType.TableName = "DataTableRequestType"
        '
        'DataSetRequestType
        '
        Me.DataSetRequestType.DataSetName = "DataSetRequestType"
        Me.DataSetRequestType.Tables.AddRange(New System.Data.DataTable() {Me.DataTableRequestType})
        '
        'FormOperation
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.CancelButton = Me.btnQuitter
        Me.ClientSize = New System.Drawing.Size(616, 472)
        Me.Controls.Add(Me.gbxPlageHoraire)
        Me.Controls.Add(Me.PanelBoutons)
        Me.Controls.Add(Me.txtEbicsParameters)
        Me.Controls.Add(Me.PanelInfos)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.HelpButton = True
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormOperation"
        Me.Padding = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Opération"
        CType(Me.PanelInfos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelInfos.ResumeLayout(False)
        CType(Me.gbxOperationBancaire, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxOperationBancaire.ResumeLayout(False)
        Me.gbxOperationBancaire.PerformLayout()
        CType(Me.cboSensOperation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSetTransfert, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableTransfert, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboTailleOperation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XTCOperation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XTCOperation.ResumeLayout(False)
        Me.XTPAucun.ResumeLayout(False)
        CType(Me.PopupControlContainerAjouterUnParametre, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PopupControlContainerAjouterUnParametre.ResumeLayout(False)
        Me.PopupControlContainerAjouterUnParametre.PerformLayout()
        CType(Me.DateEditDateDeFin.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEditDateDeFin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManagerAjouterParametreTest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEditDateDeDebut.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEditDateDeDebut.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl7.ResumeLayout(False)
        Me.PanelControl7.PerformLayout()
        Me.XTPETEBAC3.ResumeLayout(False)
        CType(Me.gbxCarteParametre, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxCarteParametre.ResumeLayout(False)
        Me.gbxCarteParametre.PerformLayout()
        CType(Me.txtCarteParametre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnumCompteur.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbxTrame, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxTrame.ResumeLayout(False)
        Me.gbxTrame.PerformLayout()
        CType(Me.radioTrameOui.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radioTrameNon.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnumRang.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XTPEBICS.ResumeLayout(False)
        Me.XTPEBICS.PerformLayout()
        CType(Me.PanelEbics, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEbics.ResumeLayout(False)
        CType(Me.XTCEBICSPays, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XTCEBICSPays.ResumeLayout(False)
        Me.XTPFrance.ResumeLayout(False)
        CType(Me.PanelControlFR, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControlFR.ResumeLayout(False)
        Me.PanelControlFR.PerformLayout()
        CType(Me.cboEbicsFranceFileFormat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControlDateRetour, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControlDateRetour.ResumeLayout(False)
        Me.PanelControlDateRetour.PerformLayout()
        CType(Me.TimeEditEnd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TimeEditStart.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XTPAllemagne.ResumeLayout(False)
        CType(Me.PanelControlAllemagne, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControlAllemagne.ResumeLayout(False)
        CType(Me.PanelControlDE, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControlDE.ResumeLayout(False)
        Me.PanelControlDE.PerformLayout()
        CType(Me.PanelControlEbics, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControlEbics.ResumeLayout(False)
        CType(Me.GridControlParameters, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSetParameters, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableParameters, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewParameters, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEditOperationName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEditOperationValue, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XTPSWIFTNet.ResumeLayout(False)
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XTPSWIFTNetGeneral.ResumeLayout(False)
        Me.XTPSWIFTNetGeneral.PerformLayout()
        CType(Me.cboSWIFTNetTailleOperation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSWIFTNetDecoupage.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSWIFTNetFileInfo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboSWIFTNetRequestType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPage2.ResumeLayout(False)
        CType(Me.GCSWIFTNetParametresComplementaires, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSetSWIFTNetParametresComplementaires, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableSWIFTNetParametresComplementaires, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GVSWIFTNetParametresComplementaires, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbxServeur, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxServeur.ResumeLayout(False)
        Me.gbxServeur.PerformLayout()
        CType(Me.LookUpEditServeur.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableServeur, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNomFichier.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNomOperation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbxPlageHoraire, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxPlageHoraire.ResumeLayout(False)
        Me.gbxPlageHoraire.PerformLayout()
        CType(Me.dtmDebut.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtmFin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radioHoraireOui.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.radioHoraireNon.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEbicsParameters.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSetServeur, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelBoutons, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBoutons.ResumeLayout(False)
        CType(Me.DataSetFileFormat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableFileFormat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableRequestType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSetRequestType, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
