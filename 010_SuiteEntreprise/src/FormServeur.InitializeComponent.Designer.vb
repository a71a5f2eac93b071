Partial Class FormServeur
    Inherits DevExpress.XtraEditors.XtraForm

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée en utilisant le Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormServeur))
        Me.XTCServeur = New DevExpress.XtraTab.XtraTabControl
        Me.XTPEBICS = New DevExpress.XtraTab.XtraTabPage
        Me.XtraTabControlEbics = New DevExpress.XtraTab.XtraTabControl
        Me.XtraTabPageEbicsServer = New DevExpress.XtraTab.XtraTabPage
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl
        Me.PanelEbics2 = New DevExpress.XtraEditors.PanelControl
        Me.txtDataTable = New ControlUtil.TextboxAlphaNum
        Me.btnSupprimerProfil = New DevExpress.XtraEditors.SimpleButton
        Me.btnModifierProfil = New DevExpress.XtraEditors.SimpleButton
        Me.btnAjouterProfil = New DevExpress.XtraEditors.SimpleButton
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl
        Me.GridControlServEbicsProfil = New DevExpress.XtraGrid.GridControl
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
        Me.PRINTER = New System.Data.DataColumn
        Me.CERT_AUTH_CONFIG_NEW = New System.Data.DataColumn
        Me.CERT_ENCR_CONFIG_NEW = New System.Data.DataColumn
        Me.CERT_SIGN_CONFIG_NEW = New System.Data.DataColumn
        Me.GridViewServEbicsProfil = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colID_PROFIL = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colID_SERVEUR = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colNOM_PROFIL_SE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemImageComboBoxProfil = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        Me.ImageCollectionProfil = New DevExpress.Utils.ImageCollection(Me.components)
        Me.colNOM_PROFIL_EBICS = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colPARTNERID = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colUSERID = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCERT_AUTH_CONFIG = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCERT_ENCR_CONFIG = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCERT_SIGN_CONFIG = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colMOT_DE_PASSE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colAUTHENTIFICATIONVERSION = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colENCRYPTIONVERSION = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colSIGNATUREVERSION = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colINI = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colHIA = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colSTATUS = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colPRINTER = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemPictureEditPrinter = New DevExpress.XtraEditors.Repository.RepositoryItemPictureEdit
        Me.RepositoryItemImageEditPrinter = New DevExpress.XtraEditors.Repository.RepositoryItemImageEdit
        Me.ImageCollectionPrinter = New DevExpress.Utils.ImageCollection(Me.components)
        Me.PanelEbics = New DevExpress.XtraEditors.PanelControl
        Me.lblVersion1 = New DevExpress.XtraEditors.LabelControl
        Me.SimpleButtonVersionServeur = New DevExpress.XtraEditors.SimpleButton
        Me.txtEbicsURL = New ControlUtil.TextboxAlphaNum
        Me.txtEbicsHEV = New ControlUtil.TextboxAlphaNum
        Me.txtEbicsHPB = New ControlUtil.TextboxAlphaNum
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl
        Me.cboEbicsVersionServeur = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        Me.txtEbicsHostID = New ControlUtil.TextboxAlphaNum
        Me.cboEbicsPays = New ComponentFactory.Krypton.Toolkit.KryptonComboBox
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl
        Me.XtraTabPageEbicsTableCorrespondance = New DevExpress.XtraTab.XtraTabPage
        Me.GridControlCorrespondance = New DevExpress.XtraGrid.GridControl
        Me.GridViewCorrespondance = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridColumnId = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumnTypeFichierClair = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumnFileFormat = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemLookUpEditFileFormat = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Me.GridColumnTypeFichier = New DevExpress.XtraGrid.Columns.GridColumn
        Me.XtraTabPageEbicsOptions = New DevExpress.XtraTab.XtraTabPage
        Me.CheckEditTS = New DevExpress.XtraEditors.CheckEdit
        Me.CheckEditReception = New DevExpress.XtraEditors.CheckEdit
        Me.XTPEtebac3 = New DevExpress.XtraTab.XtraTabPage
        Me.PanelControl6 = New DevExpress.XtraEditors.PanelControl
        Me.gbxDonneesCommunes = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.txtComplIdent = New DevExpress.XtraEditors.TextEdit
        Me.txtMotDePasse = New DevExpress.XtraEditors.TextEdit
        Me.txtIdentClient = New DevExpress.XtraEditors.TextEdit
        Me.lblPosMotDePasse = New DevExpress.XtraEditors.LabelControl
        Me.lblMotDePasse = New DevExpress.XtraEditors.LabelControl
        Me.txtnumLongIdentClient = New ControlUtil.TextboxNum
        Me.lblLongIdentClient = New DevExpress.XtraEditors.LabelControl
        Me.txtnumPosIdentClient = New ControlUtil.TextboxNum
        Me.lblPosIdentClient = New DevExpress.XtraEditors.LabelControl
        Me.lblIdentClient = New DevExpress.XtraEditors.LabelControl
        Me.txtnumLongComplIdent = New ControlUtil.TextboxNum
        Me.lblLongComplIdent = New DevExpress.XtraEditors.LabelControl
        Me.txtnumPosComplIdent = New ControlUtil.TextboxNum
        Me.lblPosComplIdent = New DevExpress.XtraEditors.LabelControl
        Me.lblComplIdent = New DevExpress.XtraEditors.LabelControl
        Me.txtnumLongMotDePasse = New ControlUtil.TextboxNum
        Me.lblLongMotDePasse = New DevExpress.XtraEditors.LabelControl
        Me.txtnumPosMotDePasse = New ControlUtil.TextboxNum
        Me.gbxEtebac3 = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl
        Me.txtPwdConfirmationOK = New ControlUtil.TextboxNum
        Me.txtPwdConfirmation = New ControlUtil.TextboxNum
        Me.txtLoginConfirmation = New ControlUtil.TextboxNum
        Me.lblTranspac = New DevExpress.XtraEditors.LabelControl
        Me.txtnumTranspac = New ControlUtil.TextboxNum
        Me.lblDonneesComp = New DevExpress.XtraEditors.LabelControl
        Me.txtDonneesCompl = New ControlUtil.TextboxAlphaNum
        Me.XTPFTP = New DevExpress.XtraTab.XtraTabPage
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl
        Me.PanelControl11 = New DevExpress.XtraEditors.PanelControl
        Me.txtFTPMotDePasse = New DevExpress.XtraEditors.TextEdit
        Me.cboFTPType = New DevExpress.XtraEditors.ComboBoxEdit
        Me.txtFTPHote = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl37 = New DevExpress.XtraEditors.LabelControl
        Me.txtFTPIdentifiant = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl38 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl41 = New DevExpress.XtraEditors.LabelControl
        Me.txtFTPPort = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl42 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl44 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl43 = New DevExpress.XtraEditors.LabelControl
        Me.XTPSWIFTNet = New DevExpress.XtraTab.XtraTabPage
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl25 = New DevExpress.XtraEditors.LabelControl
        Me.XTCSWIFTNet = New DevExpress.XtraTab.XtraTabControl
        Me.XtraTabPageFTP = New DevExpress.XtraTab.XtraTabPage
        Me.cboChoixConnexionSWIFTNet = New DevExpress.XtraEditors.ComboBoxEdit
        Me.txtSWIFTNetMotDePasse = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl34 = New DevExpress.XtraEditors.LabelControl
        Me.txtSWIFTNetHote = New DevExpress.XtraEditors.TextEdit
        Me.txtSWIFTNetIdentifiant = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl27 = New DevExpress.XtraEditors.LabelControl
        Me.txtSWIFTNetPort = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl26 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl28 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl29 = New DevExpress.XtraEditors.LabelControl
        Me.XtraTabPageSAL = New DevExpress.XtraTab.XtraTabPage
        Me.btnSWIFTNetDossierReleves = New DevExpress.XtraEditors.SimpleButton
        Me.btnSWIFTNetDossierRemises = New DevExpress.XtraEditors.SimpleButton
        Me.txtSWIFTNetDossierReleves = New DevExpress.XtraEditors.TextEdit
        Me.txtSWIFTNetDossierRemises = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl35 = New DevExpress.XtraEditors.LabelControl
        Me.PanelControlParamSWIFTNet = New DevExpress.XtraEditors.PanelControl
        Me.txtSWIFTNetResponder = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl
        Me.txtSWIFTNetRequester = New DevExpress.XtraEditors.TextEdit
        Me.txtSWIFTNetBIC = New DevExpress.XtraEditors.TextEdit
        Me.txtSWIFTNetService = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl23 = New DevExpress.XtraEditors.LabelControl
        Me.XTPAucun = New DevExpress.XtraTab.XtraTabPage
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.PanelControl7 = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl
        Me.gbxAdresseConfirmation = New DevExpress.XtraEditors.PanelControl
        Me.lblLogin = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.chkMdpConf = New DevExpress.XtraEditors.CheckEdit
        Me.txtMdpConf = New ControlUtil.TextboxAlphaNum
        Me.txtAdresseConf = New ControlUtil.TextboxAlphaNum
        Me.lblAdresse = New DevExpress.XtraEditors.LabelControl
        Me.txtLoginConf = New ControlUtil.TextboxAlphaNum
        Me.Label1 = New DevExpress.XtraEditors.LabelControl
        Me.btnEnrEtNouveau = New DevExpress.XtraEditors.SimpleButton
        Me.btnQuitter = New DevExpress.XtraEditors.SimpleButton
        Me.btnEnregistrer = New DevExpress.XtraEditors.SimpleButton
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.lblNomServeur = New DevExpress.XtraEditors.LabelControl
        Me.txtNomServeur = New ControlUtil.TextboxAlphaNum
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.lblCodeBanque = New DevExpress.XtraEditors.LabelControl
        Me.txtnumCodeBanque = New ControlUtil.TextboxAlphaNum
        Me.lblType = New DevExpress.XtraEditors.LabelControl
        Me.BoutonTooltip1 = New ControlUtil.BoutonTooltip(Me.components)
        Me.gbxGeneral = New DevExpress.XtraEditors.PanelControl
        Me.cboType = New DevExpress.XtraEditors.ComboBoxEdit
        Me.PictureEdit1 = New DevExpress.XtraEditors.PictureEdit
        CType(Me.XTCServeur, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XTCServeur.SuspendLayout()
        Me.XTPEBICS.SuspendLayout()
        CType(Me.XtraTabControlEbics, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControlEbics.SuspendLayout()
        Me.XtraTabPageEbicsServer.SuspendLayout()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.PanelEbics2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEbics2.SuspendLayout()
        CType(Me.txtDataTable.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControlServEbicsProfil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSetServEbicsProfil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTableServEbicsProfil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewServEbicsProfil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBoxProfil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollectionProfil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemPictureEditPrinter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageEditPrinter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollectionPrinter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelEbics, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEbics.SuspendLayout()
        CType(Me.txtEbicsURL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEbicsHEV.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEbicsHPB.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboEbicsVersionServeur, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEbicsHostID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboEbicsPays, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPageEbicsTableCorrespondance.SuspendLayout()
        CType(Me.GridControlCorrespondance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewCorrespondance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEditFileFormat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPageEbicsOptions.SuspendLayout()
        CType(Me.CheckEditTS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditReception.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XTPEtebac3.SuspendLayout()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl6.SuspendLayout()
        CType(Me.gbxDonneesCommunes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxDonneesCommunes.SuspendLayout()
        CType(Me.txtComplIdent.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMotDePasse.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIdentClient.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnumLongIdentClient.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnumPosIdentClient.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnumLongComplIdent.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnumPosComplIdent.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnumLongMotDePasse.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnumPosMotDePasse.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbxEtebac3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxEtebac3.SuspendLayout()
        CType(Me.txtPwdConfirmationOK.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPwdConfirmation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLoginConfirmation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnumTranspac.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDonneesCompl.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XTPFTP.SuspendLayout()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.PanelControl11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl11.SuspendLayout()
        CType(Me.txtFTPMotDePasse.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboFTPType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFTPHote.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFTPIdentifiant.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFTPPort.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XTPSWIFTNet.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.XTCSWIFTNet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XTCSWIFTNet.SuspendLayout()
        Me.XtraTabPageFTP.SuspendLayout()
        CType(Me.cboChoixConnexionSWIFTNet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSWIFTNetMotDePasse.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSWIFTNetHote.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSWIFTNetIdentifiant.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSWIFTNetPort.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPageSAL.SuspendLayout()
        CType(Me.txtSWIFTNetDossierReleves.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSWIFTNetDossierRemises.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControlParamSWIFTNet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControlParamSWIFTNet.SuspendLayout()
        CType(Me.txtSWIFTNetResponder.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSWIFTNetRequester.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSWIFTNetBIC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSWIFTNetService.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XTPAucun.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.PanelControl7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl7.SuspendLayout()
        CType(Me.gbxAdresseConfirmation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxAdresseConfirmation.SuspendLayout()
        CType(Me.chkMdpConf.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMdpConf.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAdresseConf.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLoginConf.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNomServeur.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnumCodeBanque.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbxGeneral, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxGeneral.SuspendLayout()
        CType(Me.cboType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'XTCServeur
        '
        Me.XTCServeur.Appearance.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.XTCServeur.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.XTCServeur.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.XTCServeur.Appearance.Options.UseBorderColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.XTCServeur.Appearance.Options.UseForeColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.XTCServeur.AppearancePage.Header.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.XTCServeur.AppearancePage.Header.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.XTCServeur.AppearancePage.PageClient.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.XTCServeur.AppearancePage.PageClient.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.XTCServeur.AppearancePage.PageClient.BorderColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.XTCServeur.AppearancePage.PageClient.ForeColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.XTCServeur.AppearancePage.PageClient.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.XTCServeur.AppearancePage.PageClient.Options.UseBorderColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.XTCServeur.AppearancePage.PageClient.Options.UseForeColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.XTCServeur.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.XTCServeur.BorderStylePage = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.XTCServeur.Location = New System.Drawing.Point(6, 174)
        Me.XTCServeur.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.XTCServeur.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XTCServeur.Name = "XTCServeur"
        Me.XTCServeur.SelectedTabPage = Me.XTPEBICS
        Me.XTCServeur.ShowTabHeader = DevExpress.Utils.DefaultBoolean.False
        Me.XTCServeur.Size = New System.Drawing.Size(630, 292)
        Me.XTCServeur.TabIndex = 1000
        Me.XTCServeur.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XTPEtebac3, Me.XTPEBICS, Me.XTPFTP, Me.XTPSWIFTNet, Me.XTPAucun})
        Me.XTCServeur.TabStop = False
        '
        'XTPEBICS
        '
        Me.XTPEBICS.Controls.Add(Me.XtraTabControlEbics)
        Me.XTPEBICS.Name = "XTPEBICS"
        Me.XTPEBICS.Size = New System.Drawing.Size(630, 292)
        Me.XTPEBICS.Text = "XTPEBICS"
        '
        'XtraTabControlEbics
        '
        Me.XtraTabControlEbics.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraTabControlEbics.Location = New System.Drawing.Point(0, 0)
        Me.XtraTabControlEbics.Name = "XtraTabControlEbics"
        Me.XtraTabControlEbics.SelectedTabPage = Me.XtraTabPageEbicsServer
        Me.XtraTabControlEbics.Size = New System.Drawing.Size(630, 292)
        Me.XtraTabControlEbics.TabIndex = 0
        Me.XtraTabControlEbics.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPageEbicsServer, Me.XtraTabPageEbicsTableCorrespondance, Me.XtraTabPageEbicsOptions})
        '
        'XtraTabPageEbicsServer
        '
        Me.XtraTabPageEbicsServer.Controls.Add(Me.PanelControl5)
        Me.XtraTabPageEbicsServer.Name = "XtraTabPageEbicsServer"
        Me.XtraTabPageEbicsServer.Size = New System.Drawing.Size(623, 263)
        Me.XtraTabPageEbicsServer.Text = "Serveur"
        '
        'PanelControl5
        '
        Me.PanelControl5.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelControl5.Appearance.Options.UseBackColor = True
        Me.PanelControl5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl5.Controls.Add(Me.PanelEbics2)
        Me.PanelControl5.Controls.Add(Me.PanelEbics)
        Me.PanelControl5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl5.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl5.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControl5.LookAndFeel.UseWindowsXPTheme = True
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(623, 263)
        Me.PanelControl5.TabIndex = 1001
        '
        'PanelEbics2
        '
        Me.PanelEbics2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelEbics2.Controls.Add(Me.txtDataTable)
        Me.PanelEbics2.Controls.Add(Me.btnSupprimerProfil)
        Me.PanelEbics2.Controls.Add(Me.btnModifierProfil)
        Me.PanelEbics2.Controls.Add(Me.btnAjouterProfil)
        Me.PanelEbics2.Controls.Add(Me.LabelControl11)
        Me.PanelEbics2.Controls.Add(Me.GridControlServEbicsProfil)
        Me.PanelEbics2.Location = New System.Drawing.Point(0, 114)
        Me.PanelEbics2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelEbics2.LookAndFeel.UseWindowsXPTheme = True
        Me.PanelEbics2.Name = "PanelEbics2"
        Me.PanelEbics2.Size = New System.Drawing.Size(642, 159)
        Me.PanelEbics2.TabIndex = 1001
        '
        'txtDataTable
        '
        Me.txtDataTable.AutoriserCaractEspace = True
        Me.txtDataTable.AutoriserCaractNonAlphaNum = True
        Me.txtDataTable.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtDataTable.AutoriserCaractSpeciaux = New String() {"a", "b", "c", "d", "e", "f", "g", "h", "i", "j", "k", "l", "m", "n", "o", "p", "q", "r", "s", "t", "u", "v", "w", "x", "y", "z", "&"}
        Me.txtDataTable.CharacterCasing = "Upper"
        Me.txtDataTable.EditValue = ""
        Me.txtDataTable.Location = New System.Drawing.Point(585, 15)
        Me.txtDataTable.MaxLength = 10
        Me.txtDataTable.Name = "txtDataTable"
        Me.txtDataTable.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtDataTable.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtDataTable.Properties.MaxLength = 10
        Me.txtDataTable.ReadOnlyTexte = False
        Me.txtDataTable.Size = New System.Drawing.Size(41, 20)
        Me.txtDataTable.TabIndex = 999
        Me.txtDataTable.TabStop = False
        Me.txtDataTable.TextAlign = ""
        Me.txtDataTable.Visible = False
        '
        'btnSupprimerProfil
        '
        Me.btnSupprimerProfil.AllowFocus = False
        Me.btnSupprimerProfil.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnSupprimerProfil.Appearance.Options.UseBackColor = True
        Me.btnSupprimerProfil.Image = My.Resources.Resources.delete2
        Me.btnSupprimerProfil.Location = New System.Drawing.Point(258, 18)
        Me.btnSupprimerProfil.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.btnSupprimerProfil.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnSupprimerProfil.Name = "btnSupprimerProfil"
        Me.btnSupprimerProfil.Size = New System.Drawing.Size(123, 25)
        Me.btnSupprimerProfil.TabIndex = 999
        Me.btnSupprimerProfil.TabStop = False
        Me.btnSupprimerProfil.Text = "Supprimer le profil"
        '
        'btnModifierProfil
        '
        Me.btnModifierProfil.AllowFocus = False
        Me.btnModifierProfil.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnModifierProfil.Appearance.Options.UseBackColor = True
        Me.btnModifierProfil.Image = My.Resources.Resources.window_edit
        Me.btnModifierProfil.Location = New System.Drawing.Point(129, 18)
        Me.btnModifierProfil.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.btnModifierProfil.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnModifierProfil.Name = "btnModifierProfil"
        Me.btnModifierProfil.Size = New System.Drawing.Size(123, 25)
        Me.btnModifierProfil.TabIndex = 999
        Me.btnModifierProfil.TabStop = False
        Me.btnModifierProfil.Text = "Modifier le profil"
        '
        'btnAjouterProfil
        '
        Me.btnAjouterProfil.AllowFocus = False
        Me.btnAjouterProfil.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.btnAjouterProfil.Appearance.Options.UseBackColor = True
        Me.btnAjouterProfil.Image = My.Resources.Resources.window_add
        Me.btnAjouterProfil.Location = New System.Drawing.Point(3, 18)
        Me.btnAjouterProfil.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.UltraFlat
        Me.btnAjouterProfil.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnAjouterProfil.Name = "btnAjouterProfil"
        Me.btnAjouterProfil.Size = New System.Drawing.Size(123, 25)
        Me.btnAjouterProfil.TabIndex = 999
        Me.btnAjouterProfil.TabStop = False
        Me.btnAjouterProfil.Text = "Ajouter un profil"
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl11.Appearance.Options.UseBackColor = True
        Me.LabelControl11.Appearance.Options.UseFont = True
        Me.LabelControl11.Appearance.Options.UseTextOptions = True
        Me.LabelControl11.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl11.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl11.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl11.LineVisible = True
        Me.LabelControl11.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(642, 21)
        Me.LabelControl11.TabIndex = 999
        Me.LabelControl11.Text = "Identifiant banque"
        '
        'GridControlServEbicsProfil
        '
        Me.GridControlServEbicsProfil.DataMember = "DataTableServEbicsProfil"
        Me.GridControlServEbicsProfil.DataSource = Me.DataSetServEbicsProfil
        Me.GridControlServEbicsProfil.Location = New System.Drawing.Point(0, 49)
        Me.GridControlServEbicsProfil.MainView = Me.GridViewServEbicsProfil
        Me.GridControlServEbicsProfil.Name = "GridControlServEbicsProfil"
        Me.GridControlServEbicsProfil.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageEditPrinter, Me.RepositoryItemImageComboBoxProfil, Me.RepositoryItemPictureEditPrinter})
        Me.GridControlServEbicsProfil.Size = New System.Drawing.Size(623, 103)
        Me.GridControlServEbicsProfil.TabIndex = 999
        Me.GridControlServEbicsProfil.TabStop = False
        Me.GridControlServEbicsProfil.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewServEbicsProfil})
        '
        'DataSetServEbicsProfil
        '
        Me.DataSetServEbicsProfil.DataSetName = "NewDataSet"
        Me.DataSetServEbicsProfil.Tables.AddRange(New System.Data.DataTable() {Me.DataTableServEbicsProfil})
        '
        'DataTableServEbicsProfil
        '
        Me.DataTableServEbicsProfil.Columns.AddRange(New System.Data.DataColumn() {Me.ID_PROFIL, Me.ID_SERVEUR, Me.NOM_PROFIL_SE, Me.NOM_PROFIL_EBICS, Me.PARTNERID, Me.USERID, Me.CERT_AUTH_CONFIG, Me.CERT_ENCR_CONFIG, Me.CERT_SIGN_CONFIG, Me.MOT_DE_PASSE, Me.AUTHENTIFICATIONVERSION, Me.ENCRYPTIONVERSION, Me.SIGNATUREVERSION, Me.INI, Me.HIA, Me.STATUS, Me.PRINTER, Me.CERT_AUTH_CONFIG_NEW, Me.CERT_ENCR_CONFIG_NEW, Me.CERT_SIGN_CONFIG_NEW})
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
        'PRINTER
        '
        Me.PRINTER.ColumnName = "PRINTER"
        Me.PRINTER.DataType = GetType(System.Drawing.Image)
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
        'GridViewServEbicsProfil
        '
        Me.GridViewServEbicsProfil.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colID_PROFIL, Me.colID_SERVEUR, Me.colNOM_PROFIL_SE, Me.colNOM_PROFIL_EBICS, Me.colPARTNERID, Me.colUSERID, Me.colCERT_AUTH_CONFIG, Me.colCERT_ENCR_CONFIG, Me.colCERT_SIGN_CONFIG, Me.colMOT_DE_PASSE, Me.colAUTHENTIFICATIONVERSION, Me.colENCRYPTIONVERSION, Me.colSIGNATUREVERSION, Me.colINI, Me.colHIA, Me.colSTATUS, Me.colPRINTER})
        Me.GridViewServEbicsProfil.GridControl = Me.GridControlServEbicsProfil
        Me.GridViewServEbicsProfil.Name = "GridViewServEbicsProfil"
        Me.GridViewServEbicsProfil.OptionsMenu.EnableColumnMenu = False
        Me.GridViewServEbicsProfil.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridViewServEbicsProfil.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CellSelect
        Me.GridViewServEbicsProfil.OptionsView.ShowGroupPanel = False
        Me.GridViewServEbicsProfil.OptionsView.ShowIndicator = False
        '
        'colID_PROFIL
        '
        Me.colID_PROFIL.FieldName = "ID_PROFIL"
        Me.colID_PROFIL.Name = "colID_PROFIL"
        Me.colID_PROFIL.OptionsColumn.AllowEdit = False
        Me.colID_PROFIL.OptionsFilter.AllowFilter = False
        '
        'colID_SERVEUR
        '
        Me.colID_SERVEUR.FieldName = "ID_SERVEUR"
        Me.colID_SERVEUR.Name = "colID_SERVEUR"
        Me.colID_SERVEUR.OptionsColumn.AllowEdit = False
        Me.colID_SERVEUR.OptionsFilter.AllowFilter = False
        '
        'colNOM_PROFIL_SE
        '
        Me.colNOM_PROFIL_SE.Caption = "Profil"
        Me.colNOM_PROFIL_SE.ColumnEdit = Me.RepositoryItemImageComboBoxProfil
        Me.colNOM_PROFIL_SE.FieldName = "NOM_PROFIL_SE"
        Me.colNOM_PROFIL_SE.Name = "colNOM_PROFIL_SE"
        Me.colNOM_PROFIL_SE.OptionsColumn.AllowEdit = False
        Me.colNOM_PROFIL_SE.OptionsFilter.AllowFilter = False
        Me.colNOM_PROFIL_SE.Visible = True
        Me.colNOM_PROFIL_SE.VisibleIndex = 0
        Me.colNOM_PROFIL_SE.Width = 135
        '
        'RepositoryItemImageComboBoxProfil
        '
        Me.RepositoryItemImageComboBoxProfil.AutoHeight = False
        Me.RepositoryItemImageComboBoxProfil.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageComboBoxProfil.LargeImages = Me.ImageCollectionProfil
        Me.RepositoryItemImageComboBoxProfil.Name = "RepositoryItemImageComboBoxProfil"
        Me.RepositoryItemImageComboBoxProfil.SmallImages = Me.ImageCollectionProfil
        '
        'ImageCollectionProfil
        '
        Me.ImageCollectionProfil.ImageStream = CType(resources.GetObject("ImageCollectionProfil.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollectionProfil.Images.SetKeyName(0, "user1.png")
        Me.ImageCollectionProfil.Images.SetKeyName(1, "office-building.png")
        '
        'colNOM_PROFIL_EBICS
        '
        Me.colNOM_PROFIL_EBICS.FieldName = "NOM_PROFIL_EBICS"
        Me.colNOM_PROFIL_EBICS.Name = "colNOM_PROFIL_EBICS"
        Me.colNOM_PROFIL_EBICS.OptionsColumn.AllowEdit = False
        Me.colNOM_PROFIL_EBICS.OptionsFilter.AllowFilter = False
        '
        'colPARTNERID
        '
        Me.colPARTNERID.Caption = "Identifiant Entreprise (Partner Id) "
        Me.colPARTNERID.FieldName = "PARTNERID"
        Me.colPARTNERID.Name = "colPARTNERID"
        Me.colPARTNERID.OptionsColumn.AllowEdit = False
        Me.colPARTNERID.OptionsFilter.AllowFilter = False
        Me.colPARTNERID.Visible = True
        Me.colPARTNERID.VisibleIndex = 2
        Me.colPARTNERID.Width = 245
        '
        'colUSERID
        '
        Me.colUSERID.Caption = "Identifiant Utilisateur (User Id)"
        Me.colUSERID.FieldName = "USERID"
        Me.colUSERID.Name = "colUSERID"
        Me.colUSERID.OptionsColumn.AllowEdit = False
        Me.colUSERID.OptionsFilter.AllowFilter = False
        Me.colUSERID.Visible = True
        Me.colUSERID.VisibleIndex = 1
        Me.colUSERID.Width = 159
        '
        'colCERT_AUTH_CONFIG
        '
        Me.colCERT_AUTH_CONFIG.FieldName = "CERT_AUTH_CONFIG"
        Me.colCERT_AUTH_CONFIG.Name = "colCERT_AUTH_CONFIG"
        Me.colCERT_AUTH_CONFIG.OptionsColumn.AllowEdit = False
        Me.colCERT_AUTH_CONFIG.OptionsFilter.AllowFilter = False
        '
        'colCERT_ENCR_CONFIG
        '
        Me.colCERT_ENCR_CONFIG.FieldName = "CERT_ENCR_CONFIG"
        Me.colCERT_ENCR_CONFIG.Name = "colCERT_ENCR_CONFIG"
        Me.colCERT_ENCR_CONFIG.OptionsColumn.AllowEdit = False
        Me.colCERT_ENCR_CONFIG.OptionsFilter.AllowFilter = False
        '
        'colCERT_SIGN_CONFIG
        '
        Me.colCERT_SIGN_CONFIG.FieldName = "CERT_SIGN_CONFIG"
        Me.colCERT_SIGN_CONFIG.Name = "colCERT_SIGN_CONFIG"
        Me.colCERT_SIGN_CONFIG.OptionsColumn.AllowEdit = False
        Me.colCERT_SIGN_CONFIG.OptionsFilter.AllowFilter = False
        '
        'colMOT_DE_PASSE
        '
        Me.colMOT_DE_PASSE.FieldName = "MOT_DE_PASSE"
        Me.colMOT_DE_PASSE.Name = "colMOT_DE_PASSE"
        Me.colMOT_DE_PASSE.OptionsColumn.AllowEdit = False
        Me.colMOT_DE_PASSE.OptionsFilter.AllowFilter = False
        '
        'colAUTHENTIFICATIONVERSION
        '
        Me.colAUTHENTIFICATIONVERSION.FieldName = "AUTHENTIFICATIONVERSION"
        Me.colAUTHENTIFICATIONVERSION.Name = "colAUTHENTIFICATIONVERSION"
        Me.colAUTHENTIFICATIONVERSION.OptionsColumn.AllowEdit = False
        Me.colAUTHENTIFICATIONVERSION.OptionsFilter.AllowFilter = False
        '
        'colENCRYPTIONVERSION
        '
        Me.colENCRYPTIONVERSION.FieldName = "ENCRYPTIONVERSION"
        Me.colENCRYPTIONVERSION.Name = "colENCRYPTIONVERSION"
        Me.colENCRYPTIONVERSION.OptionsColumn.AllowEdit = False
        Me.colENCRYPTIONVERSION.OptionsFilter.AllowFilter = False
        '
        'colSIGNATUREVERSION
        '
        Me.colSIGNATUREVERSION.FieldName = "SIGNATUREVERSION"
        Me.colSIGNATUREVERSION.Name = "colSIGNATUREVERSION"
        Me.colSIGNATUREVERSION.OptionsColumn.AllowEdit = False
        Me.colSIGNATUREVERSION.OptionsFilter.AllowFilter = False
        '
        'colINI
        '
        Me.colINI.FieldName = "INI"
        Me.colINI.Name = "colINI"
        Me.colINI.OptionsColumn.AllowEdit = False
        Me.colINI.OptionsFilter.AllowFilter = False
        '
        'colHIA
        '
        Me.colHIA.FieldName = "HIA"
        Me.colHIA.Name = "colHIA"
        Me.colHIA.OptionsColumn.AllowEdit = False
        Me.colHIA.OptionsFilter.AllowFilter = False
        '
        'colSTATUS
        '
        Me.colSTATUS.Caption = " "
        Me.colSTATUS.FieldName = "STATUS"
        Me.colSTATUS.Name = "colSTATUS"
        Me.colSTATUS.OptionsColumn.AllowEdit = False
        Me.colSTATUS.OptionsFilter.AllowFilter = False
        Me.colSTATUS.Width = 40
        '
        'colPRINTER
        '
        Me.colPRINTER.Caption = " "
        Me.colPRINTER.ColumnEdit = Me.RepositoryItemPictureEditPrinter
        Me.colPRINTER.FieldName = "PRINTER"
        Me.colPRINTER.Name = "colPRINTER"
        Me.colPRINTER.OptionsFilter.AllowFilter = False
        Me.colPRINTER.Visible = True
        Me.colPRINTER.VisibleIndex = 3
        Me.colPRINTER.Width = 67
        '
        'RepositoryItemPictureEditPrinter
        '
        Me.RepositoryItemPictureEditPrinter.Name = "RepositoryItemPictureEditPrinter"
        '
        'RepositoryItemImageEditPrinter
        '
        Me.RepositoryItemImageEditPrinter.AutoHeight = False
        Me.RepositoryItemImageEditPrinter.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageEditPrinter.Images = Me.ImageCollectionPrinter
        Me.RepositoryItemImageEditPrinter.Name = "RepositoryItemImageEditPrinter"
        '
        'ImageCollectionPrinter
        '
        Me.ImageCollectionPrinter.ImageStream = CType(resources.GetObject("ImageCollectionPrinter.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollectionPrinter.Images.SetKeyName(0, "server.png")
        '
        'PanelEbics
        '
        Me.PanelEbics.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelEbics.Controls.Add(Me.lblVersion1)
        Me.PanelEbics.Controls.Add(Me.SimpleButtonVersionServeur)
        Me.PanelEbics.Controls.Add(Me.txtEbicsURL)
        Me.PanelEbics.Controls.Add(Me.txtEbicsHEV)
        Me.PanelEbics.Controls.Add(Me.txtEbicsHPB)
        Me.PanelEbics.Controls.Add(Me.LabelControl12)
        Me.PanelEbics.Controls.Add(Me.cboEbicsVersionServeur)
        Me.PanelEbics.Controls.Add(Me.txtEbicsHostID)
        Me.PanelEbics.Controls.Add(Me.cboEbicsPays)
        Me.PanelEbics.Controls.Add(Me.LabelControl10)
        Me.PanelEbics.Controls.Add(Me.LabelControl9)
        Me.PanelEbics.Controls.Add(Me.LabelControl5)
        Me.PanelEbics.Location = New System.Drawing.Point(0, 9)
        Me.PanelEbics.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelEbics.LookAndFeel.UseWindowsXPTheme = True
        Me.PanelEbics.Name = "PanelEbics"
        Me.PanelEbics.Size = New System.Drawing.Size(642, 107)
        Me.PanelEbics.TabIndex = 1000
        '
        'lblVersion1
        '
        Me.lblVersion1.Location = New System.Drawing.Point(2, 82)
        Me.lblVersion1.Name = "lblVersion1"
        Me.lblVersion1.Size = New System.Drawing.Size(35, 13)
        Me.lblVersion1.TabIndex = 1000
        Me.lblVersion1.Text = "Version"
        '
        'SimpleButtonVersionServeur
        '
        Me.SimpleButtonVersionServeur.Appearance.Options.UseTextOptions = True
        Me.SimpleButtonVersionServeur.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.SimpleButtonVersionServeur.Image = My.Resources.Resources.preferences
        Me.SimpleButtonVersionServeur.Location = New System.Drawing.Point(552, 27)
        Me.SimpleButtonVersionServeur.Name = "SimpleButtonVersionServeur"
        Me.SimpleButtonVersionServeur.Size = New System.Drawing.Size(71, 46)
        Me.SimpleButtonVersionServeur.TabIndex = 999
        Me.SimpleButtonVersionServeur.TabStop = False
        Me.SimpleButtonVersionServeur.Text = "Serveur OK"
        '
        'txtEbicsURL
        '
        Me.txtEbicsURL.AutoriserCaractEspace = True
        Me.txtEbicsURL.AutoriserCaractNonAlphaNum = False
        Me.txtEbicsURL.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtEbicsURL.AutoriserCaractSpeciaux = New String() {"a", "b", "c", "d", "e", "f", "g", "h", "i", "j", "k", "l", "m", "n", "o", "p", "q", "r", "s", "t", "u", "v", "w", "x", "y", "z", "-", "!", "#", "%", "&", "\", "'", "*", "+", ":", "/", ".", "=", "?", "_", "{", "|", "}", "~", "^"}
        Me.txtEbicsURL.CharacterCasing = "Normal"
        Me.txtEbicsURL.EditValue = ""
        Me.txtEbicsURL.Location = New System.Drawing.Point(151, 27)
        Me.txtEbicsURL.MaxLength = 255
        Me.txtEbicsURL.Name = "txtEbicsURL"
        Me.txtEbicsURL.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtEbicsURL.Properties.MaxLength = 255
        Me.txtEbicsURL.ReadOnlyTexte = False
        Me.txtEbicsURL.Size = New System.Drawing.Size(395, 20)
        Me.txtEbicsURL.TabIndex = 0
        Me.txtEbicsURL.TextAlign = ""
        '
        'txtEbicsHEV
        '
        Me.txtEbicsHEV.AutoriserCaractEspace = True
        Me.txtEbicsHEV.AutoriserCaractNonAlphaNum = True
        Me.txtEbicsHEV.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtEbicsHEV.AutoriserCaractSpeciaux = New String() {"a", "b", "c", "d", "e", "f", "g", "h", "i", "j", "k", "l", "m", "n", "o", "p", "q", "r", "s", "t", "u", "v", "w", "x", "y", "z", "&"}
        Me.txtEbicsHEV.CharacterCasing = "Upper"
        Me.txtEbicsHEV.EditValue = ""
        Me.txtEbicsHEV.Location = New System.Drawing.Point(554, 79)
        Me.txtEbicsHEV.MaxLength = 10
        Me.txtEbicsHEV.Name = "txtEbicsHEV"
        Me.txtEbicsHEV.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtEbicsHEV.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtEbicsHEV.Properties.MaxLength = 10
        Me.txtEbicsHEV.ReadOnlyTexte = False
        Me.txtEbicsHEV.Size = New System.Drawing.Size(25, 20)
        Me.txtEbicsHEV.TabIndex = 999
        Me.txtEbicsHEV.TabStop = False
        Me.txtEbicsHEV.TextAlign = ""
        Me.txtEbicsHEV.Visible = False
        '
        'txtEbicsHPB
        '
        Me.txtEbicsHPB.AutoriserCaractEspace = True
        Me.txtEbicsHPB.AutoriserCaractNonAlphaNum = True
        Me.txtEbicsHPB.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtEbicsHPB.AutoriserCaractSpeciaux = New String() {"a", "b", "c", "d", "e", "f", "g", "h", "i", "j", "k", "l", "m", "n", "o", "p", "q", "r", "s", "t", "u", "v", "w", "x", "y", "z", "&"}
        Me.txtEbicsHPB.CharacterCasing = "Upper"
        Me.txtEbicsHPB.EditValue = ""
        Me.txtEbicsHPB.Location = New System.Drawing.Point(585, 79)
        Me.txtEbicsHPB.MaxLength = 10
        Me.txtEbicsHPB.Name = "txtEbicsHPB"
        Me.txtEbicsHPB.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtEbicsHPB.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtEbicsHPB.Properties.MaxLength = 10
        Me.txtEbicsHPB.ReadOnlyTexte = False
        Me.txtEbicsHPB.Size = New System.Drawing.Size(25, 20)
        Me.txtEbicsHPB.TabIndex = 999
        Me.txtEbicsHPB.TabStop = False
        Me.txtEbicsHPB.TextAlign = ""
        Me.txtEbicsHPB.Visible = False
        '
        'LabelControl12
        '
        Me.LabelControl12.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl12.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl12.Appearance.Options.UseBackColor = True
        Me.LabelControl12.Appearance.Options.UseFont = True
        Me.LabelControl12.Appearance.Options.UseTextOptions = True
        Me.LabelControl12.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl12.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl12.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl12.LineVisible = True
        Me.LabelControl12.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(642, 21)
        Me.LabelControl12.TabIndex = 999
        Me.LabelControl12.Text = "Serveur Ebics"
        '
        'cboEbicsVersionServeur
        '
        Me.cboEbicsVersionServeur.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboEbicsVersionServeur.DropDownWidth = 136
        Me.cboEbicsVersionServeur.Items.AddRange(New Object() {"2.4", "3.0"})
        Me.cboEbicsVersionServeur.Location = New System.Drawing.Point(151, 78)
        Me.cboEbicsVersionServeur.Name = "cboEbicsVersionServeur"
        Me.cboEbicsVersionServeur.Size = New System.Drawing.Size(59, 21)
        Me.cboEbicsVersionServeur.TabIndex = 999
        Me.cboEbicsVersionServeur.TabStop = False
        Me.cboEbicsVersionServeur.Text = "2.4"
        '
        'txtEbicsHostID
        '
        Me.txtEbicsHostID.AutoriserCaractEspace = True
        Me.txtEbicsHostID.AutoriserCaractNonAlphaNum = True
        Me.txtEbicsHostID.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtEbicsHostID.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtEbicsHostID.CharacterCasing = "Upper"
        Me.txtEbicsHostID.EditValue = ""
        Me.txtEbicsHostID.Location = New System.Drawing.Point(151, 53)
        Me.txtEbicsHostID.MaxLength = 35
        Me.txtEbicsHostID.Name = "txtEbicsHostID"
        Me.txtEbicsHostID.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtEbicsHostID.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtEbicsHostID.Properties.MaxLength = 35
        Me.txtEbicsHostID.ReadOnlyTexte = False
        Me.txtEbicsHostID.Size = New System.Drawing.Size(395, 20)
        Me.txtEbicsHostID.TabIndex = 1
        Me.txtEbicsHostID.TextAlign = ""
        '
        'cboEbicsPays
        '
        Me.cboEbicsPays.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboEbicsPays.DropDownWidth = 136
        Me.cboEbicsPays.Items.AddRange(New Object() {"FR", "DE"})
        Me.cboEbicsPays.Location = New System.Drawing.Point(151, 27)
        Me.cboEbicsPays.Name = "cboEbicsPays"
        Me.cboEbicsPays.Size = New System.Drawing.Size(395, 21)
        Me.cboEbicsPays.TabIndex = 999
        Me.cboEbicsPays.TabStop = False
        Me.cboEbicsPays.Visible = False
        '
        'LabelControl10
        '
        Me.LabelControl10.Location = New System.Drawing.Point(0, 56)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(146, 13)
        Me.LabelControl10.TabIndex = 999
        Me.LabelControl10.Text = "Identifiant serveur (Host ID) *"
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(0, 30)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(118, 13)
        Me.LabelControl9.TabIndex = 999
        Me.LabelControl9.Text = "Adresse serveur (URL) *"
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(0, 30)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(32, 13)
        Me.LabelControl5.TabIndex = 999
        Me.LabelControl5.Text = "Pays *"
        Me.LabelControl5.Visible = False
        '
        'XtraTabPageEbicsTableCorrespondance
        '
        Me.XtraTabPageEbicsTableCorrespondance.Controls.Add(Me.GridControlCorrespondance)
        Me.XtraTabPageEbicsTableCorrespondance.Name = "XtraTabPageEbicsTableCorrespondance"
        Me.XtraTabPageEbicsTableCorrespondance.Size = New System.Drawing.Size(623, 263)
        Me.XtraTabPageEbicsTableCorrespondance.Text = "Table de correspondance"
        '
        'GridControlCorrespondance
        '
        Me.GridControlCorrespondance.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControlCorrespondance.Location = New System.Drawing.Point(0, 0)
        Me.GridControlCorrespondance.MainView = Me.GridViewCorrespondance
        Me.GridControlCorrespondance.Name = "GridControlCorrespondance"
        Me.GridControlCorrespondance.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemLookUpEditFileFormat})
        Me.GridControlCorrespondance.Size = New System.Drawing.Size(623, 263)
        Me.GridControlCorrespondance.TabIndex = 0
        Me.GridControlCorrespondance.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewCorrespondance})
        '
        'GridViewCorrespondance
        '
        Me.GridViewCorrespondance.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumnId, Me.GridColumnTypeFichierClair, Me.GridColumnFileFormat, Me.GridColumnTypeFichier})
        Me.GridViewCorrespondance.GridControl = Me.GridControlCorrespondance
        Me.GridViewCorrespondance.Name = "GridViewCorrespondance"
        Me.GridViewCorrespondance.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.GridViewCorrespondance.OptionsView.ShowGroupPanel = False
        Me.GridViewCorrespondance.OptionsView.ShowIndicator = False
        '
        'GridColumnId
        '
        Me.GridColumnId.Caption = "ID_CORRESPONDANCE"
        Me.GridColumnId.FieldName = "ID_CORRESPONDANCE"
        Me.GridColumnId.Name = "GridColumnId"
        Me.GridColumnId.OptionsColumn.AllowEdit = False
        '
        'GridColumnTypeFichierClair
        '
        Me.GridColumnTypeFichierClair.Caption = "Type de flux"
        Me.GridColumnTypeFichierClair.FieldName = "TYPE_FLUX_CLAIR"
        Me.GridColumnTypeFichierClair.Name = "GridColumnTypeFichierClair"
        Me.GridColumnTypeFichierClair.OptionsColumn.AllowEdit = False
        Me.GridColumnTypeFichierClair.Visible = True
        Me.GridColumnTypeFichierClair.VisibleIndex = 0
        Me.GridColumnTypeFichierClair.Width = 191
        '
        'GridColumnFileFormat
        '
        Me.GridColumnFileFormat.Caption = "File Format"
        Me.GridColumnFileFormat.ColumnEdit = Me.RepositoryItemLookUpEditFileFormat
        Me.GridColumnFileFormat.FieldName = "FILE_FORMAT"
        Me.GridColumnFileFormat.Name = "GridColumnFileFormat"
        Me.GridColumnFileFormat.Visible = True
        Me.GridColumnFileFormat.VisibleIndex = 1
        Me.GridColumnFileFormat.Width = 428
        '
        'RepositoryItemLookUpEditFileFormat
        '
        Me.RepositoryItemLookUpEditFileFormat.AutoHeight = False
        Me.RepositoryItemLookUpEditFileFormat.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEditFileFormat.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("FILE_FORMAT", "FILE_FORMAT"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("FileFormatLibelle", "Name2")})
        Me.RepositoryItemLookUpEditFileFormat.DisplayMember = "FILE_FORMAT"
        Me.RepositoryItemLookUpEditFileFormat.Name = "RepositoryItemLookUpEditFileFormat"
        Me.RepositoryItemLookUpEditFileFormat.NullText = ""
        Me.RepositoryItemLookUpEditFileFormat.ShowFooter = False
        Me.RepositoryItemLookUpEditFileFormat.ShowHeader = False
        Me.RepositoryItemLookUpEditFileFormat.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.RepositoryItemLookUpEditFileFormat.ValueMember = "FILE_FORMAT"
        '
        'GridColumnTypeFichier
        '
        Me.GridColumnTypeFichier.Caption = "GridColumn1"
        Me.GridColumnTypeFichier.FieldName = "TYPE_FLUX"
        Me.GridColumnTypeFichier.Name = "GridColumnTypeFichier"
        '
        'XtraTabPageEbicsOptions
        '
        Me.XtraTabPageEbicsOptions.Controls.Add(Me.CheckEditTS)
        Me.XtraTabPageEbicsOptions.Controls.Add(Me.CheckEditReception)
        Me.XtraTabPageEbicsOptions.Name = "XtraTabPageEbicsOptions"
        Me.XtraTabPageEbicsOptions.Size = New System.Drawing.Size(623, 263)
        Me.XtraTabPageEbicsOptions.Text = "Options"
        '
        'CheckEditTS
        '
        Me.CheckEditTS.EditValue = True
        Me.CheckEditTS.Location = New System.Drawing.Point(10, 46)
        Me.CheckEditTS.Name = "CheckEditTS"
        Me.CheckEditTS.Properties.Caption = "Utiliser le profil ""Transport"" pour les envois"
        Me.CheckEditTS.Size = New System.Drawing.Size(257, 19)
        Me.CheckEditTS.TabIndex = 1
        '
        'CheckEditReception
        '
        Me.CheckEditReception.EditValue = True
        Me.CheckEditReception.Location = New System.Drawing.Point(10, 16)
        Me.CheckEditReception.Name = "CheckEditReception"
        Me.CheckEditReception.Properties.Caption = "Utiliser le profil ""Transport"" pour les réceptions"
        Me.CheckEditReception.Size = New System.Drawing.Size(257, 19)
        Me.CheckEditReception.TabIndex = 0
        '
        'XTPEtebac3
        '
        Me.XTPEtebac3.Controls.Add(Me.PanelControl6)
        Me.XTPEtebac3.Name = "XTPEtebac3"
        Me.XTPEtebac3.Size = New System.Drawing.Size(630, 292)
        '
        'PanelControl6
        '
        Me.PanelControl6.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelControl6.Appearance.Options.UseBackColor = True
        Me.PanelControl6.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl6.Controls.Add(Me.gbxDonneesCommunes)
        Me.PanelControl6.Controls.Add(Me.gbxEtebac3)
        Me.PanelControl6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl6.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl6.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControl6.LookAndFeel.UseWindowsXPTheme = True
        Me.PanelControl6.Name = "PanelControl6"
        Me.PanelControl6.Size = New System.Drawing.Size(630, 292)
        Me.PanelControl6.TabIndex = 1001
        '
        'gbxDonneesCommunes
        '
        Me.gbxDonneesCommunes.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gbxDonneesCommunes.Appearance.Options.UseBackColor = True
        Me.gbxDonneesCommunes.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxDonneesCommunes.Controls.Add(Me.LabelControl1)
        Me.gbxDonneesCommunes.Controls.Add(Me.txtComplIdent)
        Me.gbxDonneesCommunes.Controls.Add(Me.txtMotDePasse)
        Me.gbxDonneesCommunes.Controls.Add(Me.txtIdentClient)
        Me.gbxDonneesCommunes.Controls.Add(Me.lblPosMotDePasse)
        Me.gbxDonneesCommunes.Controls.Add(Me.lblMotDePasse)
        Me.gbxDonneesCommunes.Controls.Add(Me.txtnumLongIdentClient)
        Me.gbxDonneesCommunes.Controls.Add(Me.lblLongIdentClient)
        Me.gbxDonneesCommunes.Controls.Add(Me.txtnumPosIdentClient)
        Me.gbxDonneesCommunes.Controls.Add(Me.lblPosIdentClient)
        Me.gbxDonneesCommunes.Controls.Add(Me.lblIdentClient)
        Me.gbxDonneesCommunes.Controls.Add(Me.txtnumLongComplIdent)
        Me.gbxDonneesCommunes.Controls.Add(Me.lblLongComplIdent)
        Me.gbxDonneesCommunes.Controls.Add(Me.txtnumPosComplIdent)
        Me.gbxDonneesCommunes.Controls.Add(Me.lblPosComplIdent)
        Me.gbxDonneesCommunes.Controls.Add(Me.lblComplIdent)
        Me.gbxDonneesCommunes.Controls.Add(Me.txtnumLongMotDePasse)
        Me.gbxDonneesCommunes.Controls.Add(Me.lblLongMotDePasse)
        Me.gbxDonneesCommunes.Controls.Add(Me.txtnumPosMotDePasse)
        Me.gbxDonneesCommunes.Location = New System.Drawing.Point(0, 95)
        Me.gbxDonneesCommunes.LookAndFeel.UseDefaultLookAndFeel = False
        Me.gbxDonneesCommunes.LookAndFeel.UseWindowsXPTheme = True
        Me.gbxDonneesCommunes.Name = "gbxDonneesCommunes"
        Me.gbxDonneesCommunes.Size = New System.Drawing.Size(644, 209)
        Me.gbxDonneesCommunes.TabIndex = 2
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
        Me.LabelControl1.Size = New System.Drawing.Size(644, 21)
        Me.LabelControl1.TabIndex = 999
        Me.LabelControl1.Text = "Données communes au serveur"
        '
        'txtComplIdent
        '
        Me.txtComplIdent.Location = New System.Drawing.Point(151, 79)
        Me.txtComplIdent.Name = "txtComplIdent"
        Me.txtComplIdent.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtComplIdent.Properties.MaxLength = 30
        Me.txtComplIdent.Size = New System.Drawing.Size(288, 20)
        Me.txtComplIdent.TabIndex = 11
        '
        'txtMotDePasse
        '
        Me.txtMotDePasse.Location = New System.Drawing.Point(151, 53)
        Me.txtMotDePasse.Name = "txtMotDePasse"
        Me.txtMotDePasse.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtMotDePasse.Properties.MaxLength = 30
        Me.txtMotDePasse.Size = New System.Drawing.Size(288, 20)
        Me.txtMotDePasse.TabIndex = 5
        '
        'txtIdentClient
        '
        Me.txtIdentClient.Location = New System.Drawing.Point(151, 27)
        Me.txtIdentClient.Name = "txtIdentClient"
        Me.txtIdentClient.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIdentClient.Properties.MaxLength = 30
        Me.txtIdentClient.Size = New System.Drawing.Size(288, 20)
        Me.txtIdentClient.TabIndex = 0
        '
        'lblPosMotDePasse
        '
        Me.lblPosMotDePasse.Location = New System.Drawing.Point(453, 56)
        Me.lblPosMotDePasse.Name = "lblPosMotDePasse"
        Me.lblPosMotDePasse.Size = New System.Drawing.Size(37, 13)
        Me.lblPosMotDePasse.TabIndex = 999
        Me.lblPosMotDePasse.Text = "Position"
        '
        'lblMotDePasse
        '
        Me.lblMotDePasse.Location = New System.Drawing.Point(1, 56)
        Me.lblMotDePasse.Name = "lblMotDePasse"
        Me.lblMotDePasse.Size = New System.Drawing.Size(64, 13)
        Me.lblMotDePasse.TabIndex = 999
        Me.lblMotDePasse.Text = "Mot de passe"
        '
        'txtnumLongIdentClient
        '
        Me.txtnumLongIdentClient.AutoriserCaractEspace = False
        Me.txtnumLongIdentClient.AutoriserDecimales = False
        Me.txtnumLongIdentClient.CharacterCasing = "Upper"
        Me.txtnumLongIdentClient.EditValue = ""
        Me.txtnumLongIdentClient.Location = New System.Drawing.Point(585, 27)
        Me.txtnumLongIdentClient.LongPartieEntiere = 0
        Me.txtnumLongIdentClient.MaxLength = 2
        Me.txtnumLongIdentClient.Name = "txtnumLongIdentClient"
        Me.txtnumLongIdentClient.NbDecimales = 0
        Me.txtnumLongIdentClient.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtnumLongIdentClient.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtnumLongIdentClient.Properties.MaxLength = 2
        Me.txtnumLongIdentClient.ReadOnlyTexte = False
        Me.txtnumLongIdentClient.Size = New System.Drawing.Size(32, 20)
        Me.txtnumLongIdentClient.TabIndex = 2
        Me.txtnumLongIdentClient.TextAlign = ""
        '
        'lblLongIdentClient
        '
        Me.lblLongIdentClient.Location = New System.Drawing.Point(534, 30)
        Me.lblLongIdentClient.Name = "lblLongIdentClient"
        Me.lblLongIdentClient.Size = New System.Drawing.Size(45, 13)
        Me.lblLongIdentClient.TabIndex = 999
        Me.lblLongIdentClient.Text = "Longueur"
        '
        'txtnumPosIdentClient
        '
        Me.txtnumPosIdentClient.AutoriserCaractEspace = False
        Me.txtnumPosIdentClient.AutoriserDecimales = False
        Me.txtnumPosIdentClient.CharacterCasing = "Upper"
        Me.txtnumPosIdentClient.EditValue = ""
        Me.txtnumPosIdentClient.Location = New System.Drawing.Point(496, 27)
        Me.txtnumPosIdentClient.LongPartieEntiere = 0
        Me.txtnumPosIdentClient.MaxLength = 2
        Me.txtnumPosIdentClient.Name = "txtnumPosIdentClient"
        Me.txtnumPosIdentClient.NbDecimales = 0
        Me.txtnumPosIdentClient.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtnumPosIdentClient.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtnumPosIdentClient.Properties.MaxLength = 2
        Me.txtnumPosIdentClient.ReadOnlyTexte = False
        Me.txtnumPosIdentClient.Size = New System.Drawing.Size(32, 20)
        Me.txtnumPosIdentClient.TabIndex = 1
        Me.txtnumPosIdentClient.TextAlign = ""
        '
        'lblPosIdentClient
        '
        Me.lblPosIdentClient.Location = New System.Drawing.Point(453, 30)
        Me.lblPosIdentClient.Name = "lblPosIdentClient"
        Me.lblPosIdentClient.Size = New System.Drawing.Size(37, 13)
        Me.lblPosIdentClient.TabIndex = 999
        Me.lblPosIdentClient.Text = "Position"
        '
        'lblIdentClient
        '
        Me.lblIdentClient.Location = New System.Drawing.Point(1, 30)
        Me.lblIdentClient.Name = "lblIdentClient"
        Me.lblIdentClient.Size = New System.Drawing.Size(78, 13)
        Me.lblIdentClient.TabIndex = 999
        Me.lblIdentClient.Text = "Identifiant client"
        '
        'txtnumLongComplIdent
        '
        Me.txtnumLongComplIdent.AutoriserCaractEspace = False
        Me.txtnumLongComplIdent.AutoriserDecimales = False
        Me.txtnumLongComplIdent.CharacterCasing = "Upper"
        Me.txtnumLongComplIdent.EditValue = ""
        Me.txtnumLongComplIdent.Location = New System.Drawing.Point(585, 79)
        Me.txtnumLongComplIdent.LongPartieEntiere = 0
        Me.txtnumLongComplIdent.MaxLength = 2
        Me.txtnumLongComplIdent.Name = "txtnumLongComplIdent"
        Me.txtnumLongComplIdent.NbDecimales = 0
        Me.txtnumLongComplIdent.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtnumLongComplIdent.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtnumLongComplIdent.Properties.MaxLength = 2
        Me.txtnumLongComplIdent.ReadOnlyTexte = False
        Me.txtnumLongComplIdent.Size = New System.Drawing.Size(32, 20)
        Me.txtnumLongComplIdent.TabIndex = 13
        Me.txtnumLongComplIdent.TextAlign = ""
        '
        'lblLongComplIdent
        '
        Me.lblLongComplIdent.Location = New System.Drawing.Point(534, 82)
        Me.lblLongComplIdent.Name = "lblLongComplIdent"
        Me.lblLongComplIdent.Size = New System.Drawing.Size(45, 13)
        Me.lblLongComplIdent.TabIndex = 999
        Me.lblLongComplIdent.Text = "Longueur"
        '
        'txtnumPosComplIdent
        '
        Me.txtnumPosComplIdent.AutoriserCaractEspace = False
        Me.txtnumPosComplIdent.AutoriserDecimales = False
        Me.txtnumPosComplIdent.CharacterCasing = "Upper"
        Me.txtnumPosComplIdent.EditValue = ""
        Me.txtnumPosComplIdent.Location = New System.Drawing.Point(496, 79)
        Me.txtnumPosComplIdent.LongPartieEntiere = 0
        Me.txtnumPosComplIdent.MaxLength = 2
        Me.txtnumPosComplIdent.Name = "txtnumPosComplIdent"
        Me.txtnumPosComplIdent.NbDecimales = 0
        Me.txtnumPosComplIdent.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtnumPosComplIdent.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtnumPosComplIdent.Properties.MaxLength = 2
        Me.txtnumPosComplIdent.ReadOnlyTexte = False
        Me.txtnumPosComplIdent.Size = New System.Drawing.Size(32, 20)
        Me.txtnumPosComplIdent.TabIndex = 12
        Me.txtnumPosComplIdent.TextAlign = ""
        '
        'lblPosComplIdent
        '
        Me.lblPosComplIdent.Location = New System.Drawing.Point(453, 82)
        Me.lblPosComplIdent.Name = "lblPosComplIdent"
        Me.lblPosComplIdent.Size = New System.Drawing.Size(37, 13)
        Me.lblPosComplIdent.TabIndex = 999
        Me.lblPosComplIdent.Text = "Position"
        '
        'lblComplIdent
        '
        Me.lblComplIdent.Location = New System.Drawing.Point(1, 82)
        Me.lblComplIdent.Name = "lblComplIdent"
        Me.lblComplIdent.Size = New System.Drawing.Size(83, 13)
        Me.lblComplIdent.TabIndex = 999
        Me.lblComplIdent.Text = "Cplt identification"
        '
        'txtnumLongMotDePasse
        '
        Me.txtnumLongMotDePasse.AutoriserCaractEspace = False
        Me.txtnumLongMotDePasse.AutoriserDecimales = False
        Me.txtnumLongMotDePasse.CharacterCasing = "Upper"
        Me.txtnumLongMotDePasse.EditValue = ""
        Me.txtnumLongMotDePasse.Location = New System.Drawing.Point(585, 53)
        Me.txtnumLongMotDePasse.LongPartieEntiere = 0
        Me.txtnumLongMotDePasse.MaxLength = 2
        Me.txtnumLongMotDePasse.Name = "txtnumLongMotDePasse"
        Me.txtnumLongMotDePasse.NbDecimales = 0
        Me.txtnumLongMotDePasse.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtnumLongMotDePasse.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtnumLongMotDePasse.Properties.MaxLength = 2
        Me.txtnumLongMotDePasse.ReadOnlyTexte = False
        Me.txtnumLongMotDePasse.Size = New System.Drawing.Size(32, 20)
        Me.txtnumLongMotDePasse.TabIndex = 7
        Me.txtnumLongMotDePasse.TextAlign = ""
        '
        'lblLongMotDePasse
        '
        Me.lblLongMotDePasse.Location = New System.Drawing.Point(534, 56)
        Me.lblLongMotDePasse.Name = "lblLongMotDePasse"
        Me.lblLongMotDePasse.Size = New System.Drawing.Size(45, 13)
        Me.lblLongMotDePasse.TabIndex = 999
        Me.lblLongMotDePasse.Text = "Longueur"
        '
        'txtnumPosMotDePasse
        '
        Me.txtnumPosMotDePasse.AutoriserCaractEspace = False
        Me.txtnumPosMotDePasse.AutoriserDecimales = False
        Me.txtnumPosMotDePasse.CharacterCasing = "Upper"
        Me.txtnumPosMotDePasse.EditValue = ""
        Me.txtnumPosMotDePasse.Location = New System.Drawing.Point(496, 53)
        Me.txtnumPosMotDePasse.LongPartieEntiere = 0
        Me.txtnumPosMotDePasse.MaxLength = 2
        Me.txtnumPosMotDePasse.Name = "txtnumPosMotDePasse"
        Me.txtnumPosMotDePasse.NbDecimales = 0
        Me.txtnumPosMotDePasse.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtnumPosMotDePasse.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtnumPosMotDePasse.Properties.MaxLength = 2
        Me.txtnumPosMotDePasse.ReadOnlyTexte = False
        Me.txtnumPosMotDePasse.Size = New System.Drawing.Size(32, 20)
        Me.txtnumPosMotDePasse.TabIndex = 6
        Me.txtnumPosMotDePasse.TextAlign = ""
        '
        'gbxEtebac3
        '
        Me.gbxEtebac3.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gbxEtebac3.Appearance.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.gbxEtebac3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxEtebac3.Controls.Add(Me.LabelControl8)
        Me.gbxEtebac3.Controls.Add(Me.txtPwdConfirmationOK)
        Me.gbxEtebac3.Controls.Add(Me.txtPwdConfirmation)
        Me.gbxEtebac3.Controls.Add(Me.txtLoginConfirmation)
        Me.gbxEtebac3.Controls.Add(Me.lblTranspac)
        Me.gbxEtebac3.Controls.Add(Me.txtnumTranspac)
        Me.gbxEtebac3.Controls.Add(Me.lblDonneesComp)
        Me.gbxEtebac3.Controls.Add(Me.txtDonneesCompl)
        Me.gbxEtebac3.Location = New System.Drawing.Point(0, 9)
        Me.gbxEtebac3.LookAndFeel.UseDefaultLookAndFeel = False
        Me.gbxEtebac3.LookAndFeel.UseWindowsXPTheme = True
        Me.gbxEtebac3.Name = "gbxEtebac3"
        Me.gbxEtebac3.Size = New System.Drawing.Size(645, 80)
        Me.gbxEtebac3.TabIndex = 1
        '
        'LabelControl8
        '
        Me.LabelControl8.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl8.Appearance.Options.UseBackColor = True
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.Appearance.Options.UseTextOptions = True
        Me.LabelControl8.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl8.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl8.LineVisible = True
        Me.LabelControl8.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(645, 21)
        Me.LabelControl8.TabIndex = 999
        Me.LabelControl8.Text = "Serveur Etebac"
        '
        'txtPwdConfirmationOK
        '
        Me.txtPwdConfirmationOK.AutoriserCaractEspace = False
        Me.txtPwdConfirmationOK.AutoriserDecimales = False
        Me.txtPwdConfirmationOK.CharacterCasing = "Upper"
        Me.txtPwdConfirmationOK.EditValue = ""
        Me.txtPwdConfirmationOK.Location = New System.Drawing.Point(578, 54)
        Me.txtPwdConfirmationOK.LongPartieEntiere = 0
        Me.txtPwdConfirmationOK.MaxLength = 5
        Me.txtPwdConfirmationOK.Name = "txtPwdConfirmationOK"
        Me.txtPwdConfirmationOK.NbDecimales = 0
        Me.txtPwdConfirmationOK.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtPwdConfirmationOK.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPwdConfirmationOK.Properties.MaxLength = 5
        Me.txtPwdConfirmationOK.ReadOnlyTexte = False
        Me.txtPwdConfirmationOK.Size = New System.Drawing.Size(41, 20)
        Me.txtPwdConfirmationOK.TabIndex = 999
        Me.txtPwdConfirmationOK.TabStop = False
        Me.txtPwdConfirmationOK.TextAlign = ""
        Me.txtPwdConfirmationOK.Visible = False
        '
        'txtPwdConfirmation
        '
        Me.txtPwdConfirmation.AutoriserCaractEspace = False
        Me.txtPwdConfirmation.AutoriserDecimales = False
        Me.txtPwdConfirmation.CharacterCasing = "Upper"
        Me.txtPwdConfirmation.EditValue = ""
        Me.txtPwdConfirmation.Location = New System.Drawing.Point(531, 54)
        Me.txtPwdConfirmation.LongPartieEntiere = 0
        Me.txtPwdConfirmation.MaxLength = 5
        Me.txtPwdConfirmation.Name = "txtPwdConfirmation"
        Me.txtPwdConfirmation.NbDecimales = 0
        Me.txtPwdConfirmation.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtPwdConfirmation.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPwdConfirmation.Properties.MaxLength = 5
        Me.txtPwdConfirmation.ReadOnlyTexte = False
        Me.txtPwdConfirmation.Size = New System.Drawing.Size(41, 20)
        Me.txtPwdConfirmation.TabIndex = 999
        Me.txtPwdConfirmation.TabStop = False
        Me.txtPwdConfirmation.TextAlign = ""
        Me.txtPwdConfirmation.Visible = False
        '
        'txtLoginConfirmation
        '
        Me.txtLoginConfirmation.AutoriserCaractEspace = False
        Me.txtLoginConfirmation.AutoriserDecimales = False
        Me.txtLoginConfirmation.CharacterCasing = "Upper"
        Me.txtLoginConfirmation.EditValue = ""
        Me.txtLoginConfirmation.Location = New System.Drawing.Point(578, 27)
        Me.txtLoginConfirmation.LongPartieEntiere = 0
        Me.txtLoginConfirmation.MaxLength = 5
        Me.txtLoginConfirmation.Name = "txtLoginConfirmation"
        Me.txtLoginConfirmation.NbDecimales = 0
        Me.txtLoginConfirmation.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtLoginConfirmation.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtLoginConfirmation.Properties.MaxLength = 5
        Me.txtLoginConfirmation.ReadOnlyTexte = False
        Me.txtLoginConfirmation.Size = New System.Drawing.Size(41, 20)
        Me.txtLoginConfirmation.TabIndex = 999
        Me.txtLoginConfirmation.TabStop = False
        Me.txtLoginConfirmation.TextAlign = ""
        Me.txtLoginConfirmation.Visible = False
        '
        'lblTranspac
        '
        Me.lblTranspac.Location = New System.Drawing.Point(1, 28)
        Me.lblTranspac.Name = "lblTranspac"
        Me.lblTranspac.Size = New System.Drawing.Size(93, 13)
        Me.lblTranspac.TabIndex = 999
        Me.lblTranspac.Text = "Numéro Transpac *"
        '
        'txtnumTranspac
        '
        Me.txtnumTranspac.AutoriserCaractEspace = False
        Me.txtnumTranspac.AutoriserDecimales = False
        Me.txtnumTranspac.CharacterCasing = "Upper"
        Me.txtnumTranspac.EditValue = ""
        Me.txtnumTranspac.Location = New System.Drawing.Point(151, 27)
        Me.txtnumTranspac.LongPartieEntiere = 0
        Me.txtnumTranspac.MaxLength = 15
        Me.txtnumTranspac.Name = "txtnumTranspac"
        Me.txtnumTranspac.NbDecimales = 0
        Me.txtnumTranspac.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtnumTranspac.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtnumTranspac.Properties.MaxLength = 15
        Me.txtnumTranspac.ReadOnlyTexte = False
        Me.txtnumTranspac.Size = New System.Drawing.Size(374, 20)
        Me.txtnumTranspac.TabIndex = 0
        Me.txtnumTranspac.TextAlign = ""
        '
        'lblDonneesComp
        '
        Me.lblDonneesComp.Location = New System.Drawing.Point(0, 56)
        Me.lblDonneesComp.Name = "lblDonneesComp"
        Me.lblDonneesComp.Size = New System.Drawing.Size(125, 13)
        Me.lblDonneesComp.TabIndex = 999
        Me.lblDonneesComp.Text = "Données complémentaires"
        '
        'txtDonneesCompl
        '
        Me.txtDonneesCompl.AutoriserCaractEspace = True
        Me.txtDonneesCompl.AutoriserCaractNonAlphaNum = True
        Me.txtDonneesCompl.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtDonneesCompl.AutoriserCaractSpeciaux = New String() {"a", "b", "c", "d", "e", "f", "g", "h", "i", "j", "k", "l", "m", "n", "o", "p", "q", "r", "s", "t", "u", "v", "w", "x", "y", "z", "&"}
        Me.txtDonneesCompl.CharacterCasing = "Normal"
        Me.txtDonneesCompl.EditValue = ""
        Me.txtDonneesCompl.Location = New System.Drawing.Point(151, 54)
        Me.txtDonneesCompl.MaxLength = 10
        Me.txtDonneesCompl.Name = "txtDonneesCompl"
        Me.txtDonneesCompl.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtDonneesCompl.Properties.MaxLength = 10
        Me.txtDonneesCompl.ReadOnlyTexte = False
        Me.txtDonneesCompl.Size = New System.Drawing.Size(374, 20)
        Me.txtDonneesCompl.TabIndex = 1
        Me.txtDonneesCompl.TextAlign = ""
        '
        'XTPFTP
        '
        Me.XTPFTP.Appearance.PageClient.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.XTPFTP.Appearance.PageClient.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.XTPFTP.Appearance.PageClient.BorderColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.XTPFTP.Appearance.PageClient.ForeColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.XTPFTP.Appearance.PageClient.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.XTPFTP.Appearance.PageClient.Options.UseBorderColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.XTPFTP.Appearance.PageClient.Options.UseForeColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.XTPFTP.Controls.Add(Me.PanelControl4)
        Me.XTPFTP.Name = "XTPFTP"
        Me.XTPFTP.Size = New System.Drawing.Size(630, 292)
        Me.XTPFTP.Text = "XTPFTP"
        '
        'PanelControl4
        '
        Me.PanelControl4.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelControl4.Appearance.Options.UseBackColor = True
        Me.PanelControl4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl4.Controls.Add(Me.PanelControl11)
        Me.PanelControl4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl4.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl4.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControl4.LookAndFeel.UseWindowsXPTheme = True
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(630, 292)
        Me.PanelControl4.TabIndex = 1001
        '
        'PanelControl11
        '
        Me.PanelControl11.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelControl11.Appearance.Options.UseBackColor = True
        Me.PanelControl11.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl11.Controls.Add(Me.txtFTPMotDePasse)
        Me.PanelControl11.Controls.Add(Me.cboFTPType)
        Me.PanelControl11.Controls.Add(Me.txtFTPHote)
        Me.PanelControl11.Controls.Add(Me.LabelControl37)
        Me.PanelControl11.Controls.Add(Me.txtFTPIdentifiant)
        Me.PanelControl11.Controls.Add(Me.LabelControl38)
        Me.PanelControl11.Controls.Add(Me.LabelControl41)
        Me.PanelControl11.Controls.Add(Me.txtFTPPort)
        Me.PanelControl11.Controls.Add(Me.LabelControl42)
        Me.PanelControl11.Controls.Add(Me.LabelControl44)
        Me.PanelControl11.Controls.Add(Me.LabelControl43)
        Me.PanelControl11.Location = New System.Drawing.Point(0, 9)
        Me.PanelControl11.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControl11.LookAndFeel.UseWindowsXPTheme = True
        Me.PanelControl11.Name = "PanelControl11"
        Me.PanelControl11.Size = New System.Drawing.Size(630, 150)
        Me.PanelControl11.TabIndex = 4
        '
        'txtFTPMotDePasse
        '
        Me.txtFTPMotDePasse.EditValue = ""
        Me.txtFTPMotDePasse.Location = New System.Drawing.Point(151, 105)
        Me.txtFTPMotDePasse.Name = "txtFTPMotDePasse"
        Me.txtFTPMotDePasse.Properties.Mask.EditMask = "[^'""]*"
        Me.txtFTPMotDePasse.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.txtFTPMotDePasse.Properties.Mask.ShowPlaceHolders = False
        Me.txtFTPMotDePasse.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtFTPMotDePasse.Size = New System.Drawing.Size(175, 20)
        Me.txtFTPMotDePasse.TabIndex = 4
        '
        'cboFTPType
        '
        Me.cboFTPType.EditValue = ""
        Me.cboFTPType.Location = New System.Drawing.Point(151, 27)
        Me.cboFTPType.Name = "cboFTPType"
        Me.cboFTPType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboFTPType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboFTPType.Size = New System.Drawing.Size(134, 20)
        Me.cboFTPType.TabIndex = 0
        '
        'txtFTPHote
        '
        Me.txtFTPHote.Location = New System.Drawing.Point(151, 53)
        Me.txtFTPHote.Name = "txtFTPHote"
        Me.txtFTPHote.Properties.Mask.EditMask = "[^'""]*"
        Me.txtFTPHote.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.txtFTPHote.Properties.Mask.ShowPlaceHolders = False
        Me.txtFTPHote.Size = New System.Drawing.Size(349, 20)
        Me.txtFTPHote.TabIndex = 1
        '
        'LabelControl37
        '
        Me.LabelControl37.Location = New System.Drawing.Point(0, 30)
        Me.LabelControl37.Name = "LabelControl37"
        Me.LabelControl37.Size = New System.Drawing.Size(102, 13)
        Me.LabelControl37.TabIndex = 1008
        Me.LabelControl37.Text = "Mode de connexion *"
        '
        'txtFTPIdentifiant
        '
        Me.txtFTPIdentifiant.Location = New System.Drawing.Point(151, 79)
        Me.txtFTPIdentifiant.Name = "txtFTPIdentifiant"
        Me.txtFTPIdentifiant.Properties.Mask.EditMask = "[^'""]*"
        Me.txtFTPIdentifiant.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.txtFTPIdentifiant.Properties.Mask.ShowPlaceHolders = False
        Me.txtFTPIdentifiant.Size = New System.Drawing.Size(175, 20)
        Me.txtFTPIdentifiant.TabIndex = 3
        '
        'LabelControl38
        '
        Me.LabelControl38.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl38.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl38.Appearance.Options.UseBackColor = True
        Me.LabelControl38.Appearance.Options.UseFont = True
        Me.LabelControl38.Appearance.Options.UseTextOptions = True
        Me.LabelControl38.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl38.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl38.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl38.LineVisible = True
        Me.LabelControl38.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl38.Name = "LabelControl38"
        Me.LabelControl38.Size = New System.Drawing.Size(630, 21)
        Me.LabelControl38.TabIndex = 999
        Me.LabelControl38.Text = "Paramètres Serveur"
        '
        'LabelControl41
        '
        Me.LabelControl41.Location = New System.Drawing.Point(0, 82)
        Me.LabelControl41.Name = "LabelControl41"
        Me.LabelControl41.Size = New System.Drawing.Size(59, 13)
        Me.LabelControl41.TabIndex = 999
        Me.LabelControl41.Text = "Identifiant *"
        '
        'txtFTPPort
        '
        Me.txtFTPPort.Location = New System.Drawing.Point(539, 53)
        Me.txtFTPPort.Name = "txtFTPPort"
        Me.txtFTPPort.Properties.Mask.EditMask = "[1-9]{1}[0-9]*"
        Me.txtFTPPort.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.txtFTPPort.Properties.Mask.ShowPlaceHolders = False
        Me.txtFTPPort.Size = New System.Drawing.Size(80, 20)
        Me.txtFTPPort.TabIndex = 2
        '
        'LabelControl42
        '
        Me.LabelControl42.Location = New System.Drawing.Point(0, 56)
        Me.LabelControl42.Name = "LabelControl42"
        Me.LabelControl42.Size = New System.Drawing.Size(32, 13)
        Me.LabelControl42.TabIndex = 999
        Me.LabelControl42.Text = "Hôte *"
        '
        'LabelControl44
        '
        Me.LabelControl44.Location = New System.Drawing.Point(0, 108)
        Me.LabelControl44.Name = "LabelControl44"
        Me.LabelControl44.Size = New System.Drawing.Size(73, 13)
        Me.LabelControl44.TabIndex = 1001
        Me.LabelControl44.Text = "Mot de passe *"
        '
        'LabelControl43
        '
        Me.LabelControl43.Location = New System.Drawing.Point(506, 56)
        Me.LabelControl43.Name = "LabelControl43"
        Me.LabelControl43.Size = New System.Drawing.Size(29, 13)
        Me.LabelControl43.TabIndex = 1000
        Me.LabelControl43.Text = "Port *"
        '
        'XTPSWIFTNet
        '
        Me.XTPSWIFTNet.Controls.Add(Me.PanelControl3)
        Me.XTPSWIFTNet.Name = "XTPSWIFTNet"
        Me.XTPSWIFTNet.Size = New System.Drawing.Size(630, 292)
        Me.XTPSWIFTNet.Text = "XTPSWIFTNet"
        '
        'PanelControl3
        '
        Me.PanelControl3.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelControl3.Appearance.Options.UseBackColor = True
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Controls.Add(Me.PanelControl2)
        Me.PanelControl3.Controls.Add(Me.PanelControlParamSWIFTNet)
        Me.PanelControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl3.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl3.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControl3.LookAndFeel.UseWindowsXPTheme = True
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(630, 292)
        Me.PanelControl3.TabIndex = 0
        '
        'PanelControl2
        '
        Me.PanelControl2.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PanelControl2.Appearance.Options.UseBackColor = True
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.LabelControl25)
        Me.PanelControl2.Controls.Add(Me.XTCSWIFTNet)
        Me.PanelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelControl2.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControl2.LookAndFeel.UseWindowsXPTheme = True
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(630, 114)
        Me.PanelControl2.TabIndex = 0
        '
        'LabelControl25
        '
        Me.LabelControl25.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl25.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl25.Appearance.Options.UseBackColor = True
        Me.LabelControl25.Appearance.Options.UseFont = True
        Me.LabelControl25.Appearance.Options.UseTextOptions = True
        Me.LabelControl25.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl25.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl25.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl25.LineVisible = True
        Me.LabelControl25.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl25.Name = "LabelControl25"
        Me.LabelControl25.Size = New System.Drawing.Size(630, 21)
        Me.LabelControl25.TabIndex = 999
        Me.LabelControl25.Text = "Paramètres de connexion au réseau SWIFTNet"
        '
        'XTCSWIFTNet
        '
        Me.XTCSWIFTNet.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.XTCSWIFTNet.BorderStylePage = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.XTCSWIFTNet.Location = New System.Drawing.Point(0, 20)
        Me.XTCSWIFTNet.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Office2003
        Me.XTCSWIFTNet.LookAndFeel.UseDefaultLookAndFeel = False
        Me.XTCSWIFTNet.Name = "XTCSWIFTNet"
        Me.XTCSWIFTNet.SelectedTabPage = Me.XtraTabPageFTP
        Me.XTCSWIFTNet.ShowTabHeader = DevExpress.Utils.DefaultBoolean.False
        Me.XTCSWIFTNet.Size = New System.Drawing.Size(627, 95)
        Me.XTCSWIFTNet.TabIndex = 0
        Me.XTCSWIFTNet.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPageFTP, Me.XtraTabPageSAL})
        Me.XTCSWIFTNet.TabStop = False
        '
        'XtraTabPageFTP
        '
        Me.XtraTabPageFTP.Appearance.PageClient.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.XtraTabPageFTP.Appearance.PageClient.Options.UseBackColor = True
        Me.XtraTabPageFTP.Controls.Add(Me.cboChoixConnexionSWIFTNet)
        Me.XtraTabPageFTP.Controls.Add(Me.txtSWIFTNetMotDePasse)
        Me.XtraTabPageFTP.Controls.Add(Me.LabelControl34)
        Me.XtraTabPageFTP.Controls.Add(Me.txtSWIFTNetHote)
        Me.XtraTabPageFTP.Controls.Add(Me.txtSWIFTNetIdentifiant)
        Me.XtraTabPageFTP.Controls.Add(Me.LabelControl27)
        Me.XtraTabPageFTP.Controls.Add(Me.txtSWIFTNetPort)
        Me.XtraTabPageFTP.Controls.Add(Me.LabelControl26)
        Me.XtraTabPageFTP.Controls.Add(Me.LabelControl28)
        Me.XtraTabPageFTP.Controls.Add(Me.LabelControl29)
        Me.XtraTabPageFTP.Name = "XtraTabPageFTP"
        Me.XtraTabPageFTP.Size = New System.Drawing.Size(627, 95)
        Me.XtraTabPageFTP.Text = "XtraTabPage1"
        '
        'cboChoixConnexionSWIFTNet
        '
        Me.cboChoixConnexionSWIFTNet.EditValue = ""
        Me.cboChoixConnexionSWIFTNet.Location = New System.Drawing.Point(151, 3)
        Me.cboChoixConnexionSWIFTNet.Name = "cboChoixConnexionSWIFTNet"
        Me.cboChoixConnexionSWIFTNet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboChoixConnexionSWIFTNet.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboChoixConnexionSWIFTNet.Size = New System.Drawing.Size(228, 20)
        Me.cboChoixConnexionSWIFTNet.TabIndex = 0
        '
        'txtSWIFTNetMotDePasse
        '
        Me.txtSWIFTNetMotDePasse.EditValue = ""
        Me.txtSWIFTNetMotDePasse.Location = New System.Drawing.Point(466, 55)
        Me.txtSWIFTNetMotDePasse.Name = "txtSWIFTNetMotDePasse"
        Me.txtSWIFTNetMotDePasse.Properties.Mask.EditMask = "[^""']*"
        Me.txtSWIFTNetMotDePasse.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.txtSWIFTNetMotDePasse.Properties.Mask.ShowPlaceHolders = False
        Me.txtSWIFTNetMotDePasse.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtSWIFTNetMotDePasse.Size = New System.Drawing.Size(158, 20)
        Me.txtSWIFTNetMotDePasse.TabIndex = 4
        '
        'LabelControl34
        '
        Me.LabelControl34.Location = New System.Drawing.Point(0, 6)
        Me.LabelControl34.Name = "LabelControl34"
        Me.LabelControl34.Size = New System.Drawing.Size(102, 13)
        Me.LabelControl34.TabIndex = 1008
        Me.LabelControl34.Text = "Mode de connexion *"
        '
        'txtSWIFTNetHote
        '
        Me.txtSWIFTNetHote.Location = New System.Drawing.Point(151, 29)
        Me.txtSWIFTNetHote.Name = "txtSWIFTNetHote"
        Me.txtSWIFTNetHote.Properties.Mask.EditMask = "[^""']*"
        Me.txtSWIFTNetHote.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.txtSWIFTNetHote.Properties.Mask.ShowPlaceHolders = False
        Me.txtSWIFTNetHote.Size = New System.Drawing.Size(142, 20)
        Me.txtSWIFTNetHote.TabIndex = 1
        '
        'txtSWIFTNetIdentifiant
        '
        Me.txtSWIFTNetIdentifiant.Location = New System.Drawing.Point(151, 55)
        Me.txtSWIFTNetIdentifiant.Name = "txtSWIFTNetIdentifiant"
        Me.txtSWIFTNetIdentifiant.Properties.Mask.EditMask = "[^""']*"
        Me.txtSWIFTNetIdentifiant.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.txtSWIFTNetIdentifiant.Properties.Mask.ShowPlaceHolders = False
        Me.txtSWIFTNetIdentifiant.Size = New System.Drawing.Size(142, 20)
        Me.txtSWIFTNetIdentifiant.TabIndex = 3
        '
        'LabelControl27
        '
        Me.LabelControl27.Location = New System.Drawing.Point(0, 58)
        Me.LabelControl27.Name = "LabelControl27"
        Me.LabelControl27.Size = New System.Drawing.Size(59, 13)
        Me.LabelControl27.TabIndex = 999
        Me.LabelControl27.Text = "Identifiant *"
        '
        'txtSWIFTNetPort
        '
        Me.txtSWIFTNetPort.Location = New System.Drawing.Point(466, 29)
        Me.txtSWIFTNetPort.Name = "txtSWIFTNetPort"
        Me.txtSWIFTNetPort.Properties.Mask.EditMask = "[1-9]{1}[0-9]*"
        Me.txtSWIFTNetPort.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.txtSWIFTNetPort.Properties.Mask.ShowPlaceHolders = False
        Me.txtSWIFTNetPort.Size = New System.Drawing.Size(70, 20)
        Me.txtSWIFTNetPort.TabIndex = 2
        '
        'LabelControl26
        '
        Me.LabelControl26.Location = New System.Drawing.Point(0, 32)
        Me.LabelControl26.Name = "LabelControl26"
        Me.LabelControl26.Size = New System.Drawing.Size(28, 13)
        Me.LabelControl26.TabIndex = 999
        Me.LabelControl26.Text = "URL *"
        '
        'LabelControl28
        '
        Me.LabelControl28.Location = New System.Drawing.Point(334, 32)
        Me.LabelControl28.Name = "LabelControl28"
        Me.LabelControl28.Size = New System.Drawing.Size(29, 13)
        Me.LabelControl28.TabIndex = 1000
        Me.LabelControl28.Text = "Port *"
        '
        'LabelControl29
        '
        Me.LabelControl29.Location = New System.Drawing.Point(334, 58)
        Me.LabelControl29.Name = "LabelControl29"
        Me.LabelControl29.Size = New System.Drawing.Size(73, 13)
        Me.LabelControl29.TabIndex = 1001
        Me.LabelControl29.Text = "Mot de passe *"
        '
        'XtraTabPageSAL
        '
        Me.XtraTabPageSAL.Appearance.PageClient.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.XtraTabPageSAL.Appearance.PageClient.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.XtraTabPageSAL.Appearance.PageClient.BorderColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.XtraTabPageSAL.Appearance.PageClient.ForeColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.XtraTabPageSAL.Appearance.PageClient.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.XtraTabPageSAL.Appearance.PageClient.Options.UseBorderColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.XtraTabPageSAL.Appearance.PageClient.Options.UseForeColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.XtraTabPageSAL.Controls.Add(Me.btnSWIFTNetDossierReleves)
        Me.XtraTabPageSAL.Controls.Add(Me.btnSWIFTNetDossierRemises)
        Me.XtraTabPageSAL.Controls.Add(Me.txtSWIFTNetDossierReleves)
        Me.XtraTabPageSAL.Controls.Add(Me.txtSWIFTNetDossierRemises)
        Me.XtraTabPageSAL.Controls.Add(Me.LabelControl13)
        Me.XtraTabPageSAL.Controls.Add(Me.LabelControl35)
        Me.XtraTabPageSAL.Name = "XtraTabPageSAL"
        Me.XtraTabPageSAL.Size = New System.Drawing.Size(627, 95)
        Me.XtraTabPageSAL.Text = "XtraTabPage1"
        '
        'btnSWIFTNetDossierReleves
        '
        Me.btnSWIFTNetDossierReleves.Location = New System.Drawing.Point(573, 40)
        Me.btnSWIFTNetDossierReleves.Name = "btnSWIFTNetDossierReleves"
        Me.btnSWIFTNetDossierReleves.Size = New System.Drawing.Size(35, 23)
        Me.btnSWIFTNetDossierReleves.TabIndex = 9999
        Me.btnSWIFTNetDossierReleves.Text = ">>"
        '
        'btnSWIFTNetDossierRemises
        '
        Me.btnSWIFTNetDossierRemises.Location = New System.Drawing.Point(573, 11)
        Me.btnSWIFTNetDossierRemises.Name = "btnSWIFTNetDossierRemises"
        Me.btnSWIFTNetDossierRemises.Size = New System.Drawing.Size(35, 23)
        Me.btnSWIFTNetDossierRemises.TabIndex = 9999
        Me.btnSWIFTNetDossierRemises.Text = ">>"
        '
        'txtSWIFTNetDossierReleves
        '
        Me.txtSWIFTNetDossierReleves.Location = New System.Drawing.Point(135, 41)
        Me.txtSWIFTNetDossierReleves.Name = "txtSWIFTNetDossierReleves"
        Me.txtSWIFTNetDossierReleves.Size = New System.Drawing.Size(432, 20)
        Me.txtSWIFTNetDossierReleves.TabIndex = 9999
        '
        'txtSWIFTNetDossierRemises
        '
        Me.txtSWIFTNetDossierRemises.Location = New System.Drawing.Point(135, 14)
        Me.txtSWIFTNetDossierRemises.Name = "txtSWIFTNetDossierRemises"
        Me.txtSWIFTNetDossierRemises.Size = New System.Drawing.Size(432, 20)
        Me.txtSWIFTNetDossierRemises.TabIndex = 9999
        '
        'LabelControl13
        '
        Me.LabelControl13.Location = New System.Drawing.Point(8, 17)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(84, 13)
        Me.LabelControl13.TabIndex = 1004
        Me.LabelControl13.Text = "Dossier Remises :"
        '
        'LabelControl35
        '
        Me.LabelControl35.Location = New System.Drawing.Point(8, 44)
        Me.LabelControl35.Name = "LabelControl35"
        Me.LabelControl35.Size = New System.Drawing.Size(83, 13)
        Me.LabelControl35.TabIndex = 1005
        Me.LabelControl35.Text = "Dossier Relevés :"
        '
        'PanelControlParamSWIFTNet
        '
        Me.PanelControlParamSWIFTNet.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PanelControlParamSWIFTNet.Appearance.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.PanelControlParamSWIFTNet.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControlParamSWIFTNet.Controls.Add(Me.txtSWIFTNetResponder)
        Me.PanelControlParamSWIFTNet.Controls.Add(Me.LabelControl16)
        Me.PanelControlParamSWIFTNet.Controls.Add(Me.LabelControl15)
        Me.PanelControlParamSWIFTNet.Controls.Add(Me.txtSWIFTNetRequester)
        Me.PanelControlParamSWIFTNet.Controls.Add(Me.txtSWIFTNetBIC)
        Me.PanelControlParamSWIFTNet.Controls.Add(Me.txtSWIFTNetService)
        Me.PanelControlParamSWIFTNet.Controls.Add(Me.LabelControl17)
        Me.PanelControlParamSWIFTNet.Controls.Add(Me.LabelControl20)
        Me.PanelControlParamSWIFTNet.Controls.Add(Me.LabelControl23)
        Me.PanelControlParamSWIFTNet.Location = New System.Drawing.Point(0, 114)
        Me.PanelControlParamSWIFTNet.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControlParamSWIFTNet.LookAndFeel.UseWindowsXPTheme = True
        Me.PanelControlParamSWIFTNet.Name = "PanelControlParamSWIFTNet"
        Me.PanelControlParamSWIFTNet.Size = New System.Drawing.Size(630, 79)
        Me.PanelControlParamSWIFTNet.TabIndex = 0
        '
        'txtSWIFTNetResponder
        '
        Me.txtSWIFTNetResponder.Location = New System.Drawing.Point(465, 48)
        Me.txtSWIFTNetResponder.Name = "txtSWIFTNetResponder"
        Me.txtSWIFTNetResponder.Properties.Mask.EditMask = "[^""']*"
        Me.txtSWIFTNetResponder.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.txtSWIFTNetResponder.Properties.Mask.ShowPlaceHolders = False
        Me.txtSWIFTNetResponder.Properties.MaxLength = 30
        Me.txtSWIFTNetResponder.Size = New System.Drawing.Size(158, 20)
        Me.txtSWIFTNetResponder.TabIndex = 3
        '
        'LabelControl16
        '
        Me.LabelControl16.Location = New System.Drawing.Point(334, 51)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(61, 13)
        Me.LabelControl16.TabIndex = 1001
        Me.LabelControl16.Text = "Responder *"
        '
        'LabelControl15
        '
        Me.LabelControl15.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl15.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl15.Appearance.Options.UseBackColor = True
        Me.LabelControl15.Appearance.Options.UseFont = True
        Me.LabelControl15.Appearance.Options.UseTextOptions = True
        Me.LabelControl15.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl15.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl15.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl15.LineVisible = True
        Me.LabelControl15.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(630, 21)
        Me.LabelControl15.TabIndex = 999
        Me.LabelControl15.Text = "Paramètres SWIFTNet FileAct"
        '
        'txtSWIFTNetRequester
        '
        Me.txtSWIFTNetRequester.Location = New System.Drawing.Point(465, 22)
        Me.txtSWIFTNetRequester.Name = "txtSWIFTNetRequester"
        Me.txtSWIFTNetRequester.Properties.Mask.EditMask = "[^""']*"
        Me.txtSWIFTNetRequester.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.txtSWIFTNetRequester.Properties.Mask.ShowPlaceHolders = False
        Me.txtSWIFTNetRequester.Properties.MaxLength = 30
        Me.txtSWIFTNetRequester.Size = New System.Drawing.Size(158, 20)
        Me.txtSWIFTNetRequester.TabIndex = 1
        '
        'txtSWIFTNetBIC
        '
        Me.txtSWIFTNetBIC.Location = New System.Drawing.Point(151, 48)
        Me.txtSWIFTNetBIC.Name = "txtSWIFTNetBIC"
        Me.txtSWIFTNetBIC.Properties.Mask.EditMask = "[^""']*"
        Me.txtSWIFTNetBIC.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.txtSWIFTNetBIC.Properties.Mask.ShowPlaceHolders = False
        Me.txtSWIFTNetBIC.Properties.MaxLength = 11
        Me.txtSWIFTNetBIC.Size = New System.Drawing.Size(142, 20)
        Me.txtSWIFTNetBIC.TabIndex = 2
        '
        'txtSWIFTNetService
        '
        Me.txtSWIFTNetService.Location = New System.Drawing.Point(151, 22)
        Me.txtSWIFTNetService.Name = "txtSWIFTNetService"
        Me.txtSWIFTNetService.Properties.Mask.EditMask = "[^""']*"
        Me.txtSWIFTNetService.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.txtSWIFTNetService.Properties.Mask.ShowPlaceHolders = False
        Me.txtSWIFTNetService.Properties.MaxLength = 30
        Me.txtSWIFTNetService.Size = New System.Drawing.Size(142, 20)
        Me.txtSWIFTNetService.TabIndex = 0
        '
        'LabelControl17
        '
        Me.LabelControl17.Location = New System.Drawing.Point(0, 51)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(26, 13)
        Me.LabelControl17.TabIndex = 999
        Me.LabelControl17.Text = "BIC *"
        '
        'LabelControl20
        '
        Me.LabelControl20.Location = New System.Drawing.Point(0, 25)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(44, 13)
        Me.LabelControl20.TabIndex = 999
        Me.LabelControl20.Text = "Service *"
        '
        'LabelControl23
        '
        Me.LabelControl23.Location = New System.Drawing.Point(334, 25)
        Me.LabelControl23.Name = "LabelControl23"
        Me.LabelControl23.Size = New System.Drawing.Size(59, 13)
        Me.LabelControl23.TabIndex = 999
        Me.LabelControl23.Text = "Requestor *"
        '
        'XTPAucun
        '
        Me.XTPAucun.Controls.Add(Me.PanelControl1)
        Me.XTPAucun.Name = "XTPAucun"
        Me.XTPAucun.Size = New System.Drawing.Size(630, 292)
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(247, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.PanelControl7)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.PanelControl1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControl1.LookAndFeel.UseWindowsXPTheme = True
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(630, 292)
        Me.PanelControl1.TabIndex = 4
        '
        'PanelControl7
        '
        Me.PanelControl7.Controls.Add(Me.LabelControl6)
        Me.PanelControl7.Location = New System.Drawing.Point(14, 10)
        Me.PanelControl7.Name = "PanelControl7"
        Me.PanelControl7.Size = New System.Drawing.Size(600, 49)
        Me.PanelControl7.TabIndex = 1009
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(206, 19)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(191, 13)
        Me.LabelControl6.TabIndex = 1008
        Me.LabelControl6.Text = "Veuillez sélectionner un type de serveur"
        '
        'gbxAdresseConfirmation
        '
        Me.gbxAdresseConfirmation.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.gbxAdresseConfirmation.Appearance.Options.UseBackColor = True
        Me.gbxAdresseConfirmation.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxAdresseConfirmation.Controls.Add(Me.lblLogin)
        Me.gbxAdresseConfirmation.Controls.Add(Me.LabelControl3)
        Me.gbxAdresseConfirmation.Controls.Add(Me.chkMdpConf)
        Me.gbxAdresseConfirmation.Controls.Add(Me.txtMdpConf)
        Me.gbxAdresseConfirmation.Controls.Add(Me.txtAdresseConf)
        Me.gbxAdresseConfirmation.Controls.Add(Me.lblAdresse)
        Me.gbxAdresseConfirmation.Controls.Add(Me.txtLoginConf)
        Me.gbxAdresseConfirmation.Controls.Add(Me.Label1)
        Me.gbxAdresseConfirmation.Location = New System.Drawing.Point(6, 115)
        Me.gbxAdresseConfirmation.Name = "gbxAdresseConfirmation"
        Me.gbxAdresseConfirmation.Size = New System.Drawing.Size(630, 53)
        Me.gbxAdresseConfirmation.TabIndex = 1
        '
        'lblLogin
        '
        Me.lblLogin.Enabled = False
        Me.lblLogin.Location = New System.Drawing.Point(14, 56)
        Me.lblLogin.Name = "lblLogin"
        Me.lblLogin.Size = New System.Drawing.Size(25, 13)
        Me.lblLogin.TabIndex = 999
        Me.lblLogin.Text = "Login"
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
        Me.LabelControl3.Size = New System.Drawing.Size(630, 21)
        Me.LabelControl3.TabIndex = 999
        Me.LabelControl3.Text = "Confirmation par internet"
        '
        'chkMdpConf
        '
        Me.chkMdpConf.Location = New System.Drawing.Point(12, 79)
        Me.chkMdpConf.Name = "chkMdpConf"
        Me.chkMdpConf.Properties.Caption = "Mot de passe"
        Me.chkMdpConf.Size = New System.Drawing.Size(96, 19)
        Me.chkMdpConf.TabIndex = 999
        Me.chkMdpConf.TabStop = False
        '
        'txtMdpConf
        '
        Me.txtMdpConf.AutoriserCaractEspace = True
        Me.txtMdpConf.AutoriserCaractNonAlphaNum = False
        Me.txtMdpConf.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtMdpConf.AutoriserCaractSpeciaux = New String() {"a", "b", "c", "d", "e", "f", "g", "h", "i", "j", "k", "l", "m", "n", "o", "p", "q", "r", "s", "t", "u", "v", "w", "x", "y", "z", "-", "_", ".", "@", "/", ":"}
        Me.txtMdpConf.CharacterCasing = "Upper"
        Me.txtMdpConf.EditValue = ""
        Me.txtMdpConf.Enabled = False
        Me.txtMdpConf.Location = New System.Drawing.Point(141, 79)
        Me.txtMdpConf.MaxLength = 15
        Me.txtMdpConf.Name = "txtMdpConf"
        Me.txtMdpConf.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtMdpConf.Properties.MaxLength = 15
        Me.txtMdpConf.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtMdpConf.ReadOnlyTexte = False
        Me.txtMdpConf.Size = New System.Drawing.Size(152, 20)
        Me.txtMdpConf.TabIndex = 999
        Me.txtMdpConf.TabStop = False
        Me.txtMdpConf.TextAlign = ""
        '
        'txtAdresseConf
        '
        Me.txtAdresseConf.AutoriserCaractEspace = True
        Me.txtAdresseConf.AutoriserCaractNonAlphaNum = False
        Me.txtAdresseConf.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtAdresseConf.AutoriserCaractSpeciaux = New String() {"a", "b", "c", "d", "e", "f", "g", "h", "i", "j", "k", "l", "m", "n", "o", "p", "q", "r", "s", "t", "u", "v", "w", "x", "y", "z", "-", "!", "#", "%", "&", "\", "'", "*", "+", ":", "/", ".", "=", "?", "_", "{", "|", "}", "~", "^"}
        Me.txtAdresseConf.CharacterCasing = "Normal"
        Me.txtAdresseConf.EditValue = ""
        Me.txtAdresseConf.Location = New System.Drawing.Point(151, 27)
        Me.txtAdresseConf.MaxLength = 255
        Me.txtAdresseConf.Name = "txtAdresseConf"
        Me.txtAdresseConf.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtAdresseConf.Properties.Mask.EditMask = "[^'""]*"
        Me.txtAdresseConf.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.txtAdresseConf.Properties.Mask.ShowPlaceHolders = False
        Me.txtAdresseConf.Properties.MaxLength = 255
        Me.txtAdresseConf.ReadOnlyTexte = False
        Me.txtAdresseConf.Size = New System.Drawing.Size(476, 20)
        Me.txtAdresseConf.TabIndex = 4004
        Me.txtAdresseConf.TextAlign = ""
        '
        'lblAdresse
        '
        Me.lblAdresse.Location = New System.Drawing.Point(1, 30)
        Me.lblAdresse.Name = "lblAdresse"
        Me.lblAdresse.Size = New System.Drawing.Size(116, 13)
        Me.lblAdresse.TabIndex = 999
        Me.lblAdresse.Text = "Adresse de confirmation"
        '
        'txtLoginConf
        '
        Me.txtLoginConf.AutoriserCaractEspace = True
        Me.txtLoginConf.AutoriserCaractNonAlphaNum = False
        Me.txtLoginConf.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtLoginConf.AutoriserCaractSpeciaux = New String() {"a", "b", "c", "d", "e", "f", "g", "h", "i", "j", "k", "l", "m", "n", "o", "p", "q", "r", "s", "t", "u", "v", "w", "x", "y", "z", "-", "_", ".", "@", "/", ":"}
        Me.txtLoginConf.CharacterCasing = "Upper"
        Me.txtLoginConf.EditValue = ""
        Me.txtLoginConf.Enabled = False
        Me.txtLoginConf.Location = New System.Drawing.Point(141, 53)
        Me.txtLoginConf.MaxLength = 15
        Me.txtLoginConf.Name = "txtLoginConf"
        Me.txtLoginConf.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtLoginConf.Properties.MaxLength = 15
        Me.txtLoginConf.ReadOnlyTexte = False
        Me.txtLoginConf.Size = New System.Drawing.Size(152, 20)
        Me.txtLoginConf.TabIndex = 999
        Me.txtLoginConf.TabStop = False
        Me.txtLoginConf.TextAlign = ""
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(299, 69)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(150, 13)
        Me.Label1.TabIndex = 999
        Me.Label1.Text = "(Banque Populaire uniquement)"
        '
        'btnEnrEtNouveau
        '
        Me.btnEnrEtNouveau.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEnrEtNouveau.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEnrEtNouveau.Appearance.Options.UseFont = True
        Me.btnEnrEtNouveau.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnEnrEtNouveau.Location = New System.Drawing.Point(331, 469)
        Me.btnEnrEtNouveau.Name = "btnEnrEtNouveau"
        Me.btnEnrEtNouveau.Size = New System.Drawing.Size(136, 26)
        Me.btnEnrEtNouveau.TabIndex = 9997
        Me.btnEnrEtNouveau.Text = "Enregistrer et Nouveau"
        '
        'btnQuitter
        '
        Me.btnQuitter.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnQuitter.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnQuitter.Appearance.Options.UseFont = True
        Me.btnQuitter.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnQuitter.Location = New System.Drawing.Point(555, 469)
        Me.btnQuitter.Name = "btnQuitter"
        Me.btnQuitter.Size = New System.Drawing.Size(76, 26)
        Me.btnQuitter.TabIndex = 9999
        Me.btnQuitter.Text = "Quitter"
        '
        'btnEnregistrer
        '
        Me.btnEnregistrer.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEnregistrer.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEnregistrer.Appearance.Options.UseFont = True
        Me.btnEnregistrer.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnEnregistrer.Location = New System.Drawing.Point(472, 469)
        Me.btnEnregistrer.Name = "btnEnregistrer"
        Me.btnEnregistrer.Size = New System.Drawing.Size(76, 26)
        Me.btnEnregistrer.TabIndex = 9998
        Me.btnEnregistrer.Text = "Enregistrer"
        '
        'lblNomServeur
        '
        Me.lblNomServeur.Location = New System.Drawing.Point(0, 26)
        Me.lblNomServeur.Name = "lblNomServeur"
        Me.lblNomServeur.Size = New System.Drawing.Size(30, 13)
        Me.lblNomServeur.TabIndex = 999
        Me.lblNomServeur.Text = "Nom *"
        '
        'txtNomServeur
        '
        Me.txtNomServeur.AutoriserCaractEspace = True
        Me.txtNomServeur.AutoriserCaractNonAlphaNum = True
        Me.txtNomServeur.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtNomServeur.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtNomServeur.CharacterCasing = "Upper"
        Me.txtNomServeur.EditValue = ""
        Me.txtNomServeur.Location = New System.Drawing.Point(151, 26)
        Me.txtNomServeur.MaxLength = 20
        Me.txtNomServeur.Name = "txtNomServeur"
        Me.txtNomServeur.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtNomServeur.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNomServeur.Properties.MaxLength = 20
        Me.txtNomServeur.ReadOnlyTexte = False
        Me.txtNomServeur.Size = New System.Drawing.Size(476, 20)
        Me.txtNomServeur.TabIndex = 4000
        Me.txtNomServeur.TextAlign = ""
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl2.Appearance.Options.UseBackColor = True
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Appearance.Options.UseTextOptions = True
        Me.LabelControl2.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl2.LineVisible = True
        Me.LabelControl2.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(630, 21)
        Me.LabelControl2.TabIndex = 999
        Me.LabelControl2.Text = "Général"
        '
        'lblCodeBanque
        '
        Me.lblCodeBanque.Location = New System.Drawing.Point(0, 78)
        Me.lblCodeBanque.Name = "lblCodeBanque"
        Me.lblCodeBanque.Size = New System.Drawing.Size(73, 13)
        Me.lblCodeBanque.TabIndex = 999
        Me.lblCodeBanque.Text = "Code banque *"
        '
        'txtnumCodeBanque
        '
        Me.txtnumCodeBanque.AutoriserCaractEspace = False
        Me.txtnumCodeBanque.AutoriserCaractNonAlphaNum = True
        Me.txtnumCodeBanque.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtnumCodeBanque.AutoriserCaractSpeciaux = New String(-1) {}
        Me.txtnumCodeBanque.CharacterCasing = "Upper"
        Me.txtnumCodeBanque.EditValue = ""
        Me.txtnumCodeBanque.Location = New System.Drawing.Point(151, 78)
        Me.txtnumCodeBanque.MaxLength = 5
        Me.txtnumCodeBanque.Name = "txtnumCodeBanque"
        Me.txtnumCodeBanque.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtnumCodeBanque.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtnumCodeBanque.Properties.MaxLength = 5
        Me.txtnumCodeBanque.ReadOnlyTexte = False
        Me.txtnumCodeBanque.Size = New System.Drawing.Size(476, 20)
        Me.txtnumCodeBanque.TabIndex = 4003
        Me.txtnumCodeBanque.TextAlign = ""
        '
        'lblType
        '
        Me.lblType.Location = New System.Drawing.Point(0, 52)
        Me.lblType.Name = "lblType"
        Me.lblType.Size = New System.Drawing.Size(33, 13)
        Me.lblType.TabIndex = 999
        Me.lblType.Text = "Type *"
        '
        'BoutonTooltip1
        '
        Me.BoutonTooltip1.ControlSuivant = Nothing
        Me.BoutonTooltip1.Image = CType(resources.GetObject("BoutonTooltip1.Image"), System.Drawing.Image)
        Me.BoutonTooltip1.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BoutonTooltip1.Location = New System.Drawing.Point(124, 77)
        Me.BoutonTooltip1.Name = "BoutonTooltip1"
        Me.BoutonTooltip1.Size = New System.Drawing.Size(20, 22)
        Me.BoutonTooltip1.TabIndex = 999
        Me.BoutonTooltip1.TabStop = False
        Me.BoutonTooltip1.Texte = "EBICS"
        Me.BoutonTooltip1.ToolTip = "Saisissez le code banque, l'adresse serveur (URL) et " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "l'identifiant serveur (Host Id) apparaîtro" & _
            "nt" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "automatiquement si la correspondance est connue."
        Me.BoutonTooltip1.Visible = False
        '
        'gbxGeneral
        '
        Me.gbxGeneral.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.gbxGeneral.Appearance.Options.UseBackColor = True
        Me.gbxGeneral.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxGeneral.Controls.Add(Me.cboType)
        Me.gbxGeneral.Controls.Add(Me.BoutonTooltip1)
        Me.gbxGeneral.Controls.Add(Me.lblType)
        Me.gbxGeneral.Controls.Add(Me.txtnumCodeBanque)
        Me.gbxGeneral.Controls.Add(Me.lblCodeBanque)
        Me.gbxGeneral.Controls.Add(Me.LabelControl2)
        Me.gbxGeneral.Controls.Add(Me.txtNomServeur)
        Me.gbxGeneral.Controls.Add(Me.lblNomServeur)
        Me.gbxGeneral.Location = New System.Drawing.Point(7, 7)
        Me.gbxGeneral.Name = "gbxGeneral"
        Me.gbxGeneral.Size = New System.Drawing.Size(630, 102)
        Me.gbxGeneral.TabIndex = 0
        '
        'cboType
        '
        Me.cboType.Location = New System.Drawing.Point(151, 52)
        Me.cboType.Name = "cboType"
        Me.cboType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboType.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboType.Size = New System.Drawing.Size(476, 20)
        Me.cboType.TabIndex = 4002
        '
        'PictureEdit1
        '
        Me.PictureEdit1.EditValue = My.Resources.Resources.server_document
        Me.PictureEdit1.Location = New System.Drawing.Point(593, 259)
        Me.PictureEdit1.Name = "PictureEdit1"
        Me.PictureEdit1.Size = New System.Drawing.Size(16, 16)
        Me.PictureEdit1.TabIndex = 999
        Me.PictureEdit1.Visible = False
        '
        'FormServeur
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.CancelButton = Me.btnQuitter
        Me.ClientSize = New System.Drawing.Size(641, 503)
        Me.Controls.Add(Me.gbxGeneral)
        Me.Controls.Add(Me.PictureEdit1)
        Me.Controls.Add(Me.XTCServeur)
        Me.Controls.Add(Me.btnEnrEtNouveau)
        Me.Controls.Add(Me.gbxAdresseConfirmation)
        Me.Controls.Add(Me.btnEnregistrer)
        Me.Controls.Add(Me.btnQuitter)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.HelpButton = True
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormServeur"
        Me.Padding = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Serveur"
        CType(Me.XTCServeur, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XTCServeur.ResumeLayout(False)
        Me.XTPEBICS.ResumeLayout(False)
        CType(Me.XtraTabControlEbics, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControlEbics.ResumeLayout(False)
        Me.XtraTabPageEbicsServer.ResumeLayout(False)
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        CType(Me.PanelEbics2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEbics2.ResumeLayout(False)
        CType(Me.txtDataTable.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControlServEbicsProfil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSetServEbicsProfil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableServEbicsProfil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewServEbicsProfil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBoxProfil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollectionProfil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemPictureEditPrinter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageEditPrinter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollectionPrinter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelEbics, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEbics.ResumeLayout(False)
        Me.PanelEbics.PerformLayout()
        CType(Me.txtEbicsURL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEbicsHEV.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEbicsHPB.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboEbicsVersionServeur, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEbicsHostID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboEbicsPays, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPageEbicsTableCorrespondance.ResumeLayout(False)
        CType(Me.GridControlCorrespondance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewCorrespondance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEditFileFormat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPageEbicsOptions.ResumeLayout(False)
        CType(Me.CheckEditTS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditReception.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XTPEtebac3.ResumeLayout(False)
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl6.ResumeLayout(False)
        CType(Me.gbxDonneesCommunes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxDonneesCommunes.ResumeLayout(False)
        Me.gbxDonneesCommunes.PerformLayout()
        CType(Me.txtComplIdent.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMotDePasse.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIdentClient.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnumLongIdentClient.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnumPosIdentClient.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnumLongComplIdent.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnumPosComplIdent.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnumLongMotDePasse.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnumPosMotDePasse.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbxEtebac3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxEtebac3.ResumeLayout(False)
        Me.gbxEtebac3.PerformLayout()
        CType(Me.txtPwdConfirmationOK.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPwdConfirmation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLoginConfirmation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnumTranspac.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDonneesCompl.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XTPFTP.ResumeLayout(False)
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        CType(Me.PanelControl11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl11.ResumeLayout(False)
        Me.PanelControl11.PerformLayout()
        CType(Me.txtFTPMotDePasse.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboFTPType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFTPHote.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFTPIdentifiant.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFTPPort.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XTPSWIFTNet.ResumeLayout(False)
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.XTCSWIFTNet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XTCSWIFTNet.ResumeLayout(False)
        Me.XtraTabPageFTP.ResumeLayout(False)
        Me.XtraTabPageFTP.PerformLayout()
        CType(Me.cboChoixConnexionSWIFTNet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSWIFTNetMotDePasse.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSWIFTNetHote.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSWIFTNetIdentifiant.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSWIFTNetPort.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPageSAL.ResumeLayout(False)
        Me.XtraTabPageSAL.PerformLayout()
        CType(Me.txtSWIFTNetDossierReleves.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSWIFTNetDossierRemises.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControlParamSWIFTNet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControlParamSWIFTNet.ResumeLayout(False)
        Me.PanelControlParamSWIFTNet.PerformLayout()
        CType(Me.txtSWIFTNetResponder.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSWIFTNetRequester.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSWIFTNetBIC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSWIFTNetService.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XTPAucun.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.PanelControl7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl7.ResumeLayout(False)
        Me.PanelControl7.PerformLayout()
        CType(Me.gbxAdresseConfirmation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxAdresseConfirmation.ResumeLayout(False)
        Me.gbxAdresseConfirmation.PerformLayout()
        CType(Me.chkMdpConf.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMdpConf.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAdresseConf.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLoginConf.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNomServeur.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnumCodeBanque.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbxGeneral, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxGeneral.ResumeLayout(False)
        Me.gbxGeneral.PerformLayout()
        CType(Me.cboType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
