<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormMultiAjoutGroup_SelectionMandat
    Inherits DevExpress.XtraEditors.XtraForm

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnValider As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DataSet1 As System.Data.DataSet
    Friend WithEvents objTableGrille As System.Data.DataTable
    Friend WithEvents ID_objTableGrille As System.Data.DataColumn
    Friend WithEvents RS_objTableGrille As System.Data.DataColumn
    Friend WithEvents COMPTE_objTableGrille As System.Data.DataColumn
    Friend WithEvents MANDAT_ICS_objTableGrille As System.Data.DataColumn
    Friend WithEvents ID_COMPTE_objTableGrille As System.Data.DataColumn
    Friend WithEvents ID_MANDAT_objTableGrille As System.Data.DataColumn
    Friend WithEvents CODE_objTableGrille As System.Data.DataColumn
    Friend WithEvents MANDAT_REF_objTableGrille As System.Data.DataColumn
    Friend WithEvents MANDAT_DATE_SIGN_objTableGrille As System.Data.DataColumn
    Friend WithEvents MANDAT_TYPE_objTableGrille As System.Data.DataColumn
    Friend WithEvents gcMandat As DevExpress.XtraGrid.GridControl
    Friend WithEvents gvMandat As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colID As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCODE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCOMPTE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMANDAT_REF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMANDAT_DATE_SIGN As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMANDAT_TYPE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colID_MANDAT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colRS As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colID_COMPTE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMANDAT_ICS As DevExpress.XtraGrid.Columns.GridColumn

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblElements = New DevExpress.XtraEditors.LabelControl
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.btnValider = New DevExpress.XtraEditors.SimpleButton
        Me.DataSet1 = New System.Data.DataSet
        Me.objTableGrille = New System.Data.DataTable
        Me.ID_objTableGrille = New System.Data.DataColumn
        Me.RS_objTableGrille = New System.Data.DataColumn
        Me.COMPTE_objTableGrille = New System.Data.DataColumn
        Me.MANDAT_ICS_objTableGrille = New System.Data.DataColumn
        Me.ID_COMPTE_objTableGrille = New System.Data.DataColumn
        Me.ID_MANDAT_objTableGrille = New System.Data.DataColumn
        Me.CODE_objTableGrille = New System.Data.DataColumn
        Me.MANDAT_REF_objTableGrille = New System.Data.DataColumn
        Me.MANDAT_DATE_SIGN_objTableGrille = New System.Data.DataColumn
        Me.MANDAT_TYPE_objTableGrille = New System.Data.DataColumn
        Me.gcMandat = New DevExpress.XtraGrid.GridControl
        Me.gvMandat = New DevExpress.XtraGrid.Views.Grid.GridView
        Me.colID = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colID_COMPTE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colID_MANDAT = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCODE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colRS = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colCOMPTE = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colMANDAT_REF = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colMANDAT_ICS = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colMANDAT_DATE_SIGN = New DevExpress.XtraGrid.Columns.GridColumn
        Me.colMANDAT_TYPE = New DevExpress.XtraGrid.Columns.GridColumn
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.objTableGrille, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gcMandat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvMandat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblElements
        '
        Me.lblElements.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblElements.Appearance.Options.UseFont = True
        Me.lblElements.Location = New System.Drawing.Point(21, 17)
        Me.lblElements.Name = "lblElements"
        Me.lblElements.Size = New System.Drawing.Size(430, 13)
        Me.lblElements.TabIndex = 999
        Me.lblElements.Text = "Sélectionnez le mandat à utiliser pour l'ajout de vos destinataires au groupe"
        '
        'PanelControl1
        '
        Me.PanelControl1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PanelControl1.Controls.Add(Me.LabelControl4)
        Me.PanelControl1.Controls.Add(Me.btnValider)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelControl1.Location = New System.Drawing.Point(4, 499)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(880, 40)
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
        Me.LabelControl4.Size = New System.Drawing.Size(880, 3)
        Me.LabelControl4.TabIndex = 999
        '
        'btnValider
        '
        Me.btnValider.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnValider.CausesValidation = False
        Me.btnValider.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnValider.Location = New System.Drawing.Point(409, 9)
        Me.btnValider.Name = "btnValider"
        Me.btnValider.Size = New System.Drawing.Size(80, 25)
        Me.btnValider.TabIndex = 0
        Me.btnValider.Text = "Valider"
        '
        'DataSet1
        '
        Me.DataSet1.DataSetName = "NewDataSet"
        Me.DataSet1.Tables.AddRange(New System.Data.DataTable() {Me.objTableGrille})
        '
        'objTableGrille
        '
        Me.objTableGrille.Columns.AddRange(New System.Data.DataColumn() {Me.ID_objTableGrille, Me.RS_objTableGrille, Me.COMPTE_objTableGrille, Me.MANDAT_ICS_objTableGrille, Me.ID_COMPTE_objTableGrille, Me.ID_MANDAT_objTableGrille, Me.CODE_objTableGrille, Me.MANDAT_REF_objTableGrille, Me.MANDAT_DATE_SIGN_objTableGrille, Me.MANDAT_TYPE_objTableGrille})
        Me.objTableGrille.TableName = "objTableGrille"
        '
        'ID_objTableGrille
        '
        Me.ID_objTableGrille.ColumnName = "ID"
        '
        'RS_objTableGrille
        '
        Me.RS_objTableGrille.ColumnName = "RS"
        '
        'COMPTE_objTableGrille
        '
        Me.COMPTE_objTableGrille.ColumnName = "COMPTE"
        '
        'MANDAT_ICS_objTableGrille
        '
        Me.MANDAT_ICS_objTableGrille.ColumnName = "MANDAT_ICS"
        '
        'ID_COMPTE_objTableGrille
        '
        Me.ID_COMPTE_objTableGrille.ColumnName = "ID_COMPTE"
        Me.ID_COMPTE_objTableGrille.DataType = GetType(Integer)
        '
        'ID_MANDAT_objTableGrille
        '
        Me.ID_MANDAT_objTableGrille.ColumnName = "ID_MANDAT"
        Me.ID_MANDAT_objTableGrille.DataType = GetType(Integer)
        '
        'CODE_objTableGrille
        '
        Me.CODE_objTableGrille.ColumnName = "CODE"
        '
        'MANDAT_REF_objTableGrille
        '
        Me.MANDAT_REF_objTableGrille.ColumnName = "MANDAT_REF"
        '
        'MANDAT_DATE_SIGN_objTableGrille
        '
        Me.MANDAT_DATE_SIGN_objTableGrille.ColumnName = "MANDAT_DATE_SIGN"
        Me.MANDAT_DATE_SIGN_objTableGrille.DataType = GetType(Date)
        '
        'MANDAT_TYPE_objTableGrille
        '
        Me.MANDAT_TYPE_objTableGrille.ColumnName = "MANDAT_TYPE"
        '
        'gcMandat
        '
        Me.gcMandat.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gcMandat.Location = New System.Drawing.Point(21, 48)
        Me.gcMandat.MainView = Me.gvMandat
        Me.gcMandat.Name = "gcMandat"
        Me.gcMandat.Size = New System.Drawing.Size(848, 445)
        Me.gcMandat.TabIndex = 1000
        Me.gcMandat.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvMandat})
        '
        'gvMandat
        '
        Me.gvMandat.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colID, Me.colID_COMPTE, Me.colID_MANDAT, Me.colCODE, Me.colRS, Me.colCOMPTE, Me.colMANDAT_REF, Me.colMANDAT_ICS, Me.colMANDAT_DATE_SIGN, Me.colMANDAT_TYPE})
        Me.gvMandat.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.gvMandat.GridControl = Me.gcMandat
        Me.gvMandat.GroupCount = 1
        Me.gvMandat.Name = "gvMandat"
        Me.gvMandat.OptionsBehavior.Editable = False
        Me.gvMandat.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gvMandat.OptionsSelection.MultiSelect = True
        Me.gvMandat.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.gvMandat.OptionsView.ShowGroupPanel = False
        Me.gvMandat.OptionsView.ShowIndicator = False
        Me.gvMandat.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colCODE, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colID
        '
        Me.colID.Caption = "ID"
        Me.colID.FieldName = "ID"
        Me.colID.Name = "colID"
        Me.colID.OptionsColumn.AllowEdit = False
        Me.colID.Width = 161
        '
        'colID_COMPTE
        '
        Me.colID_COMPTE.Caption = "ID_COMPTE"
        Me.colID_COMPTE.FieldName = "ID_COMPTE"
        Me.colID_COMPTE.Name = "colID_COMPTE"
        '
        'colID_MANDAT
        '
        Me.colID_MANDAT.Caption = "ID_MANDAT"
        Me.colID_MANDAT.FieldName = "ID_MANDAT"
        Me.colID_MANDAT.Name = "colID_MANDAT"
        '
        'colCODE
        '
        Me.colCODE.Caption = "Code Destinataire"
        Me.colCODE.FieldName = "CODE"
        Me.colCODE.Name = "colCODE"
        Me.colCODE.OptionsColumn.AllowEdit = False
        Me.colCODE.Width = 124
        '
        'colRS
        '
        Me.colRS.Caption = "Raison Sociale"
        Me.colRS.FieldName = "RS"
        Me.colRS.Name = "colRS"
        Me.colRS.Visible = True
        Me.colRS.VisibleIndex = 0
        Me.colRS.Width = 150
        '
        'colCOMPTE
        '
        Me.colCOMPTE.Caption = "Compte"
        Me.colCOMPTE.FieldName = "COMPTE"
        Me.colCOMPTE.Name = "colCOMPTE"
        Me.colCOMPTE.OptionsColumn.AllowEdit = False
        Me.colCOMPTE.Visible = True
        Me.colCOMPTE.VisibleIndex = 1
        Me.colCOMPTE.Width = 225
        '
        'colMANDAT_REF
        '
        Me.colMANDAT_REF.Caption = "Référence Mandat (RUM)"
        Me.colMANDAT_REF.FieldName = "MANDAT_REF"
        Me.colMANDAT_REF.Name = "colMANDAT_REF"
        Me.colMANDAT_REF.Visible = True
        Me.colMANDAT_REF.VisibleIndex = 2
        Me.colMANDAT_REF.Width = 138
        '
        'colMANDAT_ICS
        '
        Me.colMANDAT_ICS.Caption = "ICS"
        Me.colMANDAT_ICS.FieldName = "MANDAT_ICS"
        Me.colMANDAT_ICS.Name = "colMANDAT_ICS"
        Me.colMANDAT_ICS.Visible = True
        Me.colMANDAT_ICS.VisibleIndex = 3
        Me.colMANDAT_ICS.Width = 147
        '
        'colMANDAT_DATE_SIGN
        '
        Me.colMANDAT_DATE_SIGN.Caption = "Date Signature"
        Me.colMANDAT_DATE_SIGN.FieldName = "MANDAT_DATE_SIGN"
        Me.colMANDAT_DATE_SIGN.Name = "colMANDAT_DATE_SIGN"
        Me.colMANDAT_DATE_SIGN.Visible = True
        Me.colMANDAT_DATE_SIGN.VisibleIndex = 4
        Me.colMANDAT_DATE_SIGN.Width = 92
        '
        'colMANDAT_TYPE
        '
        Me.colMANDAT_TYPE.Caption = "Type Mandat"
        Me.colMANDAT_TYPE.FieldName = "MANDAT_TYPE"
        Me.colMANDAT_TYPE.Name = "colMANDAT_TYPE"
        Me.colMANDAT_TYPE.Visible = True
        Me.colMANDAT_TYPE.VisibleIndex = 5
        Me.colMANDAT_TYPE.Width = 92
        '
        'FormMultiAjoutGroup_SelectionMandat
        '
        Me.AllowDrop = True
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.ClientSize = New System.Drawing.Size(888, 539)
        Me.Controls.Add(Me.gcMandat)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.lblElements)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.HelpButton = True
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormMultiAjoutGroup_SelectionMandat"
        Me.Padding = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sélection des mandats"
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.objTableGrille, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gcMandat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvMandat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblElements As DevExpress.XtraEditors.LabelControl
End Class
