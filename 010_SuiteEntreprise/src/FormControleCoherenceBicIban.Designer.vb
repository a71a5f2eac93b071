<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormControleCoherenceBicIban
    Inherits DevExpress.XtraEditors.XtraForm

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Not (components Is Nothing) Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormControleCoherenceBicIban))
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject
        Me.Panel2 = New DevExpress.XtraEditors.PanelControl
        Me.imgLogoTurbo = New System.Windows.Forms.PictureBox
        Me.Logo = New System.Windows.Forms.PictureBox
        Me.Panel1 = New DevExpress.XtraEditors.PanelControl
        Me.BtnExporter = New DevExpress.XtraEditors.SimpleButton
        Me.btnQuitter = New DevExpress.XtraEditors.SimpleButton
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.SimpleButtonContrôler = New DevExpress.XtraEditors.SimpleButton
        Me.lblRes = New DevExpress.XtraEditors.LabelControl
        Me.GridControlResultats = New DevExpress.XtraGrid.GridControl
        Me.GridViewResultats = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colIntitule = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colIban = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCorrection = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemButtonEditCorrection = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
        Me.colModule = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colBicOrigin = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colBicCorrection = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemButtonEditPasCorrection = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
        Me.TimerControl = New System.Windows.Forms.Timer(Me.components)
        Me.lblInfoErreur = New DevExpress.XtraEditors.LabelControl
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.CheckEditSDD = New DevExpress.XtraEditors.CheckEdit
        Me.CheckEditSCT = New DevExpress.XtraEditors.CheckEdit
        Me.CheckEditSoc = New DevExpress.XtraEditors.CheckEdit
        Me.SimpleButtonCorrectAll = New DevExpress.XtraEditors.SimpleButton
        Me.ProgressBarControl = New System.Windows.Forms.ProgressBar
        Me.lblAvertissement = New DevExpress.XtraEditors.LabelControl
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.imgLogoTurbo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Logo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.GridControlResultats, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewResultats, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemButtonEditCorrection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemButtonEditPasCorrection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditSDD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditSCT.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditSoc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel2.Appearance.BackColor2 = System.Drawing.Color.White
        Me.Panel2.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.Panel2.Appearance.Options.UseBackColor = True
        Me.Panel2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel2.Controls.Add(Me.imgLogoTurbo)
        Me.Panel2.Controls.Add(Me.Logo)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel2.Location = New System.Drawing.Point(4, 4)
        Me.Panel2.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.Panel2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(132, 542)
        Me.Panel2.TabIndex = 1002
        '
        'imgLogoTurbo
        '
        Me.imgLogoTurbo.BackColor = System.Drawing.Color.Transparent
        Me.imgLogoTurbo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.imgLogoTurbo.Image = CType(resources.GetObject("imgLogoTurbo.Image"), System.Drawing.Image)
        Me.imgLogoTurbo.Location = New System.Drawing.Point(0, 507)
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
        Me.Panel1.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel1.Appearance.Options.UseBackColor = True
        Me.Panel1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel1.Controls.Add(Me.BtnExporter)
        Me.Panel1.Controls.Add(Me.btnQuitter)
        Me.Panel1.Controls.Add(Me.LabelControl4)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(4, 546)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(979, 40)
        Me.Panel1.TabIndex = 1001
        '
        'BtnExporter
        '
        Me.BtnExporter.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnExporter.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnExporter.Location = New System.Drawing.Point(772, 9)
        Me.BtnExporter.Name = "BtnExporter"
        Me.BtnExporter.Size = New System.Drawing.Size(87, 26)
        Me.BtnExporter.TabIndex = 1002
        Me.BtnExporter.Text = "Exporter"
        Me.BtnExporter.ToolTip = "Export des erreurs de code banque obsolète"
        Me.BtnExporter.Visible = False
        '
        'btnQuitter
        '
        Me.btnQuitter.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnQuitter.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnQuitter.Location = New System.Drawing.Point(880, 9)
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
        Me.LabelControl4.Size = New System.Drawing.Size(979, 3)
        Me.LabelControl4.TabIndex = 999
        '
        'SimpleButtonContrôler
        '
        Me.SimpleButtonContrôler.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SimpleButtonContrôler.Location = New System.Drawing.Point(905, 26)
        Me.SimpleButtonContrôler.Name = "SimpleButtonContrôler"
        Me.SimpleButtonContrôler.Size = New System.Drawing.Size(75, 23)
        Me.SimpleButtonContrôler.TabIndex = 2
        Me.SimpleButtonContrôler.Text = "Contrôler"
        '
        'lblRes
        '
        Me.lblRes.Location = New System.Drawing.Point(143, 101)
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
        Me.GridControlResultats.Location = New System.Drawing.Point(142, 120)
        Me.GridControlResultats.MainView = Me.GridViewResultats
        Me.GridControlResultats.Name = "GridControlResultats"
        Me.GridControlResultats.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemButtonEditCorrection, Me.RepositoryItemButtonEditPasCorrection})
        Me.GridControlResultats.Size = New System.Drawing.Size(841, 420)
        Me.GridControlResultats.TabIndex = 3
        Me.GridControlResultats.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewResultats})
        Me.GridControlResultats.Visible = False
        '
        'GridViewResultats
        '
        Me.GridViewResultats.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colIntitule, Me.colIban, Me.colCorrection, Me.colModule, Me.colBicOrigin, Me.colBicCorrection})
        Me.GridViewResultats.GridControl = Me.GridControlResultats
        Me.GridViewResultats.GroupCount = 1
        Me.GridViewResultats.Name = "GridViewResultats"
        Me.GridViewResultats.OptionsCustomization.AllowColumnMoving = False
        Me.GridViewResultats.OptionsCustomization.AllowFilter = False
        Me.GridViewResultats.OptionsDetail.ShowDetailTabs = False
        Me.GridViewResultats.OptionsMenu.EnableColumnMenu = False
        Me.GridViewResultats.OptionsMenu.EnableFooterMenu = False
        Me.GridViewResultats.OptionsMenu.EnableGroupPanelMenu = False
        Me.GridViewResultats.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.GridViewResultats.OptionsView.ShowGroupPanel = False
        Me.GridViewResultats.OptionsView.ShowIndicator = False
        Me.GridViewResultats.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colModule, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colIntitule
        '
        Me.colIntitule.Caption = "Intitulé"
        Me.colIntitule.FieldName = "INTITULE"
        Me.colIntitule.Name = "colIntitule"
        Me.colIntitule.OptionsColumn.AllowEdit = False
        Me.colIntitule.Visible = True
        Me.colIntitule.VisibleIndex = 0
        Me.colIntitule.Width = 276
        '
        'colIban
        '
        Me.colIban.Caption = "IBAN"
        Me.colIban.FieldName = "IBAN"
        Me.colIban.Name = "colIban"
        Me.colIban.OptionsColumn.AllowEdit = False
        Me.colIban.Visible = True
        Me.colIban.VisibleIndex = 1
        Me.colIban.Width = 202
        '
        'colCorrection
        '
        Me.colCorrection.AppearanceCell.BackColor = System.Drawing.Color.White
        Me.colCorrection.AppearanceCell.Options.UseBackColor = True
        Me.colCorrection.Caption = " "
        Me.colCorrection.ColumnEdit = Me.RepositoryItemButtonEditCorrection
        Me.colCorrection.FieldName = "CORRECTION"
        Me.colCorrection.Name = "colCorrection"
        Me.colCorrection.OptionsColumn.AllowSize = False
        Me.colCorrection.OptionsColumn.FixedWidth = True
        Me.colCorrection.Visible = True
        Me.colCorrection.VisibleIndex = 4
        '
        'RepositoryItemButtonEditCorrection
        '
        Me.RepositoryItemButtonEditCorrection.AutoHeight = False
        SerializableAppearanceObject1.Options.UseTextOptions = True
        SerializableAppearanceObject1.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.RepositoryItemButtonEditCorrection.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "corriger", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "", Nothing, Nothing, True)})
        Me.RepositoryItemButtonEditCorrection.Name = "RepositoryItemButtonEditCorrection"
        Me.RepositoryItemButtonEditCorrection.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        '
        'colModule
        '
        Me.colModule.Caption = "Module"
        Me.colModule.FieldName = "MODULE"
        Me.colModule.Name = "colModule"
        Me.colModule.OptionsColumn.AllowEdit = False
        '
        'colBicOrigin
        '
        Me.colBicOrigin.Caption = "BIC origine"
        Me.colBicOrigin.FieldName = "BIC"
        Me.colBicOrigin.Name = "colBicOrigin"
        Me.colBicOrigin.OptionsColumn.AllowEdit = False
        Me.colBicOrigin.Visible = True
        Me.colBicOrigin.VisibleIndex = 2
        Me.colBicOrigin.Width = 89
        '
        'colBicCorrection
        '
        Me.colBicCorrection.Caption = "BIC corrigé"
        Me.colBicCorrection.FieldName = "BIC_CORRECTIF"
        Me.colBicCorrection.Name = "colBicCorrection"
        Me.colBicCorrection.OptionsColumn.AllowEdit = False
        Me.colBicCorrection.Visible = True
        Me.colBicCorrection.VisibleIndex = 3
        Me.colBicCorrection.Width = 91
        '
        'RepositoryItemButtonEditPasCorrection
        '
        Me.RepositoryItemButtonEditPasCorrection.AutoHeight = False
        Me.RepositoryItemButtonEditPasCorrection.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Close, "", -1, True, False, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Nothing, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject2, "", Nothing, Nothing, True)})
        Me.RepositoryItemButtonEditPasCorrection.Name = "RepositoryItemButtonEditPasCorrection"
        Me.RepositoryItemButtonEditPasCorrection.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'TimerControl
        '
        '
        'lblInfoErreur
        '
        Me.lblInfoErreur.Location = New System.Drawing.Point(201, 101)
        Me.lblInfoErreur.Name = "lblInfoErreur"
        Me.lblInfoErreur.Size = New System.Drawing.Size(67, 13)
        Me.lblInfoErreur.TabIndex = 1010
        Me.lblInfoErreur.Text = "0 incohérence"
        Me.lblInfoErreur.Visible = False
        '
        'LabelControl1
        '
        Me.LabelControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl1.LineVisible = True
        Me.LabelControl1.Location = New System.Drawing.Point(143, 11)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(840, 13)
        Me.LabelControl1.TabIndex = 1012
        Me.LabelControl1.Text = "Selection des modules"
        '
        'CheckEditSDD
        '
        Me.CheckEditSDD.EditValue = True
        Me.CheckEditSDD.Location = New System.Drawing.Point(142, 30)
        Me.CheckEditSDD.Name = "CheckEditSDD"
        Me.CheckEditSDD.Properties.Caption = "Prélèvement SEPA"
        Me.CheckEditSDD.Size = New System.Drawing.Size(137, 19)
        Me.CheckEditSDD.TabIndex = 1013
        '
        'CheckEditSCT
        '
        Me.CheckEditSCT.EditValue = True
        Me.CheckEditSCT.Location = New System.Drawing.Point(431, 30)
        Me.CheckEditSCT.Name = "CheckEditSCT"
        Me.CheckEditSCT.Properties.Caption = "Virement SEPA"
        Me.CheckEditSCT.Size = New System.Drawing.Size(137, 19)
        Me.CheckEditSCT.TabIndex = 1014
        '
        'CheckEditSoc
        '
        Me.CheckEditSoc.EditValue = True
        Me.CheckEditSoc.Location = New System.Drawing.Point(726, 30)
        Me.CheckEditSoc.Name = "CheckEditSoc"
        Me.CheckEditSoc.Properties.Caption = "Société"
        Me.CheckEditSoc.Size = New System.Drawing.Size(137, 19)
        Me.CheckEditSoc.TabIndex = 1015
        '
        'SimpleButtonCorrectAll
        '
        Me.SimpleButtonCorrectAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SimpleButtonCorrectAll.Enabled = False
        Me.SimpleButtonCorrectAll.Location = New System.Drawing.Point(905, 55)
        Me.SimpleButtonCorrectAll.Name = "SimpleButtonCorrectAll"
        Me.SimpleButtonCorrectAll.Size = New System.Drawing.Size(75, 23)
        Me.SimpleButtonCorrectAll.TabIndex = 1016
        Me.SimpleButtonCorrectAll.Text = "Tout corriger"
        '
        'ProgressBarControl
        '
        Me.ProgressBarControl.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBarControl.Location = New System.Drawing.Point(142, 85)
        Me.ProgressBarControl.Name = "ProgressBarControl"
        Me.ProgressBarControl.Size = New System.Drawing.Size(841, 10)
        Me.ProgressBarControl.TabIndex = 1011
        Me.ProgressBarControl.Visible = False
        '
        'lblAvertissement
        '
        Me.lblAvertissement.Location = New System.Drawing.Point(142, 66)
        Me.lblAvertissement.Name = "lblAvertissement"
        Me.lblAvertissement.Size = New System.Drawing.Size(398, 13)
        Me.lblAvertissement.TabIndex = 1017
        Me.lblAvertissement.Text = "Le premier contrôle peut prendre quelques secondes à l'ouverture de cette fenêtre"
        Me.lblAvertissement.Visible = False
        '
        'FormControleCoherenceBicIban
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.CancelButton = Me.btnQuitter
        Me.ClientSize = New System.Drawing.Size(987, 586)
        Me.Controls.Add(Me.lblAvertissement)
        Me.Controls.Add(Me.SimpleButtonCorrectAll)
        Me.Controls.Add(Me.CheckEditSoc)
        Me.Controls.Add(Me.CheckEditSCT)
        Me.Controls.Add(Me.CheckEditSDD)
        Me.Controls.Add(Me.LabelControl1)
        Me.Controls.Add(Me.ProgressBarControl)
        Me.Controls.Add(Me.lblInfoErreur)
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
        Me.Name = "FormControleCoherenceBicIban"
        Me.Padding = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Contrôle de cohérence BIC-IBAN"
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.imgLogoTurbo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Logo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.GridControlResultats, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewResultats, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemButtonEditCorrection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemButtonEditPasCorrection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditSDD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditSCT.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditSoc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblAvertissement As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BtnExporter As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents RepositoryItemButtonEditPasCorrection As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents ProgressBarControl As System.Windows.Forms.ProgressBar
    Friend WithEvents CheckEditSDD As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEditSCT As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEditSoc As DevExpress.XtraEditors.CheckEdit
    Public WithEvents colBicOrigin As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colBicCorrection As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SimpleButtonCorrectAll As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RepositoryItemButtonEditCorrection As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Friend WithEvents colCorrection As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents colModule As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblInfoErreur As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TimerControl As System.Windows.Forms.Timer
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
    Friend WithEvents colIntitule As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colIban As DevExpress.XtraGrid.Columns.GridColumn
End Class
