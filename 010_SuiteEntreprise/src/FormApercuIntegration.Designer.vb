<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormApercuIntegration
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.lblNbEcritures = New DevExpress.XtraEditors.LabelControl
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton
        Me.btnQuitter = New DevExpress.XtraEditors.SimpleButton
        Me.btnEnregistrer = New DevExpress.XtraEditors.SimpleButton
        Me.XtraScrollableControl1 = New DevExpress.XtraEditors.XtraScrollableControl
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl
        Me.MenuContextuelGrille = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsDeplacer = New System.Windows.Forms.ToolStripMenuItem
        Me.tsSupprimer = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.tsDateValeur = New System.Windows.Forms.ToolStripMenuItem
        Me.tsDateOpe = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.tsTypeOpe = New System.Windows.Forms.ToolStripMenuItem
        Me.CréditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.tscbCredit = New System.Windows.Forms.ToolStripComboBox
        Me.DébitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.tscbDebit = New System.Windows.Forms.ToolStripComboBox
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colID = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colDOS_CODE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colSOC_CODE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colDOS_INTITULE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colSOC_NOM = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colLIBELLE_OPERATION = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RITLibelle = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.colREF_OPERATION = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RITRef = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.colCODE_OPERATION = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colTYPE_OPERATION = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RICOpe = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox
        Me.colMONTANT_OPERATION = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RITMontant = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.colDATE_ECHEANCE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colDATE_VALEUR = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colNUM_PIECE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RITNumPiece = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.colECR_COMMENTAIRE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colNomFichier = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCommentaire = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.chkAfficherEcrituresDejaIntegrees = New DevExpress.XtraEditors.CheckEdit
        Me.chkIntegrerEcrituresAnterieures = New DevExpress.XtraEditors.CheckEdit
        Me.chkAfficherFichiersNonIntegrables = New DevExpress.XtraEditors.CheckEdit
        Me.chkRegrouperParSociete = New DevExpress.XtraEditors.CheckEdit
        Me.DataSet1 = New System.Data.DataSet
        Me.DataTable1 = New System.Data.DataTable
        Me.ID = New System.Data.DataColumn
        Me.LIBELLE_OPERATION = New System.Data.DataColumn
        Me.REF_OPERATION = New System.Data.DataColumn
        Me.CODE_OPERATION = New System.Data.DataColumn
        Me.TYPE_OPERATION = New System.Data.DataColumn
        Me.MONTANT_OPERATION = New System.Data.DataColumn
        Me.DATE_ECHEANCE = New System.Data.DataColumn
        Me.DATE_VALEUR = New System.Data.DataColumn
        Me.NUM_PIECE = New System.Data.DataColumn
        Me.ECR_COMMENTAIRE = New System.Data.DataColumn
        Me.SOC_CODE = New System.Data.DataColumn
        Me.DOS_CODE = New System.Data.DataColumn
        Me.DOS_INTITULE = New System.Data.DataColumn
        Me.SOC_NOM = New System.Data.DataColumn
        Me.NOM_FICHIER = New System.Data.DataColumn
        Me.DEVISE = New System.Data.DataColumn
        Me.MONTANT_INTEGRE = New System.Data.DataColumn
        Me.DataSetResultats = New System.Data.DataSet
        Me.DataTableResultatsIntegration = New System.Data.DataTable
        Me.LIGNE = New System.Data.DataColumn
        Me.RESULTAT = New System.Data.DataColumn
        Me.MONTANT = New System.Data.DataColumn
        Me.DATE_OPERATION = New System.Data.DataColumn
        Me.COMMENTAIRE = New System.Data.DataColumn
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.sbDelete = New DevExpress.XtraEditors.SimpleButton
        Me.lblNbEcrituresDejaIntegrees = New DevExpress.XtraEditors.LabelControl
        Me.MarqueeProgressBarControl1 = New DevExpress.XtraEditors.MarqueeProgressBarControl
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker
        Me.XtraScrollableControl1.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuContextuelGrille.SuspendLayout()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RITLibelle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RITRef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RICOpe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RITMontant, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RITNumPiece, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.chkAfficherEcrituresDejaIntegrees.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkIntegrerEcrituresAnterieures.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAfficherFichiersNonIntegrables.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkRegrouperParSociete.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTable1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSetResultats, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTableResultatsIntegration, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.MarqueeProgressBarControl1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblNbEcritures
        '
        Me.lblNbEcritures.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblNbEcritures.Location = New System.Drawing.Point(12, 10)
        Me.lblNbEcritures.Name = "lblNbEcritures"
        Me.lblNbEcritures.Size = New System.Drawing.Size(103, 13)
        Me.lblNbEcritures.TabIndex = 1002
        Me.lblNbEcritures.Text = "300 écritures au total"
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SimpleButton1.Image = My.Resources.Resources.undo
        Me.SimpleButton1.Location = New System.Drawing.Point(698, 18)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(92, 24)
        Me.SimpleButton1.TabIndex = 1001
        Me.SimpleButton1.Text = "Réinitialiser"
        Me.SimpleButton1.ToolTip = "Réinitialise toutes les modifications"
        '
        'btnQuitter
        '
        Me.btnQuitter.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnQuitter.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnQuitter.Location = New System.Drawing.Point(984, 18)
        Me.btnQuitter.Name = "btnQuitter"
        Me.btnQuitter.Size = New System.Drawing.Size(88, 24)
        Me.btnQuitter.TabIndex = 2
        Me.btnQuitter.Text = "Annuler"
        '
        'btnEnregistrer
        '
        Me.btnEnregistrer.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEnregistrer.Location = New System.Drawing.Point(890, 18)
        Me.btnEnregistrer.Name = "btnEnregistrer"
        Me.btnEnregistrer.Size = New System.Drawing.Size(88, 24)
        Me.btnEnregistrer.TabIndex = 0
        Me.btnEnregistrer.Text = "Intégrer"
        Me.btnEnregistrer.ToolTip = "Intègre le résultat"
        '
        'XtraScrollableControl1
        '
        Me.XtraScrollableControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.XtraScrollableControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.XtraScrollableControl1.Appearance.Options.UseBackColor = True
        Me.XtraScrollableControl1.Controls.Add(Me.GridControl1)
        Me.XtraScrollableControl1.Controls.Add(Me.GroupBox1)
        Me.XtraScrollableControl1.Location = New System.Drawing.Point(0, 0)
        Me.XtraScrollableControl1.Name = "XtraScrollableControl1"
        Me.XtraScrollableControl1.Size = New System.Drawing.Size(1084, 602)
        Me.XtraScrollableControl1.TabIndex = 10
        '
        'GridControl1
        '
        Me.GridControl1.ContextMenuStrip = Me.MenuContextuelGrille
        Me.GridControl1.DataMember = "DataTable1"
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.Location = New System.Drawing.Point(0, 49)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RITMontant, Me.RICOpe, Me.RITNumPiece, Me.RITRef, Me.RITLibelle})
        Me.GridControl1.Size = New System.Drawing.Size(1084, 553)
        Me.GridControl1.TabIndex = 1
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'MenuContextuelGrille
        '
        Me.MenuContextuelGrille.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.MenuContextuelGrille.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsDeplacer, Me.tsSupprimer, Me.ToolStripSeparator1, Me.tsDateValeur, Me.tsDateOpe, Me.ToolStripSeparator2, Me.tsTypeOpe, Me.ToolStripSeparator3})
        Me.MenuContextuelGrille.Name = "ContextMenuStrip1"
        Me.MenuContextuelGrille.Size = New System.Drawing.Size(222, 132)
        '
        'tsDeplacer
        '
        Me.tsDeplacer.Image = My.Resources.Resources.data_into
        Me.tsDeplacer.Name = "tsDeplacer"
        Me.tsDeplacer.Size = New System.Drawing.Size(221, 22)
        Me.tsDeplacer.Text = "Déplacer vers ..."
        '
        'tsSupprimer
        '
        Me.tsSupprimer.Image = My.Resources.Resources.delete2
        Me.tsSupprimer.Name = "tsSupprimer"
        Me.tsSupprimer.Size = New System.Drawing.Size(221, 22)
        Me.tsSupprimer.Text = "Supprimer"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(218, 6)
        '
        'tsDateValeur
        '
        Me.tsDateValeur.Name = "tsDateValeur"
        Me.tsDateValeur.Size = New System.Drawing.Size(221, 22)
        Me.tsDateValeur.Text = "Modifier la date de valeur"
        '
        'tsDateOpe
        '
        Me.tsDateOpe.Name = "tsDateOpe"
        Me.tsDateOpe.Size = New System.Drawing.Size(221, 22)
        Me.tsDateOpe.Text = "Modifier la date d'opération"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(218, 6)
        '
        'tsTypeOpe
        '
        Me.tsTypeOpe.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CréditToolStripMenuItem, Me.DébitToolStripMenuItem})
        Me.tsTypeOpe.Name = "tsTypeOpe"
        Me.tsTypeOpe.Size = New System.Drawing.Size(221, 22)
        Me.tsTypeOpe.Text = "Type d'Opération"
        '
        'CréditToolStripMenuItem
        '
        Me.CréditToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tscbCredit})
        Me.CréditToolStripMenuItem.Name = "CréditToolStripMenuItem"
        Me.CréditToolStripMenuItem.Size = New System.Drawing.Size(106, 22)
        Me.CréditToolStripMenuItem.Text = "Crédit"
        '
        'tscbCredit
        '
        Me.tscbCredit.Name = "tscbCredit"
        Me.tscbCredit.Size = New System.Drawing.Size(200, 23)
        '
        'DébitToolStripMenuItem
        '
        Me.DébitToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tscbDebit})
        Me.DébitToolStripMenuItem.Name = "DébitToolStripMenuItem"
        Me.DébitToolStripMenuItem.Size = New System.Drawing.Size(106, 22)
        Me.DébitToolStripMenuItem.Text = "Débit"
        '
        'tscbDebit
        '
        Me.tscbDebit.Name = "tscbDebit"
        Me.tscbDebit.Size = New System.Drawing.Size(200, 23)
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(218, 6)
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colID, Me.colDOS_CODE, Me.colSOC_CODE, Me.colDOS_INTITULE, Me.colSOC_NOM, Me.colLIBELLE_OPERATION, Me.colREF_OPERATION, Me.colCODE_OPERATION, Me.colTYPE_OPERATION, Me.colMONTANT_OPERATION, Me.colDATE_ECHEANCE, Me.colDATE_VALEUR, Me.colNUM_PIECE, Me.colECR_COMMENTAIRE, Me.colNomFichier, Me.colCommentaire})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.GroupCount = 1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.AutoExpandAllGroups = True
        Me.GridView1.OptionsMenu.EnableColumnMenu = False
        Me.GridView1.OptionsSelection.MultiSelect = True
        Me.GridView1.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colNomFichier, DevExpress.Data.ColumnSortOrder.Ascending)})
        Me.GridView1.VertScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        '
        'colID
        '
        Me.colID.FieldName = "ID"
        Me.colID.Name = "colID"
        '
        'colDOS_CODE
        '
        Me.colDOS_CODE.Caption = "Dos Code"
        Me.colDOS_CODE.FieldName = "DOS_CODE"
        Me.colDOS_CODE.Name = "colDOS_CODE"
        '
        'colSOC_CODE
        '
        Me.colSOC_CODE.Caption = "Soc Code"
        Me.colSOC_CODE.FieldName = "SOC_CODE"
        Me.colSOC_CODE.Name = "colSOC_CODE"
        '
        'colDOS_INTITULE
        '
        Me.colDOS_INTITULE.Caption = "Compte"
        Me.colDOS_INTITULE.FieldName = "DOS_INTITULE"
        Me.colDOS_INTITULE.Name = "colDOS_INTITULE"
        Me.colDOS_INTITULE.Visible = True
        Me.colDOS_INTITULE.VisibleIndex = 2
        Me.colDOS_INTITULE.Width = 49
        '
        'colSOC_NOM
        '
        Me.colSOC_NOM.Caption = "Société"
        Me.colSOC_NOM.FieldName = "SOC_NOM"
        Me.colSOC_NOM.Name = "colSOC_NOM"
        Me.colSOC_NOM.Visible = True
        Me.colSOC_NOM.VisibleIndex = 1
        Me.colSOC_NOM.Width = 49
        '
        'colLIBELLE_OPERATION
        '
        Me.colLIBELLE_OPERATION.AppearanceHeader.Options.UseTextOptions = True
        Me.colLIBELLE_OPERATION.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colLIBELLE_OPERATION.Caption = "Libellé"
        Me.colLIBELLE_OPERATION.ColumnEdit = Me.RITLibelle
        Me.colLIBELLE_OPERATION.FieldName = "LIBELLE_OPERATION"
        Me.colLIBELLE_OPERATION.MinWidth = 140
        Me.colLIBELLE_OPERATION.Name = "colLIBELLE_OPERATION"
        Me.colLIBELLE_OPERATION.Visible = True
        Me.colLIBELLE_OPERATION.VisibleIndex = 3
        Me.colLIBELLE_OPERATION.Width = 140
        '
        'RITLibelle
        '
        Me.RITLibelle.AutoHeight = False
        Me.RITLibelle.MaxLength = 31
        Me.RITLibelle.Name = "RITLibelle"
        '
        'colREF_OPERATION
        '
        Me.colREF_OPERATION.AppearanceHeader.Options.UseTextOptions = True
        Me.colREF_OPERATION.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colREF_OPERATION.Caption = "Référence"
        Me.colREF_OPERATION.ColumnEdit = Me.RITRef
        Me.colREF_OPERATION.FieldName = "REF_OPERATION"
        Me.colREF_OPERATION.MinWidth = 140
        Me.colREF_OPERATION.Name = "colREF_OPERATION"
        Me.colREF_OPERATION.Visible = True
        Me.colREF_OPERATION.VisibleIndex = 5
        Me.colREF_OPERATION.Width = 140
        '
        'RITRef
        '
        Me.RITRef.AutoHeight = False
        Me.RITRef.MaxLength = 16
        Me.RITRef.Name = "RITRef"
        '
        'colCODE_OPERATION
        '
        Me.colCODE_OPERATION.FieldName = "CODE_OPERATION"
        Me.colCODE_OPERATION.Name = "colCODE_OPERATION"
        '
        'colTYPE_OPERATION
        '
        Me.colTYPE_OPERATION.AppearanceHeader.Options.UseTextOptions = True
        Me.colTYPE_OPERATION.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colTYPE_OPERATION.Caption = "Type opération"
        Me.colTYPE_OPERATION.ColumnEdit = Me.RICOpe
        Me.colTYPE_OPERATION.FieldName = "TYPE_OPERATION"
        Me.colTYPE_OPERATION.MinWidth = 140
        Me.colTYPE_OPERATION.Name = "colTYPE_OPERATION"
        Me.colTYPE_OPERATION.Visible = True
        Me.colTYPE_OPERATION.VisibleIndex = 6
        Me.colTYPE_OPERATION.Width = 140
        '
        'RICOpe
        '
        Me.RICOpe.AutoHeight = False
        Me.RICOpe.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RICOpe.Name = "RICOpe"
        Me.RICOpe.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'colMONTANT_OPERATION
        '
        Me.colMONTANT_OPERATION.AppearanceCell.Options.UseTextOptions = True
        Me.colMONTANT_OPERATION.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colMONTANT_OPERATION.AppearanceHeader.Options.UseTextOptions = True
        Me.colMONTANT_OPERATION.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colMONTANT_OPERATION.Caption = "Montant"
        Me.colMONTANT_OPERATION.ColumnEdit = Me.RITMontant
        Me.colMONTANT_OPERATION.FieldName = "MONTANT_OPERATION"
        Me.colMONTANT_OPERATION.MinWidth = 100
        Me.colMONTANT_OPERATION.Name = "colMONTANT_OPERATION"
        Me.colMONTANT_OPERATION.Visible = True
        Me.colMONTANT_OPERATION.VisibleIndex = 7
        Me.colMONTANT_OPERATION.Width = 100
        '
        'RITMontant
        '
        Me.RITMontant.AutoHeight = False
        Me.RITMontant.DisplayFormat.FormatString = "{0:C2}"
        Me.RITMontant.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.RITMontant.EditFormat.FormatString = "{0:C2}"
        Me.RITMontant.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.RITMontant.Mask.EditMask = "c"
        Me.RITMontant.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.RITMontant.Name = "RITMontant"
        Me.RITMontant.NullText = "0 €"
        '
        'colDATE_ECHEANCE
        '
        Me.colDATE_ECHEANCE.AppearanceHeader.Options.UseTextOptions = True
        Me.colDATE_ECHEANCE.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colDATE_ECHEANCE.Caption = "Date opération"
        Me.colDATE_ECHEANCE.FieldName = "DATE_ECHEANCE"
        Me.colDATE_ECHEANCE.MaxWidth = 95
        Me.colDATE_ECHEANCE.MinWidth = 95
        Me.colDATE_ECHEANCE.Name = "colDATE_ECHEANCE"
        Me.colDATE_ECHEANCE.Visible = True
        Me.colDATE_ECHEANCE.VisibleIndex = 8
        Me.colDATE_ECHEANCE.Width = 95
        '
        'colDATE_VALEUR
        '
        Me.colDATE_VALEUR.AppearanceHeader.Options.UseTextOptions = True
        Me.colDATE_VALEUR.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colDATE_VALEUR.Caption = "Date valeur"
        Me.colDATE_VALEUR.FieldName = "DATE_VALEUR"
        Me.colDATE_VALEUR.MaxWidth = 95
        Me.colDATE_VALEUR.MinWidth = 95
        Me.colDATE_VALEUR.Name = "colDATE_VALEUR"
        Me.colDATE_VALEUR.Visible = True
        Me.colDATE_VALEUR.VisibleIndex = 9
        Me.colDATE_VALEUR.Width = 95
        '
        'colNUM_PIECE
        '
        Me.colNUM_PIECE.AppearanceHeader.Options.UseTextOptions = True
        Me.colNUM_PIECE.AppearanceHeader.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.colNUM_PIECE.Caption = "Num. Pièce"
        Me.colNUM_PIECE.ColumnEdit = Me.RITNumPiece
        Me.colNUM_PIECE.FieldName = "NUM_PIECE"
        Me.colNUM_PIECE.Name = "colNUM_PIECE"
        Me.colNUM_PIECE.Visible = True
        Me.colNUM_PIECE.VisibleIndex = 4
        Me.colNUM_PIECE.Width = 44
        '
        'RITNumPiece
        '
        Me.RITNumPiece.AutoHeight = False
        Me.RITNumPiece.Mask.EditMask = "[0-9]{0,7}"
        Me.RITNumPiece.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.RITNumPiece.MaxLength = 7
        Me.RITNumPiece.Name = "RITNumPiece"
        '
        'colECR_COMMENTAIRE
        '
        Me.colECR_COMMENTAIRE.FieldName = "ECR_COMMENTAIRE"
        Me.colECR_COMMENTAIRE.Name = "colECR_COMMENTAIRE"
        '
        'colNomFichier
        '
        Me.colNomFichier.Caption = "Fichier"
        Me.colNomFichier.FieldName = "NOM_FICHIER"
        Me.colNomFichier.Name = "colNomFichier"
        Me.colNomFichier.OptionsColumn.AllowGroup = DevExpress.Utils.DefaultBoolean.[True]
        '
        'colCommentaire
        '
        Me.colCommentaire.Caption = "Commentaire"
        Me.colCommentaire.FieldName = "COMMENTAIRE"
        Me.colCommentaire.Name = "colCommentaire"
        Me.colCommentaire.Visible = True
        Me.colCommentaire.VisibleIndex = 0
        Me.colCommentaire.Width = 194
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.White
        Me.GroupBox1.Controls.Add(Me.chkAfficherEcrituresDejaIntegrees)
        Me.GroupBox1.Controls.Add(Me.chkIntegrerEcrituresAnterieures)
        Me.GroupBox1.Controls.Add(Me.chkAfficherFichiersNonIntegrables)
        Me.GroupBox1.Controls.Add(Me.chkRegrouperParSociete)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(10)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBox1.Size = New System.Drawing.Size(1084, 49)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        '
        'chkAfficherEcrituresDejaIntegrees
        '
        Me.chkAfficherEcrituresDejaIntegrees.Location = New System.Drawing.Point(10, 19)
        Me.chkAfficherEcrituresDejaIntegrees.Name = "chkAfficherEcrituresDejaIntegrees"
        Me.chkAfficherEcrituresDejaIntegrees.Properties.Caption = "Inclure les écritures déjà intégrées"
        Me.chkAfficherEcrituresDejaIntegrees.Size = New System.Drawing.Size(270, 19)
        Me.chkAfficherEcrituresDejaIntegrees.TabIndex = 57
        Me.chkAfficherEcrituresDejaIntegrees.ToolTip = "Inclut les écritures prévisionnelles possédant des caractéristiques identiques"
        '
        'chkIntegrerEcrituresAnterieures
        '
        Me.chkIntegrerEcrituresAnterieures.Location = New System.Drawing.Point(412, 19)
        Me.chkIntegrerEcrituresAnterieures.Name = "chkIntegrerEcrituresAnterieures"
        Me.chkIntegrerEcrituresAnterieures.Properties.Caption = "Inclure les écritures antérieures à aujourd'hui"
        Me.chkIntegrerEcrituresAnterieures.Size = New System.Drawing.Size(258, 19)
        Me.chkIntegrerEcrituresAnterieures.TabIndex = 56
        Me.chkIntegrerEcrituresAnterieures.Visible = False
        '
        'chkAfficherFichiersNonIntegrables
        '
        Me.chkAfficherFichiersNonIntegrables.Location = New System.Drawing.Point(769, 19)
        Me.chkAfficherFichiersNonIntegrables.Name = "chkAfficherFichiersNonIntegrables"
        Me.chkAfficherFichiersNonIntegrables.Properties.Caption = "Afficher les fichiers non intégrables"
        Me.chkAfficherFichiersNonIntegrables.Size = New System.Drawing.Size(202, 19)
        Me.chkAfficherFichiersNonIntegrables.TabIndex = 55
        Me.chkAfficherFichiersNonIntegrables.Visible = False
        '
        'chkRegrouperParSociete
        '
        Me.chkRegrouperParSociete.EditValue = True
        Me.chkRegrouperParSociete.Location = New System.Drawing.Point(676, 19)
        Me.chkRegrouperParSociete.Name = "chkRegrouperParSociete"
        Me.chkRegrouperParSociete.Properties.Caption = "Regrouper par société"
        Me.chkRegrouperParSociete.Size = New System.Drawing.Size(144, 19)
        Me.chkRegrouperParSociete.TabIndex = 54
        Me.chkRegrouperParSociete.Visible = False
        '
        'DataSet1
        '
        Me.DataSet1.DataSetName = "NewDataSet"
        Me.DataSet1.Tables.AddRange(New System.Data.DataTable() {Me.DataTable1})
        '
        'DataTable1
        '
        Me.DataTable1.Columns.AddRange(New System.Data.DataColumn() {Me.ID, Me.LIBELLE_OPERATION, Me.REF_OPERATION, Me.CODE_OPERATION, Me.TYPE_OPERATION, Me.MONTANT_OPERATION, Me.DATE_ECHEANCE, Me.DATE_VALEUR, Me.NUM_PIECE, Me.ECR_COMMENTAIRE, Me.SOC_CODE, Me.DOS_CODE, Me.DOS_INTITULE, Me.SOC_NOM, Me.NOM_FICHIER, Me.DEVISE, Me.MONTANT_INTEGRE})
        Me.DataTable1.TableName = "DataTable1"
        '
        'ID
        '
        Me.ID.Caption = "ID"
        Me.ID.ColumnName = "ID"
        Me.ID.DataType = GetType(Double)
        '
        'LIBELLE_OPERATION
        '
        Me.LIBELLE_OPERATION.Caption = "LIBELLE_OPERATION"
        Me.LIBELLE_OPERATION.ColumnName = "LIBELLE_OPERATION"
        Me.LIBELLE_OPERATION.MaxLength = 31
        '
        'REF_OPERATION
        '
        Me.REF_OPERATION.Caption = "REF_OPERATION"
        Me.REF_OPERATION.ColumnName = "REF_OPERATION"
        Me.REF_OPERATION.MaxLength = 16
        '
        'CODE_OPERATION
        '
        Me.CODE_OPERATION.Caption = "CODE_OPERATION"
        Me.CODE_OPERATION.ColumnName = "CODE_OPERATION"
        '
        'TYPE_OPERATION
        '
        Me.TYPE_OPERATION.Caption = "TYPE_OPERATION"
        Me.TYPE_OPERATION.ColumnName = "TYPE_OPERATION"
        '
        'MONTANT_OPERATION
        '
        Me.MONTANT_OPERATION.Caption = "MONTANT_OPERATION"
        Me.MONTANT_OPERATION.ColumnName = "MONTANT_OPERATION"
        '
        'DATE_ECHEANCE
        '
        Me.DATE_ECHEANCE.Caption = "DATE_ECHEANCE"
        Me.DATE_ECHEANCE.ColumnName = "DATE_ECHEANCE"
        Me.DATE_ECHEANCE.DataType = GetType(Date)
        '
        'DATE_VALEUR
        '
        Me.DATE_VALEUR.Caption = "DATE_VALEUR"
        Me.DATE_VALEUR.ColumnName = "DATE_VALEUR"
        Me.DATE_VALEUR.DataType = GetType(Date)
        '
        'NUM_PIECE
        '
        Me.NUM_PIECE.Caption = "NUM_PIECE"
        Me.NUM_PIECE.ColumnName = "NUM_PIECE"
        Me.NUM_PIECE.MaxLength = 7
        '
        'ECR_COMMENTAIRE
        '
        Me.ECR_COMMENTAIRE.Caption = "ECR_COMMENTAIRE"
        Me.ECR_COMMENTAIRE.ColumnName = "ECR_COMMENTAIRE"
        Me.ECR_COMMENTAIRE.MaxLength = 70
        '
        'SOC_CODE
        '
        Me.SOC_CODE.Caption = "SOC_CODE"
        Me.SOC_CODE.ColumnName = "SOC_CODE"
        '
        'DOS_CODE
        '
        Me.DOS_CODE.Caption = "DOS_CODE"
        Me.DOS_CODE.ColumnName = "DOS_CODE"
        '
        'DOS_INTITULE
        '
        Me.DOS_INTITULE.Caption = "DOS_INTITULE"
        Me.DOS_INTITULE.ColumnName = "DOS_INTITULE"
        '
        'SOC_NOM
        '
        Me.SOC_NOM.Caption = "SOC_NOM"
        Me.SOC_NOM.ColumnName = "SOC_NOM"
        '
        'NOM_FICHIER
        '
        Me.NOM_FICHIER.ColumnName = "NOM_FICHIER"
        '
        'DEVISE
        '
        Me.DEVISE.ColumnName = "DEVISE"
        '
        'MONTANT_INTEGRE
        '
        Me.MONTANT_INTEGRE.ColumnName = "MONTANT"
        Me.MONTANT_INTEGRE.DataType = GetType(Double)
        '
        'DataSetResultats
        '
        Me.DataSetResultats.DataSetName = "DataSet1"
        Me.DataSetResultats.Tables.AddRange(New System.Data.DataTable() {Me.DataTableResultatsIntegration})
        '
        'DataTableResultatsIntegration
        '
        Me.DataTableResultatsIntegration.Columns.AddRange(New System.Data.DataColumn() {Me.LIGNE, Me.RESULTAT, Me.MONTANT, Me.DATE_OPERATION, Me.COMMENTAIRE})
        Me.DataTableResultatsIntegration.TableName = "DataTable1"
        '
        'LIGNE
        '
        Me.LIGNE.ColumnName = "LIGNE"
        '
        'RESULTAT
        '
        Me.RESULTAT.ColumnName = "RESULTAT"
        '
        'MONTANT
        '
        Me.MONTANT.ColumnName = "MONTANT"
        '
        'DATE_OPERATION
        '
        Me.DATE_OPERATION.ColumnName = "DATE_OPERATION"
        '
        'COMMENTAIRE
        '
        Me.COMMENTAIRE.ColumnName = "COMMENTAIRE"
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.BackColor = System.Drawing.Color.White
        Me.PanelControl1.Appearance.Options.UseBackColor = True
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.sbDelete)
        Me.PanelControl1.Controls.Add(Me.lblNbEcrituresDejaIntegrees)
        Me.PanelControl1.Controls.Add(Me.MarqueeProgressBarControl1)
        Me.PanelControl1.Controls.Add(Me.btnQuitter)
        Me.PanelControl1.Controls.Add(Me.lblNbEcritures)
        Me.PanelControl1.Controls.Add(Me.SimpleButton1)
        Me.PanelControl1.Controls.Add(Me.btnEnregistrer)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(0, 608)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1084, 54)
        Me.PanelControl1.TabIndex = 1003
        '
        'sbDelete
        '
        Me.sbDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.sbDelete.Image = My.Resources.Resources.delete2
        Me.sbDelete.Location = New System.Drawing.Point(796, 18)
        Me.sbDelete.Name = "sbDelete"
        Me.sbDelete.Size = New System.Drawing.Size(88, 24)
        Me.sbDelete.TabIndex = 1002
        Me.sbDelete.Text = "Supprimer"
        Me.sbDelete.ToolTip = "Supprime les écritures de la liste. Si besoin, cliquer sur 'Réinitialiser' pour re" & _
            "venir en arrière"
        '
        'lblNbEcrituresDejaIntegrees
        '
        Me.lblNbEcrituresDejaIntegrees.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblNbEcrituresDejaIntegrees.Location = New System.Drawing.Point(12, 29)
        Me.lblNbEcrituresDejaIntegrees.Name = "lblNbEcrituresDejaIntegrees"
        Me.lblNbEcrituresDejaIntegrees.Size = New System.Drawing.Size(129, 13)
        Me.lblNbEcrituresDejaIntegrees.TabIndex = 1005
        Me.lblNbEcrituresDejaIntegrees.Text = "25 écritures déjà intégrées"
        '
        'MarqueeProgressBarControl1
        '
        Me.MarqueeProgressBarControl1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MarqueeProgressBarControl1.EditValue = 0
        Me.MarqueeProgressBarControl1.Location = New System.Drawing.Point(592, 30)
        Me.MarqueeProgressBarControl1.Name = "MarqueeProgressBarControl1"
        Me.MarqueeProgressBarControl1.Size = New System.Drawing.Size(100, 12)
        Me.MarqueeProgressBarControl1.TabIndex = 1004
        Me.MarqueeProgressBarControl1.Visible = False
        '
        'BackgroundWorker1
        '
        Me.BackgroundWorker1.WorkerReportsProgress = True
        Me.BackgroundWorker1.WorkerSupportsCancellation = True
        '
        'FormApercuIntegration
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1084, 662)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.XtraScrollableControl1)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(1100, 700)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(400, 400)
        Me.Name = "FormApercuIntegration"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Aperçu de l'intégration"
        Me.XtraScrollableControl1.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuContextuelGrille.ResumeLayout(False)
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RITLibelle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RITRef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RICOpe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RITMontant, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RITNumPiece, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.chkAfficherEcrituresDejaIntegrees.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkIntegrerEcrituresAnterieures.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAfficherFichiersNonIntegrables.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkRegrouperParSociete.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTable1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSetResultats, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableResultatsIntegration, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.MarqueeProgressBarControl1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnQuitter As DevExpress.XtraEditors.SimpleButton

    Friend WithEvents btnEnregistrer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents XtraScrollableControl1 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colLIBELLE_OPERATION As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colREF_OPERATION As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCODE_OPERATION As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTYPE_OPERATION As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMONTANT_OPERATION As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RITMontant As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents colDATE_ECHEANCE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDATE_VALEUR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colNUM_PIECE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colECR_COMMENTAIRE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDOS_CODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSOC_CODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDOS_INTITULE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSOC_NOM As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DataSet1 As System.Data.DataSet
    Friend WithEvents DataTable1 As System.Data.DataTable
    Friend WithEvents ID As System.Data.DataColumn
    Friend WithEvents LIBELLE_OPERATION As System.Data.DataColumn
    Friend WithEvents REF_OPERATION As System.Data.DataColumn
    Friend WithEvents CODE_OPERATION As System.Data.DataColumn
    Friend WithEvents TYPE_OPERATION As System.Data.DataColumn
    Friend WithEvents MONTANT_OPERATION As System.Data.DataColumn
    Friend WithEvents DATE_ECHEANCE As System.Data.DataColumn
    Friend WithEvents DATE_VALEUR As System.Data.DataColumn
    Friend WithEvents NUM_PIECE As System.Data.DataColumn
    Friend WithEvents ECR_COMMENTAIRE As System.Data.DataColumn
    Friend WithEvents SOC_CODE As System.Data.DataColumn
    Friend WithEvents DOS_CODE As System.Data.DataColumn
    Friend WithEvents DOS_INTITULE As System.Data.DataColumn
    Friend WithEvents SOC_NOM As System.Data.DataColumn
    Friend WithEvents MenuContextuelGrille As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsDeplacer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsSupprimer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsDateOpe As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsDateValeur As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RICOpe As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents RITLibelle As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RITRef As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents RITNumPiece As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents tsTypeOpe As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents lblNbEcritures As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NOM_FICHIER As System.Data.DataColumn
    Friend WithEvents chkRegrouperParSociete As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents colNomFichier As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chkAfficherFichiersNonIntegrables As DevExpress.XtraEditors.CheckEdit
    Public WithEvents DataSetResultats As System.Data.DataSet
    Public WithEvents DataTableResultatsIntegration As System.Data.DataTable
    Friend WithEvents LIGNE As System.Data.DataColumn
    Friend WithEvents RESULTAT As System.Data.DataColumn
    Friend WithEvents MONTANT As System.Data.DataColumn
    Friend WithEvents DATE_OPERATION As System.Data.DataColumn
    Friend WithEvents COMMENTAIRE As System.Data.DataColumn
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents CréditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tscbCredit As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents DébitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tscbDebit As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents DEVISE As System.Data.DataColumn
    Friend WithEvents MONTANT_INTEGRE As System.Data.DataColumn
    Friend WithEvents MarqueeProgressBarControl1 As DevExpress.XtraEditors.MarqueeProgressBarControl
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents chkIntegrerEcrituresAnterieures As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents sbDelete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents chkAfficherEcrituresDejaIntegrees As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lblNbEcrituresDejaIntegrees As DevExpress.XtraEditors.LabelControl
    Friend WithEvents colCommentaire As DevExpress.XtraGrid.Columns.GridColumn
End Class
