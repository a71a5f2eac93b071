Partial Public Class FormDestinataireDD_B2B
    Inherits DevExpress.XtraEditors.XtraForm

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormDestinataireDD_B2B))
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject
        Dim XyDiagram1 As DevExpress.XtraCharts.XYDiagram = New DevExpress.XtraCharts.XYDiagram
        Dim Series1 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series
        Dim SideBySideBarSeriesLabel1 As DevExpress.XtraCharts.SideBySideBarSeriesLabel = New DevExpress.XtraCharts.SideBySideBarSeriesLabel
        Dim SideBySideBarSeriesView1 As DevExpress.XtraCharts.SideBySideBarSeriesView = New DevExpress.XtraCharts.SideBySideBarSeriesView
        Dim RectangleGradientFillOptions1 As DevExpress.XtraCharts.RectangleGradientFillOptions = New DevExpress.XtraCharts.RectangleGradientFillOptions
        Dim Series2 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series
        Dim SideBySideBarSeriesLabel2 As DevExpress.XtraCharts.SideBySideBarSeriesLabel = New DevExpress.XtraCharts.SideBySideBarSeriesLabel
        Dim SideBySideBarSeriesView2 As DevExpress.XtraCharts.SideBySideBarSeriesView = New DevExpress.XtraCharts.SideBySideBarSeriesView
        Dim RectangleGradientFillOptions2 As DevExpress.XtraCharts.RectangleGradientFillOptions = New DevExpress.XtraCharts.RectangleGradientFillOptions
        Dim Series3 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series
        Dim SideBySideBarSeriesLabel3 As DevExpress.XtraCharts.SideBySideBarSeriesLabel = New DevExpress.XtraCharts.SideBySideBarSeriesLabel
        Dim SideBySideBarSeriesView3 As DevExpress.XtraCharts.SideBySideBarSeriesView = New DevExpress.XtraCharts.SideBySideBarSeriesView
        Dim RectangleGradientFillOptions3 As DevExpress.XtraCharts.RectangleGradientFillOptions = New DevExpress.XtraCharts.RectangleGradientFillOptions
        Dim Series4 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series
        Dim SideBySideBarSeriesLabel4 As DevExpress.XtraCharts.SideBySideBarSeriesLabel = New DevExpress.XtraCharts.SideBySideBarSeriesLabel
        Dim SideBySideBarSeriesView4 As DevExpress.XtraCharts.SideBySideBarSeriesView = New DevExpress.XtraCharts.SideBySideBarSeriesView
        Dim RectangleGradientFillOptions4 As DevExpress.XtraCharts.RectangleGradientFillOptions = New DevExpress.XtraCharts.RectangleGradientFillOptions
        Dim Series5 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series
        Dim SideBySideBarSeriesLabel5 As DevExpress.XtraCharts.SideBySideBarSeriesLabel = New DevExpress.XtraCharts.SideBySideBarSeriesLabel
        Dim SideBySideBarSeriesView5 As DevExpress.XtraCharts.SideBySideBarSeriesView = New DevExpress.XtraCharts.SideBySideBarSeriesView
        Dim RectangleGradientFillOptions5 As DevExpress.XtraCharts.RectangleGradientFillOptions = New DevExpress.XtraCharts.RectangleGradientFillOptions
        Dim Series6 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series
        Dim SideBySideBarSeriesLabel6 As DevExpress.XtraCharts.SideBySideBarSeriesLabel = New DevExpress.XtraCharts.SideBySideBarSeriesLabel
        Dim SideBySideBarSeriesView6 As DevExpress.XtraCharts.SideBySideBarSeriesView = New DevExpress.XtraCharts.SideBySideBarSeriesView
        Dim RectangleGradientFillOptions6 As DevExpress.XtraCharts.RectangleGradientFillOptions = New DevExpress.XtraCharts.RectangleGradientFillOptions
        Dim SideBySideBarSeriesLabel7 As DevExpress.XtraCharts.SideBySideBarSeriesLabel = New DevExpress.XtraCharts.SideBySideBarSeriesLabel
        Me.gbxDEST = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl
        Me.txtAdresse2 = New ControlUtil.TextboxAlphaNum
        Me.txtNumTelephone = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl
        Me.cboVille = New DevExpress.XtraEditors.ComboBoxEdit
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl
        Me.txtCodePostal = New DevExpress.XtraEditors.TextEdit
        Me.txtSIREN = New DevExpress.XtraEditors.TextEdit
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl
        Me.lblAdresse1 = New DevExpress.XtraEditors.LabelControl
        Me.lblAdresse2 = New DevExpress.XtraEditors.LabelControl
        Me.txtAdresse1 = New ControlUtil.TextboxAlphaNum
        Me.Label5 = New DevExpress.XtraEditors.LabelControl
        Me.cboCodePays = New ControlUtil.ComboAlphaNum
        Me.btnNouveauDEST = New DevExpress.XtraEditors.SimpleButton
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.lblIdentification = New DevExpress.XtraEditors.LabelControl
        Me.txtMail = New ControlUtil.TextboxAlphaNum
        Me.lblMail = New DevExpress.XtraEditors.LabelControl
        Me.txtIdentification = New ControlUtil.TextboxAlphaNum
        Me.btnSupprimerDEST = New DevExpress.XtraEditors.SimpleButton
        Me.txtRaisonSociale = New ControlUtil.TextboxAlphaNum
        Me.lblRaisonSociale = New DevExpress.XtraEditors.LabelControl
        Me.lblCode = New DevExpress.XtraEditors.LabelControl
        Me.cbosCodeDEST = New ControlUtil.ComboAlphaNum
        Me.btnEditerMandatVide = New DevExpress.XtraEditors.SimpleButton
        Me.gbxUltimateDebtor = New DevExpress.XtraEditors.PanelControl
        Me.btnNouveauUltimateDebtorDEST = New DevExpress.XtraEditors.SimpleButton
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl
        Me.lblUltimateDebtorIdentification = New DevExpress.XtraEditors.LabelControl
        Me.txtUltimateDebtorIdentification = New ControlUtil.TextboxAlphaNum
        Me.btnSupprimerUltimateDebtorDEST = New DevExpress.XtraEditors.SimpleButton
        Me.lblUltimateDebtorRaisonSociale = New DevExpress.XtraEditors.LabelControl
        Me.cbosCodeUltimateDebtorDEST = New ControlUtil.ComboAlphaNum
        Me.txtUltimateDebtorAdresse1 = New ControlUtil.TextboxAlphaNum
        Me.txtUltimateDebtorAdresse2 = New ControlUtil.TextboxAlphaNum
        Me.cboUltimateDebtorCodePays = New ControlUtil.ComboAlphaNum
        Me.lblUltimateDebtorAdresse1 = New DevExpress.XtraEditors.LabelControl
        Me.lblUltimateDebtorAdresse2 = New DevExpress.XtraEditors.LabelControl
        Me.lblUltimateDebtorPays = New DevExpress.XtraEditors.LabelControl
        Me.lblCompte = New DevExpress.XtraEditors.LabelControl
        Me.gbxCompte = New DevExpress.XtraEditors.PanelControl
        Me.btnNouveauCompte = New DevExpress.XtraEditors.SimpleButton
        Me.lbcCompte = New DevExpress.XtraEditors.LabelControl
        Me.pnlIbanBban = New DevExpress.XtraEditors.PanelControl
        Me.pnlIban = New DevExpress.XtraEditors.PanelControl
        Me.txtIban10 = New ControlUtil.TextboxUtil
        Me.txtIban9 = New ControlUtil.TextboxUtil
        Me.txtIban8 = New ControlUtil.TextboxUtil
        Me.txtIban7 = New ControlUtil.TextboxUtil
        Me.txtIban6 = New ControlUtil.TextboxUtil
        Me.txtIban5 = New ControlUtil.TextboxUtil
        Me.txtIban4 = New ControlUtil.TextboxUtil
        Me.txtIban3 = New ControlUtil.TextboxUtil
        Me.txtIban2 = New ControlUtil.TextboxUtil
        Me.txtIban1 = New ControlUtil.TextboxUtil
        Me.lblIban1 = New DevExpress.XtraEditors.LabelControl
        Me.btnSupprimerCompte = New DevExpress.XtraEditors.SimpleButton
        Me.cbosCompte = New ControlUtil.ComboAlphaNum
        Me.gbxBanque = New DevExpress.XtraEditors.GroupControl
        Me.txtNomBanque = New DevExpress.XtraEditors.TextEdit
        Me.btnListeBanques = New DevExpress.XtraEditors.SimpleButton
        Me.ToolTipController1 = New DevExpress.Utils.ToolTipController(Me.components)
        Me.pnlBanque = New DevExpress.XtraEditors.PanelControl
        Me.lblCodeBic = New DevExpress.XtraEditors.LabelControl
        Me.lblAdresseBanque = New DevExpress.XtraEditors.LabelControl
        Me.lblPaysBanque = New DevExpress.XtraEditors.LabelControl
        Me.cboCodePaysBanque = New ControlUtil.ComboAlphaNum
        Me.txtCodeBic = New ControlUtil.TextboxAlphaNum
        Me.btnNouveauBanque = New DevExpress.XtraEditors.SimpleButton
        Me.lblNomBanque = New DevExpress.XtraEditors.LabelControl
        Me.BoutonTooltip1 = New ControlUtil.BoutonTooltip(Me.components)
        Me.gbxGroupes = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.lblMotif = New DevExpress.XtraEditors.LabelControl
        Me.txtMotif1 = New ControlUtil.TextboxAlphaNum
        Me.pnlGridGroupe = New DevExpress.XtraEditors.PanelControl
        Me.GridControlGroupe = New DevExpress.XtraGrid.GridControl
        Me.DataSetGroupe = New System.Data.DataSet
        Me.DataTableGroupe = New System.Data.DataTable
        Me.DEST_REPERE = New System.Data.DataColumn
        Me.DEST_MONTANT = New System.Data.DataColumn
        Me.DEST_REF_ID = New System.Data.DataColumn
        Me.DEST_RI = New System.Data.DataColumn
        Me.MANDAT_TYPE_DataTableGroupe = New System.Data.DataColumn
        Me.MANDAT_REF_DataTableGroupe = New System.Data.DataColumn
        Me.ID_MANDAT_DataTableGroupe = New System.Data.DataColumn
        Me.GridViewGroupe = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colGridViewGroupeDEST_REPERE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RICB_GridViewGroupe_Repere = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox
        Me.colGridViewGroupeDEST_MONTANT = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RITE_GridViewGroupe_Montant = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.colGridViewGroupeDEST_REF_ID = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RITE_GridViewGroupe_CFONB = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.colGridViewGroupeDEST_RI = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colGridViewGroupeMANDAT_REF = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RICB_GridViewGroupe_Mandat = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox
        Me.colGridViewGroupeMANDAT_TYPE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.lstNomsGroupes = New DevExpress.XtraEditors.ListBoxControl
        Me.btnDissocierGroupe = New DevExpress.XtraEditors.SimpleButton
        Me.btnAssocierGroupe = New DevExpress.XtraEditors.SimpleButton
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
        Me.btnHistorique = New DevExpress.XtraEditors.SimpleButton
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.btnEnrEtNouveau = New DevExpress.XtraEditors.SimpleButton
        Me.btnEnregistrer = New DevExpress.XtraEditors.SimpleButton
        Me.btnQuitter = New DevExpress.XtraEditors.SimpleButton
        Me.PanelSeparMandatsGroupes = New DevExpress.XtraEditors.PanelControl
        Me.PanelSeparDestCompte = New DevExpress.XtraEditors.PanelControl
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.xtcDestinataire = New DevExpress.XtraTab.XtraTabControl
        Me.xtpDestinataire = New DevExpress.XtraTab.XtraTabPage
        Me.gbxMandats = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl
        Me.GridControlMandat = New DevExpress.XtraGrid.GridControl
        Me.DataSetMandat = New System.Data.DataSet
        Me.DataTableMandat = New System.Data.DataTable
        Me.MANDAT_TYPE = New System.Data.DataColumn
        Me.MANDAT_REF = New System.Data.DataColumn
        Me.MANDAT_DATE_SIGN = New System.Data.DataColumn
        Me.EDITION_MANDAT = New System.Data.DataColumn
        Me.ID_MANDAT = New System.Data.DataColumn
        Me.MANDAT_ICS = New System.Data.DataColumn
        Me.GridViewMandat = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colID_MANDAT = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colMANDAT_TYPE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ricbMANDAT_TYPE = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox
        Me.colMANDAT_REF = New DevExpress.XtraGrid.Columns.GridColumn
        Me.riteMANDAT_REF = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.colMANDAT_DATE_SIGN = New DevExpress.XtraGrid.Columns.GridColumn
        Me.rideMANDAT_DATE_SIGN = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
        Me.colEDITION_MANDAT = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ricbEDITION_MANDAT = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        Me.ImageCollection1 = New DevExpress.Utils.ImageCollection(Me.components)
        Me.colMANDAT_ICS = New DevExpress.XtraGrid.Columns.GridColumn
        Me.ricbMANDAT_ICS = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox
        Me.ListBoxControl1 = New DevExpress.XtraEditors.ListBoxControl
        Me.btnDissocierMandat = New DevExpress.XtraEditors.SimpleButton
        Me.btnAssocierMandat = New DevExpress.XtraEditors.SimpleButton
        Me.PanelSeparComptesMandats = New DevExpress.XtraEditors.PanelControl
        Me.xtpDestinataireOptions = New DevExpress.XtraTab.XtraTabPage
        Me.PanelSepardestinataireUltimate = New System.Windows.Forms.Panel
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.XtraScrollableControl1 = New DevExpress.XtraEditors.XtraScrollableControl
        Me.lblAucunImpaye = New DevExpress.XtraEditors.LabelControl
        Me.lblRisqueCouleur = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl
        Me.GridControlSuiviImpaye = New DevExpress.XtraGrid.GridControl
        Me.GridViewSuiviImpaye = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridColumnDateImpaye = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumnMontant = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumnMotif = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumnId = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumnRef = New DevExpress.XtraGrid.Columns.GridColumn
        Me.PanelControlCoface = New DevExpress.XtraEditors.PanelControl
        Me.pnlCoface = New DevExpress.XtraEditors.PanelControl
        Me.ChartControlGraphique = New DevExpress.XtraCharts.ChartControl
        Me.pnlDateInfo = New DevExpress.XtraEditors.PanelControl
        Me.lblDateInfo = New DevExpress.XtraEditors.LabelControl
        Me.lblDate = New DevExpress.XtraEditors.LabelControl
        Me.pnlTendance = New DevExpress.XtraEditors.PanelControl
        Me.pctTendance = New System.Windows.Forms.PictureBox
        Me.pnlBoutonCoface = New DevExpress.XtraEditors.PanelControl
        Me.lblTextExplicatif = New DevExpress.XtraEditors.LabelControl
        Me.btnCoface2 = New DevExpress.XtraEditors.SimpleButton
        Me.btnCoface = New DevExpress.XtraEditors.SimpleButton
        CType(Me.gbxDEST, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxDEST.SuspendLayout()
        CType(Me.txtAdresse2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumTelephone.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboVille.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodePostal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSIREN.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAdresse1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboCodePays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIdentification.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRaisonSociale.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbosCodeDEST, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbxUltimateDebtor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxUltimateDebtor.SuspendLayout()
        CType(Me.txtUltimateDebtorIdentification.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbosCodeUltimateDebtorDEST, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUltimateDebtorAdresse1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUltimateDebtorAdresse2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboUltimateDebtorCodePays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbxCompte, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxCompte.SuspendLayout()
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
        CType(Me.cbosCompte, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbxBanque, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxBanque.SuspendLayout()
        CType(Me.txtNomBanque.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlBanque, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBanque.SuspendLayout()
        CType(Me.cboCodePaysBanque, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodeBic.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gbxGroupes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxGroupes.SuspendLayout()
        CType(Me.txtMotif1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlGridGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlGridGroupe.SuspendLayout()
        CType(Me.GridControlGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSetGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTableGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewGroupe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RICB_GridViewGroupe_Repere, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RITE_GridViewGroupe_Montant, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RITE_GridViewGroupe_CFONB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RICB_GridViewGroupe_Mandat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lstNomsGroupes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.BarManagerAjouterParametreTest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelSeparMandatsGroupes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelSeparDestCompte, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.xtcDestinataire, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.xtcDestinataire.SuspendLayout()
        Me.xtpDestinataire.SuspendLayout()
        CType(Me.gbxMandats, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxMandats.SuspendLayout()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.GridControlMandat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSetMandat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTableMandat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewMandat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ricbMANDAT_TYPE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.riteMANDAT_REF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rideMANDAT_DATE_SIGN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rideMANDAT_DATE_SIGN.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ricbEDITION_MANDAT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ricbMANDAT_ICS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ListBoxControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelSeparComptesMandats, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.xtpDestinataireOptions.SuspendLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraScrollableControl1.SuspendLayout()
        CType(Me.GridControlSuiviImpaye, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewSuiviImpaye, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControlCoface, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControlCoface.SuspendLayout()
        CType(Me.pnlCoface, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlCoface.SuspendLayout()
        CType(Me.ChartControlGraphique, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(XyDiagram1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Series1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SideBySideBarSeriesLabel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SideBySideBarSeriesView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Series2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SideBySideBarSeriesLabel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SideBySideBarSeriesView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Series3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SideBySideBarSeriesLabel3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SideBySideBarSeriesView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Series4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SideBySideBarSeriesLabel4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SideBySideBarSeriesView4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Series5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SideBySideBarSeriesLabel5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SideBySideBarSeriesView5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Series6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SideBySideBarSeriesLabel6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SideBySideBarSeriesView6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(SideBySideBarSeriesLabel7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlDateInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDateInfo.SuspendLayout()
        CType(Me.pnlTendance, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTendance.SuspendLayout()
        CType(Me.pctTendance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlBoutonCoface, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBoutonCoface.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbxDEST
        '
        Me.gbxDEST.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxDEST.Controls.Add(Me.LabelControl11)
        Me.gbxDEST.Controls.Add(Me.txtAdresse2)
        Me.gbxDEST.Controls.Add(Me.txtNumTelephone)
        Me.gbxDEST.Controls.Add(Me.LabelControl10)
        Me.gbxDEST.Controls.Add(Me.cboVille)
        Me.gbxDEST.Controls.Add(Me.LabelControl9)
        Me.gbxDEST.Controls.Add(Me.txtCodePostal)
        Me.gbxDEST.Controls.Add(Me.txtSIREN)
        Me.gbxDEST.Controls.Add(Me.LabelControl6)
        Me.gbxDEST.Controls.Add(Me.lblAdresse1)
        Me.gbxDEST.Controls.Add(Me.lblAdresse2)
        Me.gbxDEST.Controls.Add(Me.txtAdresse1)
        Me.gbxDEST.Controls.Add(Me.Label5)
        Me.gbxDEST.Controls.Add(Me.cboCodePays)
        Me.gbxDEST.Controls.Add(Me.btnNouveauDEST)
        Me.gbxDEST.Controls.Add(Me.LabelControl3)
        Me.gbxDEST.Controls.Add(Me.lblIdentification)
        Me.gbxDEST.Controls.Add(Me.txtMail)
        Me.gbxDEST.Controls.Add(Me.lblMail)
        Me.gbxDEST.Controls.Add(Me.txtIdentification)
        Me.gbxDEST.Controls.Add(Me.btnSupprimerDEST)
        Me.gbxDEST.Controls.Add(Me.txtRaisonSociale)
        Me.gbxDEST.Controls.Add(Me.lblRaisonSociale)
        Me.gbxDEST.Controls.Add(Me.lblCode)
        Me.gbxDEST.Controls.Add(Me.cbosCodeDEST)
        Me.gbxDEST.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbxDEST.Location = New System.Drawing.Point(18, 5)
        Me.gbxDEST.Name = "gbxDEST"
        Me.gbxDEST.Size = New System.Drawing.Size(618, 213)
        Me.gbxDEST.TabIndex = 0
        '
        'LabelControl11
        '
        Me.LabelControl11.Location = New System.Drawing.Point(1, 95)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(59, 13)
        Me.LabelControl11.TabIndex = 1010
        Me.LabelControl11.Text = "Complément"
        '
        'txtAdresse2
        '
        Me.txtAdresse2.AutoriserCaractEspace = True
        Me.txtAdresse2.AutoriserCaractNonAlphaNum = False
        Me.txtAdresse2.AutoriserCaractNonAlphaNumSEPA = True
        Me.txtAdresse2.AutoriserCaractSpeciaux = New String() {"a", "b", "c", "d", "e", "f", "g", "h", "i", "j", "k", "l", "m", "n", "o", "p", "q", "r", "s", "t", "u", "v", "w", "x", "y", "z"}
        Me.txtAdresse2.CharacterCasing = "Upper"
        Me.txtAdresse2.EditValue = ""
        Me.txtAdresse2.Location = New System.Drawing.Point(83, 93)
        Me.txtAdresse2.MaxLength = 70
        Me.txtAdresse2.Name = "txtAdresse2"
        Me.txtAdresse2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtAdresse2.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAdresse2.Properties.MaxLength = 70
        Me.txtAdresse2.ReadOnlyTexte = False
        Me.txtAdresse2.Size = New System.Drawing.Size(281, 20)
        Me.txtAdresse2.TabIndex = 1009
        Me.txtAdresse2.TextAlign = ""
        '
        'txtNumTelephone
        '
        Me.txtNumTelephone.Location = New System.Drawing.Point(390, 185)
        Me.txtNumTelephone.Name = "txtNumTelephone"
        Me.txtNumTelephone.Properties.MaxLength = 0
        Me.txtNumTelephone.Size = New System.Drawing.Size(128, 20)
        Me.txtNumTelephone.TabIndex = 1008
        '
        'LabelControl10
        '
        Me.LabelControl10.Location = New System.Drawing.Point(370, 190)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(14, 13)
        Me.LabelControl10.TabIndex = 1007
        Me.LabelControl10.Text = "Tel"
        '
        'cboVille
        '
        Me.cboVille.Location = New System.Drawing.Point(83, 116)
        Me.cboVille.Name = "cboVille"
        Me.cboVille.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboVille.Size = New System.Drawing.Size(222, 20)
        Me.cboVille.TabIndex = 1006
        '
        'LabelControl9
        '
        Me.LabelControl9.Location = New System.Drawing.Point(1, 119)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(18, 13)
        Me.LabelControl9.TabIndex = 1005
        Me.LabelControl9.Text = "Ville"
        '
        'txtCodePostal
        '
        Me.txtCodePostal.Location = New System.Drawing.Point(389, 93)
        Me.txtCodePostal.Name = "txtCodePostal"
        Me.txtCodePostal.Properties.MaxLength = 5
        Me.txtCodePostal.Size = New System.Drawing.Size(128, 20)
        Me.txtCodePostal.TabIndex = 1003
        '
        'txtSIREN
        '
        Me.txtSIREN.Location = New System.Drawing.Point(84, 185)
        Me.txtSIREN.Name = "txtSIREN"
        Me.txtSIREN.Properties.MaxLength = 9
        Me.txtSIREN.Size = New System.Drawing.Size(280, 20)
        Me.txtSIREN.TabIndex = 1002
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(1, 188)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(30, 13)
        Me.LabelControl6.TabIndex = 1001
        Me.LabelControl6.Text = "SIREN"
        '
        'lblAdresse1
        '
        Me.lblAdresse1.Location = New System.Drawing.Point(1, 73)
        Me.lblAdresse1.Name = "lblAdresse1"
        Me.lblAdresse1.Size = New System.Drawing.Size(47, 13)
        Me.lblAdresse1.TabIndex = 999
        Me.lblAdresse1.Text = "N° et Rue"
        '
        'lblAdresse2
        '
        Me.lblAdresse2.Location = New System.Drawing.Point(370, 95)
        Me.lblAdresse2.Name = "lblAdresse2"
        Me.lblAdresse2.Size = New System.Drawing.Size(13, 13)
        Me.lblAdresse2.TabIndex = 999
        Me.lblAdresse2.Text = "CP"
        '
        'txtAdresse1
        '
        Me.txtAdresse1.AutoriserCaractEspace = True
        Me.txtAdresse1.AutoriserCaractNonAlphaNum = False
        Me.txtAdresse1.AutoriserCaractNonAlphaNumSEPA = True
        Me.txtAdresse1.AutoriserCaractSpeciaux = New String() {"a", "b", "c", "d", "e", "f", "g", "h", "i", "j", "k", "l", "m", "n", "o", "p", "q", "r", "s", "t", "u", "v", "w", "x", "y", "z"}
        Me.txtAdresse1.CharacterCasing = "Upper"
        Me.txtAdresse1.EditValue = ""
        Me.txtAdresse1.Location = New System.Drawing.Point(83, 70)
        Me.txtAdresse1.MaxLength = 70
        Me.txtAdresse1.Name = "txtAdresse1"
        Me.txtAdresse1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtAdresse1.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAdresse1.Properties.MaxLength = 70
        Me.txtAdresse1.ReadOnlyTexte = False
        Me.txtAdresse1.Size = New System.Drawing.Size(434, 20)
        Me.txtAdresse1.TabIndex = 2
        Me.txtAdresse1.TextAlign = ""
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(311, 119)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(32, 13)
        Me.Label5.TabIndex = 999
        Me.Label5.Text = "Pays *"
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
        Me.cboCodePays.DropDownWidth = 392
        Me.cboCodePays.Location = New System.Drawing.Point(349, 115)
        Me.cboCodePays.MaxDropDownItems = 6
        Me.cboCodePays.MaxLength = 70
        Me.cboCodePays.Name = "cboCodePays"
        Me.cboCodePays.Size = New System.Drawing.Size(169, 21)
        Me.cboCodePays.TabIndex = 4
        '
        'btnNouveauDEST
        '
        Me.btnNouveauDEST.CausesValidation = False
        Me.btnNouveauDEST.Location = New System.Drawing.Point(530, 14)
        Me.btnNouveauDEST.Name = "btnNouveauDEST"
        Me.btnNouveauDEST.Size = New System.Drawing.Size(75, 25)
        Me.btnNouveauDEST.TabIndex = 999
        Me.btnNouveauDEST.TabStop = False
        Me.btnNouveauDEST.Text = "Nouveau"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl3.Appearance.Options.UseBackColor = True
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Appearance.Options.UseTextOptions = True
        Me.LabelControl3.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl3.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl3.LineVisible = True
        Me.LabelControl3.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(618, 21)
        Me.LabelControl3.TabIndex = 999
        Me.LabelControl3.Text = "Destinataire"
        '
        'lblIdentification
        '
        Me.lblIdentification.Location = New System.Drawing.Point(1, 165)
        Me.lblIdentification.Name = "lblIdentification"
        Me.lblIdentification.Size = New System.Drawing.Size(50, 13)
        Me.lblIdentification.TabIndex = 999
        Me.lblIdentification.Text = "Identifiant"
        '
        'txtMail
        '
        Me.txtMail.AutoriserCaractEspace = True
        Me.txtMail.AutoriserCaractNonAlphaNum = False
        Me.txtMail.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtMail.AutoriserCaractSpeciaux = New String() {"a", "b", "c", "d", "e", "f", "g", "h", "i", "j", "k", "l", "m", "n", "o", "p", "q", "r", "s", "t", "u", "v", "w", "x", "y", "z", "-", "_", ".", "@"}
        Me.txtMail.CharacterCasing = "Normal"
        Me.txtMail.EditValue = ""
        Me.txtMail.Location = New System.Drawing.Point(84, 139)
        Me.txtMail.MaxLength = 255
        Me.txtMail.Name = "txtMail"
        Me.txtMail.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtMail.Properties.MaxLength = 255
        Me.txtMail.ReadOnlyTexte = False
        Me.txtMail.Size = New System.Drawing.Size(434, 20)
        Me.txtMail.TabIndex = 5
        Me.txtMail.TextAlign = ""
        '
        'lblMail
        '
        Me.lblMail.Location = New System.Drawing.Point(1, 142)
        Me.lblMail.Name = "lblMail"
        Me.lblMail.Size = New System.Drawing.Size(28, 13)
        Me.lblMail.TabIndex = 999
        Me.lblMail.Text = "E-mail"
        '
        'txtIdentification
        '
        Me.txtIdentification.AutoriserCaractEspace = True
        Me.txtIdentification.AutoriserCaractNonAlphaNum = False
        Me.txtIdentification.AutoriserCaractNonAlphaNumSEPA = True
        Me.txtIdentification.AutoriserCaractSpeciaux = New String() {"a", "b", "c", "d", "e", "f", "g", "h", "i", "j", "k", "l", "m", "n", "o", "p", "q", "r", "s", "t", "u", "v", "w", "x", "y", "z"}
        Me.txtIdentification.CharacterCasing = "Upper"
        Me.txtIdentification.EditValue = ""
        Me.txtIdentification.Location = New System.Drawing.Point(84, 162)
        Me.txtIdentification.MaxLength = 35
        Me.txtIdentification.Name = "txtIdentification"
        Me.txtIdentification.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtIdentification.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIdentification.Properties.MaxLength = 35
        Me.txtIdentification.ReadOnlyTexte = False
        Me.txtIdentification.Size = New System.Drawing.Size(434, 20)
        Me.txtIdentification.TabIndex = 6
        Me.txtIdentification.TextAlign = ""
        '
        'btnSupprimerDEST
        '
        Me.btnSupprimerDEST.CausesValidation = False
        Me.btnSupprimerDEST.Enabled = False
        Me.btnSupprimerDEST.Location = New System.Drawing.Point(530, 39)
        Me.btnSupprimerDEST.Name = "btnSupprimerDEST"
        Me.btnSupprimerDEST.Size = New System.Drawing.Size(75, 25)
        Me.btnSupprimerDEST.TabIndex = 999
        Me.btnSupprimerDEST.TabStop = False
        Me.btnSupprimerDEST.Text = "Supprimer"
        Me.btnSupprimerDEST.Visible = False
        '
        'txtRaisonSociale
        '
        Me.txtRaisonSociale.AutoriserCaractEspace = True
        Me.txtRaisonSociale.AutoriserCaractNonAlphaNum = False
        Me.txtRaisonSociale.AutoriserCaractNonAlphaNumSEPA = True
        Me.txtRaisonSociale.AutoriserCaractSpeciaux = New String() {"a", "b", "c", "d", "e", "f", "g", "h", "i", "j", "k", "l", "m", "n", "o", "p", "q", "r", "s", "t", "u", "v", "w", "x", "y", "z"}
        Me.txtRaisonSociale.CharacterCasing = "Upper"
        Me.txtRaisonSociale.EditValue = ""
        Me.txtRaisonSociale.Location = New System.Drawing.Point(83, 47)
        Me.txtRaisonSociale.MaxLength = 70
        Me.txtRaisonSociale.Name = "txtRaisonSociale"
        Me.txtRaisonSociale.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtRaisonSociale.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtRaisonSociale.Properties.MaxLength = 70
        Me.txtRaisonSociale.ReadOnlyTexte = False
        Me.txtRaisonSociale.Size = New System.Drawing.Size(434, 20)
        Me.txtRaisonSociale.TabIndex = 1
        Me.txtRaisonSociale.TextAlign = ""
        '
        'lblRaisonSociale
        '
        Me.lblRaisonSociale.Location = New System.Drawing.Point(0, 50)
        Me.lblRaisonSociale.Name = "lblRaisonSociale"
        Me.lblRaisonSociale.Size = New System.Drawing.Size(77, 13)
        Me.lblRaisonSociale.TabIndex = 999
        Me.lblRaisonSociale.Text = "Raison Sociale *"
        '
        'lblCode
        '
        Me.lblCode.Location = New System.Drawing.Point(0, 28)
        Me.lblCode.Name = "lblCode"
        Me.lblCode.Size = New System.Drawing.Size(34, 13)
        Me.lblCode.TabIndex = 999
        Me.lblCode.Text = "Code *"
        '
        'cbosCodeDEST
        '
        Me.cbosCodeDEST.AutoriserAutoCompletion = False
        Me.cbosCodeDEST.AutoriserCaractAlpha = True
        Me.cbosCodeDEST.AutoriserCaractEspace = True
        Me.cbosCodeDEST.AutoriserCaractNonAlphaNum = True
        Me.cbosCodeDEST.AutoriserCaractNonAlphaNumSEPA = False
        Me.cbosCodeDEST.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.cbosCodeDEST.CausesValidation = False
        Me.cbosCodeDEST.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cbosCodeDEST.DropDownWidth = 392
        Me.cbosCodeDEST.Items.AddRange(New Object() {"aaa", "bbb"})
        Me.cbosCodeDEST.Location = New System.Drawing.Point(83, 23)
        Me.cbosCodeDEST.MaxLength = 70
        Me.cbosCodeDEST.Name = "cbosCodeDEST"
        Me.cbosCodeDEST.Size = New System.Drawing.Size(434, 21)
        Me.cbosCodeDEST.StateCommon.ComboBox.Back.Color1 = System.Drawing.SystemColors.Window
        Me.cbosCodeDEST.TabIndex = 0
        '
        'btnEditerMandatVide
        '
        Me.btnEditerMandatVide.Location = New System.Drawing.Point(275, 10)
        Me.btnEditerMandatVide.Name = "btnEditerMandatVide"
        Me.btnEditerMandatVide.Size = New System.Drawing.Size(112, 23)
        Me.btnEditerMandatVide.TabIndex = 2
        Me.btnEditerMandatVide.Text = "Editer mandat vide"
        Me.btnEditerMandatVide.Visible = False
        '
        'gbxUltimateDebtor
        '
        Me.gbxUltimateDebtor.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxUltimateDebtor.Controls.Add(Me.btnNouveauUltimateDebtorDEST)
        Me.gbxUltimateDebtor.Controls.Add(Me.LabelControl5)
        Me.gbxUltimateDebtor.Controls.Add(Me.lblUltimateDebtorIdentification)
        Me.gbxUltimateDebtor.Controls.Add(Me.txtUltimateDebtorIdentification)
        Me.gbxUltimateDebtor.Controls.Add(Me.btnSupprimerUltimateDebtorDEST)
        Me.gbxUltimateDebtor.Controls.Add(Me.lblUltimateDebtorRaisonSociale)
        Me.gbxUltimateDebtor.Controls.Add(Me.cbosCodeUltimateDebtorDEST)
        Me.gbxUltimateDebtor.Controls.Add(Me.txtUltimateDebtorAdresse1)
        Me.gbxUltimateDebtor.Controls.Add(Me.txtUltimateDebtorAdresse2)
        Me.gbxUltimateDebtor.Controls.Add(Me.cboUltimateDebtorCodePays)
        Me.gbxUltimateDebtor.Controls.Add(Me.lblUltimateDebtorAdresse1)
        Me.gbxUltimateDebtor.Controls.Add(Me.lblUltimateDebtorAdresse2)
        Me.gbxUltimateDebtor.Controls.Add(Me.lblUltimateDebtorPays)
        Me.gbxUltimateDebtor.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbxUltimateDebtor.Location = New System.Drawing.Point(18, 26)
        Me.gbxUltimateDebtor.Name = "gbxUltimateDebtor"
        Me.gbxUltimateDebtor.Size = New System.Drawing.Size(618, 147)
        Me.gbxUltimateDebtor.TabIndex = 1
        '
        'btnNouveauUltimateDebtorDEST
        '
        Me.btnNouveauUltimateDebtorDEST.CausesValidation = False
        Me.btnNouveauUltimateDebtorDEST.Location = New System.Drawing.Point(530, 14)
        Me.btnNouveauUltimateDebtorDEST.Name = "btnNouveauUltimateDebtorDEST"
        Me.btnNouveauUltimateDebtorDEST.Size = New System.Drawing.Size(75, 23)
        Me.btnNouveauUltimateDebtorDEST.TabIndex = 999
        Me.btnNouveauUltimateDebtorDEST.TabStop = False
        Me.btnNouveauUltimateDebtorDEST.Text = "Nouveau"
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl5.Appearance.Options.UseBackColor = True
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Appearance.Options.UseTextOptions = True
        Me.LabelControl5.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl5.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl5.LineVisible = True
        Me.LabelControl5.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(618, 21)
        Me.LabelControl5.TabIndex = 999
        Me.LabelControl5.Text = "Débiteur d'origine associé (facultatif)"
        '
        'lblUltimateDebtorIdentification
        '
        Me.lblUltimateDebtorIdentification.Location = New System.Drawing.Point(0, 128)
        Me.lblUltimateDebtorIdentification.Name = "lblUltimateDebtorIdentification"
        Me.lblUltimateDebtorIdentification.Size = New System.Drawing.Size(50, 13)
        Me.lblUltimateDebtorIdentification.TabIndex = 999
        Me.lblUltimateDebtorIdentification.Text = "Identifiant"
        '
        'txtUltimateDebtorIdentification
        '
        Me.txtUltimateDebtorIdentification.AutoriserCaractEspace = True
        Me.txtUltimateDebtorIdentification.AutoriserCaractNonAlphaNum = False
        Me.txtUltimateDebtorIdentification.AutoriserCaractNonAlphaNumSEPA = True
        Me.txtUltimateDebtorIdentification.AutoriserCaractSpeciaux = New String(-1) {}
        Me.txtUltimateDebtorIdentification.CharacterCasing = "Upper"
        Me.txtUltimateDebtorIdentification.EditValue = ""
        Me.txtUltimateDebtorIdentification.Location = New System.Drawing.Point(83, 127)
        Me.txtUltimateDebtorIdentification.MaxLength = 35
        Me.txtUltimateDebtorIdentification.Name = "txtUltimateDebtorIdentification"
        Me.txtUltimateDebtorIdentification.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtUltimateDebtorIdentification.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtUltimateDebtorIdentification.Properties.MaxLength = 35
        Me.txtUltimateDebtorIdentification.ReadOnlyTexte = False
        Me.txtUltimateDebtorIdentification.Size = New System.Drawing.Size(434, 20)
        Me.txtUltimateDebtorIdentification.TabIndex = 4
        Me.txtUltimateDebtorIdentification.TextAlign = ""
        '
        'btnSupprimerUltimateDebtorDEST
        '
        Me.btnSupprimerUltimateDebtorDEST.CausesValidation = False
        Me.btnSupprimerUltimateDebtorDEST.Enabled = False
        Me.btnSupprimerUltimateDebtorDEST.Location = New System.Drawing.Point(530, 37)
        Me.btnSupprimerUltimateDebtorDEST.Name = "btnSupprimerUltimateDebtorDEST"
        Me.btnSupprimerUltimateDebtorDEST.Size = New System.Drawing.Size(75, 23)
        Me.btnSupprimerUltimateDebtorDEST.TabIndex = 999
        Me.btnSupprimerUltimateDebtorDEST.TabStop = False
        Me.btnSupprimerUltimateDebtorDEST.Text = "Supprimer"
        '
        'lblUltimateDebtorRaisonSociale
        '
        Me.lblUltimateDebtorRaisonSociale.Location = New System.Drawing.Point(0, 24)
        Me.lblUltimateDebtorRaisonSociale.Name = "lblUltimateDebtorRaisonSociale"
        Me.lblUltimateDebtorRaisonSociale.Size = New System.Drawing.Size(68, 13)
        Me.lblUltimateDebtorRaisonSociale.TabIndex = 999
        Me.lblUltimateDebtorRaisonSociale.Text = "Raison Sociale"
        '
        'cbosCodeUltimateDebtorDEST
        '
        Me.cbosCodeUltimateDebtorDEST.AutoriserAutoCompletion = False
        Me.cbosCodeUltimateDebtorDEST.AutoriserCaractAlpha = True
        Me.cbosCodeUltimateDebtorDEST.AutoriserCaractEspace = True
        Me.cbosCodeUltimateDebtorDEST.AutoriserCaractNonAlphaNum = True
        Me.cbosCodeUltimateDebtorDEST.AutoriserCaractNonAlphaNumSEPA = False
        Me.cbosCodeUltimateDebtorDEST.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.cbosCodeUltimateDebtorDEST.CausesValidation = False
        Me.cbosCodeUltimateDebtorDEST.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cbosCodeUltimateDebtorDEST.DropDownWidth = 392
        Me.cbosCodeUltimateDebtorDEST.Location = New System.Drawing.Point(83, 23)
        Me.cbosCodeUltimateDebtorDEST.MaxLength = 70
        Me.cbosCodeUltimateDebtorDEST.Name = "cbosCodeUltimateDebtorDEST"
        Me.cbosCodeUltimateDebtorDEST.Size = New System.Drawing.Size(434, 21)
        Me.cbosCodeUltimateDebtorDEST.StateCommon.ComboBox.Back.Color1 = System.Drawing.SystemColors.Window
        Me.cbosCodeUltimateDebtorDEST.TabIndex = 0
        '
        'txtUltimateDebtorAdresse1
        '
        Me.txtUltimateDebtorAdresse1.AutoriserCaractEspace = True
        Me.txtUltimateDebtorAdresse1.AutoriserCaractNonAlphaNum = False
        Me.txtUltimateDebtorAdresse1.AutoriserCaractNonAlphaNumSEPA = True
        Me.txtUltimateDebtorAdresse1.AutoriserCaractSpeciaux = New String(-1) {}
        Me.txtUltimateDebtorAdresse1.CharacterCasing = "Upper"
        Me.txtUltimateDebtorAdresse1.EditValue = ""
        Me.txtUltimateDebtorAdresse1.Location = New System.Drawing.Point(83, 49)
        Me.txtUltimateDebtorAdresse1.MaxLength = 70
        Me.txtUltimateDebtorAdresse1.Name = "txtUltimateDebtorAdresse1"
        Me.txtUltimateDebtorAdresse1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtUltimateDebtorAdresse1.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtUltimateDebtorAdresse1.Properties.MaxLength = 70
        Me.txtUltimateDebtorAdresse1.ReadOnlyTexte = False
        Me.txtUltimateDebtorAdresse1.Size = New System.Drawing.Size(434, 20)
        Me.txtUltimateDebtorAdresse1.TabIndex = 1
        Me.txtUltimateDebtorAdresse1.TextAlign = ""
        '
        'txtUltimateDebtorAdresse2
        '
        Me.txtUltimateDebtorAdresse2.AutoriserCaractEspace = True
        Me.txtUltimateDebtorAdresse2.AutoriserCaractNonAlphaNum = False
        Me.txtUltimateDebtorAdresse2.AutoriserCaractNonAlphaNumSEPA = True
        Me.txtUltimateDebtorAdresse2.AutoriserCaractSpeciaux = New String(-1) {}
        Me.txtUltimateDebtorAdresse2.CharacterCasing = "Upper"
        Me.txtUltimateDebtorAdresse2.EditValue = ""
        Me.txtUltimateDebtorAdresse2.Location = New System.Drawing.Point(83, 75)
        Me.txtUltimateDebtorAdresse2.MaxLength = 70
        Me.txtUltimateDebtorAdresse2.Name = "txtUltimateDebtorAdresse2"
        Me.txtUltimateDebtorAdresse2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtUltimateDebtorAdresse2.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtUltimateDebtorAdresse2.Properties.MaxLength = 70
        Me.txtUltimateDebtorAdresse2.ReadOnlyTexte = False
        Me.txtUltimateDebtorAdresse2.Size = New System.Drawing.Size(434, 20)
        Me.txtUltimateDebtorAdresse2.TabIndex = 2
        Me.txtUltimateDebtorAdresse2.TextAlign = ""
        '
        'cboUltimateDebtorCodePays
        '
        Me.cboUltimateDebtorCodePays.AutoriserAutoCompletion = True
        Me.cboUltimateDebtorCodePays.AutoriserCaractAlpha = True
        Me.cboUltimateDebtorCodePays.AutoriserCaractEspace = True
        Me.cboUltimateDebtorCodePays.AutoriserCaractNonAlphaNum = True
        Me.cboUltimateDebtorCodePays.AutoriserCaractNonAlphaNumSEPA = False
        Me.cboUltimateDebtorCodePays.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.cboUltimateDebtorCodePays.CausesValidation = False
        Me.cboUltimateDebtorCodePays.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.cboUltimateDebtorCodePays.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboUltimateDebtorCodePays.DropDownWidth = 392
        Me.cboUltimateDebtorCodePays.Location = New System.Drawing.Point(83, 101)
        Me.cboUltimateDebtorCodePays.MaxDropDownItems = 6
        Me.cboUltimateDebtorCodePays.MaxLength = 70
        Me.cboUltimateDebtorCodePays.Name = "cboUltimateDebtorCodePays"
        Me.cboUltimateDebtorCodePays.Size = New System.Drawing.Size(434, 21)
        Me.cboUltimateDebtorCodePays.TabIndex = 3
        '
        'lblUltimateDebtorAdresse1
        '
        Me.lblUltimateDebtorAdresse1.Location = New System.Drawing.Point(0, 50)
        Me.lblUltimateDebtorAdresse1.Name = "lblUltimateDebtorAdresse1"
        Me.lblUltimateDebtorAdresse1.Size = New System.Drawing.Size(47, 13)
        Me.lblUltimateDebtorAdresse1.TabIndex = 999
        Me.lblUltimateDebtorAdresse1.Text = "N° et Rue"
        '
        'lblUltimateDebtorAdresse2
        '
        Me.lblUltimateDebtorAdresse2.Location = New System.Drawing.Point(0, 76)
        Me.lblUltimateDebtorAdresse2.Name = "lblUltimateDebtorAdresse2"
        Me.lblUltimateDebtorAdresse2.Size = New System.Drawing.Size(41, 13)
        Me.lblUltimateDebtorAdresse2.TabIndex = 999
        Me.lblUltimateDebtorAdresse2.Text = "CP - Ville"
        '
        'lblUltimateDebtorPays
        '
        Me.lblUltimateDebtorPays.Location = New System.Drawing.Point(0, 102)
        Me.lblUltimateDebtorPays.Name = "lblUltimateDebtorPays"
        Me.lblUltimateDebtorPays.Size = New System.Drawing.Size(23, 13)
        Me.lblUltimateDebtorPays.TabIndex = 999
        Me.lblUltimateDebtorPays.Text = "Pays"
        '
        'lblCompte
        '
        Me.lblCompte.Location = New System.Drawing.Point(0, 26)
        Me.lblCompte.Name = "lblCompte"
        Me.lblCompte.Size = New System.Drawing.Size(67, 13)
        Me.lblCompte.TabIndex = 999
        Me.lblCompte.Text = "Domiciliation *"
        '
        'gbxCompte
        '
        Me.gbxCompte.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxCompte.Controls.Add(Me.btnNouveauCompte)
        Me.gbxCompte.Controls.Add(Me.lbcCompte)
        Me.gbxCompte.Controls.Add(Me.pnlIbanBban)
        Me.gbxCompte.Controls.Add(Me.btnSupprimerCompte)
        Me.gbxCompte.Controls.Add(Me.lblCompte)
        Me.gbxCompte.Controls.Add(Me.cbosCompte)
        Me.gbxCompte.Controls.Add(Me.gbxBanque)
        Me.gbxCompte.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbxCompte.Location = New System.Drawing.Point(18, 223)
        Me.gbxCompte.Name = "gbxCompte"
        Me.gbxCompte.Size = New System.Drawing.Size(618, 163)
        Me.gbxCompte.TabIndex = 2
        '
        'btnNouveauCompte
        '
        Me.btnNouveauCompte.CausesValidation = False
        Me.btnNouveauCompte.Location = New System.Drawing.Point(530, 14)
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
        Me.lbcCompte.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lbcCompte.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbcCompte.LineVisible = True
        Me.lbcCompte.Location = New System.Drawing.Point(0, 0)
        Me.lbcCompte.Name = "lbcCompte"
        Me.lbcCompte.Size = New System.Drawing.Size(618, 21)
        Me.lbcCompte.TabIndex = 999
        Me.lbcCompte.Text = "Comptes bancaires associés"
        '
        'pnlIbanBban
        '
        Me.pnlIbanBban.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pnlIbanBban.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlIbanBban.Controls.Add(Me.pnlIban)
        Me.pnlIbanBban.Controls.Add(Me.lblIban1)
        Me.pnlIbanBban.Location = New System.Drawing.Point(-8, 137)
        Me.pnlIbanBban.Name = "pnlIbanBban"
        Me.pnlIbanBban.Size = New System.Drawing.Size(625, 27)
        Me.pnlIbanBban.TabIndex = 3
        '
        'pnlIban
        '
        Me.pnlIban.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnlIban.Appearance.Options.UseBackColor = True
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
        Me.pnlIban.Location = New System.Drawing.Point(91, 0)
        Me.pnlIban.Name = "pnlIban"
        Me.pnlIban.Size = New System.Drawing.Size(435, 26)
        Me.pnlIban.TabIndex = 999
        '
        'txtIban10
        '
        Me.txtIban10.AutoriserCaractAlphaMaj = True
        Me.txtIban10.AutoriserCaractEspace = False
        Me.txtIban10.AutoriserCaractNonAlphaNum = False
        Me.txtIban10.AutoriserCaractNum = True
        Me.txtIban10.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtIban10.CharacterCasing = Nothing
        Me.txtIban10.Location = New System.Drawing.Point(406, 2)
        Me.txtIban10.Name = "txtIban10"
        Me.txtIban10.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban10.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban10.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIban10.Properties.MaxLength = 2
        Me.txtIban10.Size = New System.Drawing.Size(28, 20)
        Me.txtIban10.TabIndex = 9
        Me.txtIban10.TextAlign = "Center"
        '
        'txtIban9
        '
        Me.txtIban9.AutoriserCaractAlphaMaj = True
        Me.txtIban9.AutoriserCaractEspace = False
        Me.txtIban9.AutoriserCaractNonAlphaNum = False
        Me.txtIban9.AutoriserCaractNum = True
        Me.txtIban9.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtIban9.CharacterCasing = Nothing
        Me.txtIban9.Location = New System.Drawing.Point(356, 2)
        Me.txtIban9.Name = "txtIban9"
        Me.txtIban9.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban9.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban9.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIban9.Properties.MaxLength = 4
        Me.txtIban9.Size = New System.Drawing.Size(50, 20)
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
        Me.txtIban8.Location = New System.Drawing.Point(306, 2)
        Me.txtIban8.Name = "txtIban8"
        Me.txtIban8.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban8.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban8.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIban8.Properties.MaxLength = 4
        Me.txtIban8.Size = New System.Drawing.Size(50, 20)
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
        Me.txtIban7.Location = New System.Drawing.Point(256, 2)
        Me.txtIban7.Name = "txtIban7"
        Me.txtIban7.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban7.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban7.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIban7.Properties.MaxLength = 4
        Me.txtIban7.Size = New System.Drawing.Size(50, 20)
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
        Me.txtIban6.Location = New System.Drawing.Point(206, 2)
        Me.txtIban6.Name = "txtIban6"
        Me.txtIban6.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban6.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban6.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIban6.Properties.MaxLength = 4
        Me.txtIban6.Size = New System.Drawing.Size(50, 20)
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
        Me.txtIban5.Location = New System.Drawing.Point(156, 2)
        Me.txtIban5.Name = "txtIban5"
        Me.txtIban5.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban5.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban5.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIban5.Properties.MaxLength = 4
        Me.txtIban5.Size = New System.Drawing.Size(50, 20)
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
        Me.txtIban4.Location = New System.Drawing.Point(106, 2)
        Me.txtIban4.Name = "txtIban4"
        Me.txtIban4.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban4.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban4.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIban4.Properties.MaxLength = 4
        Me.txtIban4.Size = New System.Drawing.Size(50, 20)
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
        Me.txtIban3.Location = New System.Drawing.Point(56, 2)
        Me.txtIban3.Name = "txtIban3"
        Me.txtIban3.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban3.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban3.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIban3.Properties.MaxLength = 4
        Me.txtIban3.Size = New System.Drawing.Size(50, 20)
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
        Me.txtIban2.Location = New System.Drawing.Point(28, 2)
        Me.txtIban2.Name = "txtIban2"
        Me.txtIban2.Properties.Appearance.Options.UseTextOptions = True
        Me.txtIban2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.txtIban2.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtIban2.Properties.MaxLength = 2
        Me.txtIban2.Size = New System.Drawing.Size(28, 20)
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
        Me.txtIban1.Size = New System.Drawing.Size(28, 20)
        Me.txtIban1.TabIndex = 0
        Me.txtIban1.TabStop = False
        Me.txtIban1.TextAlign = "Center"
        '
        'lblIban1
        '
        Me.lblIban1.Location = New System.Drawing.Point(8, 5)
        Me.lblIban1.Name = "lblIban1"
        Me.lblIban1.Size = New System.Drawing.Size(33, 13)
        Me.lblIban1.TabIndex = 999
        Me.lblIban1.Text = "IBAN *"
        '
        'btnSupprimerCompte
        '
        Me.btnSupprimerCompte.CausesValidation = False
        Me.btnSupprimerCompte.Enabled = False
        Me.btnSupprimerCompte.Location = New System.Drawing.Point(530, 39)
        Me.btnSupprimerCompte.Name = "btnSupprimerCompte"
        Me.btnSupprimerCompte.Size = New System.Drawing.Size(75, 25)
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
        Me.cbosCompte.DropDownWidth = 392
        Me.cbosCompte.Location = New System.Drawing.Point(83, 24)
        Me.cbosCompte.MaxDropDownItems = 6
        Me.cbosCompte.MaxLength = 70
        Me.cbosCompte.Name = "cbosCompte"
        Me.cbosCompte.Size = New System.Drawing.Size(434, 21)
        Me.cbosCompte.TabIndex = 0
        '
        'gbxBanque
        '
        Me.gbxBanque.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.gbxBanque.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.gbxBanque.Appearance.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.gbxBanque.Appearance.Options.UseBorderColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.gbxBanque.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.gbxBanque.Controls.Add(Me.txtNomBanque)
        Me.gbxBanque.Controls.Add(Me.btnListeBanques)
        Me.gbxBanque.Controls.Add(Me.pnlBanque)
        Me.gbxBanque.Controls.Add(Me.btnNouveauBanque)
        Me.gbxBanque.Controls.Add(Me.lblNomBanque)
        Me.gbxBanque.Controls.Add(Me.BoutonTooltip1)
        Me.gbxBanque.Location = New System.Drawing.Point(0, 57)
        Me.gbxBanque.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.gbxBanque.LookAndFeel.UseDefaultLookAndFeel = False
        Me.gbxBanque.Name = "gbxBanque"
        Me.gbxBanque.Size = New System.Drawing.Size(617, 79)
        Me.gbxBanque.TabIndex = 1
        Me.gbxBanque.Text = "Banque"
        '
        'txtNomBanque
        '
        Me.txtNomBanque.Enabled = False
        Me.txtNomBanque.Location = New System.Drawing.Point(82, 27)
        Me.txtNomBanque.Name = "txtNomBanque"
        Me.txtNomBanque.Size = New System.Drawing.Size(417, 20)
        Me.txtNomBanque.TabIndex = 1001
        '
        'btnListeBanques
        '
        Me.btnListeBanques.Image = My.Resources.Resources.selection_find
        Me.btnListeBanques.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnListeBanques.Location = New System.Drawing.Point(500, 23)
        Me.btnListeBanques.Name = "btnListeBanques"
        Me.btnListeBanques.Size = New System.Drawing.Size(24, 24)
        Me.btnListeBanques.TabIndex = 1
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
        Me.ToolTipController1.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.ToolTipController1.Rounded = True
        Me.ToolTipController1.RoundRadius = 3
        Me.ToolTipController1.ToolTipLocation = DevExpress.Utils.ToolTipLocation.Default
        Me.ToolTipController1.ToolTipType = DevExpress.Utils.ToolTipType.Standard
        '
        'pnlBanque
        '
        Me.pnlBanque.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlBanque.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnlBanque.Appearance.Options.UseBackColor = True
        Me.pnlBanque.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlBanque.Controls.Add(Me.lblCodeBic)
        Me.pnlBanque.Controls.Add(Me.lblAdresseBanque)
        Me.pnlBanque.Controls.Add(Me.lblPaysBanque)
        Me.pnlBanque.Controls.Add(Me.cboCodePaysBanque)
        Me.pnlBanque.Controls.Add(Me.txtCodeBic)
        Me.pnlBanque.Location = New System.Drawing.Point(2, 51)
        Me.pnlBanque.Name = "pnlBanque"
        Me.pnlBanque.Size = New System.Drawing.Size(613, 26)
        Me.pnlBanque.TabIndex = 2
        '
        'lblCodeBic
        '
        Me.lblCodeBic.Location = New System.Drawing.Point(16, 6)
        Me.lblCodeBic.Name = "lblCodeBic"
        Me.lblCodeBic.Size = New System.Drawing.Size(54, 13)
        Me.lblCodeBic.TabIndex = 999
        Me.lblCodeBic.Text = "Code BIC *"
        '
        'lblAdresseBanque
        '
        Me.lblAdresseBanque.Location = New System.Drawing.Point(6, 58)
        Me.lblAdresseBanque.Name = "lblAdresseBanque"
        Me.lblAdresseBanque.Size = New System.Drawing.Size(39, 13)
        Me.lblAdresseBanque.TabIndex = 999
        Me.lblAdresseBanque.Text = "Adresse"
        '
        'lblPaysBanque
        '
        Me.lblPaysBanque.Location = New System.Drawing.Point(308, 6)
        Me.lblPaysBanque.Name = "lblPaysBanque"
        Me.lblPaysBanque.Size = New System.Drawing.Size(32, 13)
        Me.lblPaysBanque.TabIndex = 999
        Me.lblPaysBanque.Text = "Pays *"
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
        Me.cboCodePaysBanque.DropDownWidth = 392
        Me.cboCodePaysBanque.Location = New System.Drawing.Point(346, 2)
        Me.cboCodePaysBanque.MaxDropDownItems = 6
        Me.cboCodePaysBanque.MaxLength = 70
        Me.cboCodePaysBanque.Name = "cboCodePaysBanque"
        Me.cboCodePaysBanque.Size = New System.Drawing.Size(169, 21)
        Me.cboCodePaysBanque.TabIndex = 1
        '
        'txtCodeBic
        '
        Me.txtCodeBic.AutoriserCaractEspace = False
        Me.txtCodeBic.AutoriserCaractNonAlphaNum = False
        Me.txtCodeBic.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtCodeBic.AutoriserCaractSpeciaux = New String() {Nothing}
        Me.txtCodeBic.CharacterCasing = "Upper"
        Me.txtCodeBic.EditValue = ""
        Me.txtCodeBic.Location = New System.Drawing.Point(81, 3)
        Me.txtCodeBic.MaxLength = 11
        Me.txtCodeBic.Name = "txtCodeBic"
        Me.txtCodeBic.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtCodeBic.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtCodeBic.Properties.MaxLength = 11
        Me.txtCodeBic.ReadOnlyTexte = False
        Me.txtCodeBic.Size = New System.Drawing.Size(156, 20)
        Me.txtCodeBic.TabIndex = 0
        Me.txtCodeBic.TextAlign = ""
        '
        'btnNouveauBanque
        '
        Me.btnNouveauBanque.CausesValidation = False
        Me.btnNouveauBanque.Location = New System.Drawing.Point(530, 22)
        Me.btnNouveauBanque.Name = "btnNouveauBanque"
        Me.btnNouveauBanque.Size = New System.Drawing.Size(75, 25)
        Me.btnNouveauBanque.TabIndex = 999
        Me.btnNouveauBanque.TabStop = False
        Me.btnNouveauBanque.Text = "Nouveau"
        '
        'lblNomBanque
        '
        Me.lblNomBanque.Location = New System.Drawing.Point(18, 28)
        Me.lblNomBanque.Name = "lblNomBanque"
        Me.lblNomBanque.Size = New System.Drawing.Size(30, 13)
        Me.lblNomBanque.TabIndex = 999
        Me.lblNomBanque.Text = "Nom *"
        '
        'BoutonTooltip1
        '
        Me.BoutonTooltip1.ControlSuivant = Me.txtCodeBic
        Me.BoutonTooltip1.Image = CType(resources.GetObject("BoutonTooltip1.Image"), System.Drawing.Image)
        Me.BoutonTooltip1.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BoutonTooltip1.Location = New System.Drawing.Point(62, 24)
        Me.BoutonTooltip1.Name = "BoutonTooltip1"
        Me.BoutonTooltip1.Size = New System.Drawing.Size(20, 22)
        Me.BoutonTooltip1.TabIndex = 999
        Me.BoutonTooltip1.TabStop = False
        Me.BoutonTooltip1.Texte = "BIC"
        Me.BoutonTooltip1.ToolTip = "Saisissez le BIC, le libellé de la banque apparaîtra" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "automatiquement si celui-ci n'est pas déjà renseigné."
        '
        'gbxGroupes
        '
        Me.gbxGroupes.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxGroupes.Controls.Add(Me.LabelControl2)
        Me.gbxGroupes.Controls.Add(Me.lblMotif)
        Me.gbxGroupes.Controls.Add(Me.txtMotif1)
        Me.gbxGroupes.Controls.Add(Me.pnlGridGroupe)
        Me.gbxGroupes.Controls.Add(Me.btnDissocierGroupe)
        Me.gbxGroupes.Controls.Add(Me.btnAssocierGroupe)
        Me.gbxGroupes.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbxGroupes.Location = New System.Drawing.Point(18, 494)
        Me.gbxGroupes.Name = "gbxGroupes"
        Me.gbxGroupes.Size = New System.Drawing.Size(618, 124)
        Me.gbxGroupes.TabIndex = 3
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl2.Appearance.Options.UseBackColor = True
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Appearance.Options.UseTextOptions = True
        Me.LabelControl2.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl2.LineVisible = True
        Me.LabelControl2.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(618, 15)
        Me.LabelControl2.TabIndex = 999
        Me.LabelControl2.Text = "Groupe(s) associé(s) au compte"
        '
        'lblMotif
        '
        Me.lblMotif.Location = New System.Drawing.Point(0, 104)
        Me.lblMotif.Name = "lblMotif"
        Me.lblMotif.Size = New System.Drawing.Size(24, 13)
        Me.lblMotif.TabIndex = 999
        Me.lblMotif.Text = "Motif"
        '
        'txtMotif1
        '
        Me.txtMotif1.AutoriserCaractEspace = True
        Me.txtMotif1.AutoriserCaractNonAlphaNum = False
        Me.txtMotif1.AutoriserCaractNonAlphaNumSEPA = True
        Me.txtMotif1.AutoriserCaractSpeciaux = New String() {"a", "b", "c", "d", "e", "f", "g", "h", "i", "j", "k", "l", "m", "n", "o", "p", "q", "r", "s", "t", "u", "v", "w", "x", "y", "z"}
        Me.txtMotif1.CharacterCasing = "Upper"
        Me.txtMotif1.EditValue = ""
        Me.txtMotif1.Location = New System.Drawing.Point(83, 101)
        Me.txtMotif1.MaxLength = 140
        Me.txtMotif1.Name = "txtMotif1"
        Me.txtMotif1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtMotif1.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtMotif1.Properties.MaxLength = 140
        Me.txtMotif1.ReadOnlyTexte = False
        Me.txtMotif1.Size = New System.Drawing.Size(434, 20)
        Me.txtMotif1.TabIndex = 1
        Me.txtMotif1.TextAlign = ""
        '
        'pnlGridGroupe
        '
        Me.pnlGridGroupe.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pnlGridGroupe.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.pnlGridGroupe.Appearance.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.pnlGridGroupe.Appearance.Options.UseBorderColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.pnlGridGroupe.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlGridGroupe.Controls.Add(Me.GridControlGroupe)
        Me.pnlGridGroupe.Controls.Add(Me.lstNomsGroupes)
        Me.pnlGridGroupe.Location = New System.Drawing.Point(0, 19)
        Me.pnlGridGroupe.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.pnlGridGroupe.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlGridGroupe.Name = "pnlGridGroupe"
        Me.pnlGridGroupe.Size = New System.Drawing.Size(517, 77)
        Me.pnlGridGroupe.TabIndex = 0
        '
        'GridControlGroupe
        '
        Me.GridControlGroupe.DataMember = "TableGroupe"
        Me.GridControlGroupe.DataSource = Me.DataSetGroupe
        Me.GridControlGroupe.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControlGroupe.Location = New System.Drawing.Point(0, 0)
        Me.GridControlGroupe.MainView = Me.GridViewGroupe
        Me.GridControlGroupe.Name = "GridControlGroupe"
        Me.GridControlGroupe.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RICB_GridViewGroupe_Repere, Me.RITE_GridViewGroupe_Montant, Me.RITE_GridViewGroupe_CFONB, Me.RICB_GridViewGroupe_Mandat})
        Me.GridControlGroupe.Size = New System.Drawing.Size(517, 77)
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
        Me.DataTableGroupe.Columns.AddRange(New System.Data.DataColumn() {Me.DEST_REPERE, Me.DEST_MONTANT, Me.DEST_REF_ID, Me.DEST_RI, Me.MANDAT_TYPE_DataTableGroupe, Me.MANDAT_REF_DataTableGroupe, Me.ID_MANDAT_DataTableGroupe})
        Me.DataTableGroupe.TableName = "TableGroupe"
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
        'DEST_REF_ID
        '
        Me.DEST_REF_ID.ColumnName = "DEST_REF_ID"
        '
        'DEST_RI
        '
        Me.DEST_RI.ColumnName = "DEST_RI"
        '
        'MANDAT_TYPE_DataTableGroupe
        '
        Me.MANDAT_TYPE_DataTableGroupe.ColumnName = "MANDAT_TYPE"
        '
        'MANDAT_REF_DataTableGroupe
        '
        Me.MANDAT_REF_DataTableGroupe.ColumnName = "MANDAT_REF"
        '
        'ID_MANDAT_DataTableGroupe
        '
        Me.ID_MANDAT_DataTableGroupe.ColumnName = "ID_MANDAT"
        Me.ID_MANDAT_DataTableGroupe.DataType = GetType(Integer)
        '
        'GridViewGroupe
        '
        Me.GridViewGroupe.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colGridViewGroupeDEST_REPERE, Me.colGridViewGroupeDEST_MONTANT, Me.colGridViewGroupeDEST_REF_ID, Me.colGridViewGroupeDEST_RI, Me.colGridViewGroupeMANDAT_REF, Me.colGridViewGroupeMANDAT_TYPE})
        Me.GridViewGroupe.GridControl = Me.GridControlGroupe
        Me.GridViewGroupe.Name = "GridViewGroupe"
        Me.GridViewGroupe.OptionsBehavior.EditorShowMode = DevExpress.Utils.EditorShowMode.MouseUp
        Me.GridViewGroupe.OptionsMenu.EnableColumnMenu = False
        Me.GridViewGroupe.OptionsView.ShowGroupPanel = False
        Me.GridViewGroupe.OptionsView.ShowIndicator = False
        '
        'colGridViewGroupeDEST_REPERE
        '
        Me.colGridViewGroupeDEST_REPERE.Caption = "Groupe"
        Me.colGridViewGroupeDEST_REPERE.ColumnEdit = Me.RICB_GridViewGroupe_Repere
        Me.colGridViewGroupeDEST_REPERE.FieldName = "DEST_REPERE"
        Me.colGridViewGroupeDEST_REPERE.Name = "colGridViewGroupeDEST_REPERE"
        Me.colGridViewGroupeDEST_REPERE.OptionsColumn.AllowEdit = False
        Me.colGridViewGroupeDEST_REPERE.OptionsFilter.AllowFilter = False
        Me.colGridViewGroupeDEST_REPERE.Visible = True
        Me.colGridViewGroupeDEST_REPERE.VisibleIndex = 0
        Me.colGridViewGroupeDEST_REPERE.Width = 102
        '
        'RICB_GridViewGroupe_Repere
        '
        Me.RICB_GridViewGroupe_Repere.AutoHeight = False
        Me.RICB_GridViewGroupe_Repere.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RICB_GridViewGroupe_Repere.Name = "RICB_GridViewGroupe_Repere"
        '
        'colGridViewGroupeDEST_MONTANT
        '
        Me.colGridViewGroupeDEST_MONTANT.AppearanceCell.Options.UseTextOptions = True
        Me.colGridViewGroupeDEST_MONTANT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colGridViewGroupeDEST_MONTANT.AppearanceHeader.Options.UseTextOptions = True
        Me.colGridViewGroupeDEST_MONTANT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colGridViewGroupeDEST_MONTANT.Caption = "Montant (EUR)"
        Me.colGridViewGroupeDEST_MONTANT.ColumnEdit = Me.RITE_GridViewGroupe_Montant
        Me.colGridViewGroupeDEST_MONTANT.FieldName = "DEST_MONTANT"
        Me.colGridViewGroupeDEST_MONTANT.Name = "colGridViewGroupeDEST_MONTANT"
        Me.colGridViewGroupeDEST_MONTANT.OptionsFilter.AllowFilter = False
        Me.colGridViewGroupeDEST_MONTANT.Visible = True
        Me.colGridViewGroupeDEST_MONTANT.VisibleIndex = 1
        Me.colGridViewGroupeDEST_MONTANT.Width = 82
        '
        'RITE_GridViewGroupe_Montant
        '
        Me.RITE_GridViewGroupe_Montant.AutoHeight = False
        Me.RITE_GridViewGroupe_Montant.Mask.EditMask = "#,###,###,##0.00"
        Me.RITE_GridViewGroupe_Montant.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.RITE_GridViewGroupe_Montant.Mask.UseMaskAsDisplayFormat = True
        Me.RITE_GridViewGroupe_Montant.Name = "RITE_GridViewGroupe_Montant"
        '
        'colGridViewGroupeDEST_REF_ID
        '
        Me.colGridViewGroupeDEST_REF_ID.Caption = "Référence"
        Me.colGridViewGroupeDEST_REF_ID.ColumnEdit = Me.RITE_GridViewGroupe_CFONB
        Me.colGridViewGroupeDEST_REF_ID.FieldName = "DEST_REF_ID"
        Me.colGridViewGroupeDEST_REF_ID.Name = "colGridViewGroupeDEST_REF_ID"
        Me.colGridViewGroupeDEST_REF_ID.OptionsFilter.AllowFilter = False
        Me.colGridViewGroupeDEST_REF_ID.Visible = True
        Me.colGridViewGroupeDEST_REF_ID.VisibleIndex = 2
        Me.colGridViewGroupeDEST_REF_ID.Width = 91
        '
        'RITE_GridViewGroupe_CFONB
        '
        Me.RITE_GridViewGroupe_CFONB.AutoHeight = False
        Me.RITE_GridViewGroupe_CFONB.Mask.EditMask = "[\-0-9A-Z/.*() ]{0,10}"
        Me.RITE_GridViewGroupe_CFONB.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.RITE_GridViewGroupe_CFONB.Name = "RITE_GridViewGroupe_CFONB"
        '
        'colGridViewGroupeDEST_RI
        '
        Me.colGridViewGroupeDEST_RI.Caption = "DEST_RI"
        Me.colGridViewGroupeDEST_RI.ColumnEdit = Me.RITE_GridViewGroupe_CFONB
        Me.colGridViewGroupeDEST_RI.FieldName = "DEST_RI"
        Me.colGridViewGroupeDEST_RI.Name = "colGridViewGroupeDEST_RI"
        Me.colGridViewGroupeDEST_RI.OptionsFilter.AllowFilter = False
        '
        'colGridViewGroupeMANDAT_REF
        '
        Me.colGridViewGroupeMANDAT_REF.Caption = "Référence du mandat"
        Me.colGridViewGroupeMANDAT_REF.ColumnEdit = Me.RICB_GridViewGroupe_Mandat
        Me.colGridViewGroupeMANDAT_REF.FieldName = "MANDAT_REF"
        Me.colGridViewGroupeMANDAT_REF.Name = "colGridViewGroupeMANDAT_REF"
        Me.colGridViewGroupeMANDAT_REF.Visible = True
        Me.colGridViewGroupeMANDAT_REF.VisibleIndex = 3
        Me.colGridViewGroupeMANDAT_REF.Width = 137
        '
        'RICB_GridViewGroupe_Mandat
        '
        Me.RICB_GridViewGroupe_Mandat.AutoHeight = False
        Me.RICB_GridViewGroupe_Mandat.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RICB_GridViewGroupe_Mandat.Name = "RICB_GridViewGroupe_Mandat"
        Me.RICB_GridViewGroupe_Mandat.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'colGridViewGroupeMANDAT_TYPE
        '
        Me.colGridViewGroupeMANDAT_TYPE.Caption = "Type du mandat"
        Me.colGridViewGroupeMANDAT_TYPE.FieldName = "MANDAT_TYPE"
        Me.colGridViewGroupeMANDAT_TYPE.Name = "colGridViewGroupeMANDAT_TYPE"
        Me.colGridViewGroupeMANDAT_TYPE.OptionsColumn.AllowEdit = False
        Me.colGridViewGroupeMANDAT_TYPE.Visible = True
        Me.colGridViewGroupeMANDAT_TYPE.VisibleIndex = 4
        Me.colGridViewGroupeMANDAT_TYPE.Width = 101
        '
        'lstNomsGroupes
        '
        Me.lstNomsGroupes.Location = New System.Drawing.Point(0, 0)
        Me.lstNomsGroupes.Name = "lstNomsGroupes"
        Me.lstNomsGroupes.Size = New System.Drawing.Size(144, 30)
        Me.lstNomsGroupes.TabIndex = 999
        Me.lstNomsGroupes.Visible = False
        '
        'btnDissocierGroupe
        '
        Me.btnDissocierGroupe.CausesValidation = False
        Me.btnDissocierGroupe.Enabled = False
        Me.btnDissocierGroupe.Location = New System.Drawing.Point(530, 44)
        Me.btnDissocierGroupe.Name = "btnDissocierGroupe"
        Me.btnDissocierGroupe.Size = New System.Drawing.Size(75, 24)
        Me.btnDissocierGroupe.TabIndex = 999
        Me.btnDissocierGroupe.TabStop = False
        Me.btnDissocierGroupe.Text = "Dissocier"
        '
        'btnAssocierGroupe
        '
        Me.btnAssocierGroupe.CausesValidation = False
        Me.btnAssocierGroupe.Enabled = False
        Me.btnAssocierGroupe.Location = New System.Drawing.Point(530, 19)
        Me.btnAssocierGroupe.Name = "btnAssocierGroupe"
        Me.btnAssocierGroupe.Size = New System.Drawing.Size(75, 25)
        Me.btnAssocierGroupe.TabIndex = 999
        Me.btnAssocierGroupe.TabStop = False
        Me.btnAssocierGroupe.Text = "Associer"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel1.Controls.Add(Me.DropDownButtonAjouterParametre)
        Me.Panel1.Controls.Add(Me.btnHistorique)
        Me.Panel1.Controls.Add(Me.LabelControl4)
        Me.Panel1.Controls.Add(Me.btnEditerMandatVide)
        Me.Panel1.Controls.Add(Me.btnEnrEtNouveau)
        Me.Panel1.Controls.Add(Me.btnEnregistrer)
        Me.Panel1.Controls.Add(Me.btnQuitter)
        Me.Panel1.Location = New System.Drawing.Point(0, 659)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1125, 40)
        Me.Panel1.TabIndex = 999
        '
        'DropDownButtonAjouterParametre
        '
        Me.DropDownButtonAjouterParametre.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.DropDownButtonAjouterParametre.Appearance.Options.UseBackColor = True
        Me.DropDownButtonAjouterParametre.Image = My.Resources.Resources.document_edit
        Me.DropDownButtonAjouterParametre.Location = New System.Drawing.Point(23, 9)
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
        'btnHistorique
        '
        Me.btnHistorique.Enabled = False
        Me.btnHistorique.Location = New System.Drawing.Point(160, 8)
        Me.btnHistorique.Name = "btnHistorique"
        Me.btnHistorique.Size = New System.Drawing.Size(59, 25)
        Me.btnHistorique.TabIndex = 1002
        Me.btnHistorique.Text = "Historique"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl4.Appearance.Options.UseBackColor = True
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl4.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl4.LineVisible = True
        Me.LabelControl4.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(1125, 3)
        Me.LabelControl4.TabIndex = 999
        '
        'btnEnrEtNouveau
        '
        Me.btnEnrEtNouveau.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnEnrEtNouveau.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnEnrEtNouveau.Location = New System.Drawing.Point(782, 9)
        Me.btnEnrEtNouveau.Name = "btnEnrEtNouveau"
        Me.btnEnrEtNouveau.Size = New System.Drawing.Size(136, 24)
        Me.btnEnrEtNouveau.TabIndex = 4
        Me.btnEnrEtNouveau.Text = "Enregistrer et Nouveau"
        '
        'btnEnregistrer
        '
        Me.btnEnregistrer.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnEnregistrer.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnEnregistrer.Location = New System.Drawing.Point(924, 9)
        Me.btnEnregistrer.Name = "btnEnregistrer"
        Me.btnEnregistrer.Size = New System.Drawing.Size(81, 24)
        Me.btnEnregistrer.TabIndex = 5
        Me.btnEnregistrer.Text = "Enregistrer"
        '
        'btnQuitter
        '
        Me.btnQuitter.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnQuitter.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnQuitter.Location = New System.Drawing.Point(1011, 9)
        Me.btnQuitter.Name = "btnQuitter"
        Me.btnQuitter.Size = New System.Drawing.Size(81, 24)
        Me.btnQuitter.TabIndex = 6
        Me.btnQuitter.Text = "Quitter"
        '
        'PanelSeparMandatsGroupes
        '
        Me.PanelSeparMandatsGroupes.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelSeparMandatsGroupes.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelSeparMandatsGroupes.Location = New System.Drawing.Point(18, 489)
        Me.PanelSeparMandatsGroupes.Name = "PanelSeparMandatsGroupes"
        Me.PanelSeparMandatsGroupes.Size = New System.Drawing.Size(618, 5)
        Me.PanelSeparMandatsGroupes.TabIndex = 999
        '
        'PanelSeparDestCompte
        '
        Me.PanelSeparDestCompte.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelSeparDestCompte.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelSeparDestCompte.Location = New System.Drawing.Point(18, 218)
        Me.PanelSeparDestCompte.Name = "PanelSeparDestCompte"
        Me.PanelSeparDestCompte.Size = New System.Drawing.Size(618, 5)
        Me.PanelSeparDestCompte.TabIndex = 999
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.xtcDestinataire)
        Me.PanelControl1.Location = New System.Drawing.Point(3, 2)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(661, 656)
        Me.PanelControl1.TabIndex = 0
        '
        'xtcDestinataire
        '
        Me.xtcDestinataire.Dock = System.Windows.Forms.DockStyle.Fill
        Me.xtcDestinataire.Location = New System.Drawing.Point(0, 0)
        Me.xtcDestinataire.Name = "xtcDestinataire"
        Me.xtcDestinataire.SelectedTabPage = Me.xtpDestinataire
        Me.xtcDestinataire.Size = New System.Drawing.Size(661, 656)
        Me.xtcDestinataire.TabIndex = 1
        Me.xtcDestinataire.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.xtpDestinataire, Me.xtpDestinataireOptions})
        '
        'xtpDestinataire
        '
        Me.xtpDestinataire.Controls.Add(Me.gbxGroupes)
        Me.xtpDestinataire.Controls.Add(Me.PanelSeparMandatsGroupes)
        Me.xtpDestinataire.Controls.Add(Me.gbxMandats)
        Me.xtpDestinataire.Controls.Add(Me.PanelSeparComptesMandats)
        Me.xtpDestinataire.Controls.Add(Me.gbxCompte)
        Me.xtpDestinataire.Controls.Add(Me.PanelSeparDestCompte)
        Me.xtpDestinataire.Controls.Add(Me.gbxDEST)
        Me.xtpDestinataire.Name = "xtpDestinataire"
        Me.xtpDestinataire.Padding = New System.Windows.Forms.Padding(18, 5, 18, 5)
        Me.xtpDestinataire.Size = New System.Drawing.Size(654, 627)
        Me.xtpDestinataire.Text = "Destinataire"
        '
        'gbxMandats
        '
        Me.gbxMandats.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.gbxMandats.Controls.Add(Me.LabelControl1)
        Me.gbxMandats.Controls.Add(Me.PanelControl3)
        Me.gbxMandats.Controls.Add(Me.btnDissocierMandat)
        Me.gbxMandats.Controls.Add(Me.btnAssocierMandat)
        Me.gbxMandats.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbxMandats.Location = New System.Drawing.Point(18, 391)
        Me.gbxMandats.Name = "gbxMandats"
        Me.gbxMandats.Size = New System.Drawing.Size(618, 98)
        Me.gbxMandats.TabIndex = 1000
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl1.Appearance.Options.UseBackColor = True
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.Appearance.Options.UseTextOptions = True
        Me.LabelControl1.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl1.LineVisible = True
        Me.LabelControl1.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(618, 15)
        Me.LabelControl1.TabIndex = 999
        Me.LabelControl1.Text = "Mandat(s) associé(s) au compte"
        '
        'PanelControl3
        '
        Me.PanelControl3.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PanelControl3.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(190, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.PanelControl3.Appearance.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.PanelControl3.Appearance.Options.UseBorderColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Controls.Add(Me.GridControlMandat)
        Me.PanelControl3.Controls.Add(Me.ListBoxControl1)
        Me.PanelControl3.Location = New System.Drawing.Point(0, 19)
        Me.PanelControl3.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.PanelControl3.LookAndFeel.UseDefaultLookAndFeel = False
        Me.PanelControl3.Margin = New System.Windows.Forms.Padding(0)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(517, 77)
        Me.PanelControl3.TabIndex = 0
        '
        'GridControlMandat
        '
        Me.GridControlMandat.DataMember = "DataTableMandat"
        Me.GridControlMandat.DataSource = Me.DataSetMandat
        Me.GridControlMandat.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControlMandat.Location = New System.Drawing.Point(0, 0)
        Me.GridControlMandat.MainView = Me.GridViewMandat
        Me.GridControlMandat.Name = "GridControlMandat"
        Me.GridControlMandat.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ricbMANDAT_TYPE, Me.riteMANDAT_REF, Me.rideMANDAT_DATE_SIGN, Me.ricbEDITION_MANDAT, Me.ricbMANDAT_ICS})
        Me.GridControlMandat.Size = New System.Drawing.Size(517, 77)
        Me.GridControlMandat.TabIndex = 999
        Me.GridControlMandat.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewMandat})
        '
        'DataSetMandat
        '
        Me.DataSetMandat.DataSetName = "NewDataSet"
        Me.DataSetMandat.Tables.AddRange(New System.Data.DataTable() {Me.DataTableMandat})
        '
        'DataTableMandat
        '
        Me.DataTableMandat.Columns.AddRange(New System.Data.DataColumn() {Me.MANDAT_TYPE, Me.MANDAT_REF, Me.MANDAT_DATE_SIGN, Me.EDITION_MANDAT, Me.ID_MANDAT, Me.MANDAT_ICS})
        Me.DataTableMandat.TableName = "DataTableMandat"
        '
        'MANDAT_TYPE
        '
        Me.MANDAT_TYPE.Caption = "MANDAT_TYPE"
        Me.MANDAT_TYPE.ColumnName = "MANDAT_TYPE"
        '
        'MANDAT_REF
        '
        Me.MANDAT_REF.ColumnName = "MANDAT_REF"
        '
        'MANDAT_DATE_SIGN
        '
        Me.MANDAT_DATE_SIGN.ColumnName = "MANDAT_DATE_SIGN"
        Me.MANDAT_DATE_SIGN.DataType = GetType(Date)
        '
        'EDITION_MANDAT
        '
        Me.EDITION_MANDAT.ColumnName = "EDITION_MANDAT"
        Me.EDITION_MANDAT.DataType = GetType(Integer)
        '
        'ID_MANDAT
        '
        Me.ID_MANDAT.ColumnName = "ID_MANDAT"
        Me.ID_MANDAT.DataType = GetType(Integer)
        '
        'MANDAT_ICS
        '
        Me.MANDAT_ICS.ColumnName = "MANDAT_ICS"
        '
        'GridViewMandat
        '
        Me.GridViewMandat.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colID_MANDAT, Me.colMANDAT_TYPE, Me.colMANDAT_REF, Me.colMANDAT_DATE_SIGN, Me.colEDITION_MANDAT, Me.colMANDAT_ICS})
        Me.GridViewMandat.GridControl = Me.GridControlMandat
        Me.GridViewMandat.Images = Me.ImageCollection1
        Me.GridViewMandat.Name = "GridViewMandat"
        Me.GridViewMandat.OptionsBehavior.EditorShowMode = DevExpress.Utils.EditorShowMode.MouseUp
        Me.GridViewMandat.OptionsMenu.EnableColumnMenu = False
        Me.GridViewMandat.OptionsView.ShowGroupPanel = False
        Me.GridViewMandat.OptionsView.ShowIndicator = False
        '
        'colID_MANDAT
        '
        Me.colID_MANDAT.Caption = "ID_MANDAT"
        Me.colID_MANDAT.FieldName = "ID_MANDAT"
        Me.colID_MANDAT.Name = "colID_MANDAT"
        '
        'colMANDAT_TYPE
        '
        Me.colMANDAT_TYPE.Caption = "Type"
        Me.colMANDAT_TYPE.ColumnEdit = Me.ricbMANDAT_TYPE
        Me.colMANDAT_TYPE.FieldName = "MANDAT_TYPE"
        Me.colMANDAT_TYPE.Name = "colMANDAT_TYPE"
        Me.colMANDAT_TYPE.OptionsFilter.AllowFilter = False
        Me.colMANDAT_TYPE.Visible = True
        Me.colMANDAT_TYPE.VisibleIndex = 0
        Me.colMANDAT_TYPE.Width = 76
        '
        'ricbMANDAT_TYPE
        '
        Me.ricbMANDAT_TYPE.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ricbMANDAT_TYPE.Items.AddRange(New Object() {"Ponctuel", "Récurrent"})
        Me.ricbMANDAT_TYPE.Name = "ricbMANDAT_TYPE"
        Me.ricbMANDAT_TYPE.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'colMANDAT_REF
        '
        Me.colMANDAT_REF.Caption = "Référence du mandat"
        Me.colMANDAT_REF.ColumnEdit = Me.riteMANDAT_REF
        Me.colMANDAT_REF.FieldName = "MANDAT_REF"
        Me.colMANDAT_REF.Name = "colMANDAT_REF"
        Me.colMANDAT_REF.OptionsFilter.AllowFilter = False
        Me.colMANDAT_REF.Visible = True
        Me.colMANDAT_REF.VisibleIndex = 1
        Me.colMANDAT_REF.Width = 124
        '
        'riteMANDAT_REF
        '
        Me.riteMANDAT_REF.Mask.EditMask = "[\-0-9A-Z/.*()?+ ]{0,35}"
        Me.riteMANDAT_REF.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.riteMANDAT_REF.MaxLength = 35
        Me.riteMANDAT_REF.Name = "riteMANDAT_REF"
        '
        'colMANDAT_DATE_SIGN
        '
        Me.colMANDAT_DATE_SIGN.Caption = "Date de signature"
        Me.colMANDAT_DATE_SIGN.ColumnEdit = Me.rideMANDAT_DATE_SIGN
        Me.colMANDAT_DATE_SIGN.FieldName = "MANDAT_DATE_SIGN"
        Me.colMANDAT_DATE_SIGN.Name = "colMANDAT_DATE_SIGN"
        Me.colMANDAT_DATE_SIGN.OptionsFilter.AllowFilter = False
        Me.colMANDAT_DATE_SIGN.Visible = True
        Me.colMANDAT_DATE_SIGN.VisibleIndex = 2
        Me.colMANDAT_DATE_SIGN.Width = 104
        '
        'rideMANDAT_DATE_SIGN
        '
        Me.rideMANDAT_DATE_SIGN.AutoHeight = False
        Me.rideMANDAT_DATE_SIGN.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.rideMANDAT_DATE_SIGN.Name = "rideMANDAT_DATE_SIGN"
        Me.rideMANDAT_DATE_SIGN.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton})
        '
        'colEDITION_MANDAT
        '
        Me.colEDITION_MANDAT.Caption = "Edition"
        Me.colEDITION_MANDAT.ColumnEdit = Me.ricbEDITION_MANDAT
        Me.colEDITION_MANDAT.FieldName = "EDITION_MANDAT"
        Me.colEDITION_MANDAT.Name = "colEDITION_MANDAT"
        Me.colEDITION_MANDAT.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        Me.colEDITION_MANDAT.Visible = True
        Me.colEDITION_MANDAT.VisibleIndex = 3
        Me.colEDITION_MANDAT.Width = 58
        '
        'ricbEDITION_MANDAT
        '
        Me.ricbEDITION_MANDAT.AutoHeight = False
        Me.ricbEDITION_MANDAT.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "", Nothing, Nothing, True)})
        Me.ricbEDITION_MANDAT.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ricbEDITION_MANDAT.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", 0, 0)})
        Me.ricbEDITION_MANDAT.LargeImages = Me.ImageCollection1
        Me.ricbEDITION_MANDAT.Name = "ricbEDITION_MANDAT"
        Me.ricbEDITION_MANDAT.ShowDropDown = DevExpress.XtraEditors.Controls.ShowDropDown.Never
        Me.ricbEDITION_MANDAT.SmallImages = Me.ImageCollection1
        '
        'ImageCollection1
        '
        Me.ImageCollection1.ImageStream = CType(resources.GetObject("ImageCollection1.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollection1.Images.SetKeyName(0, "printer2.png")
        '
        'colMANDAT_ICS
        '
        Me.colMANDAT_ICS.Caption = "ICS"
        Me.colMANDAT_ICS.ColumnEdit = Me.ricbMANDAT_ICS
        Me.colMANDAT_ICS.FieldName = "MANDAT_ICS"
        Me.colMANDAT_ICS.Name = "colMANDAT_ICS"
        Me.colMANDAT_ICS.Visible = True
        Me.colMANDAT_ICS.VisibleIndex = 4
        Me.colMANDAT_ICS.Width = 151
        '
        'ricbMANDAT_ICS
        '
        Me.ricbMANDAT_ICS.AutoHeight = False
        Me.ricbMANDAT_ICS.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ricbMANDAT_ICS.Name = "ricbMANDAT_ICS"
        Me.ricbMANDAT_ICS.Sorted = True
        Me.ricbMANDAT_ICS.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'ListBoxControl1
        '
        Me.ListBoxControl1.Location = New System.Drawing.Point(0, 0)
        Me.ListBoxControl1.Name = "ListBoxControl1"
        Me.ListBoxControl1.Size = New System.Drawing.Size(144, 30)
        Me.ListBoxControl1.TabIndex = 999
        Me.ListBoxControl1.Visible = False
        '
        'btnDissocierMandat
        '
        Me.btnDissocierMandat.CausesValidation = False
        Me.btnDissocierMandat.Enabled = False
        Me.btnDissocierMandat.Location = New System.Drawing.Point(530, 42)
        Me.btnDissocierMandat.Name = "btnDissocierMandat"
        Me.btnDissocierMandat.Size = New System.Drawing.Size(75, 24)
        Me.btnDissocierMandat.TabIndex = 999
        Me.btnDissocierMandat.TabStop = False
        Me.btnDissocierMandat.Text = "Dissocier"
        '
        'btnAssocierMandat
        '
        Me.btnAssocierMandat.CausesValidation = False
        Me.btnAssocierMandat.Enabled = False
        Me.btnAssocierMandat.Location = New System.Drawing.Point(530, 17)
        Me.btnAssocierMandat.Name = "btnAssocierMandat"
        Me.btnAssocierMandat.Size = New System.Drawing.Size(75, 25)
        Me.btnAssocierMandat.TabIndex = 999
        Me.btnAssocierMandat.TabStop = False
        Me.btnAssocierMandat.Text = "Associer"
        '
        'PanelSeparComptesMandats
        '
        Me.PanelSeparComptesMandats.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelSeparComptesMandats.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelSeparComptesMandats.Location = New System.Drawing.Point(18, 386)
        Me.PanelSeparComptesMandats.Name = "PanelSeparComptesMandats"
        Me.PanelSeparComptesMandats.Size = New System.Drawing.Size(618, 5)
        Me.PanelSeparComptesMandats.TabIndex = 1000
        '
        'xtpDestinataireOptions
        '
        Me.xtpDestinataireOptions.Controls.Add(Me.gbxUltimateDebtor)
        Me.xtpDestinataireOptions.Controls.Add(Me.PanelSepardestinataireUltimate)
        Me.xtpDestinataireOptions.Name = "xtpDestinataireOptions"
        Me.xtpDestinataireOptions.Padding = New System.Windows.Forms.Padding(18)
        Me.xtpDestinataireOptions.Size = New System.Drawing.Size(654, 627)
        Me.xtpDestinataireOptions.Text = "Options"
        '
        'PanelSepardestinataireUltimate
        '
        Me.PanelSepardestinataireUltimate.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelSepardestinataireUltimate.Location = New System.Drawing.Point(18, 18)
        Me.PanelSepardestinataireUltimate.Name = "PanelSepardestinataireUltimate"
        Me.PanelSepardestinataireUltimate.Size = New System.Drawing.Size(618, 8)
        Me.PanelSepardestinataireUltimate.TabIndex = 999
        Me.PanelSepardestinataireUltimate.Visible = False
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        Me.ErrorProvider1.Icon = CType(resources.GetObject("ErrorProvider1.Icon"), System.Drawing.Icon)
        '
        'XtraScrollableControl1
        '
        Me.XtraScrollableControl1.Controls.Add(Me.lblAucunImpaye)
        Me.XtraScrollableControl1.Controls.Add(Me.lblRisqueCouleur)
        Me.XtraScrollableControl1.Controls.Add(Me.LabelControl8)
        Me.XtraScrollableControl1.Controls.Add(Me.LabelControl7)
        Me.XtraScrollableControl1.Controls.Add(Me.GridControlSuiviImpaye)
        Me.XtraScrollableControl1.Controls.Add(Me.PanelControlCoface)
        Me.XtraScrollableControl1.Controls.Add(Me.Panel1)
        Me.XtraScrollableControl1.Controls.Add(Me.PanelControl1)
        Me.XtraScrollableControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(4, 4)
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(1125, 699)
        Me.XtraScrollableControl1.TabIndex = 1000
        '
        'lblAucunImpaye
        '
        Me.lblAucunImpaye.Appearance.BackColor = System.Drawing.Color.White
        Me.lblAucunImpaye.Appearance.Options.UseBackColor = True
        Me.lblAucunImpaye.Appearance.Options.UseTextOptions = True
        Me.lblAucunImpaye.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblAucunImpaye.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblAucunImpaye.Location = New System.Drawing.Point(673, 522)
        Me.lblAucunImpaye.Name = "lblAucunImpaye"
        Me.lblAucunImpaye.Size = New System.Drawing.Size(451, 23)
        Me.lblAucunImpaye.TabIndex = 1007
        Me.lblAucunImpaye.Text = "Aucun impayé"
        '
        'lblRisqueCouleur
        '
        Me.lblRisqueCouleur.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblRisqueCouleur.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRisqueCouleur.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblRisqueCouleur.Appearance.Options.UseBackColor = True
        Me.lblRisqueCouleur.Appearance.Options.UseFont = True
        Me.lblRisqueCouleur.Appearance.Options.UseForeColor = True
        Me.lblRisqueCouleur.Appearance.Options.UseTextOptions = True
        Me.lblRisqueCouleur.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.lblRisqueCouleur.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblRisqueCouleur.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblRisqueCouleur.Location = New System.Drawing.Point(772, 51)
        Me.lblRisqueCouleur.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.lblRisqueCouleur.LookAndFeel.UseDefaultLookAndFeel = False
        Me.lblRisqueCouleur.Name = "lblRisqueCouleur"
        Me.lblRisqueCouleur.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblRisqueCouleur.Size = New System.Drawing.Size(277, 16)
        Me.lblRisqueCouleur.TabIndex = 1006
        Me.lblRisqueCouleur.Visible = False
        '
        'LabelControl8
        '
        Me.LabelControl8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl8.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl8.Appearance.Options.UseBackColor = True
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.Appearance.Options.UseTextOptions = True
        Me.LabelControl8.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl8.LineVisible = True
        Me.LabelControl8.Location = New System.Drawing.Point(670, 31)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(455, 21)
        Me.LabelControl8.TabIndex = 1005
        Me.LabelControl8.Text = "Coface @Rating"
        '
        'LabelControl7
        '
        Me.LabelControl7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl7.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl7.Appearance.Options.UseBackColor = True
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.Appearance.Options.UseTextOptions = True
        Me.LabelControl7.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl7.LineVisible = True
        Me.LabelControl7.Location = New System.Drawing.Point(670, 376)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(455, 21)
        Me.LabelControl7.TabIndex = 1004
        Me.LabelControl7.Text = "Suivi d'impayé"
        '
        'GridControlSuiviImpaye
        '
        Me.GridControlSuiviImpaye.Location = New System.Drawing.Point(670, 397)
        Me.GridControlSuiviImpaye.MainView = Me.GridViewSuiviImpaye
        Me.GridControlSuiviImpaye.Name = "GridControlSuiviImpaye"
        Me.GridControlSuiviImpaye.Size = New System.Drawing.Size(455, 258)
        Me.GridControlSuiviImpaye.TabIndex = 1003
        Me.GridControlSuiviImpaye.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewSuiviImpaye})
        '
        'GridViewSuiviImpaye
        '
        Me.GridViewSuiviImpaye.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumnDateImpaye, Me.GridColumnMontant, Me.GridColumnMotif, Me.GridColumnId, Me.GridColumnRef})
        Me.GridViewSuiviImpaye.GridControl = Me.GridControlSuiviImpaye
        Me.GridViewSuiviImpaye.Name = "GridViewSuiviImpaye"
        Me.GridViewSuiviImpaye.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.GridViewSuiviImpaye.OptionsView.ShowGroupPanel = False
        Me.GridViewSuiviImpaye.OptionsView.ShowIndicator = False
        '
        'GridColumnDateImpaye
        '
        Me.GridColumnDateImpaye.Caption = "Date impayé"
        Me.GridColumnDateImpaye.DisplayFormat.FormatString = "d"
        Me.GridColumnDateImpaye.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.GridColumnDateImpaye.FieldName = "DATE_IMPAYE"
        Me.GridColumnDateImpaye.Name = "GridColumnDateImpaye"
        Me.GridColumnDateImpaye.OptionsColumn.AllowEdit = False
        Me.GridColumnDateImpaye.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        Me.GridColumnDateImpaye.Visible = True
        Me.GridColumnDateImpaye.VisibleIndex = 0
        Me.GridColumnDateImpaye.Width = 69
        '
        'GridColumnMontant
        '
        Me.GridColumnMontant.Caption = "Montant"
        Me.GridColumnMontant.DisplayFormat.FormatString = "### ### ##0.00 EUR"
        Me.GridColumnMontant.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnMontant.FieldName = "MONTANT"
        Me.GridColumnMontant.Name = "GridColumnMontant"
        Me.GridColumnMontant.OptionsColumn.AllowEdit = False
        Me.GridColumnMontant.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        Me.GridColumnMontant.Visible = True
        Me.GridColumnMontant.VisibleIndex = 1
        Me.GridColumnMontant.Width = 99
        '
        'GridColumnMotif
        '
        Me.GridColumnMotif.Caption = "Motif"
        Me.GridColumnMotif.FieldName = "MOTIF"
        Me.GridColumnMotif.Name = "GridColumnMotif"
        Me.GridColumnMotif.OptionsColumn.AllowEdit = False
        Me.GridColumnMotif.Visible = True
        Me.GridColumnMotif.VisibleIndex = 3
        Me.GridColumnMotif.Width = 194
        '
        'GridColumnId
        '
        Me.GridColumnId.Caption = "ID"
        Me.GridColumnId.FieldName = "ID"
        Me.GridColumnId.Name = "GridColumnId"
        Me.GridColumnId.OptionsColumn.AllowEdit = False
        '
        'GridColumnRef
        '
        Me.GridColumnRef.Caption = "Référence"
        Me.GridColumnRef.FieldName = "REFERENCE_REMISE"
        Me.GridColumnRef.Name = "GridColumnRef"
        Me.GridColumnRef.OptionsColumn.AllowEdit = False
        Me.GridColumnRef.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        Me.GridColumnRef.Visible = True
        Me.GridColumnRef.VisibleIndex = 2
        Me.GridColumnRef.Width = 89
        '
        'PanelControlCoface
        '
        Me.PanelControlCoface.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControlCoface.Controls.Add(Me.pnlCoface)
        Me.PanelControlCoface.Controls.Add(Me.pnlBoutonCoface)
        Me.PanelControlCoface.Location = New System.Drawing.Point(670, 70)
        Me.PanelControlCoface.Name = "PanelControlCoface"
        Me.PanelControlCoface.Size = New System.Drawing.Size(455, 300)
        Me.PanelControlCoface.TabIndex = 1002
        '
        'pnlCoface
        '
        Me.pnlCoface.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlCoface.Appearance.BackColor = System.Drawing.Color.White
        Me.pnlCoface.Appearance.Options.UseBackColor = True
        Me.pnlCoface.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.pnlCoface.Controls.Add(Me.ChartControlGraphique)
        Me.pnlCoface.Controls.Add(Me.pnlDateInfo)
        Me.pnlCoface.Location = New System.Drawing.Point(3, 3)
        Me.pnlCoface.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.pnlCoface.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlCoface.Name = "pnlCoface"
        Me.pnlCoface.Size = New System.Drawing.Size(449, 225)
        Me.pnlCoface.TabIndex = 1001
        '
        'ChartControlGraphique
        '
        Me.ChartControlGraphique.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ChartControlGraphique.BorderOptions.Visible = False
        XyDiagram1.AxisX.Label.Font = New System.Drawing.Font("Arial", 7.0!)
        XyDiagram1.AxisX.Range.ScrollingRange.SideMarginsEnabled = True
        XyDiagram1.AxisX.Range.SideMarginsEnabled = True
        XyDiagram1.AxisX.Tickmarks.MinorVisible = False
        XyDiagram1.AxisX.VisibleInPanesSerializable = "-1"
        XyDiagram1.AxisY.GridSpacingAuto = False
        XyDiagram1.AxisY.Range.Auto = False
        XyDiagram1.AxisY.Range.MaxValueSerializable = "12"
        XyDiagram1.AxisY.Range.MinValueSerializable = "0"
        XyDiagram1.AxisY.Range.ScrollingRange.SideMarginsEnabled = True
        XyDiagram1.AxisY.Range.SideMarginsEnabled = True
        XyDiagram1.AxisY.Visible = False
        XyDiagram1.AxisY.VisibleInPanesSerializable = "-1"
        Me.ChartControlGraphique.Diagram = XyDiagram1
        Me.ChartControlGraphique.Legend.Visible = False
        Me.ChartControlGraphique.Location = New System.Drawing.Point(5, 40)
        Me.ChartControlGraphique.Name = "ChartControlGraphique"
        Me.ChartControlGraphique.PaletteRepository.Add("Palette 1", New DevExpress.XtraCharts.Palette("Palette 1", DevExpress.XtraCharts.PaletteScaleMode.Repeat, New DevExpress.XtraCharts.PaletteEntry() {New DevExpress.XtraCharts.PaletteEntry(System.Drawing.Color.Silver, System.Drawing.Color.Silver), New DevExpress.XtraCharts.PaletteEntry(System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer)))}))
        Me.ChartControlGraphique.RuntimeHitTesting = False
        Series1.ArgumentDataMember = "DATE1"
        SideBySideBarSeriesLabel1.LineVisible = True
        Series1.Label = SideBySideBarSeriesLabel1
        Series1.Name = "SERIE1"
        Series1.ValueDataMembersSerializable = "SERIE1"
        SideBySideBarSeriesView1.FillStyle.FillMode = DevExpress.XtraCharts.FillMode.Gradient
        RectangleGradientFillOptions1.GradientMode = DevExpress.XtraCharts.RectangleGradientMode.FromCenterHorizontal
        SideBySideBarSeriesView1.FillStyle.Options = RectangleGradientFillOptions1
        Series1.View = SideBySideBarSeriesView1
        Series2.ArgumentDataMember = "DATE2"
        SideBySideBarSeriesLabel2.LineVisible = True
        Series2.Label = SideBySideBarSeriesLabel2
        Series2.Name = "SERIE2"
        Series2.ValueDataMembersSerializable = "SERIE2"
        SideBySideBarSeriesView2.FillStyle.FillMode = DevExpress.XtraCharts.FillMode.Gradient
        RectangleGradientFillOptions2.GradientMode = DevExpress.XtraCharts.RectangleGradientMode.FromCenterHorizontal
        SideBySideBarSeriesView2.FillStyle.Options = RectangleGradientFillOptions2
        Series2.View = SideBySideBarSeriesView2
        Series3.ArgumentDataMember = "DATE3"
        SideBySideBarSeriesLabel3.LineVisible = True
        Series3.Label = SideBySideBarSeriesLabel3
        Series3.Name = "SERIE3"
        Series3.ValueDataMembersSerializable = "SERIE3"
        SideBySideBarSeriesView3.FillStyle.FillMode = DevExpress.XtraCharts.FillMode.Gradient
        RectangleGradientFillOptions3.GradientMode = DevExpress.XtraCharts.RectangleGradientMode.FromCenterHorizontal
        SideBySideBarSeriesView3.FillStyle.Options = RectangleGradientFillOptions3
        Series3.View = SideBySideBarSeriesView3
        Series4.ArgumentDataMember = "DATE4"
        SideBySideBarSeriesLabel4.LineVisible = True
        Series4.Label = SideBySideBarSeriesLabel4
        Series4.Name = "SERIE4"
        Series4.ValueDataMembersSerializable = "SERIE4"
        SideBySideBarSeriesView4.FillStyle.FillMode = DevExpress.XtraCharts.FillMode.Gradient
        RectangleGradientFillOptions4.GradientMode = DevExpress.XtraCharts.RectangleGradientMode.FromCenterHorizontal
        SideBySideBarSeriesView4.FillStyle.Options = RectangleGradientFillOptions4
        Series4.View = SideBySideBarSeriesView4
        Series5.ArgumentDataMember = "DATE5"
        SideBySideBarSeriesLabel5.LineVisible = True
        Series5.Label = SideBySideBarSeriesLabel5
        Series5.Name = "SERIE5"
        Series5.ValueDataMembersSerializable = "SERIE5"
        SideBySideBarSeriesView5.FillStyle.FillMode = DevExpress.XtraCharts.FillMode.Gradient
        RectangleGradientFillOptions5.GradientMode = DevExpress.XtraCharts.RectangleGradientMode.FromCenterHorizontal
        SideBySideBarSeriesView5.FillStyle.Options = RectangleGradientFillOptions5
        Series5.View = SideBySideBarSeriesView5
        Series6.ArgumentDataMember = "DATE6"
        SideBySideBarSeriesLabel6.LineVisible = True
        Series6.Label = SideBySideBarSeriesLabel6
        Series6.Name = "SERIE6"
        Series6.ValueDataMembersSerializable = "SERIE6"
        SideBySideBarSeriesView6.FillStyle.FillMode = DevExpress.XtraCharts.FillMode.Gradient
        RectangleGradientFillOptions6.GradientMode = DevExpress.XtraCharts.RectangleGradientMode.FromCenterHorizontal
        SideBySideBarSeriesView6.FillStyle.Options = RectangleGradientFillOptions6
        Series6.View = SideBySideBarSeriesView6
        Me.ChartControlGraphique.SeriesSerializable = New DevExpress.XtraCharts.Series() {Series1, Series2, Series3, Series4, Series5, Series6}
        SideBySideBarSeriesLabel7.LineVisible = True
        Me.ChartControlGraphique.SeriesTemplate.Label = SideBySideBarSeriesLabel7
        Me.ChartControlGraphique.SideBySideEqualBarWidth = True
        Me.ChartControlGraphique.Size = New System.Drawing.Size(439, 179)
        Me.ChartControlGraphique.TabIndex = 999
        '
        'pnlDateInfo
        '
        Me.pnlDateInfo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlDateInfo.Appearance.BackColor = System.Drawing.Color.White
        Me.pnlDateInfo.Appearance.Options.UseBackColor = True
        Me.pnlDateInfo.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlDateInfo.Controls.Add(Me.lblDateInfo)
        Me.pnlDateInfo.Controls.Add(Me.lblDate)
        Me.pnlDateInfo.Controls.Add(Me.pnlTendance)
        Me.pnlDateInfo.Location = New System.Drawing.Point(5, 1)
        Me.pnlDateInfo.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.pnlDateInfo.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlDateInfo.Name = "pnlDateInfo"
        Me.pnlDateInfo.Size = New System.Drawing.Size(439, 26)
        Me.pnlDateInfo.TabIndex = 999
        '
        'lblDateInfo
        '
        Me.lblDateInfo.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblDateInfo.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDateInfo.Appearance.Options.UseBackColor = True
        Me.lblDateInfo.Appearance.Options.UseFont = True
        Me.lblDateInfo.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblDateInfo.Location = New System.Drawing.Point(60, 0)
        Me.lblDateInfo.Name = "lblDateInfo"
        Me.lblDateInfo.Size = New System.Drawing.Size(94, 26)
        Me.lblDateInfo.TabIndex = 999
        '
        'lblDate
        '
        Me.lblDate.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblDate.Appearance.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDate.Appearance.Options.UseBackColor = True
        Me.lblDate.Appearance.Options.UseForeColor = True
        Me.lblDate.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblDate.Location = New System.Drawing.Point(0, 0)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblDate.Size = New System.Drawing.Size(60, 26)
        Me.lblDate.TabIndex = 999
        Me.lblDate.Text = "Date info :"
        '
        'pnlTendance
        '
        Me.pnlTendance.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnlTendance.Appearance.Options.UseBackColor = True
        Me.pnlTendance.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlTendance.Controls.Add(Me.pctTendance)
        Me.pnlTendance.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlTendance.Location = New System.Drawing.Point(399, 0)
        Me.pnlTendance.Name = "pnlTendance"
        Me.pnlTendance.Size = New System.Drawing.Size(40, 26)
        Me.pnlTendance.TabIndex = 999
        '
        'pctTendance
        '
        Me.pctTendance.BackColor = System.Drawing.SystemColors.Window
        Me.pctTendance.Location = New System.Drawing.Point(5, 4)
        Me.pctTendance.Name = "pctTendance"
        Me.pctTendance.Size = New System.Drawing.Size(32, 17)
        Me.pctTendance.TabIndex = 999
        Me.pctTendance.TabStop = False
        '
        'pnlBoutonCoface
        '
        Me.pnlBoutonCoface.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pnlBoutonCoface.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.pnlBoutonCoface.Appearance.Options.UseBackColor = True
        Me.pnlBoutonCoface.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pnlBoutonCoface.Controls.Add(Me.lblTextExplicatif)
        Me.pnlBoutonCoface.Controls.Add(Me.btnCoface2)
        Me.pnlBoutonCoface.Controls.Add(Me.btnCoface)
        Me.pnlBoutonCoface.Location = New System.Drawing.Point(96, 235)
        Me.pnlBoutonCoface.Name = "pnlBoutonCoface"
        Me.pnlBoutonCoface.Size = New System.Drawing.Size(283, 54)
        Me.pnlBoutonCoface.TabIndex = 1000
        '
        'lblTextExplicatif
        '
        Me.lblTextExplicatif.Location = New System.Drawing.Point(56, 3)
        Me.lblTextExplicatif.Name = "lblTextExplicatif"
        Me.lblTextExplicatif.Size = New System.Drawing.Size(147, 13)
        Me.lblTextExplicatif.TabIndex = 999
        Me.lblTextExplicatif.Text = "Récupération Infos Ellisphere :"
        '
        'btnCoface2
        '
        Me.btnCoface2.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCoface2.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.btnCoface2.Appearance.Options.UseFont = True
        Me.btnCoface2.Appearance.Options.UseForeColor = True
        Me.btnCoface2.CausesValidation = False
        Me.btnCoface2.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnCoface2.Location = New System.Drawing.Point(56, 22)
        Me.btnCoface2.Name = "btnCoface2"
        Me.btnCoface2.Size = New System.Drawing.Size(170, 32)
        Me.btnCoface2.TabIndex = 999
        Me.btnCoface2.TabStop = False
        Me.btnCoface2.Text = "Veuillez patienter svp..."
        Me.btnCoface2.Visible = False
        '
        'btnCoface
        '
        Me.btnCoface.CausesValidation = False
        Me.btnCoface.Image = My.Resources.Resources.logo_ellisphere
        Me.btnCoface.Location = New System.Drawing.Point(56, 22)
        Me.btnCoface.Name = "btnCoface"
        Me.btnCoface.Size = New System.Drawing.Size(170, 32)
        Me.btnCoface.TabIndex = 999
        Me.btnCoface.TabStop = False
        '
        'FormDestinataireDD_B2B
        '
        Me.AllowDrop = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.CancelButton = Me.btnQuitter
        Me.ClientSize = New System.Drawing.Size(1133, 703)
        Me.Controls.Add(Me.XtraScrollableControl1)
        Me.Controls.Add(Me.BarDockControl3)
        Me.Controls.Add(Me.BarDockControl4)
        Me.Controls.Add(Me.BarDockControl2)
        Me.Controls.Add(Me.BarDockControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.HelpButton = True
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormDestinataireDD_B2B"
        Me.Padding = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Destinataire"
        CType(Me.gbxDEST, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxDEST.ResumeLayout(False)
        Me.gbxDEST.PerformLayout()
        CType(Me.txtAdresse2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumTelephone.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboVille.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodePostal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSIREN.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAdresse1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboCodePays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIdentification.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRaisonSociale.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbosCodeDEST, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbxUltimateDebtor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxUltimateDebtor.ResumeLayout(False)
        Me.gbxUltimateDebtor.PerformLayout()
        CType(Me.txtUltimateDebtorIdentification.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbosCodeUltimateDebtorDEST, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUltimateDebtorAdresse1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUltimateDebtorAdresse2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboUltimateDebtorCodePays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbxCompte, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxCompte.ResumeLayout(False)
        Me.gbxCompte.PerformLayout()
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
        CType(Me.cbosCompte, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbxBanque, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxBanque.ResumeLayout(False)
        Me.gbxBanque.PerformLayout()
        CType(Me.txtNomBanque.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlBanque, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBanque.ResumeLayout(False)
        Me.pnlBanque.PerformLayout()
        CType(Me.cboCodePaysBanque, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodeBic.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gbxGroupes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxGroupes.ResumeLayout(False)
        Me.gbxGroupes.PerformLayout()
        CType(Me.txtMotif1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlGridGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlGridGroupe.ResumeLayout(False)
        CType(Me.GridControlGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSetGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewGroupe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RICB_GridViewGroupe_Repere, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RITE_GridViewGroupe_Montant, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RITE_GridViewGroupe_CFONB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RICB_GridViewGroupe_Mandat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lstNomsGroupes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.BarManagerAjouterParametreTest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelSeparMandatsGroupes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelSeparDestCompte, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.xtcDestinataire, System.ComponentModel.ISupportInitialize).EndInit()
        Me.xtcDestinataire.ResumeLayout(False)
        Me.xtpDestinataire.ResumeLayout(False)
        CType(Me.gbxMandats, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxMandats.ResumeLayout(False)
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        CType(Me.GridControlMandat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSetMandat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableMandat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewMandat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ricbMANDAT_TYPE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.riteMANDAT_REF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rideMANDAT_DATE_SIGN.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rideMANDAT_DATE_SIGN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ricbEDITION_MANDAT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ricbMANDAT_ICS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ListBoxControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelSeparComptesMandats, System.ComponentModel.ISupportInitialize).EndInit()
        Me.xtpDestinataireOptions.ResumeLayout(False)
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraScrollableControl1.ResumeLayout(False)
        CType(Me.GridControlSuiviImpaye, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewSuiviImpaye, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControlCoface, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControlCoface.ResumeLayout(False)
        CType(Me.pnlCoface, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlCoface.ResumeLayout(False)
        CType(XyDiagram1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SideBySideBarSeriesLabel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SideBySideBarSeriesView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Series1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SideBySideBarSeriesLabel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SideBySideBarSeriesView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Series2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SideBySideBarSeriesLabel3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SideBySideBarSeriesView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Series3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SideBySideBarSeriesLabel4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SideBySideBarSeriesView4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Series4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SideBySideBarSeriesLabel5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SideBySideBarSeriesView5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Series5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SideBySideBarSeriesLabel6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SideBySideBarSeriesView6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Series6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(SideBySideBarSeriesLabel7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChartControlGraphique, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlDateInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDateInfo.ResumeLayout(False)
        CType(Me.pnlTendance, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTendance.ResumeLayout(False)
        CType(Me.pctTendance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlBoutonCoface, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBoutonCoface.ResumeLayout(False)
        Me.pnlBoutonCoface.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
