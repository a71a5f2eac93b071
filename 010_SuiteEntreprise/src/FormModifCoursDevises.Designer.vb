Imports TurboDLL

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormModifCoursDevises
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Code généré par le Concepteur Windows Form "

    'La méthode substituée Dispose du formulaire pour nettoyer la liste des composants.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DataSetDevise As System.Data.DataSet
    Friend WithEvents DataTableDevise As System.Data.DataTable
    Friend WithEvents GridControlDevise As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewDevise As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ID_DEVISE As System.Data.DataColumn
    Friend WithEvents DEV_ISO_DEVISE As System.Data.DataColumn
    Friend WithEvents DEV_INTITULE_DEVISE As System.Data.DataColumn
    Friend WithEvents DEV_TAUX As System.Data.DataColumn
    Friend WithEvents colID_DEVISE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDEV_ISO_DEVISE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDEV_INTITULE_DEVISE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDEV_TAUX As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemTextEditTauxConversion As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents btnImpressionCoursDeDevise As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents colDEV_DATE_MAJ As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DEV_DATE_MAJ As System.Data.DataColumn
    Friend WithEvents SimpleButtonMajCours As DevExpress.XtraEditors.SimpleButton

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    Friend WithEvents pnlGrid As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Panel1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnEnregistrer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblAucuneDevise As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnAnnuler As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LblWarning As DevExpress.XtraEditors.LabelControl
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.pnlGrid = New DevExpress.XtraEditors.PanelControl
        Me.GridControlDevise = New DevExpress.XtraGrid.GridControl
        Me.DataSetDevise = New System.Data.DataSet
        Me.DataTableDevise = New System.Data.DataTable
        Me.ID_DEVISE = New System.Data.DataColumn
        Me.DEV_ISO_DEVISE = New System.Data.DataColumn
        Me.DEV_INTITULE_DEVISE = New System.Data.DataColumn
        Me.DEV_TAUX = New System.Data.DataColumn
        Me.DEV_DATE_MAJ = New System.Data.DataColumn
        Me.GridViewDevise = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colID_DEVISE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colDEV_ISO_DEVISE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colDEV_INTITULE_DEVISE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colDEV_TAUX = New DevExpress.XtraGrid.Columns.GridColumn
        Me.RepositoryItemTextEditTauxConversion = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Me.colDEV_DATE_MAJ = New DevExpress.XtraGrid.Columns.GridColumn
        Me.lblAucuneDevise = New DevExpress.XtraEditors.LabelControl
        Me.Panel1 = New DevExpress.XtraEditors.PanelControl
        Me.SimpleButtonMajCours = New DevExpress.XtraEditors.SimpleButton
        Me.btnImpressionCoursDeDevise = New DevExpress.XtraEditors.SimpleButton
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.LblWarning = New DevExpress.XtraEditors.LabelControl
        Me.btnEnregistrer = New DevExpress.XtraEditors.SimpleButton
        Me.btnAnnuler = New DevExpress.XtraEditors.SimpleButton
        CType(Me.pnlGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlGrid.SuspendLayout()
        CType(Me.GridControlDevise, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSetDevise, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTableDevise, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridViewDevise, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTextEditTauxConversion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlGrid
        '
        Me.pnlGrid.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pnlGrid.Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(171, Byte), Integer), CType(CType(193, Byte), Integer), CType(CType(222, Byte), Integer))
        Me.pnlGrid.Appearance.Options.UseBackColor = gblnAfficherLogoTurbo
        Me.pnlGrid.Appearance.Options.UseBorderColor = True
        Me.pnlGrid.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Simple
        Me.pnlGrid.Controls.Add(Me.GridControlDevise)
        Me.pnlGrid.Controls.Add(Me.lblAucuneDevise)
        Me.pnlGrid.Location = New System.Drawing.Point(19, 19)
        Me.pnlGrid.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Flat
        Me.pnlGrid.LookAndFeel.UseDefaultLookAndFeel = False
        Me.pnlGrid.Name = "pnlGrid"
        Me.pnlGrid.Size = New System.Drawing.Size(576, 448)
        Me.pnlGrid.TabIndex = 999
        '
        'GridControlDevise
        '
        Me.GridControlDevise.DataMember = "DataTableDevise"
        Me.GridControlDevise.DataSource = Me.DataSetDevise
        Me.GridControlDevise.Location = New System.Drawing.Point(0, 0)
        Me.GridControlDevise.MainView = Me.GridViewDevise
        Me.GridControlDevise.Name = "GridControlDevise"
        Me.GridControlDevise.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemTextEditTauxConversion})
        Me.GridControlDevise.Size = New System.Drawing.Size(576, 448)
        Me.GridControlDevise.TabIndex = 999
        Me.GridControlDevise.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridViewDevise})
        '
        'DataSetDevise
        '
        Me.DataSetDevise.DataSetName = "NewDataSet"
        Me.DataSetDevise.Tables.AddRange(New System.Data.DataTable() {Me.DataTableDevise})
        '
        'DataTableDevise
        '
        Me.DataTableDevise.Columns.AddRange(New System.Data.DataColumn() {Me.ID_DEVISE, Me.DEV_ISO_DEVISE, Me.DEV_INTITULE_DEVISE, Me.DEV_TAUX, Me.DEV_DATE_MAJ})
        Me.DataTableDevise.TableName = "DataTableDevise"
        '
        'ID_DEVISE
        '
        Me.ID_DEVISE.ColumnName = "ID_DEVISE"
        '
        'DEV_ISO_DEVISE
        '
        Me.DEV_ISO_DEVISE.ColumnName = "DEV_ISO_DEVISE"
        '
        'DEV_INTITULE_DEVISE
        '
        Me.DEV_INTITULE_DEVISE.ColumnName = "DEV_INTITULE_DEVISE"
        '
        'DEV_TAUX
        '
        Me.DEV_TAUX.ColumnName = "DEV_TAUX"
        '
        'DEV_DATE_MAJ
        '
        Me.DEV_DATE_MAJ.ColumnName = "DEV_DATE_MAJ"
        '
        'GridViewDevise
        '
        Me.GridViewDevise.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colID_DEVISE, Me.colDEV_ISO_DEVISE, Me.colDEV_INTITULE_DEVISE, Me.colDEV_TAUX, Me.colDEV_DATE_MAJ})
        Me.GridViewDevise.GridControl = Me.GridControlDevise
        Me.GridViewDevise.Name = "GridViewDevise"
        Me.GridViewDevise.OptionsMenu.EnableColumnMenu = False
        Me.GridViewDevise.OptionsView.ShowGroupPanel = False
        Me.GridViewDevise.OptionsView.ShowIndicator = False
        '
        'colID_DEVISE
        '
        Me.colID_DEVISE.FieldName = "ID_DEVISE"
        Me.colID_DEVISE.Name = "colID_DEVISE"
        Me.colID_DEVISE.OptionsFilter.AllowFilter = False
        '
        'colDEV_ISO_DEVISE
        '
        Me.colDEV_ISO_DEVISE.Caption = "Code Iso"
        Me.colDEV_ISO_DEVISE.FieldName = "DEV_ISO_DEVISE"
        Me.colDEV_ISO_DEVISE.Name = "colDEV_ISO_DEVISE"
        Me.colDEV_ISO_DEVISE.OptionsColumn.AllowEdit = False
        Me.colDEV_ISO_DEVISE.OptionsFilter.AllowFilter = False
        Me.colDEV_ISO_DEVISE.Visible = True
        Me.colDEV_ISO_DEVISE.VisibleIndex = 1
        Me.colDEV_ISO_DEVISE.Width = 58
        '
        'colDEV_INTITULE_DEVISE
        '
        Me.colDEV_INTITULE_DEVISE.Caption = "Devise"
        Me.colDEV_INTITULE_DEVISE.FieldName = "DEV_INTITULE_DEVISE"
        Me.colDEV_INTITULE_DEVISE.Name = "colDEV_INTITULE_DEVISE"
        Me.colDEV_INTITULE_DEVISE.OptionsColumn.AllowEdit = False
        Me.colDEV_INTITULE_DEVISE.OptionsFilter.AllowFilter = False
        Me.colDEV_INTITULE_DEVISE.Visible = True
        Me.colDEV_INTITULE_DEVISE.VisibleIndex = 2
        Me.colDEV_INTITULE_DEVISE.Width = 195
        '
        'colDEV_TAUX
        '
        Me.colDEV_TAUX.AppearanceCell.Options.UseTextOptions = True
        Me.colDEV_TAUX.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.colDEV_TAUX.Caption = "Conversion Devise / EUR"
        Me.colDEV_TAUX.ColumnEdit = Me.RepositoryItemTextEditTauxConversion
        Me.colDEV_TAUX.FieldName = "DEV_TAUX"
        Me.colDEV_TAUX.Name = "colDEV_TAUX"
        Me.colDEV_TAUX.OptionsFilter.AllowFilter = False
        Me.colDEV_TAUX.Visible = True
        Me.colDEV_TAUX.VisibleIndex = 3
        Me.colDEV_TAUX.Width = 214
        '
        'RepositoryItemTextEditTauxConversion
        '
        Me.RepositoryItemTextEditTauxConversion.AutoHeight = False
        Me.RepositoryItemTextEditTauxConversion.Mask.EditMask = "#,###,###,##0.00000"
        Me.RepositoryItemTextEditTauxConversion.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.RepositoryItemTextEditTauxConversion.Mask.UseMaskAsDisplayFormat = True
        Me.RepositoryItemTextEditTauxConversion.Name = "RepositoryItemTextEditTauxConversion"
        '
        'colDEV_DATE_MAJ
        '
        Me.colDEV_DATE_MAJ.AppearanceCell.Options.UseTextOptions = True
        Me.colDEV_DATE_MAJ.AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.colDEV_DATE_MAJ.Caption = "Date mise à jour"
        Me.colDEV_DATE_MAJ.FieldName = "DEV_DATE_MAJ"
        Me.colDEV_DATE_MAJ.Name = "colDEV_DATE_MAJ"
        Me.colDEV_DATE_MAJ.OptionsColumn.AllowEdit = False
        Me.colDEV_DATE_MAJ.Visible = True
        Me.colDEV_DATE_MAJ.VisibleIndex = 0
        Me.colDEV_DATE_MAJ.Width = 105
        '
        'lblAucuneDevise
        '
        Me.lblAucuneDevise.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.lblAucuneDevise.Appearance.Options.UseBackColor = True
        Me.lblAucuneDevise.Location = New System.Drawing.Point(0, 26)
        Me.lblAucuneDevise.Name = "lblAucuneDevise"
        Me.lblAucuneDevise.Size = New System.Drawing.Size(70, 13)
        Me.lblAucuneDevise.TabIndex = 999
        Me.lblAucuneDevise.Text = "Aucune devise"
        Me.lblAucuneDevise.Visible = False
        '
        'Panel1
        '
        Me.Panel1.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Appearance.Options.UseBackColor = True
        Me.Panel1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.Panel1.Controls.Add(Me.SimpleButtonMajCours)
        Me.Panel1.Controls.Add(Me.btnImpressionCoursDeDevise)
        Me.Panel1.Controls.Add(Me.LabelControl4)
        Me.Panel1.Controls.Add(Me.LblWarning)
        Me.Panel1.Controls.Add(Me.btnEnregistrer)
        Me.Panel1.Controls.Add(Me.btnAnnuler)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(4, 480)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(608, 40)
        Me.Panel1.TabIndex = 999
        '
        'SimpleButtonMajCours
        '
        Me.SimpleButtonMajCours.Image = Global.SuiteEntreprise.My.Resources.Resources.refresh___16px
        Me.SimpleButtonMajCours.Location = New System.Drawing.Point(145, 9)
        Me.SimpleButtonMajCours.Name = "SimpleButtonMajCours"
        Me.SimpleButtonMajCours.Size = New System.Drawing.Size(142, 25)
        Me.SimpleButtonMajCours.TabIndex = 1007
        Me.SimpleButtonMajCours.Text = "Mettre à jour les cours"
        '
        'btnImpressionCoursDeDevise
        '
        Me.btnImpressionCoursDeDevise.Image = Global.SuiteEntreprise.My.Resources.Resources.view
        Me.btnImpressionCoursDeDevise.Location = New System.Drawing.Point(14, 9)
        Me.btnImpressionCoursDeDevise.Name = "btnImpressionCoursDeDevise"
        Me.btnImpressionCoursDeDevise.Size = New System.Drawing.Size(124, 25)
        Me.btnImpressionCoursDeDevise.TabIndex = 1006
        Me.btnImpressionCoursDeDevise.Text = "Imprimer les cours"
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
        Me.LabelControl4.Size = New System.Drawing.Size(608, 3)
        Me.LabelControl4.TabIndex = 999
        '
        'LblWarning
        '
        Me.LblWarning.Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.LblWarning.Appearance.Options.UseForeColor = True
        Me.LblWarning.Location = New System.Drawing.Point(14, 7)
        Me.LblWarning.Name = "LblWarning"
        Me.LblWarning.Size = New System.Drawing.Size(0, 13)
        Me.LblWarning.TabIndex = 999
        '
        'btnEnregistrer
        '
        Me.btnEnregistrer.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnEnregistrer.Location = New System.Drawing.Point(361, 9)
        Me.btnEnregistrer.Name = "btnEnregistrer"
        Me.btnEnregistrer.Size = New System.Drawing.Size(112, 24)
        Me.btnEnregistrer.TabIndex = 0
        Me.btnEnregistrer.Text = "Enregistrer"
        '
        'btnAnnuler
        '
        Me.btnAnnuler.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAnnuler.Location = New System.Drawing.Point(479, 9)
        Me.btnAnnuler.Name = "btnAnnuler"
        Me.btnAnnuler.Size = New System.Drawing.Size(112, 24)
        Me.btnAnnuler.TabIndex = 1
        Me.btnAnnuler.Text = "Annuler"
        '
        'FormModifCoursDevises
        '
        Me.AllowDrop = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.CancelButton = Me.btnAnnuler
        Me.ClientSize = New System.Drawing.Size(616, 520)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.pnlGrid)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormModifCoursDevises"
        Me.Padding = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Modification des cours des devises"
        CType(Me.pnlGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlGrid.ResumeLayout(False)
        Me.pnlGrid.PerformLayout()
        CType(Me.GridControlDevise, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSetDevise, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTableDevise, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridViewDevise, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTextEditTauxConversion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
