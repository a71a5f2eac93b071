Partial Class FormParametrageOPCVM
    Inherits DevExpress.XtraEditors.XtraForm

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'elle peut être modifiée à l'aide du Concepteur Windows Form. 
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim XyDiagram1 As DevExpress.XtraCharts.XYDiagram = New DevExpress.XtraCharts.XYDiagram()
        Dim RectangleGradientFillOptions2 As DevExpress.XtraCharts.RectangleGradientFillOptions = New DevExpress.XtraCharts.RectangleGradientFillOptions()
        Dim Series6 As DevExpress.XtraCharts.Series = New DevExpress.XtraCharts.Series()
        Dim PointSeriesLabel1 As DevExpress.XtraCharts.PointSeriesLabel = New DevExpress.XtraCharts.PointSeriesLabel()
        Dim PointOptions2 As DevExpress.XtraCharts.PointOptions = New DevExpress.XtraCharts.PointOptions()
        Dim LineSeriesView1 As DevExpress.XtraCharts.LineSeriesView = New DevExpress.XtraCharts.LineSeriesView()
        Dim PointSeriesLabel2 As DevExpress.XtraCharts.PointSeriesLabel = New DevExpress.XtraCharts.PointSeriesLabel()
        Dim LineSeriesView2 As DevExpress.XtraCharts.LineSeriesView = New DevExpress.XtraCharts.LineSeriesView()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormParametrageOPCVM))
        Me.Panel1 = New DevExpress.XtraEditors.PanelControl()
        Me.btnValider = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAnnuler = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LogoEvreRa = New System.Windows.Forms.PictureBox()
        Me.colGROUPEOPE = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMONTANTMIN = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMONTANTMAX = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMONTANT = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMODE = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colIDSERVICE = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colECARTMONTANT = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDOS_CODE = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCOCHEPROFIL = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colETAT = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.XtraTabControl = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPageParamDivers = New DevExpress.XtraTab.XtraTabPage()
        Me.PanelControlRepartition = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl21 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl24 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl22 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl23 = New DevExpress.XtraEditors.LabelControl()
        Me.SpinEditPrcEpargne = New DevExpress.XtraEditors.SpinEdit()
        Me.SpinEditPrcSicav = New DevExpress.XtraEditors.SpinEdit()
        Me.SpinEditPrcDat = New DevExpress.XtraEditors.SpinEdit()
        Me.PanelControlComptePlacement = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.CheckEditAutoriserDepassementPiedCompte = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEditAutoriserDepassementDecouvert = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControlSelectionComptePlacement = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.lblSoldeValeurJ_Value = New DevExpress.XtraEditors.LabelControl()
        Me.lblBanque_Value = New DevExpress.XtraEditors.LabelControl()
        Me.lblSoldeDernierReleve = New DevExpress.XtraEditors.LabelControl()
        Me.lblBanque = New DevExpress.XtraEditors.LabelControl()
        Me.LookUpEditComptePlacement = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelControlTitre = New DevExpress.XtraEditors.LabelControl()
        Me.LookUpEditGroupeDivers = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblGroupeDivers = New DevExpress.XtraEditors.LabelControl()
        Me.XtraTabPageSicav = New DevExpress.XtraTab.XtraTabPage()
        Me.PanelControlSicav = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControlSicavInterlocuteurOpe = New DevExpress.XtraEditors.PanelControl()
        Me.TextboxNumFax = New DevExpress.XtraEditors.TextEdit()
        Me.TextEditSicavNomContact = New DevExpress.XtraEditors.TextEdit()
        Me.TextEditSociete_Interlocuteur = New DevExpress.XtraEditors.TextEdit()
        Me.lblNumFax_Interlocuteur = New DevExpress.XtraEditors.LabelControl()
        Me.lblNom_Interlocuteur = New DevExpress.XtraEditors.LabelControl()
        Me.lblSociete_Interlocuteur = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControlSicavFormatageLettre = New DevExpress.XtraEditors.PanelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEditSicavSignataire = New DevExpress.XtraEditors.TextEdit()
        Me.lblAuteur = New DevExpress.XtraEditors.LabelControl()
        Me.lblCompteTitre = New DevExpress.XtraEditors.LabelControl()
        Me.TextEditCompteTitre = New DevExpress.XtraEditors.TextEdit()
        Me.LookUpEditGroupeSicav = New DevExpress.XtraEditors.LookUpEdit()
        Me.ChartControlHistoValeurSicav = New DevExpress.XtraCharts.ChartControl()
        Me.lblHistoFond = New DevExpress.XtraEditors.LabelControl()
        Me.GridControlHistoValeurSicav = New DevExpress.XtraGrid.GridControl()
        Me.GridViewHistoValeurSicav = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumnDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnValeur = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.lblGroupeSicav = New DevExpress.XtraEditors.LabelControl()
        Me.lblTitreSicav = New DevExpress.XtraEditors.LabelControl()
        Me.lblSoldeApprox_Value = New DevExpress.XtraEditors.LabelControl()
        Me.lblSoldeApprox = New DevExpress.XtraEditors.LabelControl()
        Me.btnSupprimerSicav = New DevExpress.XtraEditors.SimpleButton()
        Me.GridControlSicav = New DevExpress.XtraGrid.GridControl()
        Me.GridViewSicav = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumnNom = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnID_SICAV = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnPrix = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnCodeValeur = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnNB_DISPO = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumnIdGroupe = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.btnNewSicav = New DevExpress.XtraEditors.SimpleButton()
        Me.XtraTabPageDAT = New DevExpress.XtraTab.XtraTabPage()
        Me.PanelControlDAT = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl6 = New DevExpress.XtraEditors.PanelControl()
        Me.sbChangeLettreCloture = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.PanelControl4 = New DevExpress.XtraEditors.PanelControl()
        Me.sbChangeLettre = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.LookUpEditGroupeDAT = New DevExpress.XtraEditors.LookUpEdit()
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl()
        Me.PanelControl5 = New DevExpress.XtraEditors.PanelControl()
        Me.SpinEditBMTDateMin = New DevExpress.XtraEditors.SpinEdit()
        Me.lblBMTAlerte = New DevExpress.XtraEditors.LabelControl()
        Me.SpinEditBMTMontantMin = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl26 = New DevExpress.XtraEditors.LabelControl()
        Me.ComboBoxEditBMTPas = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.PanelControlCDNPreference = New DevExpress.XtraEditors.PanelControl()
        Me.SpinEditCDNDateMin = New DevExpress.XtraEditors.SpinEdit()
        Me.lblCDNAlerte = New DevExpress.XtraEditors.LabelControl()
        Me.SpinEditCDNMontantMin = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl19 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl20 = New DevExpress.XtraEditors.LabelControl()
        Me.ComboBoxEditCDNPas = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.PanelControl3 = New DevExpress.XtraEditors.PanelControl()
        Me.SpinEditDATDateMin = New DevExpress.XtraEditors.SpinEdit()
        Me.lblDATAlerte = New DevExpress.XtraEditors.LabelControl()
        Me.SpinEditDATMontantMin = New DevExpress.XtraEditors.SpinEdit()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.ComboBoxEditDATPas = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl25 = New DevExpress.XtraEditors.LabelControl()
        Me.XtraTabPageEpargne = New DevExpress.XtraTab.XtraTabPage()
        Me.PanelControlEpargne = New DevExpress.XtraEditors.PanelControl()
        Me.lblNbEpargne_Value = New DevExpress.XtraEditors.LabelControl()
        Me.lblNbEpargne = New DevExpress.XtraEditors.LabelControl()
        Me.btnRemoveCompte = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAddComptes = New DevExpress.XtraEditors.SimpleButton()
        Me.GridControlEpargne = New DevExpress.XtraGrid.GridControl()
        Me.GridViewEpargne = New ControlUtil.TurboGridView()
        Me.colDosCodeEpargne = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colIntitule_Epargne = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSocNom_Epargne = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBanqueEpargne = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colAgenceEpargne = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colBBAnIBANEpargne = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCodePaysEpargne = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDeviseEpargne = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPiedCompteEpargne = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTextEditPIED_COMPTE = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colPlafondEpargne = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTauxEpargne = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemTextEditTaux = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.lblListeDAT = New DevExpress.XtraEditors.LabelControl()
        Me.GridControlDAT = New DevExpress.XtraGrid.GridControl()
        Me.GridViewDAT = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colID_DAT = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNumeroCompteDAT = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDateDebutDAT = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDureeDAT = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTauxDAT = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDateFinDAT = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNBJourAvantFinDAT = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colInteretDAT = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDernièreLettre = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemButtonEditImprLettre = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.LogoEvreRa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl.SuspendLayout()
        Me.XtraTabPageParamDivers.SuspendLayout()
        CType(Me.PanelControlRepartition, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControlRepartition.SuspendLayout()
        CType(Me.SpinEditPrcEpargne.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpinEditPrcSicav.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpinEditPrcDat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControlComptePlacement, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControlComptePlacement.SuspendLayout()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.CheckEditAutoriserDepassementPiedCompte.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditAutoriserDepassementDecouvert.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControlSelectionComptePlacement, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControlSelectionComptePlacement.SuspendLayout()
        CType(Me.LookUpEditComptePlacement.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpEditGroupeDivers.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPageSicav.SuspendLayout()
        CType(Me.PanelControlSicav, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControlSicav.SuspendLayout()
        CType(Me.PanelControlSicavInterlocuteurOpe, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControlSicavInterlocuteurOpe.SuspendLayout()
        CType(Me.TextboxNumFax.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditSicavNomContact.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditSociete_Interlocuteur.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControlSicavFormatageLettre, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControlSicavFormatageLettre.SuspendLayout()
        CType(Me.TextEditSicavSignataire.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditCompteTitre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpEditGroupeSicav.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChartControlHistoValeurSicav, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(XyDiagram1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Series6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(PointSeriesLabel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LineSeriesView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(PointSeriesLabel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LineSeriesView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControlHistoValeurSicav, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewHistoValeurSicav, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControlSicav, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewSicav, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPageDAT.SuspendLayout()
        CType(Me.PanelControlDAT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControlDAT.SuspendLayout()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl6.SuspendLayout()
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl4.SuspendLayout()
        CType(Me.LookUpEditGroupeDAT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl5.SuspendLayout()
        CType(Me.SpinEditBMTDateMin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpinEditBMTMontantMin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxEditBMTPas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControlCDNPreference, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControlCDNPreference.SuspendLayout()
        CType(Me.SpinEditCDNDateMin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpinEditCDNMontantMin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxEditCDNPas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl3.SuspendLayout()
        CType(Me.SpinEditDATDateMin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpinEditDATMontantMin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComboBoxEditDATPas.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabPageEpargne.SuspendLayout()
        CType(Me.PanelControlEpargne, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControlEpargne.SuspendLayout()
        CType(Me.GridControlEpargne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewEpargne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEditPIED_COMPTE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEditTaux, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControlDAT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewDAT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemButtonEditImprLettre, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel1.Appearance.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.Panel1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel1.Controls.Add(Me.btnValider)
        Me.Panel1.Controls.Add(Me.btnAnnuler)
        Me.Panel1.Controls.Add(Me.LabelControl4)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 608)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(987, 40)
        Me.Panel1.TabIndex = 0
        '
        'btnValider
        '
        Me.btnValider.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnValider.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnValider.Location = New System.Drawing.Point(795, 9)
        Me.btnValider.Name = "btnValider"
        Me.btnValider.Size = New System.Drawing.Size(87, 26)
        Me.btnValider.TabIndex = 1002
        Me.btnValider.Text = "Valider"
        '
        'btnAnnuler
        '
        Me.btnAnnuler.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAnnuler.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAnnuler.Location = New System.Drawing.Point(888, 9)
        Me.btnAnnuler.Name = "btnAnnuler"
        Me.btnAnnuler.Size = New System.Drawing.Size(87, 26)
        Me.btnAnnuler.TabIndex = 1001
        Me.btnAnnuler.Text = "Annuler"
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
        Me.LabelControl4.Size = New System.Drawing.Size(987, 3)
        Me.LabelControl4.TabIndex = 999
        '
        'LogoEvreRa
        '
        Me.LogoEvreRa.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LogoEvreRa.Location = New System.Drawing.Point(-1803, 0)
        Me.LogoEvreRa.Name = "LogoEvreRa"
        Me.LogoEvreRa.Size = New System.Drawing.Size(248, 52)
        Me.LogoEvreRa.TabIndex = 999
        Me.LogoEvreRa.TabStop = False
        '
        'colGROUPEOPE
        '
        Me.colGROUPEOPE.Caption = "Type d'Opération"
        Me.colGROUPEOPE.FieldName = "GROUPEOPE"
        Me.colGROUPEOPE.ImageAlignment = System.Drawing.StringAlignment.Center
        Me.colGROUPEOPE.MinWidth = 40
        Me.colGROUPEOPE.Name = "colGROUPEOPE"
        Me.colGROUPEOPE.OptionsColumn.AllowEdit = False
        Me.colGROUPEOPE.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.colGROUPEOPE.OptionsColumn.AllowSize = False
        Me.colGROUPEOPE.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        Me.colGROUPEOPE.Visible = True
        Me.colGROUPEOPE.VisibleIndex = 0
        Me.colGROUPEOPE.Width = 96
        '
        'colMONTANTMIN
        '
        Me.colMONTANTMIN.Caption = "Montant min."
        Me.colMONTANTMIN.FieldName = "MONTANTMIN"
        Me.colMONTANTMIN.MinWidth = 52
        Me.colMONTANTMIN.Name = "colMONTANTMIN"
        Me.colMONTANTMIN.OptionsColumn.AllowEdit = False
        Me.colMONTANTMIN.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.colMONTANTMIN.OptionsColumn.AllowSize = False
        Me.colMONTANTMIN.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        Me.colMONTANTMIN.Visible = True
        Me.colMONTANTMIN.VisibleIndex = 1
        Me.colMONTANTMIN.Width = 81
        '
        'colMONTANTMAX
        '
        Me.colMONTANTMAX.Caption = "Montant Max."
        Me.colMONTANTMAX.FieldName = "MONTANTMAX"
        Me.colMONTANTMAX.MinWidth = 50
        Me.colMONTANTMAX.Name = "colMONTANTMAX"
        Me.colMONTANTMAX.OptionsColumn.AllowEdit = False
        Me.colMONTANTMAX.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.colMONTANTMAX.OptionsColumn.AllowSize = False
        Me.colMONTANTMAX.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        Me.colMONTANTMAX.Visible = True
        Me.colMONTANTMAX.VisibleIndex = 2
        Me.colMONTANTMAX.Width = 78
        '
        'colMONTANT
        '
        Me.colMONTANT.Caption = "Montant"
        Me.colMONTANT.FieldName = "MONTANT"
        Me.colMONTANT.Name = "colMONTANT"
        Me.colMONTANT.OptionsColumn.AllowEdit = False
        Me.colMONTANT.OptionsColumn.AllowSize = False
        Me.colMONTANT.Visible = True
        Me.colMONTANT.VisibleIndex = 3
        Me.colMONTANT.Width = 487
        '
        'colMODE
        '
        Me.colMODE.Caption = "MODE"
        Me.colMODE.FieldName = "MODE"
        Me.colMODE.Name = "colMODE"
        Me.colMODE.OptionsColumn.AllowEdit = False
        Me.colMODE.Width = 60
        '
        'colIDSERVICE
        '
        Me.colIDSERVICE.Caption = "ID_SERVICE"
        Me.colIDSERVICE.FieldName = "ID_SERVICE"
        Me.colIDSERVICE.Name = "colIDSERVICE"
        Me.colIDSERVICE.OptionsColumn.AllowEdit = False
        Me.colIDSERVICE.Width = 68
        '
        'colECARTMONTANT
        '
        Me.colECARTMONTANT.AppearanceCell.Options.UseTextOptions = True
        Me.colECARTMONTANT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colECARTMONTANT.Caption = "Ecart Montant"
        Me.colECARTMONTANT.FieldName = "ECARTMONTANT"
        Me.colECARTMONTANT.Name = "colECARTMONTANT"
        Me.colECARTMONTANT.OptionsColumn.AllowEdit = False
        Me.colECARTMONTANT.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.colECARTMONTANT.OptionsColumn.AllowMove = False
        Me.colECARTMONTANT.OptionsColumn.AllowShowHide = False
        Me.colECARTMONTANT.OptionsColumn.AllowSize = False
        Me.colECARTMONTANT.Visible = True
        Me.colECARTMONTANT.VisibleIndex = 3
        Me.colECARTMONTANT.Width = 79
        '
        'colDOS_CODE
        '
        Me.colDOS_CODE.FieldName = "DOS_CODE"
        Me.colDOS_CODE.Name = "colDOS_CODE"
        '
        'colCOCHEPROFIL
        '
        Me.colCOCHEPROFIL.Name = "colCOCHEPROFIL"
        Me.colCOCHEPROFIL.OptionsColumn.AllowMerge = DevExpress.Utils.DefaultBoolean.[False]
        Me.colCOCHEPROFIL.Width = 80
        '
        'colETAT
        '
        Me.colETAT.AppearanceCell.Options.UseTextOptions = True
        Me.colETAT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colETAT.AppearanceHeader.Options.UseTextOptions = True
        Me.colETAT.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colETAT.Caption = "Etat"
        Me.colETAT.FieldName = "ETAT"
        Me.colETAT.Name = "colETAT"
        Me.colETAT.OptionsColumn.AllowEdit = False
        Me.colETAT.OptionsColumn.AllowSize = False
        Me.colETAT.Width = 70
        '
        'XtraTabControl
        '
        Me.XtraTabControl.Location = New System.Drawing.Point(0, 12)
        Me.XtraTabControl.Name = "XtraTabControl"
        Me.XtraTabControl.SelectedTabPage = Me.XtraTabPageParamDivers
        Me.XtraTabControl.Size = New System.Drawing.Size(984, 590)
        Me.XtraTabControl.TabIndex = 1002
        Me.XtraTabControl.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPageParamDivers, Me.XtraTabPageSicav, Me.XtraTabPageDAT, Me.XtraTabPageEpargne})
        '
        'XtraTabPageParamDivers
        '
        Me.XtraTabPageParamDivers.Controls.Add(Me.PanelControlRepartition)
        Me.XtraTabPageParamDivers.Controls.Add(Me.PanelControlComptePlacement)
        Me.XtraTabPageParamDivers.Controls.Add(Me.LookUpEditGroupeDivers)
        Me.XtraTabPageParamDivers.Controls.Add(Me.lblGroupeDivers)
        Me.XtraTabPageParamDivers.Name = "XtraTabPageParamDivers"
        Me.XtraTabPageParamDivers.Size = New System.Drawing.Size(977, 561)
        Me.XtraTabPageParamDivers.Text = "Général"
        '
        'PanelControlRepartition
        '
        Me.PanelControlRepartition.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControlRepartition.Controls.Add(Me.LabelControl21)
        Me.PanelControlRepartition.Controls.Add(Me.LabelControl24)
        Me.PanelControlRepartition.Controls.Add(Me.LabelControl22)
        Me.PanelControlRepartition.Controls.Add(Me.LabelControl23)
        Me.PanelControlRepartition.Controls.Add(Me.SpinEditPrcEpargne)
        Me.PanelControlRepartition.Controls.Add(Me.SpinEditPrcSicav)
        Me.PanelControlRepartition.Controls.Add(Me.SpinEditPrcDat)
        Me.PanelControlRepartition.Location = New System.Drawing.Point(21, 254)
        Me.PanelControlRepartition.Name = "PanelControlRepartition"
        Me.PanelControlRepartition.Size = New System.Drawing.Size(486, 143)
        Me.PanelControlRepartition.TabIndex = 1041
        '
        'LabelControl21
        '
        Me.LabelControl21.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl21.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl21.Appearance.Options.UseFont = True
        Me.LabelControl21.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl21.LineVisible = True
        Me.LabelControl21.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl21.Name = "LabelControl21"
        Me.LabelControl21.Size = New System.Drawing.Size(483, 13)
        Me.LabelControl21.TabIndex = 7
        Me.LabelControl21.Text = "Répartition automatique des fonds"
        '
        'LabelControl24
        '
        Me.LabelControl24.Location = New System.Drawing.Point(7, 106)
        Me.LabelControl24.Name = "LabelControl24"
        Me.LabelControl24.Size = New System.Drawing.Size(47, 13)
        Me.LabelControl24.TabIndex = 3
        Me.LabelControl24.Text = "Epargne :"
        Me.LabelControl24.Visible = False
        '
        'LabelControl22
        '
        Me.LabelControl22.Location = New System.Drawing.Point(6, 28)
        Me.LabelControl22.Name = "LabelControl22"
        Me.LabelControl22.Size = New System.Drawing.Size(66, 13)
        Me.LabelControl22.TabIndex = 1
        Me.LabelControl22.Text = "SICAV \ FCP :"
        '
        'LabelControl23
        '
        Me.LabelControl23.Location = New System.Drawing.Point(6, 66)
        Me.LabelControl23.Name = "LabelControl23"
        Me.LabelControl23.Size = New System.Drawing.Size(88, 13)
        Me.LabelControl23.TabIndex = 2
        Me.LabelControl23.Text = "CDN \ BMT \ DAT :"
        '
        'SpinEditPrcEpargne
        '
        Me.SpinEditPrcEpargne.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.SpinEditPrcEpargne.Enabled = False
        Me.SpinEditPrcEpargne.Location = New System.Drawing.Point(99, 103)
        Me.SpinEditPrcEpargne.Name = "SpinEditPrcEpargne"
        Me.SpinEditPrcEpargne.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.SpinEditPrcEpargne.Properties.DisplayFormat.FormatString = "###0.### \%"
        Me.SpinEditPrcEpargne.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.SpinEditPrcEpargne.Properties.EditFormat.FormatString = "###0.### \%"
        Me.SpinEditPrcEpargne.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.SpinEditPrcEpargne.Size = New System.Drawing.Size(71, 20)
        Me.SpinEditPrcEpargne.TabIndex = 6
        Me.SpinEditPrcEpargne.Visible = False
        '
        'SpinEditPrcSicav
        '
        Me.SpinEditPrcSicav.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.SpinEditPrcSicav.Location = New System.Drawing.Point(99, 25)
        Me.SpinEditPrcSicav.Name = "SpinEditPrcSicav"
        Me.SpinEditPrcSicav.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.SpinEditPrcSicav.Properties.DisplayFormat.FormatString = "###0.### \%"
        Me.SpinEditPrcSicav.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.SpinEditPrcSicav.Properties.EditFormat.FormatString = "###0.### \%"
        Me.SpinEditPrcSicav.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.SpinEditPrcSicav.Properties.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.SpinEditPrcSicav.Size = New System.Drawing.Size(71, 20)
        Me.SpinEditPrcSicav.TabIndex = 4
        '
        'SpinEditPrcDat
        '
        Me.SpinEditPrcDat.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.SpinEditPrcDat.Location = New System.Drawing.Point(100, 63)
        Me.SpinEditPrcDat.Name = "SpinEditPrcDat"
        Me.SpinEditPrcDat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.SpinEditPrcDat.Properties.DisplayFormat.FormatString = "###0.### \%"
        Me.SpinEditPrcDat.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.SpinEditPrcDat.Properties.EditFormat.FormatString = "###0.### \%"
        Me.SpinEditPrcDat.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.SpinEditPrcDat.Properties.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.SpinEditPrcDat.Size = New System.Drawing.Size(71, 20)
        Me.SpinEditPrcDat.TabIndex = 5
        '
        'PanelControlComptePlacement
        '
        Me.PanelControlComptePlacement.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControlComptePlacement.Controls.Add(Me.LabelControl17)
        Me.PanelControlComptePlacement.Controls.Add(Me.PanelControl1)
        Me.PanelControlComptePlacement.Controls.Add(Me.PanelControlSelectionComptePlacement)
        Me.PanelControlComptePlacement.Location = New System.Drawing.Point(20, 73)
        Me.PanelControlComptePlacement.Name = "PanelControlComptePlacement"
        Me.PanelControlComptePlacement.Size = New System.Drawing.Size(953, 175)
        Me.PanelControlComptePlacement.TabIndex = 1040
        '
        'LabelControl17
        '
        Me.LabelControl17.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl17.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl17.Appearance.Options.UseFont = True
        Me.LabelControl17.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl17.LineVisible = True
        Me.LabelControl17.Location = New System.Drawing.Point(1, 0)
        Me.LabelControl17.Name = "LabelControl17"
        Me.LabelControl17.Size = New System.Drawing.Size(949, 13)
        Me.LabelControl17.TabIndex = 24
        Me.LabelControl17.Text = "Compte de placement"
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.CheckEditAutoriserDepassementPiedCompte)
        Me.PanelControl1.Controls.Add(Me.CheckEditAutoriserDepassementDecouvert)
        Me.PanelControl1.Controls.Add(Me.LabelControl11)
        Me.PanelControl1.Location = New System.Drawing.Point(491, 30)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(407, 89)
        Me.PanelControl1.TabIndex = 1
        Me.PanelControl1.Visible = False
        '
        'CheckEditAutoriserDepassementPiedCompte
        '
        Me.CheckEditAutoriserDepassementPiedCompte.Location = New System.Drawing.Point(4, 53)
        Me.CheckEditAutoriserDepassementPiedCompte.Name = "CheckEditAutoriserDepassementPiedCompte"
        Me.CheckEditAutoriserDepassementPiedCompte.Properties.Caption = "Autoriser le dépassement du pied de compte"
        Me.CheckEditAutoriserDepassementPiedCompte.Size = New System.Drawing.Size(242, 19)
        Me.CheckEditAutoriserDepassementPiedCompte.TabIndex = 35
        '
        'CheckEditAutoriserDepassementDecouvert
        '
        Me.CheckEditAutoriserDepassementDecouvert.Location = New System.Drawing.Point(4, 23)
        Me.CheckEditAutoriserDepassementDecouvert.Name = "CheckEditAutoriserDepassementDecouvert"
        Me.CheckEditAutoriserDepassementDecouvert.Properties.Caption = "Autoriser le dépassement du découvert"
        Me.CheckEditAutoriserDepassementDecouvert.Size = New System.Drawing.Size(213, 19)
        Me.CheckEditAutoriserDepassementDecouvert.TabIndex = 34
        '
        'LabelControl11
        '
        Me.LabelControl11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl11.Appearance.Options.UseFont = True
        Me.LabelControl11.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl11.LineVisible = True
        Me.LabelControl11.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(412, 13)
        Me.LabelControl11.TabIndex = 33
        Me.LabelControl11.Text = "Autorisations"
        '
        'PanelControlSelectionComptePlacement
        '
        Me.PanelControlSelectionComptePlacement.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControlSelectionComptePlacement.Controls.Add(Me.LabelControl8)
        Me.PanelControlSelectionComptePlacement.Controls.Add(Me.lblSoldeValeurJ_Value)
        Me.PanelControlSelectionComptePlacement.Controls.Add(Me.lblBanque_Value)
        Me.PanelControlSelectionComptePlacement.Controls.Add(Me.lblSoldeDernierReleve)
        Me.PanelControlSelectionComptePlacement.Controls.Add(Me.lblBanque)
        Me.PanelControlSelectionComptePlacement.Controls.Add(Me.LookUpEditComptePlacement)
        Me.PanelControlSelectionComptePlacement.Controls.Add(Me.LabelControlTitre)
        Me.PanelControlSelectionComptePlacement.Location = New System.Drawing.Point(4, 30)
        Me.PanelControlSelectionComptePlacement.Name = "PanelControlSelectionComptePlacement"
        Me.PanelControlSelectionComptePlacement.Size = New System.Drawing.Size(481, 132)
        Me.PanelControlSelectionComptePlacement.TabIndex = 0
        '
        'LabelControl8
        '
        Me.LabelControl8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl8.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl8.Appearance.Options.UseFont = True
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl8.LineVisible = True
        Me.LabelControl8.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(481, 13)
        Me.LabelControl8.TabIndex = 32
        Me.LabelControl8.Text = "Sélection du compte"
        '
        'lblSoldeValeurJ_Value
        '
        Me.lblSoldeValeurJ_Value.Location = New System.Drawing.Point(152, 76)
        Me.lblSoldeValeurJ_Value.Name = "lblSoldeValeurJ_Value"
        Me.lblSoldeValeurJ_Value.Size = New System.Drawing.Size(94, 13)
        Me.lblSoldeValeurJ_Value.TabIndex = 31
        Me.lblSoldeValeurJ_Value.Text = "SOLDE DER RELEVE"
        '
        'lblBanque_Value
        '
        Me.lblBanque_Value.Location = New System.Drawing.Point(152, 55)
        Me.lblBanque_Value.Name = "lblBanque_Value"
        Me.lblBanque_Value.Size = New System.Drawing.Size(41, 13)
        Me.lblBanque_Value.TabIndex = 29
        Me.lblBanque_Value.Text = "BANQUE"
        '
        'lblSoldeDernierReleve
        '
        Me.lblSoldeDernierReleve.Location = New System.Drawing.Point(3, 76)
        Me.lblSoldeDernierReleve.Name = "lblSoldeDernierReleve"
        Me.lblSoldeDernierReleve.Size = New System.Drawing.Size(143, 13)
        Me.lblSoldeDernierReleve.TabIndex = 28
        Me.lblSoldeDernierReleve.Text = "Solde valeur prévisionnel à J :"
        '
        'lblBanque
        '
        Me.lblBanque.Location = New System.Drawing.Point(3, 55)
        Me.lblBanque.Name = "lblBanque"
        Me.lblBanque.Size = New System.Drawing.Size(43, 13)
        Me.lblBanque.TabIndex = 26
        Me.lblBanque.Text = "Banque :"
        '
        'LookUpEditComptePlacement
        '
        Me.LookUpEditComptePlacement.Location = New System.Drawing.Point(152, 22)
        Me.LookUpEditComptePlacement.Name = "LookUpEditComptePlacement"
        Me.LookUpEditComptePlacement.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEditComptePlacement.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DOS_INTITULE", "Intitule"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DOS_BANQUE", "Banque"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DOS_BBAN_IBAN", "BBAN \ IBAN")})
        Me.LookUpEditComptePlacement.Properties.DisplayMember = "DOS_INTITULE"
        Me.LookUpEditComptePlacement.Properties.NullText = ""
        Me.LookUpEditComptePlacement.Properties.PopupWidth = 550
        Me.LookUpEditComptePlacement.Properties.ShowFooter = False
        Me.LookUpEditComptePlacement.Properties.ShowHeader = False
        Me.LookUpEditComptePlacement.Properties.ValueMember = "DOS_CODE"
        Me.LookUpEditComptePlacement.Size = New System.Drawing.Size(245, 20)
        Me.LookUpEditComptePlacement.TabIndex = 25
        '
        'LabelControlTitre
        '
        Me.LabelControlTitre.Location = New System.Drawing.Point(3, 25)
        Me.LabelControlTitre.Name = "LabelControlTitre"
        Me.LabelControlTitre.Size = New System.Drawing.Size(111, 13)
        Me.LabelControlTitre.TabIndex = 24
        Me.LabelControlTitre.Text = "Compte de placement :"
        '
        'LookUpEditGroupeDivers
        '
        Me.LookUpEditGroupeDivers.Location = New System.Drawing.Point(81, 26)
        Me.LookUpEditGroupeDivers.Name = "LookUpEditGroupeDivers"
        Me.LookUpEditGroupeDivers.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEditGroupeDivers.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("GROUP_NAME", "GROUP_NAME")})
        Me.LookUpEditGroupeDivers.Properties.DisplayMember = "GROUP_NAME"
        Me.LookUpEditGroupeDivers.Properties.NullText = ""
        Me.LookUpEditGroupeDivers.Properties.ShowFooter = False
        Me.LookUpEditGroupeDivers.Properties.ShowHeader = False
        Me.LookUpEditGroupeDivers.Properties.ValueMember = "ID"
        Me.LookUpEditGroupeDivers.Size = New System.Drawing.Size(161, 20)
        Me.LookUpEditGroupeDivers.TabIndex = 1039
        '
        'lblGroupeDivers
        '
        Me.lblGroupeDivers.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblGroupeDivers.Appearance.Options.UseFont = True
        Me.lblGroupeDivers.Location = New System.Drawing.Point(20, 29)
        Me.lblGroupeDivers.Name = "lblGroupeDivers"
        Me.lblGroupeDivers.Size = New System.Drawing.Size(47, 13)
        Me.lblGroupeDivers.TabIndex = 1035
        Me.lblGroupeDivers.Text = "Groupe :"
        '
        'XtraTabPageSicav
        '
        Me.XtraTabPageSicav.Controls.Add(Me.PanelControlSicav)
        Me.XtraTabPageSicav.Name = "XtraTabPageSicav"
        Me.XtraTabPageSicav.Size = New System.Drawing.Size(977, 561)
        Me.XtraTabPageSicav.Text = "SICAV \ FCP"
        '
        'PanelControlSicav
        '
        Me.PanelControlSicav.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControlSicav.Controls.Add(Me.PanelControlSicavInterlocuteurOpe)
        Me.PanelControlSicav.Controls.Add(Me.PanelControlSicavFormatageLettre)
        Me.PanelControlSicav.Controls.Add(Me.LookUpEditGroupeSicav)
        Me.PanelControlSicav.Controls.Add(Me.ChartControlHistoValeurSicav)
        Me.PanelControlSicav.Controls.Add(Me.lblHistoFond)
        Me.PanelControlSicav.Controls.Add(Me.GridControlHistoValeurSicav)
        Me.PanelControlSicav.Controls.Add(Me.lblGroupeSicav)
        Me.PanelControlSicav.Controls.Add(Me.lblTitreSicav)
        Me.PanelControlSicav.Controls.Add(Me.lblSoldeApprox_Value)
        Me.PanelControlSicav.Controls.Add(Me.lblSoldeApprox)
        Me.PanelControlSicav.Controls.Add(Me.btnSupprimerSicav)
        Me.PanelControlSicav.Controls.Add(Me.GridControlSicav)
        Me.PanelControlSicav.Controls.Add(Me.btnNewSicav)
        Me.PanelControlSicav.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControlSicav.Location = New System.Drawing.Point(0, 0)
        Me.PanelControlSicav.Name = "PanelControlSicav"
        Me.PanelControlSicav.Size = New System.Drawing.Size(977, 561)
        Me.PanelControlSicav.TabIndex = 1022
        '
        'PanelControlSicavInterlocuteurOpe
        '
        Me.PanelControlSicavInterlocuteurOpe.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControlSicavInterlocuteurOpe.Controls.Add(Me.TextboxNumFax)
        Me.PanelControlSicavInterlocuteurOpe.Controls.Add(Me.TextEditSicavNomContact)
        Me.PanelControlSicavInterlocuteurOpe.Controls.Add(Me.TextEditSociete_Interlocuteur)
        Me.PanelControlSicavInterlocuteurOpe.Controls.Add(Me.lblNumFax_Interlocuteur)
        Me.PanelControlSicavInterlocuteurOpe.Controls.Add(Me.lblNom_Interlocuteur)
        Me.PanelControlSicavInterlocuteurOpe.Controls.Add(Me.lblSociete_Interlocuteur)
        Me.PanelControlSicavInterlocuteurOpe.Controls.Add(Me.LabelControl5)
        Me.PanelControlSicavInterlocuteurOpe.Location = New System.Drawing.Point(497, 58)
        Me.PanelControlSicavInterlocuteurOpe.Name = "PanelControlSicavInterlocuteurOpe"
        Me.PanelControlSicavInterlocuteurOpe.Size = New System.Drawing.Size(476, 93)
        Me.PanelControlSicavInterlocuteurOpe.TabIndex = 1040
        '
        'TextboxNumFax
        '
        Me.TextboxNumFax.Location = New System.Drawing.Point(117, 72)
        Me.TextboxNumFax.Name = "TextboxNumFax"
        Me.TextboxNumFax.Properties.DisplayFormat.FormatString = "############"
        Me.TextboxNumFax.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TextboxNumFax.Properties.EditFormat.FormatString = "############"
        Me.TextboxNumFax.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TextboxNumFax.Size = New System.Drawing.Size(129, 20)
        Me.TextboxNumFax.TabIndex = 22
        '
        'TextEditSicavNomContact
        '
        Me.TextEditSicavNomContact.Location = New System.Drawing.Point(117, 20)
        Me.TextEditSicavNomContact.Name = "TextEditSicavNomContact"
        Me.TextEditSicavNomContact.Size = New System.Drawing.Size(219, 20)
        Me.TextEditSicavNomContact.TabIndex = 18
        '
        'TextEditSociete_Interlocuteur
        '
        Me.TextEditSociete_Interlocuteur.Location = New System.Drawing.Point(117, 46)
        Me.TextEditSociete_Interlocuteur.Name = "TextEditSociete_Interlocuteur"
        Me.TextEditSociete_Interlocuteur.Size = New System.Drawing.Size(219, 20)
        Me.TextEditSociete_Interlocuteur.TabIndex = 21
        '
        'lblNumFax_Interlocuteur
        '
        Me.lblNumFax_Interlocuteur.Location = New System.Drawing.Point(5, 75)
        Me.lblNumFax_Interlocuteur.Name = "lblNumFax_Interlocuteur"
        Me.lblNumFax_Interlocuteur.Size = New System.Drawing.Size(105, 13)
        Me.lblNumFax_Interlocuteur.TabIndex = 20
        Me.lblNumFax_Interlocuteur.Text = "Numéro de télécopie :"
        '
        'lblNom_Interlocuteur
        '
        Me.lblNom_Interlocuteur.Location = New System.Drawing.Point(6, 23)
        Me.lblNom_Interlocuteur.Name = "lblNom_Interlocuteur"
        Me.lblNom_Interlocuteur.Size = New System.Drawing.Size(28, 13)
        Me.lblNom_Interlocuteur.TabIndex = 17
        Me.lblNom_Interlocuteur.Text = "Nom :"
        '
        'lblSociete_Interlocuteur
        '
        Me.lblSociete_Interlocuteur.Location = New System.Drawing.Point(6, 49)
        Me.lblSociete_Interlocuteur.Name = "lblSociete_Interlocuteur"
        Me.lblSociete_Interlocuteur.Size = New System.Drawing.Size(58, 13)
        Me.lblSociete_Interlocuteur.TabIndex = 15
        Me.lblSociete_Interlocuteur.Text = "Organisme :"
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl5.LineVisible = True
        Me.LabelControl5.Location = New System.Drawing.Point(5, 0)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(468, 13)
        Me.LabelControl5.TabIndex = 14
        Me.LabelControl5.Text = "Interlocuteur opérationnel"
        '
        'PanelControlSicavFormatageLettre
        '
        Me.PanelControlSicavFormatageLettre.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControlSicavFormatageLettre.Controls.Add(Me.LabelControl2)
        Me.PanelControlSicavFormatageLettre.Controls.Add(Me.TextEditSicavSignataire)
        Me.PanelControlSicavFormatageLettre.Controls.Add(Me.lblAuteur)
        Me.PanelControlSicavFormatageLettre.Controls.Add(Me.lblCompteTitre)
        Me.PanelControlSicavFormatageLettre.Controls.Add(Me.TextEditCompteTitre)
        Me.PanelControlSicavFormatageLettre.Location = New System.Drawing.Point(8, 58)
        Me.PanelControlSicavFormatageLettre.Name = "PanelControlSicavFormatageLettre"
        Me.PanelControlSicavFormatageLettre.Size = New System.Drawing.Size(481, 79)
        Me.PanelControlSicavFormatageLettre.TabIndex = 1039
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl2.LineVisible = True
        Me.LabelControl2.Location = New System.Drawing.Point(4, 0)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(490, 13)
        Me.LabelControl2.TabIndex = 14
        Me.LabelControl2.Text = "Formatage de la lettre"
        '
        'TextEditSicavSignataire
        '
        Me.TextEditSicavSignataire.Location = New System.Drawing.Point(155, 19)
        Me.TextEditSicavSignataire.Name = "TextEditSicavSignataire"
        Me.TextEditSicavSignataire.Size = New System.Drawing.Size(323, 20)
        Me.TextEditSicavSignataire.TabIndex = 4
        '
        'lblAuteur
        '
        Me.lblAuteur.Location = New System.Drawing.Point(4, 22)
        Me.lblAuteur.Name = "lblAuteur"
        Me.lblAuteur.Size = New System.Drawing.Size(145, 13)
        Me.lblAuteur.TabIndex = 2
        Me.lblAuteur.Text = "Responsable des placements :"
        '
        'lblCompteTitre
        '
        Me.lblCompteTitre.Location = New System.Drawing.Point(5, 49)
        Me.lblCompteTitre.Name = "lblCompteTitre"
        Me.lblCompteTitre.Size = New System.Drawing.Size(133, 13)
        Me.lblCompteTitre.TabIndex = 1029
        Me.lblCompteTitre.Text = "Référence du compte titre :"
        '
        'TextEditCompteTitre
        '
        Me.TextEditCompteTitre.Location = New System.Drawing.Point(155, 46)
        Me.TextEditCompteTitre.Name = "TextEditCompteTitre"
        Me.TextEditCompteTitre.Size = New System.Drawing.Size(159, 20)
        Me.TextEditCompteTitre.TabIndex = 1028
        '
        'LookUpEditGroupeSicav
        '
        Me.LookUpEditGroupeSicav.Location = New System.Drawing.Point(81, 26)
        Me.LookUpEditGroupeSicav.Name = "LookUpEditGroupeSicav"
        Me.LookUpEditGroupeSicav.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEditGroupeSicav.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("GROUP_NAME", "GROUP_NAME")})
        Me.LookUpEditGroupeSicav.Properties.DisplayMember = "GROUP_NAME"
        Me.LookUpEditGroupeSicav.Properties.NullText = ""
        Me.LookUpEditGroupeSicav.Properties.ShowFooter = False
        Me.LookUpEditGroupeSicav.Properties.ShowHeader = False
        Me.LookUpEditGroupeSicav.Properties.ValueMember = "ID"
        Me.LookUpEditGroupeSicav.Size = New System.Drawing.Size(161, 20)
        Me.LookUpEditGroupeSicav.TabIndex = 1038
        '
        'ChartControlHistoValeurSicav
        '
        Me.ChartControlHistoValeurSicav.AppearanceName = "Light"
        Me.ChartControlHistoValeurSicav.BorderOptions.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ChartControlHistoValeurSicav.BorderOptions.Visible = False
        XyDiagram1.AxisX.GridSpacing = 1.2R
        XyDiagram1.AxisX.GridSpacingAuto = False
        XyDiagram1.AxisX.MinorCount = 7
        XyDiagram1.AxisX.Range.ScrollingRange.SideMarginsEnabled = True
        XyDiagram1.AxisX.Range.SideMarginsEnabled = True
        XyDiagram1.AxisX.ScaleBreakOptions.Style = DevExpress.XtraCharts.ScaleBreakStyle.Waved
        XyDiagram1.AxisX.VisibleInPanesSerializable = "-1"
        XyDiagram1.AxisY.Range.ScrollingRange.SideMarginsEnabled = True
        XyDiagram1.AxisY.Range.SideMarginsEnabled = True
        XyDiagram1.AxisY.VisibleInPanesSerializable = "-1"
        XyDiagram1.DefaultPane.BackColor = System.Drawing.Color.White
        XyDiagram1.DefaultPane.FillStyle.FillMode = DevExpress.XtraCharts.FillMode.Gradient
        RectangleGradientFillOptions2.Color2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        RectangleGradientFillOptions2.GradientMode = DevExpress.XtraCharts.RectangleGradientMode.BottomToTop
        XyDiagram1.DefaultPane.FillStyle.Options = RectangleGradientFillOptions2
        XyDiagram1.EnableScrolling = True
        XyDiagram1.EnableZooming = True
        Me.ChartControlHistoValeurSicav.Diagram = XyDiagram1
        Me.ChartControlHistoValeurSicav.Location = New System.Drawing.Point(369, 363)
        Me.ChartControlHistoValeurSicav.Name = "ChartControlHistoValeurSicav"
        Me.ChartControlHistoValeurSicav.PaletteName = "Nature Colors"
        Series6.ArgumentDataMember = "DATE_UPD"
        Series6.ArgumentScaleType = DevExpress.XtraCharts.ScaleType.DateTime
        PointSeriesLabel1.LineVisible = True
        PointSeriesLabel1.Visible = False
        Series6.Label = PointSeriesLabel1
        Series6.Name = "Valeur liquidative"
        PointOptions2.ValueNumericOptions.Format = DevExpress.XtraCharts.NumericFormat.FixedPoint
        PointOptions2.ValueNumericOptions.Precision = 4
        Series6.PointOptions = PointOptions2
        Series6.ShowInLegend = False
        Series6.ValueDataMembersSerializable = "PRIX"
        LineSeriesView1.Color = System.Drawing.SystemColors.Highlight
        LineSeriesView1.LineMarkerOptions.Size = 3
        LineSeriesView1.LineMarkerOptions.Visible = False
        Series6.View = LineSeriesView1
        Me.ChartControlHistoValeurSicav.SeriesSerializable = New DevExpress.XtraCharts.Series() {Series6}
        PointSeriesLabel2.LineVisible = True
        Me.ChartControlHistoValeurSicav.SeriesTemplate.Label = PointSeriesLabel2
        Me.ChartControlHistoValeurSicav.SeriesTemplate.View = LineSeriesView2
        Me.ChartControlHistoValeurSicav.Size = New System.Drawing.Size(604, 195)
        Me.ChartControlHistoValeurSicav.TabIndex = 1037
        '
        'lblHistoFond
        '
        Me.lblHistoFond.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblHistoFond.Appearance.Options.UseFont = True
        Me.lblHistoFond.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblHistoFond.LineVisible = True
        Me.lblHistoFond.Location = New System.Drawing.Point(3, 344)
        Me.lblHistoFond.Name = "lblHistoFond"
        Me.lblHistoFond.Size = New System.Drawing.Size(960, 13)
        Me.lblHistoFond.TabIndex = 1036
        Me.lblHistoFond.Text = "Historique de la valeur du fond sélectionné"
        '
        'GridControlHistoValeurSicav
        '
        Me.GridControlHistoValeurSicav.Location = New System.Drawing.Point(3, 363)
        Me.GridControlHistoValeurSicav.MainView = Me.GridViewHistoValeurSicav
        Me.GridControlHistoValeurSicav.Name = "GridControlHistoValeurSicav"
        Me.GridControlHistoValeurSicav.Size = New System.Drawing.Size(360, 195)
        Me.GridControlHistoValeurSicav.TabIndex = 1035
        Me.GridControlHistoValeurSicav.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewHistoValeurSicav})
        '
        'GridViewHistoValeurSicav
        '
        Me.GridViewHistoValeurSicav.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumnDate, Me.GridColumnValeur})
        Me.GridViewHistoValeurSicav.GridControl = Me.GridControlHistoValeurSicav
        Me.GridViewHistoValeurSicav.Name = "GridViewHistoValeurSicav"
        Me.GridViewHistoValeurSicav.OptionsCustomization.AllowGroup = False
        Me.GridViewHistoValeurSicav.OptionsView.ShowGroupPanel = False
        Me.GridViewHistoValeurSicav.OptionsView.ShowIndicator = False
        Me.GridViewHistoValeurSicav.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumnDate, DevExpress.Data.ColumnSortOrder.Descending)})
        '
        'GridColumnDate
        '
        Me.GridColumnDate.Caption = "Date"
        Me.GridColumnDate.FieldName = "DATE_UPD"
        Me.GridColumnDate.Name = "GridColumnDate"
        Me.GridColumnDate.OptionsColumn.AllowEdit = False
        Me.GridColumnDate.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        Me.GridColumnDate.Visible = True
        Me.GridColumnDate.VisibleIndex = 0
        '
        'GridColumnValeur
        '
        Me.GridColumnValeur.Caption = "Valeur liquidative"
        Me.GridColumnValeur.FieldName = "PRIX"
        Me.GridColumnValeur.Name = "GridColumnValeur"
        Me.GridColumnValeur.OptionsColumn.AllowEdit = False
        Me.GridColumnValeur.Visible = True
        Me.GridColumnValeur.VisibleIndex = 1
        '
        'lblGroupeSicav
        '
        Me.lblGroupeSicav.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblGroupeSicav.Appearance.Options.UseFont = True
        Me.lblGroupeSicav.Location = New System.Drawing.Point(20, 29)
        Me.lblGroupeSicav.Name = "lblGroupeSicav"
        Me.lblGroupeSicav.Size = New System.Drawing.Size(47, 13)
        Me.lblGroupeSicav.TabIndex = 1033
        Me.lblGroupeSicav.Text = "Groupe :"
        '
        'lblTitreSicav
        '
        Me.lblTitreSicav.Appearance.Font = New System.Drawing.Font("Tahoma", 8.5!, System.Drawing.FontStyle.Bold)
        Me.lblTitreSicav.Appearance.Options.UseFont = True
        Me.lblTitreSicav.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblTitreSicav.LineVisible = True
        Me.lblTitreSicav.Location = New System.Drawing.Point(8, 6)
        Me.lblTitreSicav.Name = "lblTitreSicav"
        Me.lblTitreSicav.Size = New System.Drawing.Size(957, 13)
        Me.lblTitreSicav.TabIndex = 1032
        Me.lblTitreSicav.Text = "Listes SICAV et FCP"
        '
        'lblSoldeApprox_Value
        '
        Me.lblSoldeApprox_Value.Appearance.Options.UseTextOptions = True
        Me.lblSoldeApprox_Value.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblSoldeApprox_Value.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblSoldeApprox_Value.Location = New System.Drawing.Point(832, 168)
        Me.lblSoldeApprox_Value.Name = "lblSoldeApprox_Value"
        Me.lblSoldeApprox_Value.Size = New System.Drawing.Size(133, 13)
        Me.lblSoldeApprox_Value.TabIndex = 1031
        Me.lblSoldeApprox_Value.Text = "SOLDE APPROX"
        '
        'lblSoldeApprox
        '
        Me.lblSoldeApprox.Location = New System.Drawing.Point(726, 168)
        Me.lblSoldeApprox.Name = "lblSoldeApprox"
        Me.lblSoldeApprox.Size = New System.Drawing.Size(100, 13)
        Me.lblSoldeApprox.TabIndex = 1030
        Me.lblSoldeApprox.Text = "Evaluation du solde :"
        '
        'btnSupprimerSicav
        '
        Me.btnSupprimerSicav.Appearance.Options.UseTextOptions = True
        Me.btnSupprimerSicav.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.btnSupprimerSicav.Enabled = False
        Me.btnSupprimerSicav.Image = My.Resources.Resources.delete2
        Me.btnSupprimerSicav.Location = New System.Drawing.Point(86, 156)
        Me.btnSupprimerSicav.Name = "btnSupprimerSicav"
        Me.btnSupprimerSicav.Size = New System.Drawing.Size(76, 25)
        Me.btnSupprimerSicav.TabIndex = 1027
        Me.btnSupprimerSicav.Tag = "SUPPRIMER"
        Me.btnSupprimerSicav.Text = "Supprimer"
        '
        'GridControlSicav
        '
        Me.GridControlSicav.Location = New System.Drawing.Point(3, 187)
        Me.GridControlSicav.MainView = Me.GridViewSicav
        Me.GridControlSicav.Name = "GridControlSicav"
        Me.GridControlSicav.Size = New System.Drawing.Size(970, 151)
        Me.GridControlSicav.TabIndex = 1025
        Me.GridControlSicav.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewSicav})
        '
        'GridViewSicav
        '
        Me.GridViewSicav.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumnNom, Me.GridColumnID_SICAV, Me.GridColumnPrix, Me.GridColumnCodeValeur, Me.GridColumnNB_DISPO, Me.GridColumnIdGroupe})
        Me.GridViewSicav.GridControl = Me.GridControlSicav
        Me.GridViewSicav.Name = "GridViewSicav"
        Me.GridViewSicav.OptionsView.ShowGroupPanel = False
        Me.GridViewSicav.OptionsView.ShowIndicator = False
        '
        'GridColumnNom
        '
        Me.GridColumnNom.Caption = "Nom du fonds"
        Me.GridColumnNom.FieldName = "NOM_SICAV"
        Me.GridColumnNom.Name = "GridColumnNom"
        Me.GridColumnNom.Visible = True
        Me.GridColumnNom.VisibleIndex = 0
        Me.GridColumnNom.Width = 281
        '
        'GridColumnID_SICAV
        '
        Me.GridColumnID_SICAV.Caption = "ID_SICAV"
        Me.GridColumnID_SICAV.FieldName = "ID_SICAV"
        Me.GridColumnID_SICAV.Name = "GridColumnID_SICAV"
        '
        'GridColumnPrix
        '
        Me.GridColumnPrix.Caption = "Valeur liquidative"
        Me.GridColumnPrix.DisplayFormat.FormatString = "### ### ##0.0000 EUR"
        Me.GridColumnPrix.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.GridColumnPrix.FieldName = "PRIX"
        Me.GridColumnPrix.Name = "GridColumnPrix"
        Me.GridColumnPrix.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
        Me.GridColumnPrix.Visible = True
        Me.GridColumnPrix.VisibleIndex = 2
        Me.GridColumnPrix.Width = 143
        '
        'GridColumnCodeValeur
        '
        Me.GridColumnCodeValeur.Caption = "Code ISIN"
        Me.GridColumnCodeValeur.FieldName = "CODE_VALEUR"
        Me.GridColumnCodeValeur.Name = "GridColumnCodeValeur"
        Me.GridColumnCodeValeur.Visible = True
        Me.GridColumnCodeValeur.VisibleIndex = 1
        Me.GridColumnCodeValeur.Width = 221
        '
        'GridColumnNB_DISPO
        '
        Me.GridColumnNB_DISPO.Caption = "Quantité"
        Me.GridColumnNB_DISPO.FieldName = "NB_DISPO"
        Me.GridColumnNB_DISPO.Name = "GridColumnNB_DISPO"
        Me.GridColumnNB_DISPO.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        Me.GridColumnNB_DISPO.Visible = True
        Me.GridColumnNB_DISPO.VisibleIndex = 3
        Me.GridColumnNB_DISPO.Width = 106
        '
        'GridColumnIdGroupe
        '
        Me.GridColumnIdGroupe.Caption = " "
        Me.GridColumnIdGroupe.FieldName = "ID_GROUPE"
        Me.GridColumnIdGroupe.Name = "GridColumnIdGroupe"
        '
        'btnNewSicav
        '
        Me.btnNewSicav.Appearance.Options.UseTextOptions = True
        Me.btnNewSicav.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.btnNewSicav.Image = My.Resources.Resources.window_add
        Me.btnNewSicav.Location = New System.Drawing.Point(3, 156)
        Me.btnNewSicav.Name = "btnNewSicav"
        Me.btnNewSicav.Size = New System.Drawing.Size(77, 25)
        Me.btnNewSicav.TabIndex = 1026
        Me.btnNewSicav.Tag = "NOUVEAU"
        Me.btnNewSicav.Text = "Nouveau"
        '
        'XtraTabPageDAT
        '
        Me.XtraTabPageDAT.Controls.Add(Me.PanelControlDAT)
        Me.XtraTabPageDAT.Name = "XtraTabPageDAT"
        Me.XtraTabPageDAT.Size = New System.Drawing.Size(977, 561)
        Me.XtraTabPageDAT.Text = "CDN \ BMT \ DAT"
        '
        'PanelControlDAT
        '
        Me.PanelControlDAT.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControlDAT.Controls.Add(Me.PanelControl6)
        Me.PanelControlDAT.Controls.Add(Me.PanelControl4)
        Me.PanelControlDAT.Controls.Add(Me.LookUpEditGroupeDAT)
        Me.PanelControlDAT.Controls.Add(Me.PanelControl2)
        Me.PanelControlDAT.Controls.Add(Me.LabelControl25)
        Me.PanelControlDAT.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControlDAT.Location = New System.Drawing.Point(0, 0)
        Me.PanelControlDAT.Name = "PanelControlDAT"
        Me.PanelControlDAT.Size = New System.Drawing.Size(977, 561)
        Me.PanelControlDAT.TabIndex = 1024
        '
        'PanelControl6
        '
        Me.PanelControl6.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl6.Controls.Add(Me.sbChangeLettreCloture)
        Me.PanelControl6.Controls.Add(Me.LabelControl1)
        Me.PanelControl6.Location = New System.Drawing.Point(335, 216)
        Me.PanelControl6.Name = "PanelControl6"
        Me.PanelControl6.Size = New System.Drawing.Size(315, 56)
        Me.PanelControl6.TabIndex = 1042
        '
        'sbChangeLettreCloture
        '
        Me.sbChangeLettreCloture.Image = My.Resources.Resources.document_edit
        Me.sbChangeLettreCloture.Location = New System.Drawing.Point(6, 22)
        Me.sbChangeLettreCloture.Name = "sbChangeLettreCloture"
        Me.sbChangeLettreCloture.Size = New System.Drawing.Size(152, 23)
        Me.sbChangeLettreCloture.TabIndex = 4
        Me.sbChangeLettreCloture.Text = "Personnaliser la lettre"
        '
        'LabelControl1
        '
        Me.LabelControl1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl1.Appearance.Options.UseFont = True
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl1.LineVisible = True
        Me.LabelControl1.Location = New System.Drawing.Point(6, 0)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(309, 16)
        Me.LabelControl1.TabIndex = 0
        Me.LabelControl1.Text = "Lettre de demande de cloture anticipée"
        '
        'PanelControl4
        '
        Me.PanelControl4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl4.Controls.Add(Me.sbChangeLettre)
        Me.PanelControl4.Controls.Add(Me.LabelControl10)
        Me.PanelControl4.Location = New System.Drawing.Point(14, 216)
        Me.PanelControl4.Name = "PanelControl4"
        Me.PanelControl4.Size = New System.Drawing.Size(315, 56)
        Me.PanelControl4.TabIndex = 1041
        '
        'sbChangeLettre
        '
        Me.sbChangeLettre.Image = My.Resources.Resources.document_edit
        Me.sbChangeLettre.Location = New System.Drawing.Point(6, 22)
        Me.sbChangeLettre.Name = "sbChangeLettre"
        Me.sbChangeLettre.Size = New System.Drawing.Size(152, 23)
        Me.sbChangeLettre.TabIndex = 4
        Me.sbChangeLettre.Text = "Personnaliser la lettre"
        '
        'LabelControl10
        '
        Me.LabelControl10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl10.Appearance.Options.UseFont = True
        Me.LabelControl10.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl10.LineVisible = True
        Me.LabelControl10.Location = New System.Drawing.Point(6, 0)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(309, 16)
        Me.LabelControl10.TabIndex = 0
        Me.LabelControl10.Text = "Lettre de demande d'ouverture"
        '
        'LookUpEditGroupeDAT
        '
        Me.LookUpEditGroupeDAT.Location = New System.Drawing.Point(81, 26)
        Me.LookUpEditGroupeDAT.Name = "LookUpEditGroupeDAT"
        Me.LookUpEditGroupeDAT.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEditGroupeDAT.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("GROUP_NAME", "GROUP_NAME")})
        Me.LookUpEditGroupeDAT.Properties.DisplayMember = "GROUP_NAME"
        Me.LookUpEditGroupeDAT.Properties.NullText = ""
        Me.LookUpEditGroupeDAT.Properties.ShowFooter = False
        Me.LookUpEditGroupeDAT.Properties.ShowHeader = False
        Me.LookUpEditGroupeDAT.Properties.ValueMember = "ID"
        Me.LookUpEditGroupeDAT.Size = New System.Drawing.Size(161, 20)
        Me.LookUpEditGroupeDAT.TabIndex = 1040
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.PanelControl5)
        Me.PanelControl2.Controls.Add(Me.PanelControlCDNPreference)
        Me.PanelControl2.Controls.Add(Me.PanelControl3)
        Me.PanelControl2.Controls.Add(Me.LabelControl13)
        Me.PanelControl2.Location = New System.Drawing.Point(14, 66)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(963, 144)
        Me.PanelControl2.TabIndex = 17
        '
        'PanelControl5
        '
        Me.PanelControl5.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl5.Controls.Add(Me.SpinEditBMTDateMin)
        Me.PanelControl5.Controls.Add(Me.lblBMTAlerte)
        Me.PanelControl5.Controls.Add(Me.SpinEditBMTMontantMin)
        Me.PanelControl5.Controls.Add(Me.LabelControl7)
        Me.PanelControl5.Controls.Add(Me.LabelControl12)
        Me.PanelControl5.Controls.Add(Me.LabelControl26)
        Me.PanelControl5.Controls.Add(Me.ComboBoxEditBMTPas)
        Me.PanelControl5.Location = New System.Drawing.Point(321, 30)
        Me.PanelControl5.Name = "PanelControl5"
        Me.PanelControl5.Size = New System.Drawing.Size(309, 100)
        Me.PanelControl5.TabIndex = 18
        '
        'SpinEditBMTDateMin
        '
        Me.SpinEditBMTDateMin.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.SpinEditBMTDateMin.Location = New System.Drawing.Point(102, 28)
        Me.SpinEditBMTDateMin.Name = "SpinEditBMTDateMin"
        Me.SpinEditBMTDateMin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.SpinEditBMTDateMin.Properties.IsFloatValue = False
        Me.SpinEditBMTDateMin.Properties.Mask.EditMask = "N00"
        Me.SpinEditBMTDateMin.Properties.MaxValue = New Decimal(New Integer() {365, 0, 0, 0})
        Me.SpinEditBMTDateMin.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.SpinEditBMTDateMin.Size = New System.Drawing.Size(50, 20)
        Me.SpinEditBMTDateMin.TabIndex = 25
        '
        'lblBMTAlerte
        '
        Me.lblBMTAlerte.Appearance.ForeColor = System.Drawing.Color.Red
        Me.lblBMTAlerte.Appearance.Options.UseForeColor = True
        Me.lblBMTAlerte.Location = New System.Drawing.Point(6, 84)
        Me.lblBMTAlerte.Name = "lblBMTAlerte"
        Me.lblBMTAlerte.Size = New System.Drawing.Size(173, 13)
        Me.lblBMTAlerte.TabIndex = 22
        Me.lblBMTAlerte.Text = "La durée doit être supérieure à 1 an"
        Me.lblBMTAlerte.Visible = False
        '
        'SpinEditBMTMontantMin
        '
        Me.SpinEditBMTMontantMin.EditValue = New Decimal(New Integer() {150000, 0, 0, 0})
        Me.SpinEditBMTMontantMin.Location = New System.Drawing.Point(102, 54)
        Me.SpinEditBMTMontantMin.Name = "SpinEditBMTMontantMin"
        Me.SpinEditBMTMontantMin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.SpinEditBMTMontantMin.Properties.DisplayFormat.FormatString = "### ### ##0.00 EUR"
        Me.SpinEditBMTMontantMin.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.SpinEditBMTMontantMin.Properties.EditFormat.FormatString = "### ### ##0.00 EUR"
        Me.SpinEditBMTMontantMin.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.SpinEditBMTMontantMin.Properties.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.SpinEditBMTMontantMin.Properties.MinValue = New Decimal(New Integer() {150000, 0, 0, 0})
        Me.SpinEditBMTMontantMin.Size = New System.Drawing.Size(131, 20)
        Me.SpinEditBMTMontantMin.TabIndex = 20
        '
        'LabelControl7
        '
        Me.LabelControl7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl7.LineVisible = True
        Me.LabelControl7.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(306, 13)
        Me.LabelControl7.TabIndex = 16
        Me.LabelControl7.Text = "Bon à Moyen Terme négociable (BMT)"
        '
        'LabelControl12
        '
        Me.LabelControl12.Location = New System.Drawing.Point(6, 31)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(79, 13)
        Me.LabelControl12.TabIndex = 16
        Me.LabelControl12.Text = "Durée minimum :"
        '
        'LabelControl26
        '
        Me.LabelControl26.Location = New System.Drawing.Point(6, 57)
        Me.LabelControl26.Name = "LabelControl26"
        Me.LabelControl26.Size = New System.Drawing.Size(90, 13)
        Me.LabelControl26.TabIndex = 19
        Me.LabelControl26.Text = "Montant minimum :"
        '
        'ComboBoxEditBMTPas
        '
        Me.ComboBoxEditBMTPas.EditValue = "An(s)"
        Me.ComboBoxEditBMTPas.Location = New System.Drawing.Point(157, 28)
        Me.ComboBoxEditBMTPas.Name = "ComboBoxEditBMTPas"
        Me.ComboBoxEditBMTPas.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ComboBoxEditBMTPas.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboBoxEditBMTPas.Properties.Items.AddRange(New Object() {"Jour(s)", "Mois", "An(s)"})
        Me.ComboBoxEditBMTPas.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.ComboBoxEditBMTPas.Size = New System.Drawing.Size(76, 20)
        Me.ComboBoxEditBMTPas.TabIndex = 18
        '
        'PanelControlCDNPreference
        '
        Me.PanelControlCDNPreference.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControlCDNPreference.Controls.Add(Me.SpinEditCDNDateMin)
        Me.PanelControlCDNPreference.Controls.Add(Me.lblCDNAlerte)
        Me.PanelControlCDNPreference.Controls.Add(Me.SpinEditCDNMontantMin)
        Me.PanelControlCDNPreference.Controls.Add(Me.LabelControl18)
        Me.PanelControlCDNPreference.Controls.Add(Me.LabelControl19)
        Me.PanelControlCDNPreference.Controls.Add(Me.LabelControl20)
        Me.PanelControlCDNPreference.Controls.Add(Me.ComboBoxEditCDNPas)
        Me.PanelControlCDNPreference.Location = New System.Drawing.Point(6, 30)
        Me.PanelControlCDNPreference.Name = "PanelControlCDNPreference"
        Me.PanelControlCDNPreference.Size = New System.Drawing.Size(309, 100)
        Me.PanelControlCDNPreference.TabIndex = 17
        '
        'SpinEditCDNDateMin
        '
        Me.SpinEditCDNDateMin.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.SpinEditCDNDateMin.Location = New System.Drawing.Point(102, 28)
        Me.SpinEditCDNDateMin.Name = "SpinEditCDNDateMin"
        Me.SpinEditCDNDateMin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.SpinEditCDNDateMin.Properties.IsFloatValue = False
        Me.SpinEditCDNDateMin.Properties.Mask.EditMask = "N00"
        Me.SpinEditCDNDateMin.Properties.MaxValue = New Decimal(New Integer() {365, 0, 0, 0})
        Me.SpinEditCDNDateMin.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.SpinEditCDNDateMin.Size = New System.Drawing.Size(50, 20)
        Me.SpinEditCDNDateMin.TabIndex = 25
        '
        'lblCDNAlerte
        '
        Me.lblCDNAlerte.Appearance.ForeColor = System.Drawing.Color.Red
        Me.lblCDNAlerte.Appearance.Options.UseForeColor = True
        Me.lblCDNAlerte.Location = New System.Drawing.Point(5, 84)
        Me.lblCDNAlerte.Name = "lblCDNAlerte"
        Me.lblCDNAlerte.Size = New System.Drawing.Size(228, 13)
        Me.lblCDNAlerte.TabIndex = 21
        Me.lblCDNAlerte.Text = "La durée doit être comprise entre 1 jour et 1 an"
        Me.lblCDNAlerte.Visible = False
        '
        'SpinEditCDNMontantMin
        '
        Me.SpinEditCDNMontantMin.EditValue = New Decimal(New Integer() {150000, 0, 0, 0})
        Me.SpinEditCDNMontantMin.Location = New System.Drawing.Point(102, 54)
        Me.SpinEditCDNMontantMin.Name = "SpinEditCDNMontantMin"
        Me.SpinEditCDNMontantMin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.SpinEditCDNMontantMin.Properties.DisplayFormat.FormatString = "### ### ##0.00 EUR"
        Me.SpinEditCDNMontantMin.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.SpinEditCDNMontantMin.Properties.EditFormat.FormatString = "### ### ##0.00 EUR"
        Me.SpinEditCDNMontantMin.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.SpinEditCDNMontantMin.Properties.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.SpinEditCDNMontantMin.Properties.MinValue = New Decimal(New Integer() {150000, 0, 0, 0})
        Me.SpinEditCDNMontantMin.Size = New System.Drawing.Size(131, 20)
        Me.SpinEditCDNMontantMin.TabIndex = 20
        '
        'LabelControl18
        '
        Me.LabelControl18.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl18.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl18.Appearance.Options.UseFont = True
        Me.LabelControl18.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl18.LineVisible = True
        Me.LabelControl18.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl18.Name = "LabelControl18"
        Me.LabelControl18.Size = New System.Drawing.Size(306, 13)
        Me.LabelControl18.TabIndex = 16
        Me.LabelControl18.Text = "Certificat de Dépôt Négociable (CDN)"
        '
        'LabelControl19
        '
        Me.LabelControl19.Location = New System.Drawing.Point(6, 31)
        Me.LabelControl19.Name = "LabelControl19"
        Me.LabelControl19.Size = New System.Drawing.Size(79, 13)
        Me.LabelControl19.TabIndex = 16
        Me.LabelControl19.Text = "Durée minimum :"
        '
        'LabelControl20
        '
        Me.LabelControl20.Location = New System.Drawing.Point(6, 57)
        Me.LabelControl20.Name = "LabelControl20"
        Me.LabelControl20.Size = New System.Drawing.Size(90, 13)
        Me.LabelControl20.TabIndex = 19
        Me.LabelControl20.Text = "Montant minimum :"
        '
        'ComboBoxEditCDNPas
        '
        Me.ComboBoxEditCDNPas.EditValue = "Jour(s)"
        Me.ComboBoxEditCDNPas.Location = New System.Drawing.Point(157, 28)
        Me.ComboBoxEditCDNPas.Name = "ComboBoxEditCDNPas"
        Me.ComboBoxEditCDNPas.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ComboBoxEditCDNPas.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboBoxEditCDNPas.Properties.Items.AddRange(New Object() {"Jour(s)", "Mois", "An(s)"})
        Me.ComboBoxEditCDNPas.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.ComboBoxEditCDNPas.Size = New System.Drawing.Size(76, 20)
        Me.ComboBoxEditCDNPas.TabIndex = 18
        '
        'PanelControl3
        '
        Me.PanelControl3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl3.Controls.Add(Me.SpinEditDATDateMin)
        Me.PanelControl3.Controls.Add(Me.lblDATAlerte)
        Me.PanelControl3.Controls.Add(Me.SpinEditDATMontantMin)
        Me.PanelControl3.Controls.Add(Me.LabelControl16)
        Me.PanelControl3.Controls.Add(Me.LabelControl14)
        Me.PanelControl3.Controls.Add(Me.LabelControl15)
        Me.PanelControl3.Controls.Add(Me.ComboBoxEditDATPas)
        Me.PanelControl3.Location = New System.Drawing.Point(636, 30)
        Me.PanelControl3.Name = "PanelControl3"
        Me.PanelControl3.Size = New System.Drawing.Size(309, 100)
        Me.PanelControl3.TabIndex = 16
        '
        'SpinEditDATDateMin
        '
        Me.SpinEditDATDateMin.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.SpinEditDATDateMin.Location = New System.Drawing.Point(101, 28)
        Me.SpinEditDATDateMin.Name = "SpinEditDATDateMin"
        Me.SpinEditDATDateMin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.SpinEditDATDateMin.Properties.IsFloatValue = False
        Me.SpinEditDATDateMin.Properties.Mask.EditMask = "N00"
        Me.SpinEditDATDateMin.Properties.MaxValue = New Decimal(New Integer() {365, 0, 0, 0})
        Me.SpinEditDATDateMin.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.SpinEditDATDateMin.Size = New System.Drawing.Size(50, 20)
        Me.SpinEditDATDateMin.TabIndex = 24
        '
        'lblDATAlerte
        '
        Me.lblDATAlerte.Appearance.ForeColor = System.Drawing.Color.Red
        Me.lblDATAlerte.Appearance.Options.UseForeColor = True
        Me.lblDATAlerte.Location = New System.Drawing.Point(6, 84)
        Me.lblDATAlerte.Name = "lblDATAlerte"
        Me.lblDATAlerte.Size = New System.Drawing.Size(235, 13)
        Me.lblDATAlerte.TabIndex = 23
        Me.lblDATAlerte.Text = "La durée doit être comprise entre 1 mois et 5 ans"
        Me.lblDATAlerte.Visible = False
        '
        'SpinEditDATMontantMin
        '
        Me.SpinEditDATMontantMin.EditValue = New Decimal(New Integer() {7500, 0, 0, 0})
        Me.SpinEditDATMontantMin.Location = New System.Drawing.Point(101, 54)
        Me.SpinEditDATMontantMin.Name = "SpinEditDATMontantMin"
        Me.SpinEditDATMontantMin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.SpinEditDATMontantMin.Properties.DisplayFormat.FormatString = "### ### ##0.00 EUR"
        Me.SpinEditDATMontantMin.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.SpinEditDATMontantMin.Properties.EditFormat.FormatString = "### ### ##0.00 EUR"
        Me.SpinEditDATMontantMin.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.SpinEditDATMontantMin.Properties.MaxValue = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.SpinEditDATMontantMin.Properties.MinValue = New Decimal(New Integer() {7500, 0, 0, 0})
        Me.SpinEditDATMontantMin.Size = New System.Drawing.Size(128, 20)
        Me.SpinEditDATMontantMin.TabIndex = 20
        '
        'LabelControl16
        '
        Me.LabelControl16.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl16.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl16.Appearance.Options.UseFont = True
        Me.LabelControl16.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl16.LineVisible = True
        Me.LabelControl16.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(306, 13)
        Me.LabelControl16.TabIndex = 16
        Me.LabelControl16.Text = "Dépôt à terme (DAT)"
        '
        'LabelControl14
        '
        Me.LabelControl14.Location = New System.Drawing.Point(6, 31)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(79, 13)
        Me.LabelControl14.TabIndex = 16
        Me.LabelControl14.Text = "Durée minimum :"
        '
        'LabelControl15
        '
        Me.LabelControl15.Location = New System.Drawing.Point(5, 57)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(90, 13)
        Me.LabelControl15.TabIndex = 19
        Me.LabelControl15.Text = "Montant minimum :"
        '
        'ComboBoxEditDATPas
        '
        Me.ComboBoxEditDATPas.EditValue = "Mois"
        Me.ComboBoxEditDATPas.Location = New System.Drawing.Point(157, 28)
        Me.ComboBoxEditDATPas.Name = "ComboBoxEditDATPas"
        Me.ComboBoxEditDATPas.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ComboBoxEditDATPas.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ComboBoxEditDATPas.Properties.Items.AddRange(New Object() {"Jour(s)", "Mois", "An(s)"})
        Me.ComboBoxEditDATPas.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.ComboBoxEditDATPas.Size = New System.Drawing.Size(72, 20)
        Me.ComboBoxEditDATPas.TabIndex = 18
        '
        'LabelControl13
        '
        Me.LabelControl13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl13.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl13.Appearance.Options.UseFont = True
        Me.LabelControl13.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl13.LineVisible = True
        Me.LabelControl13.Location = New System.Drawing.Point(6, 0)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(954, 13)
        Me.LabelControl13.TabIndex = 15
        Me.LabelControl13.Text = "Préférence"
        '
        'LabelControl25
        '
        Me.LabelControl25.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl25.Appearance.Options.UseFont = True
        Me.LabelControl25.Location = New System.Drawing.Point(20, 29)
        Me.LabelControl25.Name = "LabelControl25"
        Me.LabelControl25.Size = New System.Drawing.Size(47, 13)
        Me.LabelControl25.TabIndex = 1039
        Me.LabelControl25.Text = "Groupe :"
        '
        'XtraTabPageEpargne
        '
        Me.XtraTabPageEpargne.Controls.Add(Me.PanelControlEpargne)
        Me.XtraTabPageEpargne.Name = "XtraTabPageEpargne"
        Me.XtraTabPageEpargne.PageVisible = False
        Me.XtraTabPageEpargne.Size = New System.Drawing.Size(977, 561)
        Me.XtraTabPageEpargne.Text = "Comptes rémunérés"
        '
        'PanelControlEpargne
        '
        Me.PanelControlEpargne.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControlEpargne.Controls.Add(Me.lblNbEpargne_Value)
        Me.PanelControlEpargne.Controls.Add(Me.lblNbEpargne)
        Me.PanelControlEpargne.Controls.Add(Me.btnRemoveCompte)
        Me.PanelControlEpargne.Controls.Add(Me.btnAddComptes)
        Me.PanelControlEpargne.Controls.Add(Me.GridControlEpargne)
        Me.PanelControlEpargne.Controls.Add(Me.LabelControl6)
        Me.PanelControlEpargne.Enabled = False
        Me.PanelControlEpargne.Location = New System.Drawing.Point(3, 3)
        Me.PanelControlEpargne.Name = "PanelControlEpargne"
        Me.PanelControlEpargne.Size = New System.Drawing.Size(970, 477)
        Me.PanelControlEpargne.TabIndex = 1021
        Me.PanelControlEpargne.Visible = False
        '
        'lblNbEpargne_Value
        '
        Me.lblNbEpargne_Value.Appearance.Options.UseTextOptions = True
        Me.lblNbEpargne_Value.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblNbEpargne_Value.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblNbEpargne_Value.Location = New System.Drawing.Point(170, 26)
        Me.lblNbEpargne_Value.Name = "lblNbEpargne_Value"
        Me.lblNbEpargne_Value.Size = New System.Drawing.Size(133, 13)
        Me.lblNbEpargne_Value.TabIndex = 1031
        Me.lblNbEpargne_Value.Text = "NB COMPTES"
        '
        'lblNbEpargne
        '
        Me.lblNbEpargne.Location = New System.Drawing.Point(8, 26)
        Me.lblNbEpargne.Name = "lblNbEpargne"
        Me.lblNbEpargne.Size = New System.Drawing.Size(156, 13)
        Me.lblNbEpargne.TabIndex = 1030
        Me.lblNbEpargne.Text = "Nombre de comptes rémunérés :"
        '
        'btnRemoveCompte
        '
        Me.btnRemoveCompte.Appearance.Options.UseTextOptions = True
        Me.btnRemoveCompte.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.btnRemoveCompte.Enabled = False
        Me.btnRemoveCompte.Image = My.Resources.Resources.delete2
        Me.btnRemoveCompte.Location = New System.Drawing.Point(144, 45)
        Me.btnRemoveCompte.Name = "btnRemoveCompte"
        Me.btnRemoveCompte.Size = New System.Drawing.Size(130, 25)
        Me.btnRemoveCompte.TabIndex = 1029
        Me.btnRemoveCompte.Tag = "SUPPRIMER"
        Me.btnRemoveCompte.Text = "Supprimer"
        '
        'btnAddComptes
        '
        Me.btnAddComptes.Appearance.Options.UseTextOptions = True
        Me.btnAddComptes.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.btnAddComptes.Image = My.Resources.Resources.window_add
        Me.btnAddComptes.Location = New System.Drawing.Point(8, 45)
        Me.btnAddComptes.Name = "btnAddComptes"
        Me.btnAddComptes.Size = New System.Drawing.Size(130, 25)
        Me.btnAddComptes.TabIndex = 1028
        Me.btnAddComptes.Tag = "NOUVEAU"
        Me.btnAddComptes.Text = "Nouveau"
        '
        'GridControlEpargne
        '
        Me.GridControlEpargne.Location = New System.Drawing.Point(6, 76)
        Me.GridControlEpargne.MainView = Me.GridViewEpargne
        Me.GridControlEpargne.Name = "GridControlEpargne"
        Me.GridControlEpargne.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEditPIED_COMPTE, Me.RepositoryItemTextEditTaux})
        Me.GridControlEpargne.Size = New System.Drawing.Size(960, 388)
        Me.GridControlEpargne.TabIndex = 1027
        Me.GridControlEpargne.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewEpargne})
        '
        'GridViewEpargne
        '
        Me.GridViewEpargne.AllowMultiEdit = False
        Me.GridViewEpargne.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridViewEpargne.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridViewEpargne.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colDosCodeEpargne, Me.colIntitule_Epargne, Me.colSocNom_Epargne, Me.colBanqueEpargne, Me.colAgenceEpargne, Me.colBBAnIBANEpargne, Me.colCodePaysEpargne, Me.colDeviseEpargne, Me.colPiedCompteEpargne, Me.colPlafondEpargne, Me.colTauxEpargne})
        Me.GridViewEpargne.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridViewEpargne.GridControl = Me.GridControlEpargne
        Me.GridViewEpargne.Name = "GridViewEpargne"
        Me.GridViewEpargne.OptionsCustomization.AllowFilter = False
        Me.GridViewEpargne.OptionsCustomization.AllowQuickHideColumns = False
        Me.GridViewEpargne.OptionsSelection.MultiSelect = True
        Me.GridViewEpargne.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.GridViewEpargne.OptionsView.ShowGroupPanel = False
        Me.GridViewEpargne.OptionsView.ShowIndicator = False
        Me.GridViewEpargne.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colIntitule_Epargne, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colDosCodeEpargne
        '
        Me.colDosCodeEpargne.Caption = "DOS_CODE"
        Me.colDosCodeEpargne.FieldName = "DOS_CODE"
        Me.colDosCodeEpargne.Name = "colDosCodeEpargne"
        Me.colDosCodeEpargne.OptionsFilter.AllowAutoFilter = False
        Me.colDosCodeEpargne.OptionsFilter.AllowFilter = False
        '
        'colIntitule_Epargne
        '
        Me.colIntitule_Epargne.Caption = "Intitulé du compte"
        Me.colIntitule_Epargne.FieldName = "DOS_INTITULE"
        Me.colIntitule_Epargne.Name = "colIntitule_Epargne"
        Me.colIntitule_Epargne.OptionsColumn.AllowEdit = False
        Me.colIntitule_Epargne.OptionsFilter.AllowAutoFilter = False
        Me.colIntitule_Epargne.OptionsFilter.AllowFilter = False
        Me.colIntitule_Epargne.Visible = True
        Me.colIntitule_Epargne.VisibleIndex = 0
        Me.colIntitule_Epargne.Width = 201
        '
        'colSocNom_Epargne
        '
        Me.colSocNom_Epargne.Caption = "Nom de la societe"
        Me.colSocNom_Epargne.FieldName = "DOS_SOCIETE"
        Me.colSocNom_Epargne.Name = "colSocNom_Epargne"
        Me.colSocNom_Epargne.OptionsColumn.AllowEdit = False
        Me.colSocNom_Epargne.OptionsFilter.AllowAutoFilter = False
        Me.colSocNom_Epargne.OptionsFilter.AllowFilter = False
        Me.colSocNom_Epargne.Width = 87
        '
        'colBanqueEpargne
        '
        Me.colBanqueEpargne.Caption = "Banque"
        Me.colBanqueEpargne.FieldName = "DOS_BANQUE"
        Me.colBanqueEpargne.Name = "colBanqueEpargne"
        Me.colBanqueEpargne.OptionsColumn.AllowEdit = False
        Me.colBanqueEpargne.OptionsFilter.AllowAutoFilter = False
        Me.colBanqueEpargne.OptionsFilter.AllowFilter = False
        Me.colBanqueEpargne.Visible = True
        Me.colBanqueEpargne.VisibleIndex = 1
        Me.colBanqueEpargne.Width = 162
        '
        'colAgenceEpargne
        '
        Me.colAgenceEpargne.Caption = "Agence"
        Me.colAgenceEpargne.FieldName = "DOS_AGENCE"
        Me.colAgenceEpargne.Name = "colAgenceEpargne"
        Me.colAgenceEpargne.OptionsColumn.AllowEdit = False
        Me.colAgenceEpargne.OptionsFilter.AllowAutoFilter = False
        Me.colAgenceEpargne.OptionsFilter.AllowFilter = False
        Me.colAgenceEpargne.Width = 55
        '
        'colBBAnIBANEpargne
        '
        Me.colBBAnIBANEpargne.Caption = "BBAN / IBAN"
        Me.colBBAnIBANEpargne.FieldName = "DOS_BBAN_IBAN"
        Me.colBBAnIBANEpargne.Name = "colBBAnIBANEpargne"
        Me.colBBAnIBANEpargne.OptionsColumn.AllowEdit = False
        Me.colBBAnIBANEpargne.OptionsFilter.AllowAutoFilter = False
        Me.colBBAnIBANEpargne.OptionsFilter.AllowFilter = False
        Me.colBBAnIBANEpargne.Visible = True
        Me.colBBAnIBANEpargne.VisibleIndex = 2
        Me.colBBAnIBANEpargne.Width = 235
        '
        'colCodePaysEpargne
        '
        Me.colCodePaysEpargne.Caption = "Code pays du compte"
        Me.colCodePaysEpargne.FieldName = "DOS_CODEPAYS"
        Me.colCodePaysEpargne.Name = "colCodePaysEpargne"
        '
        'colDeviseEpargne
        '
        Me.colDeviseEpargne.Caption = "Devise"
        Me.colDeviseEpargne.FieldName = "DOS_DEVISE"
        Me.colDeviseEpargne.Name = "colDeviseEpargne"
        Me.colDeviseEpargne.OptionsColumn.AllowEdit = False
        Me.colDeviseEpargne.OptionsFilter.AllowAutoFilter = False
        Me.colDeviseEpargne.OptionsFilter.AllowFilter = False
        Me.colDeviseEpargne.Width = 73
        '
        'colPiedCompteEpargne
        '
        Me.colPiedCompteEpargne.Caption = "Pied de compte"
        Me.colPiedCompteEpargne.ColumnEdit = Me.RepositoryItemTextEditPIED_COMPTE
        Me.colPiedCompteEpargne.DisplayFormat.FormatString = "### ### ##0.00 EUR"
        Me.colPiedCompteEpargne.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colPiedCompteEpargne.FieldName = "DOS_PIED_COMPTE"
        Me.colPiedCompteEpargne.Name = "colPiedCompteEpargne"
        Me.colPiedCompteEpargne.Visible = True
        Me.colPiedCompteEpargne.VisibleIndex = 3
        Me.colPiedCompteEpargne.Width = 152
        '
        'RepositoryItemTextEditPIED_COMPTE
        '
        Me.RepositoryItemTextEditPIED_COMPTE.AutoHeight = False
        Me.RepositoryItemTextEditPIED_COMPTE.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.RepositoryItemTextEditPIED_COMPTE.Name = "RepositoryItemTextEditPIED_COMPTE"
        '
        'colPlafondEpargne
        '
        Me.colPlafondEpargne.Caption = "Plafond"
        Me.colPlafondEpargne.ColumnEdit = Me.RepositoryItemTextEditPIED_COMPTE
        Me.colPlafondEpargne.DisplayFormat.FormatString = "### ### ##0.00 EUR"
        Me.colPlafondEpargne.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colPlafondEpargne.FieldName = "DOS_PLAFOND"
        Me.colPlafondEpargne.Name = "colPlafondEpargne"
        Me.colPlafondEpargne.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
        Me.colPlafondEpargne.Visible = True
        Me.colPlafondEpargne.VisibleIndex = 4
        Me.colPlafondEpargne.Width = 128
        '
        'colTauxEpargne
        '
        Me.colTauxEpargne.Caption = "Taux nominal"
        Me.colTauxEpargne.DisplayFormat.FormatString = "#0.00"
        Me.colTauxEpargne.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colTauxEpargne.FieldName = "DOS_TAUX"
        Me.colTauxEpargne.Name = "colTauxEpargne"
        Me.colTauxEpargne.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
        Me.colTauxEpargne.Visible = True
        Me.colTauxEpargne.VisibleIndex = 5
        Me.colTauxEpargne.Width = 78
        '
        'RepositoryItemTextEditTaux
        '
        Me.RepositoryItemTextEditTaux.AutoHeight = False
        Me.RepositoryItemTextEditTaux.DisplayFormat.FormatString = "#0.00 %"
        Me.RepositoryItemTextEditTaux.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RepositoryItemTextEditTaux.EditFormat.FormatString = "#0.00 %"
        Me.RepositoryItemTextEditTaux.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.RepositoryItemTextEditTaux.Name = "RepositoryItemTextEditTaux"
        '
        'LabelControl6
        '
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl6.LineVisible = True
        Me.LabelControl6.Location = New System.Drawing.Point(8, 6)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(957, 13)
        Me.LabelControl6.TabIndex = 0
        Me.LabelControl6.Text = "Comptes rémunérés"
        '
        'GridView1
        '
        Me.GridView1.Name = "GridView1"
        '
        'lblListeDAT
        '
        Me.lblListeDAT.Appearance.Font = New System.Drawing.Font("Tahoma", 8.5!)
        Me.lblListeDAT.Appearance.Options.UseFont = True
        Me.lblListeDAT.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblListeDAT.LineVisible = True
        Me.lblListeDAT.Location = New System.Drawing.Point(3, 4)
        Me.lblListeDAT.Name = "lblListeDAT"
        Me.lblListeDAT.Size = New System.Drawing.Size(957, 13)
        Me.lblListeDAT.TabIndex = 1033
        Me.lblListeDAT.Text = "Listes des dépôts à terme (DAT)"
        '
        'GridControlDAT
        '
        Me.GridControlDAT.Location = New System.Drawing.Point(3, 23)
        Me.GridControlDAT.MainView = Me.GridViewDAT
        Me.GridControlDAT.Name = "GridControlDAT"
        Me.GridControlDAT.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemButtonEditImprLettre})
        Me.GridControlDAT.Size = New System.Drawing.Size(960, 169)
        Me.GridControlDAT.TabIndex = 1
        Me.GridControlDAT.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewDAT})
        '
        'GridViewDAT
        '
        Me.GridViewDAT.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colID_DAT, Me.colNumeroCompteDAT, Me.colDateDebutDAT, Me.colDureeDAT, Me.colTauxDAT, Me.colDateFinDAT, Me.colNBJourAvantFinDAT, Me.colInteretDAT, Me.colDernièreLettre})
        Me.GridViewDAT.GridControl = Me.GridControlDAT
        Me.GridViewDAT.Name = "GridViewDAT"
        Me.GridViewDAT.OptionsView.ShowGroupPanel = False
        Me.GridViewDAT.OptionsView.ShowIndicator = False
        '
        'colID_DAT
        '
        Me.colID_DAT.FieldName = "colID_DAT"
        Me.colID_DAT.Name = "colID_DAT"
        Me.colID_DAT.OptionsColumn.AllowEdit = False
        Me.colID_DAT.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        '
        'colNumeroCompteDAT
        '
        Me.colNumeroCompteDAT.Caption = "Numéro de compte"
        Me.colNumeroCompteDAT.FieldName = "NUM_COMPTE_DAT"
        Me.colNumeroCompteDAT.Name = "colNumeroCompteDAT"
        Me.colNumeroCompteDAT.OptionsColumn.AllowEdit = False
        Me.colNumeroCompteDAT.Visible = True
        Me.colNumeroCompteDAT.VisibleIndex = 0
        Me.colNumeroCompteDAT.Width = 119
        '
        'colDateDebutDAT
        '
        Me.colDateDebutDAT.Caption = "Date de début"
        Me.colDateDebutDAT.FieldName = "DATE_DEBUT_DAT"
        Me.colDateDebutDAT.Name = "colDateDebutDAT"
        Me.colDateDebutDAT.OptionsColumn.AllowEdit = False
        Me.colDateDebutDAT.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        Me.colDateDebutDAT.Visible = True
        Me.colDateDebutDAT.VisibleIndex = 1
        Me.colDateDebutDAT.Width = 119
        '
        'colDureeDAT
        '
        Me.colDureeDAT.Caption = "Durée"
        Me.colDureeDAT.DisplayFormat.FormatString = "#0 mois"
        Me.colDureeDAT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colDureeDAT.FieldName = "DUREE_DAT"
        Me.colDureeDAT.Name = "colDureeDAT"
        Me.colDureeDAT.OptionsColumn.AllowEdit = False
        Me.colDureeDAT.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        Me.colDureeDAT.Visible = True
        Me.colDureeDAT.VisibleIndex = 2
        Me.colDureeDAT.Width = 119
        '
        'colTauxDAT
        '
        Me.colTauxDAT.Caption = "Taux"
        Me.colTauxDAT.DisplayFormat.FormatString = "#0.0000"
        Me.colTauxDAT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colTauxDAT.FieldName = "TAUX_DAT"
        Me.colTauxDAT.Name = "colTauxDAT"
        Me.colTauxDAT.OptionsColumn.AllowEdit = False
        Me.colTauxDAT.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
        Me.colTauxDAT.Visible = True
        Me.colTauxDAT.VisibleIndex = 3
        Me.colTauxDAT.Width = 119
        '
        'colDateFinDAT
        '
        Me.colDateFinDAT.Caption = "Date de fin"
        Me.colDateFinDAT.FieldName = "DATE_FIN_DAT"
        Me.colDateFinDAT.Name = "colDateFinDAT"
        Me.colDateFinDAT.OptionsColumn.AllowEdit = False
        Me.colDateFinDAT.UnboundType = DevExpress.Data.UnboundColumnType.DateTime
        Me.colDateFinDAT.Visible = True
        Me.colDateFinDAT.VisibleIndex = 4
        Me.colDateFinDAT.Width = 119
        '
        'colNBJourAvantFinDAT
        '
        Me.colNBJourAvantFinDAT.Caption = "Nb jours restant"
        Me.colNBJourAvantFinDAT.DisplayFormat.FormatString = "###0 jour(s)"
        Me.colNBJourAvantFinDAT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colNBJourAvantFinDAT.FieldName = "NB_JOUR_DAT"
        Me.colNBJourAvantFinDAT.Name = "colNBJourAvantFinDAT"
        Me.colNBJourAvantFinDAT.OptionsColumn.AllowEdit = False
        Me.colNBJourAvantFinDAT.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        Me.colNBJourAvantFinDAT.Visible = True
        Me.colNBJourAvantFinDAT.VisibleIndex = 5
        Me.colNBJourAvantFinDAT.Width = 119
        '
        'colInteretDAT
        '
        Me.colInteretDAT.Caption = "Intérêts"
        Me.colInteretDAT.DisplayFormat.FormatString = "### ### ##0.00 EUR"
        Me.colInteretDAT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colInteretDAT.FieldName = "INTERET_DAT"
        Me.colInteretDAT.Name = "colInteretDAT"
        Me.colInteretDAT.OptionsColumn.AllowEdit = False
        Me.colInteretDAT.UnboundType = DevExpress.Data.UnboundColumnType.Decimal
        Me.colInteretDAT.Visible = True
        Me.colInteretDAT.VisibleIndex = 6
        Me.colInteretDAT.Width = 182
        '
        'colDernièreLettre
        '
        Me.colDernièreLettre.ColumnEdit = Me.RepositoryItemButtonEditImprLettre
        Me.colDernièreLettre.Name = "colDernièreLettre"
        Me.colDernièreLettre.Visible = True
        Me.colDernièreLettre.VisibleIndex = 7
        Me.colDernièreLettre.Width = 60
        '
        'RepositoryItemButtonEditImprLettre
        '
        Me.RepositoryItemButtonEditImprLettre.AutoHeight = False
        SerializableAppearanceObject1.Options.UseTextOptions = True
        SerializableAppearanceObject1.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.RepositoryItemButtonEditImprLettre.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "Lettre", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "", Nothing, Nothing, True)})
        Me.RepositoryItemButtonEditImprLettre.Name = "RepositoryItemButtonEditImprLettre"
        Me.RepositoryItemButtonEditImprLettre.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'FormParametrageOPCVM
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(987, 648)
        Me.Controls.Add(Me.XtraTabControl)
        Me.Controls.Add(Me.LogoEvreRa)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormParametrageOPCVM"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Paramétrage Placement Excédent de Trésorerie"
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.LogoEvreRa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl.ResumeLayout(False)
        Me.XtraTabPageParamDivers.ResumeLayout(False)
        Me.XtraTabPageParamDivers.PerformLayout()
        CType(Me.PanelControlRepartition, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControlRepartition.ResumeLayout(False)
        Me.PanelControlRepartition.PerformLayout()
        CType(Me.SpinEditPrcEpargne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpinEditPrcSicav.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpinEditPrcDat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControlComptePlacement, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControlComptePlacement.ResumeLayout(False)
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.CheckEditAutoriserDepassementPiedCompte.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditAutoriserDepassementDecouvert.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControlSelectionComptePlacement, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControlSelectionComptePlacement.ResumeLayout(False)
        Me.PanelControlSelectionComptePlacement.PerformLayout()
        CType(Me.LookUpEditComptePlacement.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpEditGroupeDivers.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPageSicav.ResumeLayout(False)
        CType(Me.PanelControlSicav, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControlSicav.ResumeLayout(False)
        Me.PanelControlSicav.PerformLayout()
        CType(Me.PanelControlSicavInterlocuteurOpe, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControlSicavInterlocuteurOpe.ResumeLayout(False)
        Me.PanelControlSicavInterlocuteurOpe.PerformLayout()
        CType(Me.TextboxNumFax.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditSicavNomContact.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditSociete_Interlocuteur.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControlSicavFormatageLettre, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControlSicavFormatageLettre.ResumeLayout(False)
        Me.PanelControlSicavFormatageLettre.PerformLayout()
        CType(Me.TextEditSicavSignataire.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditCompteTitre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpEditGroupeSicav.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(XyDiagram1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PointSeriesLabel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LineSeriesView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Series6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(PointSeriesLabel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LineSeriesView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChartControlHistoValeurSicav, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControlHistoValeurSicav, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewHistoValeurSicav, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControlSicav, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewSicav, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPageDAT.ResumeLayout(False)
        CType(Me.PanelControlDAT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControlDAT.ResumeLayout(False)
        Me.PanelControlDAT.PerformLayout()
        CType(Me.PanelControl6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl6.ResumeLayout(False)
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        CType(Me.LookUpEditGroupeDAT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.PanelControl5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl5.ResumeLayout(False)
        Me.PanelControl5.PerformLayout()
        CType(Me.SpinEditBMTDateMin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpinEditBMTMontantMin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxEditBMTPas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControlCDNPreference, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControlCDNPreference.ResumeLayout(False)
        Me.PanelControlCDNPreference.PerformLayout()
        CType(Me.SpinEditCDNDateMin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpinEditCDNMontantMin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxEditCDNPas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl3.ResumeLayout(False)
        Me.PanelControl3.PerformLayout()
        CType(Me.SpinEditDATDateMin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpinEditDATMontantMin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComboBoxEditDATPas.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabPageEpargne.ResumeLayout(False)
        CType(Me.PanelControlEpargne, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControlEpargne.ResumeLayout(False)
        Me.PanelControlEpargne.PerformLayout()
        CType(Me.GridControlEpargne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewEpargne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEditPIED_COMPTE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEditTaux, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControlDAT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewDAT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemButtonEditImprLettre, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
