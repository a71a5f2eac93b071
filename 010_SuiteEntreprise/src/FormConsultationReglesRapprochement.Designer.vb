<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormConsultationReglesRapprochement
    Inherits DevExpress.XtraEditors.XtraForm

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Panel1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnQuitter As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LogoGroupeBP As System.Windows.Forms.PictureBox

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormConsultationReglesRapprochement))
        Me.Panel1 = New DevExpress.XtraEditors.PanelControl
        Me.btnQuitter = New DevExpress.XtraEditors.SimpleButton
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.LogoGroupeBP = New System.Windows.Forms.PictureBox
        Me.btnPrioriteMoins = New DevExpress.XtraEditors.SimpleButton
        Me.btnPrioritePlus = New DevExpress.XtraEditors.SimpleButton
        Me.icP2P = New DevExpress.Utils.ImageCollection(Me.components)
        Me.colGROUPEOPE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colMONTANTMIN = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colMONTANTMAX = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colMONTANT = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colMODE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colIDSERVICE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colECARTMONTANT = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colDOS_CODE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCOCHEPROFIL = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colETAT = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridControlRegles = New DevExpress.XtraGrid.GridControl
        Me.GridViewRegles = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colID_REGLE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colLIBELLE_REGLE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colECART_MONTANT = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colECART_JOURS = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colREGROUPE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colNUMERO_DE_PIECE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colECR_CODEOPE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colDEBIT_CREDIT = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colMONTANT_MIN = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colMONTANT_MAX = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colLETTRAGE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colLIBELLE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colDEVISE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colNOMBRE_REGROUPEMENTS = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colDOS_CODE_RAPPRO = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colINDICE_PRIORITE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.DataSetGrilleRegles = New System.Data.DataSet
        Me.DataTableGrilleRegles = New System.Data.DataTable
        Me.ID_REGLE = New System.Data.DataColumn
        Me.LIBELLE_REGLE = New System.Data.DataColumn
        Me.MONTANT_MIN = New System.Data.DataColumn
        Me.MONTANT_MAX = New System.Data.DataColumn
        Me.ECART_MONTANT = New System.Data.DataColumn
        Me.ECART_JOURS = New System.Data.DataColumn
        Me.LIBELLE = New System.Data.DataColumn
        Me.DEVISE = New System.Data.DataColumn
        Me.DEBIT_CREDIT = New System.Data.DataColumn
        Me.REGROUPE = New System.Data.DataColumn
        Me.NOMBRE_REGROUPEMENTS = New System.Data.DataColumn
        Me.DOS_CODE = New System.Data.DataColumn
        Me.NUMERO_DE_PIECE = New System.Data.DataColumn
        Me.INDICE_PRIORITE = New System.Data.DataColumn
        Me.CODE_GROUPE_OPE = New System.Data.DataColumn
        Me.ECR_CODEOPE = New System.Data.DataColumn
        Me.LETTRAGE = New System.Data.DataColumn
        Me.btnNouveau = New DevExpress.XtraEditors.SimpleButton
        Me.btnModifier = New DevExpress.XtraEditors.SimpleButton
        Me.btnSupprimer = New DevExpress.XtraEditors.SimpleButton
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl
        Me.btnReinitialiser = New DevExpress.XtraEditors.SimpleButton
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl
        Me.GridControlOperations = New DevExpress.XtraGrid.GridControl
        Me.DataSetOperations = New System.Data.DataSet
        Me.DataTableOperations = New System.Data.DataTable
        Me.Colonne1 = New System.Data.DataColumn
        Me.Colonne2 = New System.Data.DataColumn
        Me.Colonne3 = New System.Data.DataColumn
        Me.GridViewOperations = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl
        Me.XtraTabPage1 = New DevExpress.XtraTab.XtraTabPage
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage
        Me.PanelControlParametrageDivers = New DevExpress.XtraEditors.PanelControl
        Me.ceEditionDeConfirmationAvantValidation = New DevExpress.XtraEditors.CheckEdit
        Me.lblNbTentative = New DevExpress.XtraEditors.LabelControl
        Me.SpinEditNbIteration = New DevExpress.XtraEditors.SpinEdit
        Me.CheckEditLancementAutoRapprochement = New DevExpress.XtraEditors.CheckEdit
        Me.CheckEditNePasPoserQuestionAprèsIntegration = New DevExpress.XtraEditors.CheckEdit
        Me.PanelControlProfondeurAnalyse = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.SpinEditDateLimiteJour = New DevExpress.XtraEditors.SpinEdit
        Me.PanelControlDetailRegroupement = New DevExpress.XtraEditors.PanelControl
        Me.CheckEditRegroupementOpeMontant = New DevExpress.XtraEditors.CheckEdit
        Me.CheckEditRegroupementOpeNbEcriture = New DevExpress.XtraEditors.CheckEdit
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl
        Me.CheckEditRegroupementCompteMontant = New DevExpress.XtraEditors.CheckEdit
        Me.CheckEditRegroupementCompteNbEcriture = New DevExpress.XtraEditors.CheckEdit
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl
        Me.PanelControl2 = New DevExpress.XtraEditors.PanelControl
        Me.rbtRegrouperChequesFalse = New DevExpress.XtraEditors.CheckEdit
        Me.rbtRegrouperChequesTrue = New DevExpress.XtraEditors.CheckEdit
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.rbtRepositionnerEcrituresNonRapprocheesAJFalse = New DevExpress.XtraEditors.CheckEdit
        Me.rbtRepositionnerEcrituresNonRapprocheesAJTrue = New DevExpress.XtraEditors.CheckEdit
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.LogoGroupeBP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.icP2P, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControlRegles, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewRegles, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSetGrilleRegles, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTableGrilleRegles, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        CType(Me.GridControlOperations, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSetOperations, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTableOperations, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewOperations, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me.XtraTabPage1.SuspendLayout()
        Me.XtraTabPage2.SuspendLayout()
        CType(Me.PanelControlParametrageDivers, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControlParametrageDivers.SuspendLayout()
        CType(Me.ceEditionDeConfirmationAvantValidation.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpinEditNbIteration.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditLancementAutoRapprochement.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditNePasPoserQuestionAprèsIntegration.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControlProfondeurAnalyse, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControlProfondeurAnalyse.SuspendLayout()
        CType(Me.SpinEditDateLimiteJour.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControlDetailRegroupement, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControlDetailRegroupement.SuspendLayout()
        CType(Me.CheckEditRegroupementOpeMontant.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditRegroupementOpeNbEcriture.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditRegroupementCompteMontant.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditRegroupementCompteNbEcriture.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl2.SuspendLayout()
        CType(Me.rbtRegrouperChequesFalse.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rbtRegrouperChequesTrue.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.rbtRepositionnerEcrituresNonRapprocheesAJFalse.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.rbtRepositionnerEcrituresNonRapprocheesAJTrue.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel1.Appearance.Options.UseBackColor = True
        Me.Panel1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel1.Controls.Add(Me.btnQuitter)
        Me.Panel1.Controls.Add(Me.LabelControl4)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 532)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(987, 40)
        Me.Panel1.TabIndex = 0
        '
        'btnQuitter
        '
        Me.btnQuitter.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnQuitter.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnQuitter.Location = New System.Drawing.Point(888, 9)
        Me.btnQuitter.Name = "btnQuitter"
        Me.btnQuitter.Size = New System.Drawing.Size(87, 26)
        Me.btnQuitter.TabIndex = 1001
        Me.btnQuitter.Text = "Quitter"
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
        'LogoGroupeBP
        '
        Me.LogoGroupeBP.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LogoGroupeBP.Location = New System.Drawing.Point(-1803, 0)
        Me.LogoGroupeBP.Name = "LogoGroupeBP"
        Me.LogoGroupeBP.Size = New System.Drawing.Size(248, 52)
        Me.LogoGroupeBP.TabIndex = 999
        Me.LogoGroupeBP.TabStop = False
        '
        'btnPrioriteMoins
        '
        Me.btnPrioriteMoins.Image = My.Resources.Resources.arrow_down_blue_24_24
        Me.btnPrioriteMoins.Location = New System.Drawing.Point(941, 232)
        Me.btnPrioriteMoins.Name = "btnPrioriteMoins"
        Me.btnPrioriteMoins.Size = New System.Drawing.Size(32, 32)
        Me.btnPrioriteMoins.TabIndex = 1018
        Me.btnPrioriteMoins.ToolTip = "Diminuer la priorité"
        '
        'btnPrioritePlus
        '
        Me.btnPrioritePlus.Image = My.Resources.Resources.arrow_up_blue_24_24
        Me.btnPrioritePlus.Location = New System.Drawing.Point(941, 194)
        Me.btnPrioritePlus.Name = "btnPrioritePlus"
        Me.btnPrioritePlus.Size = New System.Drawing.Size(32, 32)
        Me.btnPrioritePlus.TabIndex = 1017
        Me.btnPrioritePlus.ToolTip = "Augmenter la priorité"
        '
        'icP2P
        '
        Me.icP2P.ImageStream = CType(resources.GetObject("icP2P.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.icP2P.Images.SetKeyName(0, "delete2.png")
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
        'GridControlRegles
        '
        Me.GridControlRegles.Location = New System.Drawing.Point(15, 61)
        Me.GridControlRegles.MainView = Me.GridViewRegles
        Me.GridControlRegles.Name = "GridControlRegles"
        Me.GridControlRegles.Size = New System.Drawing.Size(912, 304)
        Me.GridControlRegles.TabIndex = 1013
        Me.GridControlRegles.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewRegles})
        '
        'GridViewRegles
        '
        Me.GridViewRegles.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridViewRegles.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridViewRegles.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colID_REGLE, Me.colLIBELLE_REGLE, Me.colECART_MONTANT, Me.colECART_JOURS, Me.colREGROUPE, Me.colNUMERO_DE_PIECE, Me.colECR_CODEOPE, Me.colDEBIT_CREDIT, Me.colMONTANT_MIN, Me.colMONTANT_MAX, Me.colLETTRAGE, Me.colLIBELLE, Me.colDEVISE, Me.colNOMBRE_REGROUPEMENTS, Me.colDOS_CODE_RAPPRO, Me.colINDICE_PRIORITE})
        Me.GridViewRegles.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridViewRegles.GridControl = Me.GridControlRegles
        Me.GridViewRegles.Name = "GridViewRegles"
        Me.GridViewRegles.OptionsCustomization.AllowColumnMoving = False
        Me.GridViewRegles.OptionsCustomization.AllowColumnResizing = False
        Me.GridViewRegles.OptionsCustomization.AllowFilter = False
        Me.GridViewRegles.OptionsCustomization.AllowGroup = False
        Me.GridViewRegles.OptionsCustomization.AllowQuickHideColumns = False
        Me.GridViewRegles.OptionsCustomization.AllowSort = False
        Me.GridViewRegles.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridViewRegles.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.GridViewRegles.OptionsView.ShowGroupPanel = False
        Me.GridViewRegles.OptionsView.ShowIndicator = False
        '
        'colID_REGLE
        '
        Me.colID_REGLE.Caption = "Identifiant de la règle"
        Me.colID_REGLE.FieldName = "ID_REGLE"
        Me.colID_REGLE.Name = "colID_REGLE"
        Me.colID_REGLE.OptionsFilter.AllowAutoFilter = False
        Me.colID_REGLE.OptionsFilter.AllowFilter = False
        '
        'colLIBELLE_REGLE
        '
        Me.colLIBELLE_REGLE.Caption = "Groupement d'Opérations"
        Me.colLIBELLE_REGLE.FieldName = "LIBELLE_REGLE"
        Me.colLIBELLE_REGLE.Name = "colLIBELLE_REGLE"
        Me.colLIBELLE_REGLE.OptionsColumn.AllowEdit = False
        Me.colLIBELLE_REGLE.OptionsFilter.AllowAutoFilter = False
        Me.colLIBELLE_REGLE.OptionsFilter.AllowFilter = False
        Me.colLIBELLE_REGLE.Visible = True
        Me.colLIBELLE_REGLE.VisibleIndex = 0
        Me.colLIBELLE_REGLE.Width = 180
        '
        'colECART_MONTANT
        '
        Me.colECART_MONTANT.Caption = "Ecart Montant"
        Me.colECART_MONTANT.DisplayFormat.FormatString = "#,###,###,##0.00"
        Me.colECART_MONTANT.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colECART_MONTANT.FieldName = "ECART_MONTANT"
        Me.colECART_MONTANT.Name = "colECART_MONTANT"
        Me.colECART_MONTANT.OptionsColumn.AllowEdit = False
        Me.colECART_MONTANT.OptionsFilter.AllowAutoFilter = False
        Me.colECART_MONTANT.OptionsFilter.AllowFilter = False
        Me.colECART_MONTANT.Visible = True
        Me.colECART_MONTANT.VisibleIndex = 4
        Me.colECART_MONTANT.Width = 87
        '
        'colECART_JOURS
        '
        Me.colECART_JOURS.Caption = "Ecart Jours"
        Me.colECART_JOURS.FieldName = "ECART_JOURS"
        Me.colECART_JOURS.Name = "colECART_JOURS"
        Me.colECART_JOURS.OptionsColumn.AllowEdit = False
        Me.colECART_JOURS.OptionsFilter.AllowAutoFilter = False
        Me.colECART_JOURS.OptionsFilter.AllowFilter = False
        Me.colECART_JOURS.Visible = True
        Me.colECART_JOURS.VisibleIndex = 5
        Me.colECART_JOURS.Width = 73
        '
        'colREGROUPE
        '
        Me.colREGROUPE.Caption = "Regroup."
        Me.colREGROUPE.FieldName = "REGROUPE"
        Me.colREGROUPE.Name = "colREGROUPE"
        Me.colREGROUPE.OptionsColumn.AllowEdit = False
        Me.colREGROUPE.OptionsFilter.AllowAutoFilter = False
        Me.colREGROUPE.OptionsFilter.AllowFilter = False
        Me.colREGROUPE.Visible = True
        Me.colREGROUPE.VisibleIndex = 7
        Me.colREGROUPE.Width = 55
        '
        'colNUMERO_DE_PIECE
        '
        Me.colNUMERO_DE_PIECE.Caption = "N° Pièce"
        Me.colNUMERO_DE_PIECE.FieldName = "NUMERO_DE_PIECE"
        Me.colNUMERO_DE_PIECE.Name = "colNUMERO_DE_PIECE"
        Me.colNUMERO_DE_PIECE.OptionsColumn.AllowEdit = False
        Me.colNUMERO_DE_PIECE.OptionsFilter.AllowAutoFilter = False
        Me.colNUMERO_DE_PIECE.OptionsFilter.AllowFilter = False
        Me.colNUMERO_DE_PIECE.Visible = True
        Me.colNUMERO_DE_PIECE.VisibleIndex = 8
        Me.colNUMERO_DE_PIECE.Width = 65
        '
        'colECR_CODEOPE
        '
        Me.colECR_CODEOPE.Caption = "Liste des codes opération"
        Me.colECR_CODEOPE.FieldName = "ECR_CODEOPE"
        Me.colECR_CODEOPE.Name = "colECR_CODEOPE"
        '
        'colDEBIT_CREDIT
        '
        Me.colDEBIT_CREDIT.AppearanceCell.Options.UseTextOptions = True
        Me.colDEBIT_CREDIT.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colDEBIT_CREDIT.Caption = "Débit/Crédit"
        Me.colDEBIT_CREDIT.FieldName = "DEBIT_CREDIT"
        Me.colDEBIT_CREDIT.Name = "colDEBIT_CREDIT"
        Me.colDEBIT_CREDIT.OptionsColumn.AllowEdit = False
        Me.colDEBIT_CREDIT.OptionsFilter.AllowAutoFilter = False
        Me.colDEBIT_CREDIT.OptionsFilter.AllowFilter = False
        Me.colDEBIT_CREDIT.Visible = True
        Me.colDEBIT_CREDIT.VisibleIndex = 6
        Me.colDEBIT_CREDIT.Width = 73
        '
        'colMONTANT_MIN
        '
        Me.colMONTANT_MIN.Caption = "Montant Min."
        Me.colMONTANT_MIN.DisplayFormat.FormatString = "#,###,###,##0.00"
        Me.colMONTANT_MIN.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colMONTANT_MIN.FieldName = "MONTANT_MIN"
        Me.colMONTANT_MIN.Name = "colMONTANT_MIN"
        Me.colMONTANT_MIN.OptionsColumn.AllowEdit = False
        Me.colMONTANT_MIN.OptionsFilter.AllowAutoFilter = False
        Me.colMONTANT_MIN.OptionsFilter.AllowFilter = False
        Me.colMONTANT_MIN.Visible = True
        Me.colMONTANT_MIN.VisibleIndex = 2
        Me.colMONTANT_MIN.Width = 79
        '
        'colMONTANT_MAX
        '
        Me.colMONTANT_MAX.Caption = "Montant Max."
        Me.colMONTANT_MAX.DisplayFormat.FormatString = "#,###,###,##0.00"
        Me.colMONTANT_MAX.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colMONTANT_MAX.FieldName = "MONTANT_MAX"
        Me.colMONTANT_MAX.Name = "colMONTANT_MAX"
        Me.colMONTANT_MAX.OptionsColumn.AllowEdit = False
        Me.colMONTANT_MAX.OptionsFilter.AllowAutoFilter = False
        Me.colMONTANT_MAX.OptionsFilter.AllowFilter = False
        Me.colMONTANT_MAX.Visible = True
        Me.colMONTANT_MAX.VisibleIndex = 3
        Me.colMONTANT_MAX.Width = 79
        '
        'colLETTRAGE
        '
        Me.colLETTRAGE.AppearanceCell.Options.UseTextOptions = True
        Me.colLETTRAGE.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colLETTRAGE.Caption = "Abrév."
        Me.colLETTRAGE.FieldName = "LETTRAGE"
        Me.colLETTRAGE.Name = "colLETTRAGE"
        Me.colLETTRAGE.OptionsColumn.AllowEdit = False
        Me.colLETTRAGE.Visible = True
        Me.colLETTRAGE.VisibleIndex = 1
        Me.colLETTRAGE.Width = 48
        '
        'colLIBELLE
        '
        Me.colLIBELLE.Caption = "Libellé"
        Me.colLIBELLE.FieldName = "LIBELLE"
        Me.colLIBELLE.Name = "colLIBELLE"
        Me.colLIBELLE.OptionsColumn.AllowEdit = False
        Me.colLIBELLE.OptionsFilter.AllowAutoFilter = False
        Me.colLIBELLE.OptionsFilter.AllowFilter = False
        '
        'colDEVISE
        '
        Me.colDEVISE.Caption = "Devise"
        Me.colDEVISE.FieldName = "DEVISE"
        Me.colDEVISE.Name = "colDEVISE"
        Me.colDEVISE.OptionsColumn.AllowEdit = False
        Me.colDEVISE.OptionsFilter.AllowAutoFilter = False
        Me.colDEVISE.OptionsFilter.AllowFilter = False
        '
        'colNOMBRE_REGROUPEMENTS
        '
        Me.colNOMBRE_REGROUPEMENTS.Caption = "Nb. Regroup."
        Me.colNOMBRE_REGROUPEMENTS.FieldName = "NOMBRE_REGROUPEMENTS"
        Me.colNOMBRE_REGROUPEMENTS.Name = "colNOMBRE_REGROUPEMENTS"
        Me.colNOMBRE_REGROUPEMENTS.OptionsColumn.AllowEdit = False
        Me.colNOMBRE_REGROUPEMENTS.OptionsFilter.AllowAutoFilter = False
        Me.colNOMBRE_REGROUPEMENTS.OptionsFilter.AllowFilter = False
        '
        'colDOS_CODE_RAPPRO
        '
        Me.colDOS_CODE_RAPPRO.Caption = "Compte Bancaire associé"
        Me.colDOS_CODE_RAPPRO.FieldName = "DOS_CODE"
        Me.colDOS_CODE_RAPPRO.Name = "colDOS_CODE_RAPPRO"
        Me.colDOS_CODE_RAPPRO.OptionsColumn.AllowEdit = False
        Me.colDOS_CODE_RAPPRO.OptionsFilter.AllowAutoFilter = False
        Me.colDOS_CODE_RAPPRO.OptionsFilter.AllowFilter = False
        '
        'colINDICE_PRIORITE
        '
        Me.colINDICE_PRIORITE.Caption = "Indice de priorité de la règle"
        Me.colINDICE_PRIORITE.FieldName = "INDICE_PRIORITE"
        Me.colINDICE_PRIORITE.Name = "colINDICE_PRIORITE"
        '
        'DataSetGrilleRegles
        '
        Me.DataSetGrilleRegles.DataSetName = "DataSetGrilleRegles"
        Me.DataSetGrilleRegles.Locale = New System.Globalization.CultureInfo("fr-FR")
        Me.DataSetGrilleRegles.Tables.AddRange(New System.Data.DataTable() {Me.DataTableGrilleRegles})
        '
        'DataTableGrilleRegles
        '
        Me.DataTableGrilleRegles.Columns.AddRange(New System.Data.DataColumn() {Me.ID_REGLE, Me.LIBELLE_REGLE, Me.MONTANT_MIN, Me.MONTANT_MAX, Me.ECART_MONTANT, Me.ECART_JOURS, Me.LIBELLE, Me.DEVISE, Me.DEBIT_CREDIT, Me.REGROUPE, Me.NOMBRE_REGROUPEMENTS, Me.DOS_CODE, Me.NUMERO_DE_PIECE, Me.INDICE_PRIORITE, Me.CODE_GROUPE_OPE, Me.ECR_CODEOPE, Me.LETTRAGE})
        Me.DataTableGrilleRegles.TableName = "DataTableGrilleRegles"
        '
        'ID_REGLE
        '
        Me.ID_REGLE.ColumnName = "ID_REGLE"
        Me.ID_REGLE.DataType = GetType(Integer)
        '
        'LIBELLE_REGLE
        '
        Me.LIBELLE_REGLE.ColumnName = "LIBELLE_REGLE"
        '
        'MONTANT_MIN
        '
        Me.MONTANT_MIN.ColumnName = "MONTANT_MIN"
        Me.MONTANT_MIN.DataType = GetType(Double)
        '
        'MONTANT_MAX
        '
        Me.MONTANT_MAX.ColumnName = "MONTANT_MAX"
        Me.MONTANT_MAX.DataType = GetType(Double)
        '
        'ECART_MONTANT
        '
        Me.ECART_MONTANT.ColumnName = "ECART_MONTANT"
        Me.ECART_MONTANT.DataType = GetType(Double)
        '
        'ECART_JOURS
        '
        Me.ECART_JOURS.ColumnName = "ECART_JOURS"
        Me.ECART_JOURS.DataType = GetType(Integer)
        '
        'LIBELLE
        '
        Me.LIBELLE.ColumnName = "LIBELLE"
        '
        'DEVISE
        '
        Me.DEVISE.ColumnName = "DEVISE"
        '
        'DEBIT_CREDIT
        '
        Me.DEBIT_CREDIT.ColumnName = "DEBIT_CREDIT"
        '
        'REGROUPE
        '
        Me.REGROUPE.ColumnName = "REGROUPE"
        Me.REGROUPE.DataType = GetType(Boolean)
        '
        'NOMBRE_REGROUPEMENTS
        '
        Me.NOMBRE_REGROUPEMENTS.ColumnName = "NOMBRE_REGROUPEMENTS"
        Me.NOMBRE_REGROUPEMENTS.DataType = GetType(Integer)
        '
        'DOS_CODE
        '
        Me.DOS_CODE.ColumnName = "DOS_CODE"
        Me.DOS_CODE.DataType = GetType(Integer)
        '
        'NUMERO_DE_PIECE
        '
        Me.NUMERO_DE_PIECE.ColumnName = "NUMERO_DE_PIECE"
        Me.NUMERO_DE_PIECE.DataType = GetType(Boolean)
        '
        'INDICE_PRIORITE
        '
        Me.INDICE_PRIORITE.ColumnName = "INDICE_PRIORITE"
        Me.INDICE_PRIORITE.DataType = GetType(Integer)
        '
        'CODE_GROUPE_OPE
        '
        Me.CODE_GROUPE_OPE.ColumnName = "CODE_GROUPE_OPE"
        '
        'ECR_CODEOPE
        '
        Me.ECR_CODEOPE.ColumnName = "ECR_CODEOPE"
        '
        'LETTRAGE
        '
        Me.LETTRAGE.ColumnName = "LETTRAGE"
        '
        'btnNouveau
        '
        Me.btnNouveau.Appearance.Options.UseTextOptions = True
        Me.btnNouveau.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.btnNouveau.Image = My.Resources.Resources.window_add
        Me.btnNouveau.Location = New System.Drawing.Point(15, 30)
        Me.btnNouveau.Name = "btnNouveau"
        Me.btnNouveau.Size = New System.Drawing.Size(130, 25)
        Me.btnNouveau.TabIndex = 1016
        Me.btnNouveau.Tag = "NOUVEAU"
        Me.btnNouveau.Text = "Nouveau"
        '
        'btnModifier
        '
        Me.btnModifier.Appearance.Options.UseTextOptions = True
        Me.btnModifier.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.btnModifier.Image = My.Resources.Resources.document_edit
        Me.btnModifier.Location = New System.Drawing.Point(151, 30)
        Me.btnModifier.Name = "btnModifier"
        Me.btnModifier.Size = New System.Drawing.Size(130, 25)
        Me.btnModifier.TabIndex = 1015
        Me.btnModifier.Tag = "MODIFIER"
        Me.btnModifier.Text = "Modifier"
        '
        'btnSupprimer
        '
        Me.btnSupprimer.Appearance.Options.UseTextOptions = True
        Me.btnSupprimer.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.btnSupprimer.Image = My.Resources.Resources.delete2
        Me.btnSupprimer.Location = New System.Drawing.Point(287, 30)
        Me.btnSupprimer.Name = "btnSupprimer"
        Me.btnSupprimer.Size = New System.Drawing.Size(130, 25)
        Me.btnSupprimer.TabIndex = 1014
        Me.btnSupprimer.Tag = "SUPPRIMER"
        Me.btnSupprimer.Text = "Supprimer"
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.btnReinitialiser)
        Me.GroupControl1.Controls.Add(Me.btnNouveau)
        Me.GroupControl1.Controls.Add(Me.GridControlRegles)
        Me.GroupControl1.Controls.Add(Me.btnSupprimer)
        Me.GroupControl1.Controls.Add(Me.btnModifier)
        Me.GroupControl1.Location = New System.Drawing.Point(3, 3)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(932, 370)
        Me.GroupControl1.TabIndex = 1018
        Me.GroupControl1.Text = "Paramétrage des règles"
        '
        'btnReinitialiser
        '
        Me.btnReinitialiser.Appearance.Options.UseTextOptions = True
        Me.btnReinitialiser.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.btnReinitialiser.Image = My.Resources.Resources.undo
        Me.btnReinitialiser.Location = New System.Drawing.Point(423, 30)
        Me.btnReinitialiser.Name = "btnReinitialiser"
        Me.btnReinitialiser.Size = New System.Drawing.Size(130, 25)
        Me.btnReinitialiser.TabIndex = 1017
        Me.btnReinitialiser.Tag = ""
        Me.btnReinitialiser.Text = "Réinitialiser"
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.GridControlOperations)
        Me.GroupControl2.Location = New System.Drawing.Point(3, 379)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(932, 107)
        Me.GroupControl2.TabIndex = 1019
        Me.GroupControl2.Text = "Codes opérations associés"
        '
        'GridControlOperations
        '
        Me.GridControlOperations.DataMember = "DatableOperations"
        Me.GridControlOperations.DataSource = Me.DataSetOperations
        Me.GridControlOperations.Location = New System.Drawing.Point(15, 25)
        Me.GridControlOperations.MainView = Me.GridViewOperations
        Me.GridControlOperations.Name = "GridControlOperations"
        Me.GridControlOperations.Size = New System.Drawing.Size(912, 77)
        Me.GridControlOperations.TabIndex = 1014
        Me.GridControlOperations.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewOperations})
        '
        'DataSetOperations
        '
        Me.DataSetOperations.DataSetName = "DataSetOperations"
        Me.DataSetOperations.Locale = New System.Globalization.CultureInfo("fr-FR")
        Me.DataSetOperations.Tables.AddRange(New System.Data.DataTable() {Me.DataTableOperations})
        '
        'DataTableOperations
        '
        Me.DataTableOperations.Columns.AddRange(New System.Data.DataColumn() {Me.Colonne1, Me.Colonne2, Me.Colonne3})
        Me.DataTableOperations.TableName = "DatableOperations"
        '
        'Colonne1
        '
        Me.Colonne1.ColumnName = "Colonne1"
        '
        'Colonne2
        '
        Me.Colonne2.ColumnName = "Colonne2"
        '
        'Colonne3
        '
        Me.Colonne3.ColumnName = "Colonne3"
        '
        'GridViewOperations
        '
        Me.GridViewOperations.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridViewOperations.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridViewOperations.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.GridColumn3})
        Me.GridViewOperations.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.None
        Me.GridViewOperations.GridControl = Me.GridControlOperations
        Me.GridViewOperations.Name = "GridViewOperations"
        Me.GridViewOperations.OptionsBehavior.Editable = False
        Me.GridViewOperations.OptionsCustomization.AllowColumnMoving = False
        Me.GridViewOperations.OptionsCustomization.AllowColumnResizing = False
        Me.GridViewOperations.OptionsCustomization.AllowFilter = False
        Me.GridViewOperations.OptionsCustomization.AllowGroup = False
        Me.GridViewOperations.OptionsCustomization.AllowQuickHideColumns = False
        Me.GridViewOperations.OptionsCustomization.AllowSort = False
        Me.GridViewOperations.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridViewOperations.OptionsSelection.EnableAppearanceFocusedRow = False
        Me.GridViewOperations.OptionsView.ShowColumnHeaders = False
        Me.GridViewOperations.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.GridViewOperations.OptionsView.ShowGroupPanel = False
        Me.GridViewOperations.OptionsView.ShowIndicator = False
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Colonne 1"
        Me.GridColumn1.FieldName = "Colonne1"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.OptionsColumn.AllowEdit = False
        Me.GridColumn1.OptionsFilter.AllowAutoFilter = False
        Me.GridColumn1.OptionsFilter.AllowFilter = False
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        Me.GridColumn1.Width = 253
        '
        'GridColumn2
        '
        Me.GridColumn2.Caption = "Colonne 2"
        Me.GridColumn2.FieldName = "Colonne2"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.OptionsColumn.AllowEdit = False
        Me.GridColumn2.OptionsFilter.AllowAutoFilter = False
        Me.GridColumn2.OptionsFilter.AllowFilter = False
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        Me.GridColumn2.Width = 253
        '
        'GridColumn3
        '
        Me.GridColumn3.Caption = "Colonne 3"
        Me.GridColumn3.FieldName = "Colonne3"
        Me.GridColumn3.Name = "GridColumn3"
        Me.GridColumn3.OptionsColumn.AllowEdit = False
        Me.GridColumn3.OptionsFilter.AllowAutoFilter = False
        Me.GridColumn3.OptionsFilter.AllowFilter = False
        Me.GridColumn3.Visible = True
        Me.GridColumn3.VisibleIndex = 2
        Me.GridColumn3.Width = 253
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Location = New System.Drawing.Point(0, 12)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me.XtraTabPage1
        Me.XtraTabControl1.ShowTabHeader = DevExpress.Utils.DefaultBoolean.[True]
        Me.XtraTabControl1.Size = New System.Drawing.Size(984, 518)
        Me.XtraTabControl1.TabIndex = 1002
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage1, Me.XtraTabPage2})
        '
        'XtraTabPage1
        '
        Me.XtraTabPage1.Controls.Add(Me.GroupControl2)
        Me.XtraTabPage1.Controls.Add(Me.GroupControl1)
        Me.XtraTabPage1.Controls.Add(Me.btnPrioriteMoins)
        Me.XtraTabPage1.Controls.Add(Me.btnPrioritePlus)
        Me.XtraTabPage1.Name = "XtraTabPage1"
        Me.XtraTabPage1.Size = New System.Drawing.Size(977, 489)
        Me.XtraTabPage1.Text = "Règles"
        '
        'XtraTabPage2
        '
        Me.XtraTabPage2.Controls.Add(Me.PanelControlParametrageDivers)
        Me.XtraTabPage2.Controls.Add(Me.PanelControlProfondeurAnalyse)
        Me.XtraTabPage2.Controls.Add(Me.PanelControlDetailRegroupement)
        Me.XtraTabPage2.Controls.Add(Me.PanelControl2)
        Me.XtraTabPage2.Controls.Add(Me.PanelControl1)
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.Size = New System.Drawing.Size(977, 489)
        Me.XtraTabPage2.Text = "Options"
        '
        'PanelControlParametrageDivers
        '
        Me.PanelControlParametrageDivers.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControlParametrageDivers.Controls.Add(Me.ceEditionDeConfirmationAvantValidation)
        Me.PanelControlParametrageDivers.Controls.Add(Me.lblNbTentative)
        Me.PanelControlParametrageDivers.Controls.Add(Me.SpinEditNbIteration)
        Me.PanelControlParametrageDivers.Controls.Add(Me.CheckEditLancementAutoRapprochement)
        Me.PanelControlParametrageDivers.Controls.Add(Me.CheckEditNePasPoserQuestionAprèsIntegration)
        Me.PanelControlParametrageDivers.Location = New System.Drawing.Point(3, 114)
        Me.PanelControlParametrageDivers.Name = "PanelControlParametrageDivers"
        Me.PanelControlParametrageDivers.Size = New System.Drawing.Size(410, 137)
        Me.PanelControlParametrageDivers.TabIndex = 1021
        '
        'ceEditionDeConfirmationAvantValidation
        '
        Me.ceEditionDeConfirmationAvantValidation.Location = New System.Drawing.Point(7, 107)
        Me.ceEditionDeConfirmationAvantValidation.Name = "ceEditionDeConfirmationAvantValidation"
        Me.ceEditionDeConfirmationAvantValidation.Properties.Caption = "Edition de confirmation des rapprochements avant validation"
        Me.ceEditionDeConfirmationAvantValidation.Size = New System.Drawing.Size(313, 19)
        Me.ceEditionDeConfirmationAvantValidation.TabIndex = 1019
        '
        'lblNbTentative
        '
        Me.lblNbTentative.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblNbTentative.Appearance.Options.UseBackColor = True
        Me.lblNbTentative.Appearance.Options.UseFont = True
        Me.lblNbTentative.Appearance.Options.UseTextOptions = True
        Me.lblNbTentative.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblNbTentative.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblNbTentative.LineVisible = True
        Me.lblNbTentative.Location = New System.Drawing.Point(0, 0)
        Me.lblNbTentative.Name = "lblNbTentative"
        Me.lblNbTentative.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.lblNbTentative.Size = New System.Drawing.Size(410, 13)
        Me.lblNbTentative.TabIndex = 1008
        Me.lblNbTentative.Text = "Nombre de tentatives de combinaison maximum"
        '
        'SpinEditNbIteration
        '
        Me.SpinEditNbIteration.EditValue = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.SpinEditNbIteration.Location = New System.Drawing.Point(7, 19)
        Me.SpinEditNbIteration.Name = "SpinEditNbIteration"
        Me.SpinEditNbIteration.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.SpinEditNbIteration.Properties.Mask.EditMask = "n0"
        Me.SpinEditNbIteration.Properties.MaxValue = New Decimal(New Integer() {-727379969, 232, 0, 0})
        Me.SpinEditNbIteration.Size = New System.Drawing.Size(100, 20)
        Me.SpinEditNbIteration.TabIndex = 1014
        '
        'CheckEditLancementAutoRapprochement
        '
        Me.CheckEditLancementAutoRapprochement.Location = New System.Drawing.Point(7, 54)
        Me.CheckEditLancementAutoRapprochement.Name = "CheckEditLancementAutoRapprochement"
        Me.CheckEditLancementAutoRapprochement.Properties.Caption = "Lancement auto du rapprochement après intégration"
        Me.CheckEditLancementAutoRapprochement.Size = New System.Drawing.Size(282, 19)
        Me.CheckEditLancementAutoRapprochement.TabIndex = 1015
        '
        'CheckEditNePasPoserQuestionAprèsIntegration
        '
        Me.CheckEditNePasPoserQuestionAprèsIntegration.Location = New System.Drawing.Point(7, 79)
        Me.CheckEditNePasPoserQuestionAprèsIntegration.Name = "CheckEditNePasPoserQuestionAprèsIntegration"
        Me.CheckEditNePasPoserQuestionAprèsIntegration.Properties.Caption = "Ne pas me demander de faire un rapprochement après intégration"
        Me.CheckEditNePasPoserQuestionAprèsIntegration.Size = New System.Drawing.Size(349, 19)
        Me.CheckEditNePasPoserQuestionAprèsIntegration.TabIndex = 1018
        '
        'PanelControlProfondeurAnalyse
        '
        Me.PanelControlProfondeurAnalyse.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControlProfondeurAnalyse.Controls.Add(Me.LabelControl3)
        Me.PanelControlProfondeurAnalyse.Controls.Add(Me.SpinEditDateLimiteJour)
        Me.PanelControlProfondeurAnalyse.Location = New System.Drawing.Point(505, 22)
        Me.PanelControlProfondeurAnalyse.Name = "PanelControlProfondeurAnalyse"
        Me.PanelControlProfondeurAnalyse.Size = New System.Drawing.Size(468, 86)
        Me.PanelControlProfondeurAnalyse.TabIndex = 1020
        '
        'LabelControl3
        '
        Me.LabelControl3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl3.Appearance.Options.UseBackColor = True
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.Appearance.Options.UseTextOptions = True
        Me.LabelControl3.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl3.LineVisible = True
        Me.LabelControl3.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.LabelControl3.Size = New System.Drawing.Size(468, 13)
        Me.LabelControl3.TabIndex = 1016
        Me.LabelControl3.Text = "Profondeur limite d'analyse des anciennes écritures réalisées"
        '
        'SpinEditDateLimiteJour
        '
        Me.SpinEditDateLimiteJour.EditValue = New Decimal(New Integer() {90, 0, 0, 0})
        Me.SpinEditDateLimiteJour.Location = New System.Drawing.Point(7, 19)
        Me.SpinEditDateLimiteJour.Name = "SpinEditDateLimiteJour"
        Me.SpinEditDateLimiteJour.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.SpinEditDateLimiteJour.Properties.Mask.EditMask = "### Jour(s)"
        Me.SpinEditDateLimiteJour.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.SpinEditDateLimiteJour.Properties.MaxValue = New Decimal(New Integer() {999, 0, 0, 0})
        Me.SpinEditDateLimiteJour.Properties.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.SpinEditDateLimiteJour.Size = New System.Drawing.Size(84, 20)
        Me.SpinEditDateLimiteJour.TabIndex = 1017
        '
        'PanelControlDetailRegroupement
        '
        Me.PanelControlDetailRegroupement.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControlDetailRegroupement.Controls.Add(Me.CheckEditRegroupementOpeMontant)
        Me.PanelControlDetailRegroupement.Controls.Add(Me.CheckEditRegroupementOpeNbEcriture)
        Me.PanelControlDetailRegroupement.Controls.Add(Me.LabelControl7)
        Me.PanelControlDetailRegroupement.Controls.Add(Me.CheckEditRegroupementCompteMontant)
        Me.PanelControlDetailRegroupement.Controls.Add(Me.CheckEditRegroupementCompteNbEcriture)
        Me.PanelControlDetailRegroupement.Controls.Add(Me.LabelControl6)
        Me.PanelControlDetailRegroupement.Controls.Add(Me.LabelControl5)
        Me.PanelControlDetailRegroupement.Location = New System.Drawing.Point(505, 114)
        Me.PanelControlDetailRegroupement.Name = "PanelControlDetailRegroupement"
        Me.PanelControlDetailRegroupement.Size = New System.Drawing.Size(468, 164)
        Me.PanelControlDetailRegroupement.TabIndex = 1019
        '
        'CheckEditRegroupementOpeMontant
        '
        Me.CheckEditRegroupementOpeMontant.Location = New System.Drawing.Point(53, 132)
        Me.CheckEditRegroupementOpeMontant.Name = "CheckEditRegroupementOpeMontant"
        Me.CheckEditRegroupementOpeMontant.Properties.Caption = "Afficher le montant total des écritures du groupe"
        Me.CheckEditRegroupementOpeMontant.Size = New System.Drawing.Size(258, 19)
        Me.CheckEditRegroupementOpeMontant.TabIndex = 1015
        '
        'CheckEditRegroupementOpeNbEcriture
        '
        Me.CheckEditRegroupementOpeNbEcriture.Location = New System.Drawing.Point(53, 107)
        Me.CheckEditRegroupementOpeNbEcriture.Name = "CheckEditRegroupementOpeNbEcriture"
        Me.CheckEditRegroupementOpeNbEcriture.Properties.Caption = "Afficher le nombre d'écritures dans le groupe"
        Me.CheckEditRegroupementOpeNbEcriture.Size = New System.Drawing.Size(241, 19)
        Me.CheckEditRegroupementOpeNbEcriture.TabIndex = 1014
        '
        'LabelControl7
        '
        Me.LabelControl7.Location = New System.Drawing.Point(7, 88)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(153, 13)
        Me.LabelControl7.TabIndex = 1013
        Me.LabelControl7.Text = "- Regroupement par opération :"
        '
        'CheckEditRegroupementCompteMontant
        '
        Me.CheckEditRegroupementCompteMontant.Location = New System.Drawing.Point(53, 63)
        Me.CheckEditRegroupementCompteMontant.Name = "CheckEditRegroupementCompteMontant"
        Me.CheckEditRegroupementCompteMontant.Properties.Caption = "Afficher le montant total des écritures du groupe"
        Me.CheckEditRegroupementCompteMontant.Size = New System.Drawing.Size(258, 19)
        Me.CheckEditRegroupementCompteMontant.TabIndex = 1012
        '
        'CheckEditRegroupementCompteNbEcriture
        '
        Me.CheckEditRegroupementCompteNbEcriture.Location = New System.Drawing.Point(53, 38)
        Me.CheckEditRegroupementCompteNbEcriture.Name = "CheckEditRegroupementCompteNbEcriture"
        Me.CheckEditRegroupementCompteNbEcriture.Properties.Caption = "Afficher le nombre d'écritures dans le groupe"
        Me.CheckEditRegroupementCompteNbEcriture.Size = New System.Drawing.Size(241, 19)
        Me.CheckEditRegroupementCompteNbEcriture.TabIndex = 1011
        '
        'LabelControl6
        '
        Me.LabelControl6.Location = New System.Drawing.Point(7, 19)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(142, 13)
        Me.LabelControl6.TabIndex = 1010
        Me.LabelControl6.Text = "- Regroupement par compte :"
        '
        'LabelControl5
        '
        Me.LabelControl5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LabelControl5.Appearance.Options.UseBackColor = True
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.Appearance.Options.UseTextOptions = True
        Me.LabelControl5.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl5.LineVisible = True
        Me.LabelControl5.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.LabelControl5.Size = New System.Drawing.Size(468, 13)
        Me.LabelControl5.TabIndex = 1009
        Me.LabelControl5.Text = "Détails des regroupements"
        '
        'PanelControl2
        '
        Me.PanelControl2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl2.Controls.Add(Me.rbtRegrouperChequesFalse)
        Me.PanelControl2.Controls.Add(Me.rbtRegrouperChequesTrue)
        Me.PanelControl2.Controls.Add(Me.LabelControl2)
        Me.PanelControl2.Location = New System.Drawing.Point(3, 279)
        Me.PanelControl2.Name = "PanelControl2"
        Me.PanelControl2.Size = New System.Drawing.Size(410, 86)
        Me.PanelControl2.TabIndex = 1013
        Me.PanelControl2.Visible = False
        '
        'rbtRegrouperChequesFalse
        '
        Me.rbtRegrouperChequesFalse.EditValue = True
        Me.rbtRegrouperChequesFalse.Location = New System.Drawing.Point(14, 54)
        Me.rbtRegrouperChequesFalse.Name = "rbtRegrouperChequesFalse"
        Me.rbtRegrouperChequesFalse.Properties.Caption = "Ne pas regrouper les chèques"
        Me.rbtRegrouperChequesFalse.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.rbtRegrouperChequesFalse.Properties.RadioGroupIndex = 2
        Me.rbtRegrouperChequesFalse.Size = New System.Drawing.Size(285, 19)
        Me.rbtRegrouperChequesFalse.TabIndex = 1012
        '
        'rbtRegrouperChequesTrue
        '
        Me.rbtRegrouperChequesTrue.Location = New System.Drawing.Point(14, 29)
        Me.rbtRegrouperChequesTrue.Name = "rbtRegrouperChequesTrue"
        Me.rbtRegrouperChequesTrue.Properties.Caption = "Regrouper les écritures de chèque pour gérer un encours de chèques"
        Me.rbtRegrouperChequesTrue.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.rbtRegrouperChequesTrue.Properties.RadioGroupIndex = 2
        Me.rbtRegrouperChequesTrue.Size = New System.Drawing.Size(370, 19)
        Me.rbtRegrouperChequesTrue.TabIndex = 1011
        Me.rbtRegrouperChequesTrue.TabStop = False
        '
        'LabelControl2
        '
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
        Me.LabelControl2.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.LabelControl2.Size = New System.Drawing.Size(410, 13)
        Me.LabelControl2.TabIndex = 1008
        Me.LabelControl2.Text = "Regroupement des chèques :"
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.rbtRepositionnerEcrituresNonRapprocheesAJFalse)
        Me.PanelControl1.Controls.Add(Me.rbtRepositionnerEcrituresNonRapprocheesAJTrue)
        Me.PanelControl1.Controls.Add(Me.LabelControl1)
        Me.PanelControl1.Location = New System.Drawing.Point(3, 22)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(410, 86)
        Me.PanelControl1.TabIndex = 1012
        '
        'rbtRepositionnerEcrituresNonRapprocheesAJFalse
        '
        Me.rbtRepositionnerEcrituresNonRapprocheesAJFalse.EditValue = True
        Me.rbtRepositionnerEcrituresNonRapprocheesAJFalse.Location = New System.Drawing.Point(16, 54)
        Me.rbtRepositionnerEcrituresNonRapprocheesAJFalse.Name = "rbtRepositionnerEcrituresNonRapprocheesAJFalse"
        Me.rbtRepositionnerEcrituresNonRapprocheesAJFalse.Properties.Caption = "Ne pas repositionner les écritures non rapprochées "
        Me.rbtRepositionnerEcrituresNonRapprocheesAJFalse.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.rbtRepositionnerEcrituresNonRapprocheesAJFalse.Properties.RadioGroupIndex = 1
        Me.rbtRepositionnerEcrituresNonRapprocheesAJFalse.Size = New System.Drawing.Size(285, 19)
        Me.rbtRepositionnerEcrituresNonRapprocheesAJFalse.TabIndex = 1010
        '
        'rbtRepositionnerEcrituresNonRapprocheesAJTrue
        '
        Me.rbtRepositionnerEcrituresNonRapprocheesAJTrue.Location = New System.Drawing.Point(16, 29)
        Me.rbtRepositionnerEcrituresNonRapprocheesAJTrue.Name = "rbtRepositionnerEcrituresNonRapprocheesAJTrue"
        Me.rbtRepositionnerEcrituresNonRapprocheesAJTrue.Properties.Caption = "Repositionner les écritures non rapprochées à J (Fin du dernier relevé)"
        Me.rbtRepositionnerEcrituresNonRapprocheesAJTrue.Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
        Me.rbtRepositionnerEcrituresNonRapprocheesAJTrue.Properties.RadioGroupIndex = 1
        Me.rbtRepositionnerEcrituresNonRapprocheesAJTrue.Size = New System.Drawing.Size(368, 19)
        Me.rbtRepositionnerEcrituresNonRapprocheesAJTrue.TabIndex = 1009
        Me.rbtRepositionnerEcrituresNonRapprocheesAJTrue.TabStop = False
        '
        'LabelControl1
        '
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
        Me.LabelControl1.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.LabelControl1.Size = New System.Drawing.Size(410, 13)
        Me.LabelControl1.TabIndex = 1008
        Me.LabelControl1.Text = "Repositionnement des écritures non rapprochées :"
        '
        'FormConsultationReglesRapprochement
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(987, 572)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.Controls.Add(Me.LogoGroupeBP)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormConsultationReglesRapprochement"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Paramétrage des règles de rapprochement des écritures"
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.LogoGroupeBP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.icP2P, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControlRegles, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewRegles, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSetGrilleRegles, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableGrilleRegles, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        CType(Me.GridControlOperations, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSetOperations, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableOperations, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewOperations, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me.XtraTabPage1.ResumeLayout(False)
        Me.XtraTabPage2.ResumeLayout(False)
        CType(Me.PanelControlParametrageDivers, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControlParametrageDivers.ResumeLayout(False)
        CType(Me.ceEditionDeConfirmationAvantValidation.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpinEditNbIteration.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditLancementAutoRapprochement.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditNePasPoserQuestionAprèsIntegration.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControlProfondeurAnalyse, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControlProfondeurAnalyse.ResumeLayout(False)
        CType(Me.SpinEditDateLimiteJour.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControlDetailRegroupement, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControlDetailRegroupement.ResumeLayout(False)
        Me.PanelControlDetailRegroupement.PerformLayout()
        CType(Me.CheckEditRegroupementOpeMontant.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditRegroupementOpeNbEcriture.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditRegroupementCompteMontant.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditRegroupementCompteNbEcriture.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        CType(Me.rbtRegrouperChequesFalse.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rbtRegrouperChequesTrue.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.rbtRepositionnerEcrituresNonRapprocheesAJFalse.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.rbtRepositionnerEcrituresNonRapprocheesAJTrue.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents icP2P As DevExpress.Utils.ImageCollection
    Friend WithEvents colGROUPEOPE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMONTANTMIN As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMONTANTMAX As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMONTANT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colIDSERVICE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colECARTMONTANT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDOS_CODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCOCHEPROFIL As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridControlRegles As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewRegles As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colID_REGLE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLIBELLE_REGLE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMONTANT_MIN As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMONTANT_MAX As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colECART_MONTANT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colECART_JOURS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLIBELLE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDEVISE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDEBIT_CREDIT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colREGROUPE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNOMBRE_REGROUPEMENTS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDOS_CODE_RAPPRO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNUMERO_DE_PIECE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnNouveau As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnModifier As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSupprimer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DataSetGrilleRegles As System.Data.DataSet
    Friend WithEvents DataTableGrilleRegles As System.Data.DataTable
    Friend WithEvents ID_REGLE As System.Data.DataColumn
    Friend WithEvents LIBELLE_REGLE As System.Data.DataColumn
    Friend WithEvents MONTANT_MIN As System.Data.DataColumn
    Friend WithEvents MONTANT_MAX As System.Data.DataColumn
    Friend WithEvents ECART_MONTANT As System.Data.DataColumn
    Friend WithEvents ECART_JOURS As System.Data.DataColumn
    Friend WithEvents LIBELLE As System.Data.DataColumn
    Friend WithEvents DEVISE As System.Data.DataColumn
    Friend WithEvents DEBIT_CREDIT As System.Data.DataColumn
    Friend WithEvents REGROUPE As System.Data.DataColumn
    Friend WithEvents NOMBRE_REGROUPEMENTS As System.Data.DataColumn
    Friend WithEvents DOS_CODE As System.Data.DataColumn
    Friend WithEvents NUMERO_DE_PIECE As System.Data.DataColumn
    Friend WithEvents btnPrioritePlus As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnPrioriteMoins As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents INDICE_PRIORITE As System.Data.DataColumn
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CODE_GROUPE_OPE As System.Data.DataColumn
    Friend WithEvents colECR_CODEOPE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents colLETTRAGE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ECR_CODEOPE As System.Data.DataColumn
    Friend WithEvents LETTRAGE As System.Data.DataColumn
    Friend WithEvents colINDICE_PRIORITE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridControlOperations As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewOperations As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DataSetOperations As System.Data.DataSet
    Friend WithEvents DataTableOperations As System.Data.DataTable
    Friend WithEvents Colonne1 As System.Data.DataColumn
    Friend WithEvents Colonne2 As System.Data.DataColumn
    Friend WithEvents Colonne3 As System.Data.DataColumn
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraTabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents rbtRepositionnerEcrituresNonRapprocheesAJTrue As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents rbtRegrouperChequesFalse As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents rbtRegrouperChequesTrue As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents rbtRepositionnerEcrituresNonRapprocheesAJFalse As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lblNbTentative As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SpinEditNbIteration As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents CheckEditLancementAutoRapprochement As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SpinEditDateLimiteJour As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CheckEditNePasPoserQuestionAprèsIntegration As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PanelControlDetailRegroupement As DevExpress.XtraEditors.PanelControl
    Friend WithEvents CheckEditRegroupementOpeMontant As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEditRegroupementOpeNbEcriture As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CheckEditRegroupementCompteMontant As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEditRegroupementCompteNbEcriture As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControlParametrageDivers As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelControlProfondeurAnalyse As DevExpress.XtraEditors.PanelControl
    Friend WithEvents ceEditionDeConfirmationAvantValidation As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents btnReinitialiser As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents colETAT As DevExpress.XtraGrid.Columns.GridColumn
End Class
