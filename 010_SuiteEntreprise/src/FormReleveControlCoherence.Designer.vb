<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormReleveControlCoherence
    Inherits DevExpress.XtraEditors.XtraForm

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormReleveControlCoherence))
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.LookUpEditComptes = New DevExpress.XtraEditors.LookUpEdit()
        Me.Panel2 = New DevExpress.XtraEditors.PanelControl()
        Me.imgLogoTurbo = New System.Windows.Forms.PictureBox()
        Me.Logo = New System.Windows.Forms.PictureBox()
        Me.Panel1 = New DevExpress.XtraEditors.PanelControl()
        Me.MarqueeProgressBarControl1 = New DevExpress.XtraEditors.MarqueeProgressBarControl()
        Me.sbSupprimerDoublons = New DevExpress.XtraEditors.SimpleButton()
        Me.btnQuitter = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.SimpleButtonContrôler = New DevExpress.XtraEditors.SimpleButton()
        Me.lblRes = New DevExpress.XtraEditors.LabelControl()
        Me.GridControlResultats = New DevExpress.XtraGrid.GridControl()
        Me.GridViewResultats = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colDosIntitule = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colErreur = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCorrection = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemButtonEditCorrection = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit()
        Me.colDosCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSocCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TimerControl = New System.Windows.Forms.Timer(Me.components)
        Me.lblInfoErreur = New DevExpress.XtraEditors.LabelControl()
        Me.ProgressBarControl = New System.Windows.Forms.ProgressBar()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.LookUpEditSocietes = New DevExpress.XtraEditors.LookUpEdit()
        Me.lblSociete = New DevExpress.XtraEditors.LabelControl()
        Me.lblCompte = New DevExpress.XtraEditors.LabelControl()
        Me.CheckEditToutDeplier = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEditEcrRelMan = New DevExpress.XtraEditors.CheckEdit()
        Me.bgwSupprimerDoublons = New System.ComponentModel.BackgroundWorker()
        CType(Me.LookUpEditComptes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.imgLogoTurbo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Logo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.MarqueeProgressBarControl1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControlResultats, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewResultats, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemButtonEditCorrection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpEditSocietes.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditToutDeplier.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditEcrRelMan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LookUpEditComptes
        '
        Me.LookUpEditComptes.EditValue = -1
        Me.LookUpEditComptes.Location = New System.Drawing.Point(200, 56)
        Me.LookUpEditComptes.Name = "LookUpEditComptes"
        Me.LookUpEditComptes.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEditComptes.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DOS_INTITULE", 30, "Intitule"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DOS_BANQUE", 30, "Banque")})
        Me.LookUpEditComptes.Properties.DisplayMember = "DOS_INTITULE"
        Me.LookUpEditComptes.Properties.NullText = ""
        Me.LookUpEditComptes.Properties.PopupWidth = 550
        Me.LookUpEditComptes.Properties.ShowFooter = False
        Me.LookUpEditComptes.Properties.ShowHeader = False
        Me.LookUpEditComptes.Properties.ValueMember = "DOS_CODE"
        Me.LookUpEditComptes.Size = New System.Drawing.Size(245, 20)
        Me.LookUpEditComptes.TabIndex = 1
        '
        'Panel2
        '
        Me.Panel2.Appearance.BackColor = System.Drawing.Color.FromArgb(227, 239, 255)
        Me.Panel2.Appearance.BackColor2 = System.Drawing.Color.White
        Me.Panel2.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.Panel2.Appearance.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.Panel2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel2.Controls.Add(Me.imgLogoTurbo)
        Me.Panel2.Controls.Add(Me.Logo)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel2.Location = New System.Drawing.Point(4, 4)
        Me.Panel2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.Panel2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(132, 380)
        Me.Panel2.TabIndex = 1002
        '
        'imgLogoTurbo
        '
        Me.imgLogoTurbo.BackColor = System.Drawing.Color.Transparent
        Me.imgLogoTurbo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.imgLogoTurbo.Image = CType(resources.GetObject("imgLogoTurbo.Image"), System.Drawing.Image)
        Me.imgLogoTurbo.Location = New System.Drawing.Point(0, 345)
        Me.imgLogoTurbo.Name = "imgLogoTurbo"
        Me.imgLogoTurbo.Size = New System.Drawing.Size(132, 35)
        Me.imgLogoTurbo.TabIndex = 999
        Me.imgLogoTurbo.TabStop = False
        '
        'Logo
        '
        Me.Logo.BackColor = System.Drawing.Color.Transparent
        Me.Logo.Location = New System.Drawing.Point(25, 7)
        Me.Logo.Name = "Logo"
        Me.Logo.Size = New System.Drawing.Size(84, 84)
        Me.Logo.TabIndex = 999
        Me.Logo.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.Appearance.BackColor = System.Drawing.Color.FromArgb(227, 239, 255)
        Me.Panel1.Appearance.Options.UseBackColor = TurboDLL.General.gblnAfficherLogoTurbo
        Me.Panel1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel1.Controls.Add(Me.MarqueeProgressBarControl1)
        Me.Panel1.Controls.Add(Me.sbSupprimerDoublons)
        Me.Panel1.Controls.Add(Me.btnQuitter)
        Me.Panel1.Controls.Add(Me.LabelControl4)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(4, 384)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(697, 40)
        Me.Panel1.TabIndex = 1001
        '
        'MarqueeProgressBarControl1
        '
        Me.MarqueeProgressBarControl1.EditValue = 0
        Me.MarqueeProgressBarControl1.Location = New System.Drawing.Point(372, 15)
        Me.MarqueeProgressBarControl1.Name = "MarqueeProgressBarControl1"
        Me.MarqueeProgressBarControl1.Size = New System.Drawing.Size(67, 14)
        Me.MarqueeProgressBarControl1.TabIndex = 1003
        Me.MarqueeProgressBarControl1.Visible = False
        '
        'sbSupprimerDoublons
        '
        Me.sbSupprimerDoublons.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.sbSupprimerDoublons.Location = New System.Drawing.Point(445, 9)
        Me.sbSupprimerDoublons.Name = "sbSupprimerDoublons"
        Me.sbSupprimerDoublons.Size = New System.Drawing.Size(147, 26)
        Me.sbSupprimerDoublons.TabIndex = 1002
        Me.sbSupprimerDoublons.Text = "Supprimer les doublons"
        '
        'btnQuitter
        '
        Me.btnQuitter.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnQuitter.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnQuitter.Location = New System.Drawing.Point(598, 9)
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
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl4.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl4.LineVisible = True
        Me.LabelControl4.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(697, 3)
        Me.LabelControl4.TabIndex = 999
        '
        'SimpleButtonContrôler
        '
        Me.SimpleButtonContrôler.Location = New System.Drawing.Point(618, 44)
        Me.SimpleButtonContrôler.Name = "SimpleButtonContrôler"
        Me.SimpleButtonContrôler.Size = New System.Drawing.Size(75, 23)
        Me.SimpleButtonContrôler.TabIndex = 2
        Me.SimpleButtonContrôler.Text = "Contrôler"
        '
        'lblRes
        '
        Me.lblRes.Location = New System.Drawing.Point(142, 120)
        Me.lblRes.Name = "lblRes"
        Me.lblRes.Size = New System.Drawing.Size(52, 13)
        Me.lblRes.TabIndex = 1007
        Me.lblRes.Text = "Résultats :"
        Me.lblRes.Visible = False
        '
        'GridControlResultats
        '
        Me.GridControlResultats.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        GridLevelNode1.RelationName = "Level1"
        Me.GridControlResultats.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1})
        Me.GridControlResultats.Location = New System.Drawing.Point(142, 139)
        Me.GridControlResultats.MainView = Me.GridViewResultats
        Me.GridControlResultats.Name = "GridControlResultats"
        Me.GridControlResultats.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemButtonEditCorrection})
        Me.GridControlResultats.Size = New System.Drawing.Size(559, 239)
        Me.GridControlResultats.TabIndex = 3
        Me.GridControlResultats.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewResultats})
        Me.GridControlResultats.Visible = False
        '
        'GridViewResultats
        '
        Me.GridViewResultats.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colDosIntitule, Me.colErreur, Me.colCorrection, Me.colDosCode, Me.colDate, Me.colSocCode})
        Me.GridViewResultats.GridControl = Me.GridControlResultats
        Me.GridViewResultats.GroupCount = 2
        Me.GridViewResultats.Name = "GridViewResultats"
        Me.GridViewResultats.OptionsCustomization.AllowColumnMoving = False
        Me.GridViewResultats.OptionsCustomization.AllowFilter = False
        Me.GridViewResultats.OptionsCustomization.AllowSort = False
        Me.GridViewResultats.OptionsDetail.ShowDetailTabs = False
        Me.GridViewResultats.OptionsMenu.EnableColumnMenu = False
        Me.GridViewResultats.OptionsMenu.EnableFooterMenu = False
        Me.GridViewResultats.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridViewResultats.OptionsView.ShowColumnHeaders = False
        Me.GridViewResultats.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.GridViewResultats.OptionsView.ShowGroupPanel = False
        Me.GridViewResultats.OptionsView.ShowIndicator = False
        Me.GridViewResultats.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colSocCode, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colDosIntitule, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colDosIntitule
        '
        Me.colDosIntitule.Caption = "Compte "
        Me.colDosIntitule.FieldName = "DOS_INTITULE"
        Me.colDosIntitule.Name = "colDosIntitule"
        Me.colDosIntitule.OptionsColumn.AllowEdit = False
        '
        'colErreur
        '
        Me.colErreur.Caption = "Erreur"
        Me.colErreur.FieldName = "ERREUR"
        Me.colErreur.Name = "colErreur"
        Me.colErreur.OptionsColumn.AllowEdit = False
        Me.colErreur.Visible = True
        Me.colErreur.VisibleIndex = 0
        '
        'colCorrection
        '
        Me.colCorrection.AppearanceCell.BackColor = System.Drawing.Color.White
        Me.colCorrection.AppearanceCell.Options.UseBackColor = True
        Me.colCorrection.ColumnEdit = Me.RepositoryItemButtonEditCorrection
        Me.colCorrection.FieldName = "CORRECTION"
        Me.colCorrection.Name = "colCorrection"
        Me.colCorrection.OptionsColumn.AllowSize = False
        Me.colCorrection.OptionsColumn.FixedWidth = True
        Me.colCorrection.Visible = True
        Me.colCorrection.VisibleIndex = 1
        '
        'RepositoryItemButtonEditCorrection
        '
        Me.RepositoryItemButtonEditCorrection.AutoHeight = False
        SerializableAppearanceObject1.Options.UseTextOptions = True
        SerializableAppearanceObject1.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.RepositoryItemButtonEditCorrection.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "corriger", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleLeft, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "", Nothing, Nothing, True)})
        Me.RepositoryItemButtonEditCorrection.Name = "RepositoryItemButtonEditCorrection"
        Me.RepositoryItemButtonEditCorrection.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'colDosCode
        '
        Me.colDosCode.FieldName = "DOS_CODE"
        Me.colDosCode.Name = "colDosCode"
        '
        'colDate
        '
        Me.colDate.FieldName = "DATE_DAT"
        Me.colDate.Name = "colDate"
        '
        'colSocCode
        '
        Me.colSocCode.Caption = "Société "
        Me.colSocCode.FieldName = "SOC_CODE"
        Me.colSocCode.Name = "colSocCode"
        Me.colSocCode.Visible = True
        Me.colSocCode.VisibleIndex = 2
        '
        'lblInfoErreur
        '
        Me.lblInfoErreur.Location = New System.Drawing.Point(200, 120)
        Me.lblInfoErreur.Name = "lblInfoErreur"
        Me.lblInfoErreur.Size = New System.Drawing.Size(67, 13)
        Me.lblInfoErreur.TabIndex = 1010
        Me.lblInfoErreur.Text = "0 incohérence"
        Me.lblInfoErreur.Visible = False
        '
        'ProgressBarControl
        '
        Me.ProgressBarControl.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBarControl.Location = New System.Drawing.Point(141, 104)
        Me.ProgressBarControl.Name = "ProgressBarControl"
        Me.ProgressBarControl.Size = New System.Drawing.Size(559, 10)
        Me.ProgressBarControl.TabIndex = 1011
        Me.ProgressBarControl.Visible = False
        '
        'LabelControl1
        '
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.LineVisible = True
        Me.LabelControl1.Location = New System.Drawing.Point(143, 11)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(556, 13)
        Me.LabelControl1.TabIndex = 1012
        Me.LabelControl1.Text = "Selection des comptes"
        '
        'LookUpEditSocietes
        '
        Me.LookUpEditSocietes.EditValue = -1
        Me.LookUpEditSocietes.Location = New System.Drawing.Point(200, 30)
        Me.LookUpEditSocietes.Name = "LookUpEditSocietes"
        Me.LookUpEditSocietes.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEditSocietes.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("SOC_NOM", "Nom")})
        Me.LookUpEditSocietes.Properties.DisplayMember = "SOC_NOM"
        Me.LookUpEditSocietes.Properties.NullText = ""
        Me.LookUpEditSocietes.Properties.PopupWidth = 550
        Me.LookUpEditSocietes.Properties.ShowFooter = False
        Me.LookUpEditSocietes.Properties.ShowHeader = False
        Me.LookUpEditSocietes.Properties.ValueMember = "SOC_CODE"
        Me.LookUpEditSocietes.Size = New System.Drawing.Size(245, 20)
        Me.LookUpEditSocietes.TabIndex = 0
        '
        'lblSociete
        '
        Me.lblSociete.Location = New System.Drawing.Point(150, 33)
        Me.lblSociete.Name = "lblSociete"
        Me.lblSociete.Size = New System.Drawing.Size(42, 13)
        Me.lblSociete.TabIndex = 1014
        Me.lblSociete.Text = "Société :"
        '
        'lblCompte
        '
        Me.lblCompte.Location = New System.Drawing.Point(150, 59)
        Me.lblCompte.Name = "lblCompte"
        Me.lblCompte.Size = New System.Drawing.Size(44, 13)
        Me.lblCompte.TabIndex = 1015
        Me.lblCompte.Text = "Compte :"
        '
        'CheckEditToutDeplier
        '
        Me.CheckEditToutDeplier.Location = New System.Drawing.Point(601, 117)
        Me.CheckEditToutDeplier.Name = "CheckEditToutDeplier"
        Me.CheckEditToutDeplier.Properties.Caption = "Tout déplier"
        Me.CheckEditToutDeplier.Size = New System.Drawing.Size(96, 18)
        Me.CheckEditToutDeplier.TabIndex = 1016
        Me.CheckEditToutDeplier.Visible = False
        '
        'CheckEditEcrRelMan
        '
        Me.CheckEditEcrRelMan.Location = New System.Drawing.Point(198, 82)
        Me.CheckEditEcrRelMan.Name = "CheckEditEcrRelMan"
        Me.CheckEditEcrRelMan.Properties.Caption = "Inclure les écritures réalisées non rattachées à un relevé"
        Me.CheckEditEcrRelMan.Size = New System.Drawing.Size(297, 18)
        Me.CheckEditEcrRelMan.TabIndex = 1017
        '
        'bgwSupprimerDoublons
        '
        Me.bgwSupprimerDoublons.WorkerReportsProgress = True
        Me.bgwSupprimerDoublons.WorkerSupportsCancellation = True
        '
        'FormReleveControlCoherence
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.CancelButton = Me.btnQuitter
        Me.ClientSize = New System.Drawing.Size(705, 424)
        Me.Controls.Add(Me.CheckEditEcrRelMan)
        Me.Controls.Add(Me.CheckEditToutDeplier)
        Me.Controls.Add(Me.lblCompte)
        Me.Controls.Add(Me.lblSociete)
        Me.Controls.Add(Me.LookUpEditSocietes)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.ProgressBarControl)
        Me.Controls.Add(Me.lblInfoErreur)
        Me.Controls.Add(Me.LookUpEditComptes)
        Me.Controls.Add(Me.GridControlResultats)
        Me.Controls.Add(Me.lblRes)
        Me.Controls.Add(Me.SimpleButtonContrôler)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.HelpButton = True
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormReleveControlCoherence"
        Me.Padding = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Contrôle de cohérence des relevés"
        CType(Me.LookUpEditComptes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.imgLogoTurbo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Logo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.MarqueeProgressBarControl1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControlResultats, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewResultats, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemButtonEditCorrection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpEditSocietes.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditToutDeplier.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditEcrRelMan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents LookUpEditComptes As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents Panel2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents imgLogoTurbo As System.Windows.Forms.PictureBox
    Friend WithEvents Logo As System.Windows.Forms.PictureBox
    Friend WithEvents Panel1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnQuitter As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SimpleButtonContrôler As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblRes As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridControlResultats As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewResultats As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colDosIntitule As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colErreur As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CheckEditToutDeplier As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEditEcrRelMan As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents sbSupprimerDoublons As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents bgwSupprimerDoublons As System.ComponentModel.BackgroundWorker
    Friend WithEvents MarqueeProgressBarControl1 As DevExpress.XtraEditors.MarqueeProgressBarControl
    Friend WithEvents LookUpEditSocietes As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lblSociete As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCompte As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProgressBarControl As System.Windows.Forms.ProgressBar
    Friend WithEvents RepositoryItemButtonEditCorrection As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents colCorrection As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDosCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents colSocCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblInfoErreur As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TimerControl As System.Windows.Forms.Timer
End Class
