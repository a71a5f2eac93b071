<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormParametrageDateIntegration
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
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PanelBoutons = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.btnQuitter = New DevExpress.XtraEditors.SimpleButton
        Me.btnEnregistrer = New DevExpress.XtraEditors.SimpleButton
        Me.LookUpEditBanque = New DevExpress.XtraEditors.LookUpEdit
        Me.lblBanque = New DevExpress.XtraEditors.LabelControl
        Me.lblTypeOpe = New DevExpress.XtraEditors.LabelControl
        Me.LookUpEditTypeOpe = New DevExpress.XtraEditors.LookUpEdit
        Me.GridControlDate = New DevExpress.XtraGrid.GridControl
        Me.GridViewDate = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridColumnCodeOpe = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumnBanque = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumnTypeOpe = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumnDecalage = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumnModeCalcul = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemComboBoxModeCalcul = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox
        Me.GridColumnQuota = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemCheckEditQuota = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
        Me.btnToutSelectionner = New DevExpress.XtraEditors.SimpleButton
        CType(Me.PanelBoutons, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelBoutons.SuspendLayout()
        CType(Me.LookUpEditBanque.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpEditTypeOpe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControlDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBoxModeCalcul, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemCheckEditQuota, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PanelBoutons
        '
        Me.PanelBoutons.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelBoutons.Controls.Add(Me.LabelControl4)
        Me.PanelBoutons.Controls.Add(Me.btnQuitter)
        Me.PanelBoutons.Controls.Add(Me.btnEnregistrer)
        Me.PanelBoutons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelBoutons.Location = New System.Drawing.Point(4, 475)
        Me.PanelBoutons.Name = "PanelBoutons"
        Me.PanelBoutons.Size = New System.Drawing.Size(679, 40)
        Me.PanelBoutons.TabIndex = 999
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
        Me.LabelControl4.Size = New System.Drawing.Size(679, 3)
        Me.LabelControl4.TabIndex = 999
        '
        'btnQuitter
        '
        Me.btnQuitter.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnQuitter.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnQuitter.Appearance.Options.UseFont = True
        Me.btnQuitter.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnQuitter.Location = New System.Drawing.Point(572, 9)
        Me.btnQuitter.Name = "btnQuitter"
        Me.btnQuitter.Size = New System.Drawing.Size(104, 25)
        Me.btnQuitter.TabIndex = 1
        Me.btnQuitter.Text = "Quitter"
        '
        'btnEnregistrer
        '
        Me.btnEnregistrer.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnEnregistrer.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEnregistrer.Appearance.Options.UseFont = True
        Me.btnEnregistrer.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnEnregistrer.Location = New System.Drawing.Point(462, 9)
        Me.btnEnregistrer.Name = "btnEnregistrer"
        Me.btnEnregistrer.Size = New System.Drawing.Size(104, 25)
        Me.btnEnregistrer.TabIndex = 0
        Me.btnEnregistrer.Text = "Enregistrer"
        '
        'LookUpEditBanque
        '
        Me.LookUpEditBanque.Location = New System.Drawing.Point(102, 5)
        Me.LookUpEditBanque.Name = "LookUpEditBanque"
        Me.LookUpEditBanque.Properties.Appearance.Options.UseTextOptions = True
        Me.LookUpEditBanque.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LookUpEditBanque.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEditBanque.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("DOS_BANQUE", "DOS_BANQUE")})
        Me.LookUpEditBanque.Properties.DisplayMember = "DOS_BANQUE"
        Me.LookUpEditBanque.Properties.NullText = ""
        Me.LookUpEditBanque.Properties.ShowFooter = False
        Me.LookUpEditBanque.Properties.ShowHeader = False
        Me.LookUpEditBanque.Properties.ValueMember = "DOS_BANQUE"
        Me.LookUpEditBanque.Size = New System.Drawing.Size(138, 20)
        Me.LookUpEditBanque.TabIndex = 1000
        '
        'lblBanque
        '
        Me.lblBanque.Location = New System.Drawing.Point(8, 8)
        Me.lblBanque.Name = "lblBanque"
        Me.lblBanque.Size = New System.Drawing.Size(43, 13)
        Me.lblBanque.TabIndex = 1001
        Me.lblBanque.Text = "Banque :"
        '
        'lblTypeOpe
        '
        Me.lblTypeOpe.Location = New System.Drawing.Point(8, 43)
        Me.lblTypeOpe.Name = "lblTypeOpe"
        Me.lblTypeOpe.Size = New System.Drawing.Size(88, 13)
        Me.lblTypeOpe.TabIndex = 1003
        Me.lblTypeOpe.Text = "Type d'opération :"
        '
        'LookUpEditTypeOpe
        '
        Me.LookUpEditTypeOpe.Location = New System.Drawing.Point(102, 40)
        Me.LookUpEditTypeOpe.Name = "LookUpEditTypeOpe"
        Me.LookUpEditTypeOpe.Properties.Appearance.Options.UseTextOptions = True
        Me.LookUpEditTypeOpe.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.LookUpEditTypeOpe.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEditTypeOpe.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("ECR_LIBOPE", "ECR_LIBOPE")})
        Me.LookUpEditTypeOpe.Properties.DisplayMember = "ECR_LIBOPE"
        Me.LookUpEditTypeOpe.Properties.NullText = ""
        Me.LookUpEditTypeOpe.Properties.ShowFooter = False
        Me.LookUpEditTypeOpe.Properties.ShowHeader = False
        Me.LookUpEditTypeOpe.Properties.ValueMember = "ECR_CODEOPE"
        Me.LookUpEditTypeOpe.Size = New System.Drawing.Size(138, 20)
        Me.LookUpEditTypeOpe.TabIndex = 1002
        '
        'GridControlDate
        '
        Me.GridControlDate.Location = New System.Drawing.Point(7, 82)
        Me.GridControlDate.MainView = Me.GridViewDate
        Me.GridControlDate.Name = "GridControlDate"
        Me.GridControlDate.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemComboBoxModeCalcul, Me.RepositoryItemCheckEditQuota})
        Me.GridControlDate.Size = New System.Drawing.Size(676, 387)
        Me.GridControlDate.TabIndex = 1004
        Me.GridControlDate.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewDate})
        '
        'GridViewDate
        '
        Me.GridViewDate.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumnCodeOpe, Me.GridColumnBanque, Me.GridColumnTypeOpe, Me.GridColumnDecalage, Me.GridColumnModeCalcul, Me.GridColumnQuota})
        Me.GridViewDate.GridControl = Me.GridControlDate
        Me.GridViewDate.GroupCount = 1
        Me.GridViewDate.Name = "GridViewDate"
        Me.GridViewDate.OptionsCustomization.AllowFilter = False
        Me.GridViewDate.OptionsCustomization.AllowGroup = False
        Me.GridViewDate.OptionsSelection.MultiSelect = True
        Me.GridViewDate.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.GridViewDate.OptionsView.ShowGroupPanel = False
        Me.GridViewDate.OptionsView.ShowIndicator = False
        Me.GridViewDate.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumnBanque, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumnCodeOpe
        '
        Me.GridColumnCodeOpe.Caption = "Code opération"
        Me.GridColumnCodeOpe.FieldName = "ECR_CODEOPE"
        Me.GridColumnCodeOpe.Name = "GridColumnCodeOpe"
        Me.GridColumnCodeOpe.Visible = True
        Me.GridColumnCodeOpe.VisibleIndex = 0
        '
        'GridColumnBanque
        '
        Me.GridColumnBanque.Caption = "Banque "
        Me.GridColumnBanque.FieldName = "DOS_BANQUE"
        Me.GridColumnBanque.Name = "GridColumnBanque"
        Me.GridColumnBanque.OptionsColumn.AllowEdit = False
        '
        'GridColumnTypeOpe
        '
        Me.GridColumnTypeOpe.Caption = "Type d'opération"
        Me.GridColumnTypeOpe.FieldName = "ECR_LIBOPE"
        Me.GridColumnTypeOpe.Name = "GridColumnTypeOpe"
        Me.GridColumnTypeOpe.OptionsColumn.AllowEdit = False
        Me.GridColumnTypeOpe.Visible = True
        Me.GridColumnTypeOpe.VisibleIndex = 1
        Me.GridColumnTypeOpe.Width = 273
        '
        'GridColumnDecalage
        '
        Me.GridColumnDecalage.Caption = "Décalage"
        Me.GridColumnDecalage.FieldName = "NB_J_DECALAGE"
        Me.GridColumnDecalage.Name = "GridColumnDecalage"
        Me.GridColumnDecalage.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        Me.GridColumnDecalage.Visible = True
        Me.GridColumnDecalage.VisibleIndex = 2
        Me.GridColumnDecalage.Width = 228
        '
        'GridColumnModeCalcul
        '
        Me.GridColumnModeCalcul.Caption = "Mode de calcul"
        Me.GridColumnModeCalcul.ColumnEdit = Me.RepositoryItemComboBoxModeCalcul
        Me.GridColumnModeCalcul.FieldName = "MODE_CALCUL"
        Me.GridColumnModeCalcul.Name = "GridColumnModeCalcul"
        Me.GridColumnModeCalcul.Visible = True
        Me.GridColumnModeCalcul.VisibleIndex = 3
        Me.GridColumnModeCalcul.Width = 123
        '
        'RepositoryItemComboBoxModeCalcul
        '
        Me.RepositoryItemComboBoxModeCalcul.AutoHeight = False
        Me.RepositoryItemComboBoxModeCalcul.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBoxModeCalcul.Items.AddRange(New Object() {"Calendaire", "Ouvré"})
        Me.RepositoryItemComboBoxModeCalcul.Name = "RepositoryItemComboBoxModeCalcul"
        Me.RepositoryItemComboBoxModeCalcul.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        '
        'GridColumnQuota
        '
        Me.GridColumnQuota.Caption = "Quota"
        Me.GridColumnQuota.ColumnEdit = Me.RepositoryItemCheckEditQuota
        Me.GridColumnQuota.FieldName = "QUOTA"
        Me.GridColumnQuota.Name = "GridColumnQuota"
        Me.GridColumnQuota.Visible = True
        Me.GridColumnQuota.VisibleIndex = 4
        Me.GridColumnQuota.Width = 48
        '
        'RepositoryItemCheckEditQuota
        '
        Me.RepositoryItemCheckEditQuota.AutoHeight = False
        Me.RepositoryItemCheckEditQuota.Name = "RepositoryItemCheckEditQuota"
        '
        'btnToutSelectionner
        '
        Me.btnToutSelectionner.Location = New System.Drawing.Point(328, 53)
        Me.btnToutSelectionner.Name = "btnToutSelectionner"
        Me.btnToutSelectionner.Size = New System.Drawing.Size(104, 23)
        Me.btnToutSelectionner.TabIndex = 1005
        Me.btnToutSelectionner.Text = "Tout sélectionner"
        '
        'FormParametrageDateIntegration
        '
        Me.AllowDrop = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.CancelButton = Me.btnQuitter
        Me.ClientSize = New System.Drawing.Size(687, 515)
        Me.Controls.Add(Me.btnToutSelectionner)
        Me.Controls.Add(Me.GridControlDate)
        Me.Controls.Add(Me.lblTypeOpe)
        Me.Controls.Add(Me.LookUpEditTypeOpe)
        Me.Controls.Add(Me.lblBanque)
        Me.Controls.Add(Me.LookUpEditBanque)
        Me.Controls.Add(Me.PanelBoutons)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.HelpButton = True
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormParametrageDateIntegration"
        Me.Padding = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Paramétrage des conditions bancaires et quota"
        CType(Me.PanelBoutons, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelBoutons.ResumeLayout(False)
        CType(Me.LookUpEditBanque.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpEditTypeOpe.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControlDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBoxModeCalcul, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemCheckEditQuota, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GridColumnCodeOpe As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents btnToutSelectionner As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridColumnModeCalcul As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemComboBoxModeCalcul As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents GridColumnQuota As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemCheckEditQuota As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents LookUpEditBanque As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lblBanque As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTypeOpe As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LookUpEditTypeOpe As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents GridControlDate As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewDate As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumnBanque As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnTypeOpe As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnDecalage As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PanelBoutons As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnEnregistrer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnQuitter As DevExpress.XtraEditors.SimpleButton

End Class
