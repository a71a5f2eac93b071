Partial Class FormMultiAjoutGroup
    Inherits DevExpress.XtraEditors.XtraForm

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pnlDataGrid2 = New DevExpress.XtraEditors.PanelControl()
        Me.gcBas = New DevExpress.XtraGrid.GridControl()
        Me.gvBas = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colID_gvBas = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCODE_gvBas = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colRS_gvBas = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCOMPTE_gvBas = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colRIBIBAN_gvBas = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colID_ELEMENT_gvBas = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colID_COMPTE_gvBas = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colID_MANDAT_gvBas = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMONTANT_gvBas = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.riteMONTANT = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colDEVISE_gvBas = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.rilueDevise = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colLIBELLE_MOTIF_gvBas = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.riteLibelleMotif = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colREF_gvBas = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.riteRef = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colAUTO_gvBas = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNB_MANDAT_gvBas = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDATE_PREM_PREL_gvBas = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPERIODICITE_gvBas = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTYPE_PREL_AUTO_gvBas = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNB_TOTAL_gvBas = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDATE_DERNIER_PREL_gvBas = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCODE_PAYS_BDF_gvBas = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.rilurCodePaysBDF = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.colQXBANgvBas = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnDeselect = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSelect = New DevExpress.XtraEditors.SimpleButton()
        Me.pnlDataGrid1 = New DevExpress.XtraEditors.PanelControl()
        Me.gcHaut = New DevExpress.XtraGrid.GridControl()
        Me.gvHaut = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colID_gvHaut = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colID_ELEMENT_gvHaut = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colID_COMPTE_gvHaut = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colID_MANDAT_gvHaut = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCODE_gvHaut = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colRS_gvHaut = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCOMPTE_gvHaut = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colRIBIBAN_gvHaut = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNB_MANDAT_gvHaut = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMANDAT_ICS_gvHaut = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colQXBAN = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txtGroupe = New ControlUtil.TextboxAlphaNum()
        Me.lblSociete = New DevExpress.XtraEditors.LabelControl()
        Me.lblElements = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.btnQuitter = New DevExpress.XtraEditors.SimpleButton()
        Me.btnValider = New DevExpress.XtraEditors.SimpleButton()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.seMontant = New DevExpress.XtraEditors.SpinEdit()
        Me.lueCodePaysBDF = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblCodePaysBDF = New DevExpress.XtraEditors.LabelControl()
        Me.pcPrelAuto = New DevExpress.XtraEditors.PanelControl()
        Me.txtPeriodicite = New ControlUtil.TextboxNum()
        Me.txtNombreTotal = New ControlUtil.TextboxNum()
        Me.cbPrelAuto = New DevExpress.XtraEditors.CheckEdit()
        Me.deDernierPrel = New DevExpress.XtraEditors.DateEdit()
        Me.cbDernierPrelEn = New DevExpress.XtraEditors.CheckEdit()
        Me.cbNombreTotal = New DevExpress.XtraEditors.CheckEdit()
        Me.cbPrelPermanent = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.dePremierPrel = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.txtReference = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.txtLibelleMotif = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.lueDevise = New DevExpress.XtraEditors.LookUpEdit()
        Me.cbICS = New DevExpress.XtraEditors.CheckEdit()
        Me.cboICS = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.DataSet1 = New System.Data.DataSet()
        Me.objTableMANDAT_ICS = New System.Data.DataTable()
        Me.colMANDAT_ICS = New System.Data.DataColumn()
        Me.objTableGrilleBas = New System.Data.DataTable()
        Me.ID_objTableGrilleBas = New System.Data.DataColumn()
        Me.RS_objTableGrilleBas = New System.Data.DataColumn()
        Me.COMPTE_objTableGrilleBas = New System.Data.DataColumn()
        Me.RIBIBAN_objTableGrilleBas = New System.Data.DataColumn()
        Me.MANDAT_ICS_objTableGrilleBas = New System.Data.DataColumn()
        Me.MONTANT_objTableGrilleBas = New System.Data.DataColumn()
        Me.LIBELLE_MOTIF_objTableGrilleBas = New System.Data.DataColumn()
        Me.REF_objTableGrilleBas = New System.Data.DataColumn()
        Me.ID_COMPTE_objTableGrilleBas = New System.Data.DataColumn()
        Me.ID_MANDAT_objTableGrilleBas = New System.Data.DataColumn()
        Me.AUTO_objTableGrilleBas = New System.Data.DataColumn()
        Me.CODE_objTableGrilleBas = New System.Data.DataColumn()
        Me.DEVISE_objTableGrilleBas = New System.Data.DataColumn()
        Me.NB_MANDAT_objTableGrilleBas = New System.Data.DataColumn()
        Me.DATE_PREM_PREL_objTableGrilleBas = New System.Data.DataColumn()
        Me.PERIODICITE_objTableGrilleBas = New System.Data.DataColumn()
        Me.TYPE_PREL_AUTO_objTableGrilleBas = New System.Data.DataColumn()
        Me.NB_TOTAL_objTableGrilleBas = New System.Data.DataColumn()
        Me.DATE_DERNIER_PREL_objTableGrilleBas = New System.Data.DataColumn()
        Me.ID_ELEMENT_objTableGrilleBas = New System.Data.DataColumn()
        Me.CODE_PAYS_BDF_objTableGrilleBas = New System.Data.DataColumn()
        Me.QXBAN_objTableGrilleBas = New System.Data.DataColumn()
        Me.chkSMRPaiementImmediat = New DevExpress.XtraEditors.CheckEdit()
        Me.chkSMRModifMontantAccepte = New DevExpress.XtraEditors.CheckEdit()
        Me.lblSMRNbJoursAvantExp = New DevExpress.XtraEditors.LabelControl()
        Me.txtSMRNbJoursAvantExp = New DevExpress.XtraEditors.TextEdit()
        Me.PAIEMENT_IMMEDIAT_objTableGrilleBas = New System.Data.DataColumn()
        Me.MODIF_MONTANT_objTableGrilleBas = New System.Data.DataColumn()
        Me.NB_JOURS_AVANT_EXP_objTableGrilleBas = New System.Data.DataColumn()
        Me.colPAIEMENT_IMMEDIAT = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMODIF_MONTANT = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNB_JOURS_AVANT_EXP = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPAIEMENT_IMMEDIATgvBas = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMODIF_MONTANTgvBas = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNB_JOURS_AVANT_EXPgvbas = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.pnlDataGrid2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDataGrid2.SuspendLayout()
        CType(Me.gcBas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvBas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.riteMONTANT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rilueDevise, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.riteLibelleMotif, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.riteRef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rilurCodePaysBDF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlDataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDataGrid1.SuspendLayout()
        CType(Me.gcHaut, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvHaut, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGroupe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.seMontant.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lueCodePaysBDF.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pcPrelAuto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pcPrelAuto.SuspendLayout()
        CType(Me.txtPeriodicite.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNombreTotal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbPrelAuto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deDernierPrel.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.deDernierPrel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbDernierPrelEn.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbNombreTotal.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbPrelPermanent.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dePremierPrel.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dePremierPrel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReference.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLibelleMotif.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lueDevise.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbICS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboICS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.objTableMANDAT_ICS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.objTableGrilleBas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSMRPaiementImmediat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSMRModifMontantAccepte.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSMRNbJoursAvantExp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlDataGrid2
        '
        Me.pnlDataGrid2.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pnlDataGrid2.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(193, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.pnlDataGrid2.Appearance.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.pnlDataGrid2.Appearance.Options.UseBorderColor = True
        Me.pnlDataGrid2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.pnlDataGrid2.Controls.Add(Me.gcBas)
        Me.pnlDataGrid2.Location = New System.Drawing.Point(17, 434)
        Me.pnlDataGrid2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.pnlDataGrid2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlDataGrid2.Name = "pnlDataGrid2"
        Me.pnlDataGrid2.Size = New System.Drawing.Size(970, 195)
        Me.pnlDataGrid2.TabIndex = 999
        '
        'gcBas
        '
        Me.gcBas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcBas.Location = New System.Drawing.Point(2, 2)
        Me.gcBas.MainView = Me.gvBas
        Me.gcBas.Name = "gcBas"
        Me.gcBas.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.rilueDevise, Me.riteLibelleMotif, Me.riteRef, Me.riteMONTANT, Me.rilurCodePaysBDF})
        Me.gcBas.Size = New System.Drawing.Size(966, 191)
        Me.gcBas.TabIndex = 18
        Me.gcBas.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvBas})
        '
        'gvBas
        '
        Me.gvBas.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colID_gvBas, Me.colCODE_gvBas, Me.colRS_gvBas, Me.colCOMPTE_gvBas, Me.colRIBIBAN_gvBas, Me.colID_ELEMENT_gvBas, Me.colID_COMPTE_gvBas, Me.colID_MANDAT_gvBas, Me.colMONTANT_gvBas, Me.colDEVISE_gvBas, Me.colLIBELLE_MOTIF_gvBas, Me.colREF_gvBas, Me.colAUTO_gvBas, Me.colNB_MANDAT_gvBas, Me.colDATE_PREM_PREL_gvBas, Me.colPERIODICITE_gvBas, Me.colTYPE_PREL_AUTO_gvBas, Me.colNB_TOTAL_gvBas, Me.colDATE_DERNIER_PREL_gvBas, Me.colCODE_PAYS_BDF_gvBas, Me.colQXBANgvBas, Me.colPAIEMENT_IMMEDIATgvBas, Me.colMODIF_MONTANTgvBas, Me.colNB_JOURS_AVANT_EXPgvbas})
        Me.gvBas.GridControl = Me.gcBas
        Me.gvBas.Name = "gvBas"
        Me.gvBas.OptionsMenu.EnableColumnMenu = False
        Me.gvBas.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gvBas.OptionsSelection.MultiSelect = True
        Me.gvBas.OptionsView.ShowGroupPanel = False
        Me.gvBas.OptionsView.ShowIndicator = False
        Me.gvBas.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colCODE_gvBas, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colID_gvBas
        '
        Me.colID_gvBas.FieldName = "ID"
        Me.colID_gvBas.Name = "colID_gvBas"
        Me.colID_gvBas.OptionsColumn.AllowEdit = False
        Me.colID_gvBas.OptionsFilter.AllowFilter = False
        '
        'colCODE_gvBas
        '
        Me.colCODE_gvBas.Caption = "Code"
        Me.colCODE_gvBas.FieldName = "CODE"
        Me.colCODE_gvBas.Name = "colCODE_gvBas"
        Me.colCODE_gvBas.OptionsColumn.AllowEdit = False
        Me.colCODE_gvBas.OptionsFilter.AllowFilter = False
        Me.colCODE_gvBas.Visible = True
        Me.colCODE_gvBas.VisibleIndex = 0
        Me.colCODE_gvBas.Width = 109
        '
        'colRS_gvBas
        '
        Me.colRS_gvBas.Caption = "Nom ou raison sociale"
        Me.colRS_gvBas.FieldName = "RS"
        Me.colRS_gvBas.Name = "colRS_gvBas"
        Me.colRS_gvBas.OptionsColumn.AllowEdit = False
        Me.colRS_gvBas.OptionsFilter.AllowFilter = False
        Me.colRS_gvBas.Visible = True
        Me.colRS_gvBas.VisibleIndex = 1
        Me.colRS_gvBas.Width = 111
        '
        'colCOMPTE_gvBas
        '
        Me.colCOMPTE_gvBas.Caption = "Compte(s)"
        Me.colCOMPTE_gvBas.FieldName = "COMPTE"
        Me.colCOMPTE_gvBas.Name = "colCOMPTE_gvBas"
        Me.colCOMPTE_gvBas.OptionsColumn.AllowEdit = False
        Me.colCOMPTE_gvBas.Visible = True
        Me.colCOMPTE_gvBas.VisibleIndex = 2
        Me.colCOMPTE_gvBas.Width = 122
        '
        'colRIBIBAN_gvBas
        '
        Me.colRIBIBAN_gvBas.Caption = "RIB / IBAN"
        Me.colRIBIBAN_gvBas.FieldName = "RIBIBAN"
        Me.colRIBIBAN_gvBas.Name = "colRIBIBAN_gvBas"
        Me.colRIBIBAN_gvBas.OptionsColumn.AllowEdit = False
        '
        'colID_ELEMENT_gvBas
        '
        Me.colID_ELEMENT_gvBas.Caption = "ID_ELEMENT"
        Me.colID_ELEMENT_gvBas.FieldName = "ID_ELEMENT"
        Me.colID_ELEMENT_gvBas.Name = "colID_ELEMENT_gvBas"
        '
        'colID_COMPTE_gvBas
        '
        Me.colID_COMPTE_gvBas.Caption = "ID_COMPTE"
        Me.colID_COMPTE_gvBas.FieldName = "ID_COMPTE"
        Me.colID_COMPTE_gvBas.Name = "colID_COMPTE_gvBas"
        Me.colID_COMPTE_gvBas.OptionsColumn.AllowEdit = False
        '
        'colID_MANDAT_gvBas
        '
        Me.colID_MANDAT_gvBas.Caption = "ID_MANDAT"
        Me.colID_MANDAT_gvBas.FieldName = "ID_MANDAT"
        Me.colID_MANDAT_gvBas.Name = "colID_MANDAT_gvBas"
        Me.colID_MANDAT_gvBas.OptionsColumn.AllowEdit = False
        '
        'colMONTANT_gvBas
        '
        Me.colMONTANT_gvBas.AppearanceCell.Options.UseTextOptions = True
        Me.colMONTANT_gvBas.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colMONTANT_gvBas.AppearanceHeader.Options.UseTextOptions = True
        Me.colMONTANT_gvBas.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colMONTANT_gvBas.Caption = "Montant"
        Me.colMONTANT_gvBas.ColumnEdit = Me.riteMONTANT
        Me.colMONTANT_gvBas.FieldName = "MONTANT"
        Me.colMONTANT_gvBas.Name = "colMONTANT_gvBas"
        Me.colMONTANT_gvBas.Visible = True
        Me.colMONTANT_gvBas.VisibleIndex = 3
        Me.colMONTANT_gvBas.Width = 90
        '
        'riteMONTANT
        '
        Me.riteMONTANT.AutoHeight = False
        Me.riteMONTANT.DisplayFormat.FormatString = "n"
        Me.riteMONTANT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.riteMONTANT.Name = "riteMONTANT"
        '
        'colDEVISE_gvBas
        '
        Me.colDEVISE_gvBas.Caption = "Devise"
        Me.colDEVISE_gvBas.ColumnEdit = Me.rilueDevise
        Me.colDEVISE_gvBas.FieldName = "DEVISE"
        Me.colDEVISE_gvBas.Name = "colDEVISE_gvBas"
        Me.colDEVISE_gvBas.OptionsColumn.AllowEdit = False
        Me.colDEVISE_gvBas.Visible = True
        Me.colDEVISE_gvBas.VisibleIndex = 4
        Me.colDEVISE_gvBas.Width = 66
        '
        'rilueDevise
        '
        Me.rilueDevise.AutoHeight = False
        Me.rilueDevise.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.rilueDevise.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DEV_INTITULE_DEVISE2", 100, "Code")})
        Me.rilueDevise.Name = "rilueDevise"
        Me.rilueDevise.NullText = ""
        Me.rilueDevise.ShowFooter = False
        Me.rilueDevise.ShowHeader = False
        '
        'colLIBELLE_MOTIF_gvBas
        '
        Me.colLIBELLE_MOTIF_gvBas.Caption = "Libelle / Motif"
        Me.colLIBELLE_MOTIF_gvBas.ColumnEdit = Me.riteLibelleMotif
        Me.colLIBELLE_MOTIF_gvBas.FieldName = "LIBELLE_MOTIF"
        Me.colLIBELLE_MOTIF_gvBas.Name = "colLIBELLE_MOTIF_gvBas"
        Me.colLIBELLE_MOTIF_gvBas.Visible = True
        Me.colLIBELLE_MOTIF_gvBas.VisibleIndex = 5
        Me.colLIBELLE_MOTIF_gvBas.Width = 139
        '
        'riteLibelleMotif
        '
        Me.riteLibelleMotif.AutoHeight = False
        Me.riteLibelleMotif.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.riteLibelleMotif.Name = "riteLibelleMotif"
        '
        'colREF_gvBas
        '
        Me.colREF_gvBas.Caption = "Référence"
        Me.colREF_gvBas.ColumnEdit = Me.riteRef
        Me.colREF_gvBas.FieldName = "REF"
        Me.colREF_gvBas.Name = "colREF_gvBas"
        Me.colREF_gvBas.Visible = True
        Me.colREF_gvBas.VisibleIndex = 6
        Me.colREF_gvBas.Width = 149
        '
        'riteRef
        '
        Me.riteRef.AutoHeight = False
        Me.riteRef.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.riteRef.Name = "riteRef"
        '
        'colAUTO_gvBas
        '
        Me.colAUTO_gvBas.Caption = "Prel. Auto"
        Me.colAUTO_gvBas.FieldName = "AUTO"
        Me.colAUTO_gvBas.Name = "colAUTO_gvBas"
        Me.colAUTO_gvBas.OptionsColumn.AllowEdit = False
        Me.colAUTO_gvBas.Visible = True
        Me.colAUTO_gvBas.VisibleIndex = 7
        Me.colAUTO_gvBas.Width = 60
        '
        'colNB_MANDAT_gvBas
        '
        Me.colNB_MANDAT_gvBas.Caption = "NB_MANDAT"
        Me.colNB_MANDAT_gvBas.FieldName = "NB_MANDAT"
        Me.colNB_MANDAT_gvBas.Name = "colNB_MANDAT_gvBas"
        Me.colNB_MANDAT_gvBas.OptionsColumn.AllowEdit = False
        '
        'colDATE_PREM_PREL_gvBas
        '
        Me.colDATE_PREM_PREL_gvBas.Caption = "DATE_PREM_PREL"
        Me.colDATE_PREM_PREL_gvBas.FieldName = "DATE_PREM_PREL"
        Me.colDATE_PREM_PREL_gvBas.Name = "colDATE_PREM_PREL_gvBas"
        Me.colDATE_PREM_PREL_gvBas.OptionsColumn.AllowEdit = False
        '
        'colPERIODICITE_gvBas
        '
        Me.colPERIODICITE_gvBas.Caption = "PERIODICITE"
        Me.colPERIODICITE_gvBas.FieldName = "PERIODICITE"
        Me.colPERIODICITE_gvBas.Name = "colPERIODICITE_gvBas"
        Me.colPERIODICITE_gvBas.OptionsColumn.AllowEdit = False
        '
        'colTYPE_PREL_AUTO_gvBas
        '
        Me.colTYPE_PREL_AUTO_gvBas.Caption = "TYPE_PREL_AUTO"
        Me.colTYPE_PREL_AUTO_gvBas.FieldName = "TYPE_PREL_AUTO"
        Me.colTYPE_PREL_AUTO_gvBas.Name = "colTYPE_PREL_AUTO_gvBas"
        Me.colTYPE_PREL_AUTO_gvBas.OptionsColumn.AllowEdit = False
        '
        'colNB_TOTAL_gvBas
        '
        Me.colNB_TOTAL_gvBas.Caption = "NB_TOTAL"
        Me.colNB_TOTAL_gvBas.FieldName = "NB_TOTAL"
        Me.colNB_TOTAL_gvBas.Name = "colNB_TOTAL_gvBas"
        Me.colNB_TOTAL_gvBas.OptionsColumn.AllowEdit = False
        '
        'colDATE_DERNIER_PREL_gvBas
        '
        Me.colDATE_DERNIER_PREL_gvBas.Caption = "DATE_DERNIER_PREL"
        Me.colDATE_DERNIER_PREL_gvBas.FieldName = "DATE_DERNIER_PREL"
        Me.colDATE_DERNIER_PREL_gvBas.Name = "colDATE_DERNIER_PREL_gvBas"
        Me.colDATE_DERNIER_PREL_gvBas.OptionsColumn.AllowEdit = False
        '
        'colCODE_PAYS_BDF_gvBas
        '
        Me.colCODE_PAYS_BDF_gvBas.Caption = "Code pays BDF"
        Me.colCODE_PAYS_BDF_gvBas.ColumnEdit = Me.rilurCodePaysBDF
        Me.colCODE_PAYS_BDF_gvBas.FieldName = "CODE_PAYS_BDF"
        Me.colCODE_PAYS_BDF_gvBas.Name = "colCODE_PAYS_BDF_gvBas"
        Me.colCODE_PAYS_BDF_gvBas.Visible = True
        Me.colCODE_PAYS_BDF_gvBas.VisibleIndex = 8
        Me.colCODE_PAYS_BDF_gvBas.Width = 100
        '
        'rilurCodePaysBDF
        '
        Me.rilurCodePaysBDF.AutoHeight = False
        Me.rilurCodePaysBDF.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.rilurCodePaysBDF.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DEV_INTITULE_PAYS", 100, "Intitulé"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DEV_ISO_PAYS", "Code", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default])})
        Me.rilurCodePaysBDF.DisplayMember = "DEV_INTITULE_PAYS"
        Me.rilurCodePaysBDF.Name = "rilurCodePaysBDF"
        Me.rilurCodePaysBDF.NullText = ""
        Me.rilurCodePaysBDF.ShowFooter = False
        Me.rilurCodePaysBDF.ShowHeader = False
        Me.rilurCodePaysBDF.ValueMember = "DEV_ISO_PAYS"
        '
        'colQXBANgvBas
        '
        Me.colQXBANgvBas.Caption = "QXBAN"
        Me.colQXBANgvBas.FieldName = "QXBAN"
        Me.colQXBANgvBas.Name = "colQXBANgvBas"
        '
        'btnDeselect
        '
        Me.btnDeselect.Image = My.Resources.Resources.arrow_up_blue_24_24
        Me.btnDeselect.Location = New System.Drawing.Point(515, 403)
        Me.btnDeselect.Name = "btnDeselect"
        Me.btnDeselect.Size = New System.Drawing.Size(31, 25)
        Me.btnDeselect.TabIndex = 17
        '
        'btnSelect
        '
        Me.btnSelect.Image = My.Resources.Resources.arrow_down_blue_24_24
        Me.btnSelect.Location = New System.Drawing.Point(449, 403)
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.Size = New System.Drawing.Size(33, 24)
        Me.btnSelect.TabIndex = 16
        '
        'pnlDataGrid1
        '
        Me.pnlDataGrid1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pnlDataGrid1.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(193, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.pnlDataGrid1.Appearance.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.pnlDataGrid1.Appearance.Options.UseBorderColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.pnlDataGrid1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.pnlDataGrid1.Controls.Add(Me.gcHaut)
        Me.pnlDataGrid1.Location = New System.Drawing.Point(19, 193)
        Me.pnlDataGrid1.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.pnlDataGrid1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlDataGrid1.Name = "pnlDataGrid1"
        Me.pnlDataGrid1.Size = New System.Drawing.Size(966, 204)
        Me.pnlDataGrid1.TabIndex = 999
        '
        'gcHaut
        '
        Me.gcHaut.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gcHaut.Location = New System.Drawing.Point(2, 2)
        Me.gcHaut.MainView = Me.gvHaut
        Me.gcHaut.Name = "gcHaut"
        Me.gcHaut.Size = New System.Drawing.Size(962, 200)
        Me.gcHaut.TabIndex = 15
        Me.gcHaut.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvHaut})
        '
        'gvHaut
        '
        Me.gvHaut.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colID_gvHaut, Me.colID_ELEMENT_gvHaut, Me.colID_COMPTE_gvHaut, Me.colID_MANDAT_gvHaut, Me.colCODE_gvHaut, Me.colRS_gvHaut, Me.colCOMPTE_gvHaut, Me.colRIBIBAN_gvHaut, Me.colNB_MANDAT_gvHaut, Me.colMANDAT_ICS_gvHaut, Me.colQXBAN, Me.colPAIEMENT_IMMEDIAT, Me.colMODIF_MONTANT, Me.colNB_JOURS_AVANT_EXP})
        Me.gvHaut.GridControl = Me.gcHaut
        Me.gvHaut.Name = "gvHaut"
        Me.gvHaut.OptionsBehavior.Editable = False
        Me.gvHaut.OptionsMenu.EnableColumnMenu = False
        Me.gvHaut.OptionsNavigation.AutoFocusNewRow = True
        Me.gvHaut.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gvHaut.OptionsSelection.MultiSelect = True
        Me.gvHaut.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.gvHaut.OptionsView.ShowGroupPanel = False
        Me.gvHaut.OptionsView.ShowIndicator = False
        Me.gvHaut.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colCODE_gvHaut, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colID_gvHaut
        '
        Me.colID_gvHaut.FieldName = "ID"
        Me.colID_gvHaut.Name = "colID_gvHaut"
        Me.colID_gvHaut.OptionsFilter.AllowFilter = False
        '
        'colID_ELEMENT_gvHaut
        '
        Me.colID_ELEMENT_gvHaut.Caption = "ID_ELEMENT"
        Me.colID_ELEMENT_gvHaut.FieldName = "ID_ELEMENT"
        Me.colID_ELEMENT_gvHaut.Name = "colID_ELEMENT_gvHaut"
        '
        'colID_COMPTE_gvHaut
        '
        Me.colID_COMPTE_gvHaut.Caption = "ID_COMPTE"
        Me.colID_COMPTE_gvHaut.FieldName = "ID_COMPTE"
        Me.colID_COMPTE_gvHaut.Name = "colID_COMPTE_gvHaut"
        '
        'colID_MANDAT_gvHaut
        '
        Me.colID_MANDAT_gvHaut.Caption = "ID_MANDAT"
        Me.colID_MANDAT_gvHaut.FieldName = "ID_MANDAT"
        Me.colID_MANDAT_gvHaut.Name = "colID_MANDAT_gvHaut"
        '
        'colCODE_gvHaut
        '
        Me.colCODE_gvHaut.Caption = "Code"
        Me.colCODE_gvHaut.FieldName = "CODE"
        Me.colCODE_gvHaut.Name = "colCODE_gvHaut"
        Me.colCODE_gvHaut.OptionsFilter.AllowFilter = False
        Me.colCODE_gvHaut.Visible = True
        Me.colCODE_gvHaut.VisibleIndex = 0
        Me.colCODE_gvHaut.Width = 250
        '
        'colRS_gvHaut
        '
        Me.colRS_gvHaut.Caption = "Nom ou raison sociale"
        Me.colRS_gvHaut.FieldName = "RS"
        Me.colRS_gvHaut.Name = "colRS_gvHaut"
        Me.colRS_gvHaut.OptionsFilter.AllowFilter = False
        Me.colRS_gvHaut.Visible = True
        Me.colRS_gvHaut.VisibleIndex = 1
        Me.colRS_gvHaut.Width = 261
        '
        'colCOMPTE_gvHaut
        '
        Me.colCOMPTE_gvHaut.Caption = "Compte(s)"
        Me.colCOMPTE_gvHaut.FieldName = "COMPTE"
        Me.colCOMPTE_gvHaut.Name = "colCOMPTE_gvHaut"
        Me.colCOMPTE_gvHaut.Visible = True
        Me.colCOMPTE_gvHaut.VisibleIndex = 2
        Me.colCOMPTE_gvHaut.Width = 336
        '
        'colRIBIBAN_gvHaut
        '
        Me.colRIBIBAN_gvHaut.Caption = "RIB / IBAN"
        Me.colRIBIBAN_gvHaut.FieldName = "RIBIBAN"
        Me.colRIBIBAN_gvHaut.Name = "colRIBIBAN_gvHaut"
        '
        'colNB_MANDAT_gvHaut
        '
        Me.colNB_MANDAT_gvHaut.Caption = "Nb. Mandats"
        Me.colNB_MANDAT_gvHaut.FieldName = "NB_MANDAT"
        Me.colNB_MANDAT_gvHaut.Name = "colNB_MANDAT_gvHaut"
        Me.colNB_MANDAT_gvHaut.Visible = True
        Me.colNB_MANDAT_gvHaut.VisibleIndex = 3
        Me.colNB_MANDAT_gvHaut.Width = 111
        '
        'colMANDAT_ICS_gvHaut
        '
        Me.colMANDAT_ICS_gvHaut.Caption = "ICS"
        Me.colMANDAT_ICS_gvHaut.FieldName = "MANDAT_ICS"
        Me.colMANDAT_ICS_gvHaut.Name = "colMANDAT_ICS_gvHaut"
        '
        'colQXBAN
        '
        Me.colQXBAN.Caption = "QXBAN"
        Me.colQXBAN.FieldName = "QXBAN"
        Me.colQXBAN.Name = "colQXBAN"
        Me.colQXBAN.Visible = True
        Me.colQXBAN.VisibleIndex = 4
        '
        'txtGroupe
        '
        Me.txtGroupe.AutoriserCaractEspace = True
        Me.txtGroupe.AutoriserCaractNonAlphaNum = True
        Me.txtGroupe.AutoriserCaractNonAlphaNumSEPA = False
        Me.txtGroupe.AutoriserCaractSpeciaux = New String(0) {Nothing}
        Me.txtGroupe.CausesValidation = False
        Me.txtGroupe.CharacterCasing = "Upper"
        Me.txtGroupe.EditValue = ""
        Me.txtGroupe.Location = New System.Drawing.Point(211, 16)
        Me.txtGroupe.MaxLength = 35
        Me.txtGroupe.Name = "txtGroupe"
        Me.txtGroupe.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtGroupe.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtGroupe.Properties.MaxLength = 35
        Me.txtGroupe.Properties.ReadOnly = True
        Me.txtGroupe.ReadOnlyTexte = True
        Me.txtGroupe.Size = New System.Drawing.Size(460, 20)
        Me.txtGroupe.TabIndex = 0
        Me.txtGroupe.TabStop = False
        Me.txtGroupe.TextAlign = ""
        '
        'lblSociete
        '
        Me.lblSociete.Location = New System.Drawing.Point(23, 19)
        Me.lblSociete.Name = "lblSociete"
        Me.lblSociete.Size = New System.Drawing.Size(177, 13)
        Me.lblSociete.TabIndex = 999
        Me.lblSociete.Text = "Groupe auquel ajouter les éléments :"
        '
        'lblElements
        '
        Me.lblElements.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblElements.Appearance.Options.UseFont = True
        Me.lblElements.Location = New System.Drawing.Point(19, 170)
        Me.lblElements.Name = "lblElements"
        Me.lblElements.Size = New System.Drawing.Size(262, 13)
        Me.lblElements.TabIndex = 999
        Me.lblElements.Text = "Sélectionnez les éléments à ajouter au groupe"
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.LabelControl4)
        Me.PanelControl1.Controls.Add(Me.btnQuitter)
        Me.PanelControl1.Controls.Add(Me.btnValider)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(4, 638)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(996, 40)
        Me.PanelControl1.TabIndex = 999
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
        Me.LabelControl4.Size = New System.Drawing.Size(996, 3)
        Me.LabelControl4.TabIndex = 999
        '
        'btnQuitter
        '
        Me.btnQuitter.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnQuitter.Location = New System.Drawing.Point(511, 7)
        Me.btnQuitter.Name = "btnQuitter"
        Me.btnQuitter.Size = New System.Drawing.Size(80, 25)
        Me.btnQuitter.TabIndex = 20
        Me.btnQuitter.Text = "Annuler"
        '
        'btnValider
        '
        Me.btnValider.CausesValidation = False
        Me.btnValider.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnValider.Location = New System.Drawing.Point(395, 7)
        Me.btnValider.Name = "btnValider"
        Me.btnValider.Size = New System.Drawing.Size(80, 25)
        Me.btnValider.TabIndex = 19
        Me.btnValider.Text = "Valider"
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.lblSMRNbJoursAvantExp)
        Me.GroupControl1.Controls.Add(Me.txtSMRNbJoursAvantExp)
        Me.GroupControl1.Controls.Add(Me.chkSMRModifMontantAccepte)
        Me.GroupControl1.Controls.Add(Me.chkSMRPaiementImmediat)
        Me.GroupControl1.Controls.Add(Me.seMontant)
        Me.GroupControl1.Controls.Add(Me.pcPrelAuto)
        Me.GroupControl1.Controls.Add(Me.LabelControl5)
        Me.GroupControl1.Controls.Add(Me.LabelControl3)
        Me.GroupControl1.Controls.Add(Me.txtReference)
        Me.GroupControl1.Controls.Add(Me.LabelControl2)
        Me.GroupControl1.Controls.Add(Me.txtLibelleMotif)
        Me.GroupControl1.Controls.Add(Me.LabelControl1)
        Me.GroupControl1.Controls.Add(Me.lueDevise)
        Me.GroupControl1.Location = New System.Drawing.Point(19, 43)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(963, 118)
        Me.GroupControl1.TabIndex = 1001
        Me.GroupControl1.Text = "Données communes"
        '
        'seMontant
        '
        Me.seMontant.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.seMontant.Location = New System.Drawing.Point(65, 34)
        Me.seMontant.Name = "seMontant"
        Me.seMontant.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.seMontant.Properties.Mask.EditMask = "#,###,###,##0.00"
        Me.seMontant.Properties.Mask.SaveLiteral = False
        Me.seMontant.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.seMontant.Properties.MaxValue = New Decimal(New Integer() {-727379969, 232, 0, 131072})
        Me.seMontant.Size = New System.Drawing.Size(115, 20)
        Me.seMontant.TabIndex = 1
        '
        'lueCodePaysBDF
        '
        Me.lueCodePaysBDF.Location = New System.Drawing.Point(776, 16)
        Me.lueCodePaysBDF.Name = "lueCodePaysBDF"
        Me.lueCodePaysBDF.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueCodePaysBDF.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DEV_INTITULE_PAYS", 100, "Intitulé"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DEV_ISO_PAYS", "Code", 20, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.[Default])})
        Me.lueCodePaysBDF.Properties.DisplayMember = "DEV_INTITULE_PAYS"
        Me.lueCodePaysBDF.Properties.NullText = ""
        Me.lueCodePaysBDF.Properties.ShowFooter = False
        Me.lueCodePaysBDF.Properties.ShowHeader = False
        Me.lueCodePaysBDF.Properties.ValueMember = "DEV_ISO_PAYS"
        Me.lueCodePaysBDF.Size = New System.Drawing.Size(180, 20)
        Me.lueCodePaysBDF.TabIndex = 1010
        '
        'lblCodePaysBDF
        '
        Me.lblCodePaysBDF.Location = New System.Drawing.Point(693, 19)
        Me.lblCodePaysBDF.Name = "lblCodePaysBDF"
        Me.lblCodePaysBDF.Size = New System.Drawing.Size(77, 13)
        Me.lblCodePaysBDF.TabIndex = 1009
        Me.lblCodePaysBDF.Text = "Code pays BDF:"
        '
        'pcPrelAuto
        '
        Me.pcPrelAuto.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.pcPrelAuto.Controls.Add(Me.txtPeriodicite)
        Me.pcPrelAuto.Controls.Add(Me.txtNombreTotal)
        Me.pcPrelAuto.Controls.Add(Me.cbPrelAuto)
        Me.pcPrelAuto.Controls.Add(Me.deDernierPrel)
        Me.pcPrelAuto.Controls.Add(Me.cbDernierPrelEn)
        Me.pcPrelAuto.Controls.Add(Me.cbNombreTotal)
        Me.pcPrelAuto.Controls.Add(Me.cbPrelPermanent)
        Me.pcPrelAuto.Controls.Add(Me.LabelControl7)
        Me.pcPrelAuto.Controls.Add(Me.LabelControl6)
        Me.pcPrelAuto.Controls.Add(Me.dePremierPrel)
        Me.pcPrelAuto.Location = New System.Drawing.Point(480, 24)
        Me.pcPrelAuto.Name = "pcPrelAuto"
        Me.pcPrelAuto.Size = New System.Drawing.Size(475, 78)
        Me.pcPrelAuto.TabIndex = 1008
        '
        'txtPeriodicite
        '
        Me.txtPeriodicite.AutoriserCaractEspace = False
        Me.txtPeriodicite.AutoriserDecimales = False
        Me.txtPeriodicite.CharacterCasing = "Upper"
        Me.txtPeriodicite.EditValue = ""
        Me.txtPeriodicite.Enabled = False
        Me.txtPeriodicite.Location = New System.Drawing.Point(104, 51)
        Me.txtPeriodicite.LongPartieEntiere = 0
        Me.txtPeriodicite.MaxLength = 5
        Me.txtPeriodicite.Name = "txtPeriodicite"
        Me.txtPeriodicite.NbDecimales = 0
        Me.txtPeriodicite.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtPeriodicite.Properties.Appearance.Options.UseTextOptions = True
        Me.txtPeriodicite.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtPeriodicite.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtPeriodicite.Properties.MaxLength = 3
        Me.txtPeriodicite.ReadOnlyTexte = False
        Me.txtPeriodicite.Size = New System.Drawing.Size(100, 20)
        Me.txtPeriodicite.TabIndex = 7
        Me.txtPeriodicite.TextAlign = "right"
        '
        'txtNombreTotal
        '
        Me.txtNombreTotal.AutoriserCaractEspace = False
        Me.txtNombreTotal.AutoriserDecimales = False
        Me.txtNombreTotal.CharacterCasing = "Upper"
        Me.txtNombreTotal.EditValue = ""
        Me.txtNombreTotal.Enabled = False
        Me.txtNombreTotal.Location = New System.Drawing.Point(387, 29)
        Me.txtNombreTotal.LongPartieEntiere = 0
        Me.txtNombreTotal.MaxLength = 5
        Me.txtNombreTotal.Name = "txtNombreTotal"
        Me.txtNombreTotal.NbDecimales = 0
        Me.txtNombreTotal.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtNombreTotal.Properties.Appearance.Options.UseTextOptions = True
        Me.txtNombreTotal.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txtNombreTotal.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtNombreTotal.Properties.MaxLength = 3
        Me.txtNombreTotal.ReadOnlyTexte = False
        Me.txtNombreTotal.Size = New System.Drawing.Size(70, 20)
        Me.txtNombreTotal.TabIndex = 11
        Me.txtNombreTotal.TextAlign = "right"
        '
        'cbPrelAuto
        '
        Me.cbPrelAuto.Location = New System.Drawing.Point(17, 2)
        Me.cbPrelAuto.Name = "cbPrelAuto"
        Me.cbPrelAuto.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPrelAuto.Properties.Appearance.Options.UseFont = True
        Me.cbPrelAuto.Properties.Caption = "Prélèvement automatique"
        Me.cbPrelAuto.Size = New System.Drawing.Size(187, 19)
        Me.cbPrelAuto.TabIndex = 5
        '
        'deDernierPrel
        '
        Me.deDernierPrel.EditValue = Nothing
        Me.deDernierPrel.Enabled = False
        Me.deDernierPrel.Location = New System.Drawing.Point(387, 54)
        Me.deDernierPrel.Name = "deDernierPrel"
        Me.deDernierPrel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.deDernierPrel.Properties.Mask.EditMask = "MM/yyyy"
        Me.deDernierPrel.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.DateTimeAdvancingCaret
        Me.deDernierPrel.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.deDernierPrel.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.deDernierPrel.Size = New System.Drawing.Size(70, 20)
        Me.deDernierPrel.TabIndex = 12
        '
        'cbDernierPrelEn
        '
        Me.cbDernierPrelEn.Enabled = False
        Me.cbDernierPrelEn.Location = New System.Drawing.Point(238, 54)
        Me.cbDernierPrelEn.Name = "cbDernierPrelEn"
        Me.cbDernierPrelEn.Properties.Caption = "Dernier prélèvement en  :"
        Me.cbDernierPrelEn.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.cbDernierPrelEn.Properties.RadioGroupIndex = 1
        Me.cbDernierPrelEn.Size = New System.Drawing.Size(143, 19)
        Me.cbDernierPrelEn.TabIndex = 10
        Me.cbDernierPrelEn.TabStop = False
        '
        'cbNombreTotal
        '
        Me.cbNombreTotal.Enabled = False
        Me.cbNombreTotal.Location = New System.Drawing.Point(238, 29)
        Me.cbNombreTotal.Name = "cbNombreTotal"
        Me.cbNombreTotal.Properties.Caption = "Nombre total :"
        Me.cbNombreTotal.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.cbNombreTotal.Properties.RadioGroupIndex = 1
        Me.cbNombreTotal.Size = New System.Drawing.Size(143, 19)
        Me.cbNombreTotal.TabIndex = 9
        Me.cbNombreTotal.TabStop = False
        '
        'cbPrelPermanent
        '
        Me.cbPrelPermanent.EditValue = True
        Me.cbPrelPermanent.Enabled = False
        Me.cbPrelPermanent.Location = New System.Drawing.Point(238, 5)
        Me.cbPrelPermanent.Name = "cbPrelPermanent"
        Me.cbPrelPermanent.Properties.Caption = "Prélèvements permanents"
        Me.cbPrelPermanent.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.cbPrelPermanent.Properties.RadioGroupIndex = 1
        Me.cbPrelPermanent.Size = New System.Drawing.Size(166, 19)
        Me.cbPrelPermanent.TabIndex = 8
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(17, 52)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(56, 13)
        Me.LabelControl7.TabIndex = 9
        Me.LabelControl7.Text = "Periodicité :"
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(17, 26)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(70, 13)
        Me.LabelControl6.TabIndex = 8
        Me.LabelControl6.Text = "Date 1er prel :"
        '
        'dePremierPrel
        '
        Me.dePremierPrel.EditValue = Nothing
        Me.dePremierPrel.Enabled = False
        Me.dePremierPrel.Location = New System.Drawing.Point(104, 25)
        Me.dePremierPrel.Name = "dePremierPrel"
        Me.dePremierPrel.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dePremierPrel.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dePremierPrel.Size = New System.Drawing.Size(100, 20)
        Me.dePremierPrel.TabIndex = 6
        '
        'LabelControl5
        '
        Me.LabelControl5.Location = New System.Drawing.Point(12, 68)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(39, 13)
        Me.LabelControl5.TabIndex = 1004
        Me.LabelControl5.Text = "Devise :"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(197, 68)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(57, 13)
        Me.LabelControl3.TabIndex = 5
        Me.LabelControl3.Text = "Référence :"
        '
        'txtReference
        '
        Me.txtReference.Location = New System.Drawing.Point(274, 65)
        Me.txtReference.Name = "txtReference"
        Me.txtReference.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtReference.Size = New System.Drawing.Size(189, 20)
        Me.txtReference.TabIndex = 3
        '
        'LabelControl2
        '
        Me.LabelControl2.Location = New System.Drawing.Point(197, 37)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(70, 13)
        Me.LabelControl2.TabIndex = 3
        Me.LabelControl2.Text = "Libellé / Motif :"
        '
        'txtLibelleMotif
        '
        Me.txtLibelleMotif.Location = New System.Drawing.Point(274, 34)
        Me.txtLibelleMotif.Name = "txtLibelleMotif"
        Me.txtLibelleMotif.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtLibelleMotif.Size = New System.Drawing.Size(189, 20)
        Me.txtLibelleMotif.TabIndex = 2
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(12, 37)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(47, 13)
        Me.LabelControl1.TabIndex = 1
        Me.LabelControl1.Text = "Montant :"
        '
        'lueDevise
        '
        Me.lueDevise.Location = New System.Drawing.Point(65, 65)
        Me.lueDevise.Name = "lueDevise"
        Me.lueDevise.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueDevise.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DEV_INTITULE_DEVISE2", 100, "Code")})
        Me.lueDevise.Properties.NullText = ""
        Me.lueDevise.Properties.ShowFooter = False
        Me.lueDevise.Properties.ShowHeader = False
        Me.lueDevise.Size = New System.Drawing.Size(116, 20)
        Me.lueDevise.TabIndex = 1005
        '
        'cbICS
        '
        Me.cbICS.Location = New System.Drawing.Point(650, 167)
        Me.cbICS.Name = "cbICS"
        Me.cbICS.Properties.Caption = "Pour cet ICS uniquement :"
        Me.cbICS.Size = New System.Drawing.Size(155, 19)
        Me.cbICS.TabIndex = 13
        '
        'cboICS
        '
        Me.cboICS.Location = New System.Drawing.Point(811, 167)
        Me.cboICS.Name = "cboICS"
        Me.cboICS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboICS.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.cboICS.Size = New System.Drawing.Size(174, 20)
        Me.cboICS.TabIndex = 14
        '
        'DataSet1
        '
        Me.DataSet1.DataSetName = "NewDataSet"
        Me.DataSet1.Tables.AddRange(New System.Data.DataTable() {Me.objTableMANDAT_ICS, Me.objTableGrilleBas})
        '
        'objTableMANDAT_ICS
        '
        Me.objTableMANDAT_ICS.Columns.AddRange(New System.Data.DataColumn() {Me.colMANDAT_ICS})
        Me.objTableMANDAT_ICS.TableName = "objTableMANDAT_ICS"
        '
        'colMANDAT_ICS
        '
        Me.colMANDAT_ICS.ColumnName = "MANDAT_ICS"
        '
        'objTableGrilleBas
        '
        Me.objTableGrilleBas.Columns.AddRange(New System.Data.DataColumn() {Me.ID_objTableGrilleBas, Me.RS_objTableGrilleBas, Me.COMPTE_objTableGrilleBas, Me.RIBIBAN_objTableGrilleBas, Me.MANDAT_ICS_objTableGrilleBas, Me.MONTANT_objTableGrilleBas, Me.LIBELLE_MOTIF_objTableGrilleBas, Me.REF_objTableGrilleBas, Me.ID_COMPTE_objTableGrilleBas, Me.ID_MANDAT_objTableGrilleBas, Me.AUTO_objTableGrilleBas, Me.CODE_objTableGrilleBas, Me.DEVISE_objTableGrilleBas, Me.NB_MANDAT_objTableGrilleBas, Me.DATE_PREM_PREL_objTableGrilleBas, Me.PERIODICITE_objTableGrilleBas, Me.TYPE_PREL_AUTO_objTableGrilleBas, Me.NB_TOTAL_objTableGrilleBas, Me.DATE_DERNIER_PREL_objTableGrilleBas, Me.ID_ELEMENT_objTableGrilleBas, Me.CODE_PAYS_BDF_objTableGrilleBas, Me.QXBAN_objTableGrilleBas, Me.PAIEMENT_IMMEDIAT_objTableGrilleBas, Me.MODIF_MONTANT_objTableGrilleBas, Me.NB_JOURS_AVANT_EXP_objTableGrilleBas})
        Me.objTableGrilleBas.TableName = "objTableGrilleBas"
        '
        'ID_objTableGrilleBas
        '
        Me.ID_objTableGrilleBas.ColumnName = "ID"
        '
        'RS_objTableGrilleBas
        '
        Me.RS_objTableGrilleBas.ColumnName = "RS"
        '
        'COMPTE_objTableGrilleBas
        '
        Me.COMPTE_objTableGrilleBas.ColumnName = "COMPTE"
        '
        'RIBIBAN_objTableGrilleBas
        '
        Me.RIBIBAN_objTableGrilleBas.ColumnName = "RIBIBAN"
        '
        'MANDAT_ICS_objTableGrilleBas
        '
        Me.MANDAT_ICS_objTableGrilleBas.ColumnName = "MANDAT_ICS"
        '
        'MONTANT_objTableGrilleBas
        '
        Me.MONTANT_objTableGrilleBas.ColumnName = "MONTANT"
        Me.MONTANT_objTableGrilleBas.DataType = GetType(Decimal)
        '
        'LIBELLE_MOTIF_objTableGrilleBas
        '
        Me.LIBELLE_MOTIF_objTableGrilleBas.ColumnName = "LIBELLE_MOTIF"
        '
        'REF_objTableGrilleBas
        '
        Me.REF_objTableGrilleBas.ColumnName = "REF"
        '
        'ID_COMPTE_objTableGrilleBas
        '
        Me.ID_COMPTE_objTableGrilleBas.ColumnName = "ID_COMPTE"
        Me.ID_COMPTE_objTableGrilleBas.DataType = GetType(Integer)
        '
        'ID_MANDAT_objTableGrilleBas
        '
        Me.ID_MANDAT_objTableGrilleBas.ColumnName = "ID_MANDAT"
        Me.ID_MANDAT_objTableGrilleBas.DataType = GetType(Integer)
        '
        'AUTO_objTableGrilleBas
        '
        Me.AUTO_objTableGrilleBas.ColumnName = "AUTO"
        Me.AUTO_objTableGrilleBas.DataType = GetType(Boolean)
        '
        'CODE_objTableGrilleBas
        '
        Me.CODE_objTableGrilleBas.ColumnName = "CODE"
        '
        'DEVISE_objTableGrilleBas
        '
        Me.DEVISE_objTableGrilleBas.ColumnName = "DEVISE"
        '
        'NB_MANDAT_objTableGrilleBas
        '
        Me.NB_MANDAT_objTableGrilleBas.ColumnName = "NB_MANDAT"
        Me.NB_MANDAT_objTableGrilleBas.DataType = GetType(Integer)
        '
        'DATE_PREM_PREL_objTableGrilleBas
        '
        Me.DATE_PREM_PREL_objTableGrilleBas.ColumnName = "DATE_PREM_PREL"
        Me.DATE_PREM_PREL_objTableGrilleBas.DataType = GetType(Date)
        '
        'PERIODICITE_objTableGrilleBas
        '
        Me.PERIODICITE_objTableGrilleBas.ColumnName = "PERIODICITE"
        Me.PERIODICITE_objTableGrilleBas.DataType = GetType(Integer)
        '
        'TYPE_PREL_AUTO_objTableGrilleBas
        '
        Me.TYPE_PREL_AUTO_objTableGrilleBas.ColumnName = "TYPE_PREL_AUTO"
        Me.TYPE_PREL_AUTO_objTableGrilleBas.DataType = GetType(Integer)
        '
        'NB_TOTAL_objTableGrilleBas
        '
        Me.NB_TOTAL_objTableGrilleBas.ColumnName = "NB_TOTAL"
        Me.NB_TOTAL_objTableGrilleBas.DataType = GetType(Integer)
        '
        'DATE_DERNIER_PREL_objTableGrilleBas
        '
        Me.DATE_DERNIER_PREL_objTableGrilleBas.ColumnName = "DATE_DERNIER_PREL"
        Me.DATE_DERNIER_PREL_objTableGrilleBas.DataType = GetType(Date)
        '
        'ID_ELEMENT_objTableGrilleBas
        '
        Me.ID_ELEMENT_objTableGrilleBas.ColumnName = "ID_ELEMENT"
        Me.ID_ELEMENT_objTableGrilleBas.DataType = GetType(Integer)
        '
        'CODE_PAYS_BDF_objTableGrilleBas
        '
        Me.CODE_PAYS_BDF_objTableGrilleBas.ColumnName = "CODE_PAYS_BDF"
        '
        'QXBAN_objTableGrilleBas
        '
        Me.QXBAN_objTableGrilleBas.ColumnName = "QXBAN"
        '
        'chkSMRPaiementImmediat
        '
        Me.chkSMRPaiementImmediat.Location = New System.Drawing.Point(10, 88)
        Me.chkSMRPaiementImmediat.Name = "chkSMRPaiementImmediat"
        Me.chkSMRPaiementImmediat.Properties.Caption = "Paiement Immediat"
        Me.chkSMRPaiementImmediat.Size = New System.Drawing.Size(116, 19)
        Me.chkSMRPaiementImmediat.TabIndex = 1011
        Me.chkSMRPaiementImmediat.Visible = False
        '
        'chkSMRModifMontantAccepte
        '
        Me.chkSMRModifMontantAccepte.Location = New System.Drawing.Point(132, 88)
        Me.chkSMRModifMontantAccepte.Name = "chkSMRModifMontantAccepte"
        Me.chkSMRModifMontantAccepte.Properties.Caption = "Modif. Montant Acceptée"
        Me.chkSMRModifMontantAccepte.Size = New System.Drawing.Size(143, 19)
        Me.chkSMRModifMontantAccepte.TabIndex = 1012
        Me.chkSMRModifMontantAccepte.Visible = False
        '
        'lblSMRNbJoursAvantExp
        '
        Me.lblSMRNbJoursAvantExp.Location = New System.Drawing.Point(296, 91)
        Me.lblSMRNbJoursAvantExp.Name = "lblSMRNbJoursAvantExp"
        Me.lblSMRNbJoursAvantExp.Size = New System.Drawing.Size(101, 13)
        Me.lblSMRNbJoursAvantExp.TabIndex = 1014
        Me.lblSMRNbJoursAvantExp.Text = "Nb Jours avant exp :"
        Me.lblSMRNbJoursAvantExp.Visible = False
        '
        'txtSMRNbJoursAvantExp
        '
        Me.txtSMRNbJoursAvantExp.Location = New System.Drawing.Point(403, 88)
        Me.txtSMRNbJoursAvantExp.Name = "txtSMRNbJoursAvantExp"
        Me.txtSMRNbJoursAvantExp.Properties.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtSMRNbJoursAvantExp.Size = New System.Drawing.Size(60, 20)
        Me.txtSMRNbJoursAvantExp.TabIndex = 1013
        Me.txtSMRNbJoursAvantExp.Visible = False
        '
        'PAIEMENT_IMMEDIAT_objTableGrilleBas
        '
        Me.PAIEMENT_IMMEDIAT_objTableGrilleBas.ColumnName = "PAIEMENT_IMMEDIAT"
        '
        'MODIF_MONTANT_objTableGrilleBas
        '
        Me.MODIF_MONTANT_objTableGrilleBas.ColumnName = "MODIF_MONTANT"
        '
        'NB_JOURS_AVANT_EXP_objTableGrilleBas
        '
        Me.NB_JOURS_AVANT_EXP_objTableGrilleBas.Caption = "NB_JOURS_AVANT_EXP"
        Me.NB_JOURS_AVANT_EXP_objTableGrilleBas.ColumnName = "NB_JOURS_AVANT_EXP"
        '
        'colPAIEMENT_IMMEDIAT
        '
        Me.colPAIEMENT_IMMEDIAT.Caption = "PAIEMENT_IMMEDIAT"
        Me.colPAIEMENT_IMMEDIAT.FieldName = "PAIEMENT_IMMEDIAT"
        Me.colPAIEMENT_IMMEDIAT.Name = "colPAIEMENT_IMMEDIAT"
        '
        'colMODIF_MONTANT
        '
        Me.colMODIF_MONTANT.Caption = "MODIF_MONTANT"
        Me.colMODIF_MONTANT.FieldName = "MODIF_MONTANT"
        Me.colMODIF_MONTANT.Name = "colMODIF_MONTANT"
        '
        'colNB_JOURS_AVANT_EXP
        '
        Me.colNB_JOURS_AVANT_EXP.Caption = "NB_JOURS_AVANT_EXP"
        Me.colNB_JOURS_AVANT_EXP.FieldName = "NB_JOURS_AVANT_EXP"
        Me.colNB_JOURS_AVANT_EXP.Name = "colNB_JOURS_AVANT_EXP"
        '
        'colPAIEMENT_IMMEDIATgvBas
        '
        Me.colPAIEMENT_IMMEDIATgvBas.Caption = "PAIEMENT_IMMEDIAT"
        Me.colPAIEMENT_IMMEDIATgvBas.FieldName = "PAIEMENT_IMMEDIAT"
        Me.colPAIEMENT_IMMEDIATgvBas.Name = "colPAIEMENT_IMMEDIATgvBas"
        '
        'colMODIF_MONTANTgvBas
        '
        Me.colMODIF_MONTANTgvBas.Caption = "MODIF_MONTANT"
        Me.colMODIF_MONTANTgvBas.FieldName = "MODIF_MONTANT"
        Me.colMODIF_MONTANTgvBas.Name = "colMODIF_MONTANTgvBas"
        '
        'colNB_JOURS_AVANT_EXPgvbas
        '
        Me.colNB_JOURS_AVANT_EXPgvbas.Caption = "NB_JOURS_AVANT_EXP"
        Me.colNB_JOURS_AVANT_EXPgvbas.FieldName = "NB_JOURS_AVANT_EXP"
        Me.colNB_JOURS_AVANT_EXPgvbas.Name = "colNB_JOURS_AVANT_EXPgvbas"
        '
        'FormMultiAjoutGroup
        '
        Me.AllowDrop = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.CancelButton = Me.btnQuitter
        Me.ClientSize = New System.Drawing.Size(1004, 678)
        Me.Controls.Add(Me.cboICS)
        Me.Controls.Add(Me.cbICS)
        Me.Controls.Add(Me.GroupControl1)
        Me.Controls.Add(Me.lueCodePaysBDF)
        Me.Controls.Add(Me.lblCodePaysBDF)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.lblElements)
        Me.Controls.Add(Me.btnDeselect)
        Me.Controls.Add(Me.btnSelect)
        Me.Controls.Add(Me.txtGroupe)
        Me.Controls.Add(Me.pnlDataGrid2)
        Me.Controls.Add(Me.pnlDataGrid1)
        Me.Controls.Add(Me.lblSociete)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.HelpButton = True
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormMultiAjoutGroup"
        Me.Padding = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ajout d'éléments à un groupe"
        CType(Me.pnlDataGrid2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDataGrid2.ResumeLayout(False)
        CType(Me.gcBas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvBas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.riteMONTANT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rilueDevise, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.riteLibelleMotif, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.riteRef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rilurCodePaysBDF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlDataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDataGrid1.ResumeLayout(False)
        CType(Me.gcHaut, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvHaut, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGroupe.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.seMontant.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueCodePaysBDF.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pcPrelAuto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pcPrelAuto.ResumeLayout(False)
        Me.pcPrelAuto.PerformLayout()
        CType(Me.txtPeriodicite.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNombreTotal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbPrelAuto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.deDernierPrel.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.deDernierPrel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbDernierPrelEn.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbNombreTotal.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbPrelPermanent.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dePremierPrel.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dePremierPrel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReference.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLibelleMotif.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueDevise.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbICS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboICS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.objTableMANDAT_ICS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.objTableGrilleBas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSMRPaiementImmediat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSMRModifMontantAccepte.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSMRNbJoursAvantExp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
