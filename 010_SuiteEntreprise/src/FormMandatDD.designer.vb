Partial Class FormMandatDD
    Inherits DevExpress.XtraEditors.XtraForm

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.PanelDestinataire = New DevExpress.XtraEditors.PanelControl
        Me.lueCodeDestinataire = New DevExpress.XtraEditors.LookUpEdit
        Me.lueCompteDestinataire = New DevExpress.XtraEditors.LookUpEdit
        Me.lblAdresse1 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.txtRaisonSociale = New ControlUtil.TextboxAlphaNum
        Me.lblRaisonSociale = New DevExpress.XtraEditors.LabelControl
        Me.lblCode = New DevExpress.XtraEditors.LabelControl
        Me.DataSetMandat = New System.Data.DataSet
        Me.DataTableDestinataire = New System.Data.DataTable
        Me.ID_DEST_DataTableDestinataire = New System.Data.DataColumn
        Me.DEST_CODE_DataTableDestinataire = New System.Data.DataColumn
        Me.DEST_RS_DataTableDestinataire = New System.Data.DataColumn
        Me.DEST_AD1_DataTableDestinataire = New System.Data.DataColumn
        Me.DEST_AD2_DataTableDestinataire = New System.Data.DataColumn
        Me.DEST_CODEPAYS_DataTableDestinataire = New System.Data.DataColumn
        Me.DataTableCompteDestinataire = New System.Data.DataTable
        Me.DOD_CODE_DataTableCompteDestinataire = New System.Data.DataColumn
        Me.DOD_AGENCEDataTableCompteDestinataire = New System.Data.DataColumn
        Me.DOD_IBANDataTableCompteDestinataire = New System.Data.DataColumn
        Me.BQE_NOMDataTableCompteDestinataire = New System.Data.DataColumn
        Me.BQE_BICDataTableCompteDestinataire = New System.Data.DataColumn
        Me.BQE_CODEPAYSDataTableCompteDestinataire = New System.Data.DataColumn
        Me.DataTableTypeMandat = New System.Data.DataTable
        Me.TYPE_MANDAT_DataTableTypeMandat = New System.Data.DataColumn
        Me.DataTableEtatMandat = New System.Data.DataTable
        Me.CODE_ETAT_MANDAT_DataTableEtatMandat = New System.Data.DataColumn
        Me.LIBELLE_ETAT_MANDAT_DataTableEtatMandat = New System.Data.DataColumn
        Me.lblAdresse2 = New DevExpress.XtraEditors.LabelControl
        Me.Label5 = New DevExpress.XtraEditors.LabelControl
        Me.lblMail = New DevExpress.XtraEditors.LabelControl
        Me.Panel1 = New DevExpress.XtraEditors.PanelControl
        Me.DropDownButtonAjouterParametre = New DevExpress.XtraEditors.DropDownButton
        Me.BarManagerAjouterParametreTest = New DevExpress.XtraBars.BarManager(Me.components)
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl
        Me.BarButtonEditerMandatVide = New DevExpress.XtraBars.BarButtonItem
        Me.BarButtonEditerMandatAvecCoordonneesCreancier = New DevExpress.XtraBars.BarButtonItem
        Me.barButtonAvecCoordonneesDebiteur = New DevExpress.XtraBars.BarButtonItem
        Me.barButtonComplet = New DevExpress.XtraBars.BarButtonItem
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.btnEditerMandatVide = New DevExpress.XtraEditors.SimpleButton
        Me.btnEnrEtNouveau = New DevExpress.XtraEditors.SimpleButton
        Me.btnEnregistrer = New DevExpress.XtraEditors.SimpleButton
        Me.btnQuitter = New DevExpress.XtraEditors.SimpleButton
        Me.deDateSignature = New DevExpress.XtraEditors.DateEdit
        Me.lueTypeMandat = New DevExpress.XtraEditors.LookUpEdit
        Me.PanelMandat = New DevExpress.XtraEditors.PanelControl
        Me.lueICSMandat = New DevExpress.XtraEditors.LookUpEdit
        Me.lblCompte = New DevExpress.XtraEditors.LabelControl
        Me.ceMandatObsolete = New DevExpress.XtraEditors.CheckEdit
        Me.lueFixerEtatMandat = New DevExpress.XtraEditors.LookUpEdit
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.teRefMandat = New ControlUtil.TextboxAlphaNum
        Me.PanelControlMandatDemat = New DevExpress.XtraEditors.PanelControl
        Me.CheckEditTrierCorrespondance = New DevExpress.XtraEditors.CheckEdit
        Me.CheckEditHide = New DevExpress.XtraEditors.CheckEdit
        Me.cbLecteur = New DevExpress.XtraEditors.ComboBoxEdit
        Me.lvBrowse = New System.Windows.Forms.ListView
        Me.clmName = New System.Windows.Forms.ColumnHeader
        Me.clmModifLe = New System.Windows.Forms.ColumnHeader
        Me.ImageCollectionIconLarge = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageCollectionIconSmall = New System.Windows.Forms.ImageList(Me.components)
        Me.sbUp = New DevExpress.XtraEditors.SimpleButton
        Me.sbRefresh = New DevExpress.XtraEditors.SimpleButton
        Me.TextEditCurrentPath = New DevExpress.XtraEditors.TextEdit
        Me.lblType_Value = New DevExpress.XtraEditors.LabelControl
        Me.lblTaille_Value = New DevExpress.XtraEditors.LabelControl
        Me.lblType = New DevExpress.XtraEditors.LabelControl
        Me.lblTaille = New DevExpress.XtraEditors.LabelControl
        Me.WebBrowserVisu = New System.Windows.Forms.WebBrowser
        Me.TimerCheck = New System.Windows.Forms.Timer(Me.components)
        Me.sbSelectionner = New DevExpress.XtraEditors.SimpleButton
        Me.lblMsg = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl
        Me.cbMandatDemat = New DevExpress.XtraEditors.CheckButton
        Me.peImageMandat = New DevExpress.XtraEditors.PictureEdit
        Me.sbVisualiser = New DevExpress.XtraEditors.SimpleButton
        Me.sbSupprimer = New DevExpress.XtraEditors.SimpleButton
        CType(Me.PanelDestinataire, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelDestinataire.SuspendLayout()
        CType(Me.lueCodeDestinataire.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lueCompteDestinataire.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRaisonSociale.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSetMandat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTableDestinataire, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTableCompteDestinataire, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTableTypeMandat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTableEtatMandat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.BarManagerAjouterParametreTest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deDateSignature.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deDateSignature.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lueTypeMandat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelMandat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelMandat.SuspendLayout()
        CType(Me.lueICSMandat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceMandatObsolete.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lueFixerEtatMandat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.teRefMandat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControlMandatDemat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControlMandatDemat.SuspendLayout()
        CType(Me.CheckEditTrierCorrespondance.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditHide.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbLecteur.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditCurrentPath.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.peImageMandat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelDestinataire
        '
        Me.PanelDestinataire.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelDestinataire.Controls.Add(Me.lueCodeDestinataire)
        Me.PanelDestinataire.Controls.Add(Me.lueCompteDestinataire)
        Me.PanelDestinataire.Controls.Add(Me.lblAdresse1)
        Me.PanelDestinataire.Controls.Add(Me.LabelControl3)
        Me.PanelDestinataire.Controls.Add(Me.txtRaisonSociale)
        Me.PanelDestinataire.Controls.Add(Me.lblRaisonSociale)
        Me.PanelDestinataire.Controls.Add(Me.lblCode)
        Me.PanelDestinataire.Location = New System.Drawing.Point(18, 14)
        Me.PanelDestinataire.Name = "PanelDestinataire"
        Me.PanelDestinataire.Size = New System.Drawing.Size(439, 115)
        Me.PanelDestinataire.TabIndex = 1000
        '
        'lueCodeDestinataire
        '
        Me.lueCodeDestinataire.Location = New System.Drawing.Point(135, 26)
        Me.lueCodeDestinataire.Name = "lueCodeDestinataire"
        Me.lueCodeDestinataire.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFit
        Me.lueCodeDestinataire.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueCodeDestinataire.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ID_DEST", "ID_DEST", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DEST_CODE", "DEST_CODE", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DEST_RS", "DEST_RS", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DEST_AD1", "DEST_AD1", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DEST_AD2", "DEST_AD2", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DEST_CODEPAYS", "DEST_CODEPAYS", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default)})
        Me.lueCodeDestinataire.Properties.NullText = ""
        Me.lueCodeDestinataire.Properties.ShowFooter = False
        Me.lueCodeDestinataire.Properties.ShowHeader = False
        Me.lueCodeDestinataire.Properties.SortColumnIndex = 1
        Me.lueCodeDestinataire.Size = New System.Drawing.Size(294, 20)
        Me.lueCodeDestinataire.TabIndex = 1003
        '
        'lueCompteDestinataire
        '
        Me.lueCompteDestinataire.Location = New System.Drawing.Point(135, 89)
        Me.lueCompteDestinataire.Name = "lueCompteDestinataire"
        Me.lueCompteDestinataire.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFit
        Me.lueCompteDestinataire.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueCompteDestinataire.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DOD_CODE", "DOD_CODE", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DOD_AGENCE", "DOD_AGENCE", 20, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DOD_IBAN", "DOD_IBAN", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("BQE_NOM", "BQE_NOM", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("BQE_BIC", "BQE_BIC", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("BQE_CODEPAYS", "BQE_CODEPAYS", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default)})
        Me.lueCompteDestinataire.Properties.NullText = ""
        Me.lueCompteDestinataire.Properties.ShowFooter = False
        Me.lueCompteDestinataire.Properties.ShowHeader = False
        Me.lueCompteDestinataire.Properties.SortColumnIndex = 1
        Me.lueCompteDestinataire.Size = New System.Drawing.Size(294, 20)
        Me.lueCompteDestinataire.TabIndex = 1002
        '
        'lblAdresse1
        '
        Me.lblAdresse1.Location = New System.Drawing.Point(0, 93)
        Me.lblAdresse1.Name = "lblAdresse1"
        Me.lblAdresse1.Size = New System.Drawing.Size(121, 13)
        Me.lblAdresse1.TabIndex = 999
        Me.lblAdresse1.Text = "Compte du destinataire *"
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
        Me.LabelControl3.Size = New System.Drawing.Size(439, 21)
        Me.LabelControl3.TabIndex = 999
        Me.LabelControl3.Text = "Destinataire"
        '
        'txtRaisonSociale
        '
        Me.txtRaisonSociale.AutoriserCaractEspace = True
        Me.txtRaisonSociale.AutoriserCaractNonAlphaNum = False
        Me.txtRaisonSociale.AutoriserCaractNonAlphaNumSEPA = True
        Me.txtRaisonSociale.AutoriserCaractSpeciaux = New String() {"a", "b", "c", "d", "e", "f", "g", "h", "i", "j", "k", "l", "m", "n", "o", "p", "q", "r", "s", "t", "u", "v", "w", "x", "y", "z"}
        Me.txtRaisonSociale.CharacterCasing = "Upper"
        Me.txtRaisonSociale.EditValue = ""
        Me.txtRaisonSociale.Enabled = False
        Me.txtRaisonSociale.Location = New System.Drawing.Point(135, 57)
        Me.txtRaisonSociale.MaxLength = 70
        Me.txtRaisonSociale.Name = "txtRaisonSociale"
        Me.txtRaisonSociale.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtRaisonSociale.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtRaisonSociale.Properties.MaxLength = 70
        Me.txtRaisonSociale.ReadOnlyTexte = False
        Me.txtRaisonSociale.Size = New System.Drawing.Size(294, 20)
        Me.txtRaisonSociale.TabIndex = 1
        Me.txtRaisonSociale.TextAlign = ""
        '
        'lblRaisonSociale
        '
        Me.lblRaisonSociale.Location = New System.Drawing.Point(0, 60)
        Me.lblRaisonSociale.Name = "lblRaisonSociale"
        Me.lblRaisonSociale.Size = New System.Drawing.Size(77, 13)
        Me.lblRaisonSociale.TabIndex = 999
        Me.lblRaisonSociale.Text = "Raison Sociale *"
        '
        'lblCode
        '
        Me.lblCode.Location = New System.Drawing.Point(0, 29)
        Me.lblCode.Name = "lblCode"
        Me.lblCode.Size = New System.Drawing.Size(94, 13)
        Me.lblCode.TabIndex = 999
        Me.lblCode.Text = "Code destinataire *"
        '
        'DataSetMandat
        '
        Me.DataSetMandat.DataSetName = "DataSetMandat"
        Me.DataSetMandat.Tables.AddRange(New System.Data.DataTable() {Me.DataTableDestinataire, Me.DataTableCompteDestinataire, Me.DataTableTypeMandat, Me.DataTableEtatMandat})
        '
        'DataTableDestinataire
        '
        Me.DataTableDestinataire.Columns.AddRange(New System.Data.DataColumn() {Me.ID_DEST_DataTableDestinataire, Me.DEST_CODE_DataTableDestinataire, Me.DEST_RS_DataTableDestinataire, Me.DEST_AD1_DataTableDestinataire, Me.DEST_AD2_DataTableDestinataire, Me.DEST_CODEPAYS_DataTableDestinataire})
        Me.DataTableDestinataire.TableName = "DataTableDestinataire"
        '
        'ID_DEST_DataTableDestinataire
        '
        Me.ID_DEST_DataTableDestinataire.ColumnName = "ID_DEST"
        Me.ID_DEST_DataTableDestinataire.DataType = GetType(Integer)
        '
        'DEST_CODE_DataTableDestinataire
        '
        Me.DEST_CODE_DataTableDestinataire.ColumnName = "DEST_CODE"
        '
        'DEST_RS_DataTableDestinataire
        '
        Me.DEST_RS_DataTableDestinataire.ColumnName = "DEST_RS"
        '
        'DEST_AD1_DataTableDestinataire
        '
        Me.DEST_AD1_DataTableDestinataire.ColumnName = "DEST_AD1"
        '
        'DEST_AD2_DataTableDestinataire
        '
        Me.DEST_AD2_DataTableDestinataire.ColumnName = "DEST_AD2"
        '
        'DEST_CODEPAYS_DataTableDestinataire
        '
        Me.DEST_CODEPAYS_DataTableDestinataire.ColumnName = "DEST_CODEPAYS"
        '
        'DataTableCompteDestinataire
        '
        Me.DataTableCompteDestinataire.Columns.AddRange(New System.Data.DataColumn() {Me.DOD_CODE_DataTableCompteDestinataire, Me.DOD_AGENCEDataTableCompteDestinataire, Me.DOD_IBANDataTableCompteDestinataire, Me.BQE_NOMDataTableCompteDestinataire, Me.BQE_BICDataTableCompteDestinataire, Me.BQE_CODEPAYSDataTableCompteDestinataire})
        Me.DataTableCompteDestinataire.TableName = "DataTableCompteDestinataire"
        '
        'DOD_CODE_DataTableCompteDestinataire
        '
        Me.DOD_CODE_DataTableCompteDestinataire.ColumnName = "DOD_CODE"
        Me.DOD_CODE_DataTableCompteDestinataire.DataType = GetType(Integer)
        '
        'DOD_AGENCEDataTableCompteDestinataire
        '
        Me.DOD_AGENCEDataTableCompteDestinataire.ColumnName = "DOD_AGENCE"
        '
        'DOD_IBANDataTableCompteDestinataire
        '
        Me.DOD_IBANDataTableCompteDestinataire.ColumnName = "DOD_IBAN"
        '
        'BQE_NOMDataTableCompteDestinataire
        '
        Me.BQE_NOMDataTableCompteDestinataire.ColumnName = "BQE_NOM"
        '
        'BQE_BICDataTableCompteDestinataire
        '
        Me.BQE_BICDataTableCompteDestinataire.ColumnName = "BQE_BIC"
        '
        'BQE_CODEPAYSDataTableCompteDestinataire
        '
        Me.BQE_CODEPAYSDataTableCompteDestinataire.ColumnName = "BQE_CODEPAYS"
        '
        'DataTableTypeMandat
        '
        Me.DataTableTypeMandat.Columns.AddRange(New System.Data.DataColumn() {Me.TYPE_MANDAT_DataTableTypeMandat})
        Me.DataTableTypeMandat.TableName = "DataTableTypeMandat"
        '
        'TYPE_MANDAT_DataTableTypeMandat
        '
        Me.TYPE_MANDAT_DataTableTypeMandat.ColumnName = "TYPE_MANDAT"
        '
        'DataTableEtatMandat
        '
        Me.DataTableEtatMandat.Columns.AddRange(New System.Data.DataColumn() {Me.CODE_ETAT_MANDAT_DataTableEtatMandat, Me.LIBELLE_ETAT_MANDAT_DataTableEtatMandat})
        Me.DataTableEtatMandat.TableName = "DataTableEtatMandat"
        '
        'CODE_ETAT_MANDAT_DataTableEtatMandat
        '
        Me.CODE_ETAT_MANDAT_DataTableEtatMandat.ColumnName = "CODE_ETAT_MANDAT"
        '
        'LIBELLE_ETAT_MANDAT_DataTableEtatMandat
        '
        Me.LIBELLE_ETAT_MANDAT_DataTableEtatMandat.ColumnName = "LIBELLE_ETAT_MANDAT"
        '
        'lblAdresse2
        '
        Me.lblAdresse2.Location = New System.Drawing.Point(1, 31)
        Me.lblAdresse2.Name = "lblAdresse2"
        Me.lblAdresse2.Size = New System.Drawing.Size(113, 13)
        Me.lblAdresse2.TabIndex = 999
        Me.lblAdresse2.Text = "Référence du mandat *"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(1, 62)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(87, 13)
        Me.Label5.TabIndex = 999
        Me.Label5.Text = "Type du mandat *"
        '
        'lblMail
        '
        Me.lblMail.Location = New System.Drawing.Point(1, 156)
        Me.lblMail.Name = "lblMail"
        Me.lblMail.Size = New System.Drawing.Size(86, 13)
        Me.lblMail.TabIndex = 999
        Me.lblMail.Text = "Date de signature"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel1.Controls.Add(Me.DropDownButtonAjouterParametre)
        Me.Panel1.Controls.Add(Me.LabelControl4)
        Me.Panel1.Controls.Add(Me.btnEditerMandatVide)
        Me.Panel1.Controls.Add(Me.btnEnrEtNouveau)
        Me.Panel1.Controls.Add(Me.btnEnregistrer)
        Me.Panel1.Controls.Add(Me.btnQuitter)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 528)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(990, 40)
        Me.Panel1.TabIndex = 1001
        '
        'DropDownButtonAjouterParametre
        '
        Me.DropDownButtonAjouterParametre.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.DropDownButtonAjouterParametre.Appearance.Options.UseBackColor = True
        Me.DropDownButtonAjouterParametre.Image = My.Resources.Resources.document_edit
        Me.DropDownButtonAjouterParametre.Location = New System.Drawing.Point(12, 10)
        Me.DropDownButtonAjouterParametre.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.DropDownButtonAjouterParametre.LookAndFeel.UseDefaultLookAndFeel = False
        Me.DropDownButtonAjouterParametre.MenuManager = Me.BarManagerAjouterParametreTest
        Me.DropDownButtonAjouterParametre.Name = "DropDownButtonAjouterParametre"
        Me.DropDownButtonAjouterParametre.Size = New System.Drawing.Size(125, 24)
        Me.DropDownButtonAjouterParametre.TabIndex = 1005
        Me.DropDownButtonAjouterParametre.TabStop = False
        Me.DropDownButtonAjouterParametre.Text = "Editer mandat"
        '
        'BarManagerAjouterParametreTest
        '
        Me.BarManagerAjouterParametreTest.DockControls.Add(Me.BarDockControl1)
        Me.BarManagerAjouterParametreTest.DockControls.Add(Me.BarDockControl2)
        Me.BarManagerAjouterParametreTest.DockControls.Add(Me.BarDockControl3)
        Me.BarManagerAjouterParametreTest.DockControls.Add(Me.BarDockControl4)
        Me.BarManagerAjouterParametreTest.Form = Me
        Me.BarManagerAjouterParametreTest.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarButtonEditerMandatVide, Me.BarButtonEditerMandatAvecCoordonneesCreancier, Me.barButtonAvecCoordonneesDebiteur, Me.barButtonComplet})
        Me.BarManagerAjouterParametreTest.MaxItemId = 9
        '
        'BarButtonEditerMandatVide
        '
        Me.BarButtonEditerMandatVide.Caption = "Vide"
        Me.BarButtonEditerMandatVide.Glyph = My.Resources.Resources.document_edit
        Me.BarButtonEditerMandatVide.GlyphDisabled = My.Resources.Resources.document_edit
        Me.BarButtonEditerMandatVide.Id = 6
        Me.BarButtonEditerMandatVide.LargeGlyph = My.Resources.Resources.document_edit
        Me.BarButtonEditerMandatVide.LargeGlyphDisabled = My.Resources.Resources.document_edit
        Me.BarButtonEditerMandatVide.Name = "BarButtonEditerMandatVide"
        '
        'BarButtonEditerMandatAvecCoordonneesCreancier
        '
        Me.BarButtonEditerMandatAvecCoordonneesCreancier.Caption = "Avec Coordonnées du Créancier"
        Me.BarButtonEditerMandatAvecCoordonneesCreancier.Glyph = My.Resources.Resources.document_edit
        Me.BarButtonEditerMandatAvecCoordonneesCreancier.GlyphDisabled = My.Resources.Resources.document_edit
        Me.BarButtonEditerMandatAvecCoordonneesCreancier.Id = 5
        Me.BarButtonEditerMandatAvecCoordonneesCreancier.LargeGlyph = My.Resources.Resources.document_edit
        Me.BarButtonEditerMandatAvecCoordonneesCreancier.LargeGlyphDisabled = My.Resources.Resources.document_edit
        Me.BarButtonEditerMandatAvecCoordonneesCreancier.Name = "BarButtonEditerMandatAvecCoordonneesCreancier"
        '
        'barButtonAvecCoordonneesDebiteur
        '
        Me.barButtonAvecCoordonneesDebiteur.Caption = "Avec Coordonnées du Débiteur"
        Me.barButtonAvecCoordonneesDebiteur.Glyph = My.Resources.Resources.document_edit
        Me.barButtonAvecCoordonneesDebiteur.Id = 7
        Me.barButtonAvecCoordonneesDebiteur.Name = "barButtonAvecCoordonneesDebiteur"
        '
        'barButtonComplet
        '
        Me.barButtonComplet.Caption = "Complet"
        Me.barButtonComplet.Glyph = My.Resources.Resources.document_edit
        Me.barButtonComplet.Id = 8
        Me.barButtonComplet.Name = "barButtonComplet"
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
        Me.LabelControl4.Size = New System.Drawing.Size(990, 3)
        Me.LabelControl4.TabIndex = 999
        '
        'btnEditerMandatVide
        '
        Me.btnEditerMandatVide.Location = New System.Drawing.Point(286, 10)
        Me.btnEditerMandatVide.Name = "btnEditerMandatVide"
        Me.btnEditerMandatVide.Size = New System.Drawing.Size(112, 23)
        Me.btnEditerMandatVide.TabIndex = 2
        Me.btnEditerMandatVide.Text = "Editer mandat vide"
        Me.btnEditerMandatVide.Visible = False
        '
        'btnEnrEtNouveau
        '
        Me.btnEnrEtNouveau.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnEnrEtNouveau.DialogResult = System.Windows.Forms.DialogResult.Yes
        Me.btnEnrEtNouveau.Location = New System.Drawing.Point(662, 9)
        Me.btnEnrEtNouveau.Name = "btnEnrEtNouveau"
        Me.btnEnrEtNouveau.Size = New System.Drawing.Size(136, 24)
        Me.btnEnrEtNouveau.TabIndex = 4
        Me.btnEnrEtNouveau.Text = "Enregistrer et Nouveau"
        '
        'btnEnregistrer
        '
        Me.btnEnregistrer.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnEnregistrer.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnEnregistrer.Location = New System.Drawing.Point(804, 9)
        Me.btnEnregistrer.Name = "btnEnregistrer"
        Me.btnEnregistrer.Size = New System.Drawing.Size(81, 24)
        Me.btnEnregistrer.TabIndex = 5
        Me.btnEnregistrer.Text = "Enregistrer"
        '
        'btnQuitter
        '
        Me.btnQuitter.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnQuitter.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnQuitter.Location = New System.Drawing.Point(891, 9)
        Me.btnQuitter.Name = "btnQuitter"
        Me.btnQuitter.Size = New System.Drawing.Size(81, 24)
        Me.btnQuitter.TabIndex = 6
        Me.btnQuitter.Text = "Quitter"
        '
        'deDateSignature
        '
        Me.deDateSignature.EditValue = Nothing
        Me.deDateSignature.Location = New System.Drawing.Point(134, 153)
        Me.deDateSignature.Name = "deDateSignature"
        Me.deDateSignature.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.deDateSignature.Properties.ShowWeekNumbers = True
        Me.deDateSignature.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[True]
        Me.deDateSignature.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        Me.deDateSignature.Size = New System.Drawing.Size(325, 20)
        Me.deDateSignature.TabIndex = 1000
        '
        'lueTypeMandat
        '
        Me.lueTypeMandat.Location = New System.Drawing.Point(135, 59)
        Me.lueTypeMandat.Name = "lueTypeMandat"
        Me.lueTypeMandat.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFit
        Me.lueTypeMandat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueTypeMandat.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("TYPE_MANDAT", "TYPE_MANDAT")})
        Me.lueTypeMandat.Properties.NullText = ""
        Me.lueTypeMandat.Properties.ShowFooter = False
        Me.lueTypeMandat.Properties.ShowHeader = False
        Me.lueTypeMandat.Size = New System.Drawing.Size(325, 20)
        Me.lueTypeMandat.TabIndex = 1001
        '
        'PanelMandat
        '
        Me.PanelMandat.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelMandat.Controls.Add(Me.lueICSMandat)
        Me.PanelMandat.Controls.Add(Me.lblCompte)
        Me.PanelMandat.Controls.Add(Me.ceMandatObsolete)
        Me.PanelMandat.Controls.Add(Me.lueFixerEtatMandat)
        Me.PanelMandat.Controls.Add(Me.LabelControl2)
        Me.PanelMandat.Controls.Add(Me.LabelControl1)
        Me.PanelMandat.Controls.Add(Me.Label5)
        Me.PanelMandat.Controls.Add(Me.lblMail)
        Me.PanelMandat.Controls.Add(Me.lueTypeMandat)
        Me.PanelMandat.Controls.Add(Me.teRefMandat)
        Me.PanelMandat.Controls.Add(Me.deDateSignature)
        Me.PanelMandat.Controls.Add(Me.lblAdresse2)
        Me.PanelMandat.Location = New System.Drawing.Point(508, 14)
        Me.PanelMandat.Name = "PanelMandat"
        Me.PanelMandat.Size = New System.Drawing.Size(468, 206)
        Me.PanelMandat.TabIndex = 1002
        '
        'lueICSMandat
        '
        Me.lueICSMandat.Location = New System.Drawing.Point(134, 121)
        Me.lueICSMandat.Name = "lueICSMandat"
        Me.lueICSMandat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueICSMandat.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DOS_EMETTEUR", "ICS", 100, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Default, DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.lueICSMandat.Properties.NullText = ""
        Me.lueICSMandat.Properties.ShowFooter = False
        Me.lueICSMandat.Properties.ShowHeader = False
        Me.lueICSMandat.Size = New System.Drawing.Size(326, 20)
        Me.lueICSMandat.TabIndex = 1008
        '
        'lblCompte
        '
        Me.lblCompte.Location = New System.Drawing.Point(1, 124)
        Me.lblCompte.Name = "lblCompte"
        Me.lblCompte.Size = New System.Drawing.Size(131, 13)
        Me.lblCompte.TabIndex = 1007
        Me.lblCompte.Text = "ICS (référence émetteur) *"
        '
        'ceMandatObsolete
        '
        Me.ceMandatObsolete.Location = New System.Drawing.Point(1, 184)
        Me.ceMandatObsolete.Name = "ceMandatObsolete"
        Me.ceMandatObsolete.Properties.Caption = "Mandat obsolète (si cette case est cochée, l'utilisation de ce mandat est interdit" & _
            "e)"
        Me.ceMandatObsolete.Size = New System.Drawing.Size(456, 19)
        Me.ceMandatObsolete.TabIndex = 1006
        '
        'lueFixerEtatMandat
        '
        Me.lueFixerEtatMandat.Location = New System.Drawing.Point(135, 90)
        Me.lueFixerEtatMandat.Name = "lueFixerEtatMandat"
        Me.lueFixerEtatMandat.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFit
        Me.lueFixerEtatMandat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueFixerEtatMandat.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("CODE_ETAT_MADAT", "Name29", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Default), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("LIBELLE_ETAT_MANDAT", "Name30")})
        Me.lueFixerEtatMandat.Properties.NullText = ""
        Me.lueFixerEtatMandat.Properties.ShowFooter = False
        Me.lueFixerEtatMandat.Properties.ShowHeader = False
        Me.lueFixerEtatMandat.Size = New System.Drawing.Size(325, 20)
        Me.lueFixerEtatMandat.TabIndex = 1005
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(1, 93)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(105, 13)
        Me.LabelControl2.TabIndex = 1004
        Me.LabelControl2.Text = "Fixer l'état du mandat"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl1.Appearance.Options.UseBackColor = True
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseTextOptions = True
        Me.LabelControl1.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl1.LineVisible = True
        Me.LabelControl1.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(468, 21)
        Me.LabelControl1.TabIndex = 1002
        Me.LabelControl1.Text = "Mandat"
        '
        'teRefMandat
        '
        Me.teRefMandat.AutoriserCaractEspace = True
        Me.teRefMandat.AutoriserCaractNonAlphaNum = False
        Me.teRefMandat.AutoriserCaractNonAlphaNumSEPA = True
        Me.teRefMandat.AutoriserCaractSpeciaux = New String() {"a", "b", "c", "d", "e", "f", "g", "h", "i", "j", "k", "l", "m", "n", "o", "p", "q", "r", "s", "t", "u", "v", "w", "x", "y", "z"}
        Me.teRefMandat.CharacterCasing = "Upper"
        Me.teRefMandat.EditValue = ""
        Me.teRefMandat.Location = New System.Drawing.Point(135, 28)
        Me.teRefMandat.MaxLength = 70
        Me.teRefMandat.Name = "teRefMandat"
        Me.teRefMandat.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.teRefMandat.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.teRefMandat.Properties.Mask.EditMask = "[\-0-9A-Z/.*()?+ ]{0,35}"
        Me.teRefMandat.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.teRefMandat.Properties.MaxLength = 70
        Me.teRefMandat.ReadOnlyTexte = False
        Me.teRefMandat.Size = New System.Drawing.Size(325, 20)
        Me.teRefMandat.TabIndex = 3
        Me.teRefMandat.TextAlign = ""
        '
        'PanelControlMandatDemat
        '
        Me.PanelControlMandatDemat.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelControlMandatDemat.Appearance.Options.UseBackColor = True
        Me.PanelControlMandatDemat.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControlMandatDemat.Controls.Add(Me.CheckEditTrierCorrespondance)
        Me.PanelControlMandatDemat.Controls.Add(Me.CheckEditHide)
        Me.PanelControlMandatDemat.Controls.Add(Me.cbLecteur)
        Me.PanelControlMandatDemat.Controls.Add(Me.lvBrowse)
        Me.PanelControlMandatDemat.Controls.Add(Me.sbUp)
        Me.PanelControlMandatDemat.Controls.Add(Me.sbRefresh)
        Me.PanelControlMandatDemat.Controls.Add(Me.TextEditCurrentPath)
        Me.PanelControlMandatDemat.FireScrollEventOnMouseWheel = True
        Me.PanelControlMandatDemat.Location = New System.Drawing.Point(508, 226)
        Me.PanelControlMandatDemat.Name = "PanelControlMandatDemat"
        Me.PanelControlMandatDemat.Size = New System.Drawing.Size(469, 295)
        Me.PanelControlMandatDemat.TabIndex = 1010
        '
        'CheckEditTrierCorrespondance
        '
        Me.CheckEditTrierCorrespondance.Location = New System.Drawing.Point(309, 271)
        Me.CheckEditTrierCorrespondance.Name = "CheckEditTrierCorrespondance"
        Me.CheckEditTrierCorrespondance.Properties.Caption = "Afficher les plus probables"
        Me.CheckEditTrierCorrespondance.Size = New System.Drawing.Size(150, 19)
        Me.CheckEditTrierCorrespondance.TabIndex = 1037
        '
        'CheckEditHide
        '
        Me.CheckEditHide.Location = New System.Drawing.Point(3, 271)
        Me.CheckEditHide.Name = "CheckEditHide"
        Me.CheckEditHide.Properties.Caption = "Cacher les fichiers déjà associés à un mandat"
        Me.CheckEditHide.Size = New System.Drawing.Size(242, 19)
        Me.CheckEditHide.TabIndex = 1036
        '
        'cbLecteur
        '
        Me.cbLecteur.Location = New System.Drawing.Point(5, 4)
        Me.cbLecteur.Name = "cbLecteur"
        Me.cbLecteur.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbLecteur.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cbLecteur.Size = New System.Drawing.Size(133, 20)
        Me.cbLecteur.TabIndex = 1035
        '
        'lvBrowse
        '
        Me.lvBrowse.AllowColumnReorder = True
        Me.lvBrowse.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvBrowse.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.clmName, Me.clmModifLe})
        Me.lvBrowse.FullRowSelect = True
        Me.lvBrowse.HideSelection = False
        Me.lvBrowse.LargeImageList = Me.ImageCollectionIconLarge
        Me.lvBrowse.Location = New System.Drawing.Point(3, 31)
        Me.lvBrowse.MultiSelect = False
        Me.lvBrowse.Name = "lvBrowse"
        Me.lvBrowse.ShowGroups = False
        Me.lvBrowse.Size = New System.Drawing.Size(457, 234)
        Me.lvBrowse.SmallImageList = Me.ImageCollectionIconSmall
        Me.lvBrowse.TabIndex = 1031
        Me.lvBrowse.UseCompatibleStateImageBehavior = False
        Me.lvBrowse.View = System.Windows.Forms.View.Details
        '
        'clmName
        '
        Me.clmName.Text = "Nom"
        Me.clmName.Width = 300
        '
        'clmModifLe
        '
        Me.clmModifLe.Text = "Modifié le"
        Me.clmModifLe.Width = 120
        '
        'ImageCollectionIconLarge
        '
        Me.ImageCollectionIconLarge.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageCollectionIconLarge.ImageSize = New System.Drawing.Size(32, 32)
        Me.ImageCollectionIconLarge.TransparentColor = System.Drawing.Color.Transparent
        '
        'ImageCollectionIconSmall
        '
        Me.ImageCollectionIconSmall.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageCollectionIconSmall.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageCollectionIconSmall.TransparentColor = System.Drawing.Color.Transparent
        '
        'sbUp
        '
        Me.sbUp.Image = My.Resources.Resources.folder_up
        Me.sbUp.Location = New System.Drawing.Point(144, 2)
        Me.sbUp.Name = "sbUp"
        Me.sbUp.Size = New System.Drawing.Size(24, 23)
        Me.sbUp.TabIndex = 1034
        '
        'sbRefresh
        '
        Me.sbRefresh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.sbRefresh.Image = My.Resources.Resources.refresh___16px
        Me.sbRefresh.Location = New System.Drawing.Point(442, 3)
        Me.sbRefresh.Name = "sbRefresh"
        Me.sbRefresh.Size = New System.Drawing.Size(24, 23)
        Me.sbRefresh.TabIndex = 1033
        '
        'TextEditCurrentPath
        '
        Me.TextEditCurrentPath.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextEditCurrentPath.Location = New System.Drawing.Point(177, 4)
        Me.TextEditCurrentPath.Name = "TextEditCurrentPath"
        Me.TextEditCurrentPath.Size = New System.Drawing.Size(262, 20)
        Me.TextEditCurrentPath.TabIndex = 1032
        '
        'lblType_Value
        '
        Me.lblType_Value.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblType_Value.Appearance.Options.UseFont = True
        Me.lblType_Value.Location = New System.Drawing.Point(170, 503)
        Me.lblType_Value.Name = "lblType_Value"
        Me.lblType_Value.Size = New System.Drawing.Size(34, 13)
        Me.lblType_Value.TabIndex = 1025
        Me.lblType_Value.Text = "Type :"
        '
        'lblTaille_Value
        '
        Me.lblTaille_Value.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblTaille_Value.Appearance.Options.UseFont = True
        Me.lblTaille_Value.Location = New System.Drawing.Point(55, 503)
        Me.lblTaille_Value.Name = "lblTaille_Value"
        Me.lblTaille_Value.Size = New System.Drawing.Size(36, 13)
        Me.lblTaille_Value.TabIndex = 1024
        Me.lblTaille_Value.Text = "Taille :"
        '
        'lblType
        '
        Me.lblType.Location = New System.Drawing.Point(133, 503)
        Me.lblType.Name = "lblType"
        Me.lblType.Size = New System.Drawing.Size(31, 13)
        Me.lblType.TabIndex = 1023
        Me.lblType.Text = "Type :"
        '
        'lblTaille
        '
        Me.lblTaille.Location = New System.Drawing.Point(18, 503)
        Me.lblTaille.Name = "lblTaille"
        Me.lblTaille.Size = New System.Drawing.Size(31, 13)
        Me.lblTaille.TabIndex = 1022
        Me.lblTaille.Text = "Taille :"
        '
        'WebBrowserVisu
        '
        Me.WebBrowserVisu.AllowWebBrowserDrop = False
        Me.WebBrowserVisu.Location = New System.Drawing.Point(18, 229)
        Me.WebBrowserVisu.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowserVisu.Name = "WebBrowserVisu"
        Me.WebBrowserVisu.Size = New System.Drawing.Size(429, 262)
        Me.WebBrowserVisu.TabIndex = 1026
        Me.WebBrowserVisu.Url = New System.Uri("", System.UriKind.Relative)
        Me.WebBrowserVisu.Visible = False
        Me.WebBrowserVisu.WebBrowserShortcutsEnabled = False
        '
        'TimerCheck
        '
        Me.TimerCheck.Interval = 500
        '
        'sbSelectionner
        '
        Me.sbSelectionner.Location = New System.Drawing.Point(467, 349)
        Me.sbSelectionner.Name = "sbSelectionner"
        Me.sbSelectionner.Size = New System.Drawing.Size(35, 23)
        Me.sbSelectionner.TabIndex = 1013
        Me.sbSelectionner.Text = "<<"
        '
        'lblMsg
        '
        Me.lblMsg.Appearance.BackColor = System.Drawing.Color.White
        Me.lblMsg.Appearance.BackColor2 = System.Drawing.Color.White
        Me.lblMsg.Appearance.Options.UseBackColor = True
        Me.lblMsg.Appearance.Options.UseTextOptions = True
        Me.lblMsg.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblMsg.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.lblMsg.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblMsg.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblMsg.Location = New System.Drawing.Point(28, 430)
        Me.lblMsg.LookAndFeel.UseDefaultLookAndFeel = False
        Me.lblMsg.Name = "lblMsg"
        Me.lblMsg.Size = New System.Drawing.Size(411, 28)
        Me.lblMsg.TabIndex = 1027
        Me.lblMsg.Text = "Veuillez sélectionner un mandat numérisé"
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl5.Appearance.Options.UseBackColor = True
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Appearance.Options.UseTextOptions = True
        Me.LabelControl5.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl5.LineVisible = True
        Me.LabelControl5.Location = New System.Drawing.Point(18, 153)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(429, 21)
        Me.LabelControl5.TabIndex = 1028
        '
        'cbMandatDemat
        '
        Me.cbMandatDemat.Image = My.Resources.Resources.window_add
        Me.cbMandatDemat.Location = New System.Drawing.Point(18, 192)
        Me.cbMandatDemat.Name = "cbMandatDemat"
        Me.cbMandatDemat.Size = New System.Drawing.Size(186, 25)
        Me.cbMandatDemat.TabIndex = 1012
        Me.cbMandatDemat.Text = ">> Ajouter un mandat numérisé"
        Me.cbMandatDemat.Visible = False
        '
        'peImageMandat
        '
        Me.peImageMandat.EditValue = My.Resources.Resources.ajouter_mandat_demat
        Me.peImageMandat.Location = New System.Drawing.Point(18, 228)
        Me.peImageMandat.Name = "peImageMandat"
        Me.peImageMandat.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.peImageMandat.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Squeeze
        Me.peImageMandat.Size = New System.Drawing.Size(429, 263)
        Me.peImageMandat.TabIndex = 1029
        '
        'sbVisualiser
        '
        Me.sbVisualiser.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.sbVisualiser.Image = My.Resources.Resources.view
        Me.sbVisualiser.Location = New System.Drawing.Point(263, 497)
        Me.sbVisualiser.Name = "sbVisualiser"
        Me.sbVisualiser.Size = New System.Drawing.Size(81, 24)
        Me.sbVisualiser.TabIndex = 1028
        Me.sbVisualiser.Text = "Ouvrir"
        '
        'sbSupprimer
        '
        Me.sbSupprimer.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.sbSupprimer.Image = My.Resources.Resources.delete2
        Me.sbSupprimer.Location = New System.Drawing.Point(350, 497)
        Me.sbSupprimer.Name = "sbSupprimer"
        Me.sbSupprimer.Size = New System.Drawing.Size(97, 24)
        Me.sbSupprimer.TabIndex = 1027
        Me.sbSupprimer.Text = "Supprimer"
        '
        'FormMandatDD
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnQuitter
        Me.ClientSize = New System.Drawing.Size(990, 568)
        Me.Controls.Add(Me.lblMsg)
        Me.Controls.Add(Me.LabelControl5)
        Me.Controls.Add(Me.sbSelectionner)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.cbMandatDemat)
        Me.Controls.Add(Me.PanelDestinataire)
        Me.Controls.Add(Me.PanelMandat)
        Me.Controls.Add(Me.PanelControlMandatDemat)
        Me.Controls.Add(Me.lblTaille)
        Me.Controls.Add(Me.lblType_Value)
        Me.Controls.Add(Me.peImageMandat)
        Me.Controls.Add(Me.lblType)
        Me.Controls.Add(Me.lblTaille_Value)
        Me.Controls.Add(Me.sbVisualiser)
        Me.Controls.Add(Me.sbSupprimer)
        Me.Controls.Add(Me.WebBrowserVisu)
        Me.Controls.Add(Me.BarDockControl3)
        Me.Controls.Add(Me.BarDockControl4)
        Me.Controls.Add(Me.BarDockControl2)
        Me.Controls.Add(Me.BarDockControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormMandatDD"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Mandat"
        CType(Me.PanelDestinataire, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelDestinataire.ResumeLayout(False)
        Me.PanelDestinataire.PerformLayout()
        CType(Me.lueCodeDestinataire.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueCompteDestinataire.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRaisonSociale.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSetMandat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableDestinataire, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableCompteDestinataire, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableTypeMandat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableEtatMandat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.BarManagerAjouterParametreTest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.deDateSignature.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.deDateSignature.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueTypeMandat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelMandat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelMandat.ResumeLayout(False)
        Me.PanelMandat.PerformLayout()
        CType(Me.lueICSMandat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ceMandatObsolete.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueFixerEtatMandat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.teRefMandat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControlMandatDemat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControlMandatDemat.ResumeLayout(False)
        CType(Me.CheckEditTrierCorrespondance.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditHide.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbLecteur.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditCurrentPath.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.peImageMandat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
