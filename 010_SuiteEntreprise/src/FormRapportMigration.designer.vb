<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRapportMigration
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormRapportMigration))
        Me.Panel1 = New DevExpress.XtraEditors.PanelControl
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton
        Me.ToolTipController1 = New DevExpress.Utils.ToolTipController(Me.components)
        Me.sbRapportTechnique = New DevExpress.XtraEditors.SimpleButton
        Me.sbSauvegarder = New DevExpress.XtraEditors.SimpleButton
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.btnQuitter = New DevExpress.XtraEditors.SimpleButton
        Me.GridControlRapport = New DevExpress.XtraGrid.GridControl
        Me.GridViewRapport = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.GridColumnFichier = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumnRemise = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumnOperation = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumnNomDest = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumnIban = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumnConvertit = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemImageComboBoxOkKo = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        Me.ImageCollectionConvertit = New DevExpress.Utils.ImageCollection(Me.components)
        Me.GridColumnMandatCree = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumnInfo = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemMemoEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
        Me.GridColumnNomEmetteur = New DevExpress.XtraGrid.Columns.GridColumn
        Me.GridColumnDomEmetteur = New DevExpress.XtraGrid.Columns.GridColumn
        Me.lblNbInfo = New DevExpress.XtraEditors.LabelControl
        Me.ceQueIncorrect = New DevExpress.XtraEditors.CheckEdit
        Me.MemoEditRapportTech = New DevExpress.XtraEditors.MemoEdit
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.GridControlRapport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewRapport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemImageComboBoxOkKo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageCollectionConvertit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemMemoEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ceQueIncorrect.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MemoEditRapportTech.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel1.Controls.Add(Me.SimpleButton2)
        Me.Panel1.Controls.Add(Me.SimpleButton1)
        Me.Panel1.Controls.Add(Me.sbRapportTechnique)
        Me.Panel1.Controls.Add(Me.sbSauvegarder)
        Me.Panel1.Controls.Add(Me.LabelControl4)
        Me.Panel1.Controls.Add(Me.btnQuitter)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 501)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(790, 40)
        Me.Panel1.TabIndex = 1001
        '
        'SimpleButton2
        '
        Me.SimpleButton2.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.SimpleButton2.Location = New System.Drawing.Point(473, 9)
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.Size = New System.Drawing.Size(131, 24)
        Me.SimpleButton2.TabIndex = 1005
        Me.SimpleButton2.Text = "Sauvegarder les erreurs"
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.SimpleButton1.Location = New System.Drawing.Point(118, 9)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(141, 24)
        Me.SimpleButton1.TabIndex = 1004
        Me.SimpleButton1.Text = "Historique des rapports"
        Me.SimpleButton1.ToolTip = "Ouvre un rapport déjà effectué lors d'une autre migration"
        Me.SimpleButton1.ToolTipController = Me.ToolTipController1
        Me.SimpleButton1.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Hand
        Me.SimpleButton1.ToolTipTitle = "Ouvrir un ancien rapport"
        '
        'sbRapportTechnique
        '
        Me.sbRapportTechnique.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.sbRapportTechnique.Location = New System.Drawing.Point(12, 9)
        Me.sbRapportTechnique.Name = "sbRapportTechnique"
        Me.sbRapportTechnique.Size = New System.Drawing.Size(100, 24)
        Me.sbRapportTechnique.TabIndex = 1003
        Me.sbRapportTechnique.Text = "Rapport technique"
        '
        'sbSauvegarder
        '
        Me.sbSauvegarder.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.sbSauvegarder.Location = New System.Drawing.Point(610, 9)
        Me.sbSauvegarder.Name = "sbSauvegarder"
        Me.sbSauvegarder.Size = New System.Drawing.Size(81, 24)
        Me.sbSauvegarder.TabIndex = 1002
        Me.sbSauvegarder.Text = "Sauvegarder"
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
        Me.LabelControl4.Size = New System.Drawing.Size(790, 3)
        Me.LabelControl4.TabIndex = 999
        '
        'btnQuitter
        '
        Me.btnQuitter.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnQuitter.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnQuitter.Location = New System.Drawing.Point(697, 9)
        Me.btnQuitter.Name = "btnQuitter"
        Me.btnQuitter.Size = New System.Drawing.Size(81, 24)
        Me.btnQuitter.TabIndex = 6
        Me.btnQuitter.Text = "Quitter"
        '
        'GridControlRapport
        '
        Me.GridControlRapport.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GridControlRapport.Location = New System.Drawing.Point(0, 31)
        Me.GridControlRapport.MainView = Me.GridViewRapport
        Me.GridControlRapport.Name = "GridControlRapport"
        Me.GridControlRapport.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemImageComboBoxOkKo, Me.RepositoryItemMemoEdit1})
        Me.GridControlRapport.Size = New System.Drawing.Size(790, 470)
        Me.GridControlRapport.TabIndex = 1002
        Me.GridControlRapport.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewRapport})
        '
        'GridViewRapport
        '
        Me.GridViewRapport.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumnFichier, Me.GridColumnRemise, Me.GridColumnOperation, Me.GridColumnNomDest, Me.GridColumnIban, Me.GridColumnConvertit, Me.GridColumnMandatCree, Me.GridColumnInfo, Me.GridColumnNomEmetteur, Me.GridColumnDomEmetteur})
        Me.GridViewRapport.GridControl = Me.GridControlRapport
        Me.GridViewRapport.GroupCount = 2
        Me.GridViewRapport.Name = "GridViewRapport"
        Me.GridViewRapport.OptionsView.RowAutoHeight = True
        Me.GridViewRapport.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.GridViewRapport.OptionsView.ShowGroupPanel = False
        Me.GridViewRapport.OptionsView.ShowIndicator = False
        Me.GridViewRapport.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumnFichier, DevExpress.Data.ColumnSortOrder.Ascending), New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.GridColumnRemise, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'GridColumnFichier
        '
        Me.GridColumnFichier.Caption = "Fichier"
        Me.GridColumnFichier.FieldName = "NOM_FICHIER"
        Me.GridColumnFichier.Name = "GridColumnFichier"
        Me.GridColumnFichier.OptionsColumn.AllowEdit = False
        '
        'GridColumnRemise
        '
        Me.GridColumnRemise.Caption = "Remise"
        Me.GridColumnRemise.FieldName = "REMISE"
        Me.GridColumnRemise.Name = "GridColumnRemise"
        Me.GridColumnRemise.OptionsColumn.AllowEdit = False
        '
        'GridColumnOperation
        '
        Me.GridColumnOperation.Caption = "N° Operation"
        Me.GridColumnOperation.FieldName = "INDICE_OPE"
        Me.GridColumnOperation.MaxWidth = 81
        Me.GridColumnOperation.Name = "GridColumnOperation"
        Me.GridColumnOperation.OptionsColumn.AllowEdit = False
        Me.GridColumnOperation.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        Me.GridColumnOperation.Visible = True
        Me.GridColumnOperation.VisibleIndex = 0
        Me.GridColumnOperation.Width = 68
        '
        'GridColumnNomDest
        '
        Me.GridColumnNomDest.Caption = "Destinataire/Bénéficiaire"
        Me.GridColumnNomDest.FieldName = "NOM_DEST"
        Me.GridColumnNomDest.Name = "GridColumnNomDest"
        Me.GridColumnNomDest.OptionsColumn.AllowEdit = False
        Me.GridColumnNomDest.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        Me.GridColumnNomDest.Visible = True
        Me.GridColumnNomDest.VisibleIndex = 1
        Me.GridColumnNomDest.Width = 135
        '
        'GridColumnIban
        '
        Me.GridColumnIban.Caption = "Iban"
        Me.GridColumnIban.FieldName = "DOM_DEST"
        Me.GridColumnIban.Name = "GridColumnIban"
        Me.GridColumnIban.OptionsColumn.AllowEdit = False
        Me.GridColumnIban.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        Me.GridColumnIban.Visible = True
        Me.GridColumnIban.VisibleIndex = 2
        Me.GridColumnIban.Width = 135
        '
        'GridColumnConvertit
        '
        Me.GridColumnConvertit.Caption = "Résultat"
        Me.GridColumnConvertit.ColumnEdit = Me.RepositoryItemImageComboBoxOkKo
        Me.GridColumnConvertit.FieldName = "CONVERTIT"
        Me.GridColumnConvertit.MaxWidth = 61
        Me.GridColumnConvertit.Name = "GridColumnConvertit"
        Me.GridColumnConvertit.OptionsColumn.AllowEdit = False
        Me.GridColumnConvertit.UnboundType = DevExpress.Data.UnboundColumnType.Integer
        Me.GridColumnConvertit.Visible = True
        Me.GridColumnConvertit.VisibleIndex = 3
        Me.GridColumnConvertit.Width = 52
        '
        'RepositoryItemImageComboBoxOkKo
        '
        Me.RepositoryItemImageComboBoxOkKo.AutoHeight = False
        Me.RepositoryItemImageComboBoxOkKo.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemImageComboBoxOkKo.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.RepositoryItemImageComboBoxOkKo.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", 0, 0), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("", 1, 1)})
        Me.RepositoryItemImageComboBoxOkKo.LargeImages = Me.ImageCollectionConvertit
        Me.RepositoryItemImageComboBoxOkKo.Name = "RepositoryItemImageComboBoxOkKo"
        Me.RepositoryItemImageComboBoxOkKo.SmallImages = Me.ImageCollectionConvertit
        '
        'ImageCollectionConvertit
        '
        Me.ImageCollectionConvertit.ImageStream = CType(resources.GetObject("ImageCollectionConvertit.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageCollectionConvertit.Images.SetKeyName(0, "delete2.png")
        Me.ImageCollectionConvertit.Images.SetKeyName(1, "check2.png")
        '
        'GridColumnMandatCree
        '
        Me.GridColumnMandatCree.Caption = "Mandat créé"
        Me.GridColumnMandatCree.FieldName = "MANDAT_CREE"
        Me.GridColumnMandatCree.Name = "GridColumnMandatCree"
        Me.GridColumnMandatCree.OptionsColumn.AllowEdit = False
        Me.GridColumnMandatCree.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        Me.GridColumnMandatCree.Visible = True
        Me.GridColumnMandatCree.VisibleIndex = 5
        Me.GridColumnMandatCree.Width = 82
        '
        'GridColumnInfo
        '
        Me.GridColumnInfo.Caption = " "
        Me.GridColumnInfo.ColumnEdit = Me.RepositoryItemMemoEdit1
        Me.GridColumnInfo.FieldName = "MESSAGES"
        Me.GridColumnInfo.Name = "GridColumnInfo"
        Me.GridColumnInfo.OptionsColumn.AllowEdit = False
        Me.GridColumnInfo.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        Me.GridColumnInfo.Visible = True
        Me.GridColumnInfo.VisibleIndex = 4
        Me.GridColumnInfo.Width = 211
        '
        'RepositoryItemMemoEdit1
        '
        Me.RepositoryItemMemoEdit1.Name = "RepositoryItemMemoEdit1"
        '
        'GridColumnNomEmetteur
        '
        Me.GridColumnNomEmetteur.Caption = "Emetteur"
        Me.GridColumnNomEmetteur.FieldName = "NOM_EMETTEUR"
        Me.GridColumnNomEmetteur.Name = "GridColumnNomEmetteur"
        Me.GridColumnNomEmetteur.OptionsColumn.AllowEdit = False
        Me.GridColumnNomEmetteur.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        Me.GridColumnNomEmetteur.Width = 62
        '
        'GridColumnDomEmetteur
        '
        Me.GridColumnDomEmetteur.Caption = "Ibam Emetteur"
        Me.GridColumnDomEmetteur.FieldName = "DOM_EMETTEUR"
        Me.GridColumnDomEmetteur.Name = "GridColumnDomEmetteur"
        Me.GridColumnDomEmetteur.OptionsColumn.AllowEdit = False
        Me.GridColumnDomEmetteur.UnboundType = DevExpress.Data.UnboundColumnType.[String]
        Me.GridColumnDomEmetteur.Width = 41
        '
        'lblNbInfo
        '
        Me.lblNbInfo.Location = New System.Drawing.Point(12, 12)
        Me.lblNbInfo.Name = "lblNbInfo"
        Me.lblNbInfo.Size = New System.Drawing.Size(68, 13)
        Me.lblNbInfo.TabIndex = 1003
        Me.lblNbInfo.Text = "0 informations"
        '
        'ceQueIncorrect
        '
        Me.ceQueIncorrect.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ceQueIncorrect.Location = New System.Drawing.Point(558, 6)
        Me.ceQueIncorrect.Name = "ceQueIncorrect"
        Me.ceQueIncorrect.Properties.Caption = "Afficher uniquement les résultats en erreur"
        Me.ceQueIncorrect.Size = New System.Drawing.Size(232, 19)
        Me.ceQueIncorrect.TabIndex = 1004
        '
        'MemoEditRapportTech
        '
        Me.MemoEditRapportTech.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.MemoEditRapportTech.Location = New System.Drawing.Point(0, 31)
        Me.MemoEditRapportTech.Name = "MemoEditRapportTech"
        Me.MemoEditRapportTech.Properties.ReadOnly = True
        Me.MemoEditRapportTech.Size = New System.Drawing.Size(790, 470)
        Me.MemoEditRapportTech.TabIndex = 1005
        Me.MemoEditRapportTech.Visible = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.DefaultExt = "log"
        Me.OpenFileDialog1.Title = "Veuillez sélectionner le rapport à consulter"
        '
        'FormRapportMigration
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(790, 541)
        Me.Controls.Add(Me.ceQueIncorrect)
        Me.Controls.Add(Me.lblNbInfo)
        Me.Controls.Add(Me.GridControlRapport)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.MemoEditRapportTech)
        Me.Name = "FormRapportMigration"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Rapport de migration"
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.GridControlRapport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewRapport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemImageComboBoxOkKo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageCollectionConvertit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemMemoEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ceQueIncorrect.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MemoEditRapportTech.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnQuitter As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents sbSauvegarder As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridControlRapport As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewRapport As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridColumnFichier As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnRemise As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnOperation As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnNomDest As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnIban As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnConvertit As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ImageCollectionConvertit As DevExpress.Utils.ImageCollection
    Friend WithEvents GridColumnInfo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnMandatCree As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemImageComboBoxOkKo As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents lblNbInfo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ceQueIncorrect As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents sbRapportTechnique As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RepositoryItemMemoEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
    Friend WithEvents MemoEditRapportTech As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents GridColumnNomEmetteur As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumnDomEmetteur As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ToolTipController1 As DevExpress.Utils.ToolTipController
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SimpleButton2 As DevExpress.XtraEditors.SimpleButton
End Class
