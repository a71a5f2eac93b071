Partial Class FormServeurEbicsProfil
    Inherits DevExpress.XtraEditors.XtraForm

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormServeurEbicsProfil))
        Me.PanelControlCertificat = New DevExpress.XtraEditors.PanelControl
        Me.cboProfil = New DevExpress.XtraEditors.ImageComboBoxEdit
        Me.ImageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl
        Me.gbxAuth = New DevExpress.XtraEditors.GroupControl
        Me.LookUpEditAuthType = New DevExpress.XtraEditors.LookUpEdit
        Me.DataSetCertificat = New System.Data.DataSet
        Me.DataTableCertificat = New System.Data.DataTable
        Me.AUTH_TYPE_NOM = New System.Data.DataColumn
        Me.AUTH_TYPE_VALUE = New System.Data.DataColumn
        Me.XTCAuth = New DevExpress.XtraTab.XtraTabControl
        Me.XTPAuthPKCS11 = New DevExpress.XtraTab.XtraTabPage
        Me.PanelControlAuthPKCS11 = New DevExpress.XtraEditors.PanelControl
        Me.cboAuthPKCS11 = New DevExpress.XtraEditors.LookUpEdit
        Me.BtnListePKCS11Auth = New DevExpress.XtraEditors.SimpleButton
        Me.LabelAuthPKCS11Name = New DevExpress.XtraEditors.LabelControl
        Me.XTPAuthCAPI = New DevExpress.XtraTab.XtraTabPage
        Me.PanelControlAuthCAPI = New DevExpress.XtraEditors.PanelControl
        Me.txtAuthCAPINoSerie = New ControlUtil.TextboxAlphaNum
        Me.txtAuthCAPICommonName = New ControlUtil.TextboxAlphaNum
        Me.LabelControlAuthCAPINoSerie = New DevExpress.XtraEditors.LabelControl
        Me.LabelControlAuthCAPICommonName = New DevExpress.XtraEditors.LabelControl
        Me.XTPAuthPKCS12 = New DevExpress.XtraTab.XtraTabPage
        Me.PanelControlAuthPKCS12 = New DevExpress.XtraEditors.PanelControl
        Me.btnAuthPKCS12Location = New DevExpress.XtraEditors.SimpleButton
        Me.LabelControlAuthPKCS12Location = New DevExpress.XtraEditors.LabelControl
        Me.txtAuthPKSC12Location = New ControlUtil.TextboxAlphaNum
        Me.LabelControlAuthType = New DevExpress.XtraEditors.LabelControl
        Me.txtAuthPKCS11Name = New ControlUtil.TextboxAlphaNum
        Me.gbxEncr = New DevExpress.XtraEditors.GroupControl
        Me.LookUpEditEncrType = New DevExpress.XtraEditors.LookUpEdit
        Me.XTCEnc = New DevExpress.XtraTab.XtraTabControl
        Me.XTPEncPKCS11 = New DevExpress.XtraTab.XtraTabPage
        Me.PanelControlEncrPKCS11 = New DevExpress.XtraEditors.PanelControl
        Me.BtnListePKCS11Encr = New DevExpress.XtraEditors.SimpleButton
        Me.cboEncrPKCS11 = New DevExpress.XtraEditors.LookUpEdit
        Me.DataSetListeCertificatPKCS11 = New System.Data.DataSet
        Me.DataTableListeCertificatPKCS11Auth = New System.Data.DataTable
        Me.Objet = New System.Data.DataColumn
        Me.Emetteur = New System.Data.DataColumn
        Me.Provider = New System.Data.DataColumn
        Me.ValidTo = New System.Data.DataColumn
        Me.Config = New System.Data.DataColumn
        Me.DataTableListeCertificatPKCS11Sign = New System.Data.DataTable
        Me.Objet_Sign = New System.Data.DataColumn
        Me.Emetteur_Sign = New System.Data.DataColumn
        Me.Provider_Sign = New System.Data.DataColumn
        Me.ValidTo_Sign = New System.Data.DataColumn
        Me.Config_Sign = New System.Data.DataColumn
        Me.DataTableListeCertificatPKCS11Encr = New System.Data.DataTable
        Me.Objet_Encr = New System.Data.DataColumn
        Me.Emetteur_Encr = New System.Data.DataColumn
        Me.Provider_Encr = New System.Data.DataColumn
        Me.ValidTo_Encr = New System.Data.DataColumn
        Me.Config_Encr = New System.Data.DataColumn
        Me.txtEncrPKCS11Name = New ControlUtil.TextboxAlphaNum
        Me.LabelEncrPKCS11Name = New DevExpress.XtraEditors.LabelControl
        Me.XTPEncPKCS12 = New DevExpress.XtraTab.XtraTabPage
        Me.PanelControlEncrPKCS12 = New DevExpress.XtraEditors.PanelControl
        Me.btnEncrPKCS12Location = New DevExpress.XtraEditors.SimpleButton
        Me.LabelControlEncrPKCS12Location = New DevExpress.XtraEditors.LabelControl
        Me.txtEncrPKSC12Location = New ControlUtil.TextboxAlphaNum
        Me.XTPEncCAPI = New DevExpress.XtraTab.XtraTabPage
        Me.PanelControlEncrCAPI = New DevExpress.XtraEditors.PanelControl
        Me.txtEncrCAPINoSerie = New ControlUtil.TextboxAlphaNum
        Me.txtEncrCAPICommonName = New ControlUtil.TextboxAlphaNum
        Me.LabelControlEncrCAPINoSerie = New DevExpress.XtraEditors.LabelControl
        Me.LabelControlEncrCAPICommonName = New DevExpress.XtraEditors.LabelControl
        Me.LabelControlEncrType = New DevExpress.XtraEditors.LabelControl
        Me.gbxSign = New DevExpress.XtraEditors.GroupControl
        Me.LookUpEditSignType = New DevExpress.XtraEditors.LookUpEdit
        Me.XTCSign = New DevExpress.XtraTab.XtraTabControl
        Me.XTPSignPKCS11 = New DevExpress.XtraTab.XtraTabPage
        Me.PanelControlSignPKCS11 = New DevExpress.XtraEditors.PanelControl
        Me.BtnListePKCS11Sign = New DevExpress.XtraEditors.SimpleButton
        Me.cboSignPKCS11 = New DevExpress.XtraEditors.LookUpEdit
        Me.LabelSignPKCS11Name = New DevExpress.XtraEditors.LabelControl
        Me.XTPSignPKCS12 = New DevExpress.XtraTab.XtraTabPage
        Me.PanelControlSignPKCS12 = New DevExpress.XtraEditors.PanelControl
        Me.btnSignPKCS12Location = New DevExpress.XtraEditors.SimpleButton
        Me.LabelControlSignPKCS12Location = New DevExpress.XtraEditors.LabelControl
        Me.txtSignPKSC12Location = New ControlUtil.TextboxAlphaNum
        Me.XTPSignCAPI = New DevExpress.XtraTab.XtraTabPage
        Me.PanelControlSignCAPI = New DevExpress.XtraEditors.PanelControl
        Me.txtSignCAPINoSerie = New ControlUtil.TextboxAlphaNum
        Me.txtSignCAPICommonName = New ControlUtil.TextboxAlphaNum
        Me.LabelControlSignCAPINoSerie = New DevExpress.XtraEditors.LabelControl
        Me.LabelControlSignCAPICommonName = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.PanelControlProfil = New DevExpress.XtraEditors.PanelControl
        Me.txtUserID = New ControlUtil.TextboxAlphaNum
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.txtPartnerID = New ControlUtil.TextboxAlphaNum
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.PanelBoutons = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl
        Me.btnQuitter = New DevExpress.XtraEditors.SimpleButton
        Me.btnEnregistrer = New DevExpress.XtraEditors.SimpleButton
        Me.txtEbicsAuth = New DevExpress.XtraEditors.TextEdit
        Me.txtEbicsEncr = New DevExpress.XtraEditors.TextEdit
        Me.txtEbicsSign = New DevExpress.XtraEditors.TextEdit
        Me.DataSetServEbicsProfil = New System.Data.DataSet
        Me.DataTableServEbicsProfil = New System.Data.DataTable
        Me.ID_PROFIL = New System.Data.DataColumn
        Me.ID_SERVEUR = New System.Data.DataColumn
        Me.NOM_PROFIL_SE = New System.Data.DataColumn
        Me.NOM_PROFIL_EBICS = New System.Data.DataColumn
        Me.PARTNERID = New System.Data.DataColumn
        Me.USERID = New System.Data.DataColumn
        Me.CERT_AUTH_CONFIG = New System.Data.DataColumn
        Me.CERT_ENCR_CONFIG = New System.Data.DataColumn
        Me.CERT_SIGN_CONFIG = New System.Data.DataColumn
        Me.MOT_DE_PASSE = New System.Data.DataColumn
        Me.AUTHENTIFICATIONVERSION = New System.Data.DataColumn
        Me.ENCRYPTIONVERSION = New System.Data.DataColumn
        Me.SIGNATUREVERSION = New System.Data.DataColumn
        Me.INI = New System.Data.DataColumn
        Me.HIA = New System.Data.DataColumn
        Me.STATUS = New System.Data.DataColumn
        Me.CERT_AUTH_CONFIG_NEW = New System.Data.DataColumn
        Me.CERT_ENCR_CONFIG_NEW = New System.Data.DataColumn
        Me.CERT_SIGN_CONFIG_NEW = New System.Data.DataColumn
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog
        Me.txtSignPKCS11Name = New ControlUtil.TextboxAlphaNum
        CType(Me.PanelControlCertificat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControlCertificat.SuspendLayout()
        CType(Me.cboProfil.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbxAuth, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxAuth.SuspendLayout()
        CType(Me.LookUpEditAuthType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSetCertificat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTableCertificat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XTCAuth, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XTCAuth.SuspendLayout()
        Me.XTPAuthPKCS11.SuspendLayout()
        CType(Me.PanelControlAuthPKCS11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControlAuthPKCS11.SuspendLayout()
        CType(Me.cboAuthPKCS11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XTPAuthCAPI.SuspendLayout()
        CType(Me.PanelControlAuthCAPI, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControlAuthCAPI.SuspendLayout()
        CType(Me.txtAuthCAPINoSerie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAuthCAPICommonName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XTPAuthPKCS12.SuspendLayout()
        CType(Me.PanelControlAuthPKCS12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControlAuthPKCS12.SuspendLayout()
        CType(Me.txtAuthPKSC12Location.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAuthPKCS11Name.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbxEncr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxEncr.SuspendLayout()
        CType(Me.LookUpEditEncrType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XTCEnc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XTCEnc.SuspendLayout()
        Me.XTPEncPKCS11.SuspendLayout()
        CType(Me.PanelControlEncrPKCS11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControlEncrPKCS11.SuspendLayout()
        CType(Me.cboEncrPKCS11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSetListeCertificatPKCS11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTableListeCertificatPKCS11Auth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTableListeCertificatPKCS11Sign, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTableListeCertificatPKCS11Encr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEncrPKCS11Name.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XTPEncPKCS12.SuspendLayout()
        CType(Me.PanelControlEncrPKCS12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControlEncrPKCS12.SuspendLayout()
        CType(Me.txtEncrPKSC12Location.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XTPEncCAPI.SuspendLayout()
        CType(Me.PanelControlEncrCAPI, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControlEncrCAPI.SuspendLayout()
        CType(Me.txtEncrCAPINoSerie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEncrCAPICommonName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbxSign, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxSign.SuspendLayout()
        CType(Me.LookUpEditSignType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XTCSign, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XTCSign.SuspendLayout()
        Me.XTPSignPKCS11.SuspendLayout()
        CType(Me.PanelControlSignPKCS11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControlSignPKCS11.SuspendLayout()
        CType(Me.cboSignPKCS11.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XTPSignPKCS12.SuspendLayout()
        CType(Me.PanelControlSignPKCS12, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControlSignPKCS12.SuspendLayout()
        CType(Me.txtSignPKSC12Location.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XTPSignCAPI.SuspendLayout()
        CType(Me.PanelControlSignCAPI, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControlSignCAPI.SuspendLayout()
        CType(Me.txtSignCAPINoSerie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSignCAPICommonName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelControlProfil, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControlProfil.SuspendLayout()
        CType(Me.txtUserID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPartnerID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelBoutons, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBoutons.SuspendLayout()
        CType(Me.txtEbicsAuth.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEbicsEncr.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEbicsSign.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSetServEbicsProfil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTableServEbicsProfil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSignPKCS11Name.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelControlCertificat
        '
        Me.PanelControlCertificat.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControlCertificat.Controls.Add(Me.cboProfil)
        Me.PanelControlCertificat.Controls.Add(Me.LabelControl2)
        Me.PanelControlCertificat.Controls.Add(Me.LabelControl16)
        Me.PanelControlCertificat.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControlCertificat.Location = New System.Drawing.Point(0, 80)
        Me.PanelControlCertificat.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControlCertificat.LookAndFeel.UseWindowsXPTheme = True
        Me.PanelControlCertificat.Name = "PanelControlCertificat"
        Me.PanelControlCertificat.Size = New System.Drawing.Size(616, 322)
        Me.PanelControlCertificat.TabIndex = 1
        '
        'cboProfil
        '
        Me.cboProfil.EditValue = "_DEFAULT_"
        Me.cboProfil.Location = New System.Drawing.Point(176, 27)
        Me.cboProfil.Name = "cboProfil"
        Me.cboProfil.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboProfil.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Transport (Tous utilisateurs)", "_DEFAULT_", 1)})
        Me.cboProfil.Properties.SmallImages = Me.ImageCollection1
        Me.cboProfil.Size = New System.Drawing.Size(395, 20)
        Me.cboProfil.TabIndex = 0
        '
        'ImageCollection1
        '
        Me.ImageCollection1.ImageStream = CType(resources.GetObject("ImageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollection1.Images.SetKeyName(0, "user1.png")
        Me.ImageCollection1.Images.SetKeyName(1, "office-building.png")
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(0, 30)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(33, 13)
        Me.LabelControl2.TabIndex = 999
        Me.LabelControl2.Text = "Profil *"
        '
        'LabelControl16
        '
        Me.LabelControl16.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl16.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl16.Appearance.Options.UseBackColor = True
        Me.LabelControl16.Appearance.Options.UseFont = True
        Me.LabelControl16.Appearance.Options.UseTextOptions = True
        Me.LabelControl16.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl16.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl16.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl16.LineVisible = True
        Me.LabelControl16.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(616, 21)
        Me.LabelControl16.TabIndex = 999
        Me.LabelControl16.Text = "Profil de sécurité"
        '
        'gbxAuth
        '
        Me.gbxAuth.Appearance.BackColor = System.Drawing.Color.FromArgb(227, 239, 255)
        Me.gbxAuth.Appearance.BorderColor = System.Drawing.Color.FromArgb(171, 193, 222)
        Me.gbxAuth.Appearance.Options.UseBackColor = True
        Me.gbxAuth.Appearance.Options.UseBorderColor = True
        Me.gbxAuth.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.gbxAuth.Controls.Add(Me.LookUpEditAuthType)
        Me.gbxAuth.Controls.Add(Me.XTCAuth)
        Me.gbxAuth.Controls.Add(Me.LabelControlAuthType)
        Me.gbxAuth.Location = New System.Drawing.Point(19, 240)
        Me.gbxAuth.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.gbxAuth.LookAndFeel.UseDefaultLookAndFeel = False
        Me.gbxAuth.Name = "gbxAuth"
        Me.gbxAuth.Size = New System.Drawing.Size(613, 86)
        Me.gbxAuth.TabIndex = 0
        Me.gbxAuth.Text = "Certificat Authentification (X002)"
        '
        'LookUpEditAuthType
        '
        Me.LookUpEditAuthType.Location = New System.Drawing.Point(176, 23)
        Me.LookUpEditAuthType.Name = "LookUpEditAuthType"
        Me.LookUpEditAuthType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEditAuthType.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("AUTH_TYPE_NOM", 70, "AUTH_TYPE_NOM"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("AUTH_TYPE_VALUE", "AUTH_TYPE_VALUE", 30, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default])})
        Me.LookUpEditAuthType.Properties.DataSource = Me.DataSetCertificat
        Me.LookUpEditAuthType.Properties.DisplayMember = "AUTH_TYPE_NOM"
        Me.LookUpEditAuthType.Properties.NullText = ""
        Me.LookUpEditAuthType.Properties.ShowFooter = False
        Me.LookUpEditAuthType.Properties.ShowHeader = False
        Me.LookUpEditAuthType.Properties.ValueMember = "AUTH_TYPE_VALUE"
        Me.LookUpEditAuthType.Size = New System.Drawing.Size(395, 20)
        Me.LookUpEditAuthType.TabIndex = 0
        '
        'DataSetCertificat
        '
        Me.DataSetCertificat.DataSetName = "NewDataSet"
        Me.DataSetCertificat.Tables.AddRange(New System.Data.DataTable() {Me.DataTableCertificat})
        '
        'DataTableCertificat
        '
        Me.DataTableCertificat.Columns.AddRange(New System.Data.DataColumn() {Me.AUTH_TYPE_NOM, Me.AUTH_TYPE_VALUE})
        Me.DataTableCertificat.TableName = "DataTableCertificat"
        '
        'AUTH_TYPE_NOM
        '
        Me.AUTH_TYPE_NOM.ColumnName = "AUTH_TYPE_NOM"
        '
        'AUTH_TYPE_VALUE
        '
        Me.AUTH_TYPE_VALUE.ColumnName = "AUTH_TYPE_VALUE"
        '
        'XTCAuth
        '
        Me.XTCAuth.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.XTCAuth.Location = New System.Drawing.Point(5, 47)
        Me.XTCAuth.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.XTCAuth.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XTCAuth.Name = "XTCAuth"
        Me.XTCAuth.SelectedTabPage = Me.XTPAuthPKCS11
        Me.XTCAuth.ShowTabHeader = DevExpress.Utils.DefaultBoolean.[False]
        Me.XTCAuth.Size = New System.Drawing.Size(603, 33)
        Me.XTCAuth.TabIndex = 1000
        Me.XTCAuth.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XTPAuthCAPI, Me.XTPAuthPKCS12, Me.XTPAuthPKCS11})
        '
        'XTPAuthPKCS11
        '
        Me.XTPAuthPKCS11.Controls.Add(Me.PanelControlAuthPKCS11)
        Me.XTPAuthPKCS11.Name = "XTPAuthPKCS11"
        Me.XTPAuthPKCS11.Size = New System.Drawing.Size(603, 33)
        Me.XTPAuthPKCS11.Text = "XTPAuthPKCS11"
        '
        'PanelControlAuthPKCS11
        '
        Me.PanelControlAuthPKCS11.Appearance.BackColor = System.Drawing.Color.FromArgb(227, 239, 255)
        Me.PanelControlAuthPKCS11.Appearance.Options.UseBackColor = True
        Me.PanelControlAuthPKCS11.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControlAuthPKCS11.Controls.Add(Me.cboAuthPKCS11)
        Me.PanelControlAuthPKCS11.Controls.Add(Me.BtnListePKCS11Auth)
        Me.PanelControlAuthPKCS11.Controls.Add(Me.LabelAuthPKCS11Name)
        Me.PanelControlAuthPKCS11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControlAuthPKCS11.Location = New System.Drawing.Point(0, 0)
        Me.PanelControlAuthPKCS11.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.PanelControlAuthPKCS11.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControlAuthPKCS11.Name = "PanelControlAuthPKCS11"
        Me.PanelControlAuthPKCS11.Size = New System.Drawing.Size(603, 33)
        Me.PanelControlAuthPKCS11.TabIndex = 0
        '
        'cboAuthPKCS11
        '
        Me.cboAuthPKCS11.Location = New System.Drawing.Point(171, 3)
        Me.cboAuthPKCS11.Name = "cboAuthPKCS11"
        Me.cboAuthPKCS11.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboAuthPKCS11.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Objet", "Objet", 80, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Emetteur", "Emetteur", 80, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ValidTo", "Valid To", 47, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Provider", "Provider", 50, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Config", "Config", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default])})
        Me.cboAuthPKCS11.Properties.NullText = ""
        Me.cboAuthPKCS11.Properties.PopupWidth = 500
        Me.cboAuthPKCS11.Properties.ShowFooter = False
        Me.cboAuthPKCS11.Properties.ShowHeader = False
        Me.cboAuthPKCS11.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cboAuthPKCS11.Size = New System.Drawing.Size(396, 20)
        Me.cboAuthPKCS11.TabIndex = 1000
        '
        'BtnListePKCS11Auth
        '
        Me.BtnListePKCS11Auth.Location = New System.Drawing.Point(573, 2)
        Me.BtnListePKCS11Auth.Name = "BtnListePKCS11Auth"
        Me.BtnListePKCS11Auth.Size = New System.Drawing.Size(24, 24)
        Me.BtnListePKCS11Auth.TabIndex = 999
        Me.BtnListePKCS11Auth.TabStop = False
        Me.BtnListePKCS11Auth.Text = ">>"
        '
        'LabelAuthPKCS11Name
        '
        Me.LabelAuthPKCS11Name.Location = New System.Drawing.Point(0, 6)
        Me.LabelAuthPKCS11Name.Name = "LabelAuthPKCS11Name"
        Me.LabelAuthPKCS11Name.Size = New System.Drawing.Size(60, 13)
        Me.LabelAuthPKCS11Name.TabIndex = 999
        Me.LabelAuthPKCS11Name.Text = "Certificat : *"
        '
        'XTPAuthCAPI
        '
        Me.XTPAuthCAPI.Controls.Add(Me.PanelControlAuthCAPI)
        Me.XTPAuthCAPI.Name = "XTPAuthCAPI"
        Me.XTPAuthCAPI.Size = New System.Drawing.Size(603, 33)
        Me.XTPAuthCAPI.Text = "XTPAuthCAPI"
        '
        'PanelControlAuthCAPI
        '
        Me.PanelControlAuthCAPI.Appearance.BackColor = System.Drawing.Color.FromArgb(227, 239, 255)
        Me.PanelControlAuthCAPI.Appearance.Options.UseBackColor = True
        Me.PanelControlAuthCAPI.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControlAuthCAPI.Controls.Add(Me.txtAuthCAPINoSerie)
        Me.PanelControlAuthCAPI.Controls.Add(Me.txtAuthCAPICommonName)
        Me.PanelControlAuthCAPI.Controls.Add(Me.LabelControlAuthCAPINoSerie)
        Me.PanelControlAuthCAPI.Controls.Add(Me.LabelControlAuthCAPICommonName)
        Me.PanelControlAuthCAPI.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControlAuthCAPI.Location = New System.Drawing.Point(0, 0)
        Me.PanelControlAuthCAPI.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.PanelControlAuthCAPI.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControlAuthCAPI.Name = "PanelControlAuthCAPI"
        Me.PanelControlAuthCAPI.Size = New System.Drawing.Size(603, 33)
        Me.PanelControlAuthCAPI.TabIndex = 0
        '
        'txtAuthCAPINoSerie
        '
        Me.txtAuthCAPINoSerie.AutoriserCaractEspace = True
        Me.txtAuthCAPINoSerie.AutoriserCaractNonAlphaNum = False
        Me.txtAuthCAPINoSerie.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtAuthCAPINoSerie.AutoriserCaractSpeciaux = New String() {"a", "b", "c", "d", "e", "f", "g", "h", "i", "j", "k", "l", "m", "n", "o", "p", "q", "r", "s", "t", "u", "v", "w", "x", "y", "z", "-", "!", "#", "%", "&", "\", "'", "*", "+", ":", "/", ".", "=", "?", "_", "{", "|", "}", "~", "^"}
        Me.txtAuthCAPINoSerie.CharacterCasing = "Upper"
        Me.txtAuthCAPINoSerie.EditValue = ""
        Me.txtAuthCAPINoSerie.Location = New System.Drawing.Point(401, 3)
        Me.txtAuthCAPINoSerie.MaxLength = 255
        Me.txtAuthCAPINoSerie.Name = "txtAuthCAPINoSerie"
        Me.txtAuthCAPINoSerie.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtAuthCAPINoSerie.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAuthCAPINoSerie.Properties.MaxLength = 255
        Me.txtAuthCAPINoSerie.ReadOnlyTexte = False
        Me.txtAuthCAPINoSerie.Size = New System.Drawing.Size(165, 20)
        Me.txtAuthCAPINoSerie.TabIndex = 1
        Me.txtAuthCAPINoSerie.TextAlign = ""
        '
        'txtAuthCAPICommonName
        '
        Me.txtAuthCAPICommonName.AutoriserCaractEspace = True
        Me.txtAuthCAPICommonName.AutoriserCaractNonAlphaNum = False
        Me.txtAuthCAPICommonName.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtAuthCAPICommonName.AutoriserCaractSpeciaux = New String() {"a", "b", "c", "d", "e", "f", "g", "h", "i", "j", "k", "l", "m", "n", "o", "p", "q", "r", "s", "t", "u", "v", "w", "x", "y", "z", "-", "!", "#", "%", "&", "\", "'", "*", "+", ":", "/", ".", "=", "?", "_", "{", "|", "}", "~", "^"}
        Me.txtAuthCAPICommonName.CharacterCasing = "Upper"
        Me.txtAuthCAPICommonName.EditValue = ""
        Me.txtAuthCAPICommonName.Location = New System.Drawing.Point(171, 3)
        Me.txtAuthCAPICommonName.MaxLength = 255
        Me.txtAuthCAPICommonName.Name = "txtAuthCAPICommonName"
        Me.txtAuthCAPICommonName.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtAuthCAPICommonName.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAuthCAPICommonName.Properties.MaxLength = 255
        Me.txtAuthCAPICommonName.ReadOnlyTexte = False
        Me.txtAuthCAPICommonName.Size = New System.Drawing.Size(147, 20)
        Me.txtAuthCAPICommonName.TabIndex = 0
        Me.txtAuthCAPICommonName.TextAlign = ""
        '
        'LabelControlAuthCAPINoSerie
        '
        Me.LabelControlAuthCAPINoSerie.Location = New System.Drawing.Point(306, 6)
        Me.LabelControlAuthCAPINoSerie.Name = "LabelControlAuthCAPINoSerie"
        Me.LabelControlAuthCAPINoSerie.Size = New System.Drawing.Size(47, 13)
        Me.LabelControlAuthCAPINoSerie.TabIndex = 999
        Me.LabelControlAuthCAPINoSerie.Text = "N° série *"
        '
        'LabelControlAuthCAPICommonName
        '
        Me.LabelControlAuthCAPICommonName.Location = New System.Drawing.Point(0, 6)
        Me.LabelControlAuthCAPICommonName.Name = "LabelControlAuthCAPICommonName"
        Me.LabelControlAuthCAPICommonName.Size = New System.Drawing.Size(79, 13)
        Me.LabelControlAuthCAPICommonName.TabIndex = 999
        Me.LabelControlAuthCAPICommonName.Text = "Common name *"
        '
        'XTPAuthPKCS12
        '
        Me.XTPAuthPKCS12.Controls.Add(Me.PanelControlAuthPKCS12)
        Me.XTPAuthPKCS12.Name = "XTPAuthPKCS12"
        Me.XTPAuthPKCS12.Size = New System.Drawing.Size(603, 33)
        Me.XTPAuthPKCS12.Text = "XTPAuthPKCS12"
        '
        'PanelControlAuthPKCS12
        '
        Me.PanelControlAuthPKCS12.Appearance.BackColor = System.Drawing.Color.FromArgb(227, 239, 255)
        Me.PanelControlAuthPKCS12.Appearance.Options.UseBackColor = True
        Me.PanelControlAuthPKCS12.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControlAuthPKCS12.Controls.Add(Me.btnAuthPKCS12Location)
        Me.PanelControlAuthPKCS12.Controls.Add(Me.LabelControlAuthPKCS12Location)
        Me.PanelControlAuthPKCS12.Controls.Add(Me.txtAuthPKSC12Location)
        Me.PanelControlAuthPKCS12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControlAuthPKCS12.Location = New System.Drawing.Point(0, 0)
        Me.PanelControlAuthPKCS12.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.PanelControlAuthPKCS12.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControlAuthPKCS12.Name = "PanelControlAuthPKCS12"
        Me.PanelControlAuthPKCS12.Size = New System.Drawing.Size(603, 33)
        Me.PanelControlAuthPKCS12.TabIndex = 0
        '
        'btnAuthPKCS12Location
        '
        Me.btnAuthPKCS12Location.Location = New System.Drawing.Point(572, 2)
        Me.btnAuthPKCS12Location.Name = "btnAuthPKCS12Location"
        Me.btnAuthPKCS12Location.Size = New System.Drawing.Size(24, 24)
        Me.btnAuthPKCS12Location.TabIndex = 999
        Me.btnAuthPKCS12Location.TabStop = False
        Me.btnAuthPKCS12Location.Text = ">>"
        '
        'LabelControlAuthPKCS12Location
        '
        Me.LabelControlAuthPKCS12Location.Location = New System.Drawing.Point(0, 6)
        Me.LabelControlAuthPKCS12Location.Name = "LabelControlAuthPKCS12Location"
        Me.LabelControlAuthPKCS12Location.Size = New System.Drawing.Size(77, 13)
        Me.LabelControlAuthPKCS12Location.TabIndex = 999
        Me.LabelControlAuthPKCS12Location.Text = "Nom du fichier *"
        '
        'txtAuthPKSC12Location
        '
        Me.txtAuthPKSC12Location.AutoriserCaractEspace = True
        Me.txtAuthPKSC12Location.AutoriserCaractNonAlphaNum = True
        Me.txtAuthPKSC12Location.AutoriserCaractNonAlphaNumSEPA = True
        Me.txtAuthPKSC12Location.AutoriserCaractSpeciaux = New String() {"a", "b", "c", "d", "e", "f", "g", "h", "i", "j", "k", "l", "m", "n", "o", "p", "q", "r", "s", "t", "u", "v", "w", "x", "y", "z", "-", "!", "#", "%", "&", "\", "'", "*", "+", ":", "/", ".", "=", "?", "_", "{", "|", "}", "~", "^", "é", "è", "à", "ù", "ê", "â", "ô", "î", "û", "$"}
        Me.txtAuthPKSC12Location.CharacterCasing = "Normal"
        Me.txtAuthPKSC12Location.EditValue = ""
        Me.txtAuthPKSC12Location.Location = New System.Drawing.Point(171, 3)
        Me.txtAuthPKSC12Location.MaxLength = 255
        Me.txtAuthPKSC12Location.Name = "txtAuthPKSC12Location"
        Me.txtAuthPKSC12Location.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtAuthPKSC12Location.Properties.MaxLength = 255
        Me.txtAuthPKSC12Location.ReadOnlyTexte = False
        Me.txtAuthPKSC12Location.Size = New System.Drawing.Size(395, 20)
        Me.txtAuthPKSC12Location.TabIndex = 0
        Me.txtAuthPKSC12Location.TextAlign = ""
        '
        'LabelControlAuthType
        '
        Me.LabelControlAuthType.Location = New System.Drawing.Point(5, 26)
        Me.LabelControlAuthType.Name = "LabelControlAuthType"
        Me.LabelControlAuthType.Size = New System.Drawing.Size(33, 13)
        Me.LabelControlAuthType.TabIndex = 999
        Me.LabelControlAuthType.Text = "Type *"
        '
        'txtAuthPKCS11Name
        '
        Me.txtAuthPKCS11Name.AutoriserCaractEspace = True
        Me.txtAuthPKCS11Name.AutoriserCaractNonAlphaNum = False
        Me.txtAuthPKCS11Name.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtAuthPKCS11Name.AutoriserCaractSpeciaux = New String() {"a", "b", "c", "d", "e", "f", "g", "h", "i", "j", "k", "l", "m", "n", "o", "p", "q", "r", "s", "t", "u", "v", "w", "x", "y", "z", "-", "!", "#", "%", "&", "\", "'", "*", "+", ":", "/", ".", "=", "?", "_", "{", "|", "}", "~", "^", ";"}
        Me.txtAuthPKCS11Name.CharacterCasing = "Normal"
        Me.txtAuthPKCS11Name.EditValue = ""
        Me.txtAuthPKCS11Name.Location = New System.Drawing.Point(764, 100)
        Me.txtAuthPKCS11Name.MaxLength = 255
        Me.txtAuthPKCS11Name.Name = "txtAuthPKCS11Name"
        Me.txtAuthPKCS11Name.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtAuthPKCS11Name.Properties.MaxLength = 255
        Me.txtAuthPKCS11Name.ReadOnlyTexte = False
        Me.txtAuthPKCS11Name.Size = New System.Drawing.Size(51, 20)
        Me.txtAuthPKCS11Name.TabIndex = 0
        Me.txtAuthPKCS11Name.TextAlign = ""
        Me.txtAuthPKCS11Name.Visible = False
        '
        'gbxEncr
        '
        Me.gbxEncr.Appearance.BackColor = System.Drawing.Color.FromArgb(227, 239, 255)
        Me.gbxEncr.Appearance.BorderColor = System.Drawing.Color.FromArgb(171, 193, 222)
        Me.gbxEncr.Appearance.Options.UseBackColor = True
        Me.gbxEncr.Appearance.Options.UseBorderColor = True
        Me.gbxEncr.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.gbxEncr.Controls.Add(Me.LookUpEditEncrType)
        Me.gbxEncr.Controls.Add(Me.XTCEnc)
        Me.gbxEncr.Controls.Add(Me.LabelControlEncrType)
        Me.gbxEncr.Location = New System.Drawing.Point(19, 328)
        Me.gbxEncr.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.gbxEncr.LookAndFeel.UseDefaultLookAndFeel = False
        Me.gbxEncr.Name = "gbxEncr"
        Me.gbxEncr.Size = New System.Drawing.Size(613, 86)
        Me.gbxEncr.TabIndex = 1
        Me.gbxEncr.Text = "Certificat Chiffrement (E002)"
        '
        'LookUpEditEncrType
        '
        Me.LookUpEditEncrType.Location = New System.Drawing.Point(176, 23)
        Me.LookUpEditEncrType.Name = "LookUpEditEncrType"
        Me.LookUpEditEncrType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEditEncrType.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("AUTH_TYPE_NOM", 70, "AUTH_TYPE_NOM"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("AUTH_TYPE_VALUE", "AUTH_TYPE_VALUE", 30, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default])})
        Me.LookUpEditEncrType.Properties.DataSource = Me.DataSetCertificat
        Me.LookUpEditEncrType.Properties.DisplayMember = "AUTH_TYPE_NOM"
        Me.LookUpEditEncrType.Properties.NullText = ""
        Me.LookUpEditEncrType.Properties.ShowFooter = False
        Me.LookUpEditEncrType.Properties.ShowHeader = False
        Me.LookUpEditEncrType.Properties.ValueMember = "AUTH_TYPE_VALUE"
        Me.LookUpEditEncrType.Size = New System.Drawing.Size(395, 20)
        Me.LookUpEditEncrType.TabIndex = 0
        '
        'XTCEnc
        '
        Me.XTCEnc.Appearance.BackColor = System.Drawing.Color.FromArgb(227, 239, 255)
        Me.XTCEnc.Appearance.Options.UseBackColor = True
        Me.XTCEnc.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.XTCEnc.Location = New System.Drawing.Point(5, 44)
        Me.XTCEnc.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.XTCEnc.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XTCEnc.Name = "XTCEnc"
        Me.XTCEnc.SelectedTabPage = Me.XTPEncPKCS11
        Me.XTCEnc.ShowTabHeader = DevExpress.Utils.DefaultBoolean.[False]
        Me.XTCEnc.Size = New System.Drawing.Size(603, 39)
        Me.XTCEnc.TabIndex = 1000
        Me.XTCEnc.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XTPEncPKCS11, Me.XTPEncPKCS12, Me.XTPEncCAPI})
        '
        'XTPEncPKCS11
        '
        Me.XTPEncPKCS11.Appearance.PageClient.BackColor = System.Drawing.Color.FromArgb(227, 239, 255)
        Me.XTPEncPKCS11.Appearance.PageClient.Options.UseBackColor = True
        Me.XTPEncPKCS11.Controls.Add(Me.PanelControlEncrPKCS11)
        Me.XTPEncPKCS11.Name = "XTPEncPKCS11"
        Me.XTPEncPKCS11.Size = New System.Drawing.Size(603, 39)
        Me.XTPEncPKCS11.Text = "XTPEncPKCS11"
        '
        'PanelControlEncrPKCS11
        '
        Me.PanelControlEncrPKCS11.Appearance.BackColor = System.Drawing.Color.FromArgb(227, 239, 255)
        Me.PanelControlEncrPKCS11.Appearance.Options.UseBackColor = True
        Me.PanelControlEncrPKCS11.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControlEncrPKCS11.Controls.Add(Me.BtnListePKCS11Encr)
        Me.PanelControlEncrPKCS11.Controls.Add(Me.cboEncrPKCS11)
        Me.PanelControlEncrPKCS11.Controls.Add(Me.txtEncrPKCS11Name)
        Me.PanelControlEncrPKCS11.Controls.Add(Me.LabelEncrPKCS11Name)
        Me.PanelControlEncrPKCS11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControlEncrPKCS11.Location = New System.Drawing.Point(0, 0)
        Me.PanelControlEncrPKCS11.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.PanelControlEncrPKCS11.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControlEncrPKCS11.Name = "PanelControlEncrPKCS11"
        Me.PanelControlEncrPKCS11.Size = New System.Drawing.Size(603, 39)
        Me.PanelControlEncrPKCS11.TabIndex = 0
        '
        'BtnListePKCS11Encr
        '
        Me.BtnListePKCS11Encr.Location = New System.Drawing.Point(572, 3)
        Me.BtnListePKCS11Encr.Name = "BtnListePKCS11Encr"
        Me.BtnListePKCS11Encr.Size = New System.Drawing.Size(24, 24)
        Me.BtnListePKCS11Encr.TabIndex = 1002
        Me.BtnListePKCS11Encr.TabStop = False
        Me.BtnListePKCS11Encr.Text = ">>"
        '
        'cboEncrPKCS11
        '
        Me.cboEncrPKCS11.Location = New System.Drawing.Point(171, 4)
        Me.cboEncrPKCS11.Name = "cboEncrPKCS11"
        Me.cboEncrPKCS11.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboEncrPKCS11.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Objet_Encr", "Objet", 80, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Emetteur_Encr", "Emetteur", 80, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ValidTo_Encr", "Valid To", 47, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Provider_Encr", "Provider", 50, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Config_Encr", "Config", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default])})
        Me.cboEncrPKCS11.Properties.DataSource = Me.DataSetListeCertificatPKCS11
        Me.cboEncrPKCS11.Properties.DisplayMember = "DataTableListeCertificatPKCS11.Objet"
        Me.cboEncrPKCS11.Properties.NullText = ""
        Me.cboEncrPKCS11.Properties.PopupWidth = 500
        Me.cboEncrPKCS11.Properties.ShowFooter = False
        Me.cboEncrPKCS11.Properties.ShowHeader = False
        Me.cboEncrPKCS11.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cboEncrPKCS11.Properties.ValueMember = "DataTableListeCertificatPKCS11.Config"
        Me.cboEncrPKCS11.Size = New System.Drawing.Size(396, 20)
        Me.cboEncrPKCS11.TabIndex = 1001
        '
        'DataSetListeCertificatPKCS11
        '
        Me.DataSetListeCertificatPKCS11.DataSetName = "NewDataSet"
        Me.DataSetListeCertificatPKCS11.Tables.AddRange(New System.Data.DataTable() {Me.DataTableListeCertificatPKCS11Auth, Me.DataTableListeCertificatPKCS11Sign, Me.DataTableListeCertificatPKCS11Encr})
        '
        'DataTableListeCertificatPKCS11Auth
        '
        Me.DataTableListeCertificatPKCS11Auth.Columns.AddRange(New System.Data.DataColumn() {Me.Objet, Me.Emetteur, Me.Provider, Me.ValidTo, Me.Config})
        Me.DataTableListeCertificatPKCS11Auth.TableName = "DataTableListeCertificatPKCS11Auth"
        '
        'Objet
        '
        Me.Objet.ColumnName = "Objet"
        '
        'Emetteur
        '
        Me.Emetteur.Caption = "emetteur"
        Me.Emetteur.ColumnName = "Emetteur"
        '
        'Provider
        '
        Me.Provider.ColumnName = "Provider"
        '
        'ValidTo
        '
        Me.ValidTo.Caption = "ValidTo"
        Me.ValidTo.ColumnName = "ValidTo"
        '
        'Config
        '
        Me.Config.Caption = "Config"
        Me.Config.ColumnName = "Config"
        '
        'DataTableListeCertificatPKCS11Sign
        '
        Me.DataTableListeCertificatPKCS11Sign.Columns.AddRange(New System.Data.DataColumn() {Me.Objet_Sign, Me.Emetteur_Sign, Me.Provider_Sign, Me.ValidTo_Sign, Me.Config_Sign})
        Me.DataTableListeCertificatPKCS11Sign.TableName = "DataTableListeCertificatPKCS11Sign"
        '
        'Objet_Sign
        '
        Me.Objet_Sign.ColumnName = "Objet_Sign"
        '
        'Emetteur_Sign
        '
        Me.Emetteur_Sign.ColumnName = "Emetteur_Sign"
        '
        'Provider_Sign
        '
        Me.Provider_Sign.Caption = "Provider_Sign"
        Me.Provider_Sign.ColumnName = "Provider_Sign"
        '
        'ValidTo_Sign
        '
        Me.ValidTo_Sign.ColumnName = "ValidTo_Sign"
        '
        'Config_Sign
        '
        Me.Config_Sign.ColumnName = "Config_Sign"
        '
        'DataTableListeCertificatPKCS11Encr
        '
        Me.DataTableListeCertificatPKCS11Encr.Columns.AddRange(New System.Data.DataColumn() {Me.Objet_Encr, Me.Emetteur_Encr, Me.Provider_Encr, Me.ValidTo_Encr, Me.Config_Encr})
        Me.DataTableListeCertificatPKCS11Encr.TableName = "DataTableListeCertificatPKCS11Encr"
        '
        'Objet_Encr
        '
        Me.Objet_Encr.ColumnName = "Objet_Encr"
        '
        'Emetteur_Encr
        '
        Me.Emetteur_Encr.ColumnName = "Emetteur_Encr"
        '
        'Provider_Encr
        '
        Me.Provider_Encr.ColumnName = "Provider_Encr"
        '
        'ValidTo_Encr
        '
        Me.ValidTo_Encr.ColumnName = "ValidTo_Encr"
        '
        'Config_Encr
        '
        Me.Config_Encr.ColumnName = "Config_Encr"
        '
        'txtEncrPKCS11Name
        '
        Me.txtEncrPKCS11Name.AutoriserCaractEspace = True
        Me.txtEncrPKCS11Name.AutoriserCaractNonAlphaNum = False
        Me.txtEncrPKCS11Name.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtEncrPKCS11Name.AutoriserCaractSpeciaux = New String() {"a", "b", "c", "d", "e", "f", "g", "h", "i", "j", "k", "l", "m", "n", "o", "p", "q", "r", "s", "t", "u", "v", "w", "x", "y", "z", "-", "!", "#", "%", "&", "\", "'", "*", "+", ":", "/", ".", "=", "?", "_", "{", "|", "}", "~", "^", ";"}
        Me.txtEncrPKCS11Name.CharacterCasing = "Normal"
        Me.txtEncrPKCS11Name.EditValue = ""
        Me.txtEncrPKCS11Name.Location = New System.Drawing.Point(68, 3)
        Me.txtEncrPKCS11Name.MaxLength = 255
        Me.txtEncrPKCS11Name.Name = "txtEncrPKCS11Name"
        Me.txtEncrPKCS11Name.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtEncrPKCS11Name.Properties.MaxLength = 255
        Me.txtEncrPKCS11Name.ReadOnlyTexte = False
        Me.txtEncrPKCS11Name.Size = New System.Drawing.Size(45, 20)
        Me.txtEncrPKCS11Name.TabIndex = 0
        Me.txtEncrPKCS11Name.TextAlign = ""
        Me.txtEncrPKCS11Name.Visible = False
        '
        'LabelEncrPKCS11Name
        '
        Me.LabelEncrPKCS11Name.Location = New System.Drawing.Point(0, 6)
        Me.LabelEncrPKCS11Name.Name = "LabelEncrPKCS11Name"
        Me.LabelEncrPKCS11Name.Size = New System.Drawing.Size(60, 13)
        Me.LabelEncrPKCS11Name.TabIndex = 999
        Me.LabelEncrPKCS11Name.Text = "Certificat : *"
        '
        'XTPEncPKCS12
        '
        Me.XTPEncPKCS12.Appearance.PageClient.BackColor = System.Drawing.Color.FromArgb(227, 239, 255)
        Me.XTPEncPKCS12.Appearance.PageClient.Options.UseBackColor = True
        Me.XTPEncPKCS12.Controls.Add(Me.PanelControlEncrPKCS12)
        Me.XTPEncPKCS12.Name = "XTPEncPKCS12"
        Me.XTPEncPKCS12.Size = New System.Drawing.Size(603, 39)
        Me.XTPEncPKCS12.Text = "XTPEncPKCS12"
        '
        'PanelControlEncrPKCS12
        '
        Me.PanelControlEncrPKCS12.Appearance.BackColor = System.Drawing.Color.FromArgb(227, 239, 255)
        Me.PanelControlEncrPKCS12.Appearance.Options.UseBackColor = True
        Me.PanelControlEncrPKCS12.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControlEncrPKCS12.Controls.Add(Me.btnEncrPKCS12Location)
        Me.PanelControlEncrPKCS12.Controls.Add(Me.LabelControlEncrPKCS12Location)
        Me.PanelControlEncrPKCS12.Controls.Add(Me.txtEncrPKSC12Location)
        Me.PanelControlEncrPKCS12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControlEncrPKCS12.Location = New System.Drawing.Point(0, 0)
        Me.PanelControlEncrPKCS12.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.PanelControlEncrPKCS12.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControlEncrPKCS12.Name = "PanelControlEncrPKCS12"
        Me.PanelControlEncrPKCS12.Size = New System.Drawing.Size(603, 39)
        Me.PanelControlEncrPKCS12.TabIndex = 1
        '
        'btnEncrPKCS12Location
        '
        Me.btnEncrPKCS12Location.Location = New System.Drawing.Point(572, 2)
        Me.btnEncrPKCS12Location.Name = "btnEncrPKCS12Location"
        Me.btnEncrPKCS12Location.Size = New System.Drawing.Size(24, 24)
        Me.btnEncrPKCS12Location.TabIndex = 999
        Me.btnEncrPKCS12Location.TabStop = False
        Me.btnEncrPKCS12Location.Text = ">>"
        '
        'LabelControlEncrPKCS12Location
        '
        Me.LabelControlEncrPKCS12Location.Location = New System.Drawing.Point(0, 6)
        Me.LabelControlEncrPKCS12Location.Name = "LabelControlEncrPKCS12Location"
        Me.LabelControlEncrPKCS12Location.Size = New System.Drawing.Size(77, 13)
        Me.LabelControlEncrPKCS12Location.TabIndex = 999
        Me.LabelControlEncrPKCS12Location.Text = "Nom du fichier *"
        '
        'txtEncrPKSC12Location
        '
        Me.txtEncrPKSC12Location.AutoriserCaractEspace = True
        Me.txtEncrPKSC12Location.AutoriserCaractNonAlphaNum = True
        Me.txtEncrPKSC12Location.AutoriserCaractNonAlphaNumSEPA = True
        Me.txtEncrPKSC12Location.AutoriserCaractSpeciaux = New String() {"a", "b", "c", "d", "e", "f", "g", "h", "i", "j", "k", "l", "m", "n", "o", "p", "q", "r", "s", "t", "u", "v", "w", "x", "y", "z", "-", "!", "#", "%", "&", "\", "'", "*", "+", ":", "/", ".", "=", "?", "_", "{", "|", "}", "~", "^", "é", "è", "à", "ù", "ê", "â", "ô", "î", "û", "$"}
        Me.txtEncrPKSC12Location.CharacterCasing = "Normal"
        Me.txtEncrPKSC12Location.EditValue = ""
        Me.txtEncrPKSC12Location.Location = New System.Drawing.Point(171, 3)
        Me.txtEncrPKSC12Location.MaxLength = 255
        Me.txtEncrPKSC12Location.Name = "txtEncrPKSC12Location"
        Me.txtEncrPKSC12Location.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtEncrPKSC12Location.Properties.MaxLength = 255
        Me.txtEncrPKSC12Location.ReadOnlyTexte = False
        Me.txtEncrPKSC12Location.Size = New System.Drawing.Size(395, 20)
        Me.txtEncrPKSC12Location.TabIndex = 0
        Me.txtEncrPKSC12Location.TextAlign = ""
        '
        'XTPEncCAPI
        '
        Me.XTPEncCAPI.Appearance.PageClient.BackColor = System.Drawing.Color.FromArgb(227, 239, 255)
        Me.XTPEncCAPI.Appearance.PageClient.Options.UseBackColor = True
        Me.XTPEncCAPI.Controls.Add(Me.PanelControlEncrCAPI)
        Me.XTPEncCAPI.Name = "XTPEncCAPI"
        Me.XTPEncCAPI.Size = New System.Drawing.Size(603, 39)
        Me.XTPEncCAPI.Text = "XTPEncCAPI"
        '
        'PanelControlEncrCAPI
        '
        Me.PanelControlEncrCAPI.Appearance.BackColor = System.Drawing.Color.FromArgb(227, 239, 255)
        Me.PanelControlEncrCAPI.Appearance.Options.UseBackColor = True
        Me.PanelControlEncrCAPI.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControlEncrCAPI.Controls.Add(Me.txtEncrCAPINoSerie)
        Me.PanelControlEncrCAPI.Controls.Add(Me.txtEncrCAPICommonName)
        Me.PanelControlEncrCAPI.Controls.Add(Me.LabelControlEncrCAPINoSerie)
        Me.PanelControlEncrCAPI.Controls.Add(Me.LabelControlEncrCAPICommonName)
        Me.PanelControlEncrCAPI.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControlEncrCAPI.Location = New System.Drawing.Point(0, 0)
        Me.PanelControlEncrCAPI.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.PanelControlEncrCAPI.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControlEncrCAPI.Name = "PanelControlEncrCAPI"
        Me.PanelControlEncrCAPI.Size = New System.Drawing.Size(603, 39)
        Me.PanelControlEncrCAPI.TabIndex = 0
        '
        'txtEncrCAPINoSerie
        '
        Me.txtEncrCAPINoSerie.AutoriserCaractEspace = True
        Me.txtEncrCAPINoSerie.AutoriserCaractNonAlphaNum = False
        Me.txtEncrCAPINoSerie.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtEncrCAPINoSerie.AutoriserCaractSpeciaux = New String() {"a", "b", "c", "d", "e", "f", "g", "h", "i", "j", "k", "l", "m", "n", "o", "p", "q", "r", "s", "t", "u", "v", "w", "x", "y", "z", "-", "!", "#", "%", "&", "\", "'", "*", "+", ":", "/", ".", "=", "?", "_", "{", "|", "}", "~", "^"}
        Me.txtEncrCAPINoSerie.CharacterCasing = "Upper"
        Me.txtEncrCAPINoSerie.EditValue = ""
        Me.txtEncrCAPINoSerie.Location = New System.Drawing.Point(401, 3)
        Me.txtEncrCAPINoSerie.MaxLength = 255
        Me.txtEncrCAPINoSerie.Name = "txtEncrCAPINoSerie"
        Me.txtEncrCAPINoSerie.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtEncrCAPINoSerie.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtEncrCAPINoSerie.Properties.MaxLength = 255
        Me.txtEncrCAPINoSerie.ReadOnlyTexte = False
        Me.txtEncrCAPINoSerie.Size = New System.Drawing.Size(165, 20)
        Me.txtEncrCAPINoSerie.TabIndex = 1
        Me.txtEncrCAPINoSerie.TextAlign = ""
        '
        'txtEncrCAPICommonName
        '
        Me.txtEncrCAPICommonName.AutoriserCaractEspace = True
        Me.txtEncrCAPICommonName.AutoriserCaractNonAlphaNum = False
        Me.txtEncrCAPICommonName.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtEncrCAPICommonName.AutoriserCaractSpeciaux = New String() {"a", "b", "c", "d", "e", "f", "g", "h", "i", "j", "k", "l", "m", "n", "o", "p", "q", "r", "s", "t", "u", "v", "w", "x", "y", "z", "-", "!", "#", "%", "&", "\", "'", "*", "+", ":", "/", ".", "=", "?", "_", "{", "|", "}", "~", "^"}
        Me.txtEncrCAPICommonName.CharacterCasing = "Upper"
        Me.txtEncrCAPICommonName.EditValue = ""
        Me.txtEncrCAPICommonName.Location = New System.Drawing.Point(171, 3)
        Me.txtEncrCAPICommonName.MaxLength = 255
        Me.txtEncrCAPICommonName.Name = "txtEncrCAPICommonName"
        Me.txtEncrCAPICommonName.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtEncrCAPICommonName.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtEncrCAPICommonName.Properties.MaxLength = 255
        Me.txtEncrCAPICommonName.ReadOnlyTexte = False
        Me.txtEncrCAPICommonName.Size = New System.Drawing.Size(147, 20)
        Me.txtEncrCAPICommonName.TabIndex = 0
        Me.txtEncrCAPICommonName.TextAlign = ""
        '
        'LabelControlEncrCAPINoSerie
        '
        Me.LabelControlEncrCAPINoSerie.Location = New System.Drawing.Point(306, 6)
        Me.LabelControlEncrCAPINoSerie.Name = "LabelControlEncrCAPINoSerie"
        Me.LabelControlEncrCAPINoSerie.Size = New System.Drawing.Size(47, 13)
        Me.LabelControlEncrCAPINoSerie.TabIndex = 999
        Me.LabelControlEncrCAPINoSerie.Text = "N° série *"
        '
        'LabelControlEncrCAPICommonName
        '
        Me.LabelControlEncrCAPICommonName.Location = New System.Drawing.Point(0, 6)
        Me.LabelControlEncrCAPICommonName.Name = "LabelControlEncrCAPICommonName"
        Me.LabelControlEncrCAPICommonName.Size = New System.Drawing.Size(79, 13)
        Me.LabelControlEncrCAPICommonName.TabIndex = 999
        Me.LabelControlEncrCAPICommonName.Text = "Common name *"
        '
        'LabelControlEncrType
        '
        Me.LabelControlEncrType.Location = New System.Drawing.Point(5, 26)
        Me.LabelControlEncrType.Name = "LabelControlEncrType"
        Me.LabelControlEncrType.Size = New System.Drawing.Size(33, 13)
        Me.LabelControlEncrType.TabIndex = 999
        Me.LabelControlEncrType.Text = "Type *"
        '
        'gbxSign
        '
        Me.gbxSign.Appearance.BackColor = System.Drawing.Color.FromArgb(227, 239, 255)
        Me.gbxSign.Appearance.BorderColor = System.Drawing.Color.FromArgb(171, 193, 222)
        Me.gbxSign.Appearance.Options.UseBackColor = True
        Me.gbxSign.Appearance.Options.UseBorderColor = True
        Me.gbxSign.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.gbxSign.Controls.Add(Me.LookUpEditSignType)
        Me.gbxSign.Controls.Add(Me.XTCSign)
        Me.gbxSign.Controls.Add(Me.LabelControl17)
        Me.gbxSign.Location = New System.Drawing.Point(19, 152)
        Me.gbxSign.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.gbxSign.LookAndFeel.UseDefaultLookAndFeel = False
        Me.gbxSign.Name = "gbxSign"
        Me.gbxSign.Size = New System.Drawing.Size(613, 86)
        Me.gbxSign.TabIndex = 2
        Me.gbxSign.Text = "Certificat Signature (A005)"
        '
        'LookUpEditSignType
        '
        Me.LookUpEditSignType.Location = New System.Drawing.Point(176, 23)
        Me.LookUpEditSignType.Name = "LookUpEditSignType"
        Me.LookUpEditSignType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEditSignType.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("AUTH_TYPE_NOM", 70, "AUTH_TYPE_NOM"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("AUTH_TYPE_VALUE", "AUTH_TYPE_VALUE", 30, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default])})
        Me.LookUpEditSignType.Properties.DataSource = Me.DataSetCertificat
        Me.LookUpEditSignType.Properties.DisplayMember = "AUTH_TYPE_NOM"
        Me.LookUpEditSignType.Properties.NullText = ""
        Me.LookUpEditSignType.Properties.ShowFooter = False
        Me.LookUpEditSignType.Properties.ShowHeader = False
        Me.LookUpEditSignType.Properties.ValueMember = "AUTH_TYPE_VALUE"
        Me.LookUpEditSignType.Size = New System.Drawing.Size(395, 20)
        Me.LookUpEditSignType.TabIndex = 0
        '
        'XTCSign
        '
        Me.XTCSign.Appearance.BackColor = System.Drawing.Color.FromArgb(227, 239, 255)
        Me.XTCSign.Appearance.Options.UseBackColor = True
        Me.XTCSign.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.XTCSign.Location = New System.Drawing.Point(5, 47)
        Me.XTCSign.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.XTCSign.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XTCSign.Name = "XTCSign"
        Me.XTCSign.SelectedTabPage = Me.XTPSignPKCS11
        Me.XTCSign.ShowTabHeader = DevExpress.Utils.DefaultBoolean.[False]
        Me.XTCSign.Size = New System.Drawing.Size(606, 30)
        Me.XTCSign.TabIndex = 1000
        Me.XTCSign.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XTPSignPKCS11, Me.XTPSignPKCS12, Me.XTPSignCAPI})
        '
        'XTPSignPKCS11
        '
        Me.XTPSignPKCS11.Appearance.PageClient.BackColor = System.Drawing.Color.FromArgb(227, 239, 255)
        Me.XTPSignPKCS11.Appearance.PageClient.Options.UseBackColor = True
        Me.XTPSignPKCS11.Controls.Add(Me.PanelControlSignPKCS11)
        Me.XTPSignPKCS11.Name = "XTPSignPKCS11"
        Me.XTPSignPKCS11.Size = New System.Drawing.Size(606, 30)
        Me.XTPSignPKCS11.Text = "XTPSignPKCS11"
        '
        'PanelControlSignPKCS11
        '
        Me.PanelControlSignPKCS11.Appearance.BackColor = System.Drawing.Color.FromArgb(227, 239, 255)
        Me.PanelControlSignPKCS11.Appearance.Options.UseBackColor = True
        Me.PanelControlSignPKCS11.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControlSignPKCS11.Controls.Add(Me.BtnListePKCS11Sign)
        Me.PanelControlSignPKCS11.Controls.Add(Me.cboSignPKCS11)
        Me.PanelControlSignPKCS11.Controls.Add(Me.LabelSignPKCS11Name)
        Me.PanelControlSignPKCS11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControlSignPKCS11.Location = New System.Drawing.Point(0, 0)
        Me.PanelControlSignPKCS11.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.PanelControlSignPKCS11.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControlSignPKCS11.Name = "PanelControlSignPKCS11"
        Me.PanelControlSignPKCS11.Size = New System.Drawing.Size(606, 30)
        Me.PanelControlSignPKCS11.TabIndex = 0
        '
        'BtnListePKCS11Sign
        '
        Me.BtnListePKCS11Sign.Location = New System.Drawing.Point(572, 3)
        Me.BtnListePKCS11Sign.Name = "BtnListePKCS11Sign"
        Me.BtnListePKCS11Sign.Size = New System.Drawing.Size(24, 24)
        Me.BtnListePKCS11Sign.TabIndex = 1003
        Me.BtnListePKCS11Sign.TabStop = False
        Me.BtnListePKCS11Sign.Text = ">>"
        '
        'cboSignPKCS11
        '
        Me.cboSignPKCS11.Location = New System.Drawing.Point(171, 3)
        Me.cboSignPKCS11.Name = "cboSignPKCS11"
        Me.cboSignPKCS11.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboSignPKCS11.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Objet_Sign", "Objet", 80, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Emetteur_Sign", "Emetteur", 80, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ValidTo_Sign", "Valid To", 47, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Provider_Sign", "Provider", 50, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Config_Sign", "Config", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default])})
        Me.cboSignPKCS11.Properties.DataSource = Me.DataSetListeCertificatPKCS11
        Me.cboSignPKCS11.Properties.DisplayMember = "DataTableListeCertificatPKCS11.Objet"
        Me.cboSignPKCS11.Properties.NullText = ""
        Me.cboSignPKCS11.Properties.PopupResizeMode = DevExpress.XtraEditors.Controls.ResizeMode.FrameResize
        Me.cboSignPKCS11.Properties.PopupWidth = 500
        Me.cboSignPKCS11.Properties.ShowFooter = False
        Me.cboSignPKCS11.Properties.ShowHeader = False
        Me.cboSignPKCS11.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.cboSignPKCS11.Properties.ValueMember = "DataTableListeCertificatPKCS11.Config"
        Me.cboSignPKCS11.Size = New System.Drawing.Size(396, 20)
        Me.cboSignPKCS11.TabIndex = 1002
        '
        'LabelSignPKCS11Name
        '
        Me.LabelSignPKCS11Name.Location = New System.Drawing.Point(0, 6)
        Me.LabelSignPKCS11Name.Name = "LabelSignPKCS11Name"
        Me.LabelSignPKCS11Name.Size = New System.Drawing.Size(53, 13)
        Me.LabelSignPKCS11Name.TabIndex = 999
        Me.LabelSignPKCS11Name.Text = "Certificat *"
        '
        'XTPSignPKCS12
        '
        Me.XTPSignPKCS12.Appearance.PageClient.BackColor = System.Drawing.Color.FromArgb(227, 239, 255)
        Me.XTPSignPKCS12.Appearance.PageClient.Options.UseBackColor = True
        Me.XTPSignPKCS12.Controls.Add(Me.PanelControlSignPKCS12)
        Me.XTPSignPKCS12.Name = "XTPSignPKCS12"
        Me.XTPSignPKCS12.Size = New System.Drawing.Size(606, 30)
        Me.XTPSignPKCS12.Text = "XTPSignPKCS12"
        '
        'PanelControlSignPKCS12
        '
        Me.PanelControlSignPKCS12.Appearance.BackColor = System.Drawing.Color.FromArgb(227, 239, 255)
        Me.PanelControlSignPKCS12.Appearance.Options.UseBackColor = True
        Me.PanelControlSignPKCS12.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControlSignPKCS12.Controls.Add(Me.btnSignPKCS12Location)
        Me.PanelControlSignPKCS12.Controls.Add(Me.LabelControlSignPKCS12Location)
        Me.PanelControlSignPKCS12.Controls.Add(Me.txtSignPKSC12Location)
        Me.PanelControlSignPKCS12.Location = New System.Drawing.Point(0, 0)
        Me.PanelControlSignPKCS12.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.PanelControlSignPKCS12.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControlSignPKCS12.Name = "PanelControlSignPKCS12"
        Me.PanelControlSignPKCS12.Size = New System.Drawing.Size(602, 30)
        Me.PanelControlSignPKCS12.TabIndex = 0
        '
        'btnSignPKCS12Location
        '
        Me.btnSignPKCS12Location.Location = New System.Drawing.Point(572, 3)
        Me.btnSignPKCS12Location.Name = "btnSignPKCS12Location"
        Me.btnSignPKCS12Location.Size = New System.Drawing.Size(24, 24)
        Me.btnSignPKCS12Location.TabIndex = 999
        Me.btnSignPKCS12Location.TabStop = False
        Me.btnSignPKCS12Location.Text = ">>"
        '
        'LabelControlSignPKCS12Location
        '
        Me.LabelControlSignPKCS12Location.Location = New System.Drawing.Point(0, 6)
        Me.LabelControlSignPKCS12Location.Name = "LabelControlSignPKCS12Location"
        Me.LabelControlSignPKCS12Location.Size = New System.Drawing.Size(77, 13)
        Me.LabelControlSignPKCS12Location.TabIndex = 999
        Me.LabelControlSignPKCS12Location.Text = "Nom du fichier *"
        '
        'txtSignPKSC12Location
        '
        Me.txtSignPKSC12Location.AutoriserCaractEspace = True
        Me.txtSignPKSC12Location.AutoriserCaractNonAlphaNum = True
        Me.txtSignPKSC12Location.AutoriserCaractNonAlphaNumSEPA = True
        Me.txtSignPKSC12Location.AutoriserCaractSpeciaux = New String() {"a", "b", "c", "d", "e", "f", "g", "h", "i", "j", "k", "l", "m", "n", "o", "p", "q", "r", "s", "t", "u", "v", "w", "x", "y", "z", "-", "!", "#", "%", "&", "\", "'", "*", "+", ":", "/", ".", "=", "?", "_", "{", "|", "}", "~", "^", "é", "è", "à", "ù", "ê", "â", "ô", "î", "û", "$"}
        Me.txtSignPKSC12Location.CharacterCasing = "Normal"
        Me.txtSignPKSC12Location.EditValue = ""
        Me.txtSignPKSC12Location.Location = New System.Drawing.Point(171, 3)
        Me.txtSignPKSC12Location.MaxLength = 255
        Me.txtSignPKSC12Location.Name = "txtSignPKSC12Location"
        Me.txtSignPKSC12Location.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtSignPKSC12Location.Properties.MaxLength = 255
        Me.txtSignPKSC12Location.ReadOnlyTexte = False
        Me.txtSignPKSC12Location.Size = New System.Drawing.Size(395, 20)
        Me.txtSignPKSC12Location.TabIndex = 0
        Me.txtSignPKSC12Location.TextAlign = ""
        '
        'XTPSignCAPI
        '
        Me.XTPSignCAPI.Appearance.PageClient.BackColor = System.Drawing.Color.FromArgb(227, 239, 255)
        Me.XTPSignCAPI.Appearance.PageClient.Options.UseBackColor = True
        Me.XTPSignCAPI.Controls.Add(Me.PanelControlSignCAPI)
        Me.XTPSignCAPI.Name = "XTPSignCAPI"
        Me.XTPSignCAPI.Size = New System.Drawing.Size(606, 30)
        Me.XTPSignCAPI.Text = "XTPSignCAPI"
        '
        'PanelControlSignCAPI
        '
        Me.PanelControlSignCAPI.Appearance.BackColor = System.Drawing.Color.FromArgb(227, 239, 255)
        Me.PanelControlSignCAPI.Appearance.Options.UseBackColor = True
        Me.PanelControlSignCAPI.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControlSignCAPI.Controls.Add(Me.txtSignCAPINoSerie)
        Me.PanelControlSignCAPI.Controls.Add(Me.txtSignCAPICommonName)
        Me.PanelControlSignCAPI.Controls.Add(Me.LabelControlSignCAPINoSerie)
        Me.PanelControlSignCAPI.Controls.Add(Me.LabelControlSignCAPICommonName)
        Me.PanelControlSignCAPI.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControlSignCAPI.Location = New System.Drawing.Point(0, 0)
        Me.PanelControlSignCAPI.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.PanelControlSignCAPI.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControlSignCAPI.Name = "PanelControlSignCAPI"
        Me.PanelControlSignCAPI.Size = New System.Drawing.Size(606, 30)
        Me.PanelControlSignCAPI.TabIndex = 0
        '
        'txtSignCAPINoSerie
        '
        Me.txtSignCAPINoSerie.AutoriserCaractEspace = True
        Me.txtSignCAPINoSerie.AutoriserCaractNonAlphaNum = False
        Me.txtSignCAPINoSerie.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtSignCAPINoSerie.AutoriserCaractSpeciaux = New String() {"a", "b", "c", "d", "e", "f", "g", "h", "i", "j", "k", "l", "m", "n", "o", "p", "q", "r", "s", "t", "u", "v", "w", "x", "y", "z", "-", "!", "#", "%", "&", "\", "'", "*", "+", ":", "/", ".", "=", "?", "_", "{", "|", "}", "~", "^"}
        Me.txtSignCAPINoSerie.CharacterCasing = "Upper"
        Me.txtSignCAPINoSerie.EditValue = ""
        Me.txtSignCAPINoSerie.Location = New System.Drawing.Point(401, 3)
        Me.txtSignCAPINoSerie.MaxLength = 255
        Me.txtSignCAPINoSerie.Name = "txtSignCAPINoSerie"
        Me.txtSignCAPINoSerie.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtSignCAPINoSerie.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtSignCAPINoSerie.Properties.MaxLength = 255
        Me.txtSignCAPINoSerie.ReadOnlyTexte = False
        Me.txtSignCAPINoSerie.Size = New System.Drawing.Size(165, 20)
        Me.txtSignCAPINoSerie.TabIndex = 1
        Me.txtSignCAPINoSerie.TextAlign = ""
        '
        'txtSignCAPICommonName
        '
        Me.txtSignCAPICommonName.AutoriserCaractEspace = True
        Me.txtSignCAPICommonName.AutoriserCaractNonAlphaNum = False
        Me.txtSignCAPICommonName.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtSignCAPICommonName.AutoriserCaractSpeciaux = New String() {"a", "b", "c", "d", "e", "f", "g", "h", "i", "j", "k", "l", "m", "n", "o", "p", "q", "r", "s", "t", "u", "v", "w", "x", "y", "z", "-", "!", "#", "%", "&", "\", "'", "*", "+", ":", "/", ".", "=", "?", "_", "{", "|", "}", "~", "^"}
        Me.txtSignCAPICommonName.CharacterCasing = "Upper"
        Me.txtSignCAPICommonName.EditValue = ""
        Me.txtSignCAPICommonName.Location = New System.Drawing.Point(171, 3)
        Me.txtSignCAPICommonName.MaxLength = 255
        Me.txtSignCAPICommonName.Name = "txtSignCAPICommonName"
        Me.txtSignCAPICommonName.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtSignCAPICommonName.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtSignCAPICommonName.Properties.MaxLength = 255
        Me.txtSignCAPICommonName.ReadOnlyTexte = False
        Me.txtSignCAPICommonName.Size = New System.Drawing.Size(147, 20)
        Me.txtSignCAPICommonName.TabIndex = 0
        Me.txtSignCAPICommonName.TextAlign = ""
        '
        'LabelControlSignCAPINoSerie
        '
        Me.LabelControlSignCAPINoSerie.Location = New System.Drawing.Point(306, 6)
        Me.LabelControlSignCAPINoSerie.Name = "LabelControlSignCAPINoSerie"
        Me.LabelControlSignCAPINoSerie.Size = New System.Drawing.Size(47, 13)
        Me.LabelControlSignCAPINoSerie.TabIndex = 999
        Me.LabelControlSignCAPINoSerie.Text = "N° série *"
        '
        'LabelControlSignCAPICommonName
        '
        Me.LabelControlSignCAPICommonName.Location = New System.Drawing.Point(0, 6)
        Me.LabelControlSignCAPICommonName.Name = "LabelControlSignCAPICommonName"
        Me.LabelControlSignCAPICommonName.Size = New System.Drawing.Size(79, 13)
        Me.LabelControlSignCAPICommonName.TabIndex = 999
        Me.LabelControlSignCAPICommonName.Text = "Common name *"
        '
        'LabelControl17
        '
        Me.LabelControl17.Location = New System.Drawing.Point(5, 26)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(33, 13)
        Me.LabelControl17.TabIndex = 999
        Me.LabelControl17.Text = "Type *"
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.PanelControlCertificat)
        Me.PanelControl1.Controls.Add(Me.PanelControlProfil)
        Me.PanelControl1.Location = New System.Drawing.Point(19, 19)
        Me.PanelControl1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.PanelControl1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(616, 402)
        Me.PanelControl1.TabIndex = 0
        '
        'PanelControlProfil
        '
        Me.PanelControlProfil.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControlProfil.Controls.Add(Me.txtUserID)
        Me.PanelControlProfil.Controls.Add(Me.LabelControl4)
        Me.PanelControlProfil.Controls.Add(Me.txtPartnerID)
        Me.PanelControlProfil.Controls.Add(Me.LabelControl3)
        Me.PanelControlProfil.Controls.Add(Me.LabelControl1)
        Me.PanelControlProfil.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControlProfil.Location = New System.Drawing.Point(0, 0)
        Me.PanelControlProfil.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.PanelControlProfil.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControlProfil.Name = "PanelControlProfil"
        Me.PanelControlProfil.Size = New System.Drawing.Size(616, 80)
        Me.PanelControlProfil.TabIndex = 0
        '
        'txtUserID
        '
        Me.txtUserID.AutoriserCaractEspace = False
        Me.txtUserID.AutoriserCaractNonAlphaNum = True
        Me.txtUserID.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtUserID.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtUserID.CharacterCasing = "Upper"
        Me.txtUserID.EditValue = ""
        Me.txtUserID.Location = New System.Drawing.Point(176, 54)
        Me.txtUserID.MaxLength = 35
        Me.txtUserID.Name = "txtUserID"
        Me.txtUserID.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtUserID.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtUserID.Properties.MaxLength = 35
        Me.txtUserID.ReadOnlyTexte = False
        Me.txtUserID.Size = New System.Drawing.Size(395, 20)
        Me.txtUserID.TabIndex = 1
        Me.txtUserID.TextAlign = ""
        '
        'LabelControl4
        '
        Me.LabelControl4.Location = New System.Drawing.Point(0, 56)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(156, 13)
        Me.LabelControl4.TabIndex = 999
        Me.LabelControl4.Text = "Identifiant Utilisateur (User Id) *"
        '
        'txtPartnerID
        '
        Me.txtPartnerID.AutoriserCaractEspace = False
        Me.txtPartnerID.AutoriserCaractNonAlphaNum = True
        Me.txtPartnerID.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtPartnerID.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtPartnerID.CharacterCasing = "Upper"
        Me.txtPartnerID.EditValue = ""
        Me.txtPartnerID.Location = New System.Drawing.Point(176, 27)
        Me.txtPartnerID.MaxLength = 35
        Me.txtPartnerID.Name = "txtPartnerID"
        Me.txtPartnerID.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtPartnerID.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPartnerID.Properties.MaxLength = 35
        Me.txtPartnerID.ReadOnlyTexte = False
        Me.txtPartnerID.Size = New System.Drawing.Size(395, 20)
        Me.txtPartnerID.TabIndex = 0
        Me.txtPartnerID.TextAlign = ""
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(0, 30)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(171, 13)
        Me.LabelControl3.TabIndex = 999
        Me.LabelControl3.Text = "Identifiant Entreprise (Partner Id) *"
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
        Me.LabelControl1.Size = New System.Drawing.Size(616, 21)
        Me.LabelControl1.TabIndex = 999
        Me.LabelControl1.Text = "Identifiants EBICS"
        '
        'PanelBoutons
        '
        Me.PanelBoutons.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelBoutons.Controls.Add(Me.LabelControl5)
        Me.PanelBoutons.Controls.Add(Me.btnQuitter)
        Me.PanelBoutons.Controls.Add(Me.btnEnregistrer)
        Me.PanelBoutons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelBoutons.Location = New System.Drawing.Point(4, 415)
        Me.PanelBoutons.Name = "PanelBoutons"
        Me.PanelBoutons.Size = New System.Drawing.Size(634, 40)
        Me.PanelBoutons.TabIndex = 999
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl5.Appearance.Options.UseBackColor = True
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl5.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl5.LineVisible = True
        Me.LabelControl5.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(634, 3)
        Me.LabelControl5.TabIndex = 999
        '
        'btnQuitter
        '
        Me.btnQuitter.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnQuitter.Appearance.Options.UseFont = True
        Me.btnQuitter.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnQuitter.Location = New System.Drawing.Point(555, 9)
        Me.btnQuitter.Name = "btnQuitter"
        Me.btnQuitter.Size = New System.Drawing.Size(76, 25)
        Me.btnQuitter.TabIndex = 1
        Me.btnQuitter.TabStop = False
        Me.btnQuitter.Tag = "Cancel"
        Me.btnQuitter.Text = "Quitter"
        '
        'btnEnregistrer
        '
        Me.btnEnregistrer.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEnregistrer.Appearance.Options.UseFont = True
        Me.btnEnregistrer.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnEnregistrer.Location = New System.Drawing.Point(473, 9)
        Me.btnEnregistrer.Name = "btnEnregistrer"
        Me.btnEnregistrer.Size = New System.Drawing.Size(76, 25)
        Me.btnEnregistrer.TabIndex = 0
        Me.btnEnregistrer.TabStop = False
        Me.btnEnregistrer.Tag = "OK"
        Me.btnEnregistrer.Text = "Enregistrer"
        '
        'txtEbicsAuth
        '
        Me.txtEbicsAuth.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtEbicsAuth.Location = New System.Drawing.Point(19, 472)
        Me.txtEbicsAuth.Name = "txtEbicsAuth"
        Me.txtEbicsAuth.Size = New System.Drawing.Size(570, 20)
        Me.txtEbicsAuth.TabIndex = 999
        Me.txtEbicsAuth.TabStop = False
        Me.txtEbicsAuth.Visible = False
        '
        'txtEbicsEncr
        '
        Me.txtEbicsEncr.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtEbicsEncr.Location = New System.Drawing.Point(19, 420)
        Me.txtEbicsEncr.Name = "txtEbicsEncr"
        Me.txtEbicsEncr.Size = New System.Drawing.Size(570, 20)
        Me.txtEbicsEncr.TabIndex = 999
        Me.txtEbicsEncr.TabStop = False
        Me.txtEbicsEncr.Visible = False
        '
        'txtEbicsSign
        '
        Me.txtEbicsSign.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtEbicsSign.Location = New System.Drawing.Point(19, 446)
        Me.txtEbicsSign.Name = "txtEbicsSign"
        Me.txtEbicsSign.Size = New System.Drawing.Size(570, 20)
        Me.txtEbicsSign.TabIndex = 999
        Me.txtEbicsSign.TabStop = False
        Me.txtEbicsSign.Visible = False
        '
        'DataSetServEbicsProfil
        '
        Me.DataSetServEbicsProfil.DataSetName = "NewDataSet"
        Me.DataSetServEbicsProfil.Tables.AddRange(New System.Data.DataTable() {Me.DataTableServEbicsProfil})
        '
        'DataTableServEbicsProfil
        '
        Me.DataTableServEbicsProfil.Columns.AddRange(New System.Data.DataColumn() {Me.ID_PROFIL, Me.ID_SERVEUR, Me.NOM_PROFIL_SE, Me.NOM_PROFIL_EBICS, Me.PARTNERID, Me.USERID, Me.CERT_AUTH_CONFIG, Me.CERT_ENCR_CONFIG, Me.CERT_SIGN_CONFIG, Me.MOT_DE_PASSE, Me.AUTHENTIFICATIONVERSION, Me.ENCRYPTIONVERSION, Me.SIGNATUREVERSION, Me.INI, Me.HIA, Me.STATUS, Me.CERT_AUTH_CONFIG_NEW, Me.CERT_ENCR_CONFIG_NEW, Me.CERT_SIGN_CONFIG_NEW})
        Me.DataTableServEbicsProfil.TableName = "DataTableServEbicsProfil"
        '
        'ID_PROFIL
        '
        Me.ID_PROFIL.ColumnName = "ID_PROFIL"
        '
        'ID_SERVEUR
        '
        Me.ID_SERVEUR.ColumnName = "ID_SERVEUR"
        '
        'NOM_PROFIL_SE
        '
        Me.NOM_PROFIL_SE.ColumnName = "NOM_PROFIL_SE"
        '
        'NOM_PROFIL_EBICS
        '
        Me.NOM_PROFIL_EBICS.ColumnName = "NOM_PROFIL_EBICS"
        '
        'PARTNERID
        '
        Me.PARTNERID.ColumnName = "PARTNERID"
        '
        'USERID
        '
        Me.USERID.ColumnName = "USERID"
        '
        'CERT_AUTH_CONFIG
        '
        Me.CERT_AUTH_CONFIG.ColumnName = "CERT_AUTH_CONFIG"
        '
        'CERT_ENCR_CONFIG
        '
        Me.CERT_ENCR_CONFIG.ColumnName = "CERT_ENCR_CONFIG"
        '
        'CERT_SIGN_CONFIG
        '
        Me.CERT_SIGN_CONFIG.ColumnName = "CERT_SIGN_CONFIG"
        '
        'MOT_DE_PASSE
        '
        Me.MOT_DE_PASSE.ColumnName = "MOT_DE_PASSE"
        '
        'AUTHENTIFICATIONVERSION
        '
        Me.AUTHENTIFICATIONVERSION.ColumnName = "AUTHENTIFICATIONVERSION"
        '
        'ENCRYPTIONVERSION
        '
        Me.ENCRYPTIONVERSION.ColumnName = "ENCRYPTIONVERSION"
        '
        'SIGNATUREVERSION
        '
        Me.SIGNATUREVERSION.ColumnName = "SIGNATUREVERSION"
        '
        'INI
        '
        Me.INI.ColumnName = "INI"
        '
        'HIA
        '
        Me.HIA.ColumnName = "HIA"
        '
        'STATUS
        '
        Me.STATUS.ColumnName = "STATUS"
        '
        'CERT_AUTH_CONFIG_NEW
        '
        Me.CERT_AUTH_CONFIG_NEW.ColumnName = "CERT_AUTH_CONFIG_NEW"
        '
        'CERT_ENCR_CONFIG_NEW
        '
        Me.CERT_ENCR_CONFIG_NEW.ColumnName = "CERT_ENCR_CONFIG_NEW"
        '
        'CERT_SIGN_CONFIG_NEW
        '
        Me.CERT_SIGN_CONFIG_NEW.ColumnName = "CERT_SIGN_CONFIG_NEW"
        '
        'OpenFileDialog
        '
        Me.OpenFileDialog.FileName = "OpenFileDialog"
        '
        'txtSignPKCS11Name
        '
        Me.txtSignPKCS11Name.AutoriserCaractEspace = True
        Me.txtSignPKCS11Name.AutoriserCaractNonAlphaNum = False
        Me.txtSignPKCS11Name.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtSignPKCS11Name.AutoriserCaractSpeciaux = New String() {"a", "b", "c", "d", "e", "f", "g", "h", "i", "j", "k", "l", "m", "n", "o", "p", "q", "r", "s", "t", "u", "v", "w", "x", "y", "z", "-", "!", "#", "%", "&", "\", "'", "*", "+", ":", "/", ".", "=", "?", "_", "{", "|", "}", "~", "^", ";"}
        Me.txtSignPKCS11Name.CharacterCasing = "Normal"
        Me.txtSignPKCS11Name.EditValue = ""
        Me.txtSignPKCS11Name.Location = New System.Drawing.Point(691, 100)
        Me.txtSignPKCS11Name.MaxLength = 255
        Me.txtSignPKCS11Name.Name = "txtSignPKCS11Name"
        Me.txtSignPKCS11Name.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtSignPKCS11Name.Properties.MaxLength = 255
        Me.txtSignPKCS11Name.ReadOnlyTexte = False
        Me.txtSignPKCS11Name.Size = New System.Drawing.Size(56, 20)
        Me.txtSignPKCS11Name.TabIndex = 0
        Me.txtSignPKCS11Name.TextAlign = ""
        Me.txtSignPKCS11Name.Visible = False
        '
        'FormServeurEbicsProfil
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnQuitter
        Me.ClientSize = New System.Drawing.Size(642, 459)
        Me.Controls.Add(Me.PanelBoutons)
        Me.Controls.Add(Me.txtEbicsSign)
        Me.Controls.Add(Me.txtAuthPKCS11Name)
        Me.Controls.Add(Me.gbxAuth)
        Me.Controls.Add(Me.txtSignPKCS11Name)
        Me.Controls.Add(Me.gbxSign)
        Me.Controls.Add(Me.txtEbicsEncr)
        Me.Controls.Add(Me.gbxEncr)
        Me.Controls.Add(Me.txtEbicsAuth)
        Me.Controls.Add(Me.PanelControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormServeurEbicsProfil"
        Me.Padding = New System.Windows.Forms.Padding(4, 0, 4, 4)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Identifiants EBICS"
        CType(Me.PanelControlCertificat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControlCertificat.ResumeLayout(False)
        Me.PanelControlCertificat.PerformLayout()
        CType(Me.cboProfil.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbxAuth, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxAuth.ResumeLayout(False)
        Me.gbxAuth.PerformLayout()
        CType(Me.LookUpEditAuthType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSetCertificat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableCertificat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XTCAuth, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XTCAuth.ResumeLayout(False)
        Me.XTPAuthPKCS11.ResumeLayout(False)
        CType(Me.PanelControlAuthPKCS11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControlAuthPKCS11.ResumeLayout(False)
        Me.PanelControlAuthPKCS11.PerformLayout()
        CType(Me.cboAuthPKCS11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XTPAuthCAPI.ResumeLayout(False)
        CType(Me.PanelControlAuthCAPI, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControlAuthCAPI.ResumeLayout(False)
        Me.PanelControlAuthCAPI.PerformLayout()
        CType(Me.txtAuthCAPINoSerie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAuthCAPICommonName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XTPAuthPKCS12.ResumeLayout(False)
        CType(Me.PanelControlAuthPKCS12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControlAuthPKCS12.ResumeLayout(False)
        Me.PanelControlAuthPKCS12.PerformLayout()
        CType(Me.txtAuthPKSC12Location.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAuthPKCS11Name.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbxEncr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxEncr.ResumeLayout(False)
        Me.gbxEncr.PerformLayout()
        CType(Me.LookUpEditEncrType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XTCEnc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XTCEnc.ResumeLayout(False)
        Me.XTPEncPKCS11.ResumeLayout(False)
        CType(Me.PanelControlEncrPKCS11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControlEncrPKCS11.ResumeLayout(False)
        Me.PanelControlEncrPKCS11.PerformLayout()
        CType(Me.cboEncrPKCS11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSetListeCertificatPKCS11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableListeCertificatPKCS11Auth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableListeCertificatPKCS11Sign, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableListeCertificatPKCS11Encr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEncrPKCS11Name.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XTPEncPKCS12.ResumeLayout(False)
        CType(Me.PanelControlEncrPKCS12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControlEncrPKCS12.ResumeLayout(False)
        Me.PanelControlEncrPKCS12.PerformLayout()
        CType(Me.txtEncrPKSC12Location.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XTPEncCAPI.ResumeLayout(False)
        CType(Me.PanelControlEncrCAPI, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControlEncrCAPI.ResumeLayout(False)
        Me.PanelControlEncrCAPI.PerformLayout()
        CType(Me.txtEncrCAPINoSerie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEncrCAPICommonName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbxSign, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxSign.ResumeLayout(False)
        Me.gbxSign.PerformLayout()
        CType(Me.LookUpEditSignType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XTCSign, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XTCSign.ResumeLayout(False)
        Me.XTPSignPKCS11.ResumeLayout(False)
        CType(Me.PanelControlSignPKCS11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControlSignPKCS11.ResumeLayout(False)
        Me.PanelControlSignPKCS11.PerformLayout()
        CType(Me.cboSignPKCS11.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XTPSignPKCS12.ResumeLayout(False)
        CType(Me.PanelControlSignPKCS12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControlSignPKCS12.ResumeLayout(False)
        Me.PanelControlSignPKCS12.PerformLayout()
        CType(Me.txtSignPKSC12Location.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XTPSignCAPI.ResumeLayout(False)
        CType(Me.PanelControlSignCAPI, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControlSignCAPI.ResumeLayout(False)
        Me.PanelControlSignCAPI.PerformLayout()
        CType(Me.txtSignCAPINoSerie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSignCAPICommonName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.PanelControlProfil, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControlProfil.ResumeLayout(False)
        Me.PanelControlProfil.PerformLayout()
        CType(Me.txtUserID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPartnerID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelBoutons, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBoutons.ResumeLayout(False)
        CType(Me.txtEbicsAuth.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEbicsEncr.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEbicsSign.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSetServEbicsProfil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableServEbicsProfil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSignPKCS11Name.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelControlCertificat As DevExpress.XtraEditors.PanelControl
    Friend WithEvents gbxAuth As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PanelControlProfil As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtUserID As ControlUtil.TextboxAlphaNum
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtPartnerID As ControlUtil.TextboxAlphaNum
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelBoutons As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnQuitter As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnEnregistrer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cboProfil As DevExpress.XtraEditors.ImageComboBoxEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents XTCAuth As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XTPAuthPKCS11 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents PanelControlAuthPKCS11 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cboAuthPKCS11 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents BtnListePKCS11Auth As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelAuthPKCS11Name As DevExpress.XtraEditors.LabelControl
    Friend WithEvents XTPAuthCAPI As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents PanelControlAuthCAPI As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtAuthCAPINoSerie As ControlUtil.TextboxAlphaNum
    Friend WithEvents txtAuthCAPICommonName As ControlUtil.TextboxAlphaNum
    Friend WithEvents LabelControlAuthCAPINoSerie As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControlAuthCAPICommonName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents XTPAuthPKCS12 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents PanelControlAuthPKCS12 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnAuthPKCS12Location As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControlAuthPKCS12Location As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAuthPKSC12Location As ControlUtil.TextboxAlphaNum
    Friend WithEvents LabelControlAuthType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAuthPKCS11Name As ControlUtil.TextboxAlphaNum
    Friend WithEvents gbxEncr As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XTCEnc As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XTPEncPKCS11 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents PanelControlEncrPKCS11 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtEncrPKCS11Name As ControlUtil.TextboxAlphaNum
    Friend WithEvents LabelEncrPKCS11Name As DevExpress.XtraEditors.LabelControl
    Friend WithEvents XTPEncPKCS12 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents PanelControlEncrPKCS12 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnEncrPKCS12Location As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControlEncrPKCS12Location As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtEncrPKSC12Location As ControlUtil.TextboxAlphaNum
    Friend WithEvents XTPEncCAPI As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents PanelControlEncrCAPI As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtEncrCAPINoSerie As ControlUtil.TextboxAlphaNum
    Friend WithEvents txtEncrCAPICommonName As ControlUtil.TextboxAlphaNum
    Friend WithEvents LabelControlEncrCAPINoSerie As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControlEncrCAPICommonName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControlEncrType As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gbxSign As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XTCSign As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XTPSignPKCS11 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents PanelControlSignPKCS11 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents BtnListePKCS11Sign As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cboSignPKCS11 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelSignPKCS11Name As DevExpress.XtraEditors.LabelControl
    Friend WithEvents XTPSignPKCS12 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents PanelControlSignPKCS12 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnSignPKCS12Location As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControlSignPKCS12Location As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSignPKSC12Location As ControlUtil.TextboxAlphaNum
    Friend WithEvents XTPSignCAPI As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents PanelControlSignCAPI As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtSignCAPINoSerie As ControlUtil.TextboxAlphaNum
    Friend WithEvents txtSignCAPICommonName As ControlUtil.TextboxAlphaNum
    Friend WithEvents LabelControlSignCAPINoSerie As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControlSignCAPICommonName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LookUpEditAuthType As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LookUpEditEncrType As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LookUpEditSignType As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents DataSetCertificat As System.Data.DataSet
    Friend WithEvents DataTableCertificat As System.Data.DataTable
    Friend WithEvents AUTH_TYPE_NOM As System.Data.DataColumn
    Friend WithEvents AUTH_TYPE_VALUE As System.Data.DataColumn
    Friend WithEvents cboEncrPKCS11 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents BtnListePKCS11Encr As DevExpress.XtraEditors.SimpleButton
    Private WithEvents DataSetListeCertificatPKCS11 As System.Data.DataSet
    Private WithEvents DataTableListeCertificatPKCS11Auth As System.Data.DataTable
    Private WithEvents Objet As System.Data.DataColumn
    Private WithEvents Emetteur As System.Data.DataColumn
    Private WithEvents Provider As System.Data.DataColumn
    Private WithEvents ValidTo As System.Data.DataColumn
    Private WithEvents Config As System.Data.DataColumn
    Private WithEvents DataTableListeCertificatPKCS11Sign As System.Data.DataTable
    Private WithEvents Objet_Sign As System.Data.DataColumn
    Private WithEvents Emetteur_Sign As System.Data.DataColumn
    Private WithEvents Provider_Sign As System.Data.DataColumn
    Private WithEvents ValidTo_Sign As System.Data.DataColumn
    Private WithEvents Config_Sign As System.Data.DataColumn
    Private WithEvents DataTableListeCertificatPKCS11Encr As System.Data.DataTable
    Private WithEvents Objet_Encr As System.Data.DataColumn
    Private WithEvents Emetteur_Encr As System.Data.DataColumn
    Private WithEvents Provider_Encr As System.Data.DataColumn
    Private WithEvents ValidTo_Encr As System.Data.DataColumn
    Private WithEvents Config_Encr As System.Data.DataColumn
    Friend WithEvents ImageCollection1 As DevExpress.Utils.ImageCollection
    Friend WithEvents txtEbicsAuth As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtEbicsEncr As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtEbicsSign As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DataSetServEbicsProfil As System.Data.DataSet
    Friend WithEvents DataTableServEbicsProfil As System.Data.DataTable
    Friend WithEvents ID_PROFIL As System.Data.DataColumn
    Friend WithEvents ID_SERVEUR As System.Data.DataColumn
    Friend WithEvents NOM_PROFIL_SE As System.Data.DataColumn
    Friend WithEvents NOM_PROFIL_EBICS As System.Data.DataColumn
    Friend WithEvents PARTNERID As System.Data.DataColumn
    Friend WithEvents USERID As System.Data.DataColumn
    Friend WithEvents CERT_AUTH_CONFIG As System.Data.DataColumn
    Friend WithEvents CERT_ENCR_CONFIG As System.Data.DataColumn
    Friend WithEvents CERT_SIGN_CONFIG As System.Data.DataColumn
    Friend WithEvents MOT_DE_PASSE As System.Data.DataColumn
    Friend WithEvents AUTHENTIFICATIONVERSION As System.Data.DataColumn
    Friend WithEvents ENCRYPTIONVERSION As System.Data.DataColumn
    Friend WithEvents SIGNATUREVERSION As System.Data.DataColumn
    Friend WithEvents INI As System.Data.DataColumn
    Friend WithEvents HIA As System.Data.DataColumn
    Friend WithEvents STATUS As System.Data.DataColumn
    Friend WithEvents OpenFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents txtSignPKCS11Name As ControlUtil.TextboxAlphaNum
    Friend WithEvents CERT_AUTH_CONFIG_NEW As System.Data.DataColumn
    Friend WithEvents CERT_ENCR_CONFIG_NEW As System.Data.DataColumn
    Friend WithEvents CERT_SIGN_CONFIG_NEW As System.Data.DataColumn
End Class
